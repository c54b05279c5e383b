Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("MovimentazioneArticoli")) Is Nothing) Then
                MyBase.Tables.Add(New MovimentazioneArticoliDataTable(ds.Tables("MovimentazioneArticoli")))
            End If
            If (Not (ds.Tables("TabDocumenti")) Is Nothing) Then
                MyBase.Tables.Add(New TabDocumentiDataTable(ds.Tables("TabDocumenti")))
            End If
            If (Not (ds.Tables("TabPrimaNotaContabile")) Is Nothing) Then
                MyBase.Tables.Add(New TabPrimaNotaContabileDataTable(ds.Tables("TabPrimaNotaContabile")))
            End If
            If (Not (ds.Tables("TabellaCodiciIva")) Is Nothing) Then
                MyBase.Tables.Add(New TabellaCodiciIvaDataTable(ds.Tables("TabellaCodiciIva")))
            End If
            If (Not (ds.Tables("BARCODE_ARTICOLI")) Is Nothing) Then
                MyBase.Tables.Add(New BARCODE_ARTICOLIDataTable(ds.Tables("BARCODE_ARTICOLI")))
            End If
            If (Not (ds.Tables("DTLottiSeriali")) Is Nothing) Then
                MyBase.Tables.Add(New DTLottiSerialiDataTable(ds.Tables("DTLottiSeriali")))
            End If
            If (Not (ds.Tables("DTable_ListinoPrezzi")) Is Nothing) Then
                MyBase.Tables.Add(New DTable_ListinoPrezziDataTable(ds.Tables("DTable_ListinoPrezzi")))
            End If
            If (Not (ds.Tables("DTDistintaProduzione")) Is Nothing) Then
                MyBase.Tables.Add(New DTDistintaProduzioneDataTable(ds.Tables("DTDistintaProduzione")))
            End If
            If (Not (ds.Tables("ElencoProvvigioni")) Is Nothing) Then
                MyBase.Tables.Add(New ElencoProvvigioniDataTable(ds.Tables("ElencoProvvigioni")))
            End If
            If (Not (ds.Tables("TabPagamenti")) Is Nothing) Then
                MyBase.Tables.Add(New TabPagamentiDataTable(ds.Tables("TabPagamenti")))
            End If
            If (Not (ds.Tables("ANAGRAFICA")) Is Nothing) Then
                MyBase.Tables.Add(New ANAGRAFICADataTable(ds.Tables("ANAGRAFICA")))
            End If
            If (Not (ds.Tables("TabRegBuonoAcquisti")) Is Nothing) Then
                MyBase.Tables.Add(New TabRegBuonoAcquistiDataTable(ds.Tables("TabRegBuonoAcquisti")))
            End If
            If (Not (ds.Tables("TabRegFatturaPagamenti_Dettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New TabRegFatturaPagamenti_DettaglioDataTable(ds.Tables("TabRegFatturaPagamenti_Dettaglio")))
            End If
            If (Not (ds.Tables("DTDettPagamenti")) Is Nothing) Then
                MyBase.Tables.Add(New DTDettPagamentiDataTable(ds.Tables("DTDettPagamenti")))
            End If
            If (Not (ds.Tables("TblCorrispettiviMensili")) Is Nothing) Then
                MyBase.Tables.Add(New TblCorrispettiviMensiliDataTable(ds.Tables("TblCorrispettiviMensili")))
            End If
            If (Not (ds.Tables("TblTotaliCorrMensili")) Is Nothing) Then
                MyBase.Tables.Add(New TblTotaliCorrMensiliDataTable(ds.Tables("TblTotaliCorrMensili")))
            End If
            If (Not (ds.Tables("TblPrimaNota")) Is Nothing) Then
                MyBase.Tables.Add(New TblPrimaNotaDataTable(ds.Tables("TblPrimaNota")))
            End If
            If (Not (ds.Tables("DTableInventario")) Is Nothing) Then
                MyBase.Tables.Add(New DTableInventarioDataTable(ds.Tables("DTableInventario")))
            End If
            If (Not (ds.Tables("TblMovimPerMagazzino")) Is Nothing) Then
                MyBase.Tables.Add(New TblMovimPerMagazzinoDataTable(ds.Tables("TblMovimPerMagazzino")))
            End If
            If (Not (ds.Tables("TblTotaliPerMagazzino")) Is Nothing) Then
                MyBase.Tables.Add(New TblTotaliPerMagazzinoDataTable(ds.Tables("TblTotaliPerMagazzino")))
            End If
            If (Not (ds.Tables("DTRigheDocumento")) Is Nothing) Then
                MyBase.Tables.Add(New DTRigheDocumentoDataTable(ds.Tables("DTRigheDocumento")))
            End If
            If (Not (ds.Tables("TblPlanning")) Is Nothing) Then
                MyBase.Tables.Add(New TblPlanningDataTable(ds.Tables("TblPlanning")))
            End If
            If (Not (ds.Tables("TblAnagrafica")) Is Nothing) Then
                MyBase.Tables.Add(New TblAnagraficaDataTable(ds.Tables("TblAnagrafica")))
            End If
            If (Not (ds.Tables("DTArticoliPerAgente")) Is Nothing) Then
                MyBase.Tables.Add(New DTArticoliPerAgenteDataTable(ds.Tables("DTArticoliPerAgente")))
            End If
            If (Not (ds.Tables("DTStatistiche")) Is Nothing) Then
                MyBase.Tables.Add(New DTStatisticheDataTable(ds.Tables("DTStatistiche")))
            End If
            If (Not (ds.Tables("DTSituazionePatrimoniale")) Is Nothing) Then
                MyBase.Tables.Add(New DTSituazionePatrimonialeDataTable(ds.Tables("DTSituazionePatrimoniale")))
            End If
            If (Not (ds.Tables("DTGenerico")) Is Nothing) Then
                MyBase.Tables.Add(New DTGenericoDataTable(ds.Tables("DTGenerico")))
            End If
            If (Not (ds.Tables("DTStampaEtichette")) Is Nothing) Then
                MyBase.Tables.Add(New DTStampaEtichetteDataTable(ds.Tables("DTStampaEtichette")))
            End If
            If (Not (ds.Tables("DTPagamentiDareAvere")) Is Nothing) Then
                MyBase.Tables.Add(New DTPagamentiDareAvereDataTable(ds.Tables("DTPagamentiDareAvere")))
            End If
            If (Not (ds.Tables("DTGestPartite")) Is Nothing) Then
                MyBase.Tables.Add(New DTGestPartiteDataTable(ds.Tables("DTGestPartite")))
            End If
            If (Not (ds.Tables("DTPromemoriaConti")) Is Nothing) Then
                MyBase.Tables.Add(New DTPromemoriaContiDataTable(ds.Tables("DTPromemoriaConti")))
            End If
            If (Not (ds.Tables("TblDettaglioCosti")) Is Nothing) Then
                MyBase.Tables.Add(New TblDettaglioCostiDataTable(ds.Tables("TblDettaglioCosti")))
            End If
            If (Not (ds.Tables("DTStampaArticoli")) Is Nothing) Then
                MyBase.Tables.Add(New DTStampaArticoliDataTable(ds.Tables("DTStampaArticoli")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableMovimentazioneArticoli = CType(MyBase.Tables("MovimentazioneArticoli"),MovimentazioneArticoliDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovimentazioneArticoli) Is Nothing) Then
                Me.tableMovimentazioneArticoli.InitVars
            End If
        End If
        Me.tableTabDocumenti = CType(MyBase.Tables("TabDocumenti"),TabDocumentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabDocumenti) Is Nothing) Then
                Me.tableTabDocumenti.InitVars
            End If
        End If
        Me.tableTabPrimaNotaContabile = CType(MyBase.Tables("TabPrimaNotaContabile"),TabPrimaNotaContabileDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabPrimaNotaContabile) Is Nothing) Then
                Me.tableTabPrimaNotaContabile.InitVars
            End If
        End If
        Me.tableTabellaCodiciIva = CType(MyBase.Tables("TabellaCodiciIva"),TabellaCodiciIvaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabellaCodiciIva) Is Nothing) Then
                Me.tableTabellaCodiciIva.InitVars
            End If
        End If
        Me.tableBARCODE_ARTICOLI = CType(MyBase.Tables("BARCODE_ARTICOLI"),BARCODE_ARTICOLIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBARCODE_ARTICOLI) Is Nothing) Then
                Me.tableBARCODE_ARTICOLI.InitVars
            End If
        End If
        Me.tableDTLottiSeriali = CType(MyBase.Tables("DTLottiSeriali"),DTLottiSerialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTLottiSeriali) Is Nothing) Then
                Me.tableDTLottiSeriali.InitVars
            End If
        End If
        Me.tableDTable_ListinoPrezzi = CType(MyBase.Tables("DTable_ListinoPrezzi"),DTable_ListinoPrezziDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTable_ListinoPrezzi) Is Nothing) Then
                Me.tableDTable_ListinoPrezzi.InitVars
            End If
        End If
        Me.tableDTDistintaProduzione = CType(MyBase.Tables("DTDistintaProduzione"),DTDistintaProduzioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTDistintaProduzione) Is Nothing) Then
                Me.tableDTDistintaProduzione.InitVars
            End If
        End If
        Me.tableElencoProvvigioni = CType(MyBase.Tables("ElencoProvvigioni"),ElencoProvvigioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElencoProvvigioni) Is Nothing) Then
                Me.tableElencoProvvigioni.InitVars
            End If
        End If
        Me.tableTabPagamenti = CType(MyBase.Tables("TabPagamenti"),TabPagamentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabPagamenti) Is Nothing) Then
                Me.tableTabPagamenti.InitVars
            End If
        End If
        Me.tableANAGRAFICA = CType(MyBase.Tables("ANAGRAFICA"),ANAGRAFICADataTable)
        If (initTable = true) Then
            If (Not (Me.tableANAGRAFICA) Is Nothing) Then
                Me.tableANAGRAFICA.InitVars
            End If
        End If
        Me.tableTabRegBuonoAcquisti = CType(MyBase.Tables("TabRegBuonoAcquisti"),TabRegBuonoAcquistiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabRegBuonoAcquisti) Is Nothing) Then
                Me.tableTabRegBuonoAcquisti.InitVars
            End If
        End If
        Me.tableTabRegFatturaPagamenti_Dettaglio = CType(MyBase.Tables("TabRegFatturaPagamenti_Dettaglio"),TabRegFatturaPagamenti_DettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabRegFatturaPagamenti_Dettaglio) Is Nothing) Then
                Me.tableTabRegFatturaPagamenti_Dettaglio.InitVars
            End If
        End If
        Me.tableDTDettPagamenti = CType(MyBase.Tables("DTDettPagamenti"),DTDettPagamentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTDettPagamenti) Is Nothing) Then
                Me.tableDTDettPagamenti.InitVars
            End If
        End If
        Me.tableTblCorrispettiviMensili = CType(MyBase.Tables("TblCorrispettiviMensili"),TblCorrispettiviMensiliDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblCorrispettiviMensili) Is Nothing) Then
                Me.tableTblCorrispettiviMensili.InitVars
            End If
        End If
        Me.tableTblTotaliCorrMensili = CType(MyBase.Tables("TblTotaliCorrMensili"),TblTotaliCorrMensiliDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblTotaliCorrMensili) Is Nothing) Then
                Me.tableTblTotaliCorrMensili.InitVars
            End If
        End If
        Me.tableTblPrimaNota = CType(MyBase.Tables("TblPrimaNota"),TblPrimaNotaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblPrimaNota) Is Nothing) Then
                Me.tableTblPrimaNota.InitVars
            End If
        End If
        Me.tableDTableInventario = CType(MyBase.Tables("DTableInventario"),DTableInventarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTableInventario) Is Nothing) Then
                Me.tableDTableInventario.InitVars
            End If
        End If
        Me.tableTblMovimPerMagazzino = CType(MyBase.Tables("TblMovimPerMagazzino"),TblMovimPerMagazzinoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblMovimPerMagazzino) Is Nothing) Then
                Me.tableTblMovimPerMagazzino.InitVars
            End If
        End If
        Me.tableTblTotaliPerMagazzino = CType(MyBase.Tables("TblTotaliPerMagazzino"),TblTotaliPerMagazzinoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblTotaliPerMagazzino) Is Nothing) Then
                Me.tableTblTotaliPerMagazzino.InitVars
            End If
        End If
        Me.tableDTRigheDocumento = CType(MyBase.Tables("DTRigheDocumento"),DTRigheDocumentoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTRigheDocumento) Is Nothing) Then
                Me.tableDTRigheDocumento.InitVars
            End If
        End If
        Me.tableTblPlanning = CType(MyBase.Tables("TblPlanning"),TblPlanningDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblPlanning) Is Nothing) Then
                Me.tableTblPlanning.InitVars
            End If
        End If
        Me.tableTblAnagrafica = CType(MyBase.Tables("TblAnagrafica"),TblAnagraficaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblAnagrafica) Is Nothing) Then
                Me.tableTblAnagrafica.InitVars
            End If
        End If
        Me.tableDTArticoliPerAgente = CType(MyBase.Tables("DTArticoliPerAgente"),DTArticoliPerAgenteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTArticoliPerAgente) Is Nothing) Then
                Me.tableDTArticoliPerAgente.InitVars
            End If
        End If
        Me.tableDTStatistiche = CType(MyBase.Tables("DTStatistiche"),DTStatisticheDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTStatistiche) Is Nothing) Then
                Me.tableDTStatistiche.InitVars
            End If
        End If
        Me.tableDTSituazionePatrimoniale = CType(MyBase.Tables("DTSituazionePatrimoniale"),DTSituazionePatrimonialeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTSituazionePatrimoniale) Is Nothing) Then
                Me.tableDTSituazionePatrimoniale.InitVars
            End If
        End If
        Me.tableDTGenerico = CType(MyBase.Tables("DTGenerico"),DTGenericoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTGenerico) Is Nothing) Then
                Me.tableDTGenerico.InitVars
            End If
        End If
        Me.tableDTStampaEtichette = CType(MyBase.Tables("DTStampaEtichette"),DTStampaEtichetteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTStampaEtichette) Is Nothing) Then
                Me.tableDTStampaEtichette.InitVars
            End If
        End If
        Me.tableDTPagamentiDareAvere = CType(MyBase.Tables("DTPagamentiDareAvere"),DTPagamentiDareAvereDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTPagamentiDareAvere) Is Nothing) Then
                Me.tableDTPagamentiDareAvere.InitVars
            End If
        End If
        Me.tableDTGestPartite = CType(MyBase.Tables("DTGestPartite"),DTGestPartiteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTGestPartite) Is Nothing) Then
                Me.tableDTGestPartite.InitVars
            End If
        End If
        Me.tableDTPromemoriaConti = CType(MyBase.Tables("DTPromemoriaConti"),DTPromemoriaContiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTPromemoriaConti) Is Nothing) Then
                Me.tableDTPromemoriaConti.InitVars
            End If
        End If
        Me.tableTblDettaglioCosti = CType(MyBase.Tables("TblDettaglioCosti"),TblDettaglioCostiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblDettaglioCosti) Is Nothing) Then
                Me.tableTblDettaglioCosti.InitVars
            End If
        End If
        Me.tableDTStampaArticoli = CType(MyBase.Tables("DTStampaArticoli"),DTStampaArticoliDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTStampaArticoli) Is Nothing) Then
                Me.tableDTStampaArticoli.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMovimentazioneArticoli = New MovimentazioneArticoliDataTable()
        MyBase.Tables.Add(Me.tableMovimentazioneArticoli)
        Me.tableTabDocumenti = New TabDocumentiDataTable()
        MyBase.Tables.Add(Me.tableTabDocumenti)
        Me.tableTabPrimaNotaContabile = New TabPrimaNotaContabileDataTable()
        MyBase.Tables.Add(Me.tableTabPrimaNotaContabile)
        Me.tableTabellaCodiciIva = New TabellaCodiciIvaDataTable()
        MyBase.Tables.Add(Me.tableTabellaCodiciIva)
        Me.tableBARCODE_ARTICOLI = New BARCODE_ARTICOLIDataTable()
        MyBase.Tables.Add(Me.tableBARCODE_ARTICOLI)
        Me.tableDTLottiSeriali = New DTLottiSerialiDataTable()
        MyBase.Tables.Add(Me.tableDTLottiSeriali)
        Me.tableDTable_ListinoPrezzi = New DTable_ListinoPrezziDataTable()
        MyBase.Tables.Add(Me.tableDTable_ListinoPrezzi)
        Me.tableDTDistintaProduzione = New DTDistintaProduzioneDataTable()
        MyBase.Tables.Add(Me.tableDTDistintaProduzione)
        Me.tableElencoProvvigioni = New ElencoProvvigioniDataTable()
        MyBase.Tables.Add(Me.tableElencoProvvigioni)
        Me.tableTabPagamenti = New TabPagamentiDataTable()
        MyBase.Tables.Add(Me.tableTabPagamenti)
        Me.tableANAGRAFICA = New ANAGRAFICADataTable()
        MyBase.Tables.Add(Me.tableANAGRAFICA)
        Me.tableTabRegBuonoAcquisti = New TabRegBuonoAcquistiDataTable()
        MyBase.Tables.Add(Me.tableTabRegBuonoAcquisti)
        Me.tableTabRegFatturaPagamenti_Dettaglio = New TabRegFatturaPagamenti_DettaglioDataTable()
        MyBase.Tables.Add(Me.tableTabRegFatturaPagamenti_Dettaglio)
        Me.tableDTDettPagamenti = New DTDettPagamentiDataTable()
        MyBase.Tables.Add(Me.tableDTDettPagamenti)
        Me.tableTblCorrispettiviMensili = New TblCorrispettiviMensiliDataTable()
        MyBase.Tables.Add(Me.tableTblCorrispettiviMensili)
        Me.tableTblTotaliCorrMensili = New TblTotaliCorrMensiliDataTable()
        MyBase.Tables.Add(Me.tableTblTotaliCorrMensili)
        Me.tableTblPrimaNota = New TblPrimaNotaDataTable()
        MyBase.Tables.Add(Me.tableTblPrimaNota)
        Me.tableDTableInventario = New DTableInventarioDataTable()
        MyBase.Tables.Add(Me.tableDTableInventario)
        Me.tableTblMovimPerMagazzino = New TblMovimPerMagazzinoDataTable()
        MyBase.Tables.Add(Me.tableTblMovimPerMagazzino)
        Me.tableTblTotaliPerMagazzino = New TblTotaliPerMagazzinoDataTable()
        MyBase.Tables.Add(Me.tableTblTotaliPerMagazzino)
        Me.tableDTRigheDocumento = New DTRigheDocumentoDataTable()
        MyBase.Tables.Add(Me.tableDTRigheDocumento)
        Me.tableTblPlanning = New TblPlanningDataTable()
        MyBase.Tables.Add(Me.tableTblPlanning)
        Me.tableTblAnagrafica = New TblAnagraficaDataTable()
        MyBase.Tables.Add(Me.tableTblAnagrafica)
        Me.tableDTArticoliPerAgente = New DTArticoliPerAgenteDataTable()
        MyBase.Tables.Add(Me.tableDTArticoliPerAgente)
        Me.tableDTStatistiche = New DTStatisticheDataTable()
        MyBase.Tables.Add(Me.tableDTStatistiche)
        Me.tableDTSituazionePatrimoniale = New DTSituazionePatrimonialeDataTable()
        MyBase.Tables.Add(Me.tableDTSituazionePatrimoniale)
        Me.tableDTGenerico = New DTGenericoDataTable()
        MyBase.Tables.Add(Me.tableDTGenerico)
        Me.tableDTStampaEtichette = New DTStampaEtichetteDataTable()
        MyBase.Tables.Add(Me.tableDTStampaEtichette)
        Me.tableDTPagamentiDareAvere = New DTPagamentiDareAvereDataTable()
        MyBase.Tables.Add(Me.tableDTPagamentiDareAvere)
        Me.tableDTGestPartite = New DTGestPartiteDataTable()
        MyBase.Tables.Add(Me.tableDTGestPartite)
        Me.tableDTPromemoriaConti = New DTPromemoriaContiDataTable()
        MyBase.Tables.Add(Me.tableDTPromemoriaConti)
        Me.tableTblDettaglioCosti = New TblDettaglioCostiDataTable()
        MyBase.Tables.Add(Me.tableTblDettaglioCosti)
        Me.tableDTStampaArticoli = New DTStampaArticoliDataTable()
        MyBase.Tables.Add(Me.tableDTStampaArticoli)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeMovimentazioneArticoli() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabDocumenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabPrimaNotaContabile() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabellaCodiciIva() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBARCODE_ARTICOLI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTLottiSeriali() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTable_ListinoPrezzi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTDistintaProduzione() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeElencoProvvigioni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabPagamenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeANAGRAFICA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabRegBuonoAcquisti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTabRegFatturaPagamenti_Dettaglio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTDettPagamenti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblCorrispettiviMensili() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblTotaliCorrMensili() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblPrimaNota() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTableInventario() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblMovimPerMagazzino() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblTotaliPerMagazzino() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTRigheDocumento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblPlanning() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblAnagrafica() As Boolean
        Return false
    End Function
    
End Class
