Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTStampaArticoliDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTStampaArticoliRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTStampaArticoliRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTStampaArticoliRowDeleting(Me, New DTStampaArticoliRowChangeEvent(CType(e.Row,DTStampaArticoliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDTStampaArticoliRow(ByVal row As DTStampaArticoliRow)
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
            attribute2.FixedValue = "DTStampaArticoliDataTable"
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
        
        Private Sub DTStampaArticoliDataTable_DTStampaArticoliRowChanging(ByVal sender As Object, ByVal e As DTStampaArticoliRowChangeEvent) Handles Me.DTStampaArticoliRowChanging
            
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MovimentazioneArticoliRow
        Inherits Global.System.Data.DataRow
        
        Private tableMovimentazioneArticoli As MovimentazioneArticoliDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMovimentazioneArticoli = CType(Me.Table,MovimentazioneArticoliDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDMovArticoli() As Integer
            Get
                Return CType(Me(Me.tableMovimentazioneArticoli.IDMovArticoliColumn),Integer)
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDMovArticoliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAzienda() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDAziendaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAzienda' nella tabella 'MovimentazioneArticoli' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDAziendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataOperazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.DataOperazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataOperazione' nella tabella 'MovimentazioneArticoli' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.DataOperazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDcategorie() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDcategorieColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDcategorie' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDcategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property categoria() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.categoriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'categoria' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.categoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDArticolo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDArticoloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDArticolo' nella tabella 'MovimentazioneArticoli' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceArticolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.CodiceArticoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceArticolo' nella tabella 'MovimentazioneArticoli' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.CodiceArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAnagrafica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDAnagraficaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAnagrafica' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDAnagraficaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoContatto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.TipoContattoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoContatto' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.TipoContattoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RagSociale_DescNominativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.RagSociale_DescNominativoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagSociale_DescNominativo' nella tabella 'MovimentazioneAr"& _ 
                            "ticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.RagSociale_DescNominativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Caricato() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.CaricatoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Caricato' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.CaricatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Scaricato() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ScaricatoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Scaricato' nella tabella 'MovimentazioneArticoli' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ScaricatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UMPeso() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.UMPesoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UMPeso' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.UMPesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.PesoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Peso' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.PesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtaInArrivo() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.QtaInArrivoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'QtaInArrivo' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.QtaInArrivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrezzoUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.PrezzoUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PrezzoUnitario' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.PrezzoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrzUnitarioIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.PrzUnitarioIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PrzUnitarioIvato' nella tabella 'MovimentazioneArticoli' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.PrzUnitarioIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ImportoTotale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ImportoTotaleColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ImportoTotale' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ImportoTotaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ImportoTotIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ImportoTotIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ImportoTotIvato' nella tabella 'MovimentazioneArticoli' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ImportoTotIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EcoContributo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.EcoContributoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EcoContributo' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.EcoContributoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.Sconto1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto1' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.Sconto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.Sconto2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto2' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.Sconto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto3() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.Sconto3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto3' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.Sconto3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto4() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.Sconto4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto4' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.Sconto4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto5() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.Sconto5Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto5' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.Sconto5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDRegistro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDRegistroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDRegistro' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDRegistroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Causale() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.CausaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Causale' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.CausaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AnnoDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.AnnoDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AnnoDocumento' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.AnnoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property percRicarico() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.percRicaricoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'percRicarico' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.percRicaricoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
