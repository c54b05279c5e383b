Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabPagamentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabPagamentiRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPagamentiRowChanged As TabPagamentiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPagamentiRowDeleting As TabPagamentiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPagamentiRowDeleted As TabPagamentiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTabPagamentiRow(ByVal row As TabPagamentiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTabPagamentiRow( _
                    ByVal IDModPagamento As Integer,  _
                    ByVal IDAnagrafica As Integer,  _
                    ByVal TipoContatto As Integer,  _
                    ByVal DescrizionePagamento As String,  _
                    ByVal DataScadenzaRata As Date,  _
                    ByVal ImportoRata As Decimal,  _
                    ByVal ImportoSaldato As Decimal,  _
                    ByVal ImportoResiduo As Decimal,  _
                    ByVal DataPagamento As Date,  _
                    ByVal Saldato As Boolean,  _
                    ByVal Entrata As Boolean,  _
                    ByVal Uscita As Boolean,  _
                    ByVal TipoDocumento As Integer,  _
                    ByVal DescrizioneDoc As String,  _
                    ByVal IDDocumento As Integer,  _
                    ByVal NumeroDocumento As String,  _
                    ByVal DataFattura As Date,  _
                    ByVal ImportoDocumento As Decimal,  _
                    ByVal RagSociale_Nominativo As String,  _
                    ByVal AccreditoIn As String,  _
                    ByVal Bloccato As Boolean,  _
                    ByVal IDTipoConto As Integer,  _
                    ByVal IDBancaNominativo As Integer,  _
                    ByVal IDBancaAzienda As Integer,  _
                    ByVal DescrBancaAzienda As String,  _
                    ByVal DescrbancaNominativo As String,  _
                    ByVal IDAzienda As Integer,  _
                    ByVal TipoPagamento As String,  _
                    ByVal Acconto As Boolean,  _
                    ByVal Note As String,  _
                    ByVal AssegnoIncassato As Boolean,  _
                    ByVal DataVersamentoAssegno As Date) As TabPagamentiRow
            Dim rowTabPagamentiRow As TabPagamentiRow = CType(Me.NewRow,TabPagamentiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDModPagamento, IDAnagrafica, TipoContatto, DescrizionePagamento, DataScadenzaRata, ImportoRata, ImportoSaldato, ImportoResiduo, DataPagamento, Saldato, Entrata, Uscita, TipoDocumento, DescrizioneDoc, IDDocumento, NumeroDocumento, DataFattura, ImportoDocumento, RagSociale_Nominativo, AccreditoIn, Bloccato, IDTipoConto, IDBancaNominativo, IDBancaAzienda, DescrBancaAzienda, DescrbancaNominativo, IDAzienda, TipoPagamento, Acconto, Note, AssegnoIncassato, DataVersamentoAssegno}
            rowTabPagamentiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabPagamentiRow)
            Return rowTabPagamentiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDPagamento(ByVal IDPagamento As Integer) As TabPagamentiRow
            Return CType(Me.Rows.Find(New Object() {IDPagamento}),TabPagamentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TabPagamentiDataTable = CType(MyBase.Clone,TabPagamentiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TabPagamentiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDPagamento = MyBase.Columns("IDPagamento")
            Me.columnIDModPagamento = MyBase.Columns("IDModPagamento")
            Me.columnIDAnagrafica = MyBase.Columns("IDAnagrafica")
            Me.columnTipoContatto = MyBase.Columns("TipoContatto")
            Me.columnDescrizionePagamento = MyBase.Columns("DescrizionePagamento")
            Me.columnDataScadenzaRata = MyBase.Columns("DataScadenzaRata")
            Me.columnImportoRata = MyBase.Columns("ImportoRata")
            Me.columnImportoSaldato = MyBase.Columns("ImportoSaldato")
            Me.columnImportoResiduo = MyBase.Columns("ImportoResiduo")
            Me.columnDataPagamento = MyBase.Columns("DataPagamento")
            Me.columnSaldato = MyBase.Columns("Saldato")
            Me.columnEntrata = MyBase.Columns("Entrata")
            Me.columnUscita = MyBase.Columns("Uscita")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnDescrizioneDoc = MyBase.Columns("DescrizioneDoc")
            Me.columnIDDocumento = MyBase.Columns("IDDocumento")
            Me.columnNumeroDocumento = MyBase.Columns("NumeroDocumento")
            Me.columnDataFattura = MyBase.Columns("DataFattura")
            Me.columnImportoDocumento = MyBase.Columns("ImportoDocumento")
            Me.columnRagSociale_Nominativo = MyBase.Columns("RagSociale_Nominativo")
            Me.columnAccreditoIn = MyBase.Columns("AccreditoIn")
            Me.columnBloccato = MyBase.Columns("Bloccato")
            Me.columnIDTipoConto = MyBase.Columns("IDTipoConto")
            Me.columnIDBancaNominativo = MyBase.Columns("IDBancaNominativo")
            Me.columnIDBancaAzienda = MyBase.Columns("IDBancaAzienda")
            Me.columnDescrBancaAzienda = MyBase.Columns("DescrBancaAzienda")
            Me.columnDescrbancaNominativo = MyBase.Columns("DescrbancaNominativo")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnTipoPagamento = MyBase.Columns("TipoPagamento")
            Me.columnAcconto = MyBase.Columns("Acconto")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnAssegnoIncassato = MyBase.Columns("AssegnoIncassato")
            Me.columnDataVersamentoAssegno = MyBase.Columns("DataVersamentoAssegno")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDPagamento = New Global.System.Data.DataColumn("IDPagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPagamento)
            Me.columnIDModPagamento = New Global.System.Data.DataColumn("IDModPagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModPagamento)
            Me.columnIDAnagrafica = New Global.System.Data.DataColumn("IDAnagrafica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagrafica)
            Me.columnTipoContatto = New Global.System.Data.DataColumn("TipoContatto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContatto)
            Me.columnDescrizionePagamento = New Global.System.Data.DataColumn("DescrizionePagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizionePagamento)
            Me.columnDataScadenzaRata = New Global.System.Data.DataColumn("DataScadenzaRata", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataScadenzaRata)
            Me.columnImportoRata = New Global.System.Data.DataColumn("ImportoRata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoRata)
            Me.columnImportoSaldato = New Global.System.Data.DataColumn("ImportoSaldato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoSaldato)
            Me.columnImportoResiduo = New Global.System.Data.DataColumn("ImportoResiduo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoResiduo)
            Me.columnDataPagamento = New Global.System.Data.DataColumn("DataPagamento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPagamento)
            Me.columnSaldato = New Global.System.Data.DataColumn("Saldato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldato)
            Me.columnEntrata = New Global.System.Data.DataColumn("Entrata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntrata)
            Me.columnUscita = New Global.System.Data.DataColumn("Uscita", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUscita)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnDescrizioneDoc = New Global.System.Data.DataColumn("DescrizioneDoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneDoc)
            Me.columnIDDocumento = New Global.System.Data.DataColumn("IDDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDocumento)
            Me.columnNumeroDocumento = New Global.System.Data.DataColumn("NumeroDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroDocumento)
            Me.columnDataFattura = New Global.System.Data.DataColumn("DataFattura", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFattura)
            Me.columnImportoDocumento = New Global.System.Data.DataColumn("ImportoDocumento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoDocumento)
            Me.columnRagSociale_Nominativo = New Global.System.Data.DataColumn("RagSociale_Nominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale_Nominativo)
            Me.columnAccreditoIn = New Global.System.Data.DataColumn("AccreditoIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccreditoIn)
            Me.columnBloccato = New Global.System.Data.DataColumn("Bloccato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloccato)
            Me.columnIDTipoConto = New Global.System.Data.DataColumn("IDTipoConto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoConto)
            Me.columnIDBancaNominativo = New Global.System.Data.DataColumn("IDBancaNominativo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBancaNominativo)
            Me.columnIDBancaAzienda = New Global.System.Data.DataColumn("IDBancaAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBancaAzienda)
            Me.columnDescrBancaAzienda = New Global.System.Data.DataColumn("DescrBancaAzienda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrBancaAzienda)
            Me.columnDescrbancaNominativo = New Global.System.Data.DataColumn("DescrbancaNominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrbancaNominativo)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnTipoPagamento = New Global.System.Data.DataColumn("TipoPagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoPagamento)
            Me.columnAcconto = New Global.System.Data.DataColumn("Acconto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcconto)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnAssegnoIncassato = New Global.System.Data.DataColumn("AssegnoIncassato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssegnoIncassato)
            Me.columnDataVersamentoAssegno = New Global.System.Data.DataColumn("DataVersamentoAssegno", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataVersamentoAssegno)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDPagamento}, true))
            Me.columnIDPagamento.AutoIncrement = true
            Me.columnIDPagamento.AutoIncrementSeed = -1
            Me.columnIDPagamento.AutoIncrementStep = -1
            Me.columnIDPagamento.AllowDBNull = false
            Me.columnIDPagamento.ReadOnly = true
            Me.columnIDPagamento.Unique = true
            Me.columnDescrizionePagamento.MaxLength = 300
            Me.columnDescrizioneDoc.MaxLength = 500
            Me.columnNumeroDocumento.MaxLength = 50
            Me.columnRagSociale_Nominativo.MaxLength = 500
            Me.columnAccreditoIn.MaxLength = 50
            Me.columnDescrBancaAzienda.MaxLength = 500
            Me.columnDescrbancaNominativo.MaxLength = 500
            Me.columnTipoPagamento.MaxLength = 300
            Me.columnNote.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTabPagamentiRow() As TabPagamentiRow
            Return CType(Me.NewRow,TabPagamentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TabPagamentiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TabPagamentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TabPagamentiRowChangedEvent) Is Nothing) Then
                RaiseEvent TabPagamentiRowChanged(Me, New TabPagamentiRowChangeEvent(CType(e.Row,TabPagamentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TabPagamentiRowChangingEvent) Is Nothing) Then
                RaiseEvent TabPagamentiRowChanging(Me, New TabPagamentiRowChangeEvent(CType(e.Row,TabPagamentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TabPagamentiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TabPagamentiRowDeleted(Me, New TabPagamentiRowChangeEvent(CType(e.Row,TabPagamentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TabPagamentiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TabPagamentiRowDeleting(Me, New TabPagamentiRowChangeEvent(CType(e.Row,TabPagamentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTabPagamentiRow(ByVal row As TabPagamentiRow)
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
            attribute2.FixedValue = "TabPagamentiDataTable"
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
    Partial Public Class ANAGRAFICADataTable
        Inherits Global.System.Data.TypedTableBase(Of ANAGRAFICARow)
        
        Private columnIDAnagrafica As Global.System.Data.DataColumn
        
        Private columnCodice As Global.System.Data.DataColumn
        
        Private columnTipoContatto As Global.System.Data.DataColumn
        
        Private columnIDTipologia As Global.System.Data.DataColumn
        
        Private columnIDAzienda As Global.System.Data.DataColumn
        
        Private columnIDNaturaGiuridica As Global.System.Data.DataColumn
        
        Private columnDescrizioneNominativo As Global.System.Data.DataColumn
        
        Private columnRiferimentoPersona As Global.System.Data.DataColumn
        
        Private columnRagSociale As Global.System.Data.DataColumn
        
        Private columnCognome As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnDataDiNascita As Global.System.Data.DataColumn
        
        Private columnComuneNascita As Global.System.Data.DataColumn
        
        Private columnIDStatoCivile As Global.System.Data.DataColumn
        
        Private columnPiva As Global.System.Data.DataColumn
        
        Private columnCodiceFiscale As Global.System.Data.DataColumn
        
        Private columnIndirizzo As Global.System.Data.DataColumn
        
        Private columnCap As Global.System.Data.DataColumn
        
        Private columnCittà As Global.System.Data.DataColumn
        
        Private columnProvincia As Global.System.Data.DataColumn
        
        Private columnTelefono As Global.System.Data.DataColumn
        
        Private columnTelefono2 As Global.System.Data.DataColumn
        
        Private columnCellulare As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnSitoWeb As Global.System.Data.DataColumn
        
        Private columnListino As Global.System.Data.DataColumn
        
        Private columnIDCodiceIVA As Global.System.Data.DataColumn
        
        Private columnSelezionataIVA As Global.System.Data.DataColumn
        
        Private columnDescrizioneIVA As Global.System.Data.DataColumn
        
        Private columnIDBanca As Global.System.Data.DataColumn
        
        Private columnBanca As Global.System.Data.DataColumn
        
        Private columnABI As Global.System.Data.DataColumn
        
        Private columnCAB As Global.System.Data.DataColumn
        
        Private columnCCNum As Global.System.Data.DataColumn
        
        Private columnCIN As Global.System.Data.DataColumn
        
        Private columnIBAN As Global.System.Data.DataColumn
        
        Private columnIDModPagamento As Global.System.Data.DataColumn
        
        Private columnIDAgenteAssociato As Global.System.Data.DataColumn
        
        Private columnProvvigione As Global.System.Data.DataColumn
        
        Private columnAffidabilita As Global.System.Data.DataColumn
        
        Private columnCreditoIniziale As Global.System.Data.DataColumn
        
        Private columnTotaleFatturato As Global.System.Data.DataColumn
        
        Private columnTotalePagato As Global.System.Data.DataColumn
        
        Private columnTotaleDaPagare As Global.System.Data.DataColumn
        
        Private columnGarsavia As Global.System.Data.DataColumn
        
        Private columnNazione As Global.System.Data.DataColumn
        
        Private columnSconto As Global.System.Data.DataColumn
        
        Private columnPasswordWeb As Global.System.Data.DataColumn
        
        Private columnSconto1 As Global.System.Data.DataColumn
        
        Private columnSconto2 As Global.System.Data.DataColumn
        
        Private columnSconto3 As Global.System.Data.DataColumn
        
        Private columnIDDestinazionePred As Global.System.Data.DataColumn
        
        Private columnIDSpedizionaAMezzo As Global.System.Data.DataColumn
        
        Private columnIDPorto As Global.System.Data.DataColumn
        
        Private columnIDVettore As Global.System.Data.DataColumn
        
        Private columnbitCliente As Global.System.Data.DataColumn
        
        Private columnbitFornitore As Global.System.Data.DataColumn
        
        Private columnModDataProdLotto As Global.System.Data.DataColumn
        
        Private columnIDcategoriaCliente As Global.System.Data.DataColumn
        
        Private columnIvaSospesa As Global.System.Data.DataColumn
        
        Private columnbitDisabilita As Global.System.Data.DataColumn
        
        Private columnCodUfficioPA As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnCodCentroDiCosto As Global.System.Data.DataColumn
        
        Private columnCodCategProvv As Global.System.Data.DataColumn
        
        Private columnTipoCalcoloProvv As Global.System.Data.DataColumn
        
        Private columnTargaVettore As Global.System.Data.DataColumn
        
        Private columnPEC As Global.System.Data.DataColumn
        
        Private columnbitClientePA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ANAGRAFICA"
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
        
    End Class
    
End Class
