Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANAGRAFICARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Città() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CittàColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Città' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CittàColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provincia() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.ProvinciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provincia' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.ProvinciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.TelefonoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Telefono' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.TelefonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefono2() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.Telefono2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Telefono2' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.Telefono2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cellulare() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CellulareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cellulare' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CellulareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Fax' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Email' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SitoWeb() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.SitoWebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SitoWeb' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.SitoWebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Listino() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.ListinoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Listino' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.ListinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDCodiceIVA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDCodiceIVAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCodiceIVA' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDCodiceIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SelezionataIVA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.SelezionataIVAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SelezionataIVA' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.SelezionataIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescrizioneIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.DescrizioneIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneIVA' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.DescrizioneIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBanca() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDBancaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDBanca' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDBancaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Banca() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.BancaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Banca' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.BancaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ABI() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.ABIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ABI' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.ABIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CAB() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CABColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CAB' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CCNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CCNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CCNum' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CCNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CIN' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IBAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IBANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IBAN' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IBANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDModPagamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDModPagamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDModPagamento' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDModPagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAgenteAssociato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDAgenteAssociatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAgenteAssociato' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDAgenteAssociatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Provvigione() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.ProvvigioneColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Provvigione' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.ProvvigioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Affidabilita() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.AffidabilitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Affidabilita' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.AffidabilitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditoIniziale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.CreditoInizialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CreditoIniziale' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.CreditoInizialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleFatturato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.TotaleFatturatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleFatturato' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.TotaleFatturatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalePagato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.TotalePagatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotalePagato' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.TotalePagatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotaleDaPagare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.TotaleDaPagareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotaleDaPagare' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.TotaleDaPagareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Garsavia() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.GarsaviaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Garsavia' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.GarsaviaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.NazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nazione' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.NazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.ScontoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.ScontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PasswordWeb() As String
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.PasswordWebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PasswordWeb' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.PasswordWebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.Sconto1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto1' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.Sconto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.Sconto2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto2' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.Sconto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sconto3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.Sconto3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sconto3' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.Sconto3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDestinazionePred() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDDestinazionePredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDestinazionePred' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDDestinazionePredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDSpedizionaAMezzo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDSpedizionaAMezzoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDSpedizionaAMezzo' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDSpedizionaAMezzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDPorto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANAGRAFICA.IDPortoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPorto' nella tabella 'ANAGRAFICA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANAGRAFICA.IDPortoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
