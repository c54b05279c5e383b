' Lays out a fixed-size, centered dialog with a connection-string box, a folder button and an
' update button, five table checkboxes with hidden count labels, and a bottom bar holding start,
' exit and a progress bar. InitializeComponent suspends layout on each container, adds the
' children and then resumes layout, so the controls are placed in one pass. The WithEvents fields
' let Handles clauses in this class bind to these controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent builds every control and sets its layout, so any code that reads or
    ''' changes a control must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so the owned components
            ' are left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Dispose still runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PathDbBackup))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSringaConnCorrente = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSelezionaPath = New System.Windows.Forms.Button()
        Me.btnAggStringaConnessione = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.panPrivilegi = New System.Windows.Forms.Panel()
        Me.GroupAnagrafica = New System.Windows.Forms.GroupBox()
        Me.lblNrecArt = New System.Windows.Forms.Label()
        Me.lblNrecAnagr = New System.Windows.Forms.Label()
        Me.opzTabAnagrafica = New System.Windows.Forms.CheckBox()
        Me.opztabArticoli = New System.Windows.Forms.CheckBox()
        Me.GroupDocumenti = New System.Windows.Forms.GroupBox()
        Me.lblNrecMovimenti = New System.Windows.Forms.Label()
        Me.opzMovimenti = New System.Windows.Forms.CheckBox()
        Me.lblNrecPrimaNota = New System.Windows.Forms.Label()
        Me.lblNrecPag = New System.Windows.Forms.Label()
        Me.opzTabPrimaNota = New System.Windows.Forms.CheckBox()
        Me.opztabDocEPagamenti = New System.Windows.Forms.CheckBox()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.ProgressBarBackup = New System.Windows.Forms.ProgressBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnBackupDati = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.panPrivilegi.SuspendLayout()
        Me.GroupAnagrafica.SuspendLayout()
        Me.GroupDocumenti.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Stringa di connessione "
        '
        'txtSringaConnCorrente
        '
        Me.txtSringaConnCorrente.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSringaConnCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSringaConnCorrente.Location = New System.Drawing.Point(3, 23)
        Me.txtSringaConnCorrente.Multiline = True
        Me.txtSringaConnCorrente.Name = "txtSringaConnCorrente"
        Me.txtSringaConnCorrente.Size = New System.Drawing.Size(640, 38)
        Me.txtSringaConnCorrente.TabIndex = 27
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.btnSelezionaPath)
        Me.GroupBox1.Controls.Add(Me.btnAggStringaConnessione)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(637, 103)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connessione database locale"
        '
        'btnSelezionaPath
        '
        Me.btnSelezionaPath.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelezionaPath.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelezionaPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelezionaPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelezionaPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelezionaPath.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelezionaPath.ForeColor = System.Drawing.Color.Black
        Me.btnSelezionaPath.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnSelezionaPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelezionaPath.Location = New System.Drawing.Point(10, 22)
        Me.btnSelezionaPath.Name = "btnSelezionaPath"
        Me.btnSelezionaPath.Size = New System.Drawing.Size(110, 36)
        Me.btnSelezionaPath.TabIndex = 718
        Me.btnSelezionaPath.Text = "Cartella File"
        Me.btnSelezionaPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelezionaPath.UseVisualStyleBackColor = False
        '
        'btnAggStringaConnessione
        '
        Me.btnAggStringaConnessione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggStringaConnessione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggStringaConnessione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggStringaConnessione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggStringaConnessione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggStringaConnessione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggStringaConnessione.ForeColor = System.Drawing.Color.Black
        Me.btnAggStringaConnessione.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnAggStringaConnessione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggStringaConnessione.Location = New System.Drawing.Point(521, 65)
        Me.btnAggStringaConnessione.Name = "btnAggStringaConnessione"
        Me.btnAggStringaConnessione.Size = New System.Drawing.Size(110, 36)
        Me.btnAggStringaConnessione.TabIndex = 31
        Me.btnAggStringaConnessione.Text = "Aggiorna"
        Me.btnAggStringaConnessione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggStringaConnessione.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(122, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(510, 38)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Selezionare il percorso della cartella che contiene i file del Database BelbeRel" &
    ".mdf in cui fare il Backup dei dati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'panPrivilegi
        '
        Me.panPrivilegi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panPrivilegi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPrivilegi.Controls.Add(Me.GroupAnagrafica)
        Me.panPrivilegi.Controls.Add(Me.GroupDocumenti)
        Me.panPrivilegi.Location = New System.Drawing.Point(4, 196)
        Me.panPrivilegi.Name = "panPrivilegi"
        Me.panPrivilegi.Size = New System.Drawing.Size(648, 106)
        Me.panPrivilegi.TabIndex = 31
        '
        'GroupAnagrafica
        '
        Me.GroupAnagrafica.Controls.Add(Me.lblNrecArt)
        Me.GroupAnagrafica.Controls.Add(Me.lblNrecAnagr)
        Me.GroupAnagrafica.Controls.Add(Me.opzTabAnagrafica)
        Me.GroupAnagrafica.Controls.Add(Me.opztabArticoli)
        Me.GroupAnagrafica.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAnagrafica.Location = New System.Drawing.Point(6, 3)
        Me.GroupAnagrafica.Name = "GroupAnagrafica"
        Me.GroupAnagrafica.Size = New System.Drawing.Size(301, 95)
        Me.GroupAnagrafica.TabIndex = 66
        Me.GroupAnagrafica.TabStop = False
        Me.GroupAnagrafica.Text = "Anagrafica"
        '
        'lblNrecArt
        '
        Me.lblNrecArt.AutoSize = True
        Me.lblNrecArt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblNrecArt.Location = New System.Drawing.Point(226, 65)
        Me.lblNrecArt.Name = "lblNrecArt"
        Me.lblNrecArt.Size = New System.Drawing.Size(13, 15)
        Me.lblNrecArt.TabIndex = 727
        Me.lblNrecArt.Text = "0"
        Me.lblNrecArt.Visible = False
        '
        'lblNrecAnagr
        '
        Me.lblNrecAnagr.AutoSize = True
        Me.lblNrecAnagr.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblNrecAnagr.Location = New System.Drawing.Point(226, 26)
        Me.lblNrecAnagr.Name = "lblNrecAnagr"
        Me.lblNrecAnagr.Size = New System.Drawing.Size(13, 15)
        Me.lblNrecAnagr.TabIndex = 726
        Me.lblNrecAnagr.Text = "0"
        Me.lblNrecAnagr.Visible = False
        '
        'opzTabAnagrafica
        '
        Me.opzTabAnagrafica.AutoSize = True
        Me.opzTabAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabAnagrafica.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.opzTabAnagrafica.Location = New System.Drawing.Point(6, 26)
        Me.opzTabAnagrafica.Name = "opzTabAnagrafica"
        Me.opzTabAnagrafica.Size = New System.Drawing.Size(218, 19)
        Me.opzTabAnagrafica.TabIndex = 23
        Me.opzTabAnagrafica.Text = "Tabella Anagrafica Clienti - Fornitori "
        Me.opzTabAnagrafica.UseVisualStyleBackColor = True
        '
        'opztabArticoli
        '
        Me.opztabArticoli.AutoSize = True
        Me.opztabArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opztabArticoli.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.opztabArticoli.Location = New System.Drawing.Point(6, 64)
        Me.opztabArticoli.Name = "opztabArticoli"
        Me.opztabArticoli.Size = New System.Drawing.Size(163, 19)
        Me.opztabArticoli.TabIndex = 33
        Me.opztabArticoli.Text = "Tabella Anagrafica Articoli"
        Me.opztabArticoli.UseVisualStyleBackColor = True
        '
        'GroupDocumenti
        '
        Me.GroupDocumenti.Controls.Add(Me.lblNrecMovimenti)
        Me.GroupDocumenti.Controls.Add(Me.opzMovimenti)
        Me.GroupDocumenti.Controls.Add(Me.lblNrecPrimaNota)
        Me.GroupDocumenti.Controls.Add(Me.lblNrecPag)
        Me.GroupDocumenti.Controls.Add(Me.opzTabPrimaNota)
        Me.GroupDocumenti.Controls.Add(Me.opztabDocEPagamenti)
        Me.GroupDocumenti.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupDocumenti.Location = New System.Drawing.Point(321, 3)
        Me.GroupDocumenti.Name = "GroupDocumenti"
        Me.GroupDocumenti.Size = New System.Drawing.Size(314, 95)
        Me.GroupDocumenti.TabIndex = 65
        Me.GroupDocumenti.TabStop = False
        Me.GroupDocumenti.Text = "Documenti "
        '
        'lblNrecMovimenti
        '
        Me.lblNrecMovimenti.AutoSize = True
        Me.lblNrecMovimenti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNrecMovimenti.Location = New System.Drawing.Point(207, 73)
        Me.lblNrecMovimenti.Name = "lblNrecMovimenti"
        Me.lblNrecMovimenti.Size = New System.Drawing.Size(13, 15)
        Me.lblNrecMovimenti.TabIndex = 731
        Me.lblNrecMovimenti.Text = "0"
        Me.lblNrecMovimenti.Visible = False
        '
        'opzMovimenti
        '
        Me.opzMovimenti.AutoSize = True
        Me.opzMovimenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimenti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMovimenti.Location = New System.Drawing.Point(6, 72)
        Me.opzMovimenti.Name = "opzMovimenti"
        Me.opzMovimenti.Size = New System.Drawing.Size(123, 19)
        Me.opzMovimenti.TabIndex = 730
        Me.opzMovimenti.Text = "Tabella Movimenti"
        Me.opzMovimenti.UseVisualStyleBackColor = True
        '
        'lblNrecPrimaNota
        '
        Me.lblNrecPrimaNota.AutoSize = True
        Me.lblNrecPrimaNota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNrecPrimaNota.Location = New System.Drawing.Point(207, 46)
        Me.lblNrecPrimaNota.Name = "lblNrecPrimaNota"
        Me.lblNrecPrimaNota.Size = New System.Drawing.Size(13, 15)
        Me.lblNrecPrimaNota.TabIndex = 729
        Me.lblNrecPrimaNota.Text = "0"
        Me.lblNrecPrimaNota.Visible = False
        '
        'lblNrecPag
        '
        Me.lblNrecPag.AutoSize = True
        Me.lblNrecPag.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNrecPag.Location = New System.Drawing.Point(207, 19)
        Me.lblNrecPag.Name = "lblNrecPag"
        Me.lblNrecPag.Size = New System.Drawing.Size(13, 15)
        Me.lblNrecPag.TabIndex = 728
        Me.lblNrecPag.Text = "0"
        Me.lblNrecPag.Visible = False
        '
        'opzTabPrimaNota
        '
        Me.opzTabPrimaNota.AutoSize = True
        Me.opzTabPrimaNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabPrimaNota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTabPrimaNota.Location = New System.Drawing.Point(6, 45)
        Me.opzTabPrimaNota.Name = "opzTabPrimaNota"
        Me.opzTabPrimaNota.Size = New System.Drawing.Size(187, 19)
        Me.opzTabPrimaNota.TabIndex = 26
        Me.opzTabPrimaNota.Text = "Tabella Prima Nota / Contabile"
        Me.opzTabPrimaNota.UseVisualStyleBackColor = True
        '
        'opztabDocEPagamenti
        '
        Me.opztabDocEPagamenti.AutoSize = True
        Me.opztabDocEPagamenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opztabDocEPagamenti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opztabDocEPagamenti.Location = New System.Drawing.Point(6, 19)
        Me.opztabDocEPagamenti.Name = "opztabDocEPagamenti"
        Me.opztabDocEPagamenti.Size = New System.Drawing.Size(196, 19)
        Me.opztabDocEPagamenti.TabIndex = 25
        Me.opztabDocEPagamenti.Text = "Tabella Documenti  e Pagamenti"
        Me.opztabDocEPagamenti.UseVisualStyleBackColor = True
        '
        'btnCloseCL
        '
        Me.btnCloseCL.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseCL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseCL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseCL.ForeColor = System.Drawing.Color.Black
        Me.btnCloseCL.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(540, 4)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(100, 36)
        Me.btnCloseCL.TabIndex = 890
        Me.btnCloseCL.Text = "Esci"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'ProgressBarBackup
        '
        Me.ProgressBarBackup.Location = New System.Drawing.Point(112, 15)
        Me.ProgressBarBackup.Name = "ProgressBarBackup"
        Me.ProgressBarBackup.Size = New System.Drawing.Size(403, 15)
        Me.ProgressBarBackup.TabIndex = 725
        Me.ProgressBarBackup.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnCloseCL)
        Me.Panel2.Controls.Add(Me.btnBackupDati)
        Me.Panel2.Controls.Add(Me.ProgressBarBackup)
        Me.Panel2.Location = New System.Drawing.Point(4, 306)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(648, 44)
        Me.Panel2.TabIndex = 725
        '
        'btnBackupDati
        '
        Me.btnBackupDati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBackupDati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBackupDati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackupDati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackupDati.ForeColor = System.Drawing.Color.Black
        Me.btnBackupDati.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnBackupDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackupDati.Location = New System.Drawing.Point(6, 4)
        Me.btnBackupDati.Name = "btnBackupDati"
        Me.btnBackupDati.Size = New System.Drawing.Size(100, 36)
        Me.btnBackupDati.TabIndex = 3
        Me.btnBackupDati.Text = "Avvia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Backup"
        Me.btnBackupDati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBackupDati.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 111)
        Me.Panel1.TabIndex = 726
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtSringaConnCorrente)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(648, 70)
        Me.Panel3.TabIndex = 67
        '
        'PathDbBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(657, 355)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panPrivilegi)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PathDbBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Percorso Databased di Backup"
        Me.GroupBox1.ResumeLayout(False)
        Me.panPrivilegi.ResumeLayout(False)
        Me.GroupAnagrafica.ResumeLayout(False)
        Me.GroupAnagrafica.PerformLayout()
        Me.GroupDocumenti.ResumeLayout(False)
        Me.GroupDocumenti.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Label3 is AutoSize with no text and a width of zero, so it takes no visible room until text
    ''' is assigned.
    ''' </summary>
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' Multiline at 640 by 38 lets a long connection string wrap over several lines instead of
    ''' scrolling in one.
    ''' </summary>
    Friend WithEvents txtSringaConnCorrente As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents panPrivilegi As Panel
    Friend WithEvents GroupAnagrafica As GroupBox
    Friend WithEvents opzTabAnagrafica As CheckBox
    Friend WithEvents opztabArticoli As CheckBox
    Friend WithEvents GroupDocumenti As GroupBox
    Friend WithEvents opztabDocEPagamenti As CheckBox
    ''' <summary>
    ''' The bar starts hidden and sits in the bottom panel next to the start button.
    ''' </summary>
    Friend WithEvents ProgressBarBackup As ProgressBar
    ''' <summary>
    ''' Like the other lblNrec labels, this one starts hidden with the text "0".
    ''' </summary>
    Friend WithEvents lblNrecAnagr As Label
    Friend WithEvents opzTabPrimaNota As CheckBox
    ''' <summary>
    ''' Each count label sits at about the same Y as its checkbox, for example 65 beside 64 for the
    ''' articles row, so it lines up to the right of that option.
    ''' </summary>
    Friend WithEvents lblNrecArt As Label
    Friend WithEvents lblNrecPrimaNota As Label
    Friend WithEvents lblNrecPag As Label
    Friend WithEvents lblNrecMovimenti As Label
    Friend WithEvents opzMovimenti As CheckBox
    Friend WithEvents btnCloseCL As Button
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' The caption joins "Avvia" and "Backup" with CR LF, so the button shows it on two lines.
    ''' </summary>
    Friend WithEvents btnBackupDati As Button
    Friend WithEvents btnAggStringaConnessione As Button
    Friend WithEvents btnSelezionaPath As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel

    ''' <summary>
    ''' Class-level Dim declares Private fields, so each instance of this form has its own copy,
    ''' visible only to this form's code.
    ''' </summary>
    Dim strStringaConnessione As String ' dichiara la strConnection come globale 
    ''' <summary>
    ''' These strings start as Nothing until some code assigns them.
    ''' </summary>
    Dim strAttachDbFilename As String
    Dim strPercorsoDatabase As String
    Dim IncrNumProgBar As Integer

    ''' <summary>
    ''' Integer fields start at zero, which matches the "0" the count labels show at first.
    ''' </summary>
    Dim intNumRecTot_Anagrafica As Integer
    Dim intNumRecTot_Articoli As Integer
    Dim intNumRecTot_Pagamenti As Integer
    Dim intNumRecTot_PrimaNota As Integer
    Dim intNumRecTot_Movimenti As Integer

End Class
