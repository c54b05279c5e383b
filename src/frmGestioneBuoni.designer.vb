<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGestioneBuoni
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestioneBuoni))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.LinkCancBarcode = New System.Windows.Forms.LinkLabel()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnUpdateSaldo = New System.Windows.Forms.Button()
        Me.btnRefreshDoc = New System.Windows.Forms.Button()
        Me.btnStampaElenco = New System.Windows.Forms.Button()
        Me.btnCreaBarcode = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.PanelDocumentiCorrelati = New System.Windows.Forms.Panel()
        Me.LBL_PanDocumentiCorrelati = New System.Windows.Forms.Label()
        Me.PanelElenco = New System.Windows.Forms.Panel()
        Me.LBL_PanElenco = New System.Windows.Forms.Label()
        Me.PanelBTnPanel = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TabPageDocumentiCorrelati = New System.Windows.Forms.TabPage()
        Me.dgElencoDocumentiBuoni = New System.Windows.Forms.DataGridView()
        Me.colDescrDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TabElencoBuoni = New System.Windows.Forms.TabControl()
        Me.TabPageElencoBuoni = New System.Windows.Forms.TabPage()
        Me.dgElencoBuoni = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDBuonoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDAnagraficaDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDdoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBarcodeDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNominativoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataRegistrazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataScadenzaBuono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleCreditoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotaleResiduoIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCalcTotResiduo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelDocumentiCorrelati.SuspendLayout()
        Me.PanelElenco.SuspendLayout()
        Me.TabPageDocumentiCorrelati.SuspendLayout()
        CType(Me.dgElencoDocumentiBuoni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabElencoBuoni.SuspendLayout()
        Me.TabPageElencoBuoni.SuspendLayout()
        CType(Me.dgElencoBuoni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(304, 580)
        Me.Panel1.TabIndex = 937
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.LinkCancBarcode)
        Me.GroupBox1.Controls.Add(Me.txtIDAnagr)
        Me.GroupBox1.Controls.Add(Me.txtCercaXNominativo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtBarcode)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.GroupBox1.Controls.Add(Me.btnClienti)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 155)
        Me.GroupBox1.TabIndex = 759
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtra buono"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(230, 119)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 755
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(13, 64)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(264, 15)
        Me.Label101.TabIndex = 910
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkCancBarcode
        '
        Me.LinkCancBarcode.AutoSize = True
        Me.LinkCancBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCancBarcode.LinkColor = System.Drawing.Color.Blue
        Me.LinkCancBarcode.Location = New System.Drawing.Point(197, 26)
        Me.LinkCancBarcode.Name = "LinkCancBarcode"
        Me.LinkCancBarcode.Size = New System.Drawing.Size(80, 13)
        Me.LinkCancBarcode.TabIndex = 760
        Me.LinkCancBarcode.TabStop = True
        Me.LinkCancBarcode.Text = "Cancella Filtro"
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(100, 94)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 754
        Me.txtIDAnagr.Visible = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(13, 119)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(236, 22)
        Me.txtCercaXNominativo.TabIndex = 756
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(13, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "Nominativo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBarcode.Location = New System.Drawing.Point(13, 42)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(264, 22)
        Me.txtBarcode.TabIndex = 88
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(13, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Codice a Barre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(169, 103)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(80, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 758
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Cancella Filtro"
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(252, 115)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 757
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnUpdateSaldo)
        Me.Panel2.Controls.Add(Me.btnRefreshDoc)
        Me.Panel2.Controls.Add(Me.btnStampaElenco)
        Me.Panel2.Controls.Add(Me.btnCreaBarcode)
        Me.Panel2.Controls.Add(Me.btnNuovo)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Location = New System.Drawing.Point(310, 540)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(934, 44)
        Me.Panel2.TabIndex = 938
        '
        'btnUpdateSaldo
        '
        Me.btnUpdateSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSaldo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUpdateSaldo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdateSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateSaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateSaldo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateSaldo.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateSaldo.Image = My.Resources.Resources.w10_refresh_32px
        Me.btnUpdateSaldo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateSaldo.Location = New System.Drawing.Point(403, 4)
        Me.btnUpdateSaldo.Name = "btnUpdateSaldo"
        Me.btnUpdateSaldo.Size = New System.Drawing.Size(128, 36)
        Me.btnUpdateSaldo.TabIndex = 10
        Me.btnUpdateSaldo.Text = "Aggiorna saldo residuo"
        Me.btnUpdateSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdateSaldo.UseVisualStyleBackColor = False
        '
        'btnRefreshDoc
        '
        Me.btnRefreshDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRefreshDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshDoc.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshDoc.Image = My.Resources.Resources.w10_webservice_32px
        Me.btnRefreshDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshDoc.Location = New System.Drawing.Point(7, 3)
        Me.btnRefreshDoc.Name = "btnRefreshDoc"
        Me.btnRefreshDoc.Size = New System.Drawing.Size(111, 36)
        Me.btnRefreshDoc.TabIndex = 8
        Me.btnRefreshDoc.Text = "Aggiorna Documenti"
        Me.btnRefreshDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshDoc.UseVisualStyleBackColor = False
        Me.btnRefreshDoc.Visible = False
        '
        'btnStampaElenco
        '
        Me.btnStampaElenco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampaElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaElenco.ForeColor = System.Drawing.Color.Black
        Me.btnStampaElenco.Image = My.Resources.Resources.w10_print_32px
        Me.btnStampaElenco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaElenco.Location = New System.Drawing.Point(531, 4)
        Me.btnStampaElenco.Name = "btnStampaElenco"
        Me.btnStampaElenco.Size = New System.Drawing.Size(100, 36)
        Me.btnStampaElenco.TabIndex = 7
        Me.btnStampaElenco.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "elenco"
        Me.btnStampaElenco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaElenco.UseVisualStyleBackColor = False
        '
        'btnCreaBarcode
        '
        Me.btnCreaBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreaBarcode.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCreaBarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreaBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreaBarcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreaBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaBarcode.ForeColor = System.Drawing.Color.Black
        Me.btnCreaBarcode.Image = My.Resources.Resources.w10_barcode_32px
        Me.btnCreaBarcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreaBarcode.Location = New System.Drawing.Point(631, 4)
        Me.btnCreaBarcode.Name = "btnCreaBarcode"
        Me.btnCreaBarcode.Size = New System.Drawing.Size(100, 36)
        Me.btnCreaBarcode.TabIndex = 6
        Me.btnCreaBarcode.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Barcode"
        Me.btnCreaBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreaBarcode.UseVisualStyleBackColor = False
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_new_tickets_32_whitepx
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(731, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 1
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnEsci.Location = New System.Drawing.Point(831, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'PanelDocumentiCorrelati
        '
        Me.PanelDocumentiCorrelati.Controls.Add(Me.LBL_PanDocumentiCorrelati)
        Me.PanelDocumentiCorrelati.Location = New System.Drawing.Point(673, 4)
        Me.PanelDocumentiCorrelati.Name = "PanelDocumentiCorrelati"
        Me.PanelDocumentiCorrelati.Size = New System.Drawing.Size(134, 23)
        Me.PanelDocumentiCorrelati.TabIndex = 942
        '
        'LBL_PanDocumentiCorrelati
        '
        Me.LBL_PanDocumentiCorrelati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBL_PanDocumentiCorrelati.AutoSize = True
        Me.LBL_PanDocumentiCorrelati.BackColor = System.Drawing.Color.White
        Me.LBL_PanDocumentiCorrelati.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LBL_PanDocumentiCorrelati.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.LBL_PanDocumentiCorrelati.Location = New System.Drawing.Point(1, 3)
        Me.LBL_PanDocumentiCorrelati.Name = "LBL_PanDocumentiCorrelati"
        Me.LBL_PanDocumentiCorrelati.Size = New System.Drawing.Size(132, 17)
        Me.LBL_PanDocumentiCorrelati.TabIndex = 1
        Me.LBL_PanDocumentiCorrelati.Text = "Documenti Correlati"
        '
        'PanelElenco
        '
        Me.PanelElenco.Controls.Add(Me.LBL_PanElenco)
        Me.PanelElenco.Location = New System.Drawing.Point(538, 4)
        Me.PanelElenco.Name = "PanelElenco"
        Me.PanelElenco.Size = New System.Drawing.Size(134, 23)
        Me.PanelElenco.TabIndex = 941
        '
        'LBL_PanElenco
        '
        Me.LBL_PanElenco.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBL_PanElenco.AutoSize = True
        Me.LBL_PanElenco.BackColor = System.Drawing.Color.White
        Me.LBL_PanElenco.Font = New System.Drawing.Font("Segoe UI", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LBL_PanElenco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.LBL_PanElenco.Location = New System.Drawing.Point(24, 3)
        Me.LBL_PanElenco.Name = "LBL_PanElenco"
        Me.LBL_PanElenco.Size = New System.Drawing.Size(86, 17)
        Me.LBL_PanElenco.TabIndex = 1
        Me.LBL_PanElenco.Text = "Elenco Buoni"
        '
        'PanelBTnPanel
        '
        Me.PanelBTnPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PanelBTnPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PanelBTnPanel.Location = New System.Drawing.Point(538, 27)
        Me.PanelBTnPanel.Name = "PanelBTnPanel"
        Me.PanelBTnPanel.Size = New System.Drawing.Size(134, 5)
        Me.PanelBTnPanel.TabIndex = 940
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Location = New System.Drawing.Point(538, 24)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(269, 10)
        Me.Panel8.TabIndex = 939
        '
        'TabPageDocumentiCorrelati
        '
        Me.TabPageDocumentiCorrelati.Controls.Add(Me.dgElencoDocumentiBuoni)
        Me.TabPageDocumentiCorrelati.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocumentiCorrelati.Name = "TabPageDocumentiCorrelati"
        Me.TabPageDocumentiCorrelati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDocumentiCorrelati.Size = New System.Drawing.Size(926, 468)
        Me.TabPageDocumentiCorrelati.TabIndex = 1
        Me.TabPageDocumentiCorrelati.Text = "Documenti Correlati"
        Me.TabPageDocumentiCorrelati.UseVisualStyleBackColor = True
        '
        'dgElencoDocumentiBuoni
        '
        Me.dgElencoDocumentiBuoni.AllowUserToAddRows = False
        Me.dgElencoDocumentiBuoni.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgElencoDocumentiBuoni.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoDocumentiBuoni.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoDocumentiBuoni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoDocumentiBuoni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoDocumentiBuoni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIDBuonoDoc, Me.colIDAnagraficaDoc, Me.colIDdoc, Me.colBarcodeDoc, Me.colNominativoDoc, Me.colDataDoc, Me.colDescrDoc, Me.colTipoDocumento, Me.colTotDocumento})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElencoDocumentiBuoni.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgElencoDocumentiBuoni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoDocumentiBuoni.Location = New System.Drawing.Point(3, 3)
        Me.dgElencoDocumentiBuoni.Name = "dgElencoDocumentiBuoni"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoDocumentiBuoni.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgElencoDocumentiBuoni.RowHeadersVisible = False
        Me.dgElencoDocumentiBuoni.Size = New System.Drawing.Size(920, 462)
        Me.dgElencoDocumentiBuoni.TabIndex = 948
        '
        'colDescrDoc
        '
        Me.colDescrDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescrDoc.DataPropertyName = "DescrizioneDoc"
        Me.colDescrDoc.HeaderText = "Documento"
        Me.colDescrDoc.Name = "colDescrDoc"
        Me.colDescrDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescrDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabElencoBuoni
        '
        Me.TabElencoBuoni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabElencoBuoni.Controls.Add(Me.TabPageElencoBuoni)
        Me.TabElencoBuoni.Controls.Add(Me.TabPageDocumentiCorrelati)
        Me.TabElencoBuoni.Location = New System.Drawing.Point(310, 40)
        Me.TabElencoBuoni.Name = "TabElencoBuoni"
        Me.TabElencoBuoni.SelectedIndex = 0
        Me.TabElencoBuoni.Size = New System.Drawing.Size(934, 494)
        Me.TabElencoBuoni.TabIndex = 932
        '
        'TabPageElencoBuoni
        '
        Me.TabPageElencoBuoni.Controls.Add(Me.dgElencoBuoni)
        Me.TabPageElencoBuoni.Location = New System.Drawing.Point(4, 22)
        Me.TabPageElencoBuoni.Name = "TabPageElencoBuoni"
        Me.TabPageElencoBuoni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageElencoBuoni.Size = New System.Drawing.Size(926, 468)
        Me.TabPageElencoBuoni.TabIndex = 0
        Me.TabPageElencoBuoni.Text = "Elenco Buoni"
        Me.TabPageElencoBuoni.UseVisualStyleBackColor = True
        '
        'dgElencoBuoni
        '
        Me.dgElencoBuoni.AllowUserToAddRows = False
        Me.dgElencoBuoni.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgElencoBuoni.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgElencoBuoni.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoBuoni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgElencoBuoni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoBuoni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIDBuono, Me.colIDAnagrafica, Me.colDataRegistrazione, Me.colDataScadenzaBuono, Me.colNominativo, Me.colBarcode, Me.colIDCodiceIva, Me.colTotaleCredito, Me.colTotaleCreditoIvato, Me.colTotaleResiduo, Me.colTotaleResiduoIvato, Me.colCalcTotResiduo, Me.colElimina})
        Me.dgElencoBuoni.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElencoBuoni.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgElencoBuoni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoBuoni.Location = New System.Drawing.Point(3, 3)
        Me.dgElencoBuoni.Name = "dgElencoBuoni"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoBuoni.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgElencoBuoni.RowHeadersVisible = False
        Me.dgElencoBuoni.Size = New System.Drawing.Size(920, 462)
        Me.dgElencoBuoni.TabIndex = 947
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDBuono"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDBuono"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescrizioneNominativo"
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Barcode"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.HeaderText = "Barcode Buono"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TotaleCreditoIvato"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.HeaderText = "Totale Credito"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn7.HeaderText = "Totale Residuo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotaleResiduo"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn8.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn9.HeaderText = "Totale Residuo (con iva)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn10.HeaderText = "Totale Residuo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDBuono"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDBuono"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDdoc"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Barcode"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn14.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "RagSociale_Nominativo"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn15.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "DataDocumento"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "DescrizioneDoc"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Documento"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 250
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn18.HeaderText = "TipoDocumento"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 90
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 90
        '
        'colIDBuonoDoc
        '
        Me.colIDBuonoDoc.DataPropertyName = "IDBuono"
        Me.colIDBuonoDoc.HeaderText = "IDBuono"
        Me.colIDBuonoDoc.Name = "colIDBuonoDoc"
        Me.colIDBuonoDoc.Visible = False
        '
        'colIDAnagraficaDoc
        '
        Me.colIDAnagraficaDoc.DataPropertyName = "IDAnagrafica"
        Me.colIDAnagraficaDoc.HeaderText = "IDAnagrafica"
        Me.colIDAnagraficaDoc.Name = "colIDAnagraficaDoc"
        Me.colIDAnagraficaDoc.Visible = False
        '
        'colIDdoc
        '
        Me.colIDdoc.DataPropertyName = "IDDocumento"
        Me.colIDdoc.HeaderText = "IDdoc"
        Me.colIDdoc.Name = "colIDdoc"
        Me.colIDdoc.Visible = False
        '
        'colBarcodeDoc
        '
        Me.colBarcodeDoc.DataPropertyName = "Barcode"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colBarcodeDoc.DefaultCellStyle = DataGridViewCellStyle22
        Me.colBarcodeDoc.HeaderText = "Barcode"
        Me.colBarcodeDoc.Name = "colBarcodeDoc"
        Me.colBarcodeDoc.Width = 120
        '
        'colNominativoDoc
        '
        Me.colNominativoDoc.DataPropertyName = "RagSociale_Nominativo"
        Me.colNominativoDoc.HeaderText = "Nominativo"
        Me.colNominativoDoc.Name = "colNominativoDoc"
        Me.colNominativoDoc.Width = 150
        '
        'colDataDoc
        '
        Me.colDataDoc.DataPropertyName = "DataDocumento"
        Me.colDataDoc.HeaderText = "Data"
        Me.colDataDoc.Name = "colDataDoc"
        Me.colDataDoc.Width = 80
        '
        'colTipoDocumento
        '
        Me.colTipoDocumento.DataPropertyName = "TipoDocumento"
        Me.colTipoDocumento.HeaderText = "TipoDocumento"
        Me.colTipoDocumento.Name = "colTipoDocumento"
        Me.colTipoDocumento.Visible = False
        '
        'colTotDocumento
        '
        Me.colTotDocumento.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotDocumento.DefaultCellStyle = DataGridViewCellStyle23
        Me.colTotDocumento.HeaderText = "Importo Doc."
        Me.colTotDocumento.Name = "colTotDocumento"
        Me.colTotDocumento.Width = 110
        '
        'colIDBuono
        '
        Me.colIDBuono.DataPropertyName = "IDBuono"
        Me.colIDBuono.HeaderText = "IDBuono"
        Me.colIDBuono.Name = "colIDBuono"
        Me.colIDBuono.Visible = False
        '
        'colIDAnagrafica
        '
        Me.colIDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.colIDAnagrafica.HeaderText = "IDAnagrafica"
        Me.colIDAnagrafica.Name = "colIDAnagrafica"
        Me.colIDAnagrafica.Visible = False
        '
        'colDataRegistrazione
        '
        Me.colDataRegistrazione.DataPropertyName = "Data"
        DataGridViewCellStyle24.Format = "d"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.colDataRegistrazione.DefaultCellStyle = DataGridViewCellStyle24
        Me.colDataRegistrazione.HeaderText = "Data"
        Me.colDataRegistrazione.Name = "colDataRegistrazione"
        Me.colDataRegistrazione.Width = 80
        '
        'colDataScadenzaBuono
        '
        Me.colDataScadenzaBuono.DataPropertyName = "DataScadenzaBuono"
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.DarkRed
        Me.colDataScadenzaBuono.DefaultCellStyle = DataGridViewCellStyle25
        Me.colDataScadenzaBuono.HeaderText = "Data Scadenza"
        Me.colDataScadenzaBuono.Name = "colDataScadenzaBuono"
        Me.colDataScadenzaBuono.ReadOnly = True
        Me.colDataScadenzaBuono.Width = 110
        '
        'colNominativo
        '
        Me.colNominativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.colNominativo.HeaderText = "Nominativo"
        Me.colNominativo.Name = "colNominativo"
        '
        'colBarcode
        '
        Me.colBarcode.DataPropertyName = "Barcode"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colBarcode.DefaultCellStyle = DataGridViewCellStyle26
        Me.colBarcode.HeaderText = "Barcode Buono"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.Width = 120
        '
        'colIDCodiceIva
        '
        Me.colIDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.colIDCodiceIva.HeaderText = "IDCodiceIva"
        Me.colIDCodiceIva.Name = "colIDCodiceIva"
        Me.colIDCodiceIva.Visible = False
        '
        'colTotaleCredito
        '
        Me.colTotaleCredito.DataPropertyName = "TotaleCredito"
        Me.colTotaleCredito.HeaderText = "Totale Credito(imponibile)"
        Me.colTotaleCredito.Name = "colTotaleCredito"
        Me.colTotaleCredito.Visible = False
        '
        'colTotaleCreditoIvato
        '
        Me.colTotaleCreditoIvato.DataPropertyName = "TotaleCreditoIvato"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleCreditoIvato.DefaultCellStyle = DataGridViewCellStyle27
        Me.colTotaleCreditoIvato.HeaderText = "Totale Credito"
        Me.colTotaleCreditoIvato.Name = "colTotaleCreditoIvato"
        Me.colTotaleCreditoIvato.Width = 120
        '
        'colTotaleResiduo
        '
        Me.colTotaleResiduo.DataPropertyName = "TotaleResiduo"
        Me.colTotaleResiduo.HeaderText = "Totale Residuo(imponibile)"
        Me.colTotaleResiduo.Name = "colTotaleResiduo"
        Me.colTotaleResiduo.Visible = False
        '
        'colTotaleResiduoIvato
        '
        Me.colTotaleResiduoIvato.DataPropertyName = "TotaleResiduoIvato"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotaleResiduoIvato.DefaultCellStyle = DataGridViewCellStyle28
        Me.colTotaleResiduoIvato.HeaderText = "Totale Residuo"
        Me.colTotaleResiduoIvato.Name = "colTotaleResiduoIvato"
        Me.colTotaleResiduoIvato.Width = 120
        '
        'colCalcTotResiduo
        '
        Me.colCalcTotResiduo.HeaderText = "Calcola Residuo"
        Me.colCalcTotResiduo.Image = My.Resources.Resources.img_addColonne20x20
        Me.colCalcTotResiduo.Name = "colCalcTotResiduo"
        Me.colCalcTotResiduo.Width = 120
        '
        'colElimina
        '
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.Width = 80
        '
        'frmGestioneBuoni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1246, 586)
        Me.Controls.Add(Me.PanelDocumentiCorrelati)
        Me.Controls.Add(Me.PanelElenco)
        Me.Controls.Add(Me.PanelBTnPanel)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabElencoBuoni)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGestioneBuoni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gestione Buoni"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelDocumentiCorrelati.ResumeLayout(False)
        Me.PanelDocumentiCorrelati.PerformLayout()
        Me.PanelElenco.ResumeLayout(False)
        Me.PanelElenco.PerformLayout()
        Me.TabPageDocumentiCorrelati.ResumeLayout(False)
        CType(Me.dgElencoDocumentiBuoni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabElencoBuoni.ResumeLayout(False)
        Me.TabPageElencoBuoni.ResumeLayout(False)
        CType(Me.dgElencoBuoni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClienti As System.Windows.Forms.Button
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtIDAnagr As System.Windows.Forms.TextBox
    Friend WithEvents txtCercaXNominativo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkCancBarcode As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lnkDelFiltroNominativi As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents PanelDocumentiCorrelati As System.Windows.Forms.Panel
    Friend WithEvents LBL_PanDocumentiCorrelati As System.Windows.Forms.Label
    Friend WithEvents PanelElenco As System.Windows.Forms.Panel
    Friend WithEvents LBL_PanElenco As System.Windows.Forms.Label
    Friend WithEvents PanelBTnPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TabPageDocumentiCorrelati As System.Windows.Forms.TabPage
    Friend WithEvents TabElencoBuoni As System.Windows.Forms.TabControl
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageElencoBuoni As System.Windows.Forms.TabPage
    Friend WithEvents dgElencoBuoni As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents dgElencoDocumentiBuoni As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCreaBarcode As System.Windows.Forms.Button
    Friend WithEvents btnStampaElenco As System.Windows.Forms.Button
    Friend WithEvents btnRefreshDoc As System.Windows.Forms.Button
    Friend WithEvents colIDBuonoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDAnagraficaDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDdoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBarcodeDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNominativoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescrDoc As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUpdateSaldo As System.Windows.Forms.Button
    Friend WithEvents colIDBuono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataRegistrazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataScadenzaBuono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDCodiceIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleCreditoIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleResiduoIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCalcTotResiduo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colElimina As System.Windows.Forms.DataGridViewImageColumn

End Class
