Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MovimentazioneArticoliRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColoreNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.ColoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColoreNull()
            Me(Me.tableMovimentazioneArticoli.ColoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSerialeLottoPadreNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.SerialeLottoPadreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSerialeLottoPadreNull()
            Me(Me.tableMovimentazioneArticoli.SerialeLottoPadreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdFornitoreRiferimentoNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.IdFornitoreRiferimentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdFornitoreRiferimentoNull()
            Me(Me.tableMovimentazioneArticoli.IdFornitoreRiferimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNomeFornitoreRiferimentoNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.NomeFornitoreRiferimentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNomeFornitoreRiferimentoNull()
            Me(Me.tableMovimentazioneArticoli.NomeFornitoreRiferimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataProduzioneLottoNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.DataProduzioneLottoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataProduzioneLottoNull()
            Me(Me.tableMovimentazioneArticoli.DataProduzioneLottoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsResoNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.ResoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetResoNull()
            Me(Me.tableMovimentazioneArticoli.ResoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNoteNull()
            Me(Me.tableMovimentazioneArticoli.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TabDocumentiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTabDocumenti As TabDocumentiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTabDocumenti = CType(Me.Table,TabDocumentiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDocumento() As Integer
            Get
                Return CType(Me(Me.tableTabDocumenti.IDDocumentoColumn),Integer)
            End Get
            Set
                Me(Me.tableTabDocumenti.IDDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAzienda() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDAziendaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAzienda' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDAziendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TipoDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TipoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.CodDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.CodDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAnagrafica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDAnagraficaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAnagrafica' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDAnagraficaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoContatto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TipoContattoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoContatto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TipoContattoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipologiaNominativo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDTipologiaNominativoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipologiaNominativo' nella tabella 'TabDocumenti' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDTipologiaNominativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RagSociale_Nominativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.RagSociale_NominativoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagSociale_Nominativo' nella tabella 'TabDocumenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.RagSociale_NominativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Indirizzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IndirizzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indirizzo' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IndirizzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Città() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.CittàColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Città' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.CittàColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ProvinciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provincia' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ProvinciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cap() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.CapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cap' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.CapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nazione' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Piva() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.PivaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Piva' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.PivaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodiceFiscale() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.CodiceFiscaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceFiscale' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.CodiceFiscaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Denominazione_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Denominazione_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Denominazione_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Denominazione_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Indirizzo_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Indirizzo_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indirizzo_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Indirizzo_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Città_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Città_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Città_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Città_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provincia_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Provincia_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provincia_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Provincia_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cap_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Cap_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cap_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Cap_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nazione_D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.Nazione_D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nazione_D2' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.Nazione_D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDestinazione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDDestinazioneColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDestinazione' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDDestinazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NumeroDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NumeroDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumeroDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NumeroDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NumSec() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NumSecColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumSec' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NumSecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Numerazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NumerazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Numerazione' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NumerazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AnnoDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.AnnoDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AnnoDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.AnnoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataDocumento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.DataDocumentoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.DataDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModalitàPagamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ModalitàPagamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ModalitàPagamento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ModalitàPagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SpedizioneMezzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.SpedizioneMezzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SpedizioneMezzo' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.SpedizioneMezzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CausaleTrasporto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.CausaleTrasportoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CausaleTrasporto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.CausaleTrasportoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
