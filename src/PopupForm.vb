Public Class PopupForm

    Private Sub PopupForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim r As Integer = 20

        Dim path As New System.Drawing.Drawing2D.GraphicsPath()
        path.AddArc(0, 0, r, r, 180, 90)
        path.AddArc(Me.Width - r, 0, r, r, 270, 90)
        path.AddArc(Me.Width - r, Me.Height - r, r, r, 0, 90)
        path.AddArc(0, Me.Height - r, r, r, 90, 90)
        path.CloseFigure()

        Me.Region = New Region(path)
        path.Dispose()
    End Sub

    Public Sub SetTesto(ByVal testo As String)
        Label1.Text = testo
        Label1.AutoSize = True
        Me.Size = New Size(Label1.PreferredWidth + 20, Label1.PreferredHeight + 20)

        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2,
                           (Me.ClientSize.Height - Label1.Height) \ 2)
    End Sub

End Class
