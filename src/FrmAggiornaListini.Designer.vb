<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAggiornaListini
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAggiornaListini))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtIDListinoDaAgg = New System.Windows.Forms.TextBox()
        Me.chkArrotonda = New System.Windows.Forms.CheckBox()
        Me.cmbListinoDaAggiornare = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.opzAggAutomPrezzo = New System.Windows.Forms.CheckBox()
        Me.txtIndicePrzBase = New System.Windows.Forms.TextBox()
        Me.opzCopiaPrezzoDa = New System.Windows.Forms.CheckBox()
        Me.cmbCopiaPrezziDa = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPercRicarico = New System.Windows.Forms.TextBox()
        Me.txtRicaricoFisso = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSconto3 = New System.Windows.Forms.TextBox()
        Me.txtSconto2 = New System.Windows.Forms.TextBox()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtArticoliSelezionati = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblAvanzamentoVB = New System.Windows.Forms.Label()
        Me.lblCompletatoVB = New System.Windows.Forms.Label()
        Me.ProgressBarVB = New System.Windows.Forms.ProgressBar()
        Me.lblAvanzamento2 = New System.Windows.Forms.Label()
        Me.lblCompletato2 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.opzAggAliqIva = New System.Windows.Forms.CheckBox()
        Me.BckPrzBaseFornitore = New System.ComponentModel.BackgroundWorker()
        Me.BcgPrzBaseNoFornitore = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundArrotonda = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundPrzVB = New System.ComponentModel.BackgroundWorker()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtIDListinoDaAgg)
        Me.Panel1.Controls.Add(Me.chkArrotonda)
        Me.Panel1.Controls.Add(Me.cmbListinoDaAggiornare)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Location = New System.Drawing.Point(4, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 79)
        Me.Panel1.TabIndex = 1
        '
        'txtIDListinoDaAgg
        '
        Me.txtIDListinoDaAgg.AcceptsReturn = True
        Me.txtIDListinoDaAgg.AcceptsTab = True
        Me.txtIDListinoDaAgg.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDListinoDaAgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtIDListinoDaAgg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDListinoDaAgg.Location = New System.Drawing.Point(290, 1)
        Me.txtIDListinoDaAgg.Name = "txtIDListinoDaAgg"
        Me.txtIDListinoDaAgg.Size = New System.Drawing.Size(56, 22)
        Me.txtIDListinoDaAgg.TabIndex = 535
        Me.txtIDListinoDaAgg.TabStop = False
        Me.txtIDListinoDaAgg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDListinoDaAgg.Visible = False
        '
        'chkArrotonda
        '
        Me.chkArrotonda.AutoSize = True
        Me.chkArrotonda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArrotonda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkArrotonda.Location = New System.Drawing.Point(28, 53)
        Me.chkArrotonda.Name = "chkArrotonda"
        Me.chkArrotonda.Size = New System.Drawing.Size(115, 17)
        Me.chkArrotonda.TabIndex = 325
        Me.chkArrotonda.Text = "Arrotonda Prezzo"
        Me.chkArrotonda.UseVisualStyleBackColor = True
        '
        'cmbListinoDaAggiornare
        '
        Me.cmbListinoDaAggiornare.BackColor = System.Drawing.Color.Lavender
        Me.cmbListinoDaAggiornare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListinoDaAggiornare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListinoDaAggiornare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListinoDaAggiornare.FormattingEnabled = True
        Me.cmbListinoDaAggiornare.Items.AddRange(New Object() {"Prezzo Fornitore"})
        Me.cmbListinoDaAggiornare.Location = New System.Drawing.Point(28, 28)
        Me.cmbListinoDaAggiornare.Name = "cmbListinoDaAggiornare"
        Me.cmbListinoDaAggiornare.Size = New System.Drawing.Size(318, 21)
        Me.cmbListinoDaAggiornare.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label68.Location = New System.Drawing.Point(28, 12)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(119, 13)
        Me.Label68.TabIndex = 323
        Me.Label68.Text = "Listino Da Aggiornare"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.opzAggAutomPrezzo)
        Me.Panel3.Controls.Add(Me.txtIndicePrzBase)
        Me.Panel3.Controls.Add(Me.opzCopiaPrezzoDa)
        Me.Panel3.Controls.Add(Me.cmbCopiaPrezziDa)
        Me.Panel3.Location = New System.Drawing.Point(4, 143)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(376, 79)
        Me.Panel3.TabIndex = 520
        '
        'opzAggAutomPrezzo
        '
        Me.opzAggAutomPrezzo.AutoSize = True
        Me.opzAggAutomPrezzo.Checked = True
        Me.opzAggAutomPrezzo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzAggAutomPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggAutomPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAggAutomPrezzo.Location = New System.Drawing.Point(28, 55)
        Me.opzAggAutomPrezzo.Name = "opzAggAutomPrezzo"
        Me.opzAggAutomPrezzo.Size = New System.Drawing.Size(266, 17)
        Me.opzAggAutomPrezzo.TabIndex = 535
        Me.opzAggAutomPrezzo.Text = "Aggiorna Autom.  ad ogni modifica del prezzo "
        Me.opzAggAutomPrezzo.UseVisualStyleBackColor = True
        '
        'txtIndicePrzBase
        '
        Me.txtIndicePrzBase.AcceptsReturn = True
        Me.txtIndicePrzBase.AcceptsTab = True
        Me.txtIndicePrzBase.BackColor = System.Drawing.SystemColors.Info
        Me.txtIndicePrzBase.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIndicePrzBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIndicePrzBase.Location = New System.Drawing.Point(290, 5)
        Me.txtIndicePrzBase.Name = "txtIndicePrzBase"
        Me.txtIndicePrzBase.Size = New System.Drawing.Size(56, 22)
        Me.txtIndicePrzBase.TabIndex = 534
        Me.txtIndicePrzBase.TabStop = False
        Me.txtIndicePrzBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIndicePrzBase.Visible = False
        '
        'opzCopiaPrezzoDa
        '
        Me.opzCopiaPrezzoDa.AutoSize = True
        Me.opzCopiaPrezzoDa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCopiaPrezzoDa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCopiaPrezzoDa.Location = New System.Drawing.Point(28, 5)
        Me.opzCopiaPrezzoDa.Name = "opzCopiaPrezzoDa"
        Me.opzCopiaPrezzoDa.Size = New System.Drawing.Size(211, 17)
        Me.opzCopiaPrezzoDa.TabIndex = 2
        Me.opzCopiaPrezzoDa.Text = "Prezzo di Partenza (Copia Prezzo Da)"
        Me.opzCopiaPrezzoDa.UseVisualStyleBackColor = True
        '
        'cmbCopiaPrezziDa
        '
        Me.cmbCopiaPrezziDa.BackColor = System.Drawing.Color.Lavender
        Me.cmbCopiaPrezziDa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCopiaPrezziDa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCopiaPrezziDa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCopiaPrezziDa.FormattingEnabled = True
        Me.cmbCopiaPrezziDa.Items.AddRange(New Object() {"Prezzo Fornitore"})
        Me.cmbCopiaPrezziDa.Location = New System.Drawing.Point(28, 28)
        Me.cmbCopiaPrezziDa.Name = "cmbCopiaPrezziDa"
        Me.cmbCopiaPrezziDa.Size = New System.Drawing.Size(318, 21)
        Me.cmbCopiaPrezziDa.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txtPercRicarico)
        Me.Panel5.Controls.Add(Me.txtRicaricoFisso)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.txtSconto3)
        Me.Panel5.Controls.Add(Me.txtSconto2)
        Me.Panel5.Controls.Add(Me.txtSconto)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(4, 313)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(377, 83)
        Me.Panel5.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(35, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 14)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "Aggiungi importo fisso: "
        '
        'txtPercRicarico
        '
        Me.txtPercRicarico.AcceptsReturn = True
        Me.txtPercRicarico.AcceptsTab = True
        Me.txtPercRicarico.BackColor = System.Drawing.SystemColors.Window
        Me.txtPercRicarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercRicarico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPercRicarico.Location = New System.Drawing.Point(179, 29)
        Me.txtPercRicarico.Name = "txtPercRicarico"
        Me.txtPercRicarico.Size = New System.Drawing.Size(115, 22)
        Me.txtPercRicarico.TabIndex = 4
        Me.txtPercRicarico.Text = "0,00"
        Me.txtPercRicarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRicaricoFisso
        '
        Me.txtRicaricoFisso.AcceptsReturn = True
        Me.txtRicaricoFisso.AcceptsTab = True
        Me.txtRicaricoFisso.BackColor = System.Drawing.SystemColors.Window
        Me.txtRicaricoFisso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRicaricoFisso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRicaricoFisso.Location = New System.Drawing.Point(179, 51)
        Me.txtRicaricoFisso.Name = "txtRicaricoFisso"
        Me.txtRicaricoFisso.Size = New System.Drawing.Size(115, 22)
        Me.txtRicaricoFisso.TabIndex = 5
        Me.txtRicaricoFisso.Text = "0,00"
        Me.txtRicaricoFisso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(35, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 14)
        Me.Label1.TabIndex = 323
        Me.Label1.Text = "Aggiungi ricarico del %:"
        '
        'txtSconto3
        '
        Me.txtSconto3.AcceptsReturn = True
        Me.txtSconto3.AcceptsTab = True
        Me.txtSconto3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto3.Location = New System.Drawing.Point(352, 53)
        Me.txtSconto3.Name = "txtSconto3"
        Me.txtSconto3.Size = New System.Drawing.Size(20, 22)
        Me.txtSconto3.TabIndex = 8
        Me.txtSconto3.Text = "0"
        Me.txtSconto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSconto3.Visible = False
        '
        'txtSconto2
        '
        Me.txtSconto2.AcceptsReturn = True
        Me.txtSconto2.AcceptsTab = True
        Me.txtSconto2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto2.Location = New System.Drawing.Point(332, 53)
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Size = New System.Drawing.Size(20, 22)
        Me.txtSconto2.TabIndex = 7
        Me.txtSconto2.Text = "0"
        Me.txtSconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSconto2.Visible = False
        '
        'txtSconto
        '
        Me.txtSconto.AcceptsReturn = True
        Me.txtSconto.AcceptsTab = True
        Me.txtSconto.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto.Location = New System.Drawing.Point(179, 7)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(115, 22)
        Me.txtSconto.TabIndex = 6
        Me.txtSconto.Text = "0"
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(66, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 323
        Me.Label6.Text = "Applica Sconto %: "
        '
        'TextBox5
        '
        Me.TextBox5.AcceptsReturn = True
        Me.TextBox5.AcceptsTab = True
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Location = New System.Drawing.Point(98, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(52, 22)
        Me.TextBox5.TabIndex = 515
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtArticoliSelezionati)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(376, 47)
        Me.Panel6.TabIndex = 0
        '
        'txtArticoliSelezionati
        '
        Me.txtArticoliSelezionati.Location = New System.Drawing.Point(114, 14)
        Me.txtArticoliSelezionati.Name = "txtArticoliSelezionati"
        Me.txtArticoliSelezionati.ReadOnly = True
        Me.txtArticoliSelezionati.Size = New System.Drawing.Size(70, 22)
        Me.txtArticoliSelezionati.TabIndex = 324
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 13)
        Me.Label7.TabIndex = 323
        Me.Label7.Text = "Articoli Selezionati:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(21, 9)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(336, 12)
        Me.ProgressBar1.TabIndex = 531
        Me.ProgressBar1.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.lblAvanzamentoVB)
        Me.Panel7.Controls.Add(Me.lblCompletatoVB)
        Me.Panel7.Controls.Add(Me.ProgressBarVB)
        Me.Panel7.Controls.Add(Me.lblAvanzamento2)
        Me.Panel7.Controls.Add(Me.lblCompletato2)
        Me.Panel7.Controls.Add(Me.ProgressBar2)
        Me.Panel7.Controls.Add(Me.lblAvanzamento)
        Me.Panel7.Controls.Add(Me.lblCompletato)
        Me.Panel7.Controls.Add(Me.ProgressBar1)
        Me.Panel7.Location = New System.Drawing.Point(4, 402)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(379, 132)
        Me.Panel7.TabIndex = 532
        '
        'lblAvanzamentoVB
        '
        Me.lblAvanzamentoVB.AutoSize = True
        Me.lblAvanzamentoVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamentoVB.Location = New System.Drawing.Point(21, 110)
        Me.lblAvanzamentoVB.Name = "lblAvanzamentoVB"
        Me.lblAvanzamentoVB.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamentoVB.TabIndex = 804
        Me.lblAvanzamentoVB.Text = "Stato aggiornamento"
        Me.lblAvanzamentoVB.Visible = False
        '
        'lblCompletatoVB
        '
        Me.lblCompletatoVB.AutoSize = True
        Me.lblCompletatoVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletatoVB.ForeColor = System.Drawing.Color.Green
        Me.lblCompletatoVB.Location = New System.Drawing.Point(287, 110)
        Me.lblCompletatoVB.Name = "lblCompletatoVB"
        Me.lblCompletatoVB.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletatoVB.TabIndex = 803
        Me.lblCompletatoVB.Text = "Completato!"
        Me.lblCompletatoVB.Visible = False
        '
        'ProgressBarVB
        '
        Me.ProgressBarVB.Location = New System.Drawing.Point(21, 95)
        Me.ProgressBarVB.Name = "ProgressBarVB"
        Me.ProgressBarVB.Size = New System.Drawing.Size(336, 12)
        Me.ProgressBarVB.TabIndex = 802
        Me.ProgressBarVB.Visible = False
        '
        'lblAvanzamento2
        '
        Me.lblAvanzamento2.AutoSize = True
        Me.lblAvanzamento2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamento2.Location = New System.Drawing.Point(21, 68)
        Me.lblAvanzamento2.Name = "lblAvanzamento2"
        Me.lblAvanzamento2.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamento2.TabIndex = 801
        Me.lblAvanzamento2.Text = "Stato aggiornamento"
        Me.lblAvanzamento2.Visible = False
        '
        'lblCompletato2
        '
        Me.lblCompletato2.AutoSize = True
        Me.lblCompletato2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletato2.ForeColor = System.Drawing.Color.Green
        Me.lblCompletato2.Location = New System.Drawing.Point(287, 68)
        Me.lblCompletato2.Name = "lblCompletato2"
        Me.lblCompletato2.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletato2.TabIndex = 800
        Me.lblCompletato2.Text = "Completato!"
        Me.lblCompletato2.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(21, 52)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(336, 12)
        Me.ProgressBar2.TabIndex = 799
        Me.ProgressBar2.Visible = False
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamento.Location = New System.Drawing.Point(21, 23)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamento.TabIndex = 798
        Me.lblAvanzamento.Text = "Stato aggiornamento"
        Me.lblAvanzamento.Visible = False
        '
        'lblCompletato
        '
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletato.ForeColor = System.Drawing.Color.Green
        Me.lblCompletato.Location = New System.Drawing.Point(287, 23)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletato.TabIndex = 797
        Me.lblCompletato.Text = "Completato!"
        Me.lblCompletato.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel8.Controls.Add(Me.opzAggAliqIva)
        Me.Panel8.Location = New System.Drawing.Point(4, 228)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(376, 79)
        Me.Panel8.TabIndex = 533
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Enabled = False
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(29, 39)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(316, 21)
        Me.cmbCodiceIVA.TabIndex = 537
        '
        'opzAggAliqIva
        '
        Me.opzAggAliqIva.AutoSize = True
        Me.opzAggAliqIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggAliqIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAggAliqIva.Location = New System.Drawing.Point(29, 16)
        Me.opzAggAliqIva.Name = "opzAggAliqIva"
        Me.opzAggAliqIva.Size = New System.Drawing.Size(138, 17)
        Me.opzAggAliqIva.TabIndex = 536
        Me.opzAggAliqIva.Text = "Aggiorna Aliquota Iva"
        Me.opzAggAliqIva.UseVisualStyleBackColor = True
        '
        'BckPrzBaseFornitore
        '
        Me.BckPrzBaseFornitore.WorkerReportsProgress = True
        Me.BckPrzBaseFornitore.WorkerSupportsCancellation = True
        '
        'BcgPrzBaseNoFornitore
        '
        Me.BcgPrzBaseNoFornitore.WorkerReportsProgress = True
        Me.BcgPrzBaseNoFornitore.WorkerSupportsCancellation = True
        '
        'BackgroundArrotonda
        '
        Me.BackgroundArrotonda.WorkerReportsProgress = True
        Me.BackgroundArrotonda.WorkerSupportsCancellation = True
        '
        'BackgroundPrzVB
        '
        Me.BackgroundPrzVB.WorkerReportsProgress = True
        Me.BackgroundPrzVB.WorkerSupportsCancellation = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.btnAnnulla)
        Me.Panel9.Controls.Add(Me.btnOK)
        Me.Panel9.Location = New System.Drawing.Point(4, 540)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(379, 49)
        Me.Panel9.TabIndex = 582
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(266, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(110, 40)
        Me.btnOK.TabIndex = 503
        Me.btnOK.Text = "Conferma"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'FrmAggiornaListini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(386, 594)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAggiornaListini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiornamento Listini"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label68 As Label
    Friend WithEvents cmbListinoDaAggiornare As ComboBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txtSconto As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtSconto3 As TextBox
    Friend WithEvents txtSconto2 As TextBox
    Friend WithEvents cmbCopiaPrezziDa As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtRicaricoFisso As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPercRicarico As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents opzCopiaPrezzoDa As CheckBox
    Friend WithEvents txtIndicePrzBase As TextBox
    Friend WithEvents txtIDListinoDaAgg As TextBox
    Friend WithEvents txtArticoliSelezionati As TextBox
    Friend WithEvents opzAggAutomPrezzo As CheckBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents opzAggAliqIva As CheckBox
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents BckPrzBaseFornitore As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCompletato As Label
    Friend WithEvents lblAvanzamento As Label
    Friend WithEvents BcgPrzBaseNoFornitore As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkArrotonda As CheckBox
    Friend WithEvents BackgroundArrotonda As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblAvanzamento2 As Label
    Friend WithEvents lblCompletato2 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents lblAvanzamentoVB As Label
    Friend WithEvents lblCompletatoVB As Label
    Friend WithEvents ProgressBarVB As ProgressBar
    Friend WithEvents BackgroundPrzVB As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel9 As Panel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnAnnulla As Button
End Class
