Imports System.IO
Imports System.Text
Imports System.Data.Sql
Imports System.Math
Imports System.Globalization.CultureInfo
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Drawing

Partial Public Class frmItinerarioSpedizioni
    Inherits System.Windows.Forms.Form

    Public Sub SommaTotali(ByVal ds As DataSet, ByVal filtro As String)
        Dim myQuery As String

        Dim totSpesa, totAcconto As Decimal
        myQuery = "SELECT SUM(A.TariffaApplicata) AS Somma FROM TabViaggiSpedizioni AS A LEFT OUTER JOIN TabVeicoli AS B ON A.IDVeicolo = B.IDVeicolo LEFT OUTER JOIN TabAutisti AS C ON A.IDAutista = C.IDAutista LEFT OUTER JOIN ANAGRAFICA AS D ON A.IDVettore = D.IDAnagrafica LEFT OUTER JOIN TabVeicoli AS E ON A.IDRimorchio = E.IDVeicolo WHERE (A.Id > '0') " & filtro
        totSpesa = cl._sqlScalar_dec(myQuery)

        myQuery = "SELECT SUM(A.Acconto) AS Somma FROM TabViaggiSpedizioni AS A LEFT OUTER JOIN TabVeicoli AS B ON A.IDVeicolo = B.IDVeicolo LEFT OUTER JOIN TabAutisti AS C ON A.IDAutista = C.IDAutista LEFT OUTER JOIN ANAGRAFICA AS D ON A.IDVettore = D.IDAnagrafica LEFT OUTER JOIN TabVeicoli AS E ON A.IDRimorchio = E.IDVeicolo WHERE (A.Id > '0') " & filtro
        totAcconto = cl._sqlScalar_dec(myQuery)

        txtTotTariffa.Text = Format(totSpesa, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtTotSaldato.Text = Format(totAcconto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtResiduo.Text = Format(totSpesa - totAcconto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        Dim totCompensoAutista, totAccontoAutista As Decimal
        myQuery = "SELECT SUM(A.CompensoAutista) AS Somma FROM TabViaggiSpedizioni AS A LEFT OUTER JOIN TabVeicoli AS B ON A.IDVeicolo = B.IDVeicolo LEFT OUTER JOIN TabAutisti AS C ON A.IDAutista = C.IDAutista LEFT OUTER JOIN ANAGRAFICA AS D ON A.IDVettore = D.IDAnagrafica LEFT OUTER JOIN TabVeicoli AS E ON A.IDRimorchio = E.IDVeicolo WHERE (A.Id > '0') " & filtro
        totCompensoAutista = cl._sqlScalar_dec(myQuery)

        myQuery = "SELECT SUM(A.AccontoAutista) AS Somma FROM TabViaggiSpedizioni AS A LEFT OUTER JOIN TabVeicoli AS B ON A.IDVeicolo = B.IDVeicolo LEFT OUTER JOIN TabAutisti AS C ON A.IDAutista = C.IDAutista LEFT OUTER JOIN ANAGRAFICA AS D ON A.IDVettore = D.IDAnagrafica LEFT OUTER JOIN TabVeicoli AS E ON A.IDRimorchio = E.IDVeicolo WHERE (A.Id > '0') " & filtro
        totAccontoAutista = cl._sqlScalar_dec(myQuery)

        txtCompensoA.Text = Format(totCompensoAutista, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtAccontoAutista.Text = Format(totAccontoAutista, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtDaSaldareAutista.Text = Format(totCompensoAutista - totAccontoAutista, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))


    End Sub


    Private Sub btnNuovaSpedizione_Click(sender As Object, e As EventArgs) Handles btnNuovaSpedizione.Click
        Dim myForm As frmNuovaSpedizione
        myForm = New frmNuovaSpedizione
        myForm.Owner = Me
        myForm.Registra = True
        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    Private Sub btnVisualizza_Click(sender As Object, e As EventArgs) Handles btnVisualizza.Click
        VisSpedizione()
    End Sub


    Private Sub VisSpedizione()
        If dgViaggiSpedizioni.RowCount = 0 Then Exit Sub
        Dim id, numRiga As Integer
        numRiga = dgViaggiSpedizioni.CurrentCell.RowIndex
        id = dgViaggiSpedizioni.Item("col_Id", numRiga).Value
        Dim myForm As New frmNuovaSpedizione
        myForm.Owner = Me
        myForm._IDSpedizione = id
        myForm._numRiga = numRiga
        myForm.Registra = False
        myForm.ShowDialog()
        myForm.Dispose()
        myForm = Nothing
    End Sub

    Private Sub btnToolElimina_Click(sender As Object, e As EventArgs) Handles btnToolElimina.Click
        EliminaRegistrazione()
    End Sub


    Public Sub EliminaRegistrazione()
        If dgViaggiSpedizioni.RowCount = 0 Then Exit Sub

        Dim id, numRiga As Integer
        numRiga = dgViaggiSpedizioni.CurrentCell.RowIndex
        id = dgViaggiSpedizioni.Item("col_Id", numRiga).Value
        Dim strMess As String
        strMess = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If strMess = vbYes Then
            Dim oCnx As SqlClient.SqlConnection
            Dim esito As Integer
            Dim strSql As String = "DELETE FROM TabViaggiSpedizioni " &
                              " WHERE Id = @Id"
            oCnx = New SqlClient.SqlConnection(GetConnectionString())
            Try
                oCnx.Open()
                Dim cmdSql As SqlCommand = New SqlCommand(strSql, oCnx)
                cmdSql.Parameters.AddWithValue("@Id", id)
                esito = cmdSql.ExecuteNonQuery()
                oCnx.Close()
            Finally
                oCnx.Dispose()
            End Try
            If esito = 0 Then
            Else
                If Owner.Name = "frmItinerarioSpedizioni" Then
                    CType(Owner, frmItinerarioSpedizioni).ReadRecord()
                End If
                ReadRecord()

            End If
        ElseIf strMess = vbNo Then
        End If
    End Sub

    Private Sub dgViaggiSpedizioni_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgViaggiSpedizioni.CellContentDoubleClick
        Try
            If dgViaggiSpedizioni.Rows.Count = 0 Then Exit Sub
            Dim numRiga, numCella As Integer, id As Integer
            numRiga = dgViaggiSpedizioni.CurrentRow.Index
            numCella = dgViaggiSpedizioni.CurrentCell.ColumnIndex
            If dgViaggiSpedizioni.Rows(numRiga).Cells("colVisualizza").ColumnIndex = numCella Then VisSpedizione() : Exit Sub
            id = dgViaggiSpedizioni.Item("col_Id", numRiga).Value
            If dgViaggiSpedizioni.Rows(numRiga).Cells("colDelete").ColumnIndex = numCella Then EliminaRegistrazione()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtDestinazione_GotFocus(sender As Object, e As EventArgs) Handles txtDestinazione.GotFocus
        YellowColor(txtDestinazione)
    End Sub

    Private Sub txtDestinazione_LostFocus(sender As Object, e As EventArgs) Handles txtDestinazione.LostFocus
        WhiteColor(txtDestinazione)
    End Sub

    Private Sub txtDestinazione_TextChanged(sender As Object, e As EventArgs) Handles txtDestinazione.TextChanged
        ReadRecord()
    End Sub

    Private Sub opzSaldatoENonSaldato_Click(sender As Object, e As EventArgs) Handles opzSaldatoENonSaldato.Click, opzDaSaldare.Click, opzSaldato.Click
        If opzSaldatoENonSaldato.Checked = True Then
            With opzSaldatoENonSaldato
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
            With opzSaldato
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzDaSaldare
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
        ElseIf opzSaldato.Checked = True Then
            With opzSaldatoENonSaldato
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzSaldato
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
            With opzDaSaldare
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
        ElseIf opzDaSaldare.Checked = True Then
            With opzSaldatoENonSaldato
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzSaldato
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzDaSaldare
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
        End If
        ReadRecord()
    End Sub

    Private Sub txtTargaRimorchio_GotFocus(sender As Object, e As EventArgs) Handles txtTargaRimorchio.GotFocus
        YellowColor(txtTargaRimorchio)
    End Sub

    Private Sub txtTargaRimorchio_LostFocus(sender As Object, e As EventArgs) Handles txtTargaRimorchio.LostFocus
        WhiteColor(txtTargaRimorchio)
    End Sub

    Private Sub txtTipoRimorchio_GotFocus(sender As Object, e As EventArgs) Handles txtTipoRimorchio.GotFocus
        YellowColor(txtTipoRimorchio)
    End Sub

    Private Sub txtTipoRimorchio_LostFocus(sender As Object, e As EventArgs) Handles txtTipoRimorchio.LostFocus
        WhiteColor(txtTipoRimorchio)
    End Sub

    Private Sub txtTarga_GotFocus(sender As Object, e As EventArgs) Handles txtTarga.GotFocus
        YellowColor(txtTarga)
    End Sub

    Private Sub txtTarga_LostFocus(sender As Object, e As EventArgs) Handles txtTarga.LostFocus
        WhiteColor(txtTarga)
    End Sub

    Private Sub txtTipoVeicolo_GotFocus(sender As Object, e As EventArgs) Handles txtTipoVeicolo.GotFocus
        YellowColor(txtTipoVeicolo)
    End Sub

    Private Sub txtTipoVeicolo_LostFocus(sender As Object, e As EventArgs) Handles txtTipoVeicolo.LostFocus
        WhiteColor(txtTipoVeicolo)
    End Sub

    Private Sub txtTarga_TextChanged(sender As Object, e As EventArgs) Handles txtTipoVeicolo.TextChanged, txtTarga.TextChanged
        ReadRecord()
    End Sub

    Private Sub txtcognome_GotFocus(sender As Object, e As EventArgs) Handles txtcognome.GotFocus
        YellowColor(txtcognome)
    End Sub

    Private Sub txtcognome_LostFocus(sender As Object, e As EventArgs) Handles txtcognome.LostFocus
        WhiteColor(txtcognome)
    End Sub

    Private Sub txtcognome_TextChanged(sender As Object, e As EventArgs) Handles txtcognome.TextChanged
        ReadRecord()
    End Sub

    Private Sub txtnome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        YellowColor(txtNome)
    End Sub

    Private Sub txtnome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        WhiteColor(txtNome)
    End Sub

    Private Sub txtnome_TextChanged(sender As Object, e As EventArgs) Handles txtNome.TextChanged
        ReadRecord()
    End Sub

    Private Sub lnkcancellaDestinazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaDestinazione.LinkClicked
        txtDestinazione.Text = vbNullString
    End Sub

    Private Sub lnkcancellaCognome_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCognome.LinkClicked
        txtcognome.Text = vbNullString
        txtNome.Text = vbNullString
    End Sub

    Private Sub lnkcancellaTarga_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaTarga.LinkClicked
        txtTarga.Text = vbNullString
    End Sub

    Private Sub lnkcancellaTipoVeicolo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaTipoVeicolo.LinkClicked
        txtTipoVeicolo.Text = vbNullString
    End Sub

    Private Sub btnVettore_Click(sender As Object, e As EventArgs) Handles btnVettore.Click
        Try
            intElementoSel = 0
            Dim valText As String = Trim(txtVettore.Text)
            ApriVettore(Me, Nothing)

            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtVettore.Text = valText
                Exit Sub
            End If

            txtVettore.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo " &
                                               "FROM ANAGRAFICA WHERE IDAnagrafica = '" & intElementoSel & "'")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtVettore_GotFocus(sender As Object, e As EventArgs) Handles txtVettore.GotFocus
        YellowColor(txtVettore)
    End Sub

    Private Sub txtVettore_LostFocus(sender As Object, e As EventArgs) Handles txtVettore.LostFocus
        WhiteColor(txtVettore)
    End Sub

    Private Sub txtVettore_TextChanged(sender As Object, e As EventArgs) Handles txtVettore.TextChanged
        ReadRecord()
    End Sub

    Private Sub lnkcancellaVettore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaVettore.LinkClicked
        txtVettore.Text = vbNullString
    End Sub

    Private Sub btnStampaDoc_Click(sender As Object, e As EventArgs) Handles btnStampaDoc.Click
        If dgViaggiSpedizioni.RowCount = 0 Then Exit Sub
        Dim myform As PreviewSpedizioni
        myform = New PreviewSpedizioni
        myform.Owner = Me
        myform.ds = Me._DsViaggiSpedizioni
        myform.valTotSaldato = txtTotSaldato.Text
        myform.valTotTariffa = txtTotTariffa.Text
        myform.valTotResiduo = txtResiduo.Text
        myform.valTotCompensi = txtCompensoA.Text
        myform.valTotSaldatoCompensi = txtAccontoAutista.Text
        myform.valTotCompensoResiduo = txtDaSaldareAutista.Text
        myform.ShowDialog()


    End Sub

    Private Sub txtTargaRimorchio_TextChanged(sender As Object, e As EventArgs) Handles txtTargaRimorchio.TextChanged
        ReadRecord()
    End Sub

    Private Sub txtTipoRimorchio_TextChanged(sender As Object, e As EventArgs) Handles txtTipoRimorchio.TextChanged
        ReadRecord()
    End Sub

    Private Sub lnkDeltargaRimorchio_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDeltargaRimorchio.LinkClicked
        txtTargaRimorchio.Text = vbNullString
    End Sub

    Private Sub lnkDelTipoRimorchio_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelTipoRimorchio.LinkClicked
        txtTipoRimorchio.Text = vbNullString
    End Sub

    Private Sub cmbOrdinaPer_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectionChangeCommitted
        ReadRecord()
    End Sub

    Private Sub opzCancFiltroCompensi_Click(sender As Object, e As EventArgs) Handles opzCancFiltroCompensi.Click, opzCompDaSaldare.Click, opzCompensiSaldati.Click
        If opzCancFiltroCompensi.Checked = True Then
            With opzCancFiltroCompensi
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
            With opzCompensiSaldati
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzCompDaSaldare
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
        ElseIf opzCompensiSaldati.Checked = True Then
            With opzCancFiltroCompensi
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzCompensiSaldati
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
            With opzCompDaSaldare
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
        ElseIf opzCompDaSaldare.Checked = True Then
            With opzCancFiltroCompensi
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzCompensiSaldati
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
            End With
            With opzCompDaSaldare
                .BackColor = Color.FromArgb(44, 149, 207)
                .ForeColor = Color.White
            End With
        End If
        ReadRecord()
    End Sub

    Public Sub AggiornaDatiInRiga(numRiga As Integer, numeroViaggio As Integer, DataPartenza As String, DataArrivo As String, LuogoPartenza As String, Destinazione As String, TariffaApplicata As Decimal, Acconto As Decimal,
                                  Padroncino As String, Pagato As Boolean, Cognome As String, Nome As String, IDAutista As Integer, IDVeicolo As Integer, Targa As String, TipoVeicolo As String, IDVettore As Integer,
                                  Vettore As String, IDRimorchio As Integer, TargaRimorchio As String, TipoRimorchio As String, CompensoAutista As Decimal, AccontoAutista As Decimal, bitSaldatoAutista As Boolean)
        dgViaggiSpedizioni.Item("col_numeroViaggio", numRiga).Value = numeroViaggio
        dgViaggiSpedizioni.Item("col_DataPartenza", numRiga).Value = DataPartenza
        dgViaggiSpedizioni.Item("col_DataArrivo", numRiga).Value = If(DataArrivo Is Nothing, CObj(DBNull.Value), DataArrivo)
        dgViaggiSpedizioni.Item("col_LuogoPartenza", numRiga).Value = LuogoPartenza
        dgViaggiSpedizioni.Item("col_Destinazione", numRiga).Value = Destinazione
        dgViaggiSpedizioni.Item("col_TariffaApplicata", numRiga).Value = TariffaApplicata
        dgViaggiSpedizioni.Item("col_Acconto", numRiga).Value = Acconto
        dgViaggiSpedizioni.Item("col_Padroncino", numRiga).Value = Padroncino
        dgViaggiSpedizioni.Item("col_Pagato", numRiga).Value = Pagato
        dgViaggiSpedizioni.Item("col_Cognome", numRiga).Value = Cognome
        dgViaggiSpedizioni.Item("col_Nome", numRiga).Value = Nome
        dgViaggiSpedizioni.Item("col_IDAutista", numRiga).Value = IDAutista
        dgViaggiSpedizioni.Item("col_CompensoAutista", numRiga).Value = CompensoAutista
        dgViaggiSpedizioni.Item("col_AccontoAutista", numRiga).Value = AccontoAutista
        dgViaggiSpedizioni.Item("col_SaldatoAutista", numRiga).Value = bitSaldatoAutista
        dgViaggiSpedizioni.Item("col_IDVeicolo", numRiga).Value = IDVeicolo
        dgViaggiSpedizioni.Item("col_Targa", numRiga).Value = Targa
        dgViaggiSpedizioni.Item("col_TipoVeicolo", numRiga).Value = TipoVeicolo
        dgViaggiSpedizioni.Item("IDVettore", numRiga).Value = IDVettore
        dgViaggiSpedizioni.Item("col_Vettore", numRiga).Value = Vettore
        dgViaggiSpedizioni.Item("IDRimorchio", numRiga).Value = IDRimorchio
        dgViaggiSpedizioni.Item("col_TargaRimorchio", numRiga).Value = TargaRimorchio
        dgViaggiSpedizioni.Item("col_TipoRimorchio", numRiga).Value = TipoRimorchio
    End Sub

    Private Sub btnEsportaArticoli_Click(sender As Object, e As EventArgs) Handles btnEsportaArticoli.Click
        If dgViaggiSpedizioni.Rows.Count = 0 Then Exit Sub
        If dgViaggiSpedizioni.RowCount > 0 Then
            Dim saveFileDialog1 As New SaveFileDialog()
            saveFileDialog1.FileName = "Itinerario Spedizioni"
            saveFileDialog1.Filter = "csv files (*.csv)|*.csv"
            saveFileDialog1.FilterIndex = 1
            saveFileDialog1.Title = "Salva il file in: "

            If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim destinazione As String = saveFileDialog1.FileName
                If ExpCsv(dgViaggiSpedizioni.DataSource, destinazione, True) Then
                    MessageBoxAutoClose.Show("Esportazione Dati completata!", "Info")
                End If
            End If
        Else
            MessageBoxAutoClose.Show("Non sono presenti dati da esportare", "Attenzione")
        End If
    End Sub

    Public Function ExpCsv(dt As DataTable, CsvPathAndFileName As String, ColumnsHeader As Boolean) As Boolean
        ExpCsv = False
        Try
            Using swr As New System.IO.StreamWriter(CsvPathAndFileName, False, System.Text.Encoding.UTF8)
                Dim sFRow As String = ""
                Dim DtCol As Integer = dt.Columns.Count

                If ColumnsHeader Then
                    For index = 1 To DtCol - 1
                        sFRow += dt.Columns(index).ColumnName & ";"
                    Next
                    sFRow = sFRow.TrimEnd(";")
                    swr.WriteLine(sFRow)
                End If

                For Each drRow As DataRow In dt.Rows
                    sFRow = ""
                    For index = 1 To DtCol - 1
                        sFRow += CampoCsv(drRow(index).ToString) & ";"
                    Next
                    If sFRow.Length > 0 Then sFRow = sFRow.Remove(sFRow.Length - 1)
                    sFRow = sFRow.ToString().Replace(ControlChars.Cr, "")
                    sFRow = sFRow.ToString().Replace(ControlChars.Lf, "")
                    swr.WriteLine(sFRow)
                Next
                swr.Close()
                ExpCsv = True
            End Using
        Catch ex As Exception
            ExpCsv = False
            MsgBox(ex.Message)
        End Try
    End Function

End Class
