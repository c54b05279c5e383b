''' <summary>
''' Shows a borderless notice at the bottom-right of the primary screen that slides in, fades in and
''' blinks its icon. Loading the form starts three timers together. When the fade-in reaches full
''' opacity it hands over to the final-fade timer. That timer holds the popup on screen, then starts
''' the slide-out timer and fades the form until it closes itself.
''' </summary>
Public Class Form_popup_OrdiniArrivo
#Region "Variabili"
    'CONTATORI
    Dim contatic As Integer = 0
    ''' <summary>
    ''' Counts final-fade ticks: 50 ticks at 200 ms hold the popup for about ten seconds before it
    ''' fades.
    ''' </summary>
    Dim contaTick As Integer = 0
    'Weidth dei timer Location
    Dim meWidth As Integer = 415
    ''' <summary>
    ''' Offset from the screen's right edge grows from 0 by 5 per tick; meWidth must stay a multiple
    ''' of 5, or the equality test never stops the slide-in timer.
    ''' </summary>
    Dim WidthPositionIniziale As Integer
    Dim WidthPositionFinale As Integer = 415
#End Region

#Region "CHIUSURA FORM"

#Region "Pulsante per chiudere il popup"
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
#End Region

#End Region

#Region "FORM AGGIORNAMENTO LOAD"
    Private Sub FormAggiornamento_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.TimerLocationIniziale.Start()
        Me.TimerDissolvenzaIniziale.Start()
        Me.TimerCambioImmagine.Start()
    End Sub
#End Region

#Region "TIMER PER LOCATION INIZIALE IN BASSO A DX"
    Private Sub Timer4_Tick(sender As Object, e As System.EventArgs) Handles TimerLocationIniziale.Tick
        If WidthPositionIniziale <> meWidth Then
            WidthPositionIniziale += 5
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            TimerLocationIniziale.Stop()
        End If
        Me.Location = New Point((System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - WidthPositionIniziale), My.Computer.Screen.WorkingArea.Height - Me.Height)
    End Sub
#End Region

#Region "TIMER LOCATION FINALE"
    Private Sub TimerLocationFinale_Tick(sender As Object, e As System.EventArgs) Handles TimerLocationFinale.Tick
        ' The offset drops by 5 from 415 to 0 and then holds; the timer keeps repositioning the
        ' form until the form closes.
        If WidthPositionFinale <> 0 Then
            WidthPositionFinale = WidthPositionFinale - 5
        End If
        Me.Location = New Point((System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - WidthPositionFinale), My.Computer.Screen.WorkingArea.Height - Me.Height)
    End Sub
#End Region

#Region "Effetto di dissolvenza/fadeIn aumentando l'opacità"
    Private Sub TimerDissolvenza_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDissolvenzaIniziale.Tick
        Me.Opacity += 0.1
        ' Opacity is capped at 1, so this test is met after about ten 80 ms ticks.
        If Me.Opacity = 1 Then
            TimerDissolvenzaIniziale.Stop()
            TimerDissolvenzaFinale.Start()
        End If
    End Sub
#End Region

#Region "TIMER CAMBIO IMMAGINE"
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles TimerCambioImmagine.Tick
        Dim immaginePrecedente As Image = PictureBox1.Image
        If contatic = 0 Then
            PictureBox1.Image = My.Resources.info_icon
            contatic = 1
        Else
            PictureBox1.Image = My.Resources.info_icon_yellow
            contatic = 0
        End If
        If immaginePrecedente IsNot Nothing Then immaginePrecedente.Dispose()
    End Sub
#End Region

#Region "TIMER DISSOLVENZA FINALE"
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDissolvenzaFinale.Tick
        'tempo bloccato a video prima della dissolvenza finale
        contaTick += 1
        If contaTick >= 50 Then
            TimerLocationFinale.Start()
            ' Each tick after the hold lowers opacity by 0.1, which takes about two seconds to
            ' reach 0.
            Me.Opacity -= 0.1
            If Me.Opacity = 0 Then
                TimerDissolvenzaFinale.Stop()
                Me.Close()
            End If
        End If
    End Sub
#End Region

#Region "Btn Apri Ordini Web"
    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Me.Cursor = Cursors.WaitCursor
        Dim OrdiniWeb As New OrdiniWeb
        ' The popup's own owner owns it, so the orders window stays open when the popup fades
        ' and closes.
        OrdiniWeb.Owner = Me.Owner
        OrdiniWeb.Show()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
