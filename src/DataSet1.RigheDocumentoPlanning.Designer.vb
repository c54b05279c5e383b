Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTRigheDocumentoDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTRigheDocumentoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTRigheDocumentoRowDeleted As DTRigheDocumentoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDTRigheDocumentoRow(ByVal row As DTRigheDocumentoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDTRigheDocumentoRow( _
                    ByVal IDTipoDocumento As Integer,  _
                    ByVal CodiceArticolo As String,  _
                    ByVal Categoria As String,  _
                    ByVal Descrizione As String,  _
                    ByVal IDTipologiaArticolo As Integer,  _
                    ByVal UnitàMisura As String,  _
                    ByVal Quantità As Single,  _
                    ByVal PrezzoUnitario As Decimal,  _
                    ByVal AliquotaIVA As Decimal,  _
                    ByVal Sconto1 As Single,  _
                    ByVal Sconto2 As Single,  _
                    ByVal Sconto3 As Single,  _
                    ByVal Sconto4 As Single,  _
                    ByVal Sconto5 As Single,  _
                    ByVal TotaleImponibile As Decimal,  _
                    ByVal TotaleImposta As Decimal,  _
                    ByVal Taglia As String,  _
                    ByVal Colore As String,  _
                    ByVal SerialeLotto As String,  _
                    ByVal Scadenza As String,  _
                    ByVal DataProduzioneLotto As String,  _
                    ByVal NumColli As Single,  _
                    ByVal Marca As String,  _
                    ByVal Sottocategoria As String,  _
                    ByVal PrezzoNonScontato As Decimal) As DTRigheDocumentoRow
            Dim rowDTRigheDocumentoRow As DTRigheDocumentoRow = CType(Me.NewRow, DTRigheDocumentoRow)
            Dim columnValuesArray() As Object = New Object() {IDTipoDocumento, CodiceArticolo, Categoria, Descrizione, IDTipologiaArticolo, UnitàMisura, Quantità, PrezzoUnitario, AliquotaIVA, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, TotaleImponibile, TotaleImposta, Taglia, Colore, SerialeLotto, Scadenza, DataProduzioneLotto, NumColli, Marca, Sottocategoria, PrezzoNonScontato}
            rowDTRigheDocumentoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTRigheDocumentoRow)
            Return rowDTRigheDocumentoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTRigheDocumentoDataTable = CType(MyBase.Clone, DTRigheDocumentoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTRigheDocumentoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDTipoDocumento = MyBase.Columns("IDTipoDocumento")
            Me.columnCodiceArticolo = MyBase.Columns("CodiceArticolo")
            Me.columnCategoria = MyBase.Columns("Categoria")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnIDTipologiaArticolo = MyBase.Columns("IDTipologiaArticolo")
            Me.columnUnitàMisura = MyBase.Columns("UnitàMisura")
            Me.columnQuantità = MyBase.Columns("Quantità")
            Me.columnPrezzoUnitario = MyBase.Columns("PrezzoUnitario")
            Me.columnAliquotaIVA = MyBase.Columns("AliquotaIVA")
            Me.columnSconto1 = MyBase.Columns("Sconto1")
            Me.columnSconto2 = MyBase.Columns("Sconto2")
            Me.columnSconto3 = MyBase.Columns("Sconto3")
            Me.columnSconto4 = MyBase.Columns("Sconto4")
            Me.columnSconto5 = MyBase.Columns("Sconto5")
            Me.columnTotaleImponibile = MyBase.Columns("TotaleImponibile")
            Me.columnTotaleImposta = MyBase.Columns("TotaleImposta")
            Me.columnTaglia = MyBase.Columns("Taglia")
            Me.columnColore = MyBase.Columns("Colore")
            Me.columnSerialeLotto = MyBase.Columns("SerialeLotto")
            Me.columnScadenza = MyBase.Columns("Scadenza")
            Me.columnDataProduzioneLotto = MyBase.Columns("DataProduzioneLotto")
            Me.columnNumColli = MyBase.Columns("NumColli")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnSottocategoria = MyBase.Columns("SottoCategoria")
            Me.columnPrezzoNonScontato = MyBase.Columns("PrezzoNonScontato")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDTipoDocumento = New Global.System.Data.DataColumn("IDTipoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoDocumento)
            Me.columnCodiceArticolo = New Global.System.Data.DataColumn("CodiceArticolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceArticolo)
            Me.columnCategoria = New Global.System.Data.DataColumn("Categoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoria)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnIDTipologiaArticolo = New Global.System.Data.DataColumn("IDTipologiaArticolo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipologiaArticolo)
            Me.columnUnitàMisura = New Global.System.Data.DataColumn("UnitàMisura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitàMisura)
            Me.columnQuantità = New Global.System.Data.DataColumn("Quantità", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantità)
            Me.columnPrezzoUnitario = New Global.System.Data.DataColumn("PrezzoUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoUnitario)
            Me.columnAliquotaIVA = New Global.System.Data.DataColumn("AliquotaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAliquotaIVA)
            Me.columnSconto1 = New Global.System.Data.DataColumn("Sconto1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto1)
            Me.columnSconto2 = New Global.System.Data.DataColumn("Sconto2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto2)
            Me.columnSconto3 = New Global.System.Data.DataColumn("Sconto3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto3)
            Me.columnSconto4 = New Global.System.Data.DataColumn("Sconto4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto4)
            Me.columnSconto5 = New Global.System.Data.DataColumn("Sconto5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto5)
            Me.columnTotaleImponibile = New Global.System.Data.DataColumn("TotaleImponibile", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleImponibile)
            Me.columnTotaleImposta = New Global.System.Data.DataColumn("TotaleImposta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleImposta)
            Me.columnTaglia = New Global.System.Data.DataColumn("Taglia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaglia)
            Me.columnColore = New Global.System.Data.DataColumn("Colore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColore)
            Me.columnSerialeLotto = New Global.System.Data.DataColumn("SerialeLotto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialeLotto)
            Me.columnScadenza = New Global.System.Data.DataColumn("Scadenza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScadenza)
            Me.columnDataProduzioneLotto = New Global.System.Data.DataColumn("DataProduzioneLotto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataProduzioneLotto)
            Me.columnNumColli = New Global.System.Data.DataColumn("NumColli", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumColli)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnSottocategoria = New Global.System.Data.DataColumn("SottoCategoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnSottocategoria.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Sottocategoria")
            Me.columnSottocategoria.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "SottocategoriaColumn")
            Me.columnSottocategoria.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnSottocategoria")
            Me.columnSottocategoria.ExtendedProperties.Add("Generator_UserColumnName", "SottoCategoria")
            MyBase.Columns.Add(Me.columnSottocategoria)
            Me.columnPrezzoNonScontato = New Global.System.Data.DataColumn("PrezzoNonScontato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoNonScontato)
            Me.columnDescrizione.MaxLength = 4000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDTRigheDocumentoRow() As DTRigheDocumentoRow
            Return CType(Me.NewRow, DTRigheDocumentoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTRigheDocumentoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTRigheDocumentoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTRigheDocumentoRowChangedEvent) Is Nothing) Then
                RaiseEvent DTRigheDocumentoRowChanged(Me, New DTRigheDocumentoRowChangeEvent(CType(e.Row,DTRigheDocumentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTRigheDocumentoRowChangingEvent) Is Nothing) Then
                RaiseEvent DTRigheDocumentoRowChanging(Me, New DTRigheDocumentoRowChangeEvent(CType(e.Row,DTRigheDocumentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTRigheDocumentoRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTRigheDocumentoRowDeleted(Me, New DTRigheDocumentoRowChangeEvent(CType(e.Row,DTRigheDocumentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTRigheDocumentoRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTRigheDocumentoRowDeleting(Me, New DTRigheDocumentoRowChangeEvent(CType(e.Row,DTRigheDocumentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDTRigheDocumentoRow(ByVal row As DTRigheDocumentoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "DTRigheDocumentoDataTable"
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
        
        Private Sub DTRigheDocumentoDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            
        End Sub
        
        Private Sub DTRigheDocumentoDataTable_DTRigheDocumentoRowChanging(ByVal sender As Object, ByVal e As DTRigheDocumentoRowChangeEvent) Handles Me.DTRigheDocumentoRowChanging
            
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TblPlanningDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblPlanningRow)
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnOraInizio As Global.System.Data.DataColumn
        
        Private columnOraFine As Global.System.Data.DataColumn
        
        Private columnNomeRIsorsa As Global.System.Data.DataColumn
        
        Private columnNomeAttivitàEvento As Global.System.Data.DataColumn
        
        Private columnDescrAttivitàDaSvolgere As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TblPlanning"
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
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OraInizioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOraInizio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OraFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOraFine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeRIsorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeRIsorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeAttivitàEventoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeAttivitàEvento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescrAttivitàDaSvolgereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrAttivitàDaSvolgere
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TblPlanningRow
            Get
                Return CType(Me.Rows(index),TblPlanningRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblPlanningRowChanging As TblPlanningRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblPlanningRowChanged As TblPlanningRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblPlanningRowDeleting As TblPlanningRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblPlanningRowDeleted As TblPlanningRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTblPlanningRow(ByVal row As TblPlanningRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
