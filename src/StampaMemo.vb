Imports System.Drawing.Printing
''' <summary>
''' Print preview of the reminders listed by Memo: Stampa_Memo receives the DataSet the grid shows
''' (TabMemo rows: Data, Memo, NotaEseguita) and the pages are drawn by a PrintDocument, one line
''' per reminder with its date and state, wrapping long texts.
''' </summary>
Public Class StampaMemo

    Private WithEvents docMemo As New PrintDocument
    Private dtMemo As DataTable
    Private intRigaCorrente As Integer
    Private ReadOnly fntTesto As New Font("Segoe UI", 9.75!)
    Private ReadOnly fntTitolo As New Font("Segoe UI", 12.0!, FontStyle.Bold)

    Public Sub Stampa_Memo(ByVal ds As DataSet)
        dtMemo = ds.Tables(0)
        docMemo.DocumentName = "Promemoria"
        ppcMemo.Document = docMemo
    End Sub

    Private Sub StampaMemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
    End Sub

    Private Sub docMemo_BeginPrint(sender As Object, e As PrintEventArgs) Handles docMemo.BeginPrint
        intRigaCorrente = 0
    End Sub

    Private Sub docMemo_PrintPage(sender As Object, e As PrintPageEventArgs) Handles docMemo.PrintPage
        Dim area As Rectangle = e.MarginBounds
        Dim y As Single = area.Top
        e.Graphics.DrawString(My.Application.Info.Title & " - Promemoria", fntTitolo, Brushes.Black, area.Left, y)
        y += fntTitolo.GetHeight(e.Graphics) * 2
        Dim xTesto As Single = area.Left + 110
        Do While intRigaCorrente < dtMemo.Rows.Count
            Dim r As DataRow = dtMemo.Rows(intRigaCorrente)
            Dim strData As String = If(IsDBNull(r("Data")), "", CDate(r("Data")).ToShortDateString)
            Dim strTesto As String = r("Memo").ToString
            If Not IsDBNull(r("NotaEseguita")) AndAlso CBool(r("NotaEseguita")) Then strTesto &= " (eseguita)"
            Dim altezza As Single = e.Graphics.MeasureString(strTesto, fntTesto, CInt(area.Right - xTesto)).Height + 6
            If y + altezza > area.Bottom And y > area.Top + fntTitolo.GetHeight(e.Graphics) * 2 Then
                e.HasMorePages = True
                Exit Sub
            End If
            e.Graphics.DrawString(strData, fntTesto, Brushes.Black, area.Left, y)
            ' The rectangle already fits the measured text; NoClip keeps Mono's printer page from clipping
            ' the text away (libgdiplus places text there on another scale than its clip).
            e.Graphics.DrawString(strTesto, fntTesto, Brushes.Black, New RectangleF(xTesto, y, area.Right - xTesto, altezza), New StringFormat(StringFormatFlags.NoClip))
            y += altezza
            intRigaCorrente += 1
        Loop
        e.HasMorePages = False
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        ' The preview leaves its own controller on the document under Mono (Windows puts the old one
        ' back), so the print is given Windows' default controller again.
        docMemo.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
        Using dlg As New PrintDialog With {.Document = docMemo}
            If dlg.ShowDialog() = DialogResult.OK Then docMemo.Print()
        End Using
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

End Class
