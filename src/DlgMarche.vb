Option Strict Off
Option Explicit On


Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports System.Text

Public Class DlgMarche


    ''' <summary>
    ''' ID of the brand in the row last entered in the grid. dgGrid_RowEnter sets it, and Nuovo and
    ''' a delete set it back to 0. While it is 0, Modifica and EliminaRigaCorrente return without
    ''' touching the database.
    ''' </summary>
    Dim intIDMarca As Integer
    ''' <summary>
    ''' Only SelezionaVoce sets this to True. While it is False, both FormClosed and btnEsci_Click
    ''' reset intElementoSel to 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean  ' serve per vedere se stata fatta una selezione e non volere uscire dalla DlgGrid:registro=true
    ''' <summary>
    ''' Decides what the save button does: True inserts a new brand, False renames the brand in
    ''' intIDMarca. Load and Nuovo set it to True; RowEnter sets it to False.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Index of the row last entered or chosen, written by RowEnter and by SelezionaVoce.
    ''' </summary>
    Dim numRiga As Integer

    ''' <summary>
    ''' After a pick this holds the brand's IDMarca, not a grid row index. It stays -1 when the
    ''' dialog closes without a pick, because only SelezionaVoce assigns it.
    ''' </summary>
    Public Property IndiceSelezionato As Integer
        Get
            Return _IndiceSelezionato
        End Get
        Set(value As Integer)
            _IndiceSelezionato = value
        End Set
    End Property
    Private _IndiceSelezionato As Integer = -1

    ''''''''''    ''''''''''    ''''''''''    ''''''''''    ''''''''''    ''''''''''
    '
    Private Sub DlgMarcheVeicolo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' RowEnter writes intElementoSel for every row the user passes over. Without this reset,
        ' closing with no pick would leave the last browsed ID there.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    '==============================================================================

    Private _idfornitore As Integer = 0

    ''' <summary>
    ''' With 0 every brand is listed; any other value limits the list to brands joined to that
    ''' supplier in Tab_Marche_Fornitori. Set it before the form loads, because Load runs the first
    ''' query.
    ''' </summary>
    Public Property idfornitore() As Integer
        Get
            Return _idfornitore
        End Get
        Set(value As Integer)
            _idfornitore = value
        End Set
    End Property

    Private Sub DlgMarcheVeicolo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VoceSelezionata = False
        intElementoSel = 0

        SqlFiltraInTab()
        ' This assignment comes after the grid is filled, so a RowEnter raised while binding
        ' cannot leave the form in rename mode.
        Registra = True

    End Sub

    ''' <summary>
    ''' Builds the query again on each call and binds the grid to a new table. It runs on load, on
    ''' every change to txtFiltra, and after each insert, rename and delete. The filter is a prefix
    ''' match: typing "fi" adds Marca LIKE 'fi%'. WHERE 1=1 lets that optional AND clause be
    ''' appended as it is.
    ''' </summary>
    Public Sub SqlFiltraInTab()

        Dim sSQL As String
        Dim where As New StringBuilder

        ' A filter that is empty or only blanks adds no condition, so every brand is shown.
        If Trim(txtFiltra.Text) <> String.Empty Then
            where.Append(" AND Marca LIKE '" & Apici(Trim(txtFiltra.Text)) & "%' ")
        End If
        ' Import data.
        If (idfornitore = 0) Then
            sSQL = String.Format("SELECT IDMarca, Marca FROM Tab_Marche WHERE 1=1 {0} Order by Marca ", where.ToString)
        Else
            sSQL = "SELECT Tab_Marche.IDMarca, Tab_Marche.Marca, Tab_Marche_Fornitori.IDFornitore FROM Tab_Marche_Fornitori INNER JOIN Tab_Marche ON Tab_Marche_Fornitori.IDMarca = Tab_Marche.IDMarca " &
                String.Format("WHERE (1 = 1) {0} AND IDFornitore = {1} Order by Marca ", where, idfornitore)
        End If
        ' Put data into DataSet.
        Dim MyDataSet As DataSet = cl._DataSet(sSQL, "Tab_Marche")

        ' Column 0 is the hidden _IDMarca column, which RowEnter reads as the brand ID.
        dgGrid.DataSource = MyDataSet.Tables("Tab_Marche")

    End Sub

    
    ''' <summary>
    ''' In insert mode the typed name is added as a new brand. In rename mode the user must confirm
    ''' first; answering No changes nothing and leaves rename mode on. Both saving paths end in
    ''' Nuovo, so the next save inserts.
    ''' </summary>
    Public Sub InserisciModificaRiga()
        If dgGrid.RowCount <> 0 Then
            Dim numRiga As Integer = dgGrid.CurrentRow.Index
        End If

        If Registra = True Then
            Inserisci()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()

            Nuovo()

        Else
            Dim risposta As String
            risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            If risposta = MsgBoxResult.Yes Then
                Modifica()
                Nuovo()
            ElseIf risposta = MsgBoxResult.No Then

            End If
        End If

    End Sub


    ''' <summary>
    ''' The name goes in as a trimmed parameter. If the command fails, the error message is shown,
    ''' the grid is not refreshed and CampiOK stays False, so the caller keeps the typed name. The
    ''' Using block disposes the connection even when ExecuteNonQuery throws.
    ''' </summary>
    Public Sub Inserisci()
        CampiOK = False

        Dim sSQL As String

        sSQL = "INSERT INTO Tab_Marche ([Marca]) VALUES (@Marca) "

        ' Prepara e apre la connessione
        Using connection As New SqlConnection(DB_connessione.GetConnectionString)

            ' Create the Command and Parameter objects.
            Dim command As New SqlCommand(sSQL, connection)

            command.Parameters.AddWithValue("@Marca", Trim(txtDescrizione.Text))

            ' Open the connection in a try/catch block. 
            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                CampiOK = True
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End Using

        SqlFiltraInTab()
    End Sub

    ''' <summary>
    ''' For example, with intIDMarca 12 the filter reads WHERE IDMarca = '12', and only the name is
    ''' passed as a parameter.
    ''' </summary>
    Public Sub Modifica()
        Try
            If intIDMarca = 0 Or intIDMarca = 0 Then Exit Sub
            Dim sSQL As String

            sSQL = _
                "UPDATE Tab_Marche " & _
                "SET [Marca] = @Marca  " & _
                "WHERE IDMarca = '" & intIDMarca & "'"
            ' Prepara e apre la connessione
            Using connection As New SqlConnection(DB_connessione.GetConnectionString)

                ' Create the Command and Parameter objects.
                Dim command As New SqlCommand(sSQL, connection)

                command.Parameters.AddWithValue("@Marca", Trim(txtDescrizione.Text))

                ' Open the connection in a try/catch block. 
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            ' Nuovo clears this again right after, when Modifica is called from
            ' InserisciModificaRiga.
            txtID.Text = intIDMarca

            SqlFiltraInTab()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Runs from both the Delete key and the Elimina button, only after the user confirms.
    ''' </summary>
    Public Sub EliminaRigaCorrente()
        If intIDMarca = 0 Or intIDMarca = 0 Then Exit Sub

        Dim risposta As String
        risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If risposta = MsgBoxResult.Yes Then
            Dim numRiga As Integer
            numRiga = dgGrid.CurrentRow.Index
            Dim sSQL As String
            sSQL = "DELETE FROM Tab_Marche  WHERE IDMarca = '" & intIDMarca & "'"

            cl._sql_comando(sSQL, "")

            SqlFiltraInTab()
            txtDescrizione.Clear()
            ' This reset comes after the refresh, so the method returns with no brand selected and
            ' a second Delete does nothing until another row is entered.
            intIDMarca = 0
            Registra = True
            btnInsert.Text = "Salva"
        ElseIf risposta = MsgBoxResult.No Then
        End If

    End Sub

    ''' <summary>
    ''' Makes the last row current by using column 1, since the hidden column 0 cannot hold the
    ''' current cell. Needs at least one row, because an empty grid gives row index -1.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        Dim RigaSel As Integer
        RigaSel = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, RigaSel)

    End Sub

    ''' <summary>
    ''' Copies the row's ID into intIDMarca, intElementoSel and txtID. PopolaTextBox then reads
    ''' Marca from the database, and the save button switches to rename mode.
    ''' </summary>
    Private Sub dgGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Exit Sub
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDMarca = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = Nothing
        numRiga = e.RowIndex
        PopolaTextBox()
        btnInsert.Text = "Modifica"
        Registra = False

    End Sub

    ''' <summary>
    ''' Reads the row again by ID. When nothing matches, for example for ID 0, the loop does not run
    ''' and the fields stay as they are.
    ''' </summary>
    Public Sub PopolaTextBox()
        '     ''annullo tutti i campi
        If intIDMarca = 0 Then
            txtID.Text = Nothing

            txtDescrizione.Text = Nothing
        End If

        Dim sSQL As String
        sSQL = "SELECT * FROM Tab_Marche WHERE IDMarca = '" & intIDMarca & "'"
        '
        Dim MyDataSet As DataSet
        MyDataSet = cl._DataSet(sSQL, "Tab_Marche")
        For i = 0 To MyDataSet.Tables(0).Rows.Count - 1
            txtID.Text = MyDataSet.Tables(0).Rows(i)("IDMarca")

            txtDescrizione.Text = MyDataSet.Tables(0).Rows(i)("Marca")
        Next


    End Sub

    ''' <summary>
    ''' Puts the form back in insert mode. Assigning Nothing to the Integer intIDMarca gives 0.
    ''' </summary>
    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"

        PulisciCampi()
        intIDMarca = Nothing
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()

    End Sub


    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub


    Private Sub dgGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' With an empty grid nothing is chosen and the form stays open. Otherwise the ID is read by
    ''' the column name _IDMarca. Because VoceSelezionata is already True, FormClosed keeps that ID
    ''' in intElementoSel.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item("_IDMarca", numRiga).Value
            IndiceSelezionato = intElementoSel
            Me.Close()
        End If
    End Sub
    '    ''''''''''    ''''''''''    ''''''''''   INTERFACCIA UTENTE   ''''''''''    ''''''''''    ''''''''''
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub


    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' When Len2 reports zero length, nothing is saved and the focus returns to the name box.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()
    End Sub


    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    ''' <summary>
    ''' Sets DialogResult to OK whether or not a brand was picked; without a pick, IndiceSelezionato
    ''' stays -1.
    ''' </summary>
    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        txtID.Text = Nothing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.GotFocus
        VariabiliGlobali.YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.LostFocus
        VariabiliGlobali.WhiteColor(txtDescrizione)
    End Sub


    Private Sub txtFiltra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFiltra.KeyDown
        ' The Down arrow moves the focus from the filter box into the grid, so the results can be
        ' browsed from the keyboard.
        If e.KeyCode = Keys.Down Then
            dgGrid.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Each change to the text runs a new query.
    ''' </summary>
    Private Sub txtFiltra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltra.TextChanged
        SqlFiltraInTab()
    End Sub

    Private Sub txtFiltra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltra.GotFocus
        YellowColor(txtFiltra)
    End Sub

    Private Sub txtFiltra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltra.LostFocus
        WhiteColor(txtFiltra)
    End Sub
End Class
