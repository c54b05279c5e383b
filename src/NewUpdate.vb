Public Class NewUpdate
    Private contatic As Integer = 0
    Private contaTick As Integer = 0
    ''' <summary>
    ''' This is the offset from the screen's right edge where the slide-in stops. It is a multiple
    ''' of 5, so the 5-pixel steps land on it exactly.
    ''' </summary>
    Dim meWidth As Integer = 470
    Dim WidthPositionIniziale As Integer
    Dim WidthPositionFinale As Integer = 470

    Private Sub NewUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        TimerLocationIniziale.Start()
        TimerDissolvenzaIniziale.Start()
    End Sub

    ''' <summary>
    ''' Moves the form 5 px left on each tick, taking 94 steps from 0 to 470. The left edge is the
    ''' screen width minus the offset, and the top is half the working-area height.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles TimerLocationIniziale.Tick
        If WidthPositionIniziale <> meWidth Then
            WidthPositionIniziale += 5
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
            TimerLocationIniziale.Stop()
        End If
        Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width - WidthPositionIniziale, My.Computer.Screen.WorkingArea.Height / 2)
    End Sub

    Private Sub TimerLocationFinale_Tick(sender As Object, e As EventArgs) Handles TimerLocationFinale.Tick
        ' Moves the form 5 px right on each tick until the offset is 0, which puts the left edge
        ' on the screen's right edge.
        If WidthPositionFinale <> 0 Then
            WidthPositionFinale -= 5
        End If
        Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width - WidthPositionFinale, My.Computer.Screen.WorkingArea.Height / 2)
    End Sub

    Private Sub TimerDissolvenza_Tick(sender As Object, e As EventArgs) Handles TimerDissolvenzaIniziale.Tick
        ' Raises opacity by 0.1 every 80 ms. At full opacity, the hold and fade-out timer takes
        ' over.
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then
            TimerDissolvenzaIniziale.Stop()
            TimerDissolvenzaFinale.Start()
        End If

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles TimerDissolvenzaFinale.Tick

        'Conta millisecondi trascorsi prima di chiudere il form(altrimenti sarebbe fin troppo rapido)
        contaTick += 1
        ' At 200 ms per tick, 70 ticks hold the form for about 14 s. After that, each tick lowers
        ' opacity by 0.1, so the form closes after about 10 more ticks.
        If contaTick >= 70 Then
            TimerLocationFinale.Start()
            Me.Opacity -= 0.1

            If Me.Opacity = 0 Then
                TimerDissolvenzaFinale.Stop()
                Me.Close()

            End If

        End If

    End Sub


End Class
