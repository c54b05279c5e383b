''' <summary>
''' Callers keep this top-most window open while the database is prepared and push status text into
''' it through AggiornaMessaggio or AggiornaAvanzamento. Nothing here closes it on its own.
''' </summary>
Public Class FrmAttesaSetup

    Private WithEvents tmrAbilita As New Timer()

    Private Sub FrmAttesaSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.BackColor = Color.White
        Me.TopMost = True

        ' gestione immagine senza grafica vecchia
        picSpinner.Image = My.Resources.evralix_spinner_attesa
        picSpinner.SizeMode = PictureBoxSizeMode.Zoom
        picSpinner.Visible = True

        ' Testi di default
        lblTitolo.Text = "Preparazione iniziale database"
        ' Load overwrites any earlier text, so custom messages must be set after the form is
        ' shown.
        lblMessaggio.Text = "Evralix sta preparando il database iniziale." & Environment.NewLine &
                            Environment.NewLine &
                            "Questa operazione viene eseguita solo al primo avvio." & Environment.NewLine &
                            "Attendere qualche secondo..."

        ' In caso di autoclose
        tmrAbilita.Interval = 5000 '5 secondi
        ' Fires only once, because the tick handler stops the timer on its first tick.
        tmrAbilita.Start()
    End Sub

    Private Sub tmrAbilita_Tick(sender As Object, e As EventArgs) Handles tmrAbilita.Tick
        tmrAbilita.Stop()
        ' non altro: la finestra continua a restare aperta finché il chiamante decide di chiuderla
    End Sub

    Private Sub btnProsegui_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ' Metodi richiamabili dall’esterno
    Public Sub AggiornaAvanzamento(percentuale As Integer, messaggio As String)
        ' Aggiorna solo il messaggio; la percentuale non viene mostrata
        lblMessaggio.Text = messaggio
        ' Refresh repaints the label at once and DoEvents pumps pending messages, so the text
        ' appears even when the caller runs long work on the UI thread. Other queued events can
        ' also run inside this call.
        lblMessaggio.Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same as AggiornaAvanzamento, without the percentage argument.
    ''' </summary>
    Public Sub AggiornaMessaggio(messaggio As String)
        lblMessaggio.Text = messaggio
        lblMessaggio.Refresh()
        Application.DoEvents()
    End Sub
End Class
