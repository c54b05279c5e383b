Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabRegBuonoAcquistiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBuono() As Integer
            Get
                Return CType(Me(Me.tableTabRegBuonoAcquisti.IDBuonoColumn),Integer)
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.IDBuonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAnagrafica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.IDAnagraficaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAnagrafica' nella tabella 'TabRegBuonoAcquisti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.IDAnagraficaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data' nella tabella 'TabRegBuonoAcquisti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.BarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Barcode' nella tabella 'TabRegBuonoAcquisti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.BarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCodiceIva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.IDCodiceIvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCodiceIva' nella tabella 'TabRegBuonoAcquisti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.IDCodiceIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AliquotaIva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.AliquotaIvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AliquotaIva' nella tabella 'TabRegBuonoAcquisti' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.AliquotaIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleCredito() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleCredito' nella tabella 'TabRegBuonoAcquisti' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleCreditoIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleCreditoIvato' nella tabella 'TabRegBuonoAcquisti' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleResiduo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleResiduo' nella tabella 'TabRegBuonoAcquisti' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleResiduoIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleResiduoIvato' nella tabella 'TabRegBuonoAcquisti' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescrizioneNominativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabRegBuonoAcquisti.DescrizioneNominativoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneNominativo' nella tabella 'TabRegBuonoAcquis"& _ 
                            "ti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegBuonoAcquisti.DescrizioneNominativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDAnagraficaNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.IDAnagraficaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDAnagraficaNull()
            Me(Me.tableTabRegBuonoAcquisti.IDAnagraficaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataNull()
            Me(Me.tableTabRegBuonoAcquisti.DataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.BarcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBarcodeNull()
            Me(Me.tableTabRegBuonoAcquisti.BarcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDCodiceIvaNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.IDCodiceIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDCodiceIvaNull()
            Me(Me.tableTabRegBuonoAcquisti.IDCodiceIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAliquotaIvaNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.AliquotaIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAliquotaIvaNull()
            Me(Me.tableTabRegBuonoAcquisti.AliquotaIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotaleCreditoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.TotaleCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotaleCreditoNull()
            Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotaleCreditoIvatoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.TotaleCreditoIvatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotaleCreditoIvatoNull()
            Me(Me.tableTabRegBuonoAcquisti.TotaleCreditoIvatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotaleResiduoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.TotaleResiduoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotaleResiduoNull()
            Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotaleResiduoIvatoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.TotaleResiduoIvatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotaleResiduoIvatoNull()
            Me(Me.tableTabRegBuonoAcquisti.TotaleResiduoIvatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescrizioneNominativoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegBuonoAcquisti.DescrizioneNominativoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescrizioneNominativoNull()
            Me(Me.tableTabRegBuonoAcquisti.DescrizioneNominativoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TabRegFatturaPagamenti_DettaglioRow
        Inherits Global.System.Data.DataRow
        
        Private tableTabRegFatturaPagamenti_Dettaglio As TabRegFatturaPagamenti_DettaglioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTabRegFatturaPagamenti_Dettaglio = CType(Me.Table,TabRegFatturaPagamenti_DettaglioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDRiga() As Integer
            Get
                Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDRigaColumn),Integer)
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDRigaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDocumento' nella tabella 'TabRegFatturaPagamenti_Det"& _ 
                            "taglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Importo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.ImportoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Importo' nella tabella 'TabRegFatturaPagamenti_Dettagli"& _ 
                            "o' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.ImportoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCodiceIva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDCodiceIvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCodiceIva' nella tabella 'TabRegFatturaPagamenti_Dett"& _ 
                            "aglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDCodiceIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AliquotaIva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.AliquotaIvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AliquotaIva' nella tabella 'TabRegFatturaPagamenti_Dett"& _ 
                            "aglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.AliquotaIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'TabRegFatturaPagamenti_Dett"& _ 
                            "aglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleImponibile() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.TotaleImponibileColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleImponibile' nella tabella 'TabRegFatturaPagamenti_"& _ 
                            "Dettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.TotaleImponibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleImposta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.TotaleImpostaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleImposta' nella tabella 'TabRegFatturaPagamenti_Det"& _ 
                            "taglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.TotaleImpostaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipoCOnto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDTipoCOntoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipoCOnto' nella tabella 'TabRegFatturaPagamenti_Dett"& _ 
                            "aglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDTipoCOntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CalcRitAcconto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.CalcRitAccontoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CalcRitAcconto' nella tabella 'TabRegFatturaPagamenti_De"& _ 
                            "ttaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.CalcRitAccontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDocIncluso() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocInclusoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDocIncluso' nella tabella 'TabRegFatturaPagamenti_Det"& _ 
                            "taglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocInclusoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipoDocIncluso() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDTipoDocInclusoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipoDocIncluso' nella tabella 'TabRegFatturaPagamenti_"& _ 
                            "Dettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDTipoDocInclusoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCentroDicosto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDCentroDicostoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCentroDicosto' nella tabella 'TabRegFatturaPagamenti_D"& _ 
                            "ettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDCentroDicostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDDocumentoNull()
            Me(Me.tableTabRegFatturaPagamenti_Dettaglio.IDDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsImportoNull() As Boolean
            Return Me.IsNull(Me.tableTabRegFatturaPagamenti_Dettaglio.ImportoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetImportoNull()
            Me(Me.tableTabRegFatturaPagamenti_Dettaglio.ImportoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
