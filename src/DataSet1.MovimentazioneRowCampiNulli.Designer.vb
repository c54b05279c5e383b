Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MovimentazioneArticoliRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDListino() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDListinoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDListino' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDListinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDocumento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDDocumentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDocumento' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipoDoc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDTipoDocColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipoDoc' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDTipoDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDDettDoc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDDettDocColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDDettDoc' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDDettDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDMagazzino() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDMagazzinoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDMagazzino' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDMagazzinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Magazzino() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.MagazzinoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Magazzino' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.MagazzinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDArtAssemblato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDArtAssemblatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDArtAssemblato' nella tabella 'MovimentazioneArticoli' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDArtAssemblatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDUtente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDUtenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUtente' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDAliqIva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDAliqIvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAliqIva' nella tabella 'MovimentazioneArticoli' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDAliqIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AliqIva() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.AliqIvaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AliqIva' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.AliqIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipoConto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDTipoContoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipoConto' nella tabella 'MovimentazioneArticoli' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDTipoContoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipologiaConto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.TipologiaContoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipologiaConto' nella tabella 'MovimentazioneArticoli' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.TipologiaContoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoMovimento() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.TipoMovimentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoMovimento' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.TipoMovimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SerialeLotto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.SerialeLottoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SerialeLotto' nella tabella 'MovimentazioneArticoli' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.SerialeLottoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Scadenza() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ScadenzaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Scadenza' nella tabella 'MovimentazioneArticoli' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ScadenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTipologiaArticolo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDTipologiaArticoloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipologiaArticolo' nella tabella 'MovimentazioneArticoli"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDTipologiaArticoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataFattFornitore() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.DataFattFornitoreColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFattFornitore' nella tabella 'MovimentazioneArticoli' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.DataFattFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NumFattFornitore() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.NumFattFornitoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumFattFornitore' nella tabella 'MovimentazioneArticoli' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.NumFattFornitoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodProduzione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.CodProduzioneColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodProduzione' nella tabella 'MovimentazioneArticoli' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.CodProduzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDTaglia() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDTagliaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTaglia' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDTagliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Taglia() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.TagliaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Taglia' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.TagliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDColore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IDColoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDColore' nella tabella 'MovimentazioneArticoli' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IDColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Colore() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ColoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colore' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SerialeLottoPadre() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.SerialeLottoPadreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SerialeLottoPadre' nella tabella 'MovimentazioneArticoli' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.SerialeLottoPadreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdFornitoreRiferimento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.IdFornitoreRiferimentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdFornitoreRiferimento' nella tabella 'MovimentazioneArtico"& _ 
                            "li' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.IdFornitoreRiferimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NomeFornitoreRiferimento() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.NomeFornitoreRiferimentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NomeFornitoreRiferimento' nella tabella 'MovimentazioneArti"& _ 
                            "coli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.NomeFornitoreRiferimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataProduzioneLotto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.DataProduzioneLottoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataProduzioneLotto' nella tabella 'MovimentazioneArticoli"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.DataProduzioneLottoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Reso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.ResoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reso' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.ResoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimentazioneArticoli.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'MovimentazioneArticoli' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimentazioneArticoli.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDAziendaNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.IDAziendaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDAziendaNull()
            Me(Me.tableMovimentazioneArticoli.IDAziendaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataOperazioneNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.DataOperazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataOperazioneNull()
            Me(Me.tableMovimentazioneArticoli.DataOperazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDcategorieNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.IDcategorieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDcategorieNull()
            Me(Me.tableMovimentazioneArticoli.IDcategorieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IscategoriaNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.categoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetcategoriaNull()
            Me(Me.tableMovimentazioneArticoli.categoriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDArticoloNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.IDArticoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDArticoloNull()
            Me(Me.tableMovimentazioneArticoli.IDArticoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodiceArticoloNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.CodiceArticoloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodiceArticoloNull()
            Me(Me.tableMovimentazioneArticoli.CodiceArticoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableMovimentazioneArticoli.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDAnagraficaNull() As Boolean
            Return Me.IsNull(Me.tableMovimentazioneArticoli.IDAnagraficaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDAnagraficaNull()
            Me(Me.tableMovimentazioneArticoli.IDAnagraficaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
