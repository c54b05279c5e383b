Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form_Documenti))
        Dim DataGridViewCellStyle14 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        DataGridViewTextBoxColumn57.ReadOnly = True
        DataGridViewTextBoxColumn57.Visible = False
        DataGridViewTextBoxColumn57.Width = 120
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle14
        DataGridViewTextBoxColumn58.HeaderText = "Importo Rata"
        DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        DataGridViewTextBoxColumn58.ReadOnly = True
        DataGridViewTextBoxColumn58.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn58.Visible = False
        DataGridViewTextBoxColumn58.Width = 110
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle15
        DataGridViewTextBoxColumn59.HeaderText = "Descrizione Pagamento"
        DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        DataGridViewTextBoxColumn59.ReadOnly = True
        DataGridViewTextBoxColumn59.Visible = False
        DataGridViewTextBoxColumn59.Width = 150
        DataGridViewCellStyle16.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle16
        DataGridViewTextBoxColumn60.HeaderText = "Tipo Pagamento"
        DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        DataGridViewTextBoxColumn60.ReadOnly = True
        DataGridViewTextBoxColumn60.Visible = False
        DataGridViewTextBoxColumn60.Width = 110
        DataGridViewCellStyle17.NullValue = "0"
        DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle17
        DataGridViewTextBoxColumn61.HeaderText = "TipoDocumento"
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.ReadOnly = True
        DataGridViewTextBoxColumn61.Visible = False
        DataGridViewTextBoxColumn61.Width = 150
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle18
        DataGridViewTextBoxColumn62.HeaderText = "DescrizioneDoc"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        DataGridViewTextBoxColumn62.ReadOnly = True
        DataGridViewTextBoxColumn62.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn62.Visible = False
        DataGridViewTextBoxColumn62.Width = 150
        DataGridViewCellStyle19.Format = "d"
        DataGridViewCellStyle19.NullValue = Nothing
        DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle19
        DataGridViewTextBoxColumn63.HeaderText = "NumeroDocumento"
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        DataGridViewTextBoxColumn63.ReadOnly = True
        DataGridViewTextBoxColumn63.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn63.Visible = False
        DataGridViewTextBoxColumn63.Width = 120
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewTextBoxColumn64.HeaderText = "ImportoDocumento"
        DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        DataGridViewTextBoxColumn64.ReadOnly = True
        DataGridViewTextBoxColumn64.Visible = False
        DataGridViewTextBoxColumn64.Width = 150
        DataGridViewCellStyle21.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = "0"
        DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle21
        DataGridViewTextBoxColumn65.HeaderText = "IDAnagrafica"
        DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        DataGridViewTextBoxColumn65.ReadOnly = True
        DataGridViewTextBoxColumn65.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn65.Visible = False
        DataGridViewTextBoxColumn65.Width = 150
        DataGridViewCellStyle22.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle22
        DataGridViewTextBoxColumn66.HeaderText = "IDFornitore"
        DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        DataGridViewTextBoxColumn66.ReadOnly = True
        DataGridViewTextBoxColumn66.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn66.Visible = False
        DataGridViewTextBoxColumn66.Width = 150
        DataGridViewCellStyle23.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewTextBoxColumn67.HeaderText = "RagSociale"
        DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        DataGridViewTextBoxColumn67.ReadOnly = True
        DataGridViewTextBoxColumn67.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn67.Visible = False
        DataGridViewTextBoxColumn67.Width = 110
        DataGridViewCellStyle24.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = "0"
        DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle24
        DataGridViewTextBoxColumn68.HeaderText = "DataFattura"
        DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        DataGridViewTextBoxColumn68.ReadOnly = True
        DataGridViewTextBoxColumn68.Visible = False
        DataGridViewTextBoxColumn68.Width = 150
        DataGridViewCellStyle25.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = "0"
        DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle25
        DataGridViewTextBoxColumn69.HeaderText = "Accredito In Conto"
        DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        DataGridViewTextBoxColumn69.ReadOnly = True
        DataGridViewTextBoxColumn69.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn69.Visible = False
        DataGridViewTextBoxColumn69.Width = 110
        DataGridViewCellStyle26.NullValue = "0"
        DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle26
        DataGridViewTextBoxColumn70.HeaderText = "TipoConto"
        DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        DataGridViewTextBoxColumn70.ReadOnly = True
        DataGridViewTextBoxColumn70.Visible = False
        DataGridViewTextBoxColumn70.Width = 120
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle27
        DataGridViewTextBoxColumn71.HeaderText = "Importo Saldato"
        DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        DataGridViewTextBoxColumn71.ReadOnly = True
        DataGridViewTextBoxColumn71.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn71.SortMode = DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn71.Visible = False
        DataGridViewTextBoxColumn71.Width = 120
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = "0"
        DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle28
        DataGridViewTextBoxColumn72.HeaderText = "Imp. Rata Residuo"
        DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        DataGridViewTextBoxColumn72.ReadOnly = True
        DataGridViewTextBoxColumn72.Visible = False
        DataGridViewTextBoxColumn72.Width = 150
        DataGridViewCellStyle29.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = "0"
        DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewTextBoxColumn73.HeaderText = "IDBancaNominativo"
        DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        DataGridViewTextBoxColumn73.ReadOnly = True
        DataGridViewTextBoxColumn73.Visible = False
        DataGridViewTextBoxColumn73.Width = 120
        DataGridViewCellStyle30.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.NullValue = "0"
        DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle30
        DataGridViewTextBoxColumn74.HeaderText = "IDBancaAzienda"
        DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        DataGridViewTextBoxColumn74.ReadOnly = True
        DataGridViewTextBoxColumn74.Visible = False
        DataGridViewTextBoxColumn74.Width = 120
        DataGridViewCellStyle31.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        DataGridViewTextBoxColumn75.DefaultCellStyle = DataGridViewCellStyle31
        DataGridViewTextBoxColumn75.HeaderText = "Dati Banca Ns. Azienda"
        DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        DataGridViewTextBoxColumn75.ReadOnly = True
        DataGridViewTextBoxColumn75.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn75.Visible = False
        DataGridViewTextBoxColumn75.Width = 200
        DataGridViewCellStyle32.NullValue = "0"
        DataGridViewTextBoxColumn76.DefaultCellStyle = DataGridViewCellStyle32
        DataGridViewTextBoxColumn76.HeaderText = "Dati Banca Cliente"
        DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        DataGridViewTextBoxColumn76.ReadOnly = True
        DataGridViewTextBoxColumn76.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn76.Visible = False
        DataGridViewTextBoxColumn76.Width = 200
        DataGridViewCellStyle33.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        DataGridViewTextBoxColumn77.DefaultCellStyle = DataGridViewCellStyle33
        DataGridViewTextBoxColumn77.HeaderText = "Note"
        DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        DataGridViewTextBoxColumn77.ReadOnly = True
        DataGridViewTextBoxColumn77.Visible = False
        DataGridViewTextBoxColumn77.Width = 300
        DataGridViewCellStyle34.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = "0"
        DataGridViewTextBoxColumn78.DefaultCellStyle = DataGridViewCellStyle34
        DataGridViewTextBoxColumn78.HeaderText = "Data versamento assegni"
        DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        DataGridViewTextBoxColumn78.ReadOnly = True
        DataGridViewTextBoxColumn78.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn78.Visible = False
        DataGridViewTextBoxColumn78.Width = 200
        DataGridViewCellStyle35.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = "0"
        DataGridViewTextBoxColumn79.DefaultCellStyle = DataGridViewCellStyle35
        DataGridViewTextBoxColumn79.HeaderText = "IDRifDoc"
        DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        DataGridViewTextBoxColumn79.ReadOnly = True
        DataGridViewTextBoxColumn79.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn79.Visible = False
        DataGridViewTextBoxColumn79.Width = 300
        DataGridViewCellStyle36.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = "0"
        DataGridViewTextBoxColumn80.DefaultCellStyle = DataGridViewCellStyle36
        DataGridViewTextBoxColumn80.HeaderText = "IDDocIncluso"
        DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        DataGridViewTextBoxColumn80.ReadOnly = True
        DataGridViewTextBoxColumn80.Visible = False
        DataGridViewTextBoxColumn80.Width = 120
        DataGridViewCellStyle37.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = "0"
        DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle37
        DataGridViewTextBoxColumn81.HeaderText = "IDTipoDocIncluso"
        DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        DataGridViewTextBoxColumn81.ReadOnly = True
        DataGridViewTextBoxColumn81.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn81.Visible = False
        DataGridViewTextBoxColumn81.Width = 200
        DataGridViewCellStyle38.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = "0"
        DataGridViewTextBoxColumn82.DefaultCellStyle = DataGridViewCellStyle38
        DataGridViewTextBoxColumn82.HeaderText = "Nominativo"
        DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        DataGridViewTextBoxColumn82.ReadOnly = True
        DataGridViewTextBoxColumn82.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn82.Visible = False
        DataGridViewTextBoxColumn82.Width = 300
        DataGridViewCellStyle39.NullValue = "0"
        DataGridViewTextBoxColumn83.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn83.HeaderText = "Descrizione Doc."
        DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        DataGridViewTextBoxColumn83.ReadOnly = True
        DataGridViewTextBoxColumn83.Visible = False
        DataGridViewTextBoxColumn83.Width = 200
        DataGridViewTextBoxColumn84.HeaderText = "N° Doc"
        DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        DataGridViewTextBoxColumn84.ReadOnly = True
        DataGridViewTextBoxColumn84.Visible = False
        DataGridViewTextBoxColumn84.Width = 300
        DataGridViewTextBoxColumn85.HeaderText = "Data Doc."
        DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        DataGridViewTextBoxColumn85.ReadOnly = True
        DataGridViewTextBoxColumn85.Visible = False
        DataGridViewTextBoxColumn85.Width = 200
        DataGridViewCellStyle40.NullValue = "0"
        DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn86.HeaderText = "IDAnagrafica"
        DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        DataGridViewTextBoxColumn86.ReadOnly = True
        DataGridViewTextBoxColumn86.Resizable = DataGridViewTriState.[True]
        DataGridViewTextBoxColumn86.Visible = False
        DataGridViewTextBoxColumn86.Width = 300
        DataGridViewCellStyle41.NullValue = "0"
        DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn87.HeaderText = "IDDoc"
        DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        DataGridViewTextBoxColumn87.ReadOnly = True
        DataGridViewTextBoxColumn87.Visible = False
        DataGridViewTextBoxColumn87.Width = 300
        DataGridViewCellStyle42.NullValue = "0"
        DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle42
        DataGridViewTextBoxColumn88.HeaderText = "IDTipoDoc"
        DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        DataGridViewTextBoxColumn88.ReadOnly = True
        DataGridViewTextBoxColumn88.Visible = False
        DataGridViewTextBoxColumn88.Width = 300
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = "0"
        DataGridViewTextBoxColumn89.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn89.HeaderText = "Importo Ivato"
        DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        DataGridViewTextBoxColumn89.ReadOnly = True
        DataGridViewTextBoxColumn89.Visible = False
        DataGridViewTextBoxColumn89.Width = 200
        DataGridViewTextBoxColumn90.HeaderText = "ID"
        DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        DataGridViewTextBoxColumn90.ReadOnly = True
        DataGridViewTextBoxColumn90.Visible = False
        DataGridViewTextBoxColumn90.Width = 50
        DataGridViewTextBoxColumn91.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle44.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = "0"
        DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle44
        DataGridViewTextBoxColumn91.HeaderText = "Percorso Cartella del File"
        DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        DataGridViewTextBoxColumn91.ReadOnly = True
        DataGridViewTextBoxColumn91.Visible = False
        DataGridViewCellStyle45.NullValue = "0"
        DataGridViewTextBoxColumn92.DefaultCellStyle = DataGridViewCellStyle45
        DataGridViewTextBoxColumn92.HeaderText = "Nome File"
        DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        DataGridViewTextBoxColumn92.ReadOnly = True
        DataGridViewTextBoxColumn92.Visible = False
        DataGridViewTextBoxColumn92.Width = 170
        DataGridViewTextBoxColumn93.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle46.NullValue = "0"
        DataGridViewTextBoxColumn93.DefaultCellStyle = DataGridViewCellStyle46
        DataGridViewTextBoxColumn93.HeaderText = "Tabella"
        DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        DataGridViewTextBoxColumn93.ReadOnly = True
        DataGridViewTextBoxColumn93.Visible = False
        DataGridViewCellStyle47.NullValue = "0"
        DataGridViewTextBoxColumn94.DefaultCellStyle = DataGridViewCellStyle47
        DataGridViewTextBoxColumn94.HeaderText = "IDTabella"
        DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        DataGridViewTextBoxColumn94.ReadOnly = True
        DataGridViewTextBoxColumn94.Visible = False
        DataGridViewTextBoxColumn94.Width = 170
        DataGridViewCellStyle48.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = "0"
        DataGridViewTextBoxColumn95.DefaultCellStyle = DataGridViewCellStyle48
        DataGridViewTextBoxColumn95.HeaderText = "Tabella"
        DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        DataGridViewTextBoxColumn95.ReadOnly = True
        DataGridViewTextBoxColumn95.Visible = False
        DataGridViewCellStyle49.NullValue = "0"
        DataGridViewTextBoxColumn96.DefaultCellStyle = DataGridViewCellStyle49
        DataGridViewTextBoxColumn96.HeaderText = "IDTabella"
        DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        DataGridViewTextBoxColumn96.ReadOnly = True
        DataGridViewTextBoxColumn96.Visible = False
        DataGridViewTextBoxColumn96.Width = 50
        DataGridViewTextBoxColumn97.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle50.NullValue = "0"
        DataGridViewTextBoxColumn97.DefaultCellStyle = DataGridViewCellStyle50
        DataGridViewTextBoxColumn97.HeaderText = "Percorso Cartella del File"
        DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        DataGridViewTextBoxColumn97.ReadOnly = True
        DataGridViewTextBoxColumn97.Visible = False
        DataGridViewTextBoxColumn98.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle51.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.Format = "N2"
        DataGridViewCellStyle51.NullValue = "0"
        DataGridViewTextBoxColumn98.DefaultCellStyle = DataGridViewCellStyle51
        DataGridViewTextBoxColumn98.HeaderText = "Nome File"
        DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        DataGridViewTextBoxColumn98.ReadOnly = True
        DataGridViewTextBoxColumn98.Visible = False
        DataGridViewCellStyle52.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = "0"
        DataGridViewTextBoxColumn99.DefaultCellStyle = DataGridViewCellStyle52
        DataGridViewTextBoxColumn99.HeaderText = "Tabella"
        DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        DataGridViewTextBoxColumn99.ReadOnly = True
        DataGridViewTextBoxColumn99.Visible = False
        DataGridViewTextBoxColumn99.Width = 170
        DataGridViewTextBoxColumn100.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle53.NullValue = "0"
        DataGridViewTextBoxColumn100.DefaultCellStyle = DataGridViewCellStyle53
        DataGridViewTextBoxColumn100.HeaderText = "IDTabella"
        DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        DataGridViewTextBoxColumn100.ReadOnly = True
        DataGridViewTextBoxColumn100.Visible = False
        DataGridViewTextBoxColumn101.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle55.NullValue = "0"
        DataGridViewTextBoxColumn101.DefaultCellStyle = DataGridViewCellStyle55
        DataGridViewTextBoxColumn101.HeaderText = "IDTabella"
        DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        DataGridViewTextBoxColumn101.ReadOnly = True
        DataGridViewTextBoxColumn101.Visible = False
        DataGridViewTextBoxColumn102.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn102.HeaderText = "Tabella"
        DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        DataGridViewTextBoxColumn102.ReadOnly = True
        DataGridViewTextBoxColumn102.Visible = False
        DataGridViewCellStyle56.NullValue = "0"
        DataGridViewTextBoxColumn103.DefaultCellStyle = DataGridViewCellStyle56
        DataGridViewTextBoxColumn103.HeaderText = "IDTabella"
        DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        DataGridViewTextBoxColumn103.ReadOnly = True
        DataGridViewTextBoxColumn103.Visible = False
        DataGridViewTextBoxColumn103.Width = 170
        DataGridViewTextBoxColumn104.DataPropertyName = "ID"
        DataGridViewCellStyle57.NullValue = "0"
        DataGridViewTextBoxColumn104.DefaultCellStyle = DataGridViewCellStyle57
        DataGridViewTextBoxColumn104.HeaderText = "ID"
        DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        DataGridViewTextBoxColumn104.ReadOnly = True
        DataGridViewTextBoxColumn104.Visible = False
        DataGridViewTextBoxColumn104.Width = 50
        DataGridViewTextBoxColumn105.DataPropertyName = "IDDocumento"
        DataGridViewCellStyle58.NullValue = "0"
        DataGridViewTextBoxColumn105.DefaultCellStyle = DataGridViewCellStyle58
        DataGridViewTextBoxColumn105.HeaderText = "IDDocumento"
        DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        DataGridViewTextBoxColumn105.ReadOnly = True
        DataGridViewTextBoxColumn105.Visible = False
        DataGridViewTextBoxColumn105.Width = 50
        DataGridViewTextBoxColumn106.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn106.DataPropertyName = "IDDocIncluso"
        DataGridViewTextBoxColumn106.HeaderText = "IDDocIncluso"
        DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        DataGridViewTextBoxColumn106.ReadOnly = True
        DataGridViewTextBoxColumn106.Visible = False
        DataGridViewTextBoxColumn107.DataPropertyName = "IDTipoDoc"
        DataGridViewTextBoxColumn107.HeaderText = "IDTipoDoc"
        DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        DataGridViewTextBoxColumn107.ReadOnly = True
        DataGridViewTextBoxColumn107.Visible = False
        DataGridViewTextBoxColumn107.Width = 80
        DataGridViewTextBoxColumn108.DataPropertyName = "DescrizioneDoc"
        DataGridViewTextBoxColumn108.HeaderText = "Descrizione Doc."
        DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        DataGridViewTextBoxColumn108.ReadOnly = True
        DataGridViewTextBoxColumn108.Visible = False
        DataGridViewTextBoxColumn108.Width = 200
        DataGridViewTextBoxColumn109.DataPropertyName = "NumDoc"
        DataGridViewCellStyle59.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn109.DefaultCellStyle = DataGridViewCellStyle59
        DataGridViewTextBoxColumn109.HeaderText = "Num. Doc"
        DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        DataGridViewTextBoxColumn109.ReadOnly = True
        DataGridViewTextBoxColumn109.Visible = False
        DataGridViewTextBoxColumn109.Width = 90
        DataGridViewTextBoxColumn110.DataPropertyName = "DataDoc"
        DataGridViewCellStyle60.Format = "d"
        DataGridViewCellStyle60.NullValue = Nothing
        DataGridViewTextBoxColumn110.DefaultCellStyle = DataGridViewCellStyle60
        DataGridViewTextBoxColumn110.HeaderText = "Data Doc."
        DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        DataGridViewTextBoxColumn110.Visible = False
        DataGridViewTextBoxColumn110.Width = 90
        DataGridViewTextBoxColumn111.DataPropertyName = "NumItem"
        DataGridViewCellStyle61.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn111.DefaultCellStyle = DataGridViewCellStyle61
        DataGridViewTextBoxColumn111.HeaderText = "Num Item"
        DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        DataGridViewTextBoxColumn111.Visible = False
        DataGridViewTextBoxColumn111.Width = 90
        DataGridViewTextBoxColumn112.DataPropertyName = "CodiceCup"
        DataGridViewCellStyle62.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn112.DefaultCellStyle = DataGridViewCellStyle62
        DataGridViewTextBoxColumn112.HeaderText = "Cod. Commessa"
        DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        DataGridViewTextBoxColumn112.Visible = False
        DataGridViewTextBoxColumn112.Width = 130
        DataGridViewTextBoxColumn113.DataPropertyName = "CodiceCIG"
        DataGridViewCellStyle63.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn113.DefaultCellStyle = DataGridViewCellStyle63
        DataGridViewTextBoxColumn113.HeaderText = "Codice Cup"
        DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        DataGridViewTextBoxColumn113.Visible = False
        DataGridViewTextBoxColumn113.Width = 80
        DataGridViewTextBoxColumn114.DataPropertyName = "CodiceCIG"
        DataGridViewTextBoxColumn114.HeaderText = "Codice CIG"
        DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        DataGridViewTextBoxColumn114.Width = 130
        DataGridViewTextBoxColumn115.DataPropertyName = "CodCommessa"
        DataGridViewCellStyle64.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn115.DefaultCellStyle = DataGridViewCellStyle64
        DataGridViewTextBoxColumn115.HeaderText = "Cod. Commessa"
        DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        DataGridViewTextBoxColumn115.Width = 130
        DataGridViewTextBoxColumn116.DataPropertyName = "DataDoc"
        DataGridViewCellStyle65.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.Format = "d"
        DataGridViewCellStyle65.NullValue = Nothing
        DataGridViewTextBoxColumn116.DefaultCellStyle = DataGridViewCellStyle65
        DataGridViewTextBoxColumn116.HeaderText = "Data Doc."
        DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        DataGridViewTextBoxColumn116.Width = 90
        DataGridViewTextBoxColumn117.DataPropertyName = "NumItem"
        DataGridViewCellStyle66.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn117.DefaultCellStyle = DataGridViewCellStyle66
        DataGridViewTextBoxColumn117.HeaderText = "Num Item"
        DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        DataGridViewTextBoxColumn117.Width = 90
        DataGridViewTextBoxColumn118.DataPropertyName = "CodiceCup"
        DataGridViewTextBoxColumn118.HeaderText = "Codice Cup"
        DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        DataGridViewTextBoxColumn119.DataPropertyName = "CodiceCIG"
        DataGridViewTextBoxColumn119.HeaderText = "Codice CIG"
        DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        DataGridViewTextBoxColumn120.DataPropertyName = "CodCommessa"
        DataGridViewTextBoxColumn120.HeaderText = "Cod. Commessa"
        DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        DataGridViewTextBoxColumn120.Width = 130
        DataGridViewImageColumn1.HeaderText = ""
        DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), Drawing.Image)
        DataGridViewImageColumn1.MinimumWidth = 35
        DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        DataGridViewImageColumn1.Width = 35
        DataGridViewImageColumn2.Description = "Alimina la riga selezionata"
        DataGridViewImageColumn2.HeaderText = "Elimina"
        DataGridViewImageColumn2.Image = My.Resources.Resources.img_del_in_dg
        DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        DataGridViewImageColumn2.Resizable = DataGridViewTriState.[True]
        DataGridViewImageColumn2.SortMode = DataGridViewColumnSortMode.Automatic
        DTRigheDocumentoBindingSource.DataMember = "DTRigheDocumento"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1110, 681)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.panIntestazione)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Documenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documento di Vendita"
        Me.panIntestazione.ResumeLayout(False)
        Me.panIntestazione.PerformLayout()
        Me.panelPulsanti.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelCostiERicavi.ResumeLayout(False)
        Me.PanelCostiERicavi.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabDettagliDocumento.ResumeLayout(False)
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.PanDettagliOpzioni.ResumeLayout(False)
        Me.PanDettagliOpzioni.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pannelloInsRapido.ResumeLayout(False)
        Me.pannelloInsRapido.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabIntestazione.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pan_AggiornaDatiAnagrafici.ResumeLayout(False)
        Me.pan_AggiornaDatiAnagrafici.PerformLayout()
        Me.panNOminativiAsociati.ResumeLayout(False)
        Me.panNOminativiAsociati.PerformLayout()
        Me.TabPageScadenzePag.ResumeLayout(False)
        Me.PanTotaliRate.ResumeLayout(False)
        Me.PanTotaliRate.PerformLayout()
        Me.panStatoDoc.ResumeLayout(False)
        Me.panStatoDoc.PerformLayout()
        Me.panInfoPagDoc.ResumeLayout(False)
        Me.panInfoPagDoc.PerformLayout()
        Me.panelInsScadenzeEPagamenti.ResumeLayout(False)
        Me.panelInsScadenzeEPagamenti.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.panelScadenze.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageProvvigioni.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.grProvv2.ResumeLayout(False)
        Me.grProvv2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grProvv1.ResumeLayout(False)
        Me.grProvv1.PerformLayout()
        Me.TabPageDocInclusi.ResumeLayout(False)
        Me.TabPageDocInclusi.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.dgDocInclusi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageNote.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPageSpedizioni.ResumeLayout(False)
        Me.gruppoSkTrasporto.ResumeLayout(False)
        Me.gruppoSkTrasporto.PerformLayout()
        Me.panSkTrasporto.ResumeLayout(False)
        Me.panSkTrasporto.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPageAllegati.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFatturaElettronica.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grp_datiRitenuta.ResumeLayout(False)
        Me.grp_datiRitenuta.PerformLayout()
        Me.grp_datiBollo.ResumeLayout(False)
        Me.grp_datiBollo.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.dgDocInclusiFattPA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuNoPreviewDDT.ResumeLayout(False)
        Me.ContextMenuAnteprimaDDT.ResumeLayout(False)
        Me.ContextMenuFattAcc.ResumeLayout(False)
        Me.MenuDettagli.ResumeLayout(False)
        Me.MnuAltriCampiInFattPA.ResumeLayout(False)
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMagazziniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabcalcPesoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
