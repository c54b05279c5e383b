Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Public Class Frm_MessageBoxAutoClose
    '  Chiusura senza conferma alla pressione del tasto
    Private Sub MessageBoxAutoClose_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The timer starts only once the form is visible, so the interval chosen in
        ' messageboxTesto is counted from display; messageboxTesto must therefore run before
        ' ShowDialog.
        TimerMessagaBox.Start()
        ' Disabling the box keeps it from taking focus or letting text be selected;
        ' lblMessaggio_EnabledChanged then reapplies the colours.
        lblMessaggio.Enabled = False
    End Sub

    Public Sub messageboxTesto(ByVal testoMessaggio As String, tipo As String)
        Me.lblMessaggio.Text = testoMessaggio
        ' A tipo other than these three keeps the current image, which the designer sets to the
        ' info icon.
        Select Case tipo
            Case "Errore"
                PictureBox1.Image = My.Resources.message_error_64px
            Case "Info"
                PictureBox1.Image = My.Resources.message_info_64px
            Case "Attenzione"
                PictureBox1.Image = My.Resources.message_high_priority_64px
        End Select
        Dim NumeroRighe = Split(lblMessaggio.Text, vbNewLine)
        ' UBound counts separators, which is the line count minus one: two lines give 1 and 1500
        ' ms, four or more lines give 2500 ms, and one or three lines give 1000 ms.
        Select Case UBound(NumeroRighe) 'Gestione tempo di visualizzazione a seconda del numero di righe
            Case 1
                TimerMessagaBox.Interval = 1500
            Case Is >= 3
                TimerMessagaBox.Interval = 2500
            Case Else
                TimerMessagaBox.Interval = 1000
        End Select
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles TimerMessagaBox.Tick
        ' The timer is stopped before Close so that a later tick cannot call Close again.
        TimerMessagaBox.Stop()
        Me.Close()
    End Sub

    Private Sub lblMessaggio_EnabledChanged(sender As Object, e As EventArgs) Handles lblMessaggio.EnabledChanged
        ' Puts back the designer's white background and blue text after the Enabled change made in
        ' the Shown handler.
        lblMessaggio.BackColor = Color.White
        lblMessaggio.ForeColor = Color.FromArgb(44, 149, 207)
    End Sub
    ''' <summary>
    ''' Any key closes the message early, without waiting for the timer.
    ''' </summary>
    Private Sub Frm_MessageBoxAutoClose_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub Frm_MessageBoxAutoClose_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Me.Close()
    End Sub

    Private Sub Frm_MessageBoxAutoClose_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
