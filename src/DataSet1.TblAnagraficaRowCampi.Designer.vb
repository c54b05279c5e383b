Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TblAnagraficaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBanca() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDBancaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDBanca' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDBancaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Banca() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.BancaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Banca' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.BancaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ABI() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.ABIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ABI' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.ABIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CAB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CABColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CAB' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CCNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CCNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CCNum' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CCNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CIN' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IBAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IBANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IBAN' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IBANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDModPagamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDModPagamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDModPagamento' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDModPagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAgenteAssociato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDAgenteAssociatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAgenteAssociato' nella tabella 'TblAnagrafica' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDAgenteAssociatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provvigione() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.ProvvigioneColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provvigione' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.ProvvigioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Affidabilita() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.AffidabilitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Affidabilita' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.AffidabilitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditoIniziale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CreditoInizialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CreditoIniziale' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CreditoInizialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleFatturato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.TotaleFatturatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleFatturato' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.TotaleFatturatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalePagato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.TotalePagatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotalePagato' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.TotalePagatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleDaPagare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.TotaleDaPagareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleDaPagare' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.TotaleDaPagareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Garsavia() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.GarsaviaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Garsavia' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.GarsaviaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.NazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nazione' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.NazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.ScontoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.ScontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PasswordWeb() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.PasswordWebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PasswordWeb' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.PasswordWebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.Sconto1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto1' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.Sconto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.Sconto2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto2' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.Sconto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto3() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.Sconto3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto3' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.Sconto3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDestinazionePred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDDestinazionePredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDestinazionePred' nella tabella 'TblAnagrafica' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDDestinazionePredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDSpedizionaAMezzo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDSpedizionaAMezzoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDSpedizionaAMezzo' nella tabella 'TblAnagrafica' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDSpedizionaAMezzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDPorto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDPortoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPorto' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDPortoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDVettore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDVettoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDVettore' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDVettoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property bitCliente() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.bitClienteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bitCliente' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.bitClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property bitFornitore() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.bitFornitoreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bitFornitore' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.bitFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModDataProdLotto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.ModDataProdLottoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ModDataProdLotto' nella tabella 'TblAnagrafica' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.ModDataProdLottoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDcategoriaCliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IDcategoriaClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDcategoriaCliente' nella tabella 'TblAnagrafica' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IDcategoriaClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IvaSospesa() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.IvaSospesaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IvaSospesa' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.IvaSospesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property bitDisabilita() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.bitDisabilitaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'bitDisabilita' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.bitDisabilitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodUfficioPA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CodUfficioPAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodUfficioPA' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CodUfficioPAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodCentroDiCosto() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CodCentroDiCostoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodCentroDiCosto' nella tabella 'TblAnagrafica' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CodCentroDiCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodCategProvv() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblAnagrafica.CodCategProvvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodCategProvv' nella tabella 'TblAnagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblAnagrafica.CodCategProvvColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
