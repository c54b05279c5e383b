''' <summary>
''' Lets the user choose a search end date: OK stores it in the shared VariabiliGlobali.DataFine,
''' Cancel resets that value, and the DialogResult tells the caller which happened.
''' </summary>
Public Class frmFinoAllaData
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' CDate(Nothing) gives the default Date, midnight of 1 January 0001, rather than a null
        ' value.
        VariabiliGlobali.DataFine = CDate(Nothing)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The picker's text is in short format, so the stored date carries no time of day and is
        ' parsed with the current culture.
        VariabiliGlobali.DataFine = CDate(dteDataFine.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmFinoAllaData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the icon that InitializeComponent loaded from resources.
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub
End Class
