Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Loads vehicle deadlines into the grid, colours each row by how near its date is, and shows a
''' total count. FiltraScadenzeVeicolo is the single reload path: it runs the joined query, binds
''' the result, then calls TOTSCADENZE and EvidenziaValoriInScadenza, so colours are reapplied after
''' each rebind. The day threshold lives only in txtInsGiorniAllaScad; changing it recolours the
''' existing rows without requerying. Deletion gathers the selected IDs first, then deletes them one
''' at a time, and each successful delete reloads the grid.
''' </summary>
Public Class frmElencoScadenzeVeicoli

    ' Gestione scadenze Veicolo
    ' Codice da aggiungere anche nel Tasto Destro della Navigazione Record
    '   4_Locali
    '       da eseguire il compilatore per vedere Menu Proprietà ELENCO SCADENZE VEICOLO

    ' ATTENZIONE - PER VISUALIZZARE ELENCO VEICOLI CON SCADENZE Eseguire:  
    '     Aziende
    '         aziende.mdf
    '             dbo.ElencoScadenzeVeicoli
    '             aggiungere tabella a database
    '             aggiornare query X esportare schema in locale

    Private Sub frmElencoScadenzeVeicoli_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Call FiltraScadenzeVeicolo()
    End Sub

    Private Sub btnEsci_Click(sender As System.Object, e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Sub FiltraScadenzeVeicolo()
        Dim SqlStr As String
        Dim strCriteri As New StringBuilder

        ' strCriteri is empty here, so nothing is added between the fixed filter and ORDER BY; any
        ' criteria appended later need a leading " AND" and a trailing space. The inner joins drop
        ' any deadline with no matching type or vehicle row.
        SqlStr = "SELECT A.IDScadenzaVeicolo, A.DataScadenza, B.Descrizione, C.TipoVeicolo, C.Targa, C.IDVeicolo FROM ElencoScadenzeVeicoli AS A " &
                 "INNER JOIN  TabVeicoliTipoScadenze AS B ON A.IDTipoScadenza = B.IDTipoScadenza " &
                 "INNER JOIN TabVeicoli AS C ON A.IDVeicolo = C.IDVeicolo WHERE " &
                 "(A.IDScadenzaVeicolo > 0)" & strCriteri.ToString.Substring(0) & "ORDER BY A.DataScadenza "

        Dim dt As New DataTable
        dt = cl._DataTable(SqlStr, DB_connessione.GetConnectionString)

        ' Turning off auto-generation keeps only the designer columns, which pick up query fields
        ' through their DataPropertyName.
        dgElenco.AutoGenerateColumns = False
        dgElenco.DataSource = dt

        ' Highlighting has to run after binding, because setting DataSource rebuilds the rows and
        ' discards their earlier styles.
        Call TOTSCADENZE()
        Call EvidenziaValoriInScadenza()
    End Sub

    Sub EvidenziaValoriInScadenza()
        Dim intN_GiorniAllaScad As Integer
        ' An empty box is treated as 0 days and the 0 is written back, so the label and the box
        ' agree.
        If Not Integer.TryParse(txtInsGiorniAllaScad.Text, intN_GiorniAllaScad) Then
            ' Text that is not a valid Integer is also treated as 0.
            txtInsGiorniAllaScad.Text = intN_GiorniAllaScad
        End If

        For Each Row As DataGridViewRow In dgElenco.Rows
            ' Date.Now includes the time of day, so a deadline stored as today at midnight is
            ' already red. With now at 15 March 18:00 and a threshold of 10, a 25 March deadline
            ' gives a DateDiff of 10 calendar days and turns green.
            Dim ScadGuardia As Date = Date.Now    ' data max x dove si evidenziano le righe

            If Row.Cells("col_DataScadenza").Value < ScadGuardia Then
                ' SCADUTE
                dgElenco.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.FromArgb(238, 17, 17)
            ElseIf DateDiff(DateInterval.Day, ScadGuardia, Row.Cells("col_DataScadenza").Value) <= intN_GiorniAllaScad Then
                ' IN SCADENZA 
                dgElenco.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.FromArgb(30, 113, 69)
            Else
                ' Black is set explicitly because a threshold change recolours the same rows, and
                ' a row that was green must lose that colour.
                dgElenco.Rows(Row.Index).DefaultCellStyle.ForeColor = Color.Black
            End If
        Next

        lblInfoInScadenza.Text = "= In scadenza entro " & intN_GiorniAllaScad & " giorni"
    End Sub

    Sub TOTSCADENZE()
        Dim strSQL As String
        Dim intConta As Integer

        strSQL = "SELECT COUNT(*) AS CONTA FROM ElencoScadenzeVeicoli WHERE IDScadenzaVeicolo > 0"
        ' This counts the table directly, without the joins, so the total can differ from the
        ' number of rows in the grid.
        intConta = cl._sqlScalar_int(strSQL, Nothing)
        lblTotScadenze.Text = "Tot. Scadenze: " & Convert.ToString(intConta)
    End Sub

    Private Sub dgElenco_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgElenco.CellContentDoubleClick
        ' visualizza Dettaglio Veicolo
        If dgElenco.Rows.Count = 0 Then Exit Sub

        ' The double-clicked cell becomes current, and only the image column colEdit opens the
        ' vehicle details.
        Dim intRiga As Integer = dgElenco.CurrentRow.Index
        Dim intColonna As Integer = dgElenco.CurrentCell.ColumnIndex

        If dgElenco.Rows.Item(intRiga).Cells("colEdit").ColumnIndex = intColonna Then
            VisVeicoloSelezionato()
        End If

    End Sub

    Private Sub VisVeicoloSelezionato()
        ' visualizza Dettaglio
        Dim intIDVeicolo As Integer

        If dgElenco.RowCount = 0 Then Exit Sub

        Dim intRiga As Integer = dgElenco.CurrentCell.RowIndex
        ' The hidden, bound col_IDVeicolo holds the vehicle key passed to the detail form.
        intIDVeicolo = dgElenco.Item("col_IDVeicolo", intRiga).Value

        With New frmVeicoli

            .Owner = Me
            .intIDVeicolo = intIDVeicolo
            .Registra = False
            .ShowDialog()

        End With
    End Sub

    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click
        Dim strmsg As String
        Dim intIDscad As Integer

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        strmsg = ""

        If dgElenco.SelectedRows.Count > 1 Then
            strmsg = "Procedere con l'eliminazione delle " & dgElenco.SelectedRows.Count & " scadenze selezionate"
        Else
            strmsg = "Eliminare la scadenza selezionata?"
        End If

        If MessageBox.Show(strmsg, "Conferma Eliminazione", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' IDs are copied before any delete, because each deletion reloads and rebinds the
            ' grid, replacing SelectedRows partway through the loop.
            Dim lstIDScad As New List(Of Integer)
            For Each row As DataGridViewRow In dgElenco.SelectedRows
                intIDscad = row.Cells("col_IDScadenzaVeicolo").Value
                lstIDScad.Add(intIDscad)
            Next
            For Each intIDscad In lstIDScad
                Call EliminaScadenza(intIDscad)
            Next
        End If
    End Sub

    Sub EliminaScadenza(intIDScadSelez As Integer)
        ' An ID of 0 is skipped, matching the grid query, which lists only IDs above 0.
        If intIDScadSelez = 0 Then Exit Sub

        Dim strSQL As String
        Dim intRetValLEFT_Fornit As Integer

        strSQL = "DELETE FROM ElencoScadenzeVeicoli " &
                 " WHERE IDScadenzaVeicolo = @IDScadenzaVeicolo"
        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Using myCmd As New SqlCommand(strSQL, cn)
                myCmd.Parameters.AddWithValue("@IDScadenzaVeicolo", intIDScadSelez)
                intRetValLEFT_Fornit = myCmd.ExecuteNonQuery
            End Using

            'Verifica x vedere se è stato eliminato il record
            cn.Close()
        End Using

        ' The grid reloads only when a row was actually removed, so deleting N rows runs N
        ' reloads.
        If Not intRetValLEFT_Fornit = 0 Then
            Call FiltraScadenzeVeicolo()
        End If
    End Sub

    Private Sub dteDate_ValueChanged(sender As System.Object, e As System.EventArgs)
        Call FiltraScadenzeVeicolo()
    End Sub

    Private Sub txtInsGiorniAllaScad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsGiorniAllaScad.KeyPress
        ' Only digits and Backspace get through, so the Integer conversion in
        ' EvidenziaValoriInScadenza sees numeric text.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = Keys.Back Then e.Handled = True
    End Sub

    Private Sub txtInsGiorniAllaScad_Validated(sender As Object, e As EventArgs) Handles txtInsGiorniAllaScad.Validated
        ' Recolours the current rows from the new threshold without running the query again.
        EvidenziaValoriInScadenza()
    End Sub

    Private Sub txtInsGiorniAllaScad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInsGiorniAllaScad.KeyDown
        If e.KeyCode = Keys.Enter Then
            EvidenziaValoriInScadenza()
        End If
    End Sub
End Class
