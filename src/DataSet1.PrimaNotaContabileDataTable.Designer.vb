Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabPrimaNotaContabileDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabPrimaNotaContabileRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescrizionePagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizionePagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NumeroRegistroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroRegistro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDBancaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBanca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeBancaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeBanca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AnnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AccreditoInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccreditoIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDPagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAnagraficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAnagrafica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoContattoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContatto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RagSociale_NominativoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagSociale_Nominativo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTipoContoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipoConto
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
        Public ReadOnly Property EsportatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsportato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoPagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoPagamento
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
        Public ReadOnly Property ImportoIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportoImponibileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoImponibile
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TabPrimaNotaContabileRow
            Get
                Return CType(Me.Rows(index),TabPrimaNotaContabileRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTabPrimaNotaContabileRow(ByVal row As TabPrimaNotaContabileRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTabPrimaNotaContabileRow( _
                    ByVal Data As Date,  _
                    ByVal Operazione As String,  _
                    ByVal Tipologia As String,  _
                    ByVal Entrate As Decimal,  _
                    ByVal Uscite As Decimal,  _
                    ByVal ImportoDoc As Decimal,  _
                    ByVal DescrizionePagamento As String,  _
                    ByVal IDUtente As Integer,  _
                    ByVal NumeroRegistro As Integer,  _
                    ByVal IDBanca As Integer,  _
                    ByVal NomeBanca As String,  _
                    ByVal Anno As Integer,  _
                    ByVal IDDocumento As Integer,  _
                    ByVal AccreditoIn As String,  _
                    ByVal IDPagamento As Integer,  _
                    ByVal TipoDocumento As Integer,  _
                    ByVal IDAnagrafica As Integer,  _
                    ByVal TipoContatto As Integer,  _
                    ByVal RagSociale_Nominativo As String,  _
                    ByVal IDTipoConto As Integer,  _
                    ByVal IDAzienda As Integer,  _
                    ByVal Esportato As Boolean,  _
                    ByVal Note As String,  _
                    ByVal TipoPagamento As String,  _
                    ByVal IDCodiceIva As Integer,  _
                    ByVal ImportoIva As Decimal,  _
                    ByVal ImportoImponibile As Decimal) As TabPrimaNotaContabileRow
            Dim rowTabPrimaNotaContabileRow As TabPrimaNotaContabileRow = CType(Me.NewRow,TabPrimaNotaContabileRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Data, Operazione, Tipologia, Entrate, Uscite, ImportoDoc, DescrizionePagamento, IDUtente, NumeroRegistro, IDBanca, NomeBanca, Anno, IDDocumento, AccreditoIn, IDPagamento, TipoDocumento, IDAnagrafica, TipoContatto, RagSociale_Nominativo, IDTipoConto, IDAzienda, Esportato, Note, TipoPagamento, IDCodiceIva, ImportoIva, ImportoImponibile}
            rowTabPrimaNotaContabileRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabPrimaNotaContabileRow)
            Return rowTabPrimaNotaContabileRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByIDPrimaNotaContabile(ByVal IDPrimaNotaContabile As Integer) As TabPrimaNotaContabileRow
            Return CType(Me.Rows.Find(New Object() {IDPrimaNotaContabile}),TabPrimaNotaContabileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TabPrimaNotaContabileDataTable = CType(MyBase.Clone,TabPrimaNotaContabileDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TabPrimaNotaContabileDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDPrimaNotaContabile = MyBase.Columns("IDPrimaNotaContabile")
            Me.columnData = MyBase.Columns("Data")
            Me.columnOperazione = MyBase.Columns("Operazione")
            Me.columnTipologia = MyBase.Columns("Tipologia")
            Me.columnEntrate = MyBase.Columns("Entrate")
            Me.columnUscite = MyBase.Columns("Uscite")
            Me.columnImportoDoc = MyBase.Columns("ImportoDoc")
            Me.columnDescrizionePagamento = MyBase.Columns("DescrizionePagamento")
            Me.columnIDUtente = MyBase.Columns("IDUtente")
            Me.columnNumeroRegistro = MyBase.Columns("NumeroRegistro")
            Me.columnIDBanca = MyBase.Columns("IDBanca")
            Me.columnNomeBanca = MyBase.Columns("NomeBanca")
            Me.columnAnno = MyBase.Columns("Anno")
            Me.columnIDDocumento = MyBase.Columns("IDDocumento")
            Me.columnAccreditoIn = MyBase.Columns("AccreditoIn")
            Me.columnIDPagamento = MyBase.Columns("IDPagamento")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnIDAnagrafica = MyBase.Columns("IDAnagrafica")
            Me.columnTipoContatto = MyBase.Columns("TipoContatto")
            Me.columnRagSociale_Nominativo = MyBase.Columns("RagSociale_Nominativo")
            Me.columnIDTipoConto = MyBase.Columns("IDTipoConto")
            Me.columnIDAzienda = MyBase.Columns("IDAzienda")
            Me.columnEsportato = MyBase.Columns("Esportato")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnTipoPagamento = MyBase.Columns("TipoPagamento")
            Me.columnIDCodiceIva = MyBase.Columns("IDCodiceIva")
            Me.columnImportoIva = MyBase.Columns("ImportoIva")
            Me.columnImportoImponibile = MyBase.Columns("ImportoImponibile")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDPrimaNotaContabile = New Global.System.Data.DataColumn("IDPrimaNotaContabile", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPrimaNotaContabile)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnOperazione = New Global.System.Data.DataColumn("Operazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperazione)
            Me.columnTipologia = New Global.System.Data.DataColumn("Tipologia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipologia)
            Me.columnEntrate = New Global.System.Data.DataColumn("Entrate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntrate)
            Me.columnUscite = New Global.System.Data.DataColumn("Uscite", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUscite)
            Me.columnImportoDoc = New Global.System.Data.DataColumn("ImportoDoc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoDoc)
            Me.columnDescrizionePagamento = New Global.System.Data.DataColumn("DescrizionePagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizionePagamento)
            Me.columnIDUtente = New Global.System.Data.DataColumn("IDUtente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUtente)
            Me.columnNumeroRegistro = New Global.System.Data.DataColumn("NumeroRegistro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroRegistro)
            Me.columnIDBanca = New Global.System.Data.DataColumn("IDBanca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDBanca)
            Me.columnNomeBanca = New Global.System.Data.DataColumn("NomeBanca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeBanca)
            Me.columnAnno = New Global.System.Data.DataColumn("Anno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnno)
            Me.columnIDDocumento = New Global.System.Data.DataColumn("IDDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDocumento)
            Me.columnAccreditoIn = New Global.System.Data.DataColumn("AccreditoIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccreditoIn)
            Me.columnIDPagamento = New Global.System.Data.DataColumn("IDPagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPagamento)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnIDAnagrafica = New Global.System.Data.DataColumn("IDAnagrafica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagrafica)
            Me.columnTipoContatto = New Global.System.Data.DataColumn("TipoContatto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContatto)
            Me.columnRagSociale_Nominativo = New Global.System.Data.DataColumn("RagSociale_Nominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale_Nominativo)
            Me.columnIDTipoConto = New Global.System.Data.DataColumn("IDTipoConto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoConto)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnEsportato = New Global.System.Data.DataColumn("Esportato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsportato)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnTipoPagamento = New Global.System.Data.DataColumn("TipoPagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoPagamento)
            Me.columnIDCodiceIva = New Global.System.Data.DataColumn("IDCodiceIva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCodiceIva)
            Me.columnImportoIva = New Global.System.Data.DataColumn("ImportoIva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoIva)
            Me.columnImportoImponibile = New Global.System.Data.DataColumn("ImportoImponibile", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportoImponibile)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDPrimaNotaContabile}, true))
            Me.columnIDPrimaNotaContabile.AutoIncrement = true
            Me.columnIDPrimaNotaContabile.AutoIncrementSeed = -1
            Me.columnIDPrimaNotaContabile.AutoIncrementStep = -1
            Me.columnIDPrimaNotaContabile.AllowDBNull = false
            Me.columnIDPrimaNotaContabile.ReadOnly = true
            Me.columnIDPrimaNotaContabile.Unique = true
            Me.columnOperazione.MaxLength = 500
            Me.columnTipologia.MaxLength = 10
            Me.columnDescrizionePagamento.MaxLength = 100
            Me.columnNomeBanca.MaxLength = 100
            Me.columnAccreditoIn.MaxLength = 100
            Me.columnRagSociale_Nominativo.MaxLength = 200
            Me.columnNote.MaxLength = 2147483647
            Me.columnTipoPagamento.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTabPrimaNotaContabileRow() As TabPrimaNotaContabileRow
            Return CType(Me.NewRow,TabPrimaNotaContabileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TabPrimaNotaContabileRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TabPrimaNotaContabileRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TabPrimaNotaContabileRowChangedEvent) Is Nothing) Then
                RaiseEvent TabPrimaNotaContabileRowChanged(Me, New TabPrimaNotaContabileRowChangeEvent(CType(e.Row,TabPrimaNotaContabileRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TabPrimaNotaContabileRowChangingEvent) Is Nothing) Then
                RaiseEvent TabPrimaNotaContabileRowChanging(Me, New TabPrimaNotaContabileRowChangeEvent(CType(e.Row,TabPrimaNotaContabileRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TabPrimaNotaContabileRowDeletedEvent) Is Nothing) Then
                RaiseEvent TabPrimaNotaContabileRowDeleted(Me, New TabPrimaNotaContabileRowChangeEvent(CType(e.Row,TabPrimaNotaContabileRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TabPrimaNotaContabileRowDeletingEvent) Is Nothing) Then
                RaiseEvent TabPrimaNotaContabileRowDeleting(Me, New TabPrimaNotaContabileRowChangeEvent(CType(e.Row,TabPrimaNotaContabileRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTabPrimaNotaContabileRow(ByVal row As TabPrimaNotaContabileRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
