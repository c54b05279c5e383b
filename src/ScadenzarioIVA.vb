Imports System.Data.SqlClient
''' <summary>
''' VAT deadlines of the current year. LeggiScadenzeImpostate lists the periods stored in
''' TabImpostaScadenzaIVA (DlgImpostaScadenzeIVA edits one of them). cmbNr2 holds a secondary
''' numbering chosen through dlgNumSec; cmbNr2_Validating checks it against TabNumerazioneSec and
''' totals, for every period, the documents of that numbering (all documents when it is empty).
''' </summary>
Public Class ScadenzarioIVA

    Private Sub ScadenzarioIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        LeggiScadenzeImpostate()
        cmbNr2_Validating()
    End Sub

    Public Sub LeggiScadenzeImpostate()
        dgScadenze.Rows.Clear()
        Dim anno As Integer = Today.Year
        Dim ds As DataSet = cl._DataSet("SELECT * FROM TabImpostaScadenzaIVA ORDER BY IDDataScadTrim", "TabImpostaScadenzaIVA")
        For Each r As DataRow In ds.Tables(0).Rows
            Try
                Dim dal As New Date(anno, CInt(r("MeseInizio")), CInt(r("GiornoInizio")))
                Dim al As New Date(anno, CInt(r("MeseFine")), CInt(r("GiornoFine")))
                dgScadenze.Rows.Add(r("IDDataScadTrim"), "Trimestre " & r("IDDataScadTrim").ToString, dal.ToShortDateString, al.ToShortDateString, 0, 0)
            Catch ex As Exception
                ' A period with no valid day and month is listed without dates.
                dgScadenze.Rows.Add(r("IDDataScadTrim"), "Trimestre " & r("IDDataScadTrim").ToString, "", "", 0, 0)
            End Try
        Next
    End Sub

    Public Sub cmbNr2_Validating()
        Dim strNr2 As String = Trim(cmbNr2.Text)
        If Len2(strNr2) <> 0 AndAlso cl._ScalarIntParam("SELECT COUNT(*) FROM TabNumerazioneSec WHERE Descrizione = @Descrizione",
                                                        New Dictionary(Of String, Object) From {{"@Descrizione", strNr2}}) = 0 Then
            MessageBox.Show("Numerazione non presente", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbNr2.Text = Nothing
            strNr2 = ""
        End If
        For Each riga As DataGridViewRow In dgScadenze.Rows
            If Len2(riga.Cells("col_DataInizio").Value) = 0 Then Continue For
            Dim sql As String = "SELECT COUNT(*) AS NumDoc, ISNULL(SUM(TotaleIva), 0) AS TotIva FROM TabDocumenti WHERE DataDocumento >= @Dal AND DataDocumento < @Al"
            If Len2(strNr2) <> 0 Then sql &= " AND NumSec = @NumSec"
            Using con As New SqlConnection(GetConnectionString())
                Dim cmd As New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Dal", CDate(riga.Cells("col_DataInizio").Value))
                cmd.Parameters.AddWithValue("@Al", CDate(riga.Cells("col_DataFine").Value).AddDays(1))
                cmd.Parameters.AddWithValue("@NumSec", strNr2)
                con.Open()
                Using rd As SqlDataReader = cmd.ExecuteReader()
                    If rd.Read() Then
                        riga.Cells("col_NumDoc").Value = rd("NumDoc")
                        riga.Cells("col_TotIva").Value = rd("TotIva")
                    End If
                End Using
            End Using
        Next
    End Sub

    Private Sub cmbNr2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbNr2.Validating
        cmbNr2_Validating()
    End Sub

    ''' <summary>
    ''' Opens the secondary numbering picker under cmbNr2, as the document forms do.
    ''' </summary>
    Private Sub cmbNr2_Click(sender As Object, e As EventArgs) Handles cmbNr2.Click
        If VerificaFormAperto("dlgNumSec") = True Then Exit Sub
        intElementoSel = 0
        Dim dlgNum As New dlgNumSec
        dlgNum.txtCercaXDescr.Text = Nothing
        dlgNum.Owner = Me
        dlgNum.Location = cmbNr2.PointToScreen(New Point(0, cmbNr2.Height))
        dlgNum.Visualizza(Me, 0)
        dlgNum.Show()
    End Sub

    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click, dgScadenze.DoubleClick
        If dgScadenze.CurrentRow Is Nothing Then Exit Sub
        AperturaForm.VisImpostaScadTrim(CInt(dgScadenze.CurrentRow.Cells("col_ID").Value), dgScadenze.CurrentRow.Cells("col_Trimestre").Value.ToString)
        LeggiScadenzeImpostate()
        cmbNr2_Validating()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
