Imports System.Data.SqlClient
Imports Zen.Barcode

Public Class DettFidelityCardCliente
    ''' <summary>
    ''' Holds the barcode strings that VerificaBarcodeInserito compares against; it starts empty and
    ''' is read only by that method.
    ''' </summary>
    Private _ArrayBarcode As New ArrayList
    ''' <summary>
    ''' Shared by both branches of btnGeneraCodTessera_Click to produce a new card code for the
    ''' customer.
    ''' </summary>
    Dim fidelityManager As New FidelityManager
    ''' <summary>
    ''' Key of the customer row in ANAGRAFICA, set once in the constructor and used by every query
    ''' and insert on this form.
    ''' </summary>
    Dim intIDAnagrafica As Integer
    ''' <summary>
    ''' Current card code, shown in txtNCartaFedeltà and passed to the barcode form. It is replaced
    ''' whenever a new code is generated.
    ''' </summary>
    Dim _codTessera As String

    Public Sub New(ByVal idAnagrafica As Integer, Optional ByVal codTessera As String = "")
        ' Da chiamare dopo la chiamata a InitializeComponent().
        InitializeComponent()

        ' Stored before the lookup below because the card-code query is built from it.
        intIDAnagrafica = idAnagrafica
        _codTessera = codTessera
        ' An omitted or empty card code is looked up in ANAGRAFICA.CodTesseraPunti, so callers may
        ' pass only the customer id.
        If _codTessera = "" Then
            _codTessera = cl.sqlScalar_str(String.Format("select CodTesseraPunti from ANAGRAFICA WHERE IDAnagrafica = {0}", intIDAnagrafica))
        End If
        ' This overwrites the designer default of "00000000". With a lookup result, the box shows
        ' whatever the database holds.
        txtNCartaFedeltà.Text = _codTessera
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' GetPunti runs here on an empty grid, so the first load needs no Rows.Clear. It dereferences
    ''' Owner, so the form must be shown with an owner set.
    ''' </summary>
    Private Sub DettFidelityCardCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        GetPunti()
    End Sub
    ''' <summary>
    ''' Recomputes the redeemable credit from a point total, stores it in
    ''' ANAGRAFICA.TotCreditoRaggiunto and shows it. Callers run it right after GetPunti, so it
    ''' replaces the stored credit that GetPunti displayed with the recalculated one.
    ''' </summary>
    Private Sub CalcolaTotCreditoRaggiunto(valTotPunti As Integer)
        Dim numPuntiPerPremio As Integer = cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)
        Dim importoDaRiscattare As Decimal = cl._sqlScalar_dec("SELECT ImportoDaRiscattare FROM TAB_PARAMETRI")

        ' Integer operands divided with "/" give a Double in VB, so Math.Floor is needed to count
        ' only complete rewards. Example: 250 points at 100 per reward gives 2.5, floored to 2,
        ' and with an amount of 5 the credit is 10. A negative total floors down, so -50 at 100
        ' per reward gives -1 reward.
        Dim TotCreditoRaggiunto As Decimal = CInt(Math.Floor(valTotPunti / numPuntiPerPremio)) * importoDaRiscattare

        Call cl._sql_comando(String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE ANAGRAFICA SET TotCreditoRaggiunto = {0} WHERE IDAnagrafica = {1}", TotCreditoRaggiunto, intIDAnagrafica), "")
        ' Formats the credit with the document-total decimal count and currency settings, the same
        ' format used in GetPunti and the credit handler.
        txtCreditoRaggiunto.Text = Format(TotCreditoRaggiunto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
    End Sub
    ''' <summary>
    ''' Appends one grid row per TabPuntiTessera entry of the customer and never clears the grid, so
    ''' callers must call dgPunti.Rows.Clear first or rows are duplicated. It then sums the points,
    ''' writes the sum to ANAGRAFICA.TotPunti and shows the stored credit, which is not recomputed
    ''' here.
    ''' </summary>
    Private Function GetPunti() As Integer
        'il metodo esegue una query sul db che restituisce tutti i punti ottenuti dal cliente
        'il metodo restituisce il totale dei punti
        Dim sql As String = String.Format("SELECT IdPunti, TotPunti, Descrizione, ImportoDoc FROM TabPuntiTessera WHERE (IDAnagrafica = {0})", intIDAnagrafica)

        Using connection As New SqlConnection(GetConnectionString)
            Dim command As New SqlCommand(sql, connection)
            Try
                connection.Open()
                Dim dgRow As Integer = 0
                Using dr As SqlDataReader = command.ExecuteReader
                    'copia tutta la lista di prodotti ed inserisce in datagrid
                    Do While dr.Read
                        ' Only the id and this composed text reach the grid. ImportoDoc is
                        ' selected but not shown.
                        Dim strDescrizione As String = String.Format($"Punti: {dr("TotPunti")} - {dr("Descrizione")}")
                        ' The new row's index equals the row count before Rows.Add, because
                        ' AllowUserToAddRows is False and there is no placeholder row at the end.
                        dgRow = dgPunti.RowCount
                        Dim intIdPunti As Integer = CInt(dr("IdPunti"))
                        dgPunti.Rows.Add()
                        ' Stored in the hidden IdPunti column so the delete handler can find the
                        ' database row for the clicked line.
                        dgPunti.Item("IdPunti", dgRow).Value = intIdPunti
                        dgPunti.Item("col_dettaglioPunti", dgRow).Value = strDescrizione
                        dgRow += 1
                    Loop
                End Using

            Catch ex As Exception
                ' A read failure is only reported. Execution continues with the sum and the owner
                ' update even if the grid is incomplete.
                MessageBox.Show("Errore: " & ex.Message)
            End Try
        End Using
        'esegue una query che restituisce il totale degli importi
        Dim strSQL As String
        ' The query is grouped by the single filtered customer, so it returns one row when entries
        ' exist and no row when the customer has none.
        strSQL = String.Format("SELECT  SUM(TotPunti) AS Somma
                                FROM  TabPuntiTessera
                                WHERE (IDAnagrafica = {0}) 
                                GROUP BY IDAnagrafica", intIDAnagrafica)
        ' The decimal sum is rounded to an integer by Convert.ToInt32, which uses banker's
        ' rounding at .5.
        Dim TotaleImporto As Integer = Convert.ToInt32(cl._sqlScalar_dec(strSQL))

        Call cl._sql_comando(String.Format("UPDATE ANAGRAFICA SET TotPunti = {0} WHERE IDAnagrafica = {1}", TotaleImporto, intIDAnagrafica), "")
        txtTotPunti.Text = FormatNumber(TotaleImporto, 0)
        'CALCOLO DEL CREDITO RAGGIUNTO
        Dim strSQl2 As String
        strSQl2 = String.Format("SELECT TotCreditoRaggiunto FROM ANAGRAFICA WHERE IDAnagrafica = {0}", intIDAnagrafica)
        Dim TotCreditoRaggiunto As Decimal = cl._sqlScalar_dec(strSQl2)
        txtCreditoRaggiunto.Text = Format(TotCreditoRaggiunto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        ' The owner is recognised by its Name string before casting. An owner with any other name
        ' is left untouched.
        If Owner.Name = "FrmAnagrafiche" Then
            CType(Owner, FrmAnagrafiche).lblPunti.Text = String.Format("Punti: {0}", TotaleImporto)
        ElseIf Owner.Name = "VBTouch_Screen" Then
            CType(Owner, VBTouch_Screen).GetDisplayPuntiText()
        End If
        ' The total is returned so callers can pass it straight to CalcolaTotCreditoRaggiunto
        ' without querying again.
        Return TotaleImporto
    End Function

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts a manual entry, then clears and reloads the grid, recomputes the credit and
    ''' refreshes the owner. This order keeps the grid, the totals and the owner label consistent
    ''' with the new row.
    ''' </summary>
    Private Sub btnAddPoint_Click(sender As Object, e As EventArgs) Handles btnAddPoint.Click
        'il metodo aggiunge i punti al cliente senza che sia associato ad un documento, ad esempio nel foglio anagrafica
        If Len2(txtPuntiDaAggiungere.Text) <> 0 Then
            ' Only whole numbers are accepted, so text that the KeyPress filter allows,
            ' such as "1,5", is rejected with a message.
            Dim IntPuntiDaAggiungere As Integer
            If Not Integer.TryParse(txtPuntiDaAggiungere.Text, IntPuntiDaAggiungere) Then
                MessageBox.Show("Inserire un numero intero di punti.")
                Exit Sub
            End If
            Add_Remove_Point("Punti aggiunti", IntPuntiDaAggiungere)

            ' svuota datagridview e lo ricarica
            dgPunti.Rows.Clear()
            Dim intTotPunti = GetPunti()
            CalcolaTotCreditoRaggiunto(intTotPunti)

            txtPuntiDaAggiungere.Clear()
            ' This repeats the owner refresh that GetPunti has already done, using the same total.
            If Owner.Name = "FrmAnagrafiche" Then
                ' recupera il totale dei punti ed aggiorna la label nel foglio anagrafiche
                Dim intPuntiAggiornati As Integer = intTotPunti
                CType(Owner, FrmAnagrafiche).lblPunti.Text = String.Format("Punti: {0}", intPuntiAggiornati)
            ElseIf Owner.Name = "VBTouch_Screen" Then
                CType(Owner, VBTouch_Screen).GetDisplayPuntiText()
            End If
        End If
    End Sub

    Private Sub btnRemovePoint_Click(sender As Object, e As EventArgs) Handles btnRemovePoint.Click
        'il metodo scala i punti al cliente senza che sia associato ad un documento, ad esempio nel foglio anagrafica
        If Len2(txtPuntiDaScalare.Text) <> 0 Then
            Dim IntPuntiDaScalare As Integer
            If Not Integer.TryParse(txtPuntiDaScalare.Text, IntPuntiDaScalare) Then
                MessageBox.Show("Inserire un numero intero di punti.")
                Exit Sub
            End If
            ' Removals are stored as negative entries rather than by editing existing rows, so the
            ' SUM in GetPunti nets them out.
            Add_Remove_Point("Punti scalati", -IntPuntiDaScalare)

            ' svuota datagridview e lo ricarica
            dgPunti.Rows.Clear()
            Dim intTotPunti = GetPunti()
            CalcolaTotCreditoRaggiunto(intTotPunti)

            txtPuntiDaScalare.Clear()
            If Owner.Name = "FrmAnagrafiche" Then
                ' recupera il totale dei punti ed aggiorna la label nel foglio anagrafiche
                Dim intPuntiAggiornati As Integer = intTotPunti
                CType(Owner, FrmAnagrafiche).lblPunti.Text = String.Format("Punti: {0}", intPuntiAggiornati)
            ElseIf Owner.Name = "VBTouch_Screen" Then
                CType(Owner, VBTouch_Screen).GetDisplayPuntiText()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by the two hidden credit buttons. The designer Tag "-" on btnSubCredito subtracts,
    ''' and "+" (or any other tag) adds. Only ANAGRAFICA.TotCreditoRaggiunto changes, so the next
    ''' CalcolaTotCreditoRaggiunto call overwrites the manual adjustment.
    ''' </summary>
    Private Sub btnSubAddCredito_Click(sender As Object, e As EventArgs) Handles btnAddCredito.Click, btnSubCredito.Click
        'il metodo aggiunge o toglie crediti al cliente
        Try
            If Len2(txtUpdCredito.Text) = 0 Then
                Exit Sub
            End If
            ' Parsed with the current culture, matching the comma that the KeyPress filter puts in
            ' place of a dot.
            Dim intCrediti As Decimal = Convert.ToDecimal(txtUpdCredito.Text)
            'recupera il totale dei crediti accumulati
            Dim strSQl As String
            strSQl = String.Format("SELECT TotCreditoRaggiunto FROM ANAGRAFICA WHERE IDAnagrafica = {0}", intIDAnagrafica)
            ' The adjustment is applied to the stored value rather than to the text shown in
            ' txtCreditoRaggiunto.
            Dim TotCreditoRaggiunto As Decimal = Convert.ToDecimal(cl._sqlScalar_dec(strSQl))
            'aggiunge o scala crediti dal totale accumulato
            Dim btn As Button = TryCast(sender, Button)
            If btn IsNot Nothing Then
                Dim NewCreditoRaggiunto As Decimal
                If btn.Tag = "-" Then
                    NewCreditoRaggiunto = TotCreditoRaggiunto - intCrediti
                Else
                    NewCreditoRaggiunto = TotCreditoRaggiunto + intCrediti
                End If

                ' InvariantCulture makes the decimal render with a dot inside the SQL text
                ' whatever the UI culture is. Example: 12,5 becomes 12.5.
                Call cl._sql_comando(String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE ANAGRAFICA SET TotCreditoRaggiunto = {0} WHERE IDAnagrafica = {1}", NewCreditoRaggiunto, intIDAnagrafica), "")

                ' il valore TotCreditoRaggiunto andrà letto al momento della chiusura documento 
                ' Nel frontend verrà aggiornato il campo anagraficaRic con totCreditoRaggiunto
                txtCreditoRaggiunto.Text = Format(NewCreditoRaggiunto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            End If
        Catch ex As Exception
            ' Any failure, including bad number text, ends up here and is reported with a
            ' message, leaving the shown credit unchanged.
            Dim msgerr As String = ex.Message
            MessageBox.Show("Errore: " & msgerr)
        End Try
    End Sub

    ''' <summary>
    ''' Positive points add and negative points remove. IDDocumento and ImportoDoc are fixed at 0
    ''' for entries made on this form. The parameters bind by name, so their order need not match
    ''' the column list.
    ''' </summary>
    Private Sub Add_Remove_Point(descrizione As String, intPunti As Integer)
        'il metodo aggiunge o elimina punti al totale accumulato  dal cliente
        Using connection As New SqlConnection(GetConnectionString)
            connection.Open()
            Dim strSQL As String = "INSERT INTO TabPuntiTessera ([IDDocumento],[IDAnagrafica],[TotPunti],[Descrizione],[ImportoDoc]) VALUES (@IDDocumento,@IDAnagrafica,@TotPunti,@Descrizione,@ImportoDoc)"
            Using command As New SqlCommand(strSQL, connection)
                command.Parameters.AddWithValue("@IDDocumento", 0)
                command.Parameters.AddWithValue("@IDAnagrafica", intIDAnagrafica)
                command.Parameters.AddWithValue("@Descrizione", descrizione)
                command.Parameters.AddWithValue("@TotPunti", intPunti)
                command.Parameters.AddWithValue("@ImportoDoc", 0)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub txtPuntiDaAggiungere_GotFocus(sender As Object, e As EventArgs) Handles txtPuntiDaAggiungere.GotFocus
        YellowColor(txtPuntiDaAggiungere)
    End Sub
    Private Sub txtPuntiDaAggiungere_LostFocus(sender As Object, e As EventArgs) Handles txtPuntiDaAggiungere.LostFocus
        WhiteColor(txtPuntiDaAggiungere)
    End Sub
    Private Sub txtPuntiDaScalare_GotFocus(sender As Object, e As EventArgs) Handles txtPuntiDaScalare.GotFocus
        YellowColor(txtPuntiDaScalare)
    End Sub
    Private Sub txtPuntiDaScalare_LostFocus(sender As Object, e As EventArgs) Handles txtPuntiDaScalare.LostFocus
        WhiteColor(txtPuntiDaScalare)
    End Sub
    Private Sub txtScalaCredito_GotFocus(sender As Object, e As EventArgs) Handles txtUpdCredito.GotFocus
        YellowColor(txtUpdCredito)
    End Sub
    Private Sub txtScalaCredito_LostFocus(sender As Object, e As EventArgs) Handles txtUpdCredito.LostFocus
        WhiteColor(txtUpdCredito)
    End Sub
    Private Sub txtPuntiDaScalare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPuntiDaScalare.KeyPress
        ' The filter admits digits 48-57, backspace 8, Ctrl+C 3, Ctrl+V 22, Ctrl+X 24, comma 44
        ' and dot 46. Any other key is turned into character 0 so that it is not inserted.
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And Not k = 24 And Not k = 8 And Not k = 44 And Not k = 46 And Not k = 3 And Not k = 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        ' A dot is replaced by a comma, so "3.5" is typed as "3,5".
        If e.KeyChar = "." Then
            'sostituisce  la , con il punto in ingresso
            k = 44
        End If
        ' se gi presente un punto scarta il carattere immesso
        If Not k = 44 Or txtPuntiDaScalare.Text.IndexOf(",") < 0 Then
        Else
            k = 0
        End If
        ' A Ctrl+V paste is blocked unless the clipboard text is numeric. This check covers only
        ' the keyboard shortcut.
        If k = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                k = 0
            End If

        End If
        e.KeyChar = Chr(k)
    End Sub
    ''' <summary>
    ''' Same filter as txtPuntiDaScalare_KeyPress. Any change to one of the three copies should be
    ''' applied to the other two.
    ''' </summary>
    Private Sub txtPuntiDaAggiungere_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPuntiDaAggiungere.KeyPress
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And Not k = 24 And Not k = 8 And Not k = 44 And Not k = 46 And Not k = 3 And Not k = 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        If e.KeyChar = "." Then
            'sostituisce  la , con il punto in ingresso
            k = 44
        End If
        ' se gi presente un punto scarta il carattere immesso
        If Not k = 44 Or txtPuntiDaAggiungere.Text.IndexOf(",") < 0 Then
        Else
            k = 0
        End If
        If k = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                k = 0
            End If

        End If
        e.KeyChar = Chr(k)
    End Sub
    Private Sub btnDelPunti_Click(sender As Object, e As EventArgs) Handles btnDelPunti.Click
        'il metodo cancella tutti i punti accumulati dal cliente
        If dgPunti.Rows.Count = 0 Then Exit Sub
        ' The confirmation is skipped when the grid is empty, because nothing is shown to delete.
        If MessageBox.Show("Verranno azzerati tutti i punti e credito accumulati dal cliente." & vbNewLine & "Confermare ?", "Messaggio conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Call cl._sql_comando(String.Format("DELETE FROM TabPuntiTessera WHERE IDAnagrafica = {0}", intIDAnagrafica), "")
            Call cl._sql_comando(String.Format("UPDATE ANAGRAFICA SET TotCreditoRaggiunto = 0 WHERE IDAnagrafica = {0}", intIDAnagrafica), "")
            ' GetPunti runs after the delete so that ANAGRAFICA.TotPunti is rewritten from the
            ' now-empty table. The grid is cleared afterwards because GetPunti only appends rows.
            GetPunti()
            dgPunti.Rows.Clear()

            If Owner.Name = "FrmAnagrafiche" Then
                ' The owner label is set to 0 directly rather than from GetPunti's return value.
                CType(Owner, FrmAnagrafiche).lblPunti.Text = String.Format("Punti: {0}", 0)
            ElseIf Owner.Name = "VBTouch_Screen" Then
                CType(Owner, VBTouch_Screen).GetDisplayPuntiText()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Works from CurrentRow and CurrentCell instead of the event arguments. Only a click in the
    ''' Elimina image column deletes, and it removes the single entry identified by the hidden
    ''' IdPunti value.
    ''' </summary>
    Private Sub dgPunti_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPunti.CellContentClick
        'il metodo imposta l'eliminazione dei punti da datagrid view
        Dim intrigaSelezionata As Integer = dgPunti.CurrentRow.Index
        Dim intcolonnaSelezionata As Integer = dgPunti.CurrentCell.ColumnIndex
        If dgPunti.Rows(intrigaSelezionata).Cells("Elimina").ColumnIndex = intcolonnaSelezionata Then
            Dim intIdPunto As Integer = CInt(dgPunti.Item("IdPunti", intrigaSelezionata).Value)
            If MessageBox.Show("Cancellare la registrazione corrente ?" & vbNewLine, "Messaggio conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Call cl._sql_comando(String.Format("DELETE FROM TabPuntiTessera WHERE IdPunti = {0}", intIdPunto), "")
                'svuota datagridview e lo ricarica
                dgPunti.Rows.Clear()
                Dim intTotPunti = GetPunti()
                ' After a deletion the grid, TotPunti and the credit are rebuilt in the same order
                ' as after adding points.
                CalcolaTotCreditoRaggiunto(intTotPunti)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same keystroke filter as the two points boxes, applied to the credit adjustment box.
    ''' </summary>
    Private Sub txtUpdCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUpdCredito.KeyPress
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And Not k = 24 And Not k = 8 And Not k = 44 And Not k = 46 And Not k = 3 And Not k = 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        If e.KeyChar = "." Then
            'sostituisce  la , con il punto in ingresso
            k = 44
        End If
        ' se gi presente un punto scarta il carattere immesso
        If Not k = 44 Or txtUpdCredito.Text.IndexOf(",") < 0 Then
        Else
            k = 0
        End If
        If k = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                k = 0
            End If
        End If
        e.KeyChar = Chr(k)
    End Sub

    ''' <summary>
    ''' Asks before replacing a code only when the box is not empty. Both branches store the
    ''' generated code in _codTessera, so a later barcode print uses it.
    ''' </summary>
    Private Sub btnGeneraCodTessera_Click(sender As Object, e As EventArgs) Handles btnGeneraCodTessera.Click
        ' genera codice tessera
        If Len2(txtNCartaFedeltà.Text) <> 0 Then
            If MessageBox.Show("Esiste già un codice tessera." & vbNewLine & "Vuoi sovrascriverlo ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                _codTessera = fidelityManager.GeneraCodiceTesseraIncrementale_RollBack(intIDAnagrafica, False)
                txtNCartaFedeltà.Text = Trim(_codTessera)
            End If
        Else
            _codTessera = fidelityManager.GeneraCodiceTesseraIncrementale_RollBack(intIDAnagrafica, False)
            txtNCartaFedeltà.Text = Trim(_codTessera)
        End If
        ' Only FrmAnagrafiche receives the new code. Other owners are not updated.
        If Owner.Name = "FrmAnagrafiche" Then
            CType(Owner, FrmAnagrafiche).txtNCartaFedeltà.Text = Trim(_codTessera)
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal barcode form owned by this one and initialised with the customer's
    ''' DescrizioneNominativo and the current _codTessera.
    ''' </summary>
    Private Sub btnCreaBarcode_Click(sender As Object, e As EventArgs) Handles btnCreaBarcode.Click
        ' crea barcode su AnagraficaDettagliForm
        Me.Cursor = Cursors.WaitCursor
        Dim c As New frmBarcode With {
            .Owner = Me,
            .Text = My.Application.Info.Title & " - Crea e Stampa Barcode "
        }
        ' InizializzaParametriStampa is called before InizializzaBarcodeFidelityCard, and both run
        ' before ShowDialog.
        c.InizializzaParametriStampa()
        Dim strSQL As String = $"SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = {intIDAnagrafica}"
        Dim strDescrizioneNominativo As String = cl.sqlScalar_str(strSQL).ToString
        c.InizializzaBarcodeFidelityCard(Me, strDescrizioneNominativo, _codTessera)
        c.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Scans every entry in _ArrayBarcode without stopping early. It returns True when any entry
    ''' equals the given code and False for an empty list.
    ''' </summary>
    Public Function VerificaBarcodeInserito(ByVal strCOdiceABarre As String) As Boolean
        'il metodo verifica  se il codice del barcode è già inserito come barcode correttamente stampato, qundi
        'è già associato al documento
        Dim ret As Boolean = False
        'scorre i barcode inseriti in arraylist e confronta con il coidicce da verificare
        For Each v As String In _ArrayBarcode
            If strCOdiceABarre = v Then
                ret = True

            End If
        Next
        Return ret
    End Function
End Class
