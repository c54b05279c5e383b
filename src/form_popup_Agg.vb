Imports System.Data.SqlClient

Public Class Form_popup_Agg
    ''' <summary>
    ''' Toggles between 0 and 1 to choose which icon the blink timer shows next.
    ''' </summary>
    Dim contatic As Integer = 0
    ''' <summary>
    ''' Counts fade-out timer ticks. The popup stays fully visible until this count reaches 50.
    ''' </summary>
    Dim contaTick As Integer = 0
    Dim meWidth As Integer = 415
    ''' <summary>
    ''' Starts at 0, so the first slide-in position is at the right edge of the primary screen.
    ''' </summary>
    Dim WidthPositionIniziale As Integer
    Dim WidthPositionFinale As Integer = 415

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opacity is reset to 0 before three timers start together: the slide-in, the fade-in and the
    ''' icon blink.
    ''' </summary>
    Private Sub FormAggiornamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Opacity = 0

        Me.TimerLocationIniziale.Start()
        Me.TimerDissolvenzaIniziale.Start()
        Me.TimerCambioImmagine.Start()
    End Sub
    ''' <summary>
    ''' Each tick moves the popup 5 pixels further into view. On a 1920-pixel-wide screen, X goes
    ''' 1915, 1910 and so on down to 1505 after 83 ticks, then a sound plays and the timer stops. Y
    ''' keeps the bottom of the popup on the bottom edge of the working area.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles TimerLocationIniziale.Tick
        If WidthPositionIniziale <> meWidth Then
            WidthPositionIniziale += 5

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Me.TimerLocationIniziale.Stop()
        End If
        Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width - WidthPositionIniziale, My.Computer.Screen.WorkingArea.Height - Me.Height)
    End Sub

    ''' <summary>
    ''' Moves the popup back out in 5-pixel steps until X equals the screen width. It has no stop of
    ''' its own and ends only when the form closes.
    ''' </summary>
    Private Sub TimerLocationFinale_Tick(sender As Object, e As EventArgs) Handles TimerLocationFinale.Tick
        If WidthPositionFinale <> 0 Then
            WidthPositionFinale -= 5
        End If
        Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width - WidthPositionFinale, My.Computer.Screen.WorkingArea.Height - Me.Height)

    End Sub

    ''' <summary>
    ''' Raises opacity by 0.1 on each 80 ms tick. At full opacity, control passes to the timer that
    ''' waits and then fades the popup out.
    ''' </summary>
    Private Sub TimerDissolvenza_Tick(sender As Object, e As EventArgs) Handles TimerDissolvenzaIniziale.Tick
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then
            Me.TimerDissolvenzaIniziale.Stop()
            Me.TimerDissolvenzaFinale.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles TimerCambioImmagine.Tick
        Dim immaginePrecedente As Image = Me.PictureBox1.Image
        If contatic = 0 Then
            Me.PictureBox1.Image = My.Resources.info_icon
            contatic = 1
        Else
            Me.PictureBox1.Image = My.Resources.info_icon_yellow
            contatic = 0
        End If
        If immaginePrecedente IsNot Nothing Then immaginePrecedente.Dispose()

    End Sub

    ''' <summary>
    ''' At 200 ms per tick, 50 ticks keep the popup shown for about 10 seconds. After that, every
    ''' tick restarts the slide-out and lowers opacity by 0.1, and the form closes when opacity
    ''' reaches 0.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles TimerDissolvenzaFinale.Tick
        contaTick += 1
        If contaTick >= 50 Then
            TimerLocationFinale.Start()
            Me.Opacity -= 0.1

            If Me.Opacity = 0 Then
                Me.TimerDissolvenzaFinale.Stop()
                Me.Close()
            End If

        End If

    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        Button1.BackColor = Color.Red
        Button1.ForeColor = Color.White
    End Sub

    Private Sub Button1_MouseLeave(sender As Object, e As EventArgs) Handles Button1.MouseLeave
        Button1.BackColor = Color.White
        Button1.ForeColor = Color.Black
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        MessageBox.Show(Me.Location.X & Me.Location.Y)
    End Sub

    Private Sub ckbNonVisMessaggio_Click(sender As Object, e As EventArgs) Handles ckbNonVisMessaggio.Click
        Dim stato As Boolean
        If ckbNonVisMessaggio.Checked = True Then
            stato = True
        Else
            stato = False
        End If
        ' Reads Me.Owner.Name, so the popup must be shown with an owner form set. The setting is
        ' stored together with that owner's name.
        _Agg_StatoCheckBox("ckbNonVisMessaggio", Me.Owner.Name, stato)

    End Sub
End Class
