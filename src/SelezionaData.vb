Imports System.Windows.Forms

Public Class SelezionaData
    ''' <summary>
    ''' Result read by the caller after closing: the picked date, "esci" from CHIUDI, or an empty
    ''' string from CANCELLA; otherwise it stays Nothing.
    ''' </summary>
    Public data As String
    Private Sub FiltraIntervalloDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        SelezionaDate()
    End Sub

    Public Sub SelezionaDate()

        ' CStr formats the date in the current culture, so callers must parse it the same way.
        data = CStr(MonthCalendar1.SelectionRange.Start)

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnEsci.Click

        ' No DialogResult is set, so a modal ShowDialog returns Cancel here.
        data = "esci"

        Close()

    End Sub

    Private Sub btnCancella_Click(sender As Object, e As EventArgs) Handles btnCancella.Click
        data = ""
        Me.Close()
    End Sub
End Class
