Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ANAGRAFICATableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Codice As String, ByVal TipoContatto As Global.System.Nullable(Of Integer), ByVal IDTipologia As Global.System.Nullable(Of Integer), ByVal IDAzienda As Global.System.Nullable(Of Integer), ByVal IDNaturaGiuridica As Global.System.Nullable(Of Integer), ByVal DescrizioneNominativo As String, ByVal RiferimentoPersona As String, ByVal RagSociale As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataDiNascita As String, ByVal ComuneNascita As String, ByVal IDStatoCivile As String, ByVal Piva As String, ByVal CodiceFiscale As String, ByVal Indirizzo As String, ByVal Cap As String, ByVal Città As String, ByVal Provincia As String, ByVal Telefono As String, ByVal Telefono2 As String, ByVal Cellulare As String, ByVal Fax As String, ByVal Email As String, ByVal SitoWeb As String, ByVal Listino As Global.System.Nullable(Of Integer), ByVal IDCodiceIVA As Global.System.Nullable(Of Integer), ByVal SelezionataIVA As Global.System.Nullable(Of Boolean), ByVal DescrizioneIVA As String, ByVal IDBanca As Global.System.Nullable(Of Integer), ByVal Banca As String, ByVal ABI As String, ByVal CAB As String, ByVal CCNum As String, ByVal CIN As String, ByVal IBAN As String, ByVal IDModPagamento As Global.System.Nullable(Of Integer), ByVal IDAgenteAssociato As Global.System.Nullable(Of Integer), ByVal Provvigione As Global.System.Nullable(Of Decimal), ByVal Affidabilita As String, ByVal CreditoIniziale As Global.System.Nullable(Of Decimal), ByVal TotaleFatturato As Global.System.Nullable(Of Decimal), ByVal TotalePagato As Global.System.Nullable(Of Decimal), ByVal TotaleDaPagare As Global.System.Nullable(Of Decimal), ByVal Garsavia As Global.System.Nullable(Of Decimal), ByVal Nazione As String, ByVal Sconto As Global.System.Nullable(Of Decimal), ByVal PasswordWeb As String, ByVal Sconto1 As Global.System.Nullable(Of Decimal), ByVal Sconto2 As Global.System.Nullable(Of Decimal), ByVal Sconto3 As Global.System.Nullable(Of Decimal), ByVal IDDestinazionePred As Global.System.Nullable(Of Integer), ByVal IDSpedizionaAMezzo As Global.System.Nullable(Of Integer), ByVal IDPorto As Global.System.Nullable(Of Integer), ByVal IDVettore As Global.System.Nullable(Of Integer), ByVal bitCliente As Global.System.Nullable(Of Boolean), ByVal bitFornitore As Global.System.Nullable(Of Boolean), ByVal ModDataProdLotto As Global.System.Nullable(Of Integer), ByVal IDcategoriaCliente As Global.System.Nullable(Of Integer), ByVal IvaSospesa As Global.System.Nullable(Of Boolean), ByVal bitDisabilita As Global.System.Nullable(Of Boolean), ByVal CodUfficioPA As String, ByVal Note As String, ByVal CodCentroDiCosto As String, ByVal CodCategProvv As String, ByVal TipoCalcoloProvv As String, ByVal TargaVettore As String, ByVal PEC As String, ByVal bitClientePA As Global.System.Nullable(Of Boolean), ByVal Original_IDAnagrafica As Integer, ByVal Original_Codice As String, ByVal Original_TipoContatto As Global.System.Nullable(Of Integer), ByVal Original_IDTipologia As Global.System.Nullable(Of Integer), ByVal Original_IDAzienda As Global.System.Nullable(Of Integer), ByVal Original_IDNaturaGiuridica As Global.System.Nullable(Of Integer), ByVal Original_DescrizioneNominativo As String, ByVal Original_RiferimentoPersona As String, ByVal Original_RagSociale As String, ByVal Original_Cognome As String, ByVal Original_Nome As String, ByVal Original_DataDiNascita As String, ByVal Original_ComuneNascita As String, ByVal Original_IDStatoCivile As String, ByVal Original_Piva As String, ByVal Original_CodiceFiscale As String, ByVal Original_Indirizzo As String, ByVal Original_Cap As String, ByVal Original_Città As String, ByVal Original_Provincia As String, ByVal Original_Telefono As String, ByVal Original_Telefono2 As String, ByVal Original_Cellulare As String, ByVal Original_Fax As String, ByVal Original_Email As String, ByVal Original_SitoWeb As String, ByVal Original_Listino As Global.System.Nullable(Of Integer), ByVal Original_IDCodiceIVA As Global.System.Nullable(Of Integer), ByVal Original_SelezionataIVA As Global.System.Nullable(Of Boolean), ByVal Original_DescrizioneIVA As String, ByVal Original_IDBanca As Global.System.Nullable(Of Integer), ByVal Original_Banca As String, ByVal Original_ABI As String, ByVal Original_CAB As String, ByVal Original_CCNum As String, ByVal Original_CIN As String, ByVal Original_IBAN As String, ByVal Original_IDModPagamento As Global.System.Nullable(Of Integer), ByVal Original_IDAgenteAssociato As Global.System.Nullable(Of Integer), ByVal Original_Provvigione As Global.System.Nullable(Of Decimal), ByVal Original_Affidabilita As String, ByVal Original_CreditoIniziale As Global.System.Nullable(Of Decimal), ByVal Original_TotaleFatturato As Global.System.Nullable(Of Decimal), ByVal Original_TotalePagato As Global.System.Nullable(Of Decimal), ByVal Original_TotaleDaPagare As Global.System.Nullable(Of Decimal), ByVal Original_Garsavia As Global.System.Nullable(Of Decimal), ByVal Original_Nazione As String, ByVal Original_Sconto As Global.System.Nullable(Of Decimal), ByVal Original_PasswordWeb As String, ByVal Original_Sconto1 As Global.System.Nullable(Of Decimal), ByVal Original_Sconto2 As Global.System.Nullable(Of Decimal), ByVal Original_Sconto3 As Global.System.Nullable(Of Decimal), ByVal Original_IDDestinazionePred As Global.System.Nullable(Of Integer), ByVal Original_IDSpedizionaAMezzo As Global.System.Nullable(Of Integer), ByVal Original_IDPorto As Global.System.Nullable(Of Integer), ByVal Original_IDVettore As Global.System.Nullable(Of Integer), ByVal Original_bitCliente As Global.System.Nullable(Of Boolean), ByVal Original_bitFornitore As Global.System.Nullable(Of Boolean), ByVal Original_ModDataProdLotto As Global.System.Nullable(Of Integer), ByVal Original_IDcategoriaCliente As Global.System.Nullable(Of Integer), ByVal Original_IvaSospesa As Global.System.Nullable(Of Boolean), ByVal Original_bitDisabilita As Global.System.Nullable(Of Boolean), ByVal Original_CodUfficioPA As String, ByVal Original_Note As String, ByVal Original_CodCentroDiCosto As String, ByVal Original_CodCategProvv As String, ByVal Original_TipoCalcoloProvv As String, ByVal Original_TargaVettore As String, ByVal Original_PEC As String, ByVal Original_bitClientePA As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Codice, TipoContatto, IDTipologia, IDAzienda, IDNaturaGiuridica, DescrizioneNominativo, RiferimentoPersona, RagSociale, Cognome, Nome, DataDiNascita, ComuneNascita, IDStatoCivile, Piva, CodiceFiscale, Indirizzo, Cap, Città, Provincia, Telefono, Telefono2, Cellulare, Fax, Email, SitoWeb, Listino, IDCodiceIVA, SelezionataIVA, DescrizioneIVA, IDBanca, Banca, ABI, CAB, CCNum, CIN, IBAN, IDModPagamento, IDAgenteAssociato, Provvigione, Affidabilita, CreditoIniziale, TotaleFatturato, TotalePagato, TotaleDaPagare, Garsavia, Nazione, Sconto, PasswordWeb, Sconto1, Sconto2, Sconto3, IDDestinazionePred, IDSpedizionaAMezzo, IDPorto, IDVettore, bitCliente, bitFornitore, ModDataProdLotto, IDcategoriaCliente, IvaSospesa, bitDisabilita, CodUfficioPA, Note, CodCentroDiCosto, CodCategProvv, TipoCalcoloProvv, TargaVettore, PEC, bitClientePA, Original_IDAnagrafica, Original_Codice, Original_TipoContatto, Original_IDTipologia, Original_IDAzienda, Original_IDNaturaGiuridica, Original_DescrizioneNominativo, Original_RiferimentoPersona, Original_RagSociale, Original_Cognome, Original_Nome, Original_DataDiNascita, Original_ComuneNascita, Original_IDStatoCivile, Original_Piva, Original_CodiceFiscale, Original_Indirizzo, Original_Cap, Original_Città, Original_Provincia, Original_Telefono, Original_Telefono2, Original_Cellulare, Original_Fax, Original_Email, Original_SitoWeb, Original_Listino, Original_IDCodiceIVA, Original_SelezionataIVA, Original_DescrizioneIVA, Original_IDBanca, Original_Banca, Original_ABI, Original_CAB, Original_CCNum, Original_CIN, Original_IBAN, Original_IDModPagamento, Original_IDAgenteAssociato, Original_Provvigione, Original_Affidabilita, Original_CreditoIniziale, Original_TotaleFatturato, Original_TotalePagato, Original_TotaleDaPagare, Original_Garsavia, Original_Nazione, Original_Sconto, Original_PasswordWeb, Original_Sconto1, Original_Sconto2, Original_Sconto3, Original_IDDestinazionePred, Original_IDSpedizionaAMezzo, Original_IDPorto, Original_IDVettore, Original_bitCliente, Original_bitFornitore, Original_ModDataProdLotto, Original_IDcategoriaCliente, Original_IvaSospesa, Original_bitDisabilita, Original_CodUfficioPA, Original_Note, Original_CodCentroDiCosto, Original_CodCategProvv, Original_TipoCalcoloProvv, Original_TargaVettore, Original_PEC, Original_bitClientePA, Original_IDAnagrafica)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class TabRegBuonoAcquistiTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TabRegBuonoAcquisti"
            tableMapping.ColumnMappings.Add("IDBuono", "IDBuono")
            tableMapping.ColumnMappings.Add("IDAnagrafica", "IDAnagrafica")
            tableMapping.ColumnMappings.Add("Data", "Data")
            tableMapping.ColumnMappings.Add("Barcode", "Barcode")
            tableMapping.ColumnMappings.Add("IDCodiceIva", "IDCodiceIva")
            tableMapping.ColumnMappings.Add("AliquotaIva", "AliquotaIva")
            tableMapping.ColumnMappings.Add("TotaleCredito", "TotaleCredito")
            tableMapping.ColumnMappings.Add("TotaleCreditoIvato", "TotaleCreditoIvato")
            tableMapping.ColumnMappings.Add("TotaleResiduo", "TotaleResiduo")
            tableMapping.ColumnMappings.Add("TotaleResiduoIvato", "TotaleResiduoIvato")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[TabRegBuonoAcquisti] ([IDAnagrafica], [Data], [Barcode], [IDCo"& _ 
                "diceIva], [AliquotaIva], [TotaleCredito], [TotaleCreditoIvato], [TotaleResiduo]"& _ 
                ", [TotaleResiduoIvato]) VALUES (@IDAnagrafica, @Data, @Barcode, @IDCodiceIva, @A"& _ 
                "liquotaIva, @TotaleCredito, @TotaleCreditoIvato, @TotaleResiduo, @TotaleResiduoI"& _ 
                "vato)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDAnagrafica", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Data", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Data", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Barcode", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Barcode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDCodiceIva", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IDCodiceIva", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AliquotaIva", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "AliquotaIva", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotaleCredito", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "TotaleCredito", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotaleCreditoIvato", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "TotaleCreditoIvato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotaleResiduo", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "TotaleResiduo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotaleResiduoIvato", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "TotaleResiduoIvato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.GalsaNor.My.MySettings.Default.BelbeRelConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT IDBuono, IDAnagrafica, Data, Barcode, IDCodiceIva, AliquotaIva, TotaleCre"& _ 
                "dito, TotaleCreditoIvato, TotaleResiduo, TotaleResiduoIvato FROM dbo.TabRegBuono"& _ 
                "Acquisti"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.TabRegBuonoAcquistiDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet1.TabRegBuonoAcquistiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.TabRegBuonoAcquistiDataTable = New DataSet1.TabRegBuonoAcquistiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet1.TabRegBuonoAcquistiDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet1) As Integer
            Return Me.Adapter.Update(dataSet, "TabRegBuonoAcquisti")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IDAnagrafica As Global.System.Nullable(Of Integer), ByVal Data As Global.System.Nullable(Of Date), ByVal Barcode As String, ByVal IDCodiceIva As Global.System.Nullable(Of Integer), ByVal AliquotaIva As Global.System.Nullable(Of Decimal), ByVal TotaleCredito As Global.System.Nullable(Of Decimal), ByVal TotaleCreditoIvato As Global.System.Nullable(Of Decimal), ByVal TotaleResiduo As Global.System.Nullable(Of Decimal), ByVal TotaleResiduoIvato As Global.System.Nullable(Of Decimal)) As Integer
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Data.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Data.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Barcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Barcode,String)
            End If
            If (IDCodiceIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(IDCodiceIva.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (AliquotaIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(AliquotaIva.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (TotaleCredito.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(TotaleCredito.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (TotaleCreditoIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(TotaleCreditoIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (TotaleResiduo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(TotaleResiduo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TotaleResiduoIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(TotaleResiduoIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
