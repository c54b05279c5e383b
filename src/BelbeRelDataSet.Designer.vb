'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BelbeRelDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class BelbeRelDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableARTICOLI As ARTICOLIDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ARTICOLI")) Is Nothing) Then
                MyBase.Tables.Add(New ARTICOLIDataTable(ds.Tables("ARTICOLI")))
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
    Public ReadOnly Property ARTICOLI() As ARTICOLIDataTable
        Get
            Return Me.tableARTICOLI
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
        Dim cln As BelbeRelDataSet = CType(MyBase.Clone,BelbeRelDataSet)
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
            If (Not (ds.Tables("ARTICOLI")) Is Nothing) Then
                MyBase.Tables.Add(New ARTICOLIDataTable(ds.Tables("ARTICOLI")))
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
        Me.tableARTICOLI = CType(MyBase.Tables("ARTICOLI"),ARTICOLIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableARTICOLI) Is Nothing) Then
                Me.tableARTICOLI.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "BelbeRelDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BelbeRelDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableARTICOLI = New ARTICOLIDataTable()
        MyBase.Tables.Add(Me.tableARTICOLI)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeARTICOLI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As BelbeRelDataSet = New BelbeRelDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ARTICOLIRowChangeEventHandler(ByVal sender As Object, ByVal e As ARTICOLIRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ARTICOLIDataTable
        Inherits Global.System.Data.TypedTableBase(Of ARTICOLIRow)
        
        Private columnIDArticolo As Global.System.Data.DataColumn
        
        Private columnIDAzienda As Global.System.Data.DataColumn
        
        Private columnCodiceArticolo As Global.System.Data.DataColumn
        
        Private columnCodiceArtSostituito As Global.System.Data.DataColumn
        
        Private columnCodiceFornitore As Global.System.Data.DataColumn
        
        Private columnIDcategorie As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnUMPeso As Global.System.Data.DataColumn
        
        Private columnIDCodiceIva As Global.System.Data.DataColumn
        
        Private columnIDAnagraficaFornitore As Global.System.Data.DataColumn
        
        Private columnPrezzoFornitore As Global.System.Data.DataColumn
        
        Private columnEcoContributo As Global.System.Data.DataColumn
        
        Private columnCostoMedio As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnQtàMinima As Global.System.Data.DataColumn
        
        Private columnQtàPerConfezione As Global.System.Data.DataColumn
        
        Private columnQtàDisponibile As Global.System.Data.DataColumn
        
        Private columnAssemblato As Global.System.Data.DataColumn
        
        Private columnFoto As Global.System.Data.DataColumn
        
        Private columnselezionato As Global.System.Data.DataColumn
        
        Private columnProdottoSfuso As Global.System.Data.DataColumn
        
        Private columnFinitura As Global.System.Data.DataColumn
        
        Private columnCodFinitura As Global.System.Data.DataColumn
        
        Private columnMisure As Global.System.Data.DataColumn
        
        Private columnPeso As Global.System.Data.DataColumn
        
        Private columnProvvigione As Global.System.Data.DataColumn
        
        Private columnSc1Art As Global.System.Data.DataColumn
        
        Private columnSc2Art As Global.System.Data.DataColumn
        
        Private columnSc3Art As Global.System.Data.DataColumn
        
        Private columnIDContoAcquisti As Global.System.Data.DataColumn
        
        Private columnIDContoVendita As Global.System.Data.DataColumn
        
        Private columnCampoLibero1 As Global.System.Data.DataColumn
        
        Private columnCampoLibero2 As Global.System.Data.DataColumn
        
        Private columnPrezzoFornitoreIvato As Global.System.Data.DataColumn
        
        Private columnIDTipologiaArticolo As Global.System.Data.DataColumn
        
        Private columnUltimoFornitore As Global.System.Data.DataColumn
        
        Private columnAliquotaIva As Global.System.Data.DataColumn
        
        Private columnPathFileImmagine As Global.System.Data.DataColumn
        
        Private columnIDTaglia As Global.System.Data.DataColumn
        
        Private columnNoteArticolo As Global.System.Data.DataColumn
        
        Private columnNomeFileImmagine As Global.System.Data.DataColumn
        
        Private columnCostoEffettivo As Global.System.Data.DataColumn
        
        Private columnImportoProvvigione As Global.System.Data.DataColumn
        
        Private columnSoggDetrFiscale As Global.System.Data.DataColumn
        
        Private columnPercDetrFiscale As Global.System.Data.DataColumn
        
        Private columnScaricaPrzListinoConDetrFisc As Global.System.Data.DataColumn
        
        Private columnGestQtaPerConfezione As Global.System.Data.DataColumn
        
        Private columnQtàImpegnata As Global.System.Data.DataColumn
        
        Private columnMisuraMinimFatt As Global.System.Data.DataColumn
        
        Private columnCalcPrzFInaleXMisuraMinFatt As Global.System.Data.DataColumn
        
        Private columnselect_S3R3NF0JB12863R As Global.System.Data.DataColumn
        
        Private columnMarca As Global.System.Data.DataColumn
        
        Private columnselect_S2RBNX0JC75024X As Global.System.Data.DataColumn
        
        Private columnIDSottocategoria As Global.System.Data.DataColumn
        
        Private columnCollezione As Global.System.Data.DataColumn
        
        Private columnIDMagazzinoAssociato As Global.System.Data.DataColumn
        
        Private columnselect_S5SVNF0R237368T As Global.System.Data.DataColumn
        
        Private columnPSCodRifPadreCombin As Global.System.Data.DataColumn
        
        Private columnPsECommerce As Global.System.Data.DataColumn
        
        Private columnIDCategoriaECommerce As Global.System.Data.DataColumn
        
        Private columnCategoriaEcommerce As Global.System.Data.DataColumn
        
        Private columnSincronizzaEComm As Global.System.Data.DataColumn
        
        Private columnArticoloWebOrdini As Global.System.Data.DataColumn
        
        Private columnQtàRiordino As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ARTICOLI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAziendaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAzienda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodiceArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodiceArtSostituitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceArtSostituito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodiceFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDcategorieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDcategorie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UMPesoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUMPeso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDCodiceIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCodiceIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAnagraficaFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAnagraficaFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrezzoFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrezzoFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EcoContributoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEcoContributo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CostoMedioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostoMedio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtàMinimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtàMinima
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtàPerConfezioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtàPerConfezione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtàDisponibileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtàDisponibile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AssemblatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FotoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFoto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property selezionatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnselezionato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProdottoSfusoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdottoSfuso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FinituraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinitura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodFinituraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodFinitura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MisureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMisure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PesoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProvvigioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvvigione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sc1ArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSc1Art
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sc2ArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSc2Art
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sc3ArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSc3Art
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDContoAcquistiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDContoAcquisti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDContoVenditaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDContoVendita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CampoLibero1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampoLibero1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CampoLibero2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampoLibero2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrezzoFornitoreIvatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrezzoFornitoreIvato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTipologiaArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipologiaArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UltimoFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimoFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AliquotaIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAliquotaIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PathFileImmagineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPathFileImmagine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTagliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTaglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NoteArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeFileImmagineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeFileImmagine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CostoEffettivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostoEffettivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportoProvvigioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoProvvigione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SoggDetrFiscaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoggDetrFiscale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PercDetrFiscaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercDetrFiscale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ScaricaPrzListinoConDetrFiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaricaPrzListinoConDetrFisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GestQtaPerConfezioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGestQtaPerConfezione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtàImpegnataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtàImpegnata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MisuraMinimFattColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMisuraMinimFatt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CalcPrzFInaleXMisuraMinFattColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalcPrzFInaleXMisuraMinFatt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property select_S3R3NF0JB12863RColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnselect_S3R3NF0JB12863R
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property select_S2RBNX0JC75024XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnselect_S2RBNX0JC75024X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDSottocategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSottocategoria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CollezioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollezione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDMagazzinoAssociatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMagazzinoAssociato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property select_S5SVNF0R237368TColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnselect_S5SVNF0R237368T
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PSCodRifPadreCombinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSCodRifPadreCombin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PsECommerceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPsECommerce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDCategoriaECommerceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCategoriaECommerce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CategoriaEcommerceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoriaEcommerce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SincronizzaECommColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSincronizzaEComm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ArticoloWebOrdiniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArticoloWebOrdini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtàRiordinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtàRiordino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ARTICOLIRow
            Get
                Return CType(Me.Rows(index),ARTICOLIRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ARTICOLIRowChanging As ARTICOLIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ARTICOLIRowChanged As ARTICOLIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ARTICOLIRowDeleting As ARTICOLIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ARTICOLIRowDeleted As ARTICOLIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddARTICOLIRow(ByVal row As ARTICOLIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddARTICOLIRow( _
                    ByVal IDAzienda As Integer,  _
                    ByVal CodiceArticolo As String,  _
                    ByVal CodiceArtSostituito As String,  _
                    ByVal CodiceFornitore As String,  _
                    ByVal IDcategorie As Integer,  _
                    ByVal Descrizione As String,  _
                    ByVal UM As String,  _
                    ByVal UMPeso As String,  _
                    ByVal IDCodiceIva As Integer,  _
                    ByVal IDAnagraficaFornitore As Integer,  _
                    ByVal PrezzoFornitore As Decimal,  _
                    ByVal EcoContributo As Decimal,  _
                    ByVal CostoMedio As Decimal,  _
                    ByVal Barcode As String,  _
                    ByVal QtàMinima As Single,  _
                    ByVal QtàPerConfezione As Single,  _
                    ByVal QtàDisponibile As Single,  _
                    ByVal Assemblato As Boolean,  _
                    ByVal Foto() As Byte,  _
                    ByVal selezionato As Boolean,  _
                    ByVal ProdottoSfuso As Boolean,  _
                    ByVal Finitura As String,  _
                    ByVal CodFinitura As String,  _
                    ByVal Misure As String,  _
                    ByVal Peso As Decimal,  _
                    ByVal Provvigione As Decimal,  _
                    ByVal Sc1Art As Decimal,  _
                    ByVal Sc2Art As Decimal,  _
                    ByVal Sc3Art As Decimal,  _
                    ByVal IDContoAcquisti As Integer,  _
                    ByVal IDContoVendita As Integer,  _
                    ByVal CampoLibero1 As String,  _
                    ByVal CampoLibero2 As String,  _
                    ByVal PrezzoFornitoreIvato As Decimal,  _
                    ByVal IDTipologiaArticolo As Integer,  _
                    ByVal UltimoFornitore As String,  _
                    ByVal AliquotaIva As Decimal,  _
                    ByVal PathFileImmagine As String,  _
                    ByVal IDTaglia As Integer,  _
                    ByVal NoteArticolo As String,  _
                    ByVal NomeFileImmagine As String,  _
                    ByVal CostoEffettivo As Decimal,  _
                    ByVal ImportoProvvigione As Decimal,  _
                    ByVal SoggDetrFiscale As Boolean,  _
                    ByVal PercDetrFiscale As Decimal,  _
                    ByVal ScaricaPrzListinoConDetrFisc As Boolean,  _
                    ByVal GestQtaPerConfezione As Boolean,  _
                    ByVal QtàImpegnata As Single,  _
                    ByVal MisuraMinimFatt As Single,  _
                    ByVal CalcPrzFInaleXMisuraMinFatt As Boolean,  _
                    ByVal select_S3R3NF0JB12863R As Boolean,  _
                    ByVal Marca As String,  _
                    ByVal select_S2RBNX0JC75024X As Boolean,  _
                    ByVal IDSottocategoria As Integer,  _
                    ByVal Collezione As String,  _
                    ByVal IDMagazzinoAssociato As Integer,  _
                    ByVal select_S5SVNF0R237368T As Boolean,  _
                    ByVal PSCodRifPadreCombin As String,  _
                    ByVal PsECommerce As Boolean,  _
                    ByVal IDCategoriaECommerce As Integer,  _
                    ByVal CategoriaEcommerce As String,  _
                    ByVal SincronizzaEComm As Boolean,  _
                    ByVal ArticoloWebOrdini As Boolean,  _
                    ByVal QtàRiordino As Single) As ARTICOLIRow
            Dim rowARTICOLIRow As ARTICOLIRow = CType(Me.NewRow,ARTICOLIRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDAzienda, CodiceArticolo, CodiceArtSostituito, CodiceFornitore, IDcategorie, Descrizione, UM, UMPeso, IDCodiceIva, IDAnagraficaFornitore, PrezzoFornitore, EcoContributo, CostoMedio, Barcode, QtàMinima, QtàPerConfezione, QtàDisponibile, Assemblato, Foto, selezionato, ProdottoSfuso, Finitura, CodFinitura, Misure, Peso, Provvigione, Sc1Art, Sc2Art, Sc3Art, IDContoAcquisti, IDContoVendita, CampoLibero1, CampoLibero2, PrezzoFornitoreIvato, IDTipologiaArticolo, UltimoFornitore, AliquotaIva, PathFileImmagine, IDTaglia, NoteArticolo, NomeFileImmagine, CostoEffettivo, ImportoProvvigione, SoggDetrFiscale, PercDetrFiscale, ScaricaPrzListinoConDetrFisc, GestQtaPerConfezione, QtàImpegnata, MisuraMinimFatt, CalcPrzFInaleXMisuraMinFatt, select_S3R3NF0JB12863R, Marca, select_S2RBNX0JC75024X, IDSottocategoria, Collezione, IDMagazzinoAssociato, select_S5SVNF0R237368T, PSCodRifPadreCombin, PsECommerce, IDCategoriaECommerce, CategoriaEcommerce, SincronizzaEComm, ArticoloWebOrdini, QtàRiordino}
            rowARTICOLIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowARTICOLIRow)
            Return rowARTICOLIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDArticolo(ByVal IDArticolo As Integer) As ARTICOLIRow
            Return CType(Me.Rows.Find(New Object() {IDArticolo}),ARTICOLIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ARTICOLIDataTable = CType(MyBase.Clone,ARTICOLIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ARTICOLIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDArticolo = MyBase.Columns("IDArticolo")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnCodiceArticolo = MyBase.Columns("CodiceArticolo")
            Me.columnCodiceArtSostituito = MyBase.Columns("CodiceArtSostituito")
            Me.columnCodiceFornitore = MyBase.Columns("CodiceFornitore")
            Me.columnIDcategorie = MyBase.Columns("IDcategorie")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnUMPeso = MyBase.Columns("UMPeso")
            Me.columnIDCodiceIva = MyBase.Columns("IDCodiceIva")
            Me.columnIDAnagraficaFornitore = MyBase.Columns("IDAnagraficaFornitore")
            Me.columnPrezzoFornitore = MyBase.Columns("PrezzoFornitore")
            Me.columnEcoContributo = MyBase.Columns("EcoContributo")
            Me.columnCostoMedio = MyBase.Columns("CostoMedio")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnQtàMinima = MyBase.Columns("QtàMinima")
            Me.columnQtàPerConfezione = MyBase.Columns("QtàPerConfezione")
            Me.columnQtàDisponibile = MyBase.Columns("QtàDisponibile")
            Me.columnAssemblato = MyBase.Columns("Assemblato")
            Me.columnFoto = MyBase.Columns("Foto")
            Me.columnselezionato = MyBase.Columns("selezionato")
            Me.columnProdottoSfuso = MyBase.Columns("ProdottoSfuso")
            Me.columnFinitura = MyBase.Columns("Finitura")
            Me.columnCodFinitura = MyBase.Columns("CodFinitura")
            Me.columnMisure = MyBase.Columns("Misure")
            Me.columnPeso = MyBase.Columns("Peso")
            Me.columnProvvigione = MyBase.Columns("Provvigione")
            Me.columnSc1Art = MyBase.Columns("Sc1Art")
            Me.columnSc2Art = MyBase.Columns("Sc2Art")
            Me.columnSc3Art = MyBase.Columns("Sc3Art")
            Me.columnIDContoAcquisti = MyBase.Columns("IDContoAcquisti")
            Me.columnIDContoVendita = MyBase.Columns("IDContoVendita")
            Me.columnCampoLibero1 = MyBase.Columns("CampoLibero1")
            Me.columnCampoLibero2 = MyBase.Columns("CampoLibero2")
            Me.columnPrezzoFornitoreIvato = MyBase.Columns("PrezzoFornitoreIvato")
            Me.columnIDTipologiaArticolo = MyBase.Columns("IDTipologiaArticolo")
            Me.columnUltimoFornitore = MyBase.Columns("UltimoFornitore")
            Me.columnAliquotaIva = MyBase.Columns("AliquotaIva")
            Me.columnPathFileImmagine = MyBase.Columns("PathFileImmagine")
            Me.columnIDTaglia = MyBase.Columns("IDTaglia")
            Me.columnNoteArticolo = MyBase.Columns("NoteArticolo")
            Me.columnNomeFileImmagine = MyBase.Columns("NomeFileImmagine")
            Me.columnCostoEffettivo = MyBase.Columns("CostoEffettivo")
            Me.columnImportoProvvigione = MyBase.Columns("ImportoProvvigione")
            Me.columnSoggDetrFiscale = MyBase.Columns("SoggDetrFiscale")
            Me.columnPercDetrFiscale = MyBase.Columns("PercDetrFiscale")
            Me.columnScaricaPrzListinoConDetrFisc = MyBase.Columns("ScaricaPrzListinoConDetrFisc")
            Me.columnGestQtaPerConfezione = MyBase.Columns("GestQtaPerConfezione")
            Me.columnQtàImpegnata = MyBase.Columns("QtàImpegnata")
            Me.columnMisuraMinimFatt = MyBase.Columns("MisuraMinimFatt")
            Me.columnCalcPrzFInaleXMisuraMinFatt = MyBase.Columns("CalcPrzFInaleXMisuraMinFatt")
            Me.columnselect_S3R3NF0JB12863R = MyBase.Columns("select_S3R3NF0JB12863R")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnselect_S2RBNX0JC75024X = MyBase.Columns("select_S2RBNX0JC75024X")
            Me.columnIDSottocategoria = MyBase.Columns("IDSottocategoria")
            Me.columnCollezione = MyBase.Columns("Collezione")
            Me.columnIDMagazzinoAssociato = MyBase.Columns("IDMagazzinoAssociato")
            Me.columnselect_S5SVNF0R237368T = MyBase.Columns("select_S5SVNF0R237368T")
            Me.columnPSCodRifPadreCombin = MyBase.Columns("PSCodRifPadreCombin")
            Me.columnPsECommerce = MyBase.Columns("PsECommerce")
            Me.columnIDCategoriaECommerce = MyBase.Columns("IDCategoriaECommerce")
            Me.columnCategoriaEcommerce = MyBase.Columns("CategoriaEcommerce")
            Me.columnSincronizzaEComm = MyBase.Columns("SincronizzaEComm")
            Me.columnArticoloWebOrdini = MyBase.Columns("ArticoloWebOrdini")
            Me.columnQtàRiordino = MyBase.Columns("QtàRiordino")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDArticolo = New Global.System.Data.DataColumn("IDArticolo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDArticolo)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnCodiceArticolo = New Global.System.Data.DataColumn("CodiceArticolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceArticolo)
            Me.columnCodiceArtSostituito = New Global.System.Data.DataColumn("CodiceArtSostituito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceArtSostituito)
            Me.columnCodiceFornitore = New Global.System.Data.DataColumn("CodiceFornitore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceFornitore)
            Me.columnIDcategorie = New Global.System.Data.DataColumn("IDcategorie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDcategorie)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnUMPeso = New Global.System.Data.DataColumn("UMPeso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMPeso)
            Me.columnIDCodiceIva = New Global.System.Data.DataColumn("IDCodiceIva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCodiceIva)
            Me.columnIDAnagraficaFornitore = New Global.System.Data.DataColumn("IDAnagraficaFornitore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagraficaFornitore)
            Me.columnPrezzoFornitore = New Global.System.Data.DataColumn("PrezzoFornitore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoFornitore)
            Me.columnEcoContributo = New Global.System.Data.DataColumn("EcoContributo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEcoContributo)
            Me.columnCostoMedio = New Global.System.Data.DataColumn("CostoMedio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostoMedio)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnQtàMinima = New Global.System.Data.DataColumn("QtàMinima", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtàMinima)
            Me.columnQtàPerConfezione = New Global.System.Data.DataColumn("QtàPerConfezione", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtàPerConfezione)
            Me.columnQtàDisponibile = New Global.System.Data.DataColumn("QtàDisponibile", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtàDisponibile)
            Me.columnAssemblato = New Global.System.Data.DataColumn("Assemblato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblato)
            Me.columnFoto = New Global.System.Data.DataColumn("Foto", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFoto)
            Me.columnselezionato = New Global.System.Data.DataColumn("selezionato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnselezionato)
            Me.columnProdottoSfuso = New Global.System.Data.DataColumn("ProdottoSfuso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdottoSfuso)
            Me.columnFinitura = New Global.System.Data.DataColumn("Finitura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinitura)
            Me.columnCodFinitura = New Global.System.Data.DataColumn("CodFinitura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFinitura)
            Me.columnMisure = New Global.System.Data.DataColumn("Misure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMisure)
            Me.columnPeso = New Global.System.Data.DataColumn("Peso", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso)
            Me.columnProvvigione = New Global.System.Data.DataColumn("Provvigione", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvvigione)
            Me.columnSc1Art = New Global.System.Data.DataColumn("Sc1Art", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSc1Art)
            Me.columnSc2Art = New Global.System.Data.DataColumn("Sc2Art", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSc2Art)
            Me.columnSc3Art = New Global.System.Data.DataColumn("Sc3Art", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSc3Art)
            Me.columnIDContoAcquisti = New Global.System.Data.DataColumn("IDContoAcquisti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDContoAcquisti)
            Me.columnIDContoVendita = New Global.System.Data.DataColumn("IDContoVendita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDContoVendita)
            Me.columnCampoLibero1 = New Global.System.Data.DataColumn("CampoLibero1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampoLibero1)
            Me.columnCampoLibero2 = New Global.System.Data.DataColumn("CampoLibero2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampoLibero2)
            Me.columnPrezzoFornitoreIvato = New Global.System.Data.DataColumn("PrezzoFornitoreIvato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoFornitoreIvato)
            Me.columnIDTipologiaArticolo = New Global.System.Data.DataColumn("IDTipologiaArticolo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipologiaArticolo)
            Me.columnUltimoFornitore = New Global.System.Data.DataColumn("UltimoFornitore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltimoFornitore)
            Me.columnAliquotaIva = New Global.System.Data.DataColumn("AliquotaIva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAliquotaIva)
            Me.columnPathFileImmagine = New Global.System.Data.DataColumn("PathFileImmagine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPathFileImmagine)
            Me.columnIDTaglia = New Global.System.Data.DataColumn("IDTaglia", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTaglia)
            Me.columnNoteArticolo = New Global.System.Data.DataColumn("NoteArticolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteArticolo)
            Me.columnNomeFileImmagine = New Global.System.Data.DataColumn("NomeFileImmagine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeFileImmagine)
            Me.columnCostoEffettivo = New Global.System.Data.DataColumn("CostoEffettivo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostoEffettivo)
            Me.columnImportoProvvigione = New Global.System.Data.DataColumn("ImportoProvvigione", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoProvvigione)
            Me.columnSoggDetrFiscale = New Global.System.Data.DataColumn("SoggDetrFiscale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoggDetrFiscale)
            Me.columnPercDetrFiscale = New Global.System.Data.DataColumn("PercDetrFiscale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercDetrFiscale)
            Me.columnScaricaPrzListinoConDetrFisc = New Global.System.Data.DataColumn("ScaricaPrzListinoConDetrFisc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaricaPrzListinoConDetrFisc)
            Me.columnGestQtaPerConfezione = New Global.System.Data.DataColumn("GestQtaPerConfezione", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGestQtaPerConfezione)
            Me.columnQtàImpegnata = New Global.System.Data.DataColumn("QtàImpegnata", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtàImpegnata)
            Me.columnMisuraMinimFatt = New Global.System.Data.DataColumn("MisuraMinimFatt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMisuraMinimFatt)
            Me.columnCalcPrzFInaleXMisuraMinFatt = New Global.System.Data.DataColumn("CalcPrzFInaleXMisuraMinFatt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcPrzFInaleXMisuraMinFatt)
            Me.columnselect_S3R3NF0JB12863R = New Global.System.Data.DataColumn("select_S3R3NF0JB12863R", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnselect_S3R3NF0JB12863R)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnselect_S2RBNX0JC75024X = New Global.System.Data.DataColumn("select_S2RBNX0JC75024X", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnselect_S2RBNX0JC75024X)
            Me.columnIDSottocategoria = New Global.System.Data.DataColumn("IDSottocategoria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSottocategoria)
            Me.columnCollezione = New Global.System.Data.DataColumn("Collezione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollezione)
            Me.columnIDMagazzinoAssociato = New Global.System.Data.DataColumn("IDMagazzinoAssociato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMagazzinoAssociato)
            Me.columnselect_S5SVNF0R237368T = New Global.System.Data.DataColumn("select_S5SVNF0R237368T", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnselect_S5SVNF0R237368T)
            Me.columnPSCodRifPadreCombin = New Global.System.Data.DataColumn("PSCodRifPadreCombin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSCodRifPadreCombin)
            Me.columnPsECommerce = New Global.System.Data.DataColumn("PsECommerce", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPsECommerce)
            Me.columnIDCategoriaECommerce = New Global.System.Data.DataColumn("IDCategoriaECommerce", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCategoriaECommerce)
            Me.columnCategoriaEcommerce = New Global.System.Data.DataColumn("CategoriaEcommerce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoriaEcommerce)
            Me.columnSincronizzaEComm = New Global.System.Data.DataColumn("SincronizzaEComm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSincronizzaEComm)
            Me.columnArticoloWebOrdini = New Global.System.Data.DataColumn("ArticoloWebOrdini", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArticoloWebOrdini)
            Me.columnQtàRiordino = New Global.System.Data.DataColumn("QtàRiordino", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtàRiordino)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDArticolo}, true))
            Me.columnIDArticolo.AutoIncrement = true
            Me.columnIDArticolo.AutoIncrementSeed = -1
            Me.columnIDArticolo.AutoIncrementStep = -1
            Me.columnIDArticolo.AllowDBNull = false
            Me.columnIDArticolo.ReadOnly = true
            Me.columnIDArticolo.Unique = true
            Me.columnCodiceArticolo.MaxLength = 50
            Me.columnCodiceArtSostituito.MaxLength = 50
            Me.columnCodiceFornitore.MaxLength = 50
            Me.columnDescrizione.MaxLength = 4000
            Me.columnUM.MaxLength = 50
            Me.columnUMPeso.MaxLength = 50
            Me.columnBarcode.MaxLength = 50
            Me.columnFinitura.MaxLength = 50
            Me.columnCodFinitura.MaxLength = 50
            Me.columnMisure.MaxLength = 50
            Me.columnCampoLibero1.MaxLength = 200
            Me.columnCampoLibero2.MaxLength = 200
            Me.columnUltimoFornitore.MaxLength = 500
            Me.columnPathFileImmagine.MaxLength = 500
            Me.columnNoteArticolo.MaxLength = 500
            Me.columnNomeFileImmagine.MaxLength = 300
            Me.columnMarca.MaxLength = 300
            Me.columnCollezione.MaxLength = 100
            Me.columnPSCodRifPadreCombin.MaxLength = 50
            Me.columnCategoriaEcommerce.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewARTICOLIRow() As ARTICOLIRow
            Return CType(Me.NewRow,ARTICOLIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ARTICOLIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ARTICOLIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ARTICOLIRowChangedEvent) Is Nothing) Then
                RaiseEvent ARTICOLIRowChanged(Me, New ARTICOLIRowChangeEvent(CType(e.Row,ARTICOLIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ARTICOLIRowChangingEvent) Is Nothing) Then
                RaiseEvent ARTICOLIRowChanging(Me, New ARTICOLIRowChangeEvent(CType(e.Row,ARTICOLIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ARTICOLIRowDeletedEvent) Is Nothing) Then
                RaiseEvent ARTICOLIRowDeleted(Me, New ARTICOLIRowChangeEvent(CType(e.Row,ARTICOLIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ARTICOLIRowDeletingEvent) Is Nothing) Then
                RaiseEvent ARTICOLIRowDeleting(Me, New ARTICOLIRowChangeEvent(CType(e.Row,ARTICOLIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveARTICOLIRow(ByVal row As ARTICOLIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BelbeRelDataSet = New BelbeRelDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ARTICOLIDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ARTICOLIRow
        Inherits Global.System.Data.DataRow
        
        Private tableARTICOLI As ARTICOLIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableARTICOLI = CType(Me.Table,ARTICOLIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDArticolo() As Integer
            Get
                Return CType(Me(Me.tableARTICOLI.IDArticoloColumn),Integer)
            End Get
            Set
                Me(Me.tableARTICOLI.IDArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAzienda() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDAziendaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAzienda' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDAziendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceArticolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CodiceArticoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceArticolo' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CodiceArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceArtSostituito() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CodiceArtSostituitoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceArtSostituito' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CodiceArtSostituitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceFornitore() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CodiceFornitoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceFornitore' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CodiceFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDcategorie() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDcategorieColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDcategorie' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDcategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UM' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UMPeso() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.UMPesoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UMPeso' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.UMPesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCodiceIva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDCodiceIvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCodiceIva' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDCodiceIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAnagraficaFornitore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDAnagraficaFornitoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAnagraficaFornitore' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDAnagraficaFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrezzoFornitore() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PrezzoFornitoreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PrezzoFornitore' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PrezzoFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EcoContributo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.EcoContributoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EcoContributo' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.EcoContributoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostoMedio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CostoMedioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CostoMedio' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CostoMedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.BarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Barcode' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.BarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtàMinima() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.QtàMinimaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtàMinima' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.QtàMinimaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtàPerConfezione() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.QtàPerConfezioneColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtàPerConfezione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.QtàPerConfezioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtàDisponibile() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.QtàDisponibileColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtàDisponibile' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.QtàDisponibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Assemblato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.AssemblatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Assemblato' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.AssemblatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Foto() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.FotoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Foto' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.FotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property selezionato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.selezionatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'selezionato' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.selezionatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProdottoSfuso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.ProdottoSfusoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProdottoSfuso' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.ProdottoSfusoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Finitura() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.FinituraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Finitura' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.FinituraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFinitura() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CodFinituraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodFinitura' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CodFinituraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Misure() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.MisureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Misure' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.MisureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PesoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Peso' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provvigione() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.ProvvigioneColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provvigione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.ProvvigioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sc1Art() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.Sc1ArtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sc1Art' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.Sc1ArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sc2Art() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.Sc2ArtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sc2Art' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.Sc2ArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sc3Art() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.Sc3ArtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sc3Art' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.Sc3ArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDContoAcquisti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDContoAcquistiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDContoAcquisti' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDContoAcquistiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDContoVendita() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDContoVenditaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDContoVendita' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDContoVenditaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CampoLibero1() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CampoLibero1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CampoLibero1' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CampoLibero1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CampoLibero2() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CampoLibero2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CampoLibero2' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CampoLibero2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrezzoFornitoreIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PrezzoFornitoreIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PrezzoFornitoreIvato' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PrezzoFornitoreIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipologiaArticolo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDTipologiaArticoloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipologiaArticolo' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDTipologiaArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UltimoFornitore() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.UltimoFornitoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UltimoFornitore' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.UltimoFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AliquotaIva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.AliquotaIvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AliquotaIva' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.AliquotaIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PathFileImmagine() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PathFileImmagineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PathFileImmagine' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PathFileImmagineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTaglia() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDTagliaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTaglia' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDTagliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NoteArticolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.NoteArticoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteArticolo' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.NoteArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NomeFileImmagine() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.NomeFileImmagineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NomeFileImmagine' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.NomeFileImmagineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CostoEffettivo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CostoEffettivoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CostoEffettivo' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CostoEffettivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ImportoProvvigione() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.ImportoProvvigioneColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ImportoProvvigione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.ImportoProvvigioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SoggDetrFiscale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.SoggDetrFiscaleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SoggDetrFiscale' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.SoggDetrFiscaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PercDetrFiscale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PercDetrFiscaleColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PercDetrFiscale' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PercDetrFiscaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ScaricaPrzListinoConDetrFisc() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.ScaricaPrzListinoConDetrFiscColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScaricaPrzListinoConDetrFisc' nella tabella 'ARTICOLI' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.ScaricaPrzListinoConDetrFiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GestQtaPerConfezione() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.GestQtaPerConfezioneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'GestQtaPerConfezione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.GestQtaPerConfezioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtàImpegnata() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.QtàImpegnataColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtàImpegnata' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.QtàImpegnataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MisuraMinimFatt() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.MisuraMinimFattColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MisuraMinimFatt' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.MisuraMinimFattColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CalcPrzFInaleXMisuraMinFatt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CalcPrzFInaleXMisuraMinFattColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CalcPrzFInaleXMisuraMinFatt' nella tabella 'ARTICOLI' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CalcPrzFInaleXMisuraMinFattColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property select_S3R3NF0JB12863R() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.select_S3R3NF0JB12863RColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'select_S3R3NF0JB12863R' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.select_S3R3NF0JB12863RColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Marca() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.MarcaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Marca' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.MarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property select_S2RBNX0JC75024X() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.select_S2RBNX0JC75024XColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'select_S2RBNX0JC75024X' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.select_S2RBNX0JC75024XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDSottocategoria() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDSottocategoriaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDSottocategoria' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDSottocategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Collezione() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CollezioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Collezione' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CollezioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDMagazzinoAssociato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDMagazzinoAssociatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDMagazzinoAssociato' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDMagazzinoAssociatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property select_S5SVNF0R237368T() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.select_S5SVNF0R237368TColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'select_S5SVNF0R237368T' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.select_S5SVNF0R237368TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PSCodRifPadreCombin() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PSCodRifPadreCombinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PSCodRifPadreCombin' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PSCodRifPadreCombinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PsECommerce() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.PsECommerceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PsECommerce' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.PsECommerceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCategoriaECommerce() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.IDCategoriaECommerceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCategoriaECommerce' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.IDCategoriaECommerceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CategoriaEcommerce() As String
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.CategoriaEcommerceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CategoriaEcommerce' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.CategoriaEcommerceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SincronizzaEComm() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.SincronizzaECommColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SincronizzaEComm' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.SincronizzaECommColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArticoloWebOrdini() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.ArticoloWebOrdiniColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ArticoloWebOrdini' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.ArticoloWebOrdiniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtàRiordino() As Single
            Get
                Try 
                    Return CType(Me(Me.tableARTICOLI.QtàRiordinoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtàRiordino' nella tabella 'ARTICOLI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableARTICOLI.QtàRiordinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDAziendaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDAziendaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDAziendaNull()
            Me(Me.tableARTICOLI.IDAziendaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodiceArticoloNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CodiceArticoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodiceArticoloNull()
            Me(Me.tableARTICOLI.CodiceArticoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodiceArtSostituitoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CodiceArtSostituitoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodiceArtSostituitoNull()
            Me(Me.tableARTICOLI.CodiceArtSostituitoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodiceFornitoreNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CodiceFornitoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodiceFornitoreNull()
            Me(Me.tableARTICOLI.CodiceFornitoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDcategorieNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDcategorieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDcategorieNull()
            Me(Me.tableARTICOLI.IDcategorieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableARTICOLI.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.UMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUMNull()
            Me(Me.tableARTICOLI.UMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUMPesoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.UMPesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUMPesoNull()
            Me(Me.tableARTICOLI.UMPesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDCodiceIvaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDCodiceIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDCodiceIvaNull()
            Me(Me.tableARTICOLI.IDCodiceIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDAnagraficaFornitoreNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDAnagraficaFornitoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDAnagraficaFornitoreNull()
            Me(Me.tableARTICOLI.IDAnagraficaFornitoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrezzoFornitoreNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PrezzoFornitoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrezzoFornitoreNull()
            Me(Me.tableARTICOLI.PrezzoFornitoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEcoContributoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.EcoContributoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEcoContributoNull()
            Me(Me.tableARTICOLI.EcoContributoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostoMedioNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CostoMedioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostoMedioNull()
            Me(Me.tableARTICOLI.CostoMedioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.BarcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBarcodeNull()
            Me(Me.tableARTICOLI.BarcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtàMinimaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.QtàMinimaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtàMinimaNull()
            Me(Me.tableARTICOLI.QtàMinimaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtàPerConfezioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.QtàPerConfezioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtàPerConfezioneNull()
            Me(Me.tableARTICOLI.QtàPerConfezioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtàDisponibileNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.QtàDisponibileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtàDisponibileNull()
            Me(Me.tableARTICOLI.QtàDisponibileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAssemblatoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.AssemblatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAssemblatoNull()
            Me(Me.tableARTICOLI.AssemblatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFotoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.FotoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFotoNull()
            Me(Me.tableARTICOLI.FotoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsselezionatoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.selezionatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetselezionatoNull()
            Me(Me.tableARTICOLI.selezionatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProdottoSfusoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.ProdottoSfusoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProdottoSfusoNull()
            Me(Me.tableARTICOLI.ProdottoSfusoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFinituraNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.FinituraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFinituraNull()
            Me(Me.tableARTICOLI.FinituraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodFinituraNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CodFinituraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodFinituraNull()
            Me(Me.tableARTICOLI.CodFinituraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMisureNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.MisureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMisureNull()
            Me(Me.tableARTICOLI.MisureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPesoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPesoNull()
            Me(Me.tableARTICOLI.PesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProvvigioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.ProvvigioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProvvigioneNull()
            Me(Me.tableARTICOLI.ProvvigioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSc1ArtNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.Sc1ArtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSc1ArtNull()
            Me(Me.tableARTICOLI.Sc1ArtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSc2ArtNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.Sc2ArtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSc2ArtNull()
            Me(Me.tableARTICOLI.Sc2ArtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSc3ArtNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.Sc3ArtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSc3ArtNull()
            Me(Me.tableARTICOLI.Sc3ArtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDContoAcquistiNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDContoAcquistiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDContoAcquistiNull()
            Me(Me.tableARTICOLI.IDContoAcquistiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDContoVenditaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDContoVenditaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDContoVenditaNull()
            Me(Me.tableARTICOLI.IDContoVenditaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCampoLibero1Null() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CampoLibero1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCampoLibero1Null()
            Me(Me.tableARTICOLI.CampoLibero1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCampoLibero2Null() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CampoLibero2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCampoLibero2Null()
            Me(Me.tableARTICOLI.CampoLibero2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrezzoFornitoreIvatoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PrezzoFornitoreIvatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrezzoFornitoreIvatoNull()
            Me(Me.tableARTICOLI.PrezzoFornitoreIvatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDTipologiaArticoloNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDTipologiaArticoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDTipologiaArticoloNull()
            Me(Me.tableARTICOLI.IDTipologiaArticoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUltimoFornitoreNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.UltimoFornitoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUltimoFornitoreNull()
            Me(Me.tableARTICOLI.UltimoFornitoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAliquotaIvaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.AliquotaIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAliquotaIvaNull()
            Me(Me.tableARTICOLI.AliquotaIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPathFileImmagineNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PathFileImmagineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPathFileImmagineNull()
            Me(Me.tableARTICOLI.PathFileImmagineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDTagliaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDTagliaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDTagliaNull()
            Me(Me.tableARTICOLI.IDTagliaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNoteArticoloNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.NoteArticoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNoteArticoloNull()
            Me(Me.tableARTICOLI.NoteArticoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNomeFileImmagineNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.NomeFileImmagineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNomeFileImmagineNull()
            Me(Me.tableARTICOLI.NomeFileImmagineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCostoEffettivoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CostoEffettivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCostoEffettivoNull()
            Me(Me.tableARTICOLI.CostoEffettivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsImportoProvvigioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.ImportoProvvigioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetImportoProvvigioneNull()
            Me(Me.tableARTICOLI.ImportoProvvigioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSoggDetrFiscaleNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.SoggDetrFiscaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSoggDetrFiscaleNull()
            Me(Me.tableARTICOLI.SoggDetrFiscaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercDetrFiscaleNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PercDetrFiscaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercDetrFiscaleNull()
            Me(Me.tableARTICOLI.PercDetrFiscaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsScaricaPrzListinoConDetrFiscNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.ScaricaPrzListinoConDetrFiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetScaricaPrzListinoConDetrFiscNull()
            Me(Me.tableARTICOLI.ScaricaPrzListinoConDetrFiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGestQtaPerConfezioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.GestQtaPerConfezioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGestQtaPerConfezioneNull()
            Me(Me.tableARTICOLI.GestQtaPerConfezioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtàImpegnataNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.QtàImpegnataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtàImpegnataNull()
            Me(Me.tableARTICOLI.QtàImpegnataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMisuraMinimFattNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.MisuraMinimFattColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMisuraMinimFattNull()
            Me(Me.tableARTICOLI.MisuraMinimFattColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCalcPrzFInaleXMisuraMinFattNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CalcPrzFInaleXMisuraMinFattColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCalcPrzFInaleXMisuraMinFattNull()
            Me(Me.tableARTICOLI.CalcPrzFInaleXMisuraMinFattColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isselect_S3R3NF0JB12863RNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.select_S3R3NF0JB12863RColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setselect_S3R3NF0JB12863RNull()
            Me(Me.tableARTICOLI.select_S3R3NF0JB12863RColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMarcaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.MarcaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMarcaNull()
            Me(Me.tableARTICOLI.MarcaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isselect_S2RBNX0JC75024XNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.select_S2RBNX0JC75024XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setselect_S2RBNX0JC75024XNull()
            Me(Me.tableARTICOLI.select_S2RBNX0JC75024XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDSottocategoriaNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDSottocategoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDSottocategoriaNull()
            Me(Me.tableARTICOLI.IDSottocategoriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCollezioneNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CollezioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCollezioneNull()
            Me(Me.tableARTICOLI.CollezioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDMagazzinoAssociatoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDMagazzinoAssociatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDMagazzinoAssociatoNull()
            Me(Me.tableARTICOLI.IDMagazzinoAssociatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isselect_S5SVNF0R237368TNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.select_S5SVNF0R237368TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setselect_S5SVNF0R237368TNull()
            Me(Me.tableARTICOLI.select_S5SVNF0R237368TColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPSCodRifPadreCombinNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PSCodRifPadreCombinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPSCodRifPadreCombinNull()
            Me(Me.tableARTICOLI.PSCodRifPadreCombinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPsECommerceNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.PsECommerceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPsECommerceNull()
            Me(Me.tableARTICOLI.PsECommerceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDCategoriaECommerceNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.IDCategoriaECommerceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDCategoriaECommerceNull()
            Me(Me.tableARTICOLI.IDCategoriaECommerceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCategoriaEcommerceNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.CategoriaEcommerceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCategoriaEcommerceNull()
            Me(Me.tableARTICOLI.CategoriaEcommerceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSincronizzaECommNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.SincronizzaECommColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSincronizzaECommNull()
            Me(Me.tableARTICOLI.SincronizzaECommColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsArticoloWebOrdiniNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.ArticoloWebOrdiniColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetArticoloWebOrdiniNull()
            Me(Me.tableARTICOLI.ArticoloWebOrdiniColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtàRiordinoNull() As Boolean
            Return Me.IsNull(Me.tableARTICOLI.QtàRiordinoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtàRiordinoNull()
            Me(Me.tableARTICOLI.QtàRiordinoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class ARTICOLIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ARTICOLIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As ARTICOLIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As ARTICOLIRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
