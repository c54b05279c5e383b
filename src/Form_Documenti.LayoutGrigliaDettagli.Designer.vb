Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabDettagliDocumento.Size = New System.Drawing.Size(1098, 491)
        Me.TabDettagliDocumento.TabIndex = 0
        Me.TabDettagliDocumento.Text = "Dettagli Documento"
        '
        'dgDettagli
        '
        Me.dgDettagli.AllowDrop = True
        Me.dgDettagli.AllowUserToAddRows = False
        Me.dgDettagli.AllowUserToOrderColumns = True
        Me.dgDettagli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettagli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDettagli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgDettagli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettagli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SelezionaInDg, Me.IDRiga, Me.Col_nPos, Me.colIDBuono, Me.IDDocumento, Me.NumDoc, Me.Col_InVisione, Me.CodArticolo, Me.categoria, Me.Descrizione, Me.Taglia, Me.Colore, Me.col_ModArticolo, Me.UnitàM, Me.AliquotaIVA, Me.colIDDicIntento, Me.colNumProtocollo, Me.colDataRicevuta, Me.NumColli, Me.Quantità, Me.Listino, Me.ModListino, Me.PrzUnit4dec, Me.PrzIvaEscl, Me.PrzIvaIncl, Me.StoricoPrezzi, Me.Sconto1, Me.Sconto2, Me.Sconto3, Me.Sconto4, Me.Sconto5, Me.PrzUnitScontato, Me.PrzUnitScontatoIvato, Me.CentroDiCosto, Me.IDCentroDiCosto, Me.TotaleImponibile, Me.TotaleImposta, Me.IDarticolo, Me.IDCodIva, Me.Anno, Me.IDCategorie, Me.Importo, Me.ImportoIvato, Me.Provv, Me.col_ProvvigioneFissa, Me.percentRic, Me.prezzoAcquisto, Me.przAcquistoIvato, Me.TotImponibileRicavo, Me.CalcRitAcconto, Me.QtaConsegnata, Me.QtaDaConsegnare, Me.Magazzino, Me.colTipoConto, Me.IDTipoConto, Me.IDTaglia, Me.IDColore, Me.IDDocIncluso, Me.IDTipoDocIncluso, Me.ScaricaMagazzino, Me.SerialeLotto, Me.DataScadLotto, Me.DataProdLotto, Me.IDTipologiaArt, Me.Giacenza, Me.IdFornRiferimento, Me.NomeFornitoreRif, Me.colIDMagazzino, Me.col_ImportoCompenso, Me.col_CompSaldato, Me.col_SottoCategoria, Me.col_Marca, Me.colCodProduzione, Me.IDOrigineDDT, Me.IDOrigineOrdine, Me.colIDFormato})
        Me.dgDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettagli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDettagli.Location = New System.Drawing.Point(4, 139)
        Me.dgDettagli.Name = "dgDettagli"
        Me.dgDettagli.RowHeadersWidth = 30
        Me.dgDettagli.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDettagli.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgDettagli.Size = New System.Drawing.Size(1090, 296)
        Me.dgDettagli.TabIndex = 2
        Me.dgDettagli.TabStop = False
        '
        'Col_SelezionaInDg
        '
        Me.Col_SelezionaInDg.HeaderText = "Seleziona"
        Me.Col_SelezionaInDg.Name = "Col_SelezionaInDg"
        Me.Col_SelezionaInDg.ReadOnly = True
        Me.Col_SelezionaInDg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_SelezionaInDg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_SelezionaInDg.Width = 70
        '
        'IDRiga
        '
        DataGridViewCellStyle11.NullValue = "0"
        Me.IDRiga.DefaultCellStyle = DataGridViewCellStyle11
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.Visible = False
        Me.IDRiga.Width = 50
        '
        'Col_nPos
        '
        DataGridViewCellStyle19.NullValue = "0"
        Me.Col_nPos.DefaultCellStyle = DataGridViewCellStyle19
        Me.Col_nPos.HeaderText = "nPos"
        Me.Col_nPos.Name = "Col_nPos"
        Me.Col_nPos.ReadOnly = True
        Me.Col_nPos.Visible = False
        Me.Col_nPos.Width = 50
        '
        'colIDBuono
        '
        Me.colIDBuono.HeaderText = "colIDBuono"
        Me.colIDBuono.Name = "colIDBuono"
        Me.colIDBuono.ReadOnly = True
        Me.colIDBuono.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.Visible = False
        Me.IDDocumento.Width = 50
        '
        'NumDoc
        '
        Me.NumDoc.HeaderText = "Num. Doc."
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.Visible = False
        Me.NumDoc.Width = 80
        '
        'Col_InVisione
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.NullValue = "False"
        Me.Col_InVisione.DefaultCellStyle = DataGridViewCellStyle12
        Me.Col_InVisione.HeaderText = "In Visione"
        Me.Col_InVisione.Name = "Col_InVisione"
        Me.Col_InVisione.Visible = False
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
        Me.categoria.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione.Width = 260
        '
        'Taglia
        '
        Me.Taglia.HeaderText = "Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Visible = False
        Me.Taglia.Width = 60
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        Me.Colore.ReadOnly = True
        Me.Colore.Visible = False
        Me.Colore.Width = 60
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
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AliquotaIVA.DefaultCellStyle = DataGridViewCellStyle15
        Me.AliquotaIVA.HeaderText = "Aliq. IVA*"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AliquotaIVA.Text = "Aliq. IVA"
        Me.AliquotaIVA.ToolTipText = "Aliq. IVA"
        Me.AliquotaIVA.Width = 120
        '
        'colIDDicIntento
        '
        Me.colIDDicIntento.DataPropertyName = "IDDicIntento"
        Me.colIDDicIntento.HeaderText = "IDDicIntento"
        Me.colIDDicIntento.Name = "colIDDicIntento"
        Me.colIDDicIntento.ReadOnly = True
        Me.colIDDicIntento.Visible = False
        '
        'colNumProtocollo
        '
        Me.colNumProtocollo.DataPropertyName = "NumProtocollo"
        Me.colNumProtocollo.HeaderText = "Num. Protocollo"
        Me.colNumProtocollo.Name = "colNumProtocollo"
        Me.colNumProtocollo.ReadOnly = True
        Me.colNumProtocollo.Visible = False
        Me.colNumProtocollo.Width = 180
        '
        'colDataRicevuta
        '
        Me.colDataRicevuta.DataPropertyName = "DataRicevuta"
        Me.colDataRicevuta.HeaderText = "Data Ricevuta"
        Me.colDataRicevuta.Name = "colDataRicevuta"
        Me.colDataRicevuta.ReadOnly = True
        Me.colDataRicevuta.Visible = False
        '
        'NumColli
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NumColli.DefaultCellStyle = DataGridViewCellStyle16
        Me.NumColli.HeaderText = "N.Colli"
        Me.NumColli.Name = "NumColli"
        Me.NumColli.Visible = False
        Me.NumColli.Width = 55
        '
        'Quantità
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.NullValue = "0"
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle17
        Me.Quantità.HeaderText = "Q.tà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.Width = 50
        '
        'Listino
        '
        Me.Listino.HeaderText = "IDListino"
        Me.Listino.Name = "Listino"
        Me.Listino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Listino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Listino.Visible = False
        Me.Listino.Width = 80
        '
        'ModListino
        '
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ModListino.DefaultCellStyle = DataGridViewCellStyle18
        Me.ModListino.HeaderText = "Listino*"
        Me.ModListino.Name = "ModListino"
        Me.ModListino.Text = "Listino"
        Me.ModListino.ToolTipText = "Listino"
        '
        'PrzUnit4dec
        '
        DataGridViewCellStyle27.NullValue = "0"
        Me.PrzUnit4dec.DefaultCellStyle = DataGridViewCellStyle27
        Me.PrzUnit4dec.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.PrzUnit4dec.Name = "PrzUnit4dec"
        Me.PrzUnit4dec.ReadOnly = True
        Me.PrzUnit4dec.Visible = False
        '
        'PrzIvaEscl
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.NullValue = "0"
        Me.PrzIvaEscl.DefaultCellStyle = DataGridViewCellStyle20
        Me.PrzIvaEscl.HeaderText = "Prz. iva escl"
        Me.PrzIvaEscl.Name = "PrzIvaEscl"
        Me.PrzIvaEscl.Width = 80
        '
        'PrzIvaIncl
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.NullValue = "0"
        Me.PrzIvaIncl.DefaultCellStyle = DataGridViewCellStyle2
        Me.PrzIvaIncl.HeaderText = "Prz. iva incl"
        Me.PrzIvaIncl.Name = "PrzIvaIncl"
        Me.PrzIvaIncl.Visible = False
        Me.PrzIvaIncl.Width = 80
        '
        'StoricoPrezzi
        '
        Me.StoricoPrezzi.HeaderText = "Storico Prezzi*"
        Me.StoricoPrezzi.Name = "StoricoPrezzi"
        Me.StoricoPrezzi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoricoPrezzi.Text = "Storico Prezzi"
        Me.StoricoPrezzi.ToolTipText = "Storico Prezzi"
        '
        'Sconto1
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.NullValue = "0"
        Me.Sconto1.DefaultCellStyle = DataGridViewCellStyle26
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = "0"
        Me.Sconto3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Sconto3.HeaderText = "Sc.3"
        Me.Sconto3.Name = "Sconto3"
        Me.Sconto3.Visible = False
        Me.Sconto3.Width = 40
        '
        'Sconto4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = "0"
        Me.Sconto4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Sconto4.HeaderText = "Sc.4"
        Me.Sconto4.Name = "Sconto4"
        Me.Sconto4.Visible = False
        Me.Sconto4.Width = 40
        '
        'Sconto5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = "0"
        Me.Sconto5.DefaultCellStyle = DataGridViewCellStyle5
        Me.Sconto5.HeaderText = "Sc.5"
        Me.Sconto5.Name = "Sconto5"
        Me.Sconto5.Visible = False
        Me.Sconto5.Width = 40
        '
        'PrzUnitScontato
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.NullValue = "0"
        Me.PrzUnitScontato.DefaultCellStyle = DataGridViewCellStyle6
        Me.PrzUnitScontato.HeaderText = "Prz. Unit. Sc."
        Me.PrzUnitScontato.Name = "PrzUnitScontato"
        Me.PrzUnitScontato.ReadOnly = True
        Me.PrzUnitScontato.Width = 80
        '
        'PrzUnitScontatoIvato
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.NullValue = "0"
        Me.PrzUnitScontatoIvato.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrzUnitScontatoIvato.HeaderText = "Prz. Unit. Sc. Ivato"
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
        DataGridViewCellStyle8.NullValue = "0"
        Me.IDCentroDiCosto.DefaultCellStyle = DataGridViewCellStyle8
        Me.IDCentroDiCosto.HeaderText = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Name = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Visible = False
        '
        'TotaleImponibile
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle9
        Me.TotaleImponibile.HeaderText = "Tot. Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Visible = False
        '
        'TotaleImposta
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.NullValue = "0"
        Me.TotaleImposta.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle21.NullValue = "0"
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle21
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'ImportoIvato
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle22.NullValue = "0"
        Me.ImportoIvato.DefaultCellStyle = DataGridViewCellStyle22
        Me.ImportoIvato.HeaderText = "Importo ivato"
        Me.ImportoIvato.Name = "ImportoIvato"
        Me.ImportoIvato.Visible = False
        Me.ImportoIvato.Width = 80
        '
        'Provv
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        Me.Provv.DefaultCellStyle = DataGridViewCellStyle23
        Me.Provv.HeaderText = "% Provvigione"
        Me.Provv.Name = "Provv"
        Me.Provv.Visible = False
        '
        'col_ProvvigioneFissa
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.NullValue = "0"
        Me.col_ProvvigioneFissa.DefaultCellStyle = DataGridViewCellStyle24
        Me.col_ProvvigioneFissa.HeaderText = "Importo Provv. Fissa"
        Me.col_ProvvigioneFissa.Name = "col_ProvvigioneFissa"
        Me.col_ProvvigioneFissa.Visible = False
        '
        'percentRic
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.percentRic.DefaultCellStyle = DataGridViewCellStyle25
        Me.percentRic.HeaderText = "% Ricarico"
        Me.percentRic.Name = "percentRic"
        Me.percentRic.Visible = False
        '
        'prezzoAcquisto
        '
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.NullValue = "0"
        Me.prezzoAcquisto.DefaultCellStyle = DataGridViewCellStyle28
        Me.prezzoAcquisto.HeaderText = "Prz. Acquisto"
        Me.prezzoAcquisto.Name = "prezzoAcquisto"
        Me.prezzoAcquisto.ReadOnly = True
        Me.prezzoAcquisto.Visible = False
        '
        'przAcquistoIvato
        '
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.NullValue = "0"
        Me.przAcquistoIvato.DefaultCellStyle = DataGridViewCellStyle29
        Me.przAcquistoIvato.HeaderText = "Prz. Acquisto Ivato"
        Me.przAcquistoIvato.Name = "przAcquistoIvato"
        Me.przAcquistoIvato.Visible = False
        Me.przAcquistoIvato.Width = 110
        '
        'TotImponibileRicavo
        '
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle30.NullValue = "0"
        Me.TotImponibileRicavo.DefaultCellStyle = DataGridViewCellStyle30
        Me.TotImponibileRicavo.HeaderText = "Tot. Impon. Ricavo"
        Me.TotImponibileRicavo.Name = "TotImponibileRicavo"
        Me.TotImponibileRicavo.Visible = False
        '
        'CalcRitAcconto
        '
        Me.CalcRitAcconto.HeaderText = "Rit.Acconto"
        Me.CalcRitAcconto.Name = "CalcRitAcconto"
        Me.CalcRitAcconto.ReadOnly = True
        Me.CalcRitAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalcRitAcconto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalcRitAcconto.Visible = False
        '
        'QtaConsegnata
        '
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.QtaConsegnata.DefaultCellStyle = DataGridViewCellStyle31
        Me.QtaConsegnata.HeaderText = "Qtà Consegnata"
        Me.QtaConsegnata.Name = "QtaConsegnata"
        Me.QtaConsegnata.ReadOnly = True
        Me.QtaConsegnata.Visible = False
        '
        'QtaDaConsegnare
        '
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        Me.QtaDaConsegnare.DefaultCellStyle = DataGridViewCellStyle32
        Me.QtaDaConsegnare.HeaderText = "Qtà Da Consegnare"
        Me.QtaDaConsegnare.Name = "QtaDaConsegnare"
        Me.QtaDaConsegnare.ReadOnly = True
        Me.QtaDaConsegnare.Visible = False
        Me.QtaDaConsegnare.Width = 110
        '
        'Magazzino
        '
        Me.Magazzino.HeaderText = "Magazzino(*)"
        Me.Magazzino.MinimumWidth = 100
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Magazzino.Width = 130
        '
        'colTipoConto
        '
        Me.colTipoConto.HeaderText = "Tipo Conto"
        Me.colTipoConto.Name = "colTipoConto"
        Me.colTipoConto.Text = "Tipo Conto"
        Me.colTipoConto.ToolTipText = "Tipo Conto"
        '
        'IDTipoConto
        '
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.Format = "N0"
        DataGridViewCellStyle33.NullValue = "0"
        Me.IDTipoConto.DefaultCellStyle = DataGridViewCellStyle33
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDTipoConto.Visible = False
        '
        'IDTaglia
        '
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle34.NullValue = "0"
        Me.IDTaglia.DefaultCellStyle = DataGridViewCellStyle34
        Me.IDTaglia.HeaderText = "IDTaglia"
        Me.IDTaglia.Name = "IDTaglia"
        Me.IDTaglia.Visible = False
        '
        'IDColore
        '
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle35.NullValue = "0"
        Me.IDColore.DefaultCellStyle = DataGridViewCellStyle35
        Me.IDColore.HeaderText = "IDColore"
        Me.IDColore.Name = "IDColore"
        Me.IDColore.Visible = False
        '
        'IDDocIncluso
        '
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle36.NullValue = "0"
        Me.IDDocIncluso.DefaultCellStyle = DataGridViewCellStyle36
        Me.IDDocIncluso.HeaderText = "IDDoc.Incluso"
        Me.IDDocIncluso.Name = "IDDocIncluso"
        Me.IDDocIncluso.Visible = False
        '
        'IDTipoDocIncluso
        '
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle37.NullValue = "0"
        Me.IDTipoDocIncluso.DefaultCellStyle = DataGridViewCellStyle37
        Me.IDTipoDocIncluso.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Name = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Visible = False
        '
        'ScaricaMagazzino
        '
        Me.ScaricaMagazzino.HeaderText = "Movimenta Mag."
        Me.ScaricaMagazzino.Name = "ScaricaMagazzino"
        Me.ScaricaMagazzino.Width = 110
        '
        'SerialeLotto
        '
        Me.SerialeLotto.HeaderText = "Seriale\Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        Me.SerialeLotto.Width = 110
        '
        'DataScadLotto
        '
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle38.Format = "d"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.DataScadLotto.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataScadLotto.HeaderText = "Data Scad. Lotto"
        Me.DataScadLotto.Name = "DataScadLotto"
        Me.DataScadLotto.ReadOnly = True
        '
        'DataProdLotto
        '
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle39.Format = "d"
        Me.DataProdLotto.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataProdLotto.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto.Name = "DataProdLotto"
        Me.DataProdLotto.ReadOnly = True
        '
        'IDTipologiaArt
        '
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle40.Format = "N0"
        DataGridViewCellStyle40.NullValue = "0"
        Me.IDTipologiaArt.DefaultCellStyle = DataGridViewCellStyle40
        Me.IDTipologiaArt.HeaderText = "IDTipologiaArt"
        Me.IDTipologiaArt.Name = "IDTipologiaArt"
        Me.IDTipologiaArt.Visible = False
        '
        'Giacenza
        '
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle41
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Visible = False
        '
        'IdFornRiferimento
        '
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle42.NullValue = "0"
        Me.IdFornRiferimento.DefaultCellStyle = DataGridViewCellStyle42
        Me.IdFornRiferimento.HeaderText = "IDFornRif"
        Me.IdFornRiferimento.Name = "IdFornRiferimento"
        Me.IdFornRiferimento.Visible = False
        '
        'NomeFornitoreRif
        '
        Me.NomeFornitoreRif.HeaderText = "Fornitore di rifer."
        Me.NomeFornitoreRif.Name = "NomeFornitoreRif"
        Me.NomeFornitoreRif.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NomeFornitoreRif.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NomeFornitoreRif.Text = "Fornitore di rifer."
        Me.NomeFornitoreRif.ToolTipText = "Fornitore di riferimento"
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.HeaderText = "IDMagazzino"
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.Visible = False
        '
        'col_ImportoCompenso
        '
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.NullValue = "0"
        Me.col_ImportoCompenso.DefaultCellStyle = DataGridViewCellStyle43
        Me.col_ImportoCompenso.HeaderText = "Importo Compenso "
        Me.col_ImportoCompenso.Name = "col_ImportoCompenso"
        '
        'col_CompSaldato
        '
        Me.col_CompSaldato.HeaderText = "Compenso Saldato"
        Me.col_CompSaldato.Name = "col_CompSaldato"
        Me.col_CompSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_CompSaldato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_SottoCategoria
        '
        Me.col_SottoCategoria.HeaderText = "SottoCategoria"
        Me.col_SottoCategoria.Name = "col_SottoCategoria"
        Me.col_SottoCategoria.Visible = False
        '
        'col_Marca
        '
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
        Me.col_Marca.Visible = False
        '
        'colCodProduzione
        '
        Me.colCodProduzione.HeaderText = "Cod. Produzione"
        Me.colCodProduzione.Name = "colCodProduzione"
        Me.colCodProduzione.ReadOnly = True
        Me.colCodProduzione.Visible = False
        '
        'IDOrigineDDT
        '
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle44.NullValue = "0"
        Me.IDOrigineDDT.DefaultCellStyle = DataGridViewCellStyle44
        Me.IDOrigineDDT.HeaderText = "IDOrigineDDT"
        Me.IDOrigineDDT.Name = "IDOrigineDDT"
        Me.IDOrigineDDT.Visible = False
        '
        'IDOrigineOrdine
        '
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle45.NullValue = "0"
        Me.IDOrigineOrdine.DefaultCellStyle = DataGridViewCellStyle45
        Me.IDOrigineOrdine.HeaderText = "IDOrigineOrdine"
        Me.IDOrigineOrdine.Name = "IDOrigineOrdine"
        Me.IDOrigineOrdine.Visible = False
        '
        'colIDFormato
        '
        Me.colIDFormato.HeaderText = "IDFormato"
        Me.colIDFormato.Name = "colIDFormato"
        Me.colIDFormato.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.LblPartiteAperteCliente)
        Me.Panel6.Controls.Add(Me.lblNumRighe)
        Me.Panel6.Controls.Add(Me.lblTotQta)
        Me.Panel6.Controls.Add(Me.TotArticoliSelect)
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(2, 464)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1092, 24)
        Me.Panel6.TabIndex = 907
        '
        'LblPartiteAperteCliente
        '
        Me.LblPartiteAperteCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPartiteAperteCliente.AutoSize = True
        Me.LblPartiteAperteCliente.BackColor = System.Drawing.Color.Transparent
        Me.LblPartiteAperteCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPartiteAperteCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LblPartiteAperteCliente.ForeColor = System.Drawing.Color.Navy
        Me.LblPartiteAperteCliente.Location = New System.Drawing.Point(517, 5)
        Me.LblPartiteAperteCliente.Name = "LblPartiteAperteCliente"
        Me.LblPartiteAperteCliente.Size = New System.Drawing.Size(148, 15)
        Me.LblPartiteAperteCliente.TabIndex = 904
        Me.LblPartiteAperteCliente.Text = "Tot. Partite Aperte Cliente: "
        '
        'lblNumRighe
        '
        Me.lblNumRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRighe.AutoSize = True
        Me.lblNumRighe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRighe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumRighe.Location = New System.Drawing.Point(6, 5)
        Me.lblNumRighe.Name = "lblNumRighe"
        Me.lblNumRighe.Size = New System.Drawing.Size(44, 15)
        Me.lblNumRighe.TabIndex = 922
        Me.lblNumRighe.Text = "N.voci:"
        '
        'lblTotQta
        '
        Me.lblTotQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotQta.AutoSize = True
        Me.lblTotQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotQta.Location = New System.Drawing.Point(272, 5)
        Me.lblTotQta.Name = "lblTotQta"
        Me.lblTotQta.Size = New System.Drawing.Size(52, 15)
        Me.lblTotQta.TabIndex = 923
        Me.lblTotQta.Text = "Tot. Qtà:"
        '
        'TotArticoliSelect
        '
        Me.TotArticoliSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotArticoliSelect.AutoSize = True
        Me.TotArticoliSelect.BackColor = System.Drawing.Color.Transparent
        Me.TotArticoliSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TotArticoliSelect.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotArticoliSelect.ForeColor = System.Drawing.Color.Green
        Me.TotArticoliSelect.Location = New System.Drawing.Point(865, 5)
        Me.TotArticoliSelect.Name = "TotArticoliSelect"
        Me.TotArticoliSelect.Size = New System.Drawing.Size(125, 13)
        Me.TotArticoliSelect.TabIndex = 905
        Me.TotArticoliSelect.Text = "Tot.Articoli Selezionati:"
        Me.TotArticoliSelect.Visible = False
        '
        'PanDettagliOpzioni
        '
        Me.PanDettagliOpzioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnMovWMS)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnCampiFattElttr)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnColonne)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnSpostaRigaSu)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnSpostaRigaGiù)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnInsRigaVuota)
        Me.PanDettagliOpzioni.Controls.Add(Me.opzDataProduzLotto)
        Me.PanDettagliOpzioni.Controls.Add(Me.opzIvaPerCassa)
        Me.PanDettagliOpzioni.Controls.Add(Me.btnElimina)
        Me.PanDettagliOpzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PanDettagliOpzioni.Location = New System.Drawing.Point(2, 438)
        Me.PanDettagliOpzioni.Name = "PanDettagliOpzioni"
        Me.PanDettagliOpzioni.Size = New System.Drawing.Size(1092, 26)
        Me.PanDettagliOpzioni.TabIndex = 906
        '
        'btnMovWMS
        '
        Me.btnMovWMS.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMovWMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMovWMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMovWMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMovWMS.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnMovWMS.ForeColor = System.Drawing.Color.Black
        Me.btnMovWMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMovWMS.Location = New System.Drawing.Point(672, 2)
        Me.btnMovWMS.Name = "btnMovWMS"
        Me.btnMovWMS.Size = New System.Drawing.Size(134, 23)
        Me.btnMovWMS.TabIndex = 735
        Me.btnMovWMS.Text = "Movimenti WMS"
        Me.btnMovWMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnMovWMS, "Movimenti WMS")
        Me.btnMovWMS.UseVisualStyleBackColor = False
        '
        'btnCampiFattElttr
        '
        Me.btnCampiFattElttr.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCampiFattElttr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCampiFattElttr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCampiFattElttr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCampiFattElttr.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnCampiFattElttr.ForeColor = System.Drawing.Color.Black
        Me.btnCampiFattElttr.Image = Global.GalsaNor.My.Resources.Resources.w10_add_row_20px
        Me.btnCampiFattElttr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCampiFattElttr.Location = New System.Drawing.Point(470, 2)
        Me.btnCampiFattElttr.Name = "btnCampiFattElttr"
        Me.btnCampiFattElttr.Size = New System.Drawing.Size(202, 23)
        Me.btnCampiFattElttr.TabIndex = 734
        Me.btnCampiFattElttr.Text = "Agg. Campi in Fatt. Elettronica"
        Me.btnCampiFattElttr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnCampiFattElttr, "Inerimento valori aggiuntivi in <DettaglioLinee>")
        Me.btnCampiFattElttr.UseVisualStyleBackColor = False
        Me.btnCampiFattElttr.Visible = False
        '
        'btnColonne
        '
        Me.btnColonne.BackColor = System.Drawing.Color.GhostWhite
        Me.btnColonne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColonne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnColonne.ForeColor = System.Drawing.Color.Black
        Me.btnColonne.Image = Global.GalsaNor.My.Resources.Resources.w10_table_properties_20px
        Me.btnColonne.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnColonne.Location = New System.Drawing.Point(3, 2)
        Me.btnColonne.Name = "btnColonne"
        Me.btnColonne.Size = New System.Drawing.Size(110, 23)
        Me.btnColonne.TabIndex = 732
        Me.btnColonne.Text = "Imp. Colonne"
        Me.btnColonne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnColonne.UseVisualStyleBackColor = False
        '
        'btnSpostaRigaSu
        '
        Me.btnSpostaRigaSu.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpostaRigaSu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpostaRigaSu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpostaRigaSu.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnSpostaRigaSu.ForeColor = System.Drawing.Color.Black
        Me.btnSpostaRigaSu.Image = Global.GalsaNor.My.Resources.Resources.w10_scroll_up_20px
        Me.btnSpostaRigaSu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpostaRigaSu.Location = New System.Drawing.Point(113, 2)
        Me.btnSpostaRigaSu.Name = "btnSpostaRigaSu"
        Me.btnSpostaRigaSu.Size = New System.Drawing.Size(87, 23)
        Me.btnSpostaRigaSu.TabIndex = 730
        Me.btnSpostaRigaSu.Text = "Riga Su"
        Me.btnSpostaRigaSu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpostaRigaSu.UseVisualStyleBackColor = False
        '
        'btnSpostaRigaGiù
        '
        Me.btnSpostaRigaGiù.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpostaRigaGiù.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpostaRigaGiù.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpostaRigaGiù.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnSpostaRigaGiù.ForeColor = System.Drawing.Color.Black
        Me.btnSpostaRigaGiù.Image = Global.GalsaNor.My.Resources.Resources.w10_scroll_down_20px
        Me.btnSpostaRigaGiù.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpostaRigaGiù.Location = New System.Drawing.Point(200, 2)
        Me.btnSpostaRigaGiù.Name = "btnSpostaRigaGiù"
        Me.btnSpostaRigaGiù.Size = New System.Drawing.Size(87, 23)
        Me.btnSpostaRigaGiù.TabIndex = 731
        Me.btnSpostaRigaGiù.Text = "Riga Giu"
        Me.btnSpostaRigaGiù.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpostaRigaGiù.UseVisualStyleBackColor = False
        '
        'btnInsRigaVuota
        '
        Me.btnInsRigaVuota.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsRigaVuota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsRigaVuota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsRigaVuota.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnInsRigaVuota.ForeColor = System.Drawing.Color.Black
        Me.btnInsRigaVuota.Image = Global.GalsaNor.My.Resources.Resources.w10_add_row_20px
        Me.btnInsRigaVuota.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsRigaVuota.Location = New System.Drawing.Point(287, 2)
        Me.btnInsRigaVuota.Name = "btnInsRigaVuota"
        Me.btnInsRigaVuota.Size = New System.Drawing.Size(87, 23)
        Me.btnInsRigaVuota.TabIndex = 733
        Me.btnInsRigaVuota.Text = "Ins. Riga vuota"
        Me.btnInsRigaVuota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnInsRigaVuota, "Inserisce una riga vuota dalla posizione corrente")
        Me.btnInsRigaVuota.UseVisualStyleBackColor = False
        '
        'opzDataProduzLotto
        '
        Me.opzDataProduzLotto.AutoSize = True
        Me.opzDataProduzLotto.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.opzDataProduzLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataProduzLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDataProduzLotto.ForeColor = System.Drawing.Color.White
        Me.opzDataProduzLotto.Location = New System.Drawing.Point(817, 5)
        Me.opzDataProduzLotto.Name = "opzDataProduzLotto"
        Me.opzDataProduzLotto.Size = New System.Drawing.Size(171, 17)
        Me.opzDataProduzLotto.TabIndex = 716
        Me.opzDataProduzLotto.Text = "Data Prod.Lotto = Data Doc."
        Me.ToolTip1.SetToolTip(Me.opzDataProduzLotto, "Per i clienti Abilitati:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imposta la data di produzione lotto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uguale alla d" &
        "ata del documento corrente")
        Me.opzDataProduzLotto.UseVisualStyleBackColor = False
        Me.opzDataProduzLotto.Visible = False
        '
        'opzIvaPerCassa
        '
        Me.opzIvaPerCassa.AutoSize = True
        Me.opzIvaPerCassa.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.opzIvaPerCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIvaPerCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzIvaPerCassa.ForeColor = System.Drawing.Color.White
        Me.opzIvaPerCassa.Location = New System.Drawing.Point(993, 5)
        Me.opzIvaPerCassa.Name = "opzIvaPerCassa"
        Me.opzIvaPerCassa.Size = New System.Drawing.Size(91, 17)
        Me.opzIvaPerCassa.TabIndex = 717
        Me.opzIvaPerCassa.Text = "Iva Per Cassa"
        Me.opzIvaPerCassa.UseVisualStyleBackColor = False
        Me.opzIvaPerCassa.Visible = False
        '
        'btnElimina
        '
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = Global.GalsaNor.My.Resources.Resources.w10_delete_row_20px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(374, 2)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(96, 23)
        Me.btnElimina.TabIndex = 67
        Me.btnElimina.Text = "Canc. Riga"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnElimina, "Cancella la riga selezionata")
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(1, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1095, 139)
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
        Me.TabPage1.Size = New System.Drawing.Size(1087, 113)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Inserimento Righe"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lnkcancellaCentriCosto)
        Me.Panel5.Controls.Add(Me.btnRifFattura)
        Me.Panel5.Controls.Add(Me.btnIncassi)
        Me.Panel5.Controls.Add(Me.btnCentriDiCosto)
        Me.Panel5.Controls.Add(Me.btnArticoli)
        Me.Panel5.Controls.Add(Me.btnArticoliCLiente)
        Me.Panel5.Controls.Add(Me.lblCentriDiCosto)
        Me.Panel5.Controls.Add(Me.btnInsServizi)
        Me.Panel5.Controls.Add(Me.btnInsManuale)
        Me.Panel5.Controls.Add(Me.cmbCentriDiCosto)
        Me.Panel5.Controls.Add(Me.btnSpeseC)
        Me.Panel5.Location = New System.Drawing.Point(6, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1075, 46)
        Me.Panel5.TabIndex = 908
        '
        'lnkcancellaCentriCosto
        '
        Me.lnkcancellaCentriCosto.AutoSize = True
        Me.lnkcancellaCentriCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcancellaCentriCosto.LinkColor = System.Drawing.Color.Maroon
        Me.lnkcancellaCentriCosto.Location = New System.Drawing.Point(905, 4)
        Me.lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        Me.lnkcancellaCentriCosto.Size = New System.Drawing.Size(48, 13)
        Me.lnkcancellaCentriCosto.TabIndex = 603
        Me.lnkcancellaCentriCosto.TabStop = True
        Me.lnkcancellaCentriCosto.Text = "Cancella"
        Me.lnkcancellaCentriCosto.Visible = False
        '
        'btnRifFattura
        '
        Me.btnRifFattura.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRifFattura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRifFattura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRifFattura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRifFattura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRifFattura.ForeColor = System.Drawing.Color.Black
        Me.btnRifFattura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRifFattura.Location = New System.Drawing.Point(995, 6)
        Me.btnRifFattura.Name = "btnRifFattura"
        Me.btnRifFattura.Size = New System.Drawing.Size(73, 36)
        Me.btnRifFattura.TabIndex = 72
        Me.btnRifFattura.Text = "Rif.Fatt. Emesse"
        Me.btnRifFattura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRifFattura.UseVisualStyleBackColor = False
        Me.btnRifFattura.Visible = False
        '
        'btnIncassi
        '
        Me.btnIncassi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnIncassi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIncassi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIncassi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncassi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncassi.ForeColor = System.Drawing.Color.Black
        Me.btnIncassi.Image = Global.GalsaNor.My.Resources.Resources.w10_money_circulation_32px
        Me.btnIncassi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIncassi.Location = New System.Drawing.Point(583, 4)
        Me.btnIncassi.Name = "btnIncassi"
        Me.btnIncassi.Size = New System.Drawing.Size(116, 36)
        Me.btnIncassi.TabIndex = 604
        Me.btnIncassi.Text = "Gestione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incassi"
        Me.btnIncassi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnIncassi.UseVisualStyleBackColor = False
        '
        'btnCentriDiCosto
        '
        Me.btnCentriDiCosto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCentriDiCosto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCentriDiCosto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCentriDiCosto.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnCentriDiCosto.Location = New System.Drawing.Point(957, 12)
        Me.btnCentriDiCosto.Name = "btnCentriDiCosto"
        Me.btnCentriDiCosto.Size = New System.Drawing.Size(32, 30)
        Me.btnCentriDiCosto.TabIndex = 602
        Me.btnCentriDiCosto.TabStop = False
        Me.btnCentriDiCosto.UseVisualStyleBackColor = False
        Me.btnCentriDiCosto.Visible = False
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
        Me.btnArticoli.Location = New System.Drawing.Point(3, 4)
        Me.btnArticoli.Name = "btnArticoli"
        Me.btnArticoli.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoli.TabIndex = 64
        Me.btnArticoli.Text = "Articoli"
        Me.btnArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoli.UseVisualStyleBackColor = False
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
        Me.btnArticoliCLiente.Location = New System.Drawing.Point(467, 4)
        Me.btnArticoliCLiente.Name = "btnArticoliCLiente"
        Me.btnArticoliCLiente.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoliCLiente.TabIndex = 70
        Me.btnArticoliCLiente.Text = "Articoli" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Associati"
        Me.btnArticoliCLiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoliCLiente.UseVisualStyleBackColor = False
        '
        'lblCentriDiCosto
        '
        Me.lblCentriDiCosto.AutoSize = True
        Me.lblCentriDiCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentriDiCosto.ForeColor = System.Drawing.Color.Navy
        Me.lblCentriDiCosto.Location = New System.Drawing.Point(761, 4)
        Me.lblCentriDiCosto.Name = "lblCentriDiCosto"
        Me.lblCentriDiCosto.Size = New System.Drawing.Size(75, 13)
        Me.lblCentriDiCosto.TabIndex = 601
        Me.lblCentriDiCosto.Text = "Centri di Costo"
        Me.lblCentriDiCosto.Visible = False
        '
        'btnInsServizi
        '
        Me.btnInsServizi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsServizi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsServizi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsServizi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsServizi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsServizi.ForeColor = System.Drawing.Color.Black
        Me.btnInsServizi.Image = Global.GalsaNor.My.Resources.Resources.w10_request_service_32px
        Me.btnInsServizi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsServizi.Location = New System.Drawing.Point(351, 4)
        Me.btnInsServizi.Name = "btnInsServizi"
        Me.btnInsServizi.Size = New System.Drawing.Size(116, 36)
        Me.btnInsServizi.TabIndex = 68
        Me.btnInsServizi.Text = "Servizi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/ Interventi"
        Me.btnInsServizi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsServizi.UseVisualStyleBackColor = False
        '
        'btnInsManuale
        '
        Me.btnInsManuale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsManuale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsManuale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsManuale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsManuale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsManuale.ForeColor = System.Drawing.Color.Black
        Me.btnInsManuale.Image = Global.GalsaNor.My.Resources.Resources.w10_insert_button_32px
        Me.btnInsManuale.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsManuale.Location = New System.Drawing.Point(119, 4)
        Me.btnInsManuale.Name = "btnInsManuale"
        Me.btnInsManuale.Size = New System.Drawing.Size(116, 36)
        Me.btnInsManuale.TabIndex = 65
        Me.btnInsManuale.Text = "Inserimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Libero"
        Me.btnInsManuale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsManuale.UseVisualStyleBackColor = False
        '
        'cmbCentriDiCosto
        '
        Me.cmbCentriDiCosto.BackColor = System.Drawing.Color.Lavender
        Me.cmbCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCentriDiCosto.DisplayMember = "Magazzino"
        Me.cmbCentriDiCosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCentriDiCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCentriDiCosto.FormattingEnabled = True
        Me.cmbCentriDiCosto.Location = New System.Drawing.Point(761, 18)
        Me.cmbCentriDiCosto.Name = "cmbCentriDiCosto"
        Me.cmbCentriDiCosto.Size = New System.Drawing.Size(193, 21)
        Me.cmbCentriDiCosto.TabIndex = 600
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
        Me.btnSpeseC.Location = New System.Drawing.Point(235, 4)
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
        Me.pannelloInsRapido.Controls.Add(Me.Label101)
        Me.pannelloInsRapido.Controls.Add(Me.btnApriDlgArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtDescrArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.txtFocusSu)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrz4Dec)
        Me.pannelloInsRapido.Controls.Add(Me.lblMsgBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.txtIDArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.lblPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.Label69)
        Me.pannelloInsRapido.Controls.Add(Me.txtQta)
        Me.pannelloInsRapido.Controls.Add(Me.Label68)
        Me.pannelloInsRapido.Controls.Add(Me.Label13)
        Me.pannelloInsRapido.Controls.Add(Me.btnAggiungiAlDoc)
        Me.pannelloInsRapido.Controls.Add(Me.txtCodArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.Label5)
        Me.pannelloInsRapido.Controls.Add(Me.Label12)
        Me.pannelloInsRapido.Controls.Add(Me.cmbMagazzino)
    End Sub

End Class
