<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelezionTipoBtnPan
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Clienti")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fornitori")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Agenti")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elenco Nominativi")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Autisti")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vettori")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Veicoli")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anagrafiche", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Articoli")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elenco Articoli")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Inventario")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elenco Movimenti")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Articoli in Esaurimento")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Statistiche")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stampa etichette")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Articoli / Magazzino", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15})
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("D.D.T.")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Immediata")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Accompagnatoria")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Elettronica")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Proforma")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Preventivo")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ordine Cliente")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vendita al Banco")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vendita al Banco Touch Screen")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gestione Buoni")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reso da Cliente")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nota di Credito")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nota di Addebito")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Genera Fattura da Ordine")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Genera Fattura da Preventivo")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Genera Fattura da D.D.T.")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Documenti Cliente", New System.Windows.Forms.TreeNode() {TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21, TreeNode22, TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29, TreeNode30, TreeNode31, TreeNode32})
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Carico Magazzino")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("D.D.T. Carico Magazzino ")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ordine Acquisto fornitore")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fattura Fornitore")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reso al Fornitore")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nota di Credito Fornitore")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Importa Fatture XML")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Documenti Fornitore", New System.Windows.Forms.TreeNode() {TreeNode34, TreeNode35, TreeNode36, TreeNode37, TreeNode38, TreeNode39, TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Scadenze Pagamenti")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Doc. Entrate / Uscite")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gestione Assegni")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Emissione RI.BA.")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pagamenti", New System.Windows.Forms.TreeNode() {TreeNode42, TreeNode43, TreeNode44, TreeNode45})
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Prima Nota Contabile")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Prima Nota Iva")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Scadenzario Iva")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corrispettivi")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Giroconto")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Partitario Clienti / Fornitori")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Situazione Patrimoniale")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Totali per Centri di Costo")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contabilità", New System.Windows.Forms.TreeNode() {TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode51, TreeNode52, TreeNode53, TreeNode54})
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Promemoria Conti")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Planning Appuntamenti")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gestione Utenti")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Liquida provvigioni")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Invio Email")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Memo")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Guida Evralix")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gestione delle spedizioni")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elenco Scadenze Veicoli")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Utilità", New System.Windows.Forms.TreeNode() {TreeNode56, TreeNode57, TreeNode58, TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64})
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sincronizza tra Sedi Distaccate")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ordini Web")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("E-commerce")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Web Service", New System.Windows.Forms.TreeNode() {TreeNode66, TreeNode67, TreeNode68})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelezionTipoBtnPan))
        Me.TreeViewElencoPulsanti = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.BtnAddPulsante = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeViewElencoPulsanti
        '
        Me.TreeViewElencoPulsanti.BackColor = System.Drawing.Color.White
        Me.TreeViewElencoPulsanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeViewElencoPulsanti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewElencoPulsanti.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewElencoPulsanti.Indent = 40
        Me.TreeViewElencoPulsanti.ItemHeight = 37
        Me.TreeViewElencoPulsanti.LineColor = System.Drawing.Color.Silver
        Me.TreeViewElencoPulsanti.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewElencoPulsanti.Name = "TreeViewElencoPulsanti"
        TreeNode1.Name = "btnClienti"
        TreeNode1.Text = "Clienti"
        TreeNode2.Name = "btnFornitori "
        TreeNode2.Text = "Fornitori"
        TreeNode3.Name = "MnuAnagraficaAgenti "
        TreeNode3.Text = "Agenti"
        TreeNode4.Name = "MnuELencoClienti "
        TreeNode4.Text = "Elenco Nominativi"
        TreeNode5.Name = "btnAutisti"
        TreeNode5.Text = "Autisti"
        TreeNode6.Name = "btnVettori"
        TreeNode6.Text = "Vettori"
        TreeNode7.Name = "btnSchedaVeicolo"
        TreeNode7.Text = "Veicoli"
        TreeNode8.Name = "Nodo4"
        TreeNode8.Tag = "0"
        TreeNode8.Text = "Anagrafiche"
        TreeNode9.Name = "btnArticoli "
        TreeNode9.Text = "Articoli"
        TreeNode10.Name = "MnuElencoArticoli"
        TreeNode10.Text = "Elenco Articoli"
        TreeNode11.Name = "btnInventario "
        TreeNode11.Text = "Inventario"
        TreeNode12.Name = "btnElencoMovimenti "
        TreeNode12.Text = "Elenco Movimenti"
        TreeNode13.Name = "MnuArtInEsaurimento "
        TreeNode13.Text = "Articoli in Esaurimento"
        TreeNode14.Name = "Mnu_Statistiche "
        TreeNode14.Text = "Statistiche"
        TreeNode15.Name = "MnuStampaEtichette"
        TreeNode15.Text = "Stampa etichette"
        TreeNode16.Name = "Nodo9"
        TreeNode16.Tag = "0"
        TreeNode16.Text = "Articoli / Magazzino"
        TreeNode17.Name = "btnDDT"
        TreeNode17.Text = "D.D.T."
        TreeNode18.Name = "btnFattImmediata "
        TreeNode18.Text = "Fattura Immediata"
        TreeNode19.Name = "btnFattAcc"
        TreeNode19.Text = "Fattura Accompagnatoria"
        TreeNode20.Name = "btnFatturaElettronica"
        TreeNode20.Text = "Fattura Elettronica"
        TreeNode21.Name = "btnFattProforma"
        TreeNode21.Text = "Fattura Proforma"
        TreeNode22.Name = "btnPrenventivoVendita "
        TreeNode22.Text = "Preventivo"
        TreeNode23.Name = "btnOrdiniCliente"
        TreeNode23.Text = "Ordine Cliente"
        TreeNode24.Name = "btnVBancoDoc "
        TreeNode24.Text = "Vendita al Banco"
        TreeNode25.Name = "MnuVBancoModTouch "
        TreeNode25.Text = "Vendita al Banco Touch Screen"
        TreeNode26.Name = "btnGestioneBuoni"
        TreeNode26.Text = "Gestione Buoni"
        TreeNode27.Name = "MnuDocResoDalCliente"
        TreeNode27.Text = "Reso da Cliente"
        TreeNode28.Name = "btnFattNotaDiAccredito"
        TreeNode28.Text = "Nota di Credito"
        TreeNode29.Name = "btnNotaAddebito"
        TreeNode29.Text = "Nota di Addebito"
        TreeNode30.Name = "MnuGeneraFattDaOrdine"
        TreeNode30.Text = "Genera Fattura da Ordine"
        TreeNode31.Name = "MnuGeneraFattDaPrev"
        TreeNode31.Text = "Genera Fattura da Preventivo"
        TreeNode32.Name = "MnuGeneraFattDaDDT"
        TreeNode32.Text = "Genera Fattura da D.D.T."
        TreeNode33.Name = "Nodo15"
        TreeNode33.Tag = "0"
        TreeNode33.Text = "Documenti Cliente"
        TreeNode34.Name = "btnRegFattCaricoMag "
        TreeNode34.Text = "Fattura Carico Magazzino"
        TreeNode35.Name = "btnDDTAcqDaFornitore "
        TreeNode35.Text = "D.D.T. Carico Magazzino "
        TreeNode36.Name = "btnOrdiniAcqAlFornitore"
        TreeNode36.Text = "Ordine Acquisto fornitore"
        TreeNode37.Name = "MnuRegFattPagAlFornitore"
        TreeNode37.Text = "Fattura Fornitore"
        TreeNode38.Name = "MnuDocResoAFornitore"
        TreeNode38.Text = "Reso al Fornitore"
        TreeNode39.Name = "MnuNotaAccreditoDaFornitore"
        TreeNode39.Text = "Nota di Credito Fornitore"
        TreeNode40.Name = "MnuImportaFattXML"
        TreeNode40.Text = "Importa Fatture XML"
        TreeNode41.Name = "Nodo23"
        TreeNode41.Tag = "0"
        TreeNode41.Text = "Documenti Fornitore"
        TreeNode42.Name = "btnScadPagamenti"
        TreeNode42.Text = "Scadenze Pagamenti"
        TreeNode43.Name = "btnGestioneDocIncassiUscite"
        TreeNode43.Text = "Doc. Entrate / Uscite"
        TreeNode44.Name = "btnElencoPagamentoAssegni"
        TreeNode44.Text = "Gestione Assegni"
        TreeNode45.Name = "btnEmissioneRIBA"
        TreeNode45.Text = "Emissione RI.BA."
        TreeNode46.Name = "Nodo26"
        TreeNode46.Tag = "0"
        TreeNode46.Text = "Pagamenti"
        TreeNode47.Name = "btnPrimaNotaContabile"
        TreeNode47.Text = "Prima Nota Contabile"
        TreeNode48.Name = "btnPrimaNotaIva"
        TreeNode48.Text = "Prima Nota Iva"
        TreeNode49.Name = "btnScadenzarioIva"
        TreeNode49.Text = "Scadenzario Iva"
        TreeNode50.Name = "MnuRegPrimaNotaCorrispettivi"
        TreeNode50.Text = "Corrispettivi"
        TreeNode51.Name = "MnuGiroconto"
        TreeNode51.Text = "Giroconto"
        TreeNode52.Name = "MnuGestPartite"
        TreeNode52.Text = "Partitario Clienti / Fornitori"
        TreeNode53.Name = "btnSituazionePatrimoniale"
        TreeNode53.Text = "Situazione Patrimoniale"
        TreeNode54.Name = "btnTotaliPerCentriCosto"
        TreeNode54.Text = "Totali per Centri di Costo"
        TreeNode55.Name = "Nodo30"
        TreeNode55.Tag = "0"
        TreeNode55.Text = "Contabilità"
        TreeNode56.Name = "MnuPromemoria"
        TreeNode56.Text = "Promemoria Conti"
        TreeNode57.Name = "btnPlanning"
        TreeNode57.Text = "Planning Appuntamenti"
        TreeNode58.Name = "btnGestioneUtenti"
        TreeNode58.Text = "Gestione Utenti"
        TreeNode59.Name = "MnuElencoProvvigioni"
        TreeNode59.Text = "Liquida provvigioni"
        TreeNode60.Name = "MnuInvioEmail"
        TreeNode60.Text = "Invio Email"
        TreeNode61.Name = "btnMemo"
        TreeNode61.Text = "Memo"
        TreeNode62.Name = "GuidaToolStripMenuItem"
        TreeNode62.Text = "Guida Evralix"
        TreeNode63.Name = "btnViaggiSpedizioni"
        TreeNode63.Text = "Gestione delle spedizioni"
        TreeNode64.Name = "btnElencoScadenzeVeicolo"
        TreeNode64.Text = "Elenco Scadenze Veicoli"
        TreeNode64.ToolTipText = "Elenco Scadenze Veicoli"
        TreeNode65.Name = "Nodo33"
        TreeNode65.Tag = "0"
        TreeNode65.Text = "Utilità"
        TreeNode66.Name = "btnSincronizzaTraSedi"
        TreeNode66.Text = "Sincronizza tra Sedi Distaccate"
        TreeNode67.Name = "btnOrdiniWeb"
        TreeNode67.Text = "Ordini Web"
        TreeNode68.Name = "btnInvioSuPrestashop"
        TreeNode68.Text = "E-commerce"
        TreeNode69.Name = "Nodo36"
        TreeNode69.Tag = "0"
        TreeNode69.Text = "Web Service"
        Me.TreeViewElencoPulsanti.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode16, TreeNode33, TreeNode41, TreeNode46, TreeNode55, TreeNode65, TreeNode69})
        Me.TreeViewElencoPulsanti.Size = New System.Drawing.Size(436, 370)
        Me.TreeViewElencoPulsanti.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TreeViewElencoPulsanti)
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 370)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.BtnAddPulsante)
        Me.Panel2.Location = New System.Drawing.Point(8, 388)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(436, 54)
        Me.Panel2.TabIndex = 729
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.White
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(312, 5)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 729
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'BtnAddPulsante
        '
        Me.BtnAddPulsante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddPulsante.BackColor = System.Drawing.Color.White
        Me.BtnAddPulsante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddPulsante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddPulsante.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddPulsante.Image = My.Resources.Resources.w10plus___32px
        Me.BtnAddPulsante.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddPulsante.Location = New System.Drawing.Point(202, 5)
        Me.BtnAddPulsante.Name = "BtnAddPulsante"
        Me.BtnAddPulsante.Size = New System.Drawing.Size(110, 40)
        Me.BtnAddPulsante.TabIndex = 728
        Me.BtnAddPulsante.Text = "Aggiungi"
        Me.BtnAddPulsante.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddPulsante.UseVisualStyleBackColor = False
        '
        'SelezionTipoBtnPan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(452, 448)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SelezionTipoBtnPan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Seleziona Pulsante"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeViewElencoPulsanti As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnAddPulsante As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnEsci As Button
End Class
