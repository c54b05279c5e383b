''' <summary>
''' Loads the VAT rate table into a grid and lets the user type an import code for each rate in the
''' fifth column, CodIvaDaAssoc, which is bound to CodIvaImport. Saving walks every grid row and
''' runs one parameterized UPDATE per row, then closes the form. Closing always reports
''' DialogResult.OK. It also clears the shared VariabiliGlobali.intElementoSel unless SelezionaVoce
''' has stored a chosen ID first.
''' </summary>
Public Class frmAssociaCodIva
    ''' <summary>
    ''' Set only by SelezionaVoce; FormClosing reads it to decide whether the shared selection
    ''' survives closing.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim intIDCodiceIva, numriga As Integer
    Dim esito As Boolean
    Dim Registra As Boolean

    Private Sub frmAssociaCodIva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()


        dgGrid.RowTemplate.Height = 22
        ' Starts the shared selection at 0, so it stays 0 unless SelezionaVoce picks a row.
        VariabiliGlobali.intElementoSel = 0

        VisTutto()
        Registra = True

    End Sub

    Public Sub VisTutto()
        Filtra_TabellaCodiciIva()  ' Anche le istruzioni per la visualizzazione Loading e Grid  
    End Sub

    Public Sub Filtra_TabellaCodiciIva(Optional ByVal strID As String = Nothing)
        ' Without this the grid would add a column for every field of the data source; the
        ' designer columns bind through their DataPropertyName instead.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabellaCodiciIva(strID)
        ' The data source is a set of tables, and this picks the TabellaCodiciIva table out of it.
        dgGrid.DataMember = "TabellaCodiciIva"

    End Sub

    Private Sub frmAssociaCodIva_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = False Then VariabiliGlobali.intElementoSel = 0
        ' Set on every close path, including Esci and the window's close box.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnEsci_Click(sender As System.Object, e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Sub InserisciModificaRiga()

    End Sub

    Public Sub SQL_InserisciInTabellaCodiciIva()

    End Sub


    Public Sub SQL_ModificaInTabellaCodiciIva()

    End Sub

    Sub EliminaRigaCorrente()

    End Sub

    Private Sub DBGridCodiciIVA_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub DGridCodiciIVA_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' Column 0 is the hidden IDCodiceIva column, so this records the record ID of whichever
        ' row the user enters.
        intIDCodiceIva = Convert.ToInt32(dgGrid.Item(0, e.RowIndex).Value)

    End Sub

    Public Sub Nuovo()
        Registra = True
        btnAggiorna.Text = "Salva"
        PulisciCampi()
        intIDCodiceIva = 0
    End Sub

    Private Sub PulisciCampi()


    End Sub

    Public Sub SpostaUltimoRecord()
        Dim intDBGridMaxRow As Integer

        intDBGridMaxRow = dgGrid.RowCount - 1
        ' Expects at least one row: with an empty grid, intDBGridMaxRow is -1.
        dgGrid.CurrentCell = dgGrid.Item(1, intDBGridMaxRow)

    End Sub

    Public Sub SelezionaVoce()
        Dim MyRow As DataGridViewRow

        ' With no rows there is nothing to pick; the form stays open and the shared selection is
        ' untouched.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True
        MyRow = dgGrid.CurrentRow
        numriga = MyRow.Index

        ' The ID is read from hidden column 0. Because VoceSelezionata is already True,
        ' FormClosing keeps this value.
        VariabiliGlobali.intElementoSel = CInt(dgGrid.Item(0, numriga).Value)
        Me.Close()
    End Sub

    Private Sub dgGrid_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgGrid.CellFormatting
        Dim rigaGrid As DataGridViewRow
        Dim rigaGridNumero As Integer

        rigaGridNumero = e.RowIndex
        ' A row index of -1 is a header cell. Data cells in columns 1 to 3 are painted Gainsboro,
        ' while column 4, the code to enter, keeps the default colour.
        If rigaGridNumero >= 0 Then
            rigaGrid = dgGrid.Rows.Item(rigaGridNumero)
            dgGrid.Rows(rigaGridNumero).Cells(1).Style.BackColor = Color.Gainsboro
            dgGrid.Rows(rigaGridNumero).Cells(2).Style.BackColor = Color.Gainsboro
            dgGrid.Rows(rigaGridNumero).Cells(3).Style.BackColor = Color.Gainsboro
        Else
            e.FormattingApplied = True ' Occorre inserire sennò VB.net dà alcuni errori
        End If

    End Sub

    Private Sub dgGrid_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgGrid.DataError

    End Sub

    Private Sub btnAggiorna_Click(sender As System.Object, e As System.EventArgs) Handles btnAggiorna.Click
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        Dim intRecIesimo As Integer
        Dim intIDCodiceIva As Integer
        Dim strCodiceIva As String

        ' Gestione codici Iva: occorre verificare se sono presenti dei codici iva da aggiornare da importazione
        intRecIesimo = 0
        esito = True
        ' Indexes run from 0 to RowCount - 1; for 3 rows that is 0, 1 and 2. AllowUserToAddRows is
        ' False, so no blank new-row line is included.
        Do While intRecIesimo <> dgGrid.RowCount
            intIDCodiceIva = CInt(dgGrid.Item(0, intRecIesimo).Value)
            ' An empty cell holds DBNull, and it is stored as an empty string rather than NULL.
            If Not IsDBNull(dgGrid.Item(4, intRecIesimo).Value) Then
                strCodiceIva = dgGrid.Item(4, intRecIesimo).Value
            Else
                strCodiceIva = ""
            End If
            ' Each call opens its own connection. A failing row shows its error and the loop goes
            ' on, but then the success message is skipped and the form stays open.
            Call SQL_ModificaInTabellaCodiciIva(intIDCodiceIva, strCodiceIva)

            intRecIesimo += 1
        Loop

        If Not esito Then Exit Sub

        MessageBox.Show("Aggiornamento eseguiti", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()


    End Sub

    '-------------------------------------------------
    '   Scrittura record sua SQL Table TabellaCodiciIva
    '-------------------------------------------------
    Sub SQL_ModificaInTabellaCodiciIva(ByVal intIDCOdIva As Integer, ByVal strCodDaAssociare As String)
        Dim str As String


        ' No rows means nothing to update.
        If dgGrid.RowCount = 0 Then Exit Sub

        str = "UPDATE TabellaCodiciIva " _
              & "SET " _
              & "[CodIvaImport] = @CodIvaImport " _
              & " WHERE IDCodiceIva = @IDCodiceIva"

        Using sqlconn As New SqlClient.SqlConnection(_connectStringBelbeRel())

            Dim cmd As New SqlClient.SqlCommand(str, sqlconn)

            cmd.Parameters.AddWithValue("@CodIvaImport", strCodDaAssociare)
            ' The ID is passed as text, so AddWithValue types the parameter as a string and SQL
            ' Server converts it when comparing.
            cmd.Parameters.AddWithValue("@IDCodiceIva", CStr(intIDCOdIva))

            ' Errors are shown to the user but not rethrown; esito is set to False so the caller
            ' can tell that this row failed.
            Try
                sqlconn.Open()
                cmd.ExecuteNonQuery()
                sqlconn.Close()

            Catch ex As Exception
                esito = False
                MessageBox.Show(ex.Message)
            End Try
        End Using

    End Sub

End Class
