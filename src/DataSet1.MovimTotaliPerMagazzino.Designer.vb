Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TblMovimPerMagazzinoDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblMovimPerMagazzinoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblMovimPerMagazzinoRowDeleted As TblMovimPerMagazzinoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTblMovimPerMagazzinoRow(ByVal row As TblMovimPerMagazzinoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTblMovimPerMagazzinoRow( _
                    ByVal DataOperazione As String,  _
                    ByVal Numerazione As String,  _
                    ByVal RagSociale_DescNominativo As String,  _
                    ByVal Descrizione As String,  _
                    ByVal PrezzoUnitario As String,  _
                    ByVal PrzUnitarioIvato As String,  _
                    ByVal Sconto1 As String,  _
                    ByVal TipoMovimento As String,  _
                    ByVal Magazzino As String,  _
                    ByVal Data As String,  _
                    ByVal Mag_1 As String,  _
                    ByVal Mag_2 As String,  _
                    ByVal Mag_3 As String,  _
                    ByVal Mag_4 As String,  _
                    ByVal Mag_5 As String,  _
                    ByVal Mag_6 As String,  _
                    ByVal Mag_7 As String,  _
                    ByVal Mag_8 As String) As TblMovimPerMagazzinoRow
            Dim rowTblMovimPerMagazzinoRow As TblMovimPerMagazzinoRow = CType(Me.NewRow,TblMovimPerMagazzinoRow)
            Dim columnValuesArray() As Object = New Object() {DataOperazione, Numerazione, RagSociale_DescNominativo, Descrizione, PrezzoUnitario, PrzUnitarioIvato, Sconto1, TipoMovimento, Magazzino, Data, Mag_1, Mag_2, Mag_3, Mag_4, Mag_5, Mag_6, Mag_7, Mag_8}
            rowTblMovimPerMagazzinoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTblMovimPerMagazzinoRow)
            Return rowTblMovimPerMagazzinoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TblMovimPerMagazzinoDataTable = CType(MyBase.Clone,TblMovimPerMagazzinoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TblMovimPerMagazzinoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDataOperazione = MyBase.Columns("DataOperazione")
            Me.columnNumerazione = MyBase.Columns("Numerazione")
            Me.columnRagSociale_DescNominativo = MyBase.Columns("RagSociale_DescNominativo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnPrezzoUnitario = MyBase.Columns("PrezzoUnitario")
            Me.columnPrzUnitarioIvato = MyBase.Columns("PrzUnitarioIvato")
            Me.columnSconto1 = MyBase.Columns("Sconto1")
            Me.columnTipoMovimento = MyBase.Columns("TipoMovimento")
            Me.columnMagazzino = MyBase.Columns("Magazzino")
            Me.columnData = MyBase.Columns("Data")
            Me.columnMag_1 = MyBase.Columns("Mag_1")
            Me.columnMag_2 = MyBase.Columns("Mag_2")
            Me.columnMag_3 = MyBase.Columns("Mag_3")
            Me.columnMag_4 = MyBase.Columns("Mag_4")
            Me.columnMag_5 = MyBase.Columns("Mag_5")
            Me.columnMag_6 = MyBase.Columns("Mag_6")
            Me.columnMag_7 = MyBase.Columns("Mag_7")
            Me.columnMag_8 = MyBase.Columns("Mag_8")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDataOperazione = New Global.System.Data.DataColumn("DataOperazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOperazione)
            Me.columnNumerazione = New Global.System.Data.DataColumn("Numerazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerazione)
            Me.columnRagSociale_DescNominativo = New Global.System.Data.DataColumn("RagSociale_DescNominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale_DescNominativo)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnPrezzoUnitario = New Global.System.Data.DataColumn("PrezzoUnitario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoUnitario)
            Me.columnPrzUnitarioIvato = New Global.System.Data.DataColumn("PrzUnitarioIvato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrzUnitarioIvato)
            Me.columnSconto1 = New Global.System.Data.DataColumn("Sconto1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto1)
            Me.columnTipoMovimento = New Global.System.Data.DataColumn("TipoMovimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoMovimento)
            Me.columnMagazzino = New Global.System.Data.DataColumn("Magazzino", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMagazzino)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnMag_1 = New Global.System.Data.DataColumn("Mag_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_1)
            Me.columnMag_2 = New Global.System.Data.DataColumn("Mag_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_2)
            Me.columnMag_3 = New Global.System.Data.DataColumn("Mag_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_3)
            Me.columnMag_4 = New Global.System.Data.DataColumn("Mag_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_4)
            Me.columnMag_5 = New Global.System.Data.DataColumn("Mag_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_5)
            Me.columnMag_6 = New Global.System.Data.DataColumn("Mag_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_6)
            Me.columnMag_7 = New Global.System.Data.DataColumn("Mag_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_7)
            Me.columnMag_8 = New Global.System.Data.DataColumn("Mag_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMag_8)
            Me.columnDataOperazione.Caption = "Operazione"
            Me.columnDataOperazione.MaxLength = 500
            Me.columnNumerazione.Caption = "importo1"
            Me.columnRagSociale_DescNominativo.Caption = "DataColumn1"
            Me.columnDescrizione.Caption = "importo3"
            Me.columnDescrizione.MaxLength = 4000
            Me.columnPrezzoUnitario.Caption = "importo4"
            Me.columnPrzUnitarioIvato.Caption = "DataColumn1"
            Me.columnSconto1.Caption = "importo6"
            Me.columnTipoMovimento.Caption = "TotCorrGiornalieri"
            Me.columnMagazzino.Caption = "Operazione"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTblMovimPerMagazzinoRow() As TblMovimPerMagazzinoRow
            Return CType(Me.NewRow,TblMovimPerMagazzinoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TblMovimPerMagazzinoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TblMovimPerMagazzinoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TblMovimPerMagazzinoRowChanged(Me, New TblMovimPerMagazzinoRowChangeEvent(CType(e.Row,TblMovimPerMagazzinoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TblMovimPerMagazzinoRowChanging(Me, New TblMovimPerMagazzinoRowChangeEvent(CType(e.Row,TblMovimPerMagazzinoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TblMovimPerMagazzinoRowDeleted(Me, New TblMovimPerMagazzinoRowChangeEvent(CType(e.Row,TblMovimPerMagazzinoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TblMovimPerMagazzinoRowDeleting(Me, New TblMovimPerMagazzinoRowChangeEvent(CType(e.Row,TblMovimPerMagazzinoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTblMovimPerMagazzinoRow(ByVal row As TblMovimPerMagazzinoRow)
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
            attribute2.FixedValue = "TblMovimPerMagazzinoDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TblTotaliPerMagazzinoDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblTotaliPerMagazzinoRow)
        
        Private columnMag_1 As Global.System.Data.DataColumn
        
        Private columnMag_2 As Global.System.Data.DataColumn
        
        Private columnMag_3 As Global.System.Data.DataColumn
        
        Private columnMag_4 As Global.System.Data.DataColumn
        
        Private columnMag_5 As Global.System.Data.DataColumn
        
        Private columnMag_6 As Global.System.Data.DataColumn
        
        Private columnMag_7 As Global.System.Data.DataColumn
        
        Private columnMag_8 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TblTotaliPerMagazzino"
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
        Public ReadOnly Property Mag_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mag_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMag_8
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TblTotaliPerMagazzinoRow
            Get
                Return CType(Me.Rows(index),TblTotaliPerMagazzinoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblTotaliPerMagazzinoRowChanging As TblTotaliPerMagazzinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblTotaliPerMagazzinoRowChanged As TblTotaliPerMagazzinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblTotaliPerMagazzinoRowDeleting As TblTotaliPerMagazzinoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TblTotaliPerMagazzinoRowDeleted As TblTotaliPerMagazzinoRowChangeEventHandler
        
    End Class
    
End Class
