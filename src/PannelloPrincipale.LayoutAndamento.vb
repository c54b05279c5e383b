Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows
Imports BaseForm_MACRO
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports FontAwesome.Sharp
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports GalsaNor.ListinoGeneraModelli
Imports GalsaNor.FornitoreGeneraModelli
Imports GalsaNor.VendGeneraModelli
Imports GalsaNor.ClientiGeneraModelli
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.colCodiceArticolo.HeaderText = "Codice Articolo"
        Me.colCodiceArticolo.Name = "colCodiceArticolo"
        Me.colCodiceArticolo.ReadOnly = True
        Me.colCodiceArticolo.Width = 105
        Me.colDescrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescrizione.DataPropertyName = "Descrizione"
        Me.colDescrizione.HeaderText = "Descrizione"
        Me.colDescrizione.Name = "colDescrizione"
        Me.colDescrizione.ReadOnly = True
        Me.colQuantità.DataPropertyName = "Quantità"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "n2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.colQuantità.DefaultCellStyle = DataGridViewCellStyle1
        Me.colQuantità.HeaderText = "Quantità Venduta"
        Me.colQuantità.Name = "colQuantità"
        Me.colQuantità.ReadOnly = True
        Me.colQuantità.Width = 114
        Me.colTotaleImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "n2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.colTotaleImponibile.DefaultCellStyle = DataGridViewCellStyle2
        Me.colTotaleImponibile.HeaderText = "Totale Imponibile"
        Me.colTotaleImponibile.Name = "colTotaleImponibile"
        Me.colTotaleImponibile.ReadOnly = True
        Me.colTotaleImponibile.Width = 113
        Me.colTotImponibileRicavo.DataPropertyName = "TotImponibileRicavo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.colTotImponibileRicavo.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTotImponibileRicavo.HeaderText = "Tot. Imponibile Ricavo"
        Me.colTotImponibileRicavo.Name = "colTotImponibileRicavo"
        Me.colTotImponibileRicavo.ReadOnly = True
        Me.colTotImponibileRicavo.Width = 136
        Me.lblTopArt.AutoSize = True
        Me.lblTopArt.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopArt.ForeColor = System.Drawing.Color.FromArgb(45, 137, 239)
        Me.lblTopArt.Location = New System.Drawing.Point(7, 5)
        Me.lblTopArt.Name = "lblTopArt"
        Me.lblTopArt.Size = New System.Drawing.Size(192, 21)
        Me.lblTopArt.TabIndex = 14
        Me.lblTopArt.Text = "Top 3 Articoli più venduti"
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgTopClienti)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblTotClienti)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dgTopFornitori)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblTotFornitori)
        Me.SplitContainer3.Size = New System.Drawing.Size(592, 73)
        Me.SplitContainer3.SplitterDistance = 372
        Me.SplitContainer3.TabIndex = 0
        Me.dgTopClienti.AllowUserToAddRows = False
        Me.dgTopClienti.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dgTopClienti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgTopClienti.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgTopClienti.BackgroundColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTopClienti.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(96, 60, 186)
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTopClienti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgTopClienti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTopClienti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNominativo, Me.colImponibile, Me.colTotaleRicavo})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTopClienti.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgTopClienti.EnableHeadersVisualStyles = False
        Me.dgTopClienti.GridColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTopClienti.Location = New System.Drawing.Point(7, 28)
        Me.dgTopClienti.Name = "dgTopClienti"
        Me.dgTopClienti.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTopClienti.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgTopClienti.RowHeadersVisible = False
        Me.dgTopClienti.Size = New System.Drawing.Size(351, 38)
        Me.dgTopClienti.TabIndex = 17
        Me.colNominativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.colNominativo.HeaderText = "Nominativo"
        Me.colNominativo.Name = "colNominativo"
        Me.colNominativo.ReadOnly = True
        Me.colImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "n2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.colImponibile.DefaultCellStyle = DataGridViewCellStyle8
        Me.colImponibile.HeaderText = "Totale Imponibile"
        Me.colImponibile.Name = "colImponibile"
        Me.colImponibile.ReadOnly = True
        Me.colImponibile.Width = 113
        Me.colTotaleRicavo.DataPropertyName = "TotaleRicavo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.colTotaleRicavo.DefaultCellStyle = DataGridViewCellStyle9
        Me.colTotaleRicavo.HeaderText = "Tot. Imponibile Ricavo"
        Me.colTotaleRicavo.Name = "colTotaleRicavo"
        Me.colTotaleRicavo.ReadOnly = True
        Me.colTotaleRicavo.Width = 136
        Me.lblTotClienti.AutoSize = True
        Me.lblTotClienti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotClienti.ForeColor = System.Drawing.Color.FromArgb(96, 60, 186)
        Me.lblTotClienti.Location = New System.Drawing.Point(7, 5)
        Me.lblTotClienti.Name = "lblTotClienti"
        Me.lblTotClienti.Size = New System.Drawing.Size(101, 21)
        Me.lblTotClienti.TabIndex = 18
        Me.lblTotClienti.Text = "Top 3 Clienti"
        Me.dgTopFornitori.AllowUserToAddRows = False
        Me.dgTopFornitori.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.dgTopFornitori.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgTopFornitori.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgTopFornitori.BackgroundColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTopFornitori.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(218, 83, 44)
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTopFornitori.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgTopFornitori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTopFornitori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.col_ImponibileAcquistato})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTopFornitori.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgTopFornitori.EnableHeadersVisualStyles = False
        Me.dgTopFornitori.GridColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTopFornitori.Location = New System.Drawing.Point(8, 28)
        Me.dgTopFornitori.Name = "dgTopFornitori"
        Me.dgTopFornitori.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTopFornitori.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgTopFornitori.RowHeadersVisible = False
        Me.dgTopFornitori.Size = New System.Drawing.Size(201, 38)
        Me.dgTopFornitori.TabIndex = 19
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.col_ImponibileAcquistato.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "n2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.col_ImponibileAcquistato.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_ImponibileAcquistato.HeaderText = "Totale Acquistato"
        Me.col_ImponibileAcquistato.Name = "col_ImponibileAcquistato"
        Me.col_ImponibileAcquistato.ReadOnly = True
        Me.col_ImponibileAcquistato.Width = 113
        Me.lblTotFornitori.AutoSize = True
        Me.lblTotFornitori.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotFornitori.ForeColor = System.Drawing.Color.FromArgb(218, 83, 44)
        Me.lblTotFornitori.Location = New System.Drawing.Point(8, 5)
        Me.lblTotFornitori.Name = "lblTotFornitori"
        Me.lblTotFornitori.Size = New System.Drawing.Size(116, 21)
        Me.lblTotFornitori.TabIndex = 20
        Me.lblTotFornitori.Text = "Top 3 Fornitori"
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Panel1.Controls.Add(Me.dgTotCrediti)
        Me.SplitContainer5.Panel1.Controls.Add(Me.lblTotCrediti)
        Me.SplitContainer5.Panel2.Controls.Add(Me.dgTotDebiti)
        Me.SplitContainer5.Panel2.Controls.Add(Me.lblTotDebiti)
        Me.SplitContainer5.Size = New System.Drawing.Size(492, 170)
        Me.SplitContainer5.SplitterDistance = 257
        Me.SplitContainer5.TabIndex = 24
        Me.dgTotCrediti.AllowUserToAddRows = False
        Me.dgTotCrediti.AllowUserToDeleteRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.dgTotCrediti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgTotCrediti.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgTotCrediti.BackgroundColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTotCrediti.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(30, 113, 69)
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotCrediti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgTotCrediti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotCrediti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.colTotAvere})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTotCrediti.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgTotCrediti.EnableHeadersVisualStyles = False
        Me.dgTotCrediti.GridColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTotCrediti.Location = New System.Drawing.Point(3, 31)
        Me.dgTotCrediti.Name = "dgTotCrediti"
        Me.dgTotCrediti.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotCrediti.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgTotCrediti.RowHeadersVisible = False
        Me.dgTotCrediti.Size = New System.Drawing.Size(245, 132)
        Me.dgTotCrediti.TabIndex = 21
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.colTotAvere.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "n2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.colTotAvere.DefaultCellStyle = DataGridViewCellStyle19
        Me.colTotAvere.HeaderText = "Totale Avere"
        Me.colTotAvere.Name = "colTotAvere"
        Me.colTotAvere.ReadOnly = True
        Me.colTotAvere.Width = 96
        Me.lblTotCrediti.AutoSize = True
        Me.lblTotCrediti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCrediti.ForeColor = System.Drawing.Color.FromArgb(30, 113, 69)
        Me.lblTotCrediti.Location = New System.Drawing.Point(3, 5)
        Me.lblTotCrediti.Name = "lblTotCrediti"
        Me.lblTotCrediti.Size = New System.Drawing.Size(109, 21)
        Me.lblTotCrediti.TabIndex = 22
        Me.lblTotCrediti.Text = "Totale Crediti"
        Me.dgTotDebiti.AllowUserToAddRows = False
        Me.dgTotDebiti.AllowUserToDeleteRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.dgTotDebiti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgTotDebiti.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgTotDebiti.BackgroundColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTotDebiti.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(238, 17, 17)
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotDebiti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgTotDebiti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotDebiti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.colTotDare})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTotDebiti.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgTotDebiti.EnableHeadersVisualStyles = False
        Me.dgTotDebiti.GridColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgTotDebiti.Location = New System.Drawing.Point(7, 31)
        Me.dgTotDebiti.Name = "dgTotDebiti"
        Me.dgTotDebiti.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotDebiti.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgTotDebiti.RowHeadersVisible = False
        Me.dgTotDebiti.Size = New System.Drawing.Size(217, 132)
        Me.dgTotDebiti.TabIndex = 23
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.colTotDare.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "n2"
        DataGridViewCellStyle24.NullValue = "0"
        Me.colTotDare.DefaultCellStyle = DataGridViewCellStyle24
        Me.colTotDare.HeaderText = "Totale Dare"
        Me.colTotDare.Name = "colTotDare"
        Me.colTotDare.ReadOnly = True
        Me.colTotDare.Width = 90
        Me.lblTotDebiti.AutoSize = True
        Me.lblTotDebiti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDebiti.ForeColor = System.Drawing.Color.FromArgb(238, 17, 17)
        Me.lblTotDebiti.Location = New System.Drawing.Point(7, 5)
        Me.lblTotDebiti.Name = "lblTotDebiti"
        Me.lblTotDebiti.Size = New System.Drawing.Size(105, 21)
        Me.lblTotDebiti.TabIndex = 24
        Me.lblTotDebiti.Text = "Totale Debiti"
        Me.Panel8.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel8.BackColor = System.Drawing.SystemColors.Info
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Location = New System.Drawing.Point(1103, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(10, 367)
        Me.Panel8.TabIndex = 33
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.cmbAnno1)
        Me.Panel6.Controls.Add(Me.opzAdOggi)
        Me.Panel6.Controls.Add(Me.opzAnno1)
        Me.Panel6.Location = New System.Drawing.Point(8, 130)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1088, 29)
        Me.Panel6.TabIndex = 36
        Me.Panel7.Controls.Add(Me.ckTop10)
        Me.Panel7.Controls.Add(Me.ckTop5)
        Me.Panel7.Controls.Add(Me.ckTop3)
        Me.Panel7.Location = New System.Drawing.Point(12, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(341, 22)
        Me.Panel7.TabIndex = 23
        Me.ckTop10.AutoSize = True
        Me.ckTop10.Location = New System.Drawing.Point(133, 2)
        Me.ckTop10.Name = "ckTop10"
        Me.ckTop10.Size = New System.Drawing.Size(57, 19)
        Me.ckTop10.TabIndex = 2
        Me.ckTop10.Text = "Top10"
        Me.ckTop10.UseVisualStyleBackColor = True
        Me.ckTop5.AutoSize = True
        Me.ckTop5.Location = New System.Drawing.Point(70, 2)
        Me.ckTop5.Name = "ckTop5"
        Me.ckTop5.Size = New System.Drawing.Size(51, 19)
        Me.ckTop5.TabIndex = 1
        Me.ckTop5.Text = "Top5"
        Me.ckTop5.UseVisualStyleBackColor = True
        Me.ckTop3.AutoSize = True
        Me.ckTop3.Checked = True
        Me.ckTop3.Location = New System.Drawing.Point(7, 2)
        Me.ckTop3.Name = "ckTop3"
        Me.ckTop3.Size = New System.Drawing.Size(51, 19)
        Me.ckTop3.TabIndex = 0
        Me.ckTop3.TabStop = True
        Me.ckTop3.Text = "Top3"
        Me.ckTop3.UseVisualStyleBackColor = True
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.Label10.Location = New System.Drawing.Point(370, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(169, 21)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Periodo di riferimento"
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Enabled = False
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(722, 4)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(90, 21)
        Me.cmbAnno1.TabIndex = 21
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Checked = True
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(545, 6)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 19
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        Me.opzAnno1.AutoSize = True
        Me.opzAnno1.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAnno1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno1.Location = New System.Drawing.Point(644, 6)
        Me.opzAnno1.Name = "opzAnno1"
        Me.opzAnno1.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno1.TabIndex = 20
        Me.opzAnno1.Text = "Per Anno"
        Me.opzAnno1.UseVisualStyleBackColor = False
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.Panel3.Location = New System.Drawing.Point(8, 121)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1088, 5)
        Me.Panel3.TabIndex = 34
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox2.Controls.Add(Me.cmbAdAnno)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbDaAnno)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ChekDaAnno_ad_Anno)
        Me.GroupBox2.Controls.Add(Me.ChekPerAnno)
        Me.GroupBox2.Controls.Add(Me.cmbPerAnno)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(794, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(302, 108)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Periodo"
        Me.cmbAdAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAdAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdAnno.FormattingEnabled = True
        Me.cmbAdAnno.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAdAnno.Location = New System.Drawing.Point(219, 79)
        Me.cmbAdAnno.Name = "cmbAdAnno"
        Me.cmbAdAnno.Size = New System.Drawing.Size(74, 23)
        Me.cmbAdAnno.TabIndex = 11
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(248, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "A"
        Me.cmbDaAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDaAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDaAnno.FormattingEnabled = True
        Me.cmbDaAnno.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbDaAnno.Location = New System.Drawing.Point(219, 33)
        Me.cmbDaAnno.Name = "cmbDaAnno"
        Me.cmbDaAnno.Size = New System.Drawing.Size(74, 23)
        Me.cmbDaAnno.TabIndex = 9
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(244, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Da"
        Me.ChekDaAnno_ad_Anno.AutoSize = True
        Me.ChekDaAnno_ad_Anno.Location = New System.Drawing.Point(152, 59)
        Me.ChekDaAnno_ad_Anno.Name = "ChekDaAnno_ad_Anno"
        Me.ChekDaAnno_ad_Anno.Size = New System.Drawing.Size(68, 19)
        Me.ChekDaAnno_ad_Anno.TabIndex = 8
        Me.ChekDaAnno_ad_Anno.Text = "Da... A..."
        Me.ChekDaAnno_ad_Anno.UseVisualStyleBackColor = True
        Me.ChekPerAnno.AutoSize = True
        Me.ChekPerAnno.Checked = True
        Me.ChekPerAnno.Location = New System.Drawing.Point(6, 59)
        Me.ChekPerAnno.Name = "ChekPerAnno"
        Me.ChekPerAnno.Size = New System.Drawing.Size(72, 19)
        Me.ChekPerAnno.TabIndex = 7
        Me.ChekPerAnno.TabStop = True
        Me.ChekPerAnno.Text = "Per anno"
        Me.ChekPerAnno.UseVisualStyleBackColor = True
        Me.cmbPerAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPerAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPerAnno.FormattingEnabled = True
        Me.cmbPerAnno.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbPerAnno.Location = New System.Drawing.Point(81, 58)
        Me.cmbPerAnno.Name = "cmbPerAnno"
        Me.cmbPerAnno.Size = New System.Drawing.Size(63, 23)
        Me.cmbPerAnno.TabIndex = 5
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(93, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Anno"
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.Controls.Add(Me.ChekEntrateUscite)
        Me.GroupBox1.Controls.Add(Me.ChekUscite)
        Me.GroupBox1.Controls.Add(Me.ChekEntrate)
        Me.GroupBox1.Location = New System.Drawing.Point(648, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 108)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Flussi"
        Me.ChekEntrateUscite.AutoSize = True
        Me.ChekEntrateUscite.Checked = True
        Me.ChekEntrateUscite.Location = New System.Drawing.Point(9, 32)
        Me.ChekEntrateUscite.Name = "ChekEntrateUscite"
        Me.ChekEntrateUscite.Size = New System.Drawing.Size(105, 19)
        Me.ChekEntrateUscite.TabIndex = 9
        Me.ChekEntrateUscite.TabStop = True
        Me.ChekEntrateUscite.Text = "Entrate / Uscite"
        Me.ChekEntrateUscite.UseVisualStyleBackColor = True
        Me.ChekUscite.AutoSize = True
        Me.ChekUscite.Location = New System.Drawing.Point(77, 59)
        Me.ChekUscite.Name = "ChekUscite"
        Me.ChekUscite.Size = New System.Drawing.Size(57, 19)
        Me.ChekUscite.TabIndex = 8
        Me.ChekUscite.Text = "Uscite"
        Me.ChekUscite.UseVisualStyleBackColor = True
        Me.ChekEntrate.AutoSize = True
        Me.ChekEntrate.Location = New System.Drawing.Point(9, 59)
        Me.ChekEntrate.Name = "ChekEntrate"
        Me.ChekEntrate.Size = New System.Drawing.Size(62, 19)
        Me.ChekEntrate.TabIndex = 7
        Me.ChekEntrate.Text = "Entrate"
        Me.ChekEntrate.UseVisualStyleBackColor = True
        Me.Chart1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Chart1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.Area3DStyle.Inclination = 80
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(8, 9)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.CustomProperties = "DrawingStyle=Emboss"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.ShadowColor = System.Drawing.Color.White
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(634, 108)
        Me.Chart1.TabIndex = 30
        Me.Chart1.Text = "Chart1"
        Me.PBAndamento.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.PBAndamento.BackColor = System.Drawing.Color.FromArgb(97, 97, 98)
        Me.PBAndamento.Image = My.Resources.Resources.next_page_50px
        Me.PBAndamento.Location = New System.Drawing.Point(1113, 0)
        Me.PBAndamento.Name = "PBAndamento"
        Me.PBAndamento.Size = New System.Drawing.Size(40, 367)
        Me.PBAndamento.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBAndamento.TabIndex = 37
        Me.PBAndamento.TabStop = False
        Me.TabPage_FlussiArticoli.Controls.Add(Me.ProgressBarTrend)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.Panel10)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.Label13)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.dgAndamentoRicavo)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.GroupBox4)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.Label12)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.PanelFiltri)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.PanelLegenda)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.dgArticoliAndamentoVendita)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.Panel9)
        Me.TabPage_FlussiArticoli.Controls.Add(Me.PBAndamentoArt)
        Me.TabPage_FlussiArticoli.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_FlussiArticoli.Name = "TabPage_FlussiArticoli"
        Me.TabPage_FlussiArticoli.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_FlussiArticoli.TabIndex = 13
        Me.TabPage_FlussiArticoli.Text = "Andamento Articoli"
        Me.TabPage_FlussiArticoli.UseVisualStyleBackColor = True
        Me.ProgressBarTrend.Location = New System.Drawing.Point(837, 120)
        Me.ProgressBarTrend.Name = "ProgressBarTrend"
        Me.ProgressBarTrend.Size = New System.Drawing.Size(252, 18)
        Me.ProgressBarTrend.TabIndex = 928
        Me.Panel10.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        Me.Panel10.Location = New System.Drawing.Point(5, 274)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1088, 5)
        Me.Panel10.TabIndex = 936
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(31, 55, 77)
        Me.Label13.Location = New System.Drawing.Point(13, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(262, 30)
        Me.Label13.TabIndex = 935
        Me.Label13.Text = "Analisi ricavi sulle vendite"
        Me.dgAndamentoRicavo.AllowUserToAddRows = False
        Me.dgAndamentoRicavo.AllowUserToDeleteRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(255, 255, 128)
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.dgAndamentoRicavo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgAndamentoRicavo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dgAndamentoRicavo.BackgroundColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgAndamentoRicavo.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(45, 137, 239)
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAndamentoRicavo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgAndamentoRicavo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAndamentoRicavo.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgAndamentoRicavo.EnableHeadersVisualStyles = False
        Me.dgAndamentoRicavo.GridColor = System.Drawing.Color.FromArgb(243, 244, 246)
        Me.dgAndamentoRicavo.Location = New System.Drawing.Point(5, 306)
        Me.dgAndamentoRicavo.Name = "dgAndamentoRicavo"
        Me.dgAndamentoRicavo.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAndamentoRicavo.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgAndamentoRicavo.RowHeadersVisible = False
        Me.dgAndamentoRicavo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAndamentoRicavo.Size = New System.Drawing.Size(824, 55)
        Me.dgAndamentoRicavo.TabIndex = 934
        Me.GroupBox4.Controls.Add(Me.opzRaggruppaPerArticolo)
        Me.GroupBox4.Controls.Add(Me.opzRaggruppaPerCategoria)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Location = New System.Drawing.Point(5, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(134, 105)
        Me.GroupBox4.TabIndex = 933
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Raggruppa dati per"
        Me.opzRaggruppaPerArticolo.AutoSize = True
        Me.opzRaggruppaPerArticolo.Checked = True
        Me.opzRaggruppaPerArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggruppaPerArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzRaggruppaPerArticolo.Location = New System.Drawing.Point(10, 33)
        Me.opzRaggruppaPerArticolo.Name = "opzRaggruppaPerArticolo"
        Me.opzRaggruppaPerArticolo.Size = New System.Drawing.Size(84, 17)
        Me.opzRaggruppaPerArticolo.TabIndex = 913
        Me.opzRaggruppaPerArticolo.TabStop = True
        Me.opzRaggruppaPerArticolo.Text = "Per Articolo"
        Me.opzRaggruppaPerArticolo.UseVisualStyleBackColor = True
        Me.opzRaggruppaPerCategoria.AutoSize = True
        Me.opzRaggruppaPerCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggruppaPerCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzRaggruppaPerCategoria.Location = New System.Drawing.Point(10, 70)
        Me.opzRaggruppaPerCategoria.Name = "opzRaggruppaPerCategoria"
        Me.opzRaggruppaPerCategoria.Size = New System.Drawing.Size(94, 17)
        Me.opzRaggruppaPerCategoria.TabIndex = 914
        Me.opzRaggruppaPerCategoria.Text = "Per Categoria"
        Me.opzRaggruppaPerCategoria.UseVisualStyleBackColor = True
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(31, 55, 77)
        Me.Label12.Location = New System.Drawing.Point(13, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(299, 30)
        Me.Label12.TabIndex = 932
        Me.Label12.Text = "Analisi e trend vendite articoli"
        Me.PanelFiltri.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PanelFiltri.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFiltri.Controls.Add(Me.btnEsportaAnalisi)
        Me.PanelFiltri.Controls.Add(Me.PanelFiltriArt)
        Me.PanelFiltri.Controls.Add(Me.GroupBox3)
        Me.PanelFiltri.Controls.Add(Me.BtnAnalizza)
        Me.PanelFiltri.Controls.Add(Me.Label9)
        Me.PanelFiltri.Location = New System.Drawing.Point(145, 38)
        Me.PanelFiltri.Name = "PanelFiltri"
        Me.PanelFiltri.Size = New System.Drawing.Size(951, 105)
        Me.PanelFiltri.TabIndex = 931
        Me.PanelFiltri.Visible = False
        Me.btnEsportaAnalisi.BackColor = System.Drawing.Color.FromArgb(0, 174, 219)
        Me.btnEsportaAnalisi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsportaAnalisi.ForeColor = System.Drawing.Color.White
        Me.btnEsportaAnalisi.Location = New System.Drawing.Point(691, 52)
        Me.btnEsportaAnalisi.Name = "btnEsportaAnalisi"
        Me.btnEsportaAnalisi.Size = New System.Drawing.Size(252, 23)
        Me.btnEsportaAnalisi.TabIndex = 917
        Me.btnEsportaAnalisi.Text = "Esporta in file CSV"
        Me.btnEsportaAnalisi.UseVisualStyleBackColor = False
        Me.PanelFiltriArt.Controls.Add(Me.txtDescrizione)
        Me.PanelFiltriArt.Controls.Add(Me.lblDescr)
        Me.PanelFiltriArt.Controls.Add(Me.opzUgualeACodArt)
        Me.PanelFiltriArt.Controls.Add(Me.txtCodArticolo)
        Me.PanelFiltriArt.Controls.Add(Me.opzCheInizianoPer)
        Me.PanelFiltriArt.Controls.Add(Me.Label11)
        Me.PanelFiltriArt.Controls.Add(Me.opzCheContengono)
        Me.PanelFiltriArt.Controls.Add(Me.Label101)
        Me.PanelFiltriArt.Location = New System.Drawing.Point(3, 22)
        Me.PanelFiltriArt.Name = "PanelFiltriArt"
        Me.PanelFiltriArt.Size = New System.Drawing.Size(541, 73)
        Me.PanelFiltriArt.TabIndex = 916
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(263, 23)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(271, 22)
        Me.txtDescrizione.TabIndex = 35
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescr.Location = New System.Drawing.Point(263, 7)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Size = New System.Drawing.Size(66, 13)
        Me.lblDescr.TabIndex = 34
        Me.lblDescr.Text = "Descrizione"
        Me.opzUgualeACodArt.AutoSize = True
        Me.opzUgualeACodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeACodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeACodArt.Location = New System.Drawing.Point(7, 47)
        Me.opzUgualeACodArt.Name = "opzUgualeACodArt"
        Me.opzUgualeACodArt.Size = New System.Drawing.Size(79, 17)
        Me.opzUgualeACodArt.TabIndex = 913
        Me.opzUgualeACodArt.Text = "uguale a..."
        Me.opzUgualeACodArt.UseVisualStyleBackColor = True
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.Location = New System.Drawing.Point(146, 23)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(109, 22)
        Me.txtCodArticolo.TabIndex = 33
        Me.opzCheInizianoPer.AutoSize = True
        Me.opzCheInizianoPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheInizianoPer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheInizianoPer.Location = New System.Drawing.Point(7, 27)
        Me.opzCheInizianoPer.Name = "opzCheInizianoPer"
        Me.opzCheInizianoPer.Size = New System.Drawing.Size(116, 17)
        Me.opzCheInizianoPer.TabIndex = 911
        Me.opzCheInizianoPer.Text = "che iniziano per..."
        Me.opzCheInizianoPer.UseVisualStyleBackColor = True
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(146, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Cod. Articolo"
        Me.opzCheContengono.AutoSize = True
        Me.opzCheContengono.Checked = True
        Me.opzCheContengono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContengono.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContengono.Location = New System.Drawing.Point(7, 7)
        Me.opzCheContengono.Name = "opzCheContengono"
        Me.opzCheContengono.Size = New System.Drawing.Size(119, 17)
        Me.opzCheContengono.TabIndex = 912
        Me.opzCheContengono.TabStop = True
        Me.opzCheContengono.Text = "che contengono..."
        Me.opzCheContengono.UseVisualStyleBackColor = True
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(146, 47)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(388, 15)
        Me.Label101.TabIndex = 910
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox3.Controls.Add(Me.opzOrdinaPerVenduto)
        Me.GroupBox3.Controls.Add(Me.opzOrdinaPerDescizione)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Location = New System.Drawing.Point(548, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(135, 86)
        Me.GroupBox3.TabIndex = 915
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ordina dati per"
        Me.opzOrdinaPerVenduto.AutoSize = True
        Me.opzOrdinaPerVenduto.Checked = True
        Me.opzOrdinaPerVenduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdinaPerVenduto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzOrdinaPerVenduto.Location = New System.Drawing.Point(10, 26)
        Me.opzOrdinaPerVenduto.Name = "opzOrdinaPerVenduto"
        Me.opzOrdinaPerVenduto.Size = New System.Drawing.Size(110, 17)
        Me.opzOrdinaPerVenduto.TabIndex = 913
        Me.opzOrdinaPerVenduto.TabStop = True
        Me.opzOrdinaPerVenduto.Text = "Tot. Qtà Venduta"
        Me.opzOrdinaPerVenduto.UseVisualStyleBackColor = True
        Me.opzOrdinaPerDescizione.AutoSize = True
        Me.opzOrdinaPerDescizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdinaPerDescizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzOrdinaPerDescizione.Location = New System.Drawing.Point(10, 56)
        Me.opzOrdinaPerDescizione.Name = "opzOrdinaPerDescizione"
        Me.opzOrdinaPerDescizione.Size = New System.Drawing.Size(80, 17)
        Me.opzOrdinaPerDescizione.TabIndex = 914
        Me.opzOrdinaPerDescizione.Text = "Descizione"
        Me.opzOrdinaPerDescizione.UseVisualStyleBackColor = True
        Me.BtnAnalizza.BackColor = System.Drawing.Color.FromArgb(0, 174, 219)
        Me.BtnAnalizza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAnalizza.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnalizza.ForeColor = System.Drawing.Color.White
        Me.BtnAnalizza.Image = My.Resources.Resources.combo_chart_35px
        Me.BtnAnalizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAnalizza.Location = New System.Drawing.Point(691, 4)
        Me.BtnAnalizza.Name = "BtnAnalizza"
        Me.BtnAnalizza.Size = New System.Drawing.Size(252, 47)
        Me.BtnAnalizza.TabIndex = 914
        Me.BtnAnalizza.Text = "Avvia Analisi"
        Me.BtnAnalizza.UseVisualStyleBackColor = False
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.Label9.Location = New System.Drawing.Point(7, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 17)
        Me.Label9.TabIndex = 37
    End Sub

End Class
