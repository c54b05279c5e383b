<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovaSpedizione
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtDaSaldare = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnPagato = New System.Windows.Forms.Button()
        Me.txtAcconto = New System.Windows.Forms.TextBox()
        Me.txtTariffaApplicata = New System.Windows.Forms.TextBox()
        Me.chkPagato = New System.Windows.Forms.CheckBox()
        Me.lnkDataArrivoOggi = New System.Windows.Forms.LinkLabel()
        Me.lnkDataPartenzaOggi = New System.Windows.Forms.LinkLabel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtId = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPadroncino = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dteDataArrivo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDataArrivo = New System.Windows.Forms.MaskedTextBox()
        Me.txtDestinazione = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLuogoPartenza = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNumViaggio = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dteDataPartenza = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDataPartenza = New System.Windows.Forms.MaskedTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtIDRimorchio = New System.Windows.Forms.TextBox()
        Me.btnCancSelRimorchio = New System.Windows.Forms.Button()
        Me.btnSelRimorchio = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtRimorchio = New System.Windows.Forms.TextBox()
        Me.txtTargaRimorchio = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnCancSelVeicolo = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSelVeicolo = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIDVeicolo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTipoVeicolo = New System.Windows.Forms.TextBox()
        Me.txtTarga = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkPagatoAutista = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtCompensoA = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDaSaldareAutista = New System.Windows.Forms.TextBox()
        Me.btnPagatoAutista = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtSaldatoAutista = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnCancSelAutista = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnSelAutista = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtIDAutista = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCognomeAutista = New System.Windows.Forms.TextBox()
        Me.txtNomeAutista = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnCancSelezVettore = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnSelVettore = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIDVettore = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtNomeVettore = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnNuovaSpedizione = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(2, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(860, 37)
        Me.Panel1.TabIndex = 729
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(291, 30)
        Me.Label1.TabIndex = 729
        Me.Label1.Text = "REGISTRAZIONE SPEDIZIONE"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.lnkDataArrivoOggi)
        Me.Panel2.Controls.Add(Me.lnkDataPartenzaOggi)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.txtId)
        Me.Panel2.Controls.Add(Me.txtNote)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtPadroncino)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.dteDataArrivo)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtDataArrivo)
        Me.Panel2.Controls.Add(Me.txtDestinazione)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtLuogoPartenza)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtNumViaggio)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dteDataPartenza)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.txtDataPartenza)
        Me.Panel2.Location = New System.Drawing.Point(2, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(859, 256)
        Me.Panel2.TabIndex = 732
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.txtDaSaldare)
        Me.Panel8.Controls.Add(Me.Label32)
        Me.Panel8.Controls.Add(Me.Label33)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.Label34)
        Me.Panel8.Controls.Add(Me.btnPagato)
        Me.Panel8.Controls.Add(Me.txtAcconto)
        Me.Panel8.Controls.Add(Me.txtTariffaApplicata)
        Me.Panel8.Controls.Add(Me.chkPagato)
        Me.Panel8.Location = New System.Drawing.Point(368, 179)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(471, 65)
        Me.Panel8.TabIndex = 1049
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Location = New System.Drawing.Point(223, 31)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(92, 22)
        Me.txtDaSaldare.TabIndex = 1043
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(220, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 13)
        Me.Label32.TabIndex = 1044
        Me.Label32.Text = "Tot. da Saldare"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(15, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 13)
        Me.Label33.TabIndex = 1040
        Me.Label33.Text = "Tariffa"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(351, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 1046
        Me.Label22.Text = "PAGATO"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(114, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 13)
        Me.Label34.TabIndex = 1042
        Me.Label34.Text = "Tot. Saldato"
        '
        'btnPagato
        '
        Me.btnPagato.BackColor = System.Drawing.Color.White
        Me.btnPagato.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnPagato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPagato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagato.Location = New System.Drawing.Point(354, 19)
        Me.btnPagato.Name = "btnPagato"
        Me.btnPagato.Size = New System.Drawing.Size(42, 39)
        Me.btnPagato.TabIndex = 1045
        Me.btnPagato.TabStop = False
        Me.btnPagato.UseVisualStyleBackColor = False
        '
        'txtAcconto
        '
        Me.txtAcconto.Location = New System.Drawing.Point(116, 31)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.Size = New System.Drawing.Size(92, 22)
        Me.txtAcconto.TabIndex = 8
        '
        'txtTariffaApplicata
        '
        Me.txtTariffaApplicata.Location = New System.Drawing.Point(9, 31)
        Me.txtTariffaApplicata.Name = "txtTariffaApplicata"
        Me.txtTariffaApplicata.Size = New System.Drawing.Size(92, 22)
        Me.txtTariffaApplicata.TabIndex = 7
        '
        'chkPagato
        '
        Me.chkPagato.AutoSize = True
        Me.chkPagato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagato.Location = New System.Drawing.Point(402, 27)
        Me.chkPagato.Name = "chkPagato"
        Me.chkPagato.Size = New System.Drawing.Size(68, 21)
        Me.chkPagato.TabIndex = 1040
        Me.chkPagato.TabStop = False
        Me.chkPagato.Text = "Pagato"
        Me.chkPagato.UseVisualStyleBackColor = True
        Me.chkPagato.Visible = False
        '
        'lnkDataArrivoOggi
        '
        Me.lnkDataArrivoOggi.AutoSize = True
        Me.lnkDataArrivoOggi.Location = New System.Drawing.Point(27, 164)
        Me.lnkDataArrivoOggi.Name = "lnkDataArrivoOggi"
        Me.lnkDataArrivoOggi.Size = New System.Drawing.Size(77, 13)
        Me.lnkDataArrivoOggi.TabIndex = 1048
        Me.lnkDataArrivoOggi.TabStop = True
        Me.lnkDataArrivoOggi.Text = "Imposta Oggi"
        '
        'lnkDataPartenzaOggi
        '
        Me.lnkDataPartenzaOggi.AutoSize = True
        Me.lnkDataPartenzaOggi.Location = New System.Drawing.Point(27, 99)
        Me.lnkDataPartenzaOggi.Name = "lnkDataPartenzaOggi"
        Me.lnkDataPartenzaOggi.Size = New System.Drawing.Size(77, 13)
        Me.lnkDataPartenzaOggi.TabIndex = 1047
        Me.lnkDataPartenzaOggi.TabStop = True
        Me.lnkDataPartenzaOggi.Text = "Imposta Oggi"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(130, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 15)
        Me.Label23.TabIndex = 629
        Me.Label23.Text = "ID"
        '
        'txtId
        '
        Me.txtId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtId.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(131, 19)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(71, 22)
        Me.txtId.TabIndex = 1
        Me.txtId.TabStop = False
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(470, 19)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(369, 144)
        Me.txtNote.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(467, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 1043
        Me.Label10.Text = "Note"
        '
        'txtPadroncino
        '
        Me.txtPadroncino.Location = New System.Drawing.Point(9, 207)
        Me.txtPadroncino.Name = "txtPadroncino"
        Me.txtPadroncino.Size = New System.Drawing.Size(336, 22)
        Me.txtPadroncino.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 1041
        Me.Label8.Text = "Padroncino"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(325, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 1038
        Me.Label7.Text = "Acconto"
        '
        'dteDataArrivo
        '
        Me.dteDataArrivo.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataArrivo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataArrivo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataArrivo.Location = New System.Drawing.Point(105, 141)
        Me.dteDataArrivo.Name = "dteDataArrivo"
        Me.dteDataArrivo.Size = New System.Drawing.Size(17, 22)
        Me.dteDataArrivo.TabIndex = 1035
        Me.dteDataArrivo.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 1034
        Me.Label5.Text = "Data Arrivo"
        '
        'txtDataArrivo
        '
        Me.txtDataArrivo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataArrivo.Location = New System.Drawing.Point(9, 141)
        Me.txtDataArrivo.Mask = "00/00/0000"
        Me.txtDataArrivo.Name = "txtDataArrivo"
        Me.txtDataArrivo.Size = New System.Drawing.Size(113, 22)
        Me.txtDataArrivo.TabIndex = 5
        Me.txtDataArrivo.ValidatingType = GetType(Date)
        '
        'txtDestinazione
        '
        Me.txtDestinazione.Location = New System.Drawing.Point(131, 141)
        Me.txtDestinazione.Name = "txtDestinazione"
        Me.txtDestinazione.Size = New System.Drawing.Size(303, 22)
        Me.txtDestinazione.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(133, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 1031
        Me.Label4.Text = "Destinazione"
        '
        'txtLuogoPartenza
        '
        Me.txtLuogoPartenza.Location = New System.Drawing.Point(131, 76)
        Me.txtLuogoPartenza.Name = "txtLuogoPartenza"
        Me.txtLuogoPartenza.Size = New System.Drawing.Size(303, 22)
        Me.txtLuogoPartenza.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(131, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 1029
        Me.Label2.Text = "Luogo Partenza"
        '
        'txtNumViaggio
        '
        Me.txtNumViaggio.Location = New System.Drawing.Point(9, 19)
        Me.txtNumViaggio.Name = "txtNumViaggio"
        Me.txtNumViaggio.Size = New System.Drawing.Size(113, 22)
        Me.txtNumViaggio.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 1014
        Me.Label3.Text = "Num. Viaggio"
        '
        'dteDataPartenza
        '
        Me.dteDataPartenza.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPartenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPartenza.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPartenza.Location = New System.Drawing.Point(105, 76)
        Me.dteDataPartenza.Name = "dteDataPartenza"
        Me.dteDataPartenza.Size = New System.Drawing.Size(17, 22)
        Me.dteDataPartenza.TabIndex = 3
        Me.dteDataPartenza.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 1008
        Me.Label16.Text = "Data Partenza"
        '
        'txtDataPartenza
        '
        Me.txtDataPartenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataPartenza.Location = New System.Drawing.Point(9, 76)
        Me.txtDataPartenza.Mask = "00/00/0000"
        Me.txtDataPartenza.Name = "txtDataPartenza"
        Me.txtDataPartenza.Size = New System.Drawing.Size(113, 22)
        Me.txtDataPartenza.TabIndex = 2
        Me.txtDataPartenza.ValidatingType = GetType(Date)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.txtIDRimorchio)
        Me.Panel3.Controls.Add(Me.btnCancSelRimorchio)
        Me.Panel3.Controls.Add(Me.btnSelRimorchio)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.txtRimorchio)
        Me.Panel3.Controls.Add(Me.txtTargaRimorchio)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.btnCancSelVeicolo)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.btnSelVeicolo)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.txtIDVeicolo)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtTipoVeicolo)
        Me.Panel3.Controls.Add(Me.txtTarga)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Location = New System.Drawing.Point(2, 305)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(859, 142)
        Me.Panel3.TabIndex = 733
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(261, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 15)
        Me.Label26.TabIndex = 636
        Me.Label26.Text = "ID Veicolo"
        Me.Label26.Visible = False
        '
        'txtIDRimorchio
        '
        Me.txtIDRimorchio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDRimorchio.Location = New System.Drawing.Point(328, 77)
        Me.txtIDRimorchio.Name = "txtIDRimorchio"
        Me.txtIDRimorchio.ReadOnly = True
        Me.txtIDRimorchio.Size = New System.Drawing.Size(71, 22)
        Me.txtIDRimorchio.TabIndex = 635
        Me.txtIDRimorchio.TabStop = False
        Me.txtIDRimorchio.Visible = False
        '
        'btnCancSelRimorchio
        '
        Me.btnCancSelRimorchio.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancSelRimorchio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancSelRimorchio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancSelRimorchio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancSelRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancSelRimorchio.ForeColor = System.Drawing.Color.Black
        Me.btnCancSelRimorchio.Image = My.Resources.Resources.w10_return_22px
        Me.btnCancSelRimorchio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancSelRimorchio.Location = New System.Drawing.Point(742, 93)
        Me.btnCancSelRimorchio.Name = "btnCancSelRimorchio"
        Me.btnCancSelRimorchio.Size = New System.Drawing.Size(96, 39)
        Me.btnCancSelRimorchio.TabIndex = 632
        Me.btnCancSelRimorchio.Text = "Annulla selezione"
        Me.btnCancSelRimorchio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancSelRimorchio.UseVisualStyleBackColor = False
        '
        'btnSelRimorchio
        '
        Me.btnSelRimorchio.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelRimorchio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelRimorchio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelRimorchio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelRimorchio.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelRimorchio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelRimorchio.Location = New System.Drawing.Point(627, 93)
        Me.btnSelRimorchio.Name = "btnSelRimorchio"
        Me.btnSelRimorchio.Size = New System.Drawing.Size(115, 39)
        Me.btnSelRimorchio.TabIndex = 631
        Me.btnSelRimorchio.Text = "Selez. Veicolo"
        Me.btnSelRimorchio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelRimorchio.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(14, 86)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 13)
        Me.Label24.TabIndex = 634
        Me.Label24.Text = "RIMORCHIO"
        '
        'txtRimorchio
        '
        Me.txtRimorchio.AcceptsReturn = True
        Me.txtRimorchio.BackColor = System.Drawing.Color.Azure
        Me.txtRimorchio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRimorchio.Location = New System.Drawing.Point(13, 102)
        Me.txtRimorchio.MaxLength = 30
        Me.txtRimorchio.Name = "txtRimorchio"
        Me.txtRimorchio.ReadOnly = True
        Me.txtRimorchio.Size = New System.Drawing.Size(387, 22)
        Me.txtRimorchio.TabIndex = 13
        '
        'txtTargaRimorchio
        '
        Me.txtTargaRimorchio.AcceptsReturn = True
        Me.txtTargaRimorchio.BackColor = System.Drawing.Color.Azure
        Me.txtTargaRimorchio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTargaRimorchio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTargaRimorchio.Location = New System.Drawing.Point(407, 102)
        Me.txtTargaRimorchio.MaxLength = 30
        Me.txtTargaRimorchio.Name = "txtTargaRimorchio"
        Me.txtTargaRimorchio.ReadOnly = True
        Me.txtTargaRimorchio.Size = New System.Drawing.Size(206, 22)
        Me.txtTargaRimorchio.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(402, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 633
        Me.Label25.Text = "TARGA"
        '
        'btnCancSelVeicolo
        '
        Me.btnCancSelVeicolo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancSelVeicolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancSelVeicolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancSelVeicolo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancSelVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancSelVeicolo.ForeColor = System.Drawing.Color.Black
        Me.btnCancSelVeicolo.Image = My.Resources.Resources.w10_return_22px
        Me.btnCancSelVeicolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancSelVeicolo.Location = New System.Drawing.Point(742, 35)
        Me.btnCancSelVeicolo.Name = "btnCancSelVeicolo"
        Me.btnCancSelVeicolo.Size = New System.Drawing.Size(96, 39)
        Me.btnCancSelVeicolo.TabIndex = 22
        Me.btnCancSelVeicolo.Text = "Annulla selezione"
        Me.btnCancSelVeicolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancSelVeicolo.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 17)
        Me.Label17.TabIndex = 628
        Me.Label17.Text = "Info Veicolo"
        '
        'btnSelVeicolo
        '
        Me.btnSelVeicolo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelVeicolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelVeicolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelVeicolo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelVeicolo.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelVeicolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelVeicolo.Location = New System.Drawing.Point(627, 35)
        Me.btnSelVeicolo.Name = "btnSelVeicolo"
        Me.btnSelVeicolo.Size = New System.Drawing.Size(115, 39)
        Me.btnSelVeicolo.TabIndex = 13
        Me.btnSelVeicolo.Text = "Selez. Veicolo"
        Me.btnSelVeicolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelVeicolo.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(260, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 15)
        Me.Label18.TabIndex = 207
        Me.Label18.Text = "ID Veicolo"
        Me.Label18.Visible = False
        '
        'txtIDVeicolo
        '
        Me.txtIDVeicolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDVeicolo.Location = New System.Drawing.Point(327, 19)
        Me.txtIDVeicolo.Name = "txtIDVeicolo"
        Me.txtIDVeicolo.ReadOnly = True
        Me.txtIDVeicolo.Size = New System.Drawing.Size(71, 22)
        Me.txtIDVeicolo.TabIndex = 203
        Me.txtIDVeicolo.TabStop = False
        Me.txtIDVeicolo.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 206
        Me.Label9.Text = "AUTOVEICOLO"
        '
        'txtTipoVeicolo
        '
        Me.txtTipoVeicolo.AcceptsReturn = True
        Me.txtTipoVeicolo.BackColor = System.Drawing.Color.Azure
        Me.txtTipoVeicolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipoVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoVeicolo.Location = New System.Drawing.Point(13, 44)
        Me.txtTipoVeicolo.MaxLength = 30
        Me.txtTipoVeicolo.Name = "txtTipoVeicolo"
        Me.txtTipoVeicolo.ReadOnly = True
        Me.txtTipoVeicolo.Size = New System.Drawing.Size(387, 22)
        Me.txtTipoVeicolo.TabIndex = 11
        '
        'txtTarga
        '
        Me.txtTarga.AcceptsReturn = True
        Me.txtTarga.BackColor = System.Drawing.Color.Azure
        Me.txtTarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarga.Location = New System.Drawing.Point(407, 44)
        Me.txtTarga.MaxLength = 30
        Me.txtTarga.Name = "txtTarga"
        Me.txtTarga.ReadOnly = True
        Me.txtTarga.Size = New System.Drawing.Size(206, 22)
        Me.txtTarga.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(402, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 204
        Me.Label11.Text = "TARGA"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.chkPagatoAutista)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.btnCancSelAutista)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.btnSelAutista)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtIDAutista)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtCognomeAutista)
        Me.Panel4.Controls.Add(Me.txtNomeAutista)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Location = New System.Drawing.Point(2, 451)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(859, 93)
        Me.Panel4.TabIndex = 734
        '
        'chkPagatoAutista
        '
        Me.chkPagatoAutista.AutoSize = True
        Me.chkPagatoAutista.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagatoAutista.Location = New System.Drawing.Point(638, 6)
        Me.chkPagatoAutista.Name = "chkPagatoAutista"
        Me.chkPagatoAutista.Size = New System.Drawing.Size(68, 21)
        Me.chkPagatoAutista.TabIndex = 1051
        Me.chkPagatoAutista.TabStop = False
        Me.chkPagatoAutista.Text = "Pagato"
        Me.chkPagatoAutista.UseVisualStyleBackColor = True
        Me.chkPagatoAutista.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.txtCompensoA)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.txtDaSaldareAutista)
        Me.Panel7.Controls.Add(Me.btnPagatoAutista)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.txtSaldatoAutista)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Location = New System.Drawing.Point(346, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(267, 84)
        Me.Panel7.TabIndex = 630
        '
        'txtCompensoA
        '
        Me.txtCompensoA.Location = New System.Drawing.Point(101, 5)
        Me.txtCompensoA.Name = "txtCompensoA"
        Me.txtCompensoA.Size = New System.Drawing.Size(92, 22)
        Me.txtCompensoA.TabIndex = 17
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(205, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(47, 13)
        Me.Label30.TabIndex = 1050
        Me.Label30.Text = "PAGATO"
        '
        'txtDaSaldareAutista
        '
        Me.txtDaSaldareAutista.Location = New System.Drawing.Point(101, 55)
        Me.txtDaSaldareAutista.Name = "txtDaSaldareAutista"
        Me.txtDaSaldareAutista.ReadOnly = True
        Me.txtDaSaldareAutista.Size = New System.Drawing.Size(92, 22)
        Me.txtDaSaldareAutista.TabIndex = 1043
        '
        'btnPagatoAutista
        '
        Me.btnPagatoAutista.BackColor = System.Drawing.Color.White
        Me.btnPagatoAutista.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnPagatoAutista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPagatoAutista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagatoAutista.Location = New System.Drawing.Point(208, 29)
        Me.btnPagatoAutista.Name = "btnPagatoAutista"
        Me.btnPagatoAutista.Size = New System.Drawing.Size(42, 39)
        Me.btnPagatoAutista.TabIndex = 1049
        Me.btnPagatoAutista.TabStop = False
        Me.btnPagatoAutista.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(14, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 1044
        Me.Label29.Text = "Tot. da Saldare"
        '
        'txtSaldatoAutista
        '
        Me.txtSaldatoAutista.Location = New System.Drawing.Point(101, 30)
        Me.txtSaldatoAutista.Name = "txtSaldatoAutista"
        Me.txtSaldatoAutista.Size = New System.Drawing.Size(92, 22)
        Me.txtSaldatoAutista.TabIndex = 18
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(35, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 1040
        Me.Label27.Text = "Compenso"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(26, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 13)
        Me.Label28.TabIndex = 1042
        Me.Label28.Text = "Tot. Saldato"
        '
        'btnCancSelAutista
        '
        Me.btnCancSelAutista.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancSelAutista.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancSelAutista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancSelAutista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancSelAutista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancSelAutista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancSelAutista.ForeColor = System.Drawing.Color.Black
        Me.btnCancSelAutista.Image = My.Resources.Resources.w10_return_22px
        Me.btnCancSelAutista.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancSelAutista.Location = New System.Drawing.Point(742, 35)
        Me.btnCancSelAutista.Name = "btnCancSelAutista"
        Me.btnCancSelAutista.Size = New System.Drawing.Size(96, 39)
        Me.btnCancSelAutista.TabIndex = 629
        Me.btnCancSelAutista.Text = "Annulla selezione"
        Me.btnCancSelAutista.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancSelAutista.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 17)
        Me.Label15.TabIndex = 627
        Me.Label15.Text = "Info Autista"
        '
        'btnSelAutista
        '
        Me.btnSelAutista.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSelAutista.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelAutista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelAutista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelAutista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelAutista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelAutista.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelAutista.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelAutista.Location = New System.Drawing.Point(627, 35)
        Me.btnSelAutista.Name = "btnSelAutista"
        Me.btnSelAutista.Size = New System.Drawing.Size(115, 39)
        Me.btnSelAutista.TabIndex = 16
        Me.btnSelAutista.Text = "Selez. Autista"
        Me.btnSelAutista.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelAutista.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(718, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 15)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "ID Autista"
        Me.Label12.Visible = False
        '
        'txtIDAutista
        '
        Me.txtIDAutista.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtIDAutista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDAutista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAutista.Location = New System.Drawing.Point(783, 3)
        Me.txtIDAutista.Name = "txtIDAutista"
        Me.txtIDAutista.ReadOnly = True
        Me.txtIDAutista.Size = New System.Drawing.Size(71, 22)
        Me.txtIDAutista.TabIndex = 203
        Me.txtIDAutista.TabStop = False
        Me.txtIDAutista.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "Cognome"
        '
        'txtCognomeAutista
        '
        Me.txtCognomeAutista.AcceptsReturn = True
        Me.txtCognomeAutista.BackColor = System.Drawing.Color.Azure
        Me.txtCognomeAutista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCognomeAutista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCognomeAutista.Location = New System.Drawing.Point(13, 44)
        Me.txtCognomeAutista.MaxLength = 30
        Me.txtCognomeAutista.Name = "txtCognomeAutista"
        Me.txtCognomeAutista.ReadOnly = True
        Me.txtCognomeAutista.Size = New System.Drawing.Size(163, 22)
        Me.txtCognomeAutista.TabIndex = 15
        '
        'txtNomeAutista
        '
        Me.txtNomeAutista.AcceptsReturn = True
        Me.txtNomeAutista.BackColor = System.Drawing.Color.Azure
        Me.txtNomeAutista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeAutista.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAutista.Location = New System.Drawing.Point(182, 44)
        Me.txtNomeAutista.MaxLength = 30
        Me.txtNomeAutista.Name = "txtNomeAutista"
        Me.txtNomeAutista.ReadOnly = True
        Me.txtNomeAutista.Size = New System.Drawing.Size(154, 22)
        Me.txtNomeAutista.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(183, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 204
        Me.Label14.Text = "Nome"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnCancSelezVettore)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.btnSelVettore)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.txtIDVettore)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.txtNomeVettore)
        Me.Panel5.Location = New System.Drawing.Point(2, 548)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(859, 78)
        Me.Panel5.TabIndex = 735
        '
        'btnCancSelezVettore
        '
        Me.btnCancSelezVettore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancSelezVettore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancSelezVettore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancSelezVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancSelezVettore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancSelezVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancSelezVettore.ForeColor = System.Drawing.Color.Black
        Me.btnCancSelezVettore.Image = My.Resources.Resources.w10_return_22px
        Me.btnCancSelezVettore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancSelezVettore.Location = New System.Drawing.Point(742, 32)
        Me.btnCancSelezVettore.Name = "btnCancSelezVettore"
        Me.btnCancSelezVettore.Size = New System.Drawing.Size(96, 39)
        Me.btnCancSelezVettore.TabIndex = 630
        Me.btnCancSelezVettore.Text = "Annulla selezione"
        Me.btnCancSelezVettore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancSelezVettore.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 17)
        Me.Label19.TabIndex = 627
        Me.Label19.Text = "Info Vettore"
        '
        'btnSelVettore
        '
        Me.btnSelVettore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelVettore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelVettore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelVettore.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelVettore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelVettore.Location = New System.Drawing.Point(627, 32)
        Me.btnSelVettore.Name = "btnSelVettore"
        Me.btnSelVettore.Size = New System.Drawing.Size(115, 39)
        Me.btnSelVettore.TabIndex = 18
        Me.btnSelVettore.Text = "Selez. Vettore"
        Me.btnSelVettore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelVettore.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(716, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 15)
        Me.Label20.TabIndex = 207
        Me.Label20.Text = "ID Vettore"
        Me.Label20.Visible = False
        '
        'txtIDVettore
        '
        Me.txtIDVettore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDVettore.Location = New System.Drawing.Point(783, 2)
        Me.txtIDVettore.Name = "txtIDVettore"
        Me.txtIDVettore.ReadOnly = True
        Me.txtIDVettore.Size = New System.Drawing.Size(71, 22)
        Me.txtIDVettore.TabIndex = 203
        Me.txtIDVettore.TabStop = False
        Me.txtIDVettore.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(14, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 206
        Me.Label21.Text = "Denominazione"
        '
        'txtNomeVettore
        '
        Me.txtNomeVettore.AcceptsReturn = True
        Me.txtNomeVettore.BackColor = System.Drawing.Color.Azure
        Me.txtNomeVettore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeVettore.Location = New System.Drawing.Point(13, 41)
        Me.txtNomeVettore.MaxLength = 30
        Me.txtNomeVettore.Name = "txtNomeVettore"
        Me.txtNomeVettore.ReadOnly = True
        Me.txtNomeVettore.Size = New System.Drawing.Size(584, 22)
        Me.txtNomeVettore.TabIndex = 19
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnNuovaSpedizione)
        Me.Panel6.Controls.Add(Me.btnDel)
        Me.Panel6.Controls.Add(Me.btnEsci)
        Me.Panel6.Controls.Add(Me.btnSalva)
        Me.Panel6.Location = New System.Drawing.Point(2, 630)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(860, 46)
        Me.Panel6.TabIndex = 743
        '
        'btnNuovaSpedizione
        '
        Me.btnNuovaSpedizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovaSpedizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovaSpedizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovaSpedizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaSpedizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovaSpedizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovaSpedizione.ForeColor = System.Drawing.Color.Black
        Me.btnNuovaSpedizione.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovaSpedizione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovaSpedizione.Location = New System.Drawing.Point(401, 2)
        Me.btnNuovaSpedizione.Name = "btnNuovaSpedizione"
        Me.btnNuovaSpedizione.Size = New System.Drawing.Size(108, 40)
        Me.btnNuovaSpedizione.TabIndex = 742
        Me.btnNuovaSpedizione.TabStop = False
        Me.btnNuovaSpedizione.Text = "Reg. Nuova spedizione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnNuovaSpedizione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovaSpedizione.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_trash_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(619, 2)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(120, 40)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(739, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 21
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.ForeColor = System.Drawing.Color.Black
        Me.btnSalva.Image = My.Resources.Resources.w10_save_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(509, 2)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(110, 40)
        Me.btnSalva.TabIndex = 19
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'frmNuovaSpedizione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(864, 681)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuovaSpedizione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Spedizione"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtNumViaggio As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents dteDataPartenza As DateTimePicker
    Friend WithEvents Label16 As Label
    Friend WithEvents txtDataPartenza As MaskedTextBox
    Friend WithEvents dteDataArrivo As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents txtDataArrivo As MaskedTextBox
    Friend WithEvents txtDestinazione As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLuogoPartenza As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAcconto As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtTariffaApplicata As TextBox
    Friend WithEvents txtNote As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPadroncino As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents chkPagato As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents txtIDVeicolo As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTipoVeicolo As TextBox
    Friend WithEvents txtTarga As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents btnSelVeicolo As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents btnSelAutista As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents txtIDAutista As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtCognomeAutista As TextBox
    Friend WithEvents txtNomeAutista As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label19 As Label
    Friend WithEvents btnSelVettore As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtIDVettore As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtNomeVettore As TextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnSalva As Button
    Private WithEvents btnPagato As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtId As TextBox
    Friend WithEvents lnkDataArrivoOggi As LinkLabel
    Friend WithEvents lnkDataPartenzaOggi As LinkLabel
    Friend WithEvents btnCancSelVeicolo As Button
    Friend WithEvents btnCancSelAutista As Button
    Friend WithEvents btnCancSelezVettore As Button
    Friend WithEvents btnNuovaSpedizione As Button
    Friend WithEvents btnCancSelRimorchio As Button
    Friend WithEvents btnSelRimorchio As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents txtRimorchio As TextBox
    Friend WithEvents txtTargaRimorchio As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtIDRimorchio As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents txtDaSaldare As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents chkPagatoAutista As CheckBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label30 As Label
    Friend WithEvents txtDaSaldareAutista As TextBox
    Private WithEvents btnPagatoAutista As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents txtSaldatoAutista As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtCompensoA As TextBox
End Class
