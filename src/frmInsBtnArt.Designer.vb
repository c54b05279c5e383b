<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsBtnArt
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsBtnArt))
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lblNomePulsante = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblNUmCaratteri = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeFileImmagine = New System.Windows.Forms.TextBox()
        Me.txtPathFIleImmagine = New System.Windows.Forms.TextBox()
        Me.lblMsgErrDescrPulsante = New System.Windows.Forms.Label()
        Me.lblIDpulsante = New System.Windows.Forms.Label()
        Me.txtIDArtSelez = New System.Windows.Forms.TextBox()
        Me.lblMsgProdottoAssociato = New System.Windows.Forms.Label()
        Me.txtDescrizioneProdotto = New System.Windows.Forms.TextBox()
        Me.btnSelArt = New System.Windows.Forms.Button()
        Me.txtIDpulsante = New System.Windows.Forms.TextBox()
        Me.txtIDCateg = New System.Windows.Forms.TextBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnAssegnaTasto = New System.Windows.Forms.Button()
        Me.pbFotoArt = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnDelImage = New System.Windows.Forms.Button()
        Me.btnInsFoto = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel11.SuspendLayout()
        CType(Me.pbFotoArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.lblNomePulsante)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Controls.Add(Me.lblNUmCaratteri)
        Me.Panel11.Controls.Add(Me.Label4)
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Controls.Add(Me.txtNomeFileImmagine)
        Me.Panel11.Controls.Add(Me.txtPathFIleImmagine)
        Me.Panel11.Controls.Add(Me.lblMsgErrDescrPulsante)
        Me.Panel11.Controls.Add(Me.lblIDpulsante)
        Me.Panel11.Controls.Add(Me.txtIDArtSelez)
        Me.Panel11.Controls.Add(Me.lblMsgProdottoAssociato)
        Me.Panel11.Controls.Add(Me.txtDescrizioneProdotto)
        Me.Panel11.Controls.Add(Me.btnSelArt)
        Me.Panel11.Controls.Add(Me.txtIDpulsante)
        Me.Panel11.Controls.Add(Me.txtIDCateg)
        Me.Panel11.Controls.Add(Me.txtIDArticolo)
        Me.Panel11.Controls.Add(Me.Label3)
        Me.Panel11.Controls.Add(Me.Label2)
        Me.Panel11.Location = New System.Drawing.Point(5, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(478, 154)
        Me.Panel11.TabIndex = 621
        '
        'lblNomePulsante
        '
        Me.lblNomePulsante.AutoSize = True
        Me.lblNomePulsante.Location = New System.Drawing.Point(396, 55)
        Me.lblNomePulsante.Name = "lblNomePulsante"
        Me.lblNomePulsante.Size = New System.Drawing.Size(40, 13)
        Me.lblNomePulsante.TabIndex = 1007
        Me.lblNomePulsante.Text = "Label7"
        Me.lblNomePulsante.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 13)
        Me.Label6.TabIndex = 1006
        Me.Label6.Text = "Descrizione prodotto"
        '
        'lblNUmCaratteri
        '
        Me.lblNUmCaratteri.AutoSize = True
        Me.lblNUmCaratteri.Location = New System.Drawing.Point(397, 32)
        Me.lblNUmCaratteri.Name = "lblNUmCaratteri"
        Me.lblNUmCaratteri.Size = New System.Drawing.Size(13, 13)
        Me.lblNUmCaratteri.TabIndex = 776
        Me.lblNUmCaratteri.Text = "0"
        Me.lblNUmCaratteri.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(321, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 779
        Me.Label4.Text = "IDarticolo sel."
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 1005
        Me.Label5.Text = "Nome pulsante"
        '
        'txtNomeFileImmagine
        '
        Me.txtNomeFileImmagine.AcceptsReturn = True
        Me.txtNomeFileImmagine.AcceptsTab = True
        Me.txtNomeFileImmagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFileImmagine.Location = New System.Drawing.Point(331, 27)
        Me.txtNomeFileImmagine.Name = "txtNomeFileImmagine"
        Me.txtNomeFileImmagine.ReadOnly = True
        Me.txtNomeFileImmagine.Size = New System.Drawing.Size(28, 21)
        Me.txtNomeFileImmagine.TabIndex = 637
        Me.txtNomeFileImmagine.Visible = False
        '
        'txtPathFIleImmagine
        '
        Me.txtPathFIleImmagine.AcceptsReturn = True
        Me.txtPathFIleImmagine.AcceptsTab = True
        Me.txtPathFIleImmagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathFIleImmagine.Location = New System.Drawing.Point(363, 27)
        Me.txtPathFIleImmagine.Name = "txtPathFIleImmagine"
        Me.txtPathFIleImmagine.ReadOnly = True
        Me.txtPathFIleImmagine.Size = New System.Drawing.Size(28, 21)
        Me.txtPathFIleImmagine.TabIndex = 636
        Me.txtPathFIleImmagine.Visible = False
        '
        'lblMsgErrDescrPulsante
        '
        Me.lblMsgErrDescrPulsante.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgErrDescrPulsante.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgErrDescrPulsante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMsgErrDescrPulsante.Location = New System.Drawing.Point(6, 124)
        Me.lblMsgErrDescrPulsante.Name = "lblMsgErrDescrPulsante"
        Me.lblMsgErrDescrPulsante.Size = New System.Drawing.Size(409, 28)
        Me.lblMsgErrDescrPulsante.TabIndex = 777
        Me.lblMsgErrDescrPulsante.Text = "Attenzione: Il numero di caratteri supera la dimensione massima . " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rinominare la descrizione altr" &
    "imenti il nome verrà troncato."
        Me.lblMsgErrDescrPulsante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsgErrDescrPulsante.Visible = False
        '
        'lblIDpulsante
        '
        Me.lblIDpulsante.AutoSize = True
        Me.lblIDpulsante.Location = New System.Drawing.Point(13, 40)
        Me.lblIDpulsante.Name = "lblIDpulsante"
        Me.lblIDpulsante.Size = New System.Drawing.Size(62, 13)
        Me.lblIDpulsante.TabIndex = 771
        Me.lblIDpulsante.Text = "IDPulsante"
        '
        'txtIDArtSelez
        '
        Me.txtIDArtSelez.Location = New System.Drawing.Point(404, 5)
        Me.txtIDArtSelez.Name = "txtIDArtSelez"
        Me.txtIDArtSelez.Size = New System.Drawing.Size(22, 22)
        Me.txtIDArtSelez.TabIndex = 778
        Me.txtIDArtSelez.Visible = False
        '
        'lblMsgProdottoAssociato
        '
        Me.lblMsgProdottoAssociato.AutoSize = True
        Me.lblMsgProdottoAssociato.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgProdottoAssociato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgProdottoAssociato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsgProdottoAssociato.Location = New System.Drawing.Point(174, 81)
        Me.lblMsgProdottoAssociato.Name = "lblMsgProdottoAssociato"
        Me.lblMsgProdottoAssociato.Size = New System.Drawing.Size(238, 17)
        Me.lblMsgProdottoAssociato.TabIndex = 780
        Me.lblMsgProdottoAssociato.Text = "Prodotto già associato a un altro tasto!"
        Me.lblMsgProdottoAssociato.Visible = False
        '
        'txtDescrizioneProdotto
        '
        Me.txtDescrizioneProdotto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizioneProdotto.Location = New System.Drawing.Point(6, 100)
        Me.txtDescrizioneProdotto.MaxLength = 50
        Me.txtDescrizioneProdotto.Name = "txtDescrizioneProdotto"
        Me.txtDescrizioneProdotto.Size = New System.Drawing.Size(409, 23)
        Me.txtDescrizioneProdotto.TabIndex = 0
        '
        'btnSelArt
        '
        Me.btnSelArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelArt.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelArt.Location = New System.Drawing.Point(418, 96)
        Me.btnSelArt.Name = "btnSelArt"
        Me.btnSelArt.Size = New System.Drawing.Size(30, 30)
        Me.btnSelArt.TabIndex = 600
        Me.btnSelArt.TabStop = False
        Me.btnSelArt.UseVisualStyleBackColor = False
        '
        'txtIDpulsante
        '
        Me.txtIDpulsante.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDpulsante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIDpulsante.Location = New System.Drawing.Point(6, 55)
        Me.txtIDpulsante.Name = "txtIDpulsante"
        Me.txtIDpulsante.Size = New System.Drawing.Size(87, 22)
        Me.txtIDpulsante.TabIndex = 769
        Me.txtIDpulsante.Text = "0"
        Me.txtIDpulsante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCateg
        '
        Me.txtIDCateg.Location = New System.Drawing.Point(280, 26)
        Me.txtIDCateg.Name = "txtIDCateg"
        Me.txtIDCateg.Size = New System.Drawing.Size(25, 22)
        Me.txtIDCateg.TabIndex = 768
        Me.txtIDCateg.Visible = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Location = New System.Drawing.Point(280, 4)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(25, 22)
        Me.txtIDArticolo.TabIndex = 767
        Me.txtIDArticolo.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(208, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 773
        Me.Label3.Text = "IDcategoria"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(202, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 772
        Me.Label2.Text = "IDarticolo btn"
        Me.Label2.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(360, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 36)
        Me.btnClose.TabIndex = 1005
        Me.btnClose.Tag = "Chiudi"
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(140, 4)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 36)
        Me.btnElimina.TabIndex = 1004
        Me.btnElimina.Tag = "AnnullaPulsante"
        Me.btnElimina.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pulsante"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnAssegnaTasto
        '
        Me.btnAssegnaTasto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssegnaTasto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssegnaTasto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssegnaTasto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssegnaTasto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssegnaTasto.ForeColor = System.Drawing.Color.Black
        Me.btnAssegnaTasto.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnAssegnaTasto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssegnaTasto.Location = New System.Drawing.Point(250, 4)
        Me.btnAssegnaTasto.Name = "btnAssegnaTasto"
        Me.btnAssegnaTasto.Size = New System.Drawing.Size(110, 36)
        Me.btnAssegnaTasto.TabIndex = 1003
        Me.btnAssegnaTasto.Tag = "Conferma"
        Me.btnAssegnaTasto.Text = "Associa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pulsante"
        Me.btnAssegnaTasto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAssegnaTasto.UseVisualStyleBackColor = False
        '
        'pbFotoArt
        '
        Me.pbFotoArt.BackColor = System.Drawing.Color.White
        Me.pbFotoArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbFotoArt.Location = New System.Drawing.Point(146, 3)
        Me.pbFotoArt.Name = "pbFotoArt"
        Me.pbFotoArt.Size = New System.Drawing.Size(179, 123)
        Me.pbFotoArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbFotoArt.TabIndex = 0
        Me.pbFotoArt.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnDelImage
        '
        Me.btnDelImage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDelImage.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelImage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelImage.ForeColor = System.Drawing.Color.Black
        Me.btnDelImage.Image = My.Resources.Resources.w10_del_logo_waste_16px
        Me.btnDelImage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelImage.Location = New System.Drawing.Point(253, 129)
        Me.btnDelImage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDelImage.Name = "btnDelImage"
        Me.btnDelImage.Size = New System.Drawing.Size(72, 26)
        Me.btnDelImage.TabIndex = 999
        Me.btnDelImage.TabStop = False
        Me.btnDelImage.Text = "Elimina"
        Me.btnDelImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelImage.UseVisualStyleBackColor = False
        '
        'btnInsFoto
        '
        Me.btnInsFoto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnInsFoto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsFoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsFoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsFoto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsFoto.ForeColor = System.Drawing.Color.Black
        Me.btnInsFoto.Image = My.Resources.Resources.w10_logo_add_16px
        Me.btnInsFoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsFoto.Location = New System.Drawing.Point(146, 129)
        Me.btnInsFoto.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnInsFoto.Name = "btnInsFoto"
        Me.btnInsFoto.Size = New System.Drawing.Size(103, 26)
        Me.btnInsFoto.TabIndex = 999
        Me.btnInsFoto.TabStop = False
        Me.btnInsFoto.Text = "Allega Foto"
        Me.btnInsFoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsFoto.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pbFotoArt)
        Me.Panel1.Controls.Add(Me.btnDelImage)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnInsFoto)
        Me.Panel1.Location = New System.Drawing.Point(5, 166)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(478, 164)
        Me.Panel1.TabIndex = 1003
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Foto prodotto"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Controls.Add(Me.btnElimina)
        Me.Panel4.Controls.Add(Me.btnAssegnaTasto)
        Me.Panel4.Location = New System.Drawing.Point(5, 335)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(478, 44)
        Me.Panel4.TabIndex = 1004
        '
        'frmInsBtnArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(489, 383)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel11)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsBtnArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Associa Pulsante Articolo"
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.pbFotoArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel11 As Panel
    Friend WithEvents txtDescrizioneProdotto As TextBox
    Friend WithEvents btnSelArt As Button
    Friend WithEvents pbFotoArt As PictureBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents txtNomeFileImmagine As TextBox
    Friend WithEvents txtPathFIleImmagine As TextBox
    Friend WithEvents txtIDCateg As TextBox
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents txtIDpulsante As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblIDpulsante As Label
    Friend WithEvents lblNUmCaratteri As Label
    Friend WithEvents lblMsgErrDescrPulsante As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtIDArtSelez As TextBox
    Friend WithEvents lblMsgProdottoAssociato As Label
    Friend WithEvents btnDelImage As Button
    Friend WithEvents btnInsFoto As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnElimina As Button
    Friend WithEvents btnAssegnaTasto As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblNomePulsante As Label
End Class
