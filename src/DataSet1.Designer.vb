'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableMovimentazioneArticoli As MovimentazioneArticoliDataTable
    
    Private tableTabDocumenti As TabDocumentiDataTable
    
    Private tableTabPrimaNotaContabile As TabPrimaNotaContabileDataTable
    
    Private tableTabellaCodiciIva As TabellaCodiciIvaDataTable
    
    Private tableBARCODE_ARTICOLI As BARCODE_ARTICOLIDataTable
    
    Private tableDTLottiSeriali As DTLottiSerialiDataTable
    
    Private tableDTable_ListinoPrezzi As DTable_ListinoPrezziDataTable
    
    Private tableDTDistintaProduzione As DTDistintaProduzioneDataTable
    
    Private tableElencoProvvigioni As ElencoProvvigioniDataTable
    
    Private tableTabPagamenti As TabPagamentiDataTable
    
    Private tableANAGRAFICA As ANAGRAFICADataTable
    
    Private tableTabRegBuonoAcquisti As TabRegBuonoAcquistiDataTable
    
    Private tableTabRegFatturaPagamenti_Dettaglio As TabRegFatturaPagamenti_DettaglioDataTable
    
    Private tableDTDettPagamenti As DTDettPagamentiDataTable
    
    Private tableTblCorrispettiviMensili As TblCorrispettiviMensiliDataTable
    
    Private tableTblTotaliCorrMensili As TblTotaliCorrMensiliDataTable
    
    Private tableTblPrimaNota As TblPrimaNotaDataTable
    
    Private tableDTableInventario As DTableInventarioDataTable
    
    Private tableTblMovimPerMagazzino As TblMovimPerMagazzinoDataTable
    
    Private tableTblTotaliPerMagazzino As TblTotaliPerMagazzinoDataTable
    
    Private tableDTRigheDocumento As DTRigheDocumentoDataTable
    
    Private tableTblPlanning As TblPlanningDataTable
    
    Private tableTblAnagrafica As TblAnagraficaDataTable
    
    Private tableDTArticoliPerAgente As DTArticoliPerAgenteDataTable
    
    Private tableDTStatistiche As DTStatisticheDataTable
    
    Private tableDTSituazionePatrimoniale As DTSituazionePatrimonialeDataTable
    
    Private tableDTGenerico As DTGenericoDataTable
    
    Private tableDTStampaEtichette As DTStampaEtichetteDataTable
    
    Private tableDTPagamentiDareAvere As DTPagamentiDareAvereDataTable
    
    Private tableDTGestPartite As DTGestPartiteDataTable
    
    Private tableDTPromemoriaConti As DTPromemoriaContiDataTable
    
    Private tableTblDettaglioCosti As TblDettaglioCostiDataTable
    
    Private tableDTStampaArticoli As DTStampaArticoliDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MovimentazioneArticoli() As MovimentazioneArticoliDataTable
        Get
            Return Me.tableMovimentazioneArticoli
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabDocumenti() As TabDocumentiDataTable
        Get
            Return Me.tableTabDocumenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabPrimaNotaContabile() As TabPrimaNotaContabileDataTable
        Get
            Return Me.tableTabPrimaNotaContabile
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabellaCodiciIva() As TabellaCodiciIvaDataTable
        Get
            Return Me.tableTabellaCodiciIva
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BARCODE_ARTICOLI() As BARCODE_ARTICOLIDataTable
        Get
            Return Me.tableBARCODE_ARTICOLI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTLottiSeriali() As DTLottiSerialiDataTable
        Get
            Return Me.tableDTLottiSeriali
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTable_ListinoPrezzi() As DTable_ListinoPrezziDataTable
        Get
            Return Me.tableDTable_ListinoPrezzi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTDistintaProduzione() As DTDistintaProduzioneDataTable
        Get
            Return Me.tableDTDistintaProduzione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ElencoProvvigioni() As ElencoProvvigioniDataTable
        Get
            Return Me.tableElencoProvvigioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabPagamenti() As TabPagamentiDataTable
        Get
            Return Me.tableTabPagamenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ANAGRAFICA() As ANAGRAFICADataTable
        Get
            Return Me.tableANAGRAFICA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabRegBuonoAcquisti() As TabRegBuonoAcquistiDataTable
        Get
            Return Me.tableTabRegBuonoAcquisti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabRegFatturaPagamenti_Dettaglio() As TabRegFatturaPagamenti_DettaglioDataTable
        Get
            Return Me.tableTabRegFatturaPagamenti_Dettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTDettPagamenti() As DTDettPagamentiDataTable
        Get
            Return Me.tableDTDettPagamenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblCorrispettiviMensili() As TblCorrispettiviMensiliDataTable
        Get
            Return Me.tableTblCorrispettiviMensili
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblTotaliCorrMensili() As TblTotaliCorrMensiliDataTable
        Get
            Return Me.tableTblTotaliCorrMensili
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblPrimaNota() As TblPrimaNotaDataTable
        Get
            Return Me.tableTblPrimaNota
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTableInventario() As DTableInventarioDataTable
        Get
            Return Me.tableDTableInventario
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblMovimPerMagazzino() As TblMovimPerMagazzinoDataTable
        Get
            Return Me.tableTblMovimPerMagazzino
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblTotaliPerMagazzino() As TblTotaliPerMagazzinoDataTable
        Get
            Return Me.tableTblTotaliPerMagazzino
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTRigheDocumento() As DTRigheDocumentoDataTable
        Get
            Return Me.tableDTRigheDocumento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblPlanning() As TblPlanningDataTable
        Get
            Return Me.tableTblPlanning
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblAnagrafica() As TblAnagraficaDataTable
        Get
            Return Me.tableTblAnagrafica
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTArticoliPerAgente() As DTArticoliPerAgenteDataTable
        Get
            Return Me.tableDTArticoliPerAgente
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTStatistiche() As DTStatisticheDataTable
        Get
            Return Me.tableDTStatistiche
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTSituazionePatrimoniale() As DTSituazionePatrimonialeDataTable
        Get
            Return Me.tableDTSituazionePatrimoniale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTGenerico() As DTGenericoDataTable
        Get
            Return Me.tableDTGenerico
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTStampaEtichette() As DTStampaEtichetteDataTable
        Get
            Return Me.tableDTStampaEtichette
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTPagamentiDareAvere() As DTPagamentiDareAvereDataTable
        Get
            Return Me.tableDTPagamentiDareAvere
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTGestPartite() As DTGestPartiteDataTable
        Get
            Return Me.tableDTGestPartite
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTPromemoriaConti() As DTPromemoriaContiDataTable
        Get
            Return Me.tableDTPromemoriaConti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TblDettaglioCosti() As TblDettaglioCostiDataTable
        Get
            Return Me.tableTblDettaglioCosti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTStampaArticoli() As DTStampaArticoliDataTable
        Get
            Return Me.tableDTStampaArticoli
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
End Class
