<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Giroconto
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Giroconto))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbPagamento = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescOperazione = New System.Windows.Forms.TextBox()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMessaggioModifica = New System.Windows.Forms.Label()
        Me.txtIDPagamento = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanBancaPrelevamento = New System.Windows.Forms.Panel()
        Me.panBanca_Prelievo = New System.Windows.Forms.Panel()
        Me.cmbBancaPrelievo = New System.Windows.Forms.ComboBox()
        Me.btnBancaPrelievo = New System.Windows.Forms.Button()
        Me.lblbancadaprelevare = New System.Windows.Forms.Label()
        Me.txtIDBancaPrelievo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbTipoGiroconto = New System.Windows.Forms.ComboBox()
        Me.txtIDBancaVersamento = New System.Windows.Forms.TextBox()
        Me.cmbBancaVersamento = New System.Windows.Forms.ComboBox()
        Me.btnBancaVersamento = New System.Windows.Forms.Button()
        Me.panTipologiaConto = New System.Windows.Forms.Panel()
        Me.btnPagamento = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanBancaDestinazione = New System.Windows.Forms.Panel()
        Me.txtIDConto2 = New System.Windows.Forms.TextBox()
        Me.panBanca_Versamento = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti2 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescrizione2 = New System.Windows.Forms.TextBox()
        Me.btnApriElenco2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panAggInDoc = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.PanBancaPrelevamento.SuspendLayout()
        Me.panBanca_Prelievo.SuspendLayout()
        Me.panTipologiaConto.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanBancaDestinazione.SuspendLayout()
        Me.panBanca_Versamento.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panAggInDoc.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(416, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 497
        Me.Label5.Text = "IDPrimaNota"
        Me.Label5.Visible = False
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(413, 32)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(70, 22)
        Me.txtID.TabIndex = 496
        Me.txtID.TabStop = False
        Me.txtID.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(212, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 13)
        Me.Label33.TabIndex = 494
        Me.Label33.Text = "Modalità di pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(214, 26)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(398, 21)
        Me.cmbPagamento.TabIndex = 7
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 485
        Me.Label1.Text = "Descrizione Operazione:"
        '
        'txtDescOperazione
        '
        Me.txtDescOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescOperazione.Location = New System.Drawing.Point(8, 72)
        Me.txtDescOperazione.Multiline = True
        Me.txtDescOperazione.Name = "txtDescOperazione"
        Me.txtDescOperazione.Size = New System.Drawing.Size(640, 74)
        Me.txtDescOperazione.TabIndex = 5
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(7, 28)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(126, 25)
        Me.dteDataOperazione.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 482
        Me.Label2.Text = "Data Operazione:"
        '
        'lblMessaggioModifica
        '
        Me.lblMessaggioModifica.AutoSize = True
        Me.lblMessaggioModifica.BackColor = System.Drawing.SystemColors.Info
        Me.lblMessaggioModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggioModifica.Location = New System.Drawing.Point(5, 62)
        Me.lblMessaggioModifica.Name = "lblMessaggioModifica"
        Me.lblMessaggioModifica.Size = New System.Drawing.Size(433, 26)
        Me.lblMessaggioModifica.TabIndex = 515
        Me.lblMessaggioModifica.Text = "Per modificare un movimento di Giroconto, è necessario cancellare i due movimenti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "creati e poi RICREARE un n" &
    "uovo movimento."
        Me.lblMessaggioModifica.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDPagamento
        '
        Me.txtIDPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDPagamento.Location = New System.Drawing.Point(506, 32)
        Me.txtIDPagamento.Name = "txtIDPagamento"
        Me.txtIDPagamento.Size = New System.Drawing.Size(70, 22)
        Me.txtIDPagamento.TabIndex = 513
        Me.txtIDPagamento.TabStop = False
        Me.txtIDPagamento.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(509, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 514
        Me.Label4.Text = "IDPagamento"
        Me.Label4.Visible = False
        '
        'PanBancaPrelevamento
        '
        Me.PanBancaPrelevamento.BackColor = System.Drawing.Color.GhostWhite
        Me.PanBancaPrelevamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBancaPrelevamento.Controls.Add(Me.panBanca_Prelievo)
        Me.PanBancaPrelevamento.Controls.Add(Me.Label10)
        Me.PanBancaPrelevamento.Controls.Add(Me.txtIDConto)
        Me.PanBancaPrelevamento.Controls.Add(Me.btnApriDlgConti)
        Me.PanBancaPrelevamento.Controls.Add(Me.Label22)
        Me.PanBancaPrelevamento.Controls.Add(Me.btnApriElenco)
        Me.PanBancaPrelevamento.Controls.Add(Me.txtDescrizione)
        Me.PanBancaPrelevamento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanBancaPrelevamento.ForeColor = System.Drawing.Color.Black
        Me.PanBancaPrelevamento.Location = New System.Drawing.Point(6, 266)
        Me.PanBancaPrelevamento.Name = "PanBancaPrelevamento"
        Me.PanBancaPrelevamento.Size = New System.Drawing.Size(690, 95)
        Me.PanBancaPrelevamento.TabIndex = 8
        Me.PanBancaPrelevamento.TabStop = True
        '
        'panBanca_Prelievo
        '
        Me.panBanca_Prelievo.Controls.Add(Me.cmbBancaPrelievo)
        Me.panBanca_Prelievo.Controls.Add(Me.btnBancaPrelievo)
        Me.panBanca_Prelievo.Controls.Add(Me.lblbancadaprelevare)
        Me.panBanca_Prelievo.Controls.Add(Me.txtIDBancaPrelievo)
        Me.panBanca_Prelievo.Location = New System.Drawing.Point(6, 25)
        Me.panBanca_Prelievo.Name = "panBanca_Prelievo"
        Me.panBanca_Prelievo.Size = New System.Drawing.Size(281, 58)
        Me.panBanca_Prelievo.TabIndex = 726
        '
        'cmbBancaPrelievo
        '
        Me.cmbBancaPrelievo.BackColor = System.Drawing.Color.Lavender
        Me.cmbBancaPrelievo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbBancaPrelievo.DisplayMember = "descrizione"
        Me.cmbBancaPrelievo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBancaPrelievo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBancaPrelievo.FormattingEnabled = True
        Me.cmbBancaPrelievo.Location = New System.Drawing.Point(3, 28)
        Me.cmbBancaPrelievo.Name = "cmbBancaPrelievo"
        Me.cmbBancaPrelievo.Size = New System.Drawing.Size(234, 21)
        Me.cmbBancaPrelievo.TabIndex = 9
        Me.cmbBancaPrelievo.ValueMember = "IDModPagamento"
        '
        'btnBancaPrelievo
        '
        Me.btnBancaPrelievo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBancaPrelievo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBancaPrelievo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBancaPrelievo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBancaPrelievo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBancaPrelievo.Image = My.Resources.Resources.w10_search_25px
        Me.btnBancaPrelievo.Location = New System.Drawing.Point(243, 23)
        Me.btnBancaPrelievo.Name = "btnBancaPrelievo"
        Me.btnBancaPrelievo.Size = New System.Drawing.Size(32, 30)
        Me.btnBancaPrelievo.TabIndex = 10
        Me.btnBancaPrelievo.UseVisualStyleBackColor = False
        '
        'lblbancadaprelevare
        '
        Me.lblbancadaprelevare.AutoSize = True
        Me.lblbancadaprelevare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbancadaprelevare.Location = New System.Drawing.Point(3, 11)
        Me.lblbancadaprelevare.Name = "lblbancadaprelevare"
        Me.lblbancadaprelevare.Size = New System.Drawing.Size(37, 13)
        Me.lblbancadaprelevare.TabIndex = 649
        Me.lblbancadaprelevare.Text = "Banca"
        '
        'txtIDBancaPrelievo
        '
        Me.txtIDBancaPrelievo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaPrelievo.Location = New System.Drawing.Point(163, 5)
        Me.txtIDBancaPrelievo.Name = "txtIDBancaPrelievo"
        Me.txtIDBancaPrelievo.Size = New System.Drawing.Size(51, 22)
        Me.txtIDBancaPrelievo.TabIndex = 652
        Me.txtIDBancaPrelievo.TabStop = False
        Me.txtIDBancaPrelievo.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(3, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 17)
        Me.Label10.TabIndex = 653
        Me.Label10.Text = "Registrazione Conto di Uscita"
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(627, 25)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(53, 25)
        Me.txtIDConto.TabIndex = 1018
        Me.txtIDConto.Visible = False
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(627, 53)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 1017
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(307, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 1014
        Me.Label22.Text = "Descrizione"
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = CType(resources.GetObject("btnApriElenco.Image"), System.Drawing.Image)
        Me.btnApriElenco.Location = New System.Drawing.Point(648, 49)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 1016
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(300, 53)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(346, 22)
        Me.txtDescrizione.TabIndex = 1015
        '
        'txtImporto
        '
        Me.txtImporto.BackColor = System.Drawing.SystemColors.Window
        Me.txtImporto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto.ForeColor = System.Drawing.Color.Black
        Me.txtImporto.Location = New System.Drawing.Point(148, 28)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(187, 25)
        Me.txtImporto.TabIndex = 15
        Me.txtImporto.Text = "0,00"
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(149, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 542
        Me.Label8.Text = "Importo € (iva incl.)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 13)
        Me.Label7.TabIndex = 537
        Me.Label7.Text = "Selezionare Tipo Movimento"
        '
        'cmbTipoGiroconto
        '
        Me.cmbTipoGiroconto.BackColor = System.Drawing.Color.Lavender
        Me.cmbTipoGiroconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoGiroconto.DisplayMember = "descrizione"
        Me.cmbTipoGiroconto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoGiroconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoGiroconto.FormattingEnabled = True
        Me.cmbTipoGiroconto.Items.AddRange(New Object() {"Cassa / Banca", "Banca / Banca", "Banca / Cassa"})
        Me.cmbTipoGiroconto.Location = New System.Drawing.Point(7, 26)
        Me.cmbTipoGiroconto.Name = "cmbTipoGiroconto"
        Me.cmbTipoGiroconto.Size = New System.Drawing.Size(190, 21)
        Me.cmbTipoGiroconto.TabIndex = 6
        '
        'txtIDBancaVersamento
        '
        Me.txtIDBancaVersamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaVersamento.Location = New System.Drawing.Point(157, 4)
        Me.txtIDBancaVersamento.Name = "txtIDBancaVersamento"
        Me.txtIDBancaVersamento.Size = New System.Drawing.Size(51, 22)
        Me.txtIDBancaVersamento.TabIndex = 652
        Me.txtIDBancaVersamento.TabStop = False
        Me.txtIDBancaVersamento.Visible = False
        '
        'cmbBancaVersamento
        '
        Me.cmbBancaVersamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbBancaVersamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbBancaVersamento.DisplayMember = "descrizione"
        Me.cmbBancaVersamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBancaVersamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBancaVersamento.FormattingEnabled = True
        Me.cmbBancaVersamento.Location = New System.Drawing.Point(3, 28)
        Me.cmbBancaVersamento.Name = "cmbBancaVersamento"
        Me.cmbBancaVersamento.Size = New System.Drawing.Size(234, 21)
        Me.cmbBancaVersamento.TabIndex = 12
        Me.cmbBancaVersamento.ValueMember = "IDModPagamento"
        '
        'btnBancaVersamento
        '
        Me.btnBancaVersamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBancaVersamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBancaVersamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBancaVersamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBancaVersamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBancaVersamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnBancaVersamento.Location = New System.Drawing.Point(242, 23)
        Me.btnBancaVersamento.Name = "btnBancaVersamento"
        Me.btnBancaVersamento.Size = New System.Drawing.Size(32, 30)
        Me.btnBancaVersamento.TabIndex = 13
        Me.btnBancaVersamento.UseVisualStyleBackColor = False
        '
        'panTipologiaConto
        '
        Me.panTipologiaConto.BackColor = System.Drawing.SystemColors.Control
        Me.panTipologiaConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTipologiaConto.Controls.Add(Me.btnPagamento)
        Me.panTipologiaConto.Controls.Add(Me.Label1)
        Me.panTipologiaConto.Controls.Add(Me.cmbPagamento)
        Me.panTipologiaConto.Controls.Add(Me.Label33)
        Me.panTipologiaConto.Controls.Add(Me.txtDescOperazione)
        Me.panTipologiaConto.Controls.Add(Me.cmbTipoGiroconto)
        Me.panTipologiaConto.Controls.Add(Me.Label7)
        Me.panTipologiaConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panTipologiaConto.Location = New System.Drawing.Point(6, 111)
        Me.panTipologiaConto.Name = "panTipologiaConto"
        Me.panTipologiaConto.Size = New System.Drawing.Size(690, 149)
        Me.panTipologiaConto.TabIndex = 551
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(618, 21)
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.Size = New System.Drawing.Size(30, 30)
        Me.btnPagamento.TabIndex = 726
        Me.btnPagamento.TabStop = False
        Me.btnPagamento.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMessaggioModifica)
        Me.Panel1.Controls.Add(Me.txtIDPagamento)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.dteDataOperazione)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtImporto)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 99)
        Me.Panel1.TabIndex = 552
        '
        'PanBancaDestinazione
        '
        Me.PanBancaDestinazione.BackColor = System.Drawing.Color.GhostWhite
        Me.PanBancaDestinazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBancaDestinazione.Controls.Add(Me.txtIDConto2)
        Me.PanBancaDestinazione.Controls.Add(Me.panBanca_Versamento)
        Me.PanBancaDestinazione.Controls.Add(Me.btnApriDlgConti2)
        Me.PanBancaDestinazione.Controls.Add(Me.Label17)
        Me.PanBancaDestinazione.Controls.Add(Me.Label3)
        Me.PanBancaDestinazione.Controls.Add(Me.txtDescrizione2)
        Me.PanBancaDestinazione.Controls.Add(Me.btnApriElenco2)
        Me.PanBancaDestinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanBancaDestinazione.ForeColor = System.Drawing.Color.Black
        Me.PanBancaDestinazione.Location = New System.Drawing.Point(6, 367)
        Me.PanBancaDestinazione.Name = "PanBancaDestinazione"
        Me.PanBancaDestinazione.Size = New System.Drawing.Size(690, 95)
        Me.PanBancaDestinazione.TabIndex = 654
        Me.PanBancaDestinazione.TabStop = True
        '
        'txtIDConto2
        '
        Me.txtIDConto2.Location = New System.Drawing.Point(627, 27)
        Me.txtIDConto2.Name = "txtIDConto2"
        Me.txtIDConto2.Size = New System.Drawing.Size(53, 22)
        Me.txtIDConto2.TabIndex = 1023
        Me.txtIDConto2.Visible = False
        '
        'panBanca_Versamento
        '
        Me.panBanca_Versamento.Controls.Add(Me.cmbBancaVersamento)
        Me.panBanca_Versamento.Controls.Add(Me.txtIDBancaVersamento)
        Me.panBanca_Versamento.Controls.Add(Me.btnBancaVersamento)
        Me.panBanca_Versamento.Controls.Add(Me.Label20)
        Me.panBanca_Versamento.Location = New System.Drawing.Point(7, 28)
        Me.panBanca_Versamento.Name = "panBanca_Versamento"
        Me.panBanca_Versamento.Size = New System.Drawing.Size(281, 58)
        Me.panBanca_Versamento.TabIndex = 727
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 13)
        Me.Label20.TabIndex = 649
        Me.Label20.Text = "Banca"
        '
        'btnApriDlgConti2
        '
        Me.btnApriDlgConti2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti2.Location = New System.Drawing.Point(627, 55)
        Me.btnApriDlgConti2.Name = "btnApriDlgConti2"
        Me.btnApriDlgConti2.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti2.TabIndex = 1022
        Me.btnApriDlgConti2.Text = "v"
        Me.btnApriDlgConti2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(7, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(193, 17)
        Me.Label17.TabIndex = 653
        Me.Label17.Text = "Registrazione Conto in Entrata"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(307, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 1019
        Me.Label3.Text = "Descrizione"
        '
        'txtDescrizione2
        '
        Me.txtDescrizione2.BackColor = System.Drawing.Color.White
        Me.txtDescrizione2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione2.Location = New System.Drawing.Point(300, 55)
        Me.txtDescrizione2.Name = "txtDescrizione2"
        Me.txtDescrizione2.ReadOnly = True
        Me.txtDescrizione2.Size = New System.Drawing.Size(346, 22)
        Me.txtDescrizione2.TabIndex = 1020
        '
        'btnApriElenco2
        '
        Me.btnApriElenco2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco2.Image = CType(resources.GetObject("btnApriElenco2.Image"), System.Drawing.Image)
        Me.btnApriElenco2.Location = New System.Drawing.Point(648, 51)
        Me.btnApriElenco2.Name = "btnApriElenco2"
        Me.btnApriElenco2.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco2.TabIndex = 1021
        Me.btnApriElenco2.TabStop = False
        Me.btnApriElenco2.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.panAggInDoc)
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Location = New System.Drawing.Point(7, 468)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(690, 44)
        Me.Panel2.TabIndex = 725
        '
        'panAggInDoc
        '
        Me.panAggInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panAggInDoc.Controls.Add(Me.btnConferma)
        Me.panAggInDoc.Location = New System.Drawing.Point(4, 3)
        Me.panAggInDoc.Name = "panAggInDoc"
        Me.panAggInDoc.Size = New System.Drawing.Size(117, 39)
        Me.panAggInDoc.TabIndex = 4
        '
        'btnConferma
        '
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checked_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(6, 1)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(100, 36)
        Me.btnConferma.TabIndex = 470
        Me.btnConferma.Text = "Scegli"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(584, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(100, 36)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'Giroconto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(702, 516)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanBancaDestinazione)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panTipologiaConto)
        Me.Controls.Add(Me.PanBancaPrelevamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Giroconto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giroconto"
        Me.PanBancaPrelevamento.ResumeLayout(False)
        Me.PanBancaPrelevamento.PerformLayout()
        Me.panBanca_Prelievo.ResumeLayout(False)
        Me.panBanca_Prelievo.PerformLayout()
        Me.panTipologiaConto.ResumeLayout(False)
        Me.panTipologiaConto.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanBancaDestinazione.ResumeLayout(False)
        Me.PanBancaDestinazione.PerformLayout()
        Me.panBanca_Versamento.ResumeLayout(False)
        Me.panBanca_Versamento.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.panAggInDoc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents txtID As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents cmbPagamento As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescOperazione As TextBox
    Friend WithEvents dteDataOperazione As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents txtIDPagamento As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbTipoGiroconto As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtIDBancaPrelievo As TextBox
    Friend WithEvents btnBancaPrelievo As Button
    Friend WithEvents lblbancadaprelevare As Label
    Friend WithEvents cmbBancaPrelievo As ComboBox
    Friend WithEvents PanBancaPrelevamento As Panel
    Friend WithEvents txtIDBancaVersamento As TextBox
    Friend WithEvents cmbBancaVersamento As ComboBox
    Friend WithEvents btnBancaVersamento As Button
    Friend WithEvents lblMessaggioModifica As Label
    Friend WithEvents panTipologiaConto As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents PanBancaDestinazione As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents panAggInDoc As Panel
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents btnPagamento As Button
    Friend WithEvents panBanca_Prelievo As Panel
    Friend WithEvents panBanca_Versamento As Panel
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents btnApriDlgConti As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents btnApriElenco As Button
    Friend WithEvents txtIDConto2 As TextBox
    Friend WithEvents btnApriDlgConti2 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtDescrizione2 As TextBox
    Friend WithEvents btnApriElenco2 As Button
End Class
