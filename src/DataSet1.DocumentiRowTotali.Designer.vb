Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabDocumentiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Porto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.PortoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Porto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.PortoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vettore() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.VettoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vettore' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.VettoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColliAspetto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ColliAspettoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColliAspetto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ColliAspettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColliNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ColliNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColliNum' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ColliNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ScontoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ScontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleImponibile() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleImponibileColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleImponibile' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleImponibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleIVA' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleIvato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleIvatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleIvato' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleIvatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NettoAPagare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NettoAPagareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NettoAPagare' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NettoAPagareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.PesoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Peso' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.PesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NoteGeneriche() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NoteGenericheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteGeneriche' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NoteGenericheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataTrasporto() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.DataTrasportoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataTrasporto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.DataTrasportoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OraTrasporto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.OraTrasportoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OraTrasporto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.OraTrasportoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDModPagamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDModPagamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDModPagamento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDModPagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDUtente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDUtenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUtente' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAgente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDAgenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAgente' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDAgenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDSpesaDoc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDSpesaDocColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDSpesaDoc' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDSpesaDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescrizioneSpesa() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.DescrizioneSpesaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneSpesa' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.DescrizioneSpesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AliqIVASpesa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.AliqIVASpesaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AliqIVASpesa' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.AliqIVASpesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrezzoSpesa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.PrezzoSpesaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PrezzoSpesa' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.PrezzoSpesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NotePieDiPagina() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.NotePieDiPaginaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NotePieDiPagina' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.NotePieDiPaginaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleCosto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleCostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleCosto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleRicavo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleRicavoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleRicavo' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleRicavoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property percRitAcconto() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.percRitAccontoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'percRitAcconto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.percRitAccontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property percSuImponRitAcc() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.percSuImponRitAccColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'percSuImponRitAcc' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.percSuImponRitAccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RitAcconto() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.RitAccontoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RitAcconto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.RitAccontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Contante() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.ContanteColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Contante' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.ContanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Resto() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.RestoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Resto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.RestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleSaldato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleSaldatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleSaldato' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleSaldatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleSaldoResiduo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.TotaleSaldoResiduoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleSaldoResiduo' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.TotaleSaldoResiduoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Esportato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.EsportatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Esportato' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.EsportatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Acconto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.AccontoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acconto' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.AccontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pagato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.PagatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagato' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.PagatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescrizioneDoc() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.DescrizioneDocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneDoc' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.DescrizioneDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StatoDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.StatoDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StatoDocumento' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.StatoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDocGenerato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTabDocumenti.IDDocGeneratoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDocGenerato' nella tabella 'TabDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabDocumenti.IDDocGeneratoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
