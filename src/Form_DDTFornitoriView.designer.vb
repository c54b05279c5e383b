Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.btnNotePièDiPagina.Size = New System.Drawing.Size(30, 30)
        Me.btnNotePièDiPagina.TabIndex = 494
        Me.btnNotePièDiPagina.TabStop = False
        Me.btnNotePièDiPagina.UseVisualStyleBackColor = False
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(21, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 13)
        Me.Label16.TabIndex = 493
        Me.Label16.Text = "Inserimento Note a piè di pagina"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(21, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 491
        Me.Label17.Text = "Inserimento Note aggiuntive"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnNoteDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNoteDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoteDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNoteDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoteDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoteDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNoteDoc.Location = New System.Drawing.Point(853, 38)
        Me.btnNoteDoc.Name = "btnNoteDoc"
        Me.btnNoteDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnNoteDoc.TabIndex = 490
        Me.btnNoteDoc.TabStop = False
        Me.btnNoteDoc.UseVisualStyleBackColor = False
        Me.txtNoteGeneriche.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteGeneriche.Location = New System.Drawing.Point(22, 38)
        Me.txtNoteGeneriche.Multiline = True
        Me.txtNoteGeneriche.Name = "txtNoteGeneriche"
        Me.txtNoteGeneriche.Size = New System.Drawing.Size(827, 56)
        Me.txtNoteGeneriche.TabIndex = 489
        Me.TabDettagliDocumento.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDettagliDocumento.Controls.Add(Me.lblNumRighe)
        Me.TabDettagliDocumento.Controls.Add(Me.lblTotQta)
        Me.TabDettagliDocumento.Controls.Add(Me.dgDettagli)
        Me.TabDettagliDocumento.Controls.Add(Me.TabControl2)
        Me.TabDettagliDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDettagliDocumento.Location = New System.Drawing.Point(4, 22)
        Me.TabDettagliDocumento.Name = "TabDettagliDocumento"
        Me.TabDettagliDocumento.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDettagliDocumento.Size = New System.Drawing.Size(1098, 460)
        Me.TabDettagliDocumento.TabIndex = 0
        Me.TabDettagliDocumento.Text = "Dettagli Documento"
        '
        'lblNumRighe
        '
        Me.lblNumRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRighe.AutoSize = True
        Me.lblNumRighe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRighe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumRighe.Location = New System.Drawing.Point(7, 440)
        Me.lblNumRighe.Name = "lblNumRighe"
        Me.lblNumRighe.Size = New System.Drawing.Size(44, 15)
        Me.lblNumRighe.TabIndex = 918
        Me.lblNumRighe.Text = "N.voci:"
        '
        'lblTotQta
        '
        Me.lblTotQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotQta.AutoSize = True
        Me.lblTotQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotQta.Location = New System.Drawing.Point(273, 440)
        Me.lblTotQta.Name = "lblTotQta"
        Me.lblTotQta.Size = New System.Drawing.Size(52, 15)
        Me.lblTotQta.TabIndex = 919
        Me.lblTotQta.Text = "Tot. Qtà:"
        '
        'dgDettagli
        '
        Me.dgDettagli.AllowDrop = True
        Me.dgDettagli.AllowUserToAddRows = False
        Me.dgDettagli.AllowUserToOrderColumns = True
        Me.dgDettagli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettagli.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgDettagli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDettagli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgDettagli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettagli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRiga, Me.IDFattura, Me.NumDoc, Me.CodArticolo, Me.categoria, Me.Descrizione, Me.Taglia, Me.Colore, Me.col_ModArticolo, Me.UnitàM, Me.AliquotaIVA, Me.Quantità, Me.PrzUnit4dec, Me.PrzIvaEscl, Me.PrzIvaIncl, Me.StoricoPrezzi, Me.colCheckListino, Me.Sconto1, Me.Sconto2, Me.Sconto3, Me.Sconto4, Me.Sconto5, Me.PrzUnitScontato, Me.PrzUnitScontatoIvato, Me.CentroDiCosto, Me.IDCentroDiCosto, Me.TotaleImponibile, Me.TotaleImposta, Me.IDarticolo, Me.IDCodIva, Me.Anno, Me.IDCategorie, Me.Importo, Me.ImportoIvato, Me.Magazzino, Me.IDTipoConto, Me.colTipoConto, Me.IDTaglia, Me.IDColore, Me.IDDocIncluso, Me.IDTipoDocIncluso, Me.MovimentaMag, Me.SerialeLotto, Me.DataScadLotto, Me.DataProdLotto, Me.IDTipologiaArt, Me.Giacenza, Me.colIDMagazzino, Me.col_Marca, Me.col_SottoCategoria, Me.colIDFormato})
        Me.dgDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettagli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDettagli.Location = New System.Drawing.Point(7, 142)
        Me.dgDettagli.Name = "dgDettagli"
        Me.dgDettagli.RowHeadersWidth = 30
        Me.dgDettagli.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDettagli.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgDettagli.Size = New System.Drawing.Size(1085, 295)
        Me.dgDettagli.TabIndex = 2
        Me.dgDettagli.TabStop = False
        '
        'IDRiga
        '
        DataGridViewCellStyle28.NullValue = "0"
        Me.IDRiga.DefaultCellStyle = DataGridViewCellStyle28
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.Visible = False
        Me.IDRiga.Width = 50
        '
        'IDFattura
        '
        Me.IDFattura.HeaderText = "IDFattura"
        Me.IDFattura.Name = "IDFattura"
        Me.IDFattura.Visible = False
        Me.IDFattura.Width = 50
        '
        'NumDoc
        '
        Me.NumDoc.HeaderText = "Num. Doc."
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.Visible = False
        Me.NumDoc.Width = 80
        '
        'CodArticolo
        '
        Me.CodArticolo.HeaderText = "Cod. Art."
        Me.CodArticolo.Name = "CodArticolo"
        Me.CodArticolo.Width = 80
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Width = 260
        '
        'Taglia
        '
        Me.Taglia.HeaderText = "Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Visible = False
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        Me.Colore.ReadOnly = True
        Me.Colore.Visible = False
        '
        'col_ModArticolo
        '
        Me.col_ModArticolo.HeaderText = "Edit Art.*"
        Me.col_ModArticolo.Image = Global.GalsaNor.My.Resources.Resources.edita_InRiga
        Me.col_ModArticolo.MinimumWidth = 35
        Me.col_ModArticolo.Name = "col_ModArticolo"
        Me.col_ModArticolo.Width = 35
        '
        'UnitàM
        '
        Me.UnitàM.HeaderText = "UM"
        Me.UnitàM.MaxInputLength = 10
        Me.UnitàM.Name = "UnitàM"
        Me.UnitàM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnitàM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitàM.Width = 40
        '
        'AliquotaIVA
        '
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AliquotaIVA.DefaultCellStyle = DataGridViewCellStyle4
        Me.AliquotaIVA.HeaderText = "Aliq. IVA*"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AliquotaIVA.Text = "Aliq. IVA"
        Me.AliquotaIVA.ToolTipText = "Aliq. IVA"
        Me.AliquotaIVA.Width = 120
        '
        'Quantità
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = "0"
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle5
        Me.Quantità.HeaderText = "Q.tà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.Width = 50
        '
        'PrzUnit4dec
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = Nothing
        Me.PrzUnit4dec.DefaultCellStyle = DataGridViewCellStyle6
        Me.PrzUnit4dec.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.PrzUnit4dec.Name = "PrzUnit4dec"
        Me.PrzUnit4dec.Visible = False
        '
        'PrzIvaEscl
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrzIvaEscl.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrzIvaEscl.HeaderText = "Prz. iva escl"
        Me.PrzIvaEscl.Name = "PrzIvaEscl"
        Me.PrzIvaEscl.Width = 80
        '
        'PrzIvaIncl
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.NullValue = "0"
        Me.PrzIvaIncl.DefaultCellStyle = DataGridViewCellStyle8
        Me.PrzIvaIncl.HeaderText = "Prz. iva incl"
        Me.PrzIvaIncl.Name = "PrzIvaIncl"
        Me.PrzIvaIncl.Visible = False
        '
        'StoricoPrezzi
        '
        Me.StoricoPrezzi.HeaderText = "Storico Prezzi"
        Me.StoricoPrezzi.Name = "StoricoPrezzi"
        '
        'colCheckListino
        '
        Me.colCheckListino.HeaderText = ""
        Me.colCheckListino.Name = "colCheckListino"
        Me.colCheckListino.Visible = False
        Me.colCheckListino.Width = 30
        '
        'Sconto1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = "0"
        Me.Sconto1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Sconto1.HeaderText = "Sc.1"
        Me.Sconto1.Name = "Sconto1"
        Me.Sconto1.Width = 40
        '
        'Sconto2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.NullValue = "0"
        Me.Sconto2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Sconto2.HeaderText = "Sc.2"
        Me.Sconto2.Name = "Sconto2"
        Me.Sconto2.Visible = False
        Me.Sconto2.Width = 40
        '
        'Sconto3
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.NullValue = "0"
        Me.Sconto3.DefaultCellStyle = DataGridViewCellStyle15
        Me.Sconto3.HeaderText = "Sc.3"
        Me.Sconto3.Name = "Sconto3"
        Me.Sconto3.Visible = False
        Me.Sconto3.Width = 40
        '
        'Sconto4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.NullValue = "0"
        Me.Sconto4.DefaultCellStyle = DataGridViewCellStyle10
        Me.Sconto4.HeaderText = "Sc.4"
        Me.Sconto4.Name = "Sconto4"
        Me.Sconto4.Width = 40
        '
        'Sconto5
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.NullValue = "0"
        Me.Sconto5.DefaultCellStyle = DataGridViewCellStyle11
        Me.Sconto5.HeaderText = "Sc.5"
        Me.Sconto5.Name = "Sconto5"
        Me.Sconto5.Width = 40
        '
        'PrzUnitScontato
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrzUnitScontato.DefaultCellStyle = DataGridViewCellStyle12
        Me.PrzUnitScontato.HeaderText = "Prz. Unit. Sc."
        Me.PrzUnitScontato.Name = "PrzUnitScontato"
        Me.PrzUnitScontato.ReadOnly = True
        Me.PrzUnitScontato.Width = 80
        '
        'PrzUnitScontatoIvato
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrzUnitScontatoIvato.DefaultCellStyle = DataGridViewCellStyle13
        Me.PrzUnitScontatoIvato.HeaderText = "Prz. Unit. Sc. Ivato "
        Me.PrzUnitScontatoIvato.Name = "PrzUnitScontatoIvato"
        Me.PrzUnitScontatoIvato.ReadOnly = True
        Me.PrzUnitScontatoIvato.Visible = False
        Me.PrzUnitScontatoIvato.Width = 80
        '
        'CentroDiCosto
        '
        Me.CentroDiCosto.HeaderText = "Centro di costo*"
        Me.CentroDiCosto.Name = "CentroDiCosto"
        Me.CentroDiCosto.Text = "Centro di costo"
        Me.CentroDiCosto.ToolTipText = "Centro di costo"
        Me.CentroDiCosto.Visible = False
        '
        'IDCentroDiCosto
        '
        Me.IDCentroDiCosto.HeaderText = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Name = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Visible = False
        '
        'TotaleImponibile
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle14
        Me.TotaleImponibile.HeaderText = "Tot. Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Visible = False
        '
        'TotaleImposta
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.NullValue = "0"
        Me.TotaleImposta.DefaultCellStyle = DataGridViewCellStyle16
        Me.TotaleImposta.HeaderText = "Tot. Imposta"
        Me.TotaleImposta.Name = "TotaleImposta"
        Me.TotaleImposta.ReadOnly = True
        Me.TotaleImposta.Visible = False
        '
        'IDarticolo
        '
        Me.IDarticolo.HeaderText = "IDarticolo"
        Me.IDarticolo.Name = "IDarticolo"
        Me.IDarticolo.Visible = False
        '
        'IDCodIva
        '
        Me.IDCodIva.HeaderText = "IDCodiceIva"
        Me.IDCodIva.Name = "IDCodIva"
        Me.IDCodIva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDCodIva.Visible = False
        '
        'Anno
        '
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.Visible = False
        '
        'IDCategorie
        '
        Me.IDCategorie.HeaderText = "IDCategorie"
        Me.IDCategorie.Name = "IDCategorie"
        Me.IDCategorie.Visible = False
        '
        'Importo
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.NullValue = "0"
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle17
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'ImportoIvato
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.NullValue = "0"
        Me.ImportoIvato.DefaultCellStyle = DataGridViewCellStyle18
        Me.ImportoIvato.HeaderText = "Importo ivato"
        Me.ImportoIvato.Name = "ImportoIvato"
        Me.ImportoIvato.Visible = False
        '
        'Magazzino
        '
        Me.Magazzino.HeaderText = "Magazzino (*)"
        Me.Magazzino.MinimumWidth = 100
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Magazzino.Text = "Magazzino"
        Me.Magazzino.ToolTipText = "Magazzino"
        Me.Magazzino.Width = 130
        '
        'IDTipoConto
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Format = "N0"
        DataGridViewCellStyle19.NullValue = "0"
        Me.IDTipoConto.DefaultCellStyle = DataGridViewCellStyle19
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDTipoConto.Visible = False
        '
        'colTipoConto
        '
        Me.colTipoConto.HeaderText = "Tipo Conto*"
        Me.colTipoConto.Name = "colTipoConto"
        Me.colTipoConto.Text = "Tipo Conto"
        Me.colTipoConto.ToolTipText = "Tipo Conto"
        '
        'IDTaglia
        '
        Me.IDTaglia.HeaderText = "IDTaglia"
        Me.IDTaglia.Name = "IDTaglia"
        Me.IDTaglia.Visible = False
        '
        'IDColore
        '
        Me.IDColore.HeaderText = "IDColore"
        Me.IDColore.Name = "IDColore"
        Me.IDColore.Visible = False
        '
        'IDDocIncluso
        '
        DataGridViewCellStyle20.NullValue = "0"
        Me.IDDocIncluso.DefaultCellStyle = DataGridViewCellStyle20
        Me.IDDocIncluso.HeaderText = "IDDoc.Incluso"
        Me.IDDocIncluso.Name = "IDDocIncluso"
        Me.IDDocIncluso.Visible = False
        '
        'IDTipoDocIncluso
        '
        DataGridViewCellStyle21.NullValue = "0"
        Me.IDTipoDocIncluso.DefaultCellStyle = DataGridViewCellStyle21
        Me.IDTipoDocIncluso.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Name = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Visible = False
        '
        'MovimentaMag
        '
        Me.MovimentaMag.HeaderText = "Carica In Magazzino"
        Me.MovimentaMag.Name = "MovimentaMag"
        Me.MovimentaMag.Width = 110
        '
        'SerialeLotto
        '
        Me.SerialeLotto.HeaderText = "Seriale\Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        '
        'DataScadLotto
        '
        DataGridViewCellStyle22.Format = "d"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataScadLotto.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataScadLotto.HeaderText = "Data Scad. Lotto"
        Me.DataScadLotto.Name = "DataScadLotto"
        '
        'DataProdLotto
        '
        DataGridViewCellStyle23.Format = "d"
        Me.DataProdLotto.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataProdLotto.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto.Name = "DataProdLotto"
        Me.DataProdLotto.ReadOnly = True
        '
        'IDTipologiaArt
        '
        DataGridViewCellStyle24.Format = "N0"
        DataGridViewCellStyle24.NullValue = "0"
        Me.IDTipologiaArt.DefaultCellStyle = DataGridViewCellStyle24
        Me.IDTipologiaArt.HeaderText = "IDTipologiaArt"
        Me.IDTipologiaArt.Name = "IDTipologiaArt"
        Me.IDTipologiaArt.Visible = False
        '
        'Giacenza
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle25
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Visible = False
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.HeaderText = "IDMagazzino"
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.Visible = False
        '
        'col_Marca
        '
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
        Me.col_Marca.Visible = False
        '
        'col_SottoCategoria
        '
        Me.col_SottoCategoria.HeaderText = "SottoCategoria"
        Me.col_SottoCategoria.Name = "col_SottoCategoria"
        Me.col_SottoCategoria.Visible = False
        '
        'colIDFormato
        '
        Me.colIDFormato.HeaderText = "IDFormato"
        Me.colIDFormato.Name = "colIDFormato"
        Me.colIDFormato.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1097, 139)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.pannelloInsRapido)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1089, 113)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Inserimento "
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnArticoli)
        Me.Panel5.Controls.Add(Me.lnkcancellaCentriCosto)
        Me.Panel5.Controls.Add(Me.btnNumerazione)
        Me.Panel5.Controls.Add(Me.cmbNr2)
        Me.Panel5.Controls.Add(Me.btnArticoliCLiente)
        Me.Panel5.Controls.Add(Me.btnCentriDiCosto)
        Me.Panel5.Controls.Add(Me.lblCentriDiCosto)
        Me.Panel5.Controls.Add(Me.cmbCentriDiCosto)
        Me.Panel5.Controls.Add(Me.btnSpeseC)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(6, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1077, 46)
        Me.Panel5.TabIndex = 909
        '
        'btnArticoli
        '
        Me.btnArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticoli.ForeColor = System.Drawing.Color.Black
        Me.btnArticoli.Image = Global.GalsaNor.My.Resources.Resources.w10_product_32px
        Me.btnArticoli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArticoli.Location = New System.Drawing.Point(3, 6)
        Me.btnArticoli.Name = "btnArticoli"
        Me.btnArticoli.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoli.TabIndex = 64
        Me.btnArticoli.Text = "Articoli"
        Me.btnArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoli.UseVisualStyleBackColor = False
        '
        'lnkcancellaCentriCosto
        '
        Me.lnkcancellaCentriCosto.AutoSize = True
        Me.lnkcancellaCentriCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcancellaCentriCosto.LinkColor = System.Drawing.Color.Maroon
        Me.lnkcancellaCentriCosto.Location = New System.Drawing.Point(675, 4)
        Me.lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        Me.lnkcancellaCentriCosto.Size = New System.Drawing.Size(48, 13)
        Me.lnkcancellaCentriCosto.TabIndex = 615
        Me.lnkcancellaCentriCosto.TabStop = True
        Me.lnkcancellaCentriCosto.Text = "Cancella"
        Me.lnkcancellaCentriCosto.Visible = False
        '
        'btnNumerazione
        '
        Me.btnNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazione.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNumerazione.Location = New System.Drawing.Point(967, 8)
        Me.btnNumerazione.Name = "btnNumerazione"
        Me.btnNumerazione.Size = New System.Drawing.Size(32, 30)
        Me.btnNumerazione.TabIndex = 443
        Me.btnNumerazione.TabStop = False
        Me.btnNumerazione.UseVisualStyleBackColor = False
        Me.btnNumerazione.Visible = False
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNr2.DisplayMember = "IDNumSec"
        Me.cmbNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNr2.FormattingEnabled = True
        Me.cmbNr2.Location = New System.Drawing.Point(903, 12)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(61, 24)
        Me.cmbNr2.TabIndex = 1
        Me.cmbNr2.ValueMember = "IDNumSec"
        Me.cmbNr2.Visible = False
        '
        'btnArticoliCLiente
        '
        Me.btnArticoliCLiente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnArticoliCLiente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArticoliCLiente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArticoliCLiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoliCLiente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticoliCLiente.ForeColor = System.Drawing.Color.Black
        Me.btnArticoliCLiente.Image = Global.GalsaNor.My.Resources.Resources.w10_product_32px
        Me.btnArticoliCLiente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArticoliCLiente.Location = New System.Drawing.Point(235, 6)
        Me.btnArticoliCLiente.Name = "btnArticoliCLiente"
        Me.btnArticoliCLiente.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoliCLiente.TabIndex = 70
        Me.btnArticoliCLiente.Text = "Articoli" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Associati"
        Me.btnArticoliCLiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoliCLiente.UseVisualStyleBackColor = False
        '
        'btnCentriDiCosto
        '
        Me.btnCentriDiCosto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCentriDiCosto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCentriDiCosto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCentriDiCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCentriDiCosto.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnCentriDiCosto.Location = New System.Drawing.Point(731, 15)
        Me.btnCentriDiCosto.Name = "btnCentriDiCosto"
        Me.btnCentriDiCosto.Size = New System.Drawing.Size(30, 30)
        Me.btnCentriDiCosto.TabIndex = 614
        Me.btnCentriDiCosto.TabStop = False
        Me.btnCentriDiCosto.UseVisualStyleBackColor = False
        Me.btnCentriDiCosto.Visible = False
        '
        'lblCentriDiCosto
        '
        Me.lblCentriDiCosto.AutoSize = True
        Me.lblCentriDiCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentriDiCosto.ForeColor = System.Drawing.Color.Navy
        Me.lblCentriDiCosto.Location = New System.Drawing.Point(512, 6)
        Me.lblCentriDiCosto.Name = "lblCentriDiCosto"
        Me.lblCentriDiCosto.Size = New System.Drawing.Size(75, 13)
        Me.lblCentriDiCosto.TabIndex = 613
        Me.lblCentriDiCosto.Text = "Centri di Costo"
        Me.lblCentriDiCosto.Visible = False
        '
        'cmbCentriDiCosto
        '
        Me.cmbCentriDiCosto.BackColor = System.Drawing.Color.Lavender
        Me.cmbCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCentriDiCosto.DisplayMember = "Magazzino"
        Me.cmbCentriDiCosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCentriDiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCentriDiCosto.FormattingEnabled = True
        Me.cmbCentriDiCosto.Location = New System.Drawing.Point(508, 20)
        Me.cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        Me.cmbCentriDiCosto.Size = New System.Drawing.Size(219, 21)
        Me.cmbCentriDiCosto.TabIndex = 612
        Me.cmbCentriDiCosto.ValueMember = "IDMagazzino"
        Me.cmbCentriDiCosto.Visible = False
        '
        'btnSpeseC
        '
        Me.btnSpeseC.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpeseC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpeseC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpeseC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpeseC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpeseC.ForeColor = System.Drawing.Color.Black
        Me.btnSpeseC.Image = Global.GalsaNor.My.Resources.Resources.w10_bill_32px
        Me.btnSpeseC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpeseC.Location = New System.Drawing.Point(119, 6)
        Me.btnSpeseC.Name = "btnSpeseC"
        Me.btnSpeseC.Size = New System.Drawing.Size(116, 36)
        Me.btnSpeseC.TabIndex = 66
        Me.btnSpeseC.Text = "Spese Varie"
        Me.btnSpeseC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpeseC.UseVisualStyleBackColor = False
        '
        'pannelloInsRapido
        '
        Me.pannelloInsRapido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pannelloInsRapido.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pannelloInsRapido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pannelloInsRapido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.Label9)
        Me.pannelloInsRapido.Controls.Add(Me.btnApriDlgArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtDescrArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtFocusSu)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrz4Dec)
        Me.pannelloInsRapido.Controls.Add(Me.lblMsgBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.txtIDArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.lblPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.Label69)
        Me.pannelloInsRapido.Controls.Add(Me.txtQta)
        Me.pannelloInsRapido.Controls.Add(Me.Label68)
        Me.pannelloInsRapido.Controls.Add(Me.btnAggiungiAlDoc)
        Me.pannelloInsRapido.Controls.Add(Me.txtBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.Label13)
        Me.pannelloInsRapido.Controls.Add(Me.txtCodArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.Label5)
        Me.pannelloInsRapido.Controls.Add(Me.Label12)
        Me.pannelloInsRapido.Controls.Add(Me.cmbMagazzino)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzoIvato)
        Me.pannelloInsRapido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pannelloInsRapido.Location = New System.Drawing.Point(6, 50)
        Me.pannelloInsRapido.Name = "pannelloInsRapido"
        Me.pannelloInsRapido.Size = New System.Drawing.Size(1077, 58)
        Me.pannelloInsRapido.TabIndex = 71
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo.Location = New System.Drawing.Point(699, 16)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(69, 22)
        Me.txtPrezzo.TabIndex = 9
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 15)
        Me.Label9.TabIndex = 909
        Me.Label9.Text = "+'Invio' per ricerca"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgArticolo
        '
        Me.btnApriDlgArticolo.BackColor = System.Drawing.Color.LightGray
        Me.btnApriDlgArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgArticolo.Location = New System.Drawing.Point(617, 16)
        Me.btnApriDlgArticolo.Name = "btnApriDlgArticolo"
        Me.btnApriDlgArticolo.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgArticolo.TabIndex = 716
        Me.btnApriDlgArticolo.Text = "v"
        Me.btnApriDlgArticolo.UseVisualStyleBackColor = False
        '
        'txtDescrArticolo
        '
        Me.txtDescrArticolo.BackColor = System.Drawing.Color.White
        Me.txtDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrArticolo.Location = New System.Drawing.Point(290, 16)
        Me.txtDescrArticolo.Name = "txtDescrArticolo"
        Me.txtDescrArticolo.ReadOnly = True
        Me.txtDescrArticolo.Size = New System.Drawing.Size(346, 22)
        Me.txtDescrArticolo.TabIndex = 7
        '
        'txtFocusSu
        '
        Me.txtFocusSu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFocusSu.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFocusSu.Location = New System.Drawing.Point(491, -4)
        Me.txtFocusSu.Name = "txtFocusSu"
        Me.txtFocusSu.Size = New System.Drawing.Size(47, 22)
        Me.txtFocusSu.TabIndex = 602
        Me.txtFocusSu.TabStop = False
        Me.txtFocusSu.Visible = False
        '
        'txtPrz4Dec
        '
        Me.txtPrz4Dec.AcceptsReturn = True
        Me.txtPrz4Dec.AcceptsTab = True
        Me.txtPrz4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrz4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrz4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrz4Dec.Location = New System.Drawing.Point(544, -1)
        Me.txtPrz4Dec.Name = "txtPrz4Dec"
        Me.txtPrz4Dec.Size = New System.Drawing.Size(72, 22)
        Me.txtPrz4Dec.TabIndex = 601
        Me.txtPrz4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrz4Dec.Visible = False
        Me.txtPrz4Dec.WordWrap = False
        '
        'lblMsgBarcode
        '
        Me.lblMsgBarcode.AutoSize = True
        Me.lblMsgBarcode.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblMsgBarcode.Location = New System.Drawing.Point(132, 39)
        Me.lblMsgBarcode.Name = "lblMsgBarcode"
        Me.lblMsgBarcode.Size = New System.Drawing.Size(146, 13)
        Me.lblMsgBarcode.TabIndex = 598
        Me.lblMsgBarcode.Text = "Codice a barre inesistente!!"
        Me.lblMsgBarcode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMsgBarcode.Visible = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.Location = New System.Drawing.Point(429, -4)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(66, 22)
        Me.txtIDArticolo.TabIndex = 596
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.Visible = False
        '
        'lblPrezzo
        '
        Me.lblPrezzo.AutoSize = True
        Me.lblPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrezzo.ForeColor = System.Drawing.Color.Black
        Me.lblPrezzo.Location = New System.Drawing.Point(699, 2)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.Size = New System.Drawing.Size(40, 13)
        Me.lblPrezzo.TabIndex = 500
        Me.lblPrezzo.Text = "Prezzo"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(642, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 13)
        Me.Label69.TabIndex = 498
        Me.Label69.Text = "Quantità"
        '
        'txtQta
        '
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQta.Location = New System.Drawing.Point(642, 16)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(51, 22)
        Me.txtQta.TabIndex = 8
        Me.txtQta.Text = "1"
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(296, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 13)
        Me.Label68.TabIndex = 496
        Me.Label68.Text = "Descrizione Articolo"
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_add_receipt_25px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(951, 7)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(120, 36)
        Me.btnAggiungiAlDoc.TabIndex = 11
        Me.btnAggiungiAlDoc.Text = "Aggiungi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al doc."
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(123, 16)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(163, 22)
        Me.txtBarcode.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 463
        Me.Label13.Text = "Codice Articolo"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 16)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(110, 22)
        Me.txtCodArticolo.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(773, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 13)
        Me.Label5.TabIndex = 459
        Me.Label5.Text = "Carica Merce In Magazzino"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(122, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 458
        Me.Label12.Text = "Codice a Barre"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(774, 17)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(170, 21)
        Me.cmbMagazzino.TabIndex = 10
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'txtPrezzoIvato
        '
        Me.txtPrezzoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzoIvato.Location = New System.Drawing.Point(699, 16)
        Me.txtPrezzoIvato.Name = "txtPrezzoIvato"
        Me.txtPrezzoIvato.Size = New System.Drawing.Size(69, 22)
        Me.txtPrezzoIvato.TabIndex = 9
        Me.txtPrezzoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1089, 113)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Spese, Sconti"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.Controls.Add(Me.txtInsScInRighe)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.btnSelSconto)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.cmbSelSconto)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Location = New System.Drawing.Point(646, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(435, 100)
        Me.Panel7.TabIndex = 623
        '
        'txtInsScInRighe
        '
        Me.txtInsScInRighe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsScInRighe.Location = New System.Drawing.Point(190, 53)
        Me.txtInsScInRighe.Name = "txtInsScInRighe"
        Me.txtInsScInRighe.Size = New System.Drawing.Size(51, 25)
        Me.txtInsScInRighe.TabIndex = 624
        Me.txtInsScInRighe.Text = "0,0"
        Me.txtInsScInRighe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(244, 54)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 21)
        Me.Label22.TabIndex = 625
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSelSconto
        '
        Me.btnSelSconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelSconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelSconto.Image = Global.GalsaNor.My.Resources.Resources.w10_deposit_32px
        Me.btnSelSconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelSconto.Location = New System.Drawing.Point(273, 46)
        Me.btnSelSconto.Name = "btnSelSconto"
        Me.btnSelSconto.Size = New System.Drawing.Size(99, 37)
        Me.btnSelSconto.TabIndex = 623
        Me.btnSelSconto.Text = "Applica"
        Me.btnSelSconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelSconto.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 622
        Me.Label1.Text = "Seleziona"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbSelSconto
        '
        Me.cmbSelSconto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelSconto.FormattingEnabled = True
        Me.cmbSelSconto.Items.AddRange(New Object() {"Sconto 1", "Sconto 2", "Sconto 3", "Sconto 4", "Sconto 5"})
        Me.cmbSelSconto.Location = New System.Drawing.Point(63, 55)
        Me.cmbSelSconto.Name = "cmbSelSconto"
        Me.cmbSelSconto.Size = New System.Drawing.Size(121, 21)
        Me.cmbSelSconto.TabIndex = 515
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(64, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(306, 17)
        Me.Label10.TabIndex = 514
        Me.Label10.Text = "Sconto applicato su tutte le righe del documento"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.txtScontoTot)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Location = New System.Drawing.Point(344, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(296, 100)
        Me.Panel6.TabIndex = 622
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(16, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(265, 17)
        Me.Label25.TabIndex = 513
        Me.Label25.Text = "Sconto applicato sul totale del documento"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtScontoTot
        '
        Me.txtScontoTot.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoTot.Location = New System.Drawing.Point(80, 52)
        Me.txtScontoTot.Name = "txtScontoTot"
        Me.txtScontoTot.Size = New System.Drawing.Size(137, 25)
        Me.txtScontoTot.TabIndex = 4
        Me.txtScontoTot.Text = "0,0"
        Me.txtScontoTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(220, 53)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 21)
        Me.Label29.TabIndex = 444
        Me.Label29.Text = "%"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.txtImpostaSpesa)
        Me.Panel4.Controls.Add(Me.txtAliqIvaSpesa)
        Me.Panel4.Controls.Add(Me.txtImportoSpese)
        Me.Panel4.Controls.Add(Me.txtSpesa)
        Me.Panel4.Controls.Add(Me.txtIdSpesa)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.btnSpese)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.lmk_AnnullaSpesaAggintiva)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Location = New System.Drawing.Point(7, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(331, 100)
        Me.Panel4.TabIndex = 621
        '
        'txtImpostaSpesa
        '
        Me.txtImpostaSpesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImpostaSpesa.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtImpostaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpostaSpesa.Location = New System.Drawing.Point(241, 68)
        Me.txtImpostaSpesa.Name = "txtImpostaSpesa"
        Me.txtImpostaSpesa.ReadOnly = True
        Me.txtImpostaSpesa.Size = New System.Drawing.Size(86, 22)
        Me.txtImpostaSpesa.TabIndex = 621
        Me.txtImpostaSpesa.Text = "0,00"
        Me.txtImpostaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAliqIvaSpesa
        '
        Me.txtAliqIvaSpesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAliqIvaSpesa.BackColor = System.Drawing.SystemColors.Window
        Me.txtAliqIvaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliqIvaSpesa.Location = New System.Drawing.Point(133, 68)
        Me.txtAliqIvaSpesa.Name = "txtAliqIvaSpesa"
        Me.txtAliqIvaSpesa.Size = New System.Drawing.Size(98, 22)
        Me.txtAliqIvaSpesa.TabIndex = 620
        Me.txtAliqIvaSpesa.Text = "0,00"
        Me.txtAliqIvaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoSpese
        '
        Me.txtImportoSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImportoSpese.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoSpese.Location = New System.Drawing.Point(3, 68)
        Me.txtImportoSpese.Name = "txtImportoSpese"
        Me.txtImportoSpese.Size = New System.Drawing.Size(120, 22)
        Me.txtImportoSpese.TabIndex = 619
        Me.txtImportoSpese.Text = "0,00"
        Me.txtImportoSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSpesa
        '
        Me.txtSpesa.AcceptsReturn = True
        Me.txtSpesa.AcceptsTab = True
        Me.txtSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpesa.Location = New System.Drawing.Point(3, 20)
        Me.txtSpesa.Name = "txtSpesa"
        Me.txtSpesa.ReadOnly = True
        Me.txtSpesa.Size = New System.Drawing.Size(275, 22)
        Me.txtSpesa.TabIndex = 0
        '
        'txtIdSpesa
        '
        Me.txtIdSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdSpesa.Location = New System.Drawing.Point(252, 20)
        Me.txtIdSpesa.Name = "txtIdSpesa"
        Me.txtIdSpesa.Size = New System.Drawing.Size(26, 22)
        Me.txtIdSpesa.TabIndex = 615
        Me.txtIdSpesa.TabStop = False
        Me.txtIdSpesa.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(241, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 13)
        Me.Label34.TabIndex = 613
        Me.Label34.Text = "Imposta"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSpese
        '
        Me.btnSpese.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpese.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpese.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnSpese.Location = New System.Drawing.Point(283, 14)
        Me.btnSpese.Name = "btnSpese"
        Me.btnSpese.Size = New System.Drawing.Size(32, 30)
        Me.btnSpese.TabIndex = 510
        Me.btnSpese.TabStop = False
        Me.btnSpese.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 511
        Me.Label38.Text = "Spese Aggiuntive"
    End Sub

End Class
