<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAnagrafica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAnagrafica))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElencoNominativi = New System.Windows.Forms.DataGridView()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cellulare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDestinazione = New System.Windows.Forms.DataGridView()
        Me.Col_IDAnagrafica_dest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SocietàCL2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtCercaXRagSociale = New System.Windows.Forms.TextBox()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.panModFiltroDlgAnagrafica = New System.Windows.Forms.Panel()
        Me.CheckMostraContattiDisabilitati = New System.Windows.Forms.CheckBox()
        Me.opzFiltraCodFisc = New System.Windows.Forms.RadioButton()
        Me.opzFiltraCellulare = New System.Windows.Forms.RadioButton()
        Me.opzFiltraPiva = New System.Windows.Forms.RadioButton()
        Me.opzFiltraRagSociale = New System.Windows.Forms.RadioButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.opzFiltraPerTelefono = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCLienteGenerico = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDestinazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panModFiltroDlgAnagrafica.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgElencoNominativi)
        Me.Panel1.Controls.Add(Me.dgDestinazione)
        Me.Panel1.Location = New System.Drawing.Point(7, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 209)
        Me.Panel1.TabIndex = 1
        '
        'dgElencoNominativi
        '
        Me.dgElencoNominativi.AllowUserToAddRows = False
        Me.dgElencoNominativi.AllowUserToDeleteRows = False
        Me.dgElencoNominativi.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoNominativi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoNominativi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAnagrafica, Me.DescrizioneNominativo, Me.Piva, Me.CodiceFiscale, Me.Cellulare, Me.Telefono})
        Me.dgElencoNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoNominativi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoNominativi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElencoNominativi.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoNominativi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgElencoNominativi.MultiSelect = False
        Me.dgElencoNominativi.Name = "dgElencoNominativi"
        Me.dgElencoNominativi.ReadOnly = True
        Me.dgElencoNominativi.RowHeadersVisible = False
        Me.dgElencoNominativi.RowHeadersWidth = 4
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoNominativi.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgElencoNominativi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoNominativi.Size = New System.Drawing.Size(436, 209)
        Me.dgElencoNominativi.TabIndex = 1
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "ID"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        Me.IDAnagrafica.Width = 60
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescrizioneNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.DescrizioneNominativo.HeaderText = "Rag.Sociale / Nominativo"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        Me.DescrizioneNominativo.ReadOnly = True
        '
        'Piva
        '
        Me.Piva.DataPropertyName = "Piva"
        Me.Piva.HeaderText = "P.Iva"
        Me.Piva.Name = "Piva"
        Me.Piva.ReadOnly = True
        Me.Piva.Visible = False
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale.HeaderText = "Cod.Fisc."
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.ReadOnly = True
        Me.CodiceFiscale.Visible = False
        '
        'Cellulare
        '
        Me.Cellulare.DataPropertyName = "Cellulare"
        Me.Cellulare.HeaderText = "Cell."
        Me.Cellulare.Name = "Cellulare"
        Me.Cellulare.ReadOnly = True
        Me.Cellulare.Visible = False
        '
        'Telefono
        '
        Me.Telefono.DataPropertyName = "Telefono"
        Me.Telefono.HeaderText = "Telefono"
        Me.Telefono.Name = "Telefono"
        Me.Telefono.ReadOnly = True
        Me.Telefono.Visible = False
        '
        'dgDestinazione
        '
        Me.dgDestinazione.AllowUserToAddRows = False
        Me.dgDestinazione.AllowUserToDeleteRows = False
        Me.dgDestinazione.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDestinazione.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgDestinazione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_IDAnagrafica_dest, Me.col_SocietàCL2})
        Me.dgDestinazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDestinazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDestinazione.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDestinazione.Location = New System.Drawing.Point(0, 0)
        Me.dgDestinazione.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgDestinazione.MultiSelect = False
        Me.dgDestinazione.Name = "dgDestinazione"
        Me.dgDestinazione.ReadOnly = True
        Me.dgDestinazione.RowHeadersVisible = False
        Me.dgDestinazione.RowHeadersWidth = 4
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDestinazione.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgDestinazione.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
        Me.dgDestinazione.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.dgDestinazione.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgDestinazione.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDestinazione.Size = New System.Drawing.Size(436, 209)
        Me.dgDestinazione.TabIndex = 4
        Me.dgDestinazione.Visible = False
        '
        'Col_IDAnagrafica_dest
        '
        Me.Col_IDAnagrafica_dest.DataPropertyName = "IDAnagrafica"
        Me.Col_IDAnagrafica_dest.HeaderText = "ID"
        Me.Col_IDAnagrafica_dest.Name = "Col_IDAnagrafica_dest"
        Me.Col_IDAnagrafica_dest.ReadOnly = True
        Me.Col_IDAnagrafica_dest.Visible = False
        Me.Col_IDAnagrafica_dest.Width = 60
        '
        'col_SocietàCL2
        '
        Me.col_SocietàCL2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_SocietàCL2.DataPropertyName = "SocietàCL2"
        Me.col_SocietàCL2.HeaderText = "Rag.Sociale / Nominativo"
        Me.col_SocietàCL2.Name = "col_SocietàCL2"
        Me.col_SocietàCL2.ReadOnly = True
        '
        'txtCercaXRagSociale
        '
        Me.txtCercaXRagSociale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCercaXRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXRagSociale.Location = New System.Drawing.Point(0, 0)
        Me.txtCercaXRagSociale.Name = "txtCercaXRagSociale"
        Me.txtCercaXRagSociale.Size = New System.Drawing.Size(464, 22)
        Me.txtCercaXRagSociale.TabIndex = 0
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(4, 3)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 665
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(106, 3)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr.TabIndex = 666
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'panModFiltroDlgAnagrafica
        '
        Me.panModFiltroDlgAnagrafica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panModFiltroDlgAnagrafica.BackColor = System.Drawing.SystemColors.Info
        Me.panModFiltroDlgAnagrafica.Controls.Add(Me.opzCheContieneDescr)
        Me.panModFiltroDlgAnagrafica.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panModFiltroDlgAnagrafica.Location = New System.Drawing.Point(5, 283)
        Me.panModFiltroDlgAnagrafica.Name = "panModFiltroDlgAnagrafica"
        Me.panModFiltroDlgAnagrafica.Size = New System.Drawing.Size(436, 22)
        Me.panModFiltroDlgAnagrafica.TabIndex = 745
        '
        'CheckMostraContattiDisabilitati
        '
        Me.CheckMostraContattiDisabilitati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckMostraContattiDisabilitati.AutoSize = True
        Me.CheckMostraContattiDisabilitati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckMostraContattiDisabilitati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.CheckMostraContattiDisabilitati.Location = New System.Drawing.Point(10, 263)
        Me.CheckMostraContattiDisabilitati.Name = "CheckMostraContattiDisabilitati"
        Me.CheckMostraContattiDisabilitati.Size = New System.Drawing.Size(165, 17)
        Me.CheckMostraContattiDisabilitati.TabIndex = 750
        Me.CheckMostraContattiDisabilitati.Text = "Mostra Contatti Disabilitati"
        Me.CheckMostraContattiDisabilitati.UseVisualStyleBackColor = True
        '
        'opzFiltraCodFisc
        '
        Me.opzFiltraCodFisc.AutoSize = True
        Me.opzFiltraCodFisc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraCodFisc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraCodFisc.Location = New System.Drawing.Point(96, 3)
        Me.opzFiltraCodFisc.Name = "opzFiltraCodFisc"
        Me.opzFiltraCodFisc.Size = New System.Drawing.Size(74, 17)
        Me.opzFiltraCodFisc.TabIndex = 733
        Me.opzFiltraCodFisc.Text = "Cod. Fisc."
        Me.opzFiltraCodFisc.UseVisualStyleBackColor = True
        '
        'opzFiltraCellulare
        '
        Me.opzFiltraCellulare.AutoSize = True
        Me.opzFiltraCellulare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraCellulare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraCellulare.Location = New System.Drawing.Point(233, 3)
        Me.opzFiltraCellulare.Name = "opzFiltraCellulare"
        Me.opzFiltraCellulare.Size = New System.Drawing.Size(70, 17)
        Me.opzFiltraCellulare.TabIndex = 3
        Me.opzFiltraCellulare.Text = "Cellulare"
        Me.opzFiltraCellulare.UseVisualStyleBackColor = True
        '
        'opzFiltraPiva
        '
        Me.opzFiltraPiva.AutoSize = True
        Me.opzFiltraPiva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraPiva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraPiva.Location = New System.Drawing.Point(176, 3)
        Me.opzFiltraPiva.Name = "opzFiltraPiva"
        Me.opzFiltraPiva.Size = New System.Drawing.Size(51, 17)
        Me.opzFiltraPiva.TabIndex = 1
        Me.opzFiltraPiva.Text = "P. Iva"
        Me.opzFiltraPiva.UseVisualStyleBackColor = True
        '
        'opzFiltraRagSociale
        '
        Me.opzFiltraRagSociale.AutoSize = True
        Me.opzFiltraRagSociale.Checked = True
        Me.opzFiltraRagSociale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraRagSociale.Location = New System.Drawing.Point(3, 3)
        Me.opzFiltraRagSociale.Name = "opzFiltraRagSociale"
        Me.opzFiltraRagSociale.Size = New System.Drawing.Size(87, 17)
        Me.opzFiltraRagSociale.TabIndex = 0
        Me.opzFiltraRagSociale.TabStop = True
        Me.opzFiltraRagSociale.Text = "Rag. Sociale"
        Me.opzFiltraRagSociale.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.opzFiltraRagSociale)
        Me.FlowLayoutPanel1.Controls.Add(Me.opzFiltraCodFisc)
        Me.FlowLayoutPanel1.Controls.Add(Me.opzFiltraPiva)
        Me.FlowLayoutPanel1.Controls.Add(Me.opzFiltraCellulare)
        Me.FlowLayoutPanel1.Controls.Add(Me.opzFiltraPerTelefono)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(7, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(436, 44)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'opzFiltraPerTelefono
        '
        Me.opzFiltraPerTelefono.AutoSize = True
        Me.opzFiltraPerTelefono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraPerTelefono.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraPerTelefono.Location = New System.Drawing.Point(309, 3)
        Me.opzFiltraPerTelefono.Name = "opzFiltraPerTelefono"
        Me.opzFiltraPerTelefono.Size = New System.Drawing.Size(69, 17)
        Me.opzFiltraPerTelefono.TabIndex = 734
        Me.opzFiltraPerTelefono.Text = "Telefono"
        Me.opzFiltraPerTelefono.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(2, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(460, 355)
        Me.Panel2.TabIndex = 752
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.btnCLienteGenerico)
        Me.Panel3.Controls.Add(Me.btnConferma)
        Me.Panel3.Controls.Add(Me.btnChiudi)
        Me.Panel3.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.panModFiltroDlgAnagrafica)
        Me.Panel3.Controls.Add(Me.CheckMostraContattiDisabilitati)
        Me.Panel3.Location = New System.Drawing.Point(7, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(447, 342)
        Me.Panel3.TabIndex = 752
        '
        'btnCLienteGenerico
        '
        Me.btnCLienteGenerico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCLienteGenerico.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCLienteGenerico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCLienteGenerico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCLienteGenerico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCLienteGenerico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLienteGenerico.ForeColor = System.Drawing.Color.Black
        Me.btnCLienteGenerico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCLienteGenerico.Location = New System.Drawing.Point(142, 308)
        Me.btnCLienteGenerico.Name = "btnCLienteGenerico"
        Me.btnCLienteGenerico.Size = New System.Drawing.Size(104, 30)
        Me.btnCLienteGenerico.TabIndex = 754
        Me.btnCLienteGenerico.Text = "Cliente generico"
        Me.btnCLienteGenerico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCLienteGenerico.UseVisualStyleBackColor = False
        Me.btnCLienteGenerico.Visible = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(246, 308)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(97, 30)
        Me.btnConferma.TabIndex = 753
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
        Me.btnChiudi.Image = My.Resources.Resources.w10_exit_22px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(343, 308)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(97, 30)
        Me.btnChiudi.TabIndex = 752
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DescrizioneNominativo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Rag.Sociale / Nominativo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Piva"
        Me.DataGridViewTextBoxColumn3.HeaderText = "P.Iva"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodiceFiscale"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod.Fisc."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Telefono"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tel"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "SocietàCL2"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Rag.Sociale / Nominativo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "SocietàCL2"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Rag.Sociale / Nominativo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'dlgAnagrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(464, 388)
        Me.Controls.Add(Me.txtCercaXRagSociale)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 20)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAnagrafica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "dlgAnagrafica"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDestinazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panModFiltroDlgAnagrafica.ResumeLayout(False)
        Me.panModFiltroDlgAnagrafica.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgElencoNominativi As System.Windows.Forms.DataGridView
    Friend WithEvents txtCercaXRagSociale As System.Windows.Forms.TextBox
    Friend WithEvents dgDestinazione As System.Windows.Forms.DataGridView
    Friend WithEvents Col_IDAnagrafica_dest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SocietàCL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents opzCheiniziaPerDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheContieneDescr As System.Windows.Forms.RadioButton
    Friend WithEvents panModFiltroDlgAnagrafica As System.Windows.Forms.Panel
    Friend WithEvents CheckMostraContattiDisabilitati As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents opzFiltraCodFisc As System.Windows.Forms.RadioButton
    Friend WithEvents opzFiltraCellulare As System.Windows.Forms.RadioButton
    Friend WithEvents opzFiltraPiva As System.Windows.Forms.RadioButton
    Friend WithEvents opzFiltraRagSociale As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents opzFiltraPerTelefono As System.Windows.Forms.RadioButton
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cellulare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCLienteGenerico As Button
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
End Class
