Imports System.Data.SqlClient

Public Class frmImpostaExpDatev
    Dim FormAttivo As New Form 'Utilizzato x dare il Focus al Form chiamante alla chiusura
    Private strCondizWhere As String
    Private dgElenco As Object

    Private Sub frmImpostaExpDatev_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
    ''' <summary>
    ''' Must run before the dialog is shown. It records the caller and the document filter, makes
    ''' sure the TAB_PARAMETRI columns exist, and then fills every box. AggiornaTabParametri has to
    ''' come first, because on a database that still lacks CodCausale, CodRegIva or
    ''' CodRegIvaCessCompens the three SELECTs below would fail.
    ''' </summary>
    Sub Inizializza(frm As Form, strCondizioneWhere As String)

        ' Replaces the placeholder New Form created at the field declaration with the form that
        ' opened this dialog.
        Me.FormAttivo = frm
        ' Kept for ImpostaEsportatoATrue, which appends it as it stands after the company filter.
        ' It must therefore be empty or start with a connector such as AND.
        strCondizWhere = strCondizioneWhere

        AggiornaTabParametri()
        ' These reads have no WHERE clause. btnOK_Click writes the same values into every row of
        ' TAB_PARAMETRI, so whichever row is returned carries the saved codes.
        txtCodCausale.Text = cl.sqlScalar_str("SELECT CodCausale FROM TAB_PARAMETRI")
        txtCodRegIVA.Text = cl.sqlScalar_str("SELECT CodRegIva FROM TAB_PARAMETRI")
        txtCodRegIvaCessCompens.Text = cl.sqlScalar_str("SELECT CodRegIvaCessCompens FROM TAB_PARAMETRI")

        ' Each code is a row of TabRifCodici keyed by Oggetto. The read filters on
        ' Riferimento = 'DATEV' and Oggetto, as AggiornaCodiciCausaliDatev does. The key
        ' CodCausaleRegFattCaricoMag is saved but never loaded, because it mirrors the
        ' supplier-invoice code.
        txtCodCausalefatt.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleFA'")
        txtCodCausaleNC.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleNC'")
        txtCodCausalefattSosp.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleFA_IvaSosp'")
        txtCodCausaleNCSosp.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleNC_IvaSosp'")
        txtCodCausalefRegFatt.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleRegFattForn'")
        txtCodCausaleregNC.Text = RecuperaCodiciRIferimento("WHERE Riferimento = 'DATEV' AND Oggetto = 'CodCausaleRegNCForn'")

        ' The deferred-VAT flag lives on the AZIENDA row of the current company, not in
        ' TAB_PARAMETRI. That is why it is saved separately in btnSalvaCodCausali_Click.
        Dim IvaPerCassa As Boolean = cl.sqlScalar_bit("SELECT IvaPerCassa FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        opzIvaPerCassa.Checked = IvaPerCassa
    End Sub

    ''' <summary>
    ''' Saves the three TAB_PARAMETRI codes. txtCodCausale and txtCodRegIVA are hidden in the
    ''' layout, so their loaded values are written back unchanged; only txtCodRegIvaCessCompens is
    ''' edited by the user.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim strCausale As String, strRegIva As String, strRegIvaCessCompens As String
        Dim sql As String


        ' An empty box is stored as an empty string, not NULL. Otherwise surrounding spaces are
        ' removed, so "  V01 " is saved as "V01".
        If Len2(txtCodCausale.Text) = 0 Then
            strCausale = ""
        Else
            strCausale = Trim(txtCodCausale.Text)
        End If

        If Len2(txtCodRegIVA.Text) = 0 Then
            strRegIva = ""
        Else
            strRegIva = Trim(txtCodRegIVA.Text)
        End If

        If Len2(txtCodRegIvaCessCompens.Text) = 0 Then
            strRegIvaCessCompens = ""
        Else
            strRegIvaCessCompens = Trim(txtCodRegIvaCessCompens.Text)
        End If

        ' Without a WHERE clause this update sets the three columns on every row of TAB_PARAMETRI.
        sql = "UPDATE TAB_PARAMETRI SET [CodCausale] = @CodCausale " &
                                    ",[CodRegIva] = @CodRegIva " &
                                    ",[CodRegIvaCessCompens] = @CodRegIvaCessCompens "

        Using conn As New SqlConnection(GetConnectionString)

            Dim cmd2 As New SqlCommand(sql, conn)
            '******************************************************************************************************
            'uso dei parametri per ovviare ai problemi degli apici nelle Stringhe SQL
            '******************************************************************************************************
            cmd2.Parameters.AddWithValue("@CodCausale", strCausale)
            cmd2.Parameters.AddWithValue("@CodRegIva", strRegIva)
            cmd2.Parameters.AddWithValue("@CodRegIvaCessCompens", strRegIvaCessCompens)

            ' A failing open or update is shown in a message box and the method then returns
            ' without reaching the confirmation message after the Using block.
            Try
                conn.Open()
                Dim rowsAffected As Integer = cmd2.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                conn.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End Using

        MessageBox.Show("Dati Aggiornati!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Adds each of the three nvarchar(30) columns to TAB_PARAMETRI only when INFORMATION_SCHEMA
    ''' does not list it. Calling it on every Inizializza is therefore harmless once the columns
    ''' exist. The three IF statements go in one batch.
    ''' </summary>
    Sub AggiornaTabParametri()

        Using cn As New SqlConnection(GetConnectionString)
        cn.Open()

        Dim strSQL As String
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodCausale') " &
                    "ALTER TABLE TAB_PARAMETRI ADD CodCausale nvarchar(30) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodRegIva') " &
                    "ALTER TABLE TAB_PARAMETRI ADD CodRegIva nvarchar(30) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodRegIvaCessCompens') " &
                    "ALTER TABLE TAB_PARAMETRI ADD CodRegIvaCessCompens nvarchar(30) "

        Dim cmd3 As New SqlCommand(strSQL, cn)
        cmd3.ExecuteReader()
        cn.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Every text box in the dialog uses the same pair of handlers: YellowColor when it gains focus
    ''' and WhiteColor when it loses it. A new box needs both to match the others.
    ''' </summary>
    Private Sub txtCodCausale_GotFocus(sender As Object, e As EventArgs) Handles txtCodCausale.GotFocus
        YellowColor(txtCodCausale)
    End Sub

    Private Sub txtCodCausale_LostFocus(sender As Object, e As EventArgs) Handles txtCodCausale.LostFocus
        WhiteColor(txtCodCausale)
    End Sub

    Private Sub txtCodRegIVA_GotFocus(sender As Object, e As EventArgs) Handles txtCodRegIVA.GotFocus
        YellowColor(txtCodRegIVA)
    End Sub

    Private Sub txtCodRegIVA_LostFocus(sender As Object, e As EventArgs) Handles txtCodRegIVA.LostFocus
        WhiteColor(txtCodRegIVA)
    End Sub

    Private Sub txtCodRegIvaCessCompens_GotFocus(sender As Object, e As EventArgs) Handles txtCodRegIvaCessCompens.GotFocus
        YellowColor(txtCodRegIvaCessCompens)
    End Sub

    Private Sub txtCodRegIvaCessCompens_LostFocus(sender As Object, e As EventArgs) Handles txtCodRegIvaCessCompens.LostFocus
        WhiteColor(txtCodRegIvaCessCompens)
    End Sub

    ''' <summary>
    ''' Only closes the dialog. Edits not saved with either Salva button are discarded.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the documents selected in the owner's grid as exported. Me.Owner must be a
    ''' FrmEsportaDocXDatev, so the dialog has to be shown with that form as owner for the
    ''' assignment and the dgElenco access to work.
    ''' </summary>
    Private Sub lnkreimpostaesportatoASI_Click(sender As Object, e As EventArgs) Handles lnkreimpostaesportatoASI.Click
        Dim principale As FrmEsportaDocXDatev
        principale = Me.Owner

        ' An empty grid leaves the method before any update. A grid with rows but no selection
        ' runs the loop zero times and only refreshes the owner.
        If principale.dgElenco.RowCount = 0 Then Exit Sub

        Dim IDDocStmp As Integer
        For Each row As DataGridViewRow In principale.dgElenco.SelectedRows

            ' The first cell of each selected row must hold the document ID; its value is
            ' converted to Integer on assignment.
            IDDocStmp = row.Cells(0).Value

            ' Despite its name, ImpostaEsportatoAFalse writes whatever flag it is given, so True
            ' here sets Esportato to true for this single document.
            ImpostaEsportatoAFalse(IDDocStmp, True)

        Next
        ' Reapplies the owner's filter so the grid reflects the new Esportato values.
        principale.FiltraRecord()

    End Sub
    ''' <summary>
    ''' Same loop as the SI link, passing False so each selected document is marked as not exported.
    ''' </summary>
    Private Sub lnkreimpostaesportatoANo_Click(sender As Object, e As EventArgs) Handles lnkreimpostaesportatoANo.Click
        Dim principale As FrmEsportaDocXDatev
        principale = Me.Owner

        If principale.dgElenco.RowCount = 0 Then Exit Sub

        Dim IDDocStmp As Integer
        For Each row As DataGridViewRow In principale.dgElenco.SelectedRows

            IDDocStmp = row.Cells(0).Value

            ImpostaEsportatoAFalse(IDDocStmp, False)
        Next
        principale.FiltraRecord()
    End Sub
    ''' <summary>
    ''' Marks as exported every document of the current company that also matches strCondizWhere
    ''' from Inizializza. The update runs only if TabDocumenti has an Esportato column; otherwise
    ''' the batch does nothing.
    ''' </summary>
    Sub ImpostaEsportatoATrue()
        Dim cn As New SqlConnection(GetConnectionString)
        cn.Open()

        Dim intIDUtenteCorrente As String = Convert.ToString(intIDUtenteConnesso)

        Dim strSQL As String
        Dim bitEspotrato As Boolean = True

        ' The Boolean turns into the text True inside the quotes, giving SET Esportato = 'True'.
        ' SQL Server converts that string to bit 1.
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Esportato') " &
                     "UPDATE TabDocumenti SET Esportato  = '" & bitEspotrato & "'" &
                     "WHERE TabDocumenti.IDAzienda = '" & intIDAziendaCorrente & "' " & strCondizWhere

        Dim cmd3 As New SqlCommand(strSQL, cn)
        cmd3.ExecuteReader()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Sets Esportato to the given flag on one document. For example, (42, False) produces SET
    ''' Esportato = 'False' ... IDDocumento = '42', which SQL Server stores as 0. As in
    ''' ImpostaEsportatoATrue, nothing happens if the Esportato column is missing.
    ''' </summary>
    Sub ImpostaEsportatoAFalse(intiD As Integer, bitEsportato As Boolean)
        Dim cn As New SqlConnection(GetConnectionString)
        cn.Open()

        Dim intIDUtenteCorrente As String = Convert.ToString(intIDUtenteConnesso)
        Dim strSQL As String

        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Esportato') " &
                     "UPDATE TabDocumenti SET Esportato  = '" & bitEsportato & "'" &
                     "WHERE TabDocumenti.IDDocumento = '" & intiD & "'"


        Dim cmd3 As New SqlCommand(strSQL, cn)
        cmd3.ExecuteReader()
        cn.Close()

    End Sub


    Private Sub txtCodCausalefatt_GotFocus(sender As Object, e As EventArgs) Handles txtCodCausalefatt.GotFocus
        YellowColor(txtCodCausalefatt)
    End Sub

    Private Sub txtCodCausalefatt_LostFocus(sender As Object, e As EventArgs) Handles txtCodCausalefatt.LostFocus
        WhiteColor(txtCodCausalefatt)
    End Sub
    Private Sub txtCodCausaleNC_GotFocus(sender As Object, e As EventArgs) Handles txtCodCausaleNC.GotFocus
        YellowColor(txtCodCausaleNC)
    End Sub

    Private Sub txtCodCausaleNC_LostFocus(sender As Object, e As EventArgs) Handles txtCodCausaleNC.LostFocus
        WhiteColor(txtCodCausaleNC)
    End Sub
    Private Sub txtCodCausalefRegFatt_GotFocus(sender As Object, e As EventArgs) Handles txtCodCausalefRegFatt.GotFocus
        YellowColor(txtCodCausalefRegFatt)
    End Sub

    Private Sub txtCodCausalefRegFatt_LostFocus(sender As Object, e As EventArgs) Handles txtCodCausalefRegFatt.LostFocus
        WhiteColor(txtCodCausalefRegFatt)
    End Sub

    Private Sub txtCodCausaleregNC_GotFocus(sender As Object, e As EventArgs) Handles txtCodCausaleregNC.GotFocus
        YellowColor(txtCodCausaleregNC)
    End Sub

    Private Sub txtCodCausaleregNC_LostFocus(sender As Object, e As EventArgs) Handles txtCodCausaleregNC.LostFocus
        WhiteColor(txtCodCausaleregNC)
    End Sub


    ''' <summary>
    ''' Saves the document-reason codes to TabRifCodici and then the deferred-VAT flag to the
    ''' current company. Empty boxes are stored as empty strings and other values are trimmed, as in
    ''' btnOK_Click.
    ''' </summary>
    Private Sub btnSalvaCodCausali_Click(sender As Object, e As EventArgs) Handles btnSalvaCodCausali.Click
        Dim strCodCausalefatt As String
        Dim strCodCausaleNC As String
        Dim strCodCausalefRegFatt As String
        Dim strCodCausaleRegNC As String
        Dim strCodCausalefattSosp As String
        Dim strCodCausaleNCSosp As String

        If Len2(txtCodCausalefatt.Text) = 0 Then
            strCodCausalefatt = ""
        Else
            strCodCausalefatt = Trim(txtCodCausalefatt.Text)
        End If

        If Len2(txtCodCausaleNC.Text) = 0 Then
            strCodCausaleNC = ""
        Else
            strCodCausaleNC = Trim(txtCodCausaleNC.Text)
        End If
        If Len2(txtCodCausalefRegFatt.Text) = 0 Then
            strCodCausalefRegFatt = ""
        Else
            strCodCausalefRegFatt = Trim(txtCodCausalefRegFatt.Text)
        End If

        If Len2(txtCodCausaleregNC.Text) = 0 Then
            strCodCausaleRegNC = ""
        Else
            strCodCausaleRegNC = Trim(txtCodCausaleregNC.Text)
        End If
        If Len2(txtCodCausalefattSosp.Text) = 0 Then
            strCodCausalefattSosp = ""
        Else
            strCodCausalefattSosp = Trim(txtCodCausalefattSosp.Text)
        End If

        If Len2(txtCodCausaleNCSosp.Text) = 0 Then
            strCodCausaleNCSosp = ""
        Else
            strCodCausaleNCSosp = Trim(txtCodCausaleNCSosp.Text)
        End If

        AggiornaCodiciCausaliDatev("CodCausaleFA", strCodCausalefatt)
        AggiornaCodiciCausaliDatev("CodCausaleNC", strCodCausaleNC)
        AggiornaCodiciCausaliDatev("CodCausaleRegFattForn", strCodCausalefRegFatt)
        ' The supplier-invoice code is written under two keys. CodCausaleRegFattCaricoMag has no
        ' box of its own and always receives the same value as CodCausaleRegFattForn.
        AggiornaCodiciCausaliDatev("CodCausaleRegFattCaricoMag", strCodCausalefRegFatt)
        AggiornaCodiciCausaliDatev("CodCausaleRegNCForn", strCodCausaleRegNC)

        AggiornaCodiciCausaliDatev("CodCausaleFA_IvaSosp", strCodCausalefattSosp)
        AggiornaCodiciCausaliDatev("CodCausaleNC_IvaSosp", strCodCausaleNCSosp)

        Dim IvaPerCassa As Boolean = opzIvaPerCassa.Checked
        ' Concatenating the Boolean gives 'True' or 'False', which SQL Server converts to the bit
        ' column.
        Dim strSQL As String = "UPDATE AZIENDA   SET [IvaPerCassa] = '" & IvaPerCassa & "' WHERE IDAzienda = '" & intIDAziendaCorrente & "'"
        cl.UpdateQuery(strSQL, Nothing)

        MessageBox.Show("Dati Aggiornati!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Only updates an existing row with Riferimento = 'DATEV' and the given Oggetto; it never
    ''' inserts one. If that row is absent the code is silently not saved, and rowsAffected is 0.
    ''' </summary>
    Sub AggiornaCodiciCausaliDatev(ByVal strOggetto As String, ByVal strCodice As String)

        Dim sql As String
        sql = "UPDATE TabRifCodici SET [Codice] = @Codice WHERE Riferimento = 'DATEV' AND Oggetto = @Oggetto"
        Using conn As New SqlConnection(GetConnectionString)

            Dim cmd As New SqlCommand(sql, conn)
            ''******************************************************************************************************
            'uso dei parametri per ovviare ai problemi degli apici nelle Stringhe SQL
            '******************************************************************************************************
            cmd.Parameters.AddWithValue("@Codice", strCodice)
            ' A Nothing key is sent as an empty string, so it matches only a row whose Oggetto is
            ' empty.
            cmd.Parameters.AddWithValue("@Oggetto", If(strOggetto, ""))
            conn.Open()
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using

    End Sub


    ''' <summary>
    ''' Returns the trimmed Codice of the first row matching the given clause. The argument is
    ''' appended after a space and must therefore start with WHERE. If opening or querying fails,
    ''' the connection is closed and the exception is passed on to the caller.
    ''' </summary>
    Function RecuperaCodiciRIferimento(Where As String) As String
        Dim app
        Dim cmd As SqlCommand
        Dim strSQL As String
        Dim g As String
        Dim cn As New SqlConnection(GetConnectionString)

        strSQL = "SELECT Codice FROM TabRifCodici " & Where
        cmd = New SqlCommand(strSQL, cn)

#Disable Warning BC42016 ' Conversione implicita da "Object" a "String".
        Try
            cn.Open()

            ' When no row matches, ExecuteScalar yields Nothing and the result is an empty string.
            ' Otherwise the query is executed a second time to read and trim the value.
            If cmd.ExecuteScalar = Nothing Then
                g = ""
            Else
                g = Trim(cmd.ExecuteScalar.ToString)
            End If

            app = g

            RecuperaCodiciRIferimento = app
        Finally
            cn.Close()
        End Try
#Enable Warning BC42016 ' Conversione implicita da "Object" a "String".
    End Function
End Class
