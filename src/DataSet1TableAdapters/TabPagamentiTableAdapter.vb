Imports System.Data
Imports System.Data.SqlClient

Namespace DataSet1TableAdapters

    ''' <summary>
    ''' Wraps one SqlDataAdapter and a one-entry command array around the dbo.TabPagamenti table.
    ''' Rows are loaded into DataSet1.TabPagamentiDataTable and changes are written back. Every part
    ''' is built lazily: the first read of Adapter, Connection or CommandCollection creates the
    ''' object it returns, so no setup call is needed before use. Writes go one of two ways. The
    ''' row-state driven Update overloads hand a table or rows to the adapter. The Insert, Update
    ''' and Delete methods take one argument per column, fill the same adapter commands by parameter
    ''' index and run them directly.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class TabPagamentiTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Holds the adapter, its delete, insert and update commands and the table mapping. It
        ''' stays Nothing until the Adapter property first runs InitAdapter. Its SelectCommand is
        ''' not set during that build; Fill and GetData assign it from CommandCollection(0) on every
        ''' call, so the select text lives only in the command array.
        ''' </summary>
        Private WithEvents _adapter As SqlDataAdapter
        ''' <summary>
        ''' Connection shared by every command this component owns. It is created on first read of
        ''' Connection from the application settings, or replaced through the Connection setter,
        ''' which also re-points every command already built. No code here ever disposes it; opening
        ''' and closing happen per operation.
        ''' </summary>
        Private _connection As SqlConnection
        ''' <summary>
        ''' Last transaction given to the Transaction setter. It is kept only so the getter can
        ''' report it. The setter copies it onto each existing command at assignment time, so a
        ''' command created later does not pick it up by itself.
        ''' </summary>
        Private _transaction As SqlTransaction
        ''' <summary>
        ''' Read commands used by Fill and GetData. InitCommandCollection fills it with a single
        ''' SELECT at index 0. The Connection and Transaction setters loop over the whole array, so
        ''' a command added here is kept in step with them automatically.
        ''' </summary>
        Private _commandCollection() As SqlCommand
        ''' <summary>
        ''' When True, Fill empties the target table before loading, so the table ends up holding
        ''' exactly the rows the query returned. When False, loaded rows are merged into the rows
        ''' already there. The constructor starts it at True.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Only the base Component constructor runs and ClearBeforeFill is set. No connection,
        ''' adapter or command is created here, so constructing an instance never reads the settings
        ''' or touches the database.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' Assigned through the property rather than the field; the effect is the same. A new
            ' instance clears tables on Fill unless the caller turns this off afterwards.
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>
        ''' Returns the adapter, building it on first use. InitAdapter reads Me.Connection, so the
        ''' first access also creates the settings connection if none was set. The three write
        ''' commands are bound to whatever connection is current at that moment.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Friend ReadOnly Property Adapter() As SqlDataAdapter
            Get
                ' Because the adapter is built lazily, the first access may come from any member,
                ' including the Connection and Transaction setters. After that, the same instance
                ' and the same command objects are reused for the life of this component, and
                ' parameter values persist on them between calls.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The getter creates a settings-based connection on demand but never opens it. Opening is
        ''' left to the adapter during Fill and Update, or to the open-if-closed logic in the typed
        ''' Insert, Update and Delete methods.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Property Connection() As SqlConnection
            Get
                ' Falls back to the settings connection only while the field is empty. Once a
                ' connection has been assigned, the getter returns that object unchanged, even if
                ' it has been closed or disposed elsewhere.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As SqlConnection)
                ' The field is stored before Me.Adapter is touched. If the adapter does not exist
                ' yet, reading Adapter runs InitAdapter, which reads Me.Connection and so binds
                ' the new commands to this value. In the other order, the commands would first be
                ' built against a settings connection.
                Me._connection = value
                ' Each write command is re-pointed separately, and the null checks let the setter
                ' run even if a command slot on the adapter is empty. Without this loop, the
                ' commands would keep using the connection they were built with.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection here may itself run InitCommandCollection, which
                ' already picks up the new connection from the field. The loop then sets it again,
                ' so every read command ends on value whichever path created it.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i), System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        ''' <summary>
        ''' Enlists the commands in a caller's transaction. SqlClient rejects a command at execution
        ''' if its Transaction was started on a different SqlConnection than the command's own. The
        ''' working order is: assign Connection to the transaction's connection, open it, then
        ''' assign Transaction. The connection must still be open when the typed methods run, so
        ''' their Finally blocks leave it open.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Property Transaction() As SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As SqlTransaction)
                ' Saved before the loops so the getter reports it. Passing Nothing detaches every
                ' command from any transaction, which is how commands go back to running on their
                ' own after a commit or rollback.
                Me._transaction = value
                Dim i As Integer = 0
                ' Only the read commands live in this array. Fill later copies
                ' CommandCollection(0) into the adapter's SelectCommand, so the select runs inside
                ' the transaction without being set here separately.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Reading Me.Adapter builds the adapter if needed. The delete, insert and update
                ' commands therefore exist and receive the transaction even when no write has
                ' happened yet.
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        ''' <summary>
        ''' Array of read commands, built on first read of this property. It is Protected, so
        ''' derived classes can read or change the commands, including the SELECT text, before Fill
        ''' or GetData uses them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As SqlCommand()
            Get
                ' Built once and then shared; every Fill and GetData call hands the same first
                ' element to the adapter. Any parameter or text change made to it persists for
                ' later calls.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Read by Fill only. GetData always loads into a table it has just created, so this flag
        ''' has no effect there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the adapter in four parts: a mapping from the result set name to the TabPagamenti
        ''' table, then delete, insert and update commands whose parameters are tied to row columns
        ''' and row versions. The order of the Add calls fixes the index layout that the typed
        ''' Delete, Insert and Update methods write into. Adding, removing or reordering one Add
        ''' call shifts every later index those methods use.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New SqlDataAdapter()
            ' SqlDataAdapter names the first result set "Table" by default. This mapping redirects
            ' it to the TabPagamenti table of DataSet1, both on Fill and on Update(dataSet,
            ' "TabPagamenti"). Every column maps to a column of the same name, so a renamed or
            ' added database column needs a matching entry here and in the typed table.
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TabPagamenti"
            tableMapping.ColumnMappings.Add("IDPagamento", "IDPagamento")
            tableMapping.ColumnMappings.Add("IDModPagamento", "IDModPagamento")
            tableMapping.ColumnMappings.Add("IDAnagrafica", "IDAnagrafica")
            tableMapping.ColumnMappings.Add("TipoContatto", "TipoContatto")
            tableMapping.ColumnMappings.Add("DescrizionePagamento", "DescrizionePagamento")
            tableMapping.ColumnMappings.Add("DataScadenzaRata", "DataScadenzaRata")
            tableMapping.ColumnMappings.Add("ImportoRata", "ImportoRata")
            tableMapping.ColumnMappings.Add("ImportoSaldato", "ImportoSaldato")
            tableMapping.ColumnMappings.Add("ImportoResiduo", "ImportoResiduo")
            tableMapping.ColumnMappings.Add("DataPagamento", "DataPagamento")
            tableMapping.ColumnMappings.Add("Saldato", "Saldato")
            tableMapping.ColumnMappings.Add("Entrata", "Entrata")
            tableMapping.ColumnMappings.Add("Uscita", "Uscita")
            tableMapping.ColumnMappings.Add("TipoDocumento", "TipoDocumento")
            tableMapping.ColumnMappings.Add("DescrizioneDoc", "DescrizioneDoc")
            tableMapping.ColumnMappings.Add("IDDocumento", "IDDocumento")
            tableMapping.ColumnMappings.Add("NumeroDocumento", "NumeroDocumento")
            tableMapping.ColumnMappings.Add("DataFattura", "DataFattura")
            tableMapping.ColumnMappings.Add("ImportoDocumento", "ImportoDocumento")
            tableMapping.ColumnMappings.Add("RagSociale_Nominativo", "RagSociale_Nominativo")
            tableMapping.ColumnMappings.Add("AccreditoIn", "AccreditoIn")
            tableMapping.ColumnMappings.Add("Bloccato", "Bloccato")
            tableMapping.ColumnMappings.Add("IDTipoConto", "IDTipoConto")
            tableMapping.ColumnMappings.Add("IDBancaNominativo", "IDBancaNominativo")
            tableMapping.ColumnMappings.Add("IDBancaAzienda", "IDBancaAzienda")
            tableMapping.ColumnMappings.Add("DescrBancaAzienda", "DescrBancaAzienda")
            tableMapping.ColumnMappings.Add("DescrbancaNominativo", "DescrbancaNominativo")
            tableMapping.ColumnMappings.Add("IDAzienda", "IDAzienda")
            tableMapping.ColumnMappings.Add("TipoPagamento", "TipoPagamento")
            tableMapping.ColumnMappings.Add("Acconto", "Acconto")
            tableMapping.ColumnMappings.Add("Note", "Note")
            tableMapping.ColumnMappings.Add("AssegnoIncassato", "AssegnoIncassato")
            tableMapping.ColumnMappings.Add("DataVersamentoAssegno", "DataVersamentoAssegno")
            ' The mapping is registered before the commands are built. The commands refer to row
            ' data only through SourceColumn names, which the adapter resolves through this
            ' mapping when it runs.
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete uses optimistic concurrency: it removes the row only if every one of the
            ' 33 columns still holds the value loaded into the DataRow. If another user changed
            ' any column in the meantime, nothing matches and zero rows are affected.
            Me._adapter.DeleteCommand = New System.Data.SqlClient.SqlCommand()
            ' Reading Me.Connection here creates the settings connection if the field is still
            ' empty. When this build is triggered from inside the Connection setter, the field
            ' already holds the caller's new value, so that value is what gets bound.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Each nullable column is tested as ((@IsNull_X = 1 AND X IS NULL) OR (X =
            ' @Original_X)). A plain equality is never true when the original was NULL, because
            ' NULL = NULL is unknown in SQL. Example: original Note NULL gives @IsNull_Note = 1,
            ' and the first branch matches a still-NULL column. Original Note 'abc' gives
            ' @IsNull_Note = 0, so only the equality can match. IDPagamento has no flag because
            ' the key is always present.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[TabPagamenti] WHERE (([IDPagamento] = @Original_IDPagamento) A" & _
                "ND ((@IsNull_IDModPagamento = 1 AND [IDModPagamento] IS NULL) OR ([IDModPagament" & _
                "o] = @Original_IDModPagamento)) AND ((@IsNull_IDAnagrafica = 1 AND [IDAnagrafica" & _
                "] IS NULL) OR ([IDAnagrafica] = @Original_IDAnagrafica)) AND ((@IsNull_TipoContat" & _
                "to = 1 AND [TipoContatto] IS NULL) OR ([TipoContatto] = @Original_TipoContatto))" & _
                " AND ((@IsNull_DescrizionePagamento = 1 AND [DescrizionePagamento] IS NULL) OR (" & _
                "[DescrizionePagamento] = @Original_DescrizionePagamento)) AND ((@IsNull_DataScad" & _
                "enzaRata = 1 AND [DataScadenzaRata] IS NULL) OR ([DataScadenzaRata] = @Original_" & _
                "DataScadenzaRata)) AND ((@IsNull_ImportoRata = 1 AND [ImportoRata] IS NULL) OR (" & _
                "[ImportoRata] = @Original_ImportoRata)) AND ((@IsNull_ImportoSaldato = 1 AND [Im" & _
                "portoSaldato] IS NULL) OR ([ImportoSaldato] = @Original_ImportoSaldato)) AND ((@" & _
                "IsNull_ImportoResiduo = 1 AND [ImportoResiduo] IS NULL) OR ([ImportoResiduo] = @" & _
                "Original_ImportoResiduo)) AND ((@IsNull_DataPagamento = 1 AND [DataPagamento] IS" & _
                " NULL) OR ([DataPagamento] = @Original_DataPagamento)) AND ((@IsNull_Saldato = 1" & _
                " AND [Saldato] IS NULL) OR ([Saldato] = @Original_Saldato)) AND ((@IsNull_Entrata" & _
                " = 1 AND [Entrata] IS NULL) OR ([Entrata] = @Original_Entrata)) AND ((@IsNull_Usc" & _
                "ita = 1 AND [Uscita] IS NULL) OR ([Uscita] = @Original_Uscita)) AND ((@IsNull_Tip" & _
                "oDocumento = 1 AND [TipoDocumento] IS NULL) OR ([TipoDocumento] = @Original_Tipo" & _
                "Documento)) AND ((@IsNull_DescrizioneDoc = 1 AND [DescrizioneDoc] IS NULL) OR ([D" & _
                "escrizioneDoc] = @Original_DescrizioneDoc)) AND ((@IsNull_IDDocumento = 1 AND [I" & _
                "DDocumento] IS NULL) OR ([IDDocumento] = @Original_IDDocumento)) AND ((@IsNull_N" & _
                "umeroDocumento = 1 AND [NumeroDocumento] IS NULL) OR ([NumeroDocumento] = @Origi" & _
                "nal_NumeroDocumento)) AND ((@IsNull_DataFattura = 1 AND [DataFattura] IS NULL) OR" & _
                " ([DataFattura] = @Original_DataFattura)) AND ((@IsNull_ImportoDocumento = 1 AND " & _
                "[ImportoDocumento] IS NULL) OR ([ImportoDocumento] = @Original_ImportoDocumento))" & _
                " AND ((@IsNull_RagSociale_Nominativo = 1 AND [RagSociale_Nominativo] IS NULL) OR" & _
                " ([RagSociale_Nominativo] = @Original_RagSociale_Nominativo)) AND ((@IsNull_Accre" & _
                "ditoIn = 1 AND [AccreditoIn] IS NULL) OR ([AccreditoIn] = @Original_AccreditoIn)" & _
                ") AND ((@IsNull_Bloccato = 1 AND [Bloccato] IS NULL) OR ([Bloccato] = @Original_B" & _
                "loccato)) AND ((@IsNull_IDTipoConto = 1 AND [IDTipoConto] IS NULL) OR ([IDTipoCon" & _
                "to] = @Original_IDTipoConto)) AND ((@IsNull_IDBancaNominativo = 1 AND [IDBancaNo" & _
                "minativo] IS NULL) OR ([IDBancaNominativo] = @Original_IDBancaNominativo)) AND (" & _
                "(@IsNull_IDBancaAzienda = 1 AND [IDBancaAzienda] IS NULL) OR ([IDBancaAzienda] =" & _
                " @Original_IDBancaAzienda)) AND ((@IsNull_DescrBancaAzienda = 1 AND [DescrBancaA" & _
                "zienda] IS NULL) OR ([DescrBancaAzienda] = @Original_DescrBancaAzienda)) AND ((@I" & _
                "sNull_DescrbancaNominativo = 1 AND [DescrbancaNominativo] IS NULL) OR ([Descrbanc" & _
                "aNominativo] = @Original_DescrbancaNominativo)) AND ((@IsNull_IDAzienda = 1 AND " & _
                "[IDAzienda] IS NULL) OR ([IDAzienda] = @Original_IDAzienda)) AND ((@IsNull_TipoPa" & _
                "gamento = 1 AND [TipoPagamento] IS NULL) OR ([TipoPagamento] = @Original_TipoPag" & _
                "amento)) AND ((@IsNull_Acconto = 1 AND [Acconto] IS NULL) OR ([Acconto] = @Origi" & _
                "nal_Acconto)) AND ((@IsNull_Note = 1 AND [Note] IS NULL) OR ([Note] = @Original_N" & _
                "ote)) AND ((@IsNull_AssegnoIncassato = 1 AND [AssegnoIncassato] IS NULL) OR ([Ass" & _
                "egnoIncassato] = @Original_AssegnoIncassato)) AND ((@IsNull_DataVersamentoAssegn" & _
                "o = 1 AND [DataVersamentoAssegno] IS NULL) OR ([DataVersamentoAssegno] = @Origina" & _
                "l_DataVersamentoAssegno)))"
            ' Sent as a text batch with parameters, not as a stored procedure. Values travel as
            ' parameters and never become part of the SQL string.
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            ' Index 0 of the delete parameters. The other 64 come in pairs, flag then value, for
            ' the 32 nullable columns in table order: (1,2) for IDModPagamento through (63,64) for
            ' DataVersamentoAssegno. The typed Delete method writes by exactly these indices.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' SourceColumnNullMapping is True on every IsNull_ parameter. When the adapter runs
            ' this command for a DataRow, it does not copy the column value into the parameter. It
            ' sets 1 if the original value is null and 0 otherwise, and that flag selects the null
            ' branch of the WHERE test.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' Uses the Original row version, so the WHERE clause compares against what was loaded
            ' rather than the edited value. A DataRow marked Deleted keeps only its Original
            ' values, which is what this command reads.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrizionePagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' NVarChar with size 0 lets the sent length follow each value. How the string equality
            ' treats case or accents is decided by the column's collation in the database, not by
            ' this code.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrizionePagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataScadenzaRata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' DateTime parameters carry SQL Server datetime rules. A .NET Date before 1753-01-01
            ' cannot be sent as this type and fails before the statement runs. Originals read back
            ' from the database are always within range.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataScadenzaRata", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoRata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' Money maps to Decimal, and the WHERE equality is exact. Example: a stored 150.0000
            ' matches the Decimal 150 or 150.00, but not 150.01.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoRata", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoSaldato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoSaldato", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoResiduo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoResiduo", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' DataPagamento is compared like every other column, so even a row whose only change
            ' elsewhere was a payment date will block a delete prepared from stale data.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataPagamento", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Saldato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            ' Bit maps to Boolean. The IsNull_ flags stay Int even for Bit columns, because they
            ' carry 0 or 1 for the WHERE test rather than the column value.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Saldato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Entrata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Entrata", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Uscita", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Uscita", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrizioneDoc", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrizioneDoc", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' NumeroDocumento is compared as text (NVarChar), not as a number. Two references that
            ' differ only in formatting, such as leading zeros, are unequal.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_NumeroDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NumeroDocumento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataFattura", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataFattura", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoDocumento", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_RagSociale_Nominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RagSociale_Nominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_AccreditoIn", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_AccreditoIn", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Bloccato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Bloccato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrBancaAzienda", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrbancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrbancaNominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoPagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Acconto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Acconto", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Note", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Note", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_AssegnoIncassato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_AssegnoIncassato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Last delete pair. Together with the key at index 0, this makes 65 parameters,
            ' matching the highest index, 64, that Delete writes.
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataVersamentoAssegno", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataVersamentoAssegno", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' The insert omits IDPagamento: the batch relies on the database to assign it and then
            ' reads it back with SCOPE_IDENTITY().
            Me._adapter.InsertCommand = New System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The INSERT is followed in the same batch by a SELECT of the new row.
            ' SCOPE_IDENTITY() returns the identity created in this scope, so an identity
            ' generated by a trigger elsewhere is not picked up. When the adapter runs this for a
            ' DataRow, the command's default UpdatedRowSource copies the returned row back. The
            ' DataRow then receives the server-assigned IDPagamento and any defaulted values.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[TabPagamenti] ([IDModPagamento], [IDAnagrafica], [TipoContatto" & _
                "], [DescrizionePagamento], [DataScadenzaRata], [ImportoRata], [ImportoSaldato], " & _
                "[ImportoResiduo], [DataPagamento], [Saldato], [Entrata], [Uscita], [TipoDocument" & _
                "o], [DescrizioneDoc], [IDDocumento], [NumeroDocumento], [DataFattura], [Importo" & _
                "Documento], [RagSociale_Nominativo], [AccreditoIn], [Bloccato], [IDTipoConto], [" & _
                "IDBancaNominativo], [IDBancaAzienda], [DescrBancaAzienda], [DescrbancaNominativo" & _
                "], [IDAzienda], [TipoPagamento], [Acconto], [Note], [AssegnoIncassato], [DataVer" & _
                "samentoAssegno]) VALUES (@IDModPagamento, @IDAnagrafica, @TipoContatto, @Descriz" & _
                "ionePagamento, @DataScadenzaRata, @ImportoRata, @ImportoSaldato, @ImportoResiduo," & _
                " @DataPagamento, @Saldato, @Entrata, @Uscita, @TipoDocumento, @DescrizioneDoc, @" & _
                "IDDocumento, @NumeroDocumento, @DataFattura, @ImportoDocumento, @RagSociale_Nomi" & _
                "nativo, @AccreditoIn, @Bloccato, @IDTipoConto, @IDBancaNominativo, @IDBancaAzien" & _
                "da, @DescrBancaAzienda, @DescrbancaNominativo, @IDAzienda, @TipoPagamento, @Acco" & _
                "nto, @Note, @AssegnoIncassato, @DataVersamentoAssegno);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT IDPagam" & _
                "ento, IDModPagamento, IDAnagrafica, TipoContatto, DescrizionePagamento, DataScad" & _
                "enzaRata, ImportoRata, ImportoSaldato, ImportoResiduo, DataPagamento, Saldato, E" & _
                "ntrata, Uscita, TipoDocumento, DescrizioneDoc, IDDocumento, NumeroDocumento, Dat" & _
                "aFattura, ImportoDocumento, RagSociale_Nominativo, AccreditoIn, Bloccato, IDTipo" & _
                "Conto, IDBancaNominativo, IDBancaAzienda, DescrBancaAzienda, DescrbancaNominativ" & _
                "o, IDAzienda, TipoPagamento, Acconto, Note, AssegnoIncassato, DataVersamentoAsse" & _
                "gno FROM TabPagamenti WHERE (IDPagamento = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            ' Insert parameters 0 to 31 follow column order, IDModPagamento through
            ' DataVersamentoAssegno. They use the Current row version, which is the only version a
            ' newly added DataRow has. The typed Insert method writes to these same indices.
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrizionePagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataScadenzaRata", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoRata", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoSaldato", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoResiduo", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataPagamento", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Saldato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Entrata", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Uscita", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrizioneDoc", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NumeroDocumento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataFattura", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoDocumento", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RagSociale_Nominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AccreditoIn", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Bloccato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrBancaAzienda", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrbancaNominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoPagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Acconto", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Note", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AssegnoIncassato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataVersamentoAssegno", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' The update writes all 32 non-key columns, not only the changed ones. It is guarded
            ' by the same optimistic check as the delete and then reads the row back.
            Me._adapter.UpdateCommand = New System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' SET covers every column except IDPagamento, so the key never changes. The WHERE
            ' clause repeats the delete's flag-and-value tests against the Original version. If
            ' nothing matches, the trailing SELECT by @IDPagamento still runs, but the affected
            ' count is 0. On the adapter route, that 0 becomes a DBConcurrencyException.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[TabPagamenti] SET [IDModPagamento] = @IDModPagamento, [IDAnagrafica" & _
                "] = @IDAnagrafica, [TipoContatto] = @TipoContatto, [DescrizionePagamento] = @Des" & _
                "crizionePagamento, [DataScadenzaRata] = @DataScadenzaRata, [ImportoRata] = @Impo" & _
                "rtoRata, [ImportoSaldato] = @ImportoSaldato, [ImportoResiduo] = @ImportoResiduo," & _
                " [DataPagamento] = @DataPagamento, [Saldato] = @Saldato, [Entrata] = @Entrata, [" & _
                "Uscita] = @Uscita, [TipoDocumento] = @TipoDocumento, [DescrizioneDoc] = @Descrizi" & _
                "oneDoc, [IDDocumento] = @IDDocumento, [NumeroDocumento] = @NumeroDocumento, [Dat" & _
                "aFattura] = @DataFattura, [ImportoDocumento] = @ImportoDocumento, [RagSociale_Nom" & _
                "inativo] = @RagSociale_Nominativo, [AccreditoIn] = @AccreditoIn, [Bloccato] = @B" & _
                "loccato, [IDTipoConto] = @IDTipoConto, [IDBancaNominativo] = @IDBancaNominativo, " & _
                "[IDBancaAzienda] = @IDBancaAzienda, [DescrBancaAzienda] = @DescrBancaAzienda, [De" & _
                "scrbancaNominativo] = @DescrbancaNominativo, [IDAzienda] = @IDAzienda, [TipoPagam" & _
                "ento] = @TipoPagamento, [Acconto] = @Acconto, [Note] = @Note, [AssegnoIncassato]" & _
                " = @AssegnoIncassato, [DataVersamentoAssegno] = @DataVersamentoAssegno WHERE (([I" & _
                "DPagamento] = @Original_IDPagamento) AND ((@IsNull_IDModPagamento = 1 AND [IDMod" & _
                "Pagamento] IS NULL) OR ([IDModPagamento] = @Original_IDModPagamento)) AND ((@IsN" & _
                "ull_IDAnagrafica = 1 AND [IDAnagrafica] IS NULL) OR ([IDAnagrafica] = @Original_" & _
                "IDAnagrafica)) AND ((@IsNull_TipoContatto = 1 AND [TipoContatto] IS NULL) OR ([T" & _
                "ipoContatto] = @Original_TipoContatto)) AND ((@IsNull_DescrizionePagamento = 1 AN" & _
                "D [DescrizionePagamento] IS NULL) OR ([DescrizionePagamento] = @Original_Descrizi" & _
                "onePagamento)) AND ((@IsNull_DataScadenzaRata = 1 AND [DataScadenzaRata] IS NULL)" & _
                " OR ([DataScadenzaRata] = @Original_DataScadenzaRata)) AND ((@IsNull_ImportoRata " & _
                "= 1 AND [ImportoRata] IS NULL) OR ([ImportoRata] = @Original_ImportoRata)) AND ((" & _
                "@IsNull_ImportoSaldato = 1 AND [ImportoSaldato] IS NULL) OR ([ImportoSaldato] = @" & _
                "Original_ImportoSaldato)) AND ((@IsNull_ImportoResiduo = 1 AND [ImportoResiduo] I" & _
                "S NULL) OR ([ImportoResiduo] = @Original_ImportoResiduo)) AND ((@IsNull_DataPagam" & _
                "ento = 1 AND [DataPagamento] IS NULL) OR ([DataPagamento] = @Original_DataPagamen" & _
                "to)) AND ((@IsNull_Saldato = 1 AND [Saldato] IS NULL) OR ([Saldato] = @Original_S" & _
                "aldato)) AND ((@IsNull_Entrata = 1 AND [Entrata] IS NULL) OR ([Entrata] = @Origin" & _
                "al_Entrata)) AND ((@IsNull_Uscita = 1 AND [Uscita] IS NULL) OR ([Uscita] = @Origi" & _
                "nal_Uscita)) AND ((@IsNull_TipoDocumento = 1 AND [TipoDocumento] IS NULL) OR ([Ti" & _
                "poDocumento] = @Original_TipoDocumento)) AND ((@IsNull_DescrizioneDoc = 1 AND [De" & _
                "scrizioneDoc] IS NULL) OR ([DescrizioneDoc] = @Original_DescrizioneDoc)) AND ((@I" & _
                "sNull_IDDocumento = 1 AND [IDDocumento] IS NULL) OR ([IDDocumento] = @Original_ID" & _
                "Documento)) AND ((@IsNull_NumeroDocumento = 1 AND [NumeroDocumento] IS NULL) OR ([" & _
                "NumeroDocumento] = @Original_NumeroDocumento)) AND ((@IsNull_DataFattura = 1 AND " & _
                "[DataFattura] IS NULL) OR ([DataFattura] = @Original_DataFattura)) AND ((@IsNull_" & _
                "ImportoDocumento = 1 AND [ImportoDocumento] IS NULL) OR ([ImportoDocumento] = @Or" & _
                "iginal_ImportoDocumento)) AND ((@IsNull_RagSociale_Nominativo = 1 AND [RagSociale" & _
                "_Nominativo] IS NULL) OR ([RagSociale_Nominativo] = @Original_RagSociale_Nominati" & _
                "vo)) AND ((@IsNull_AccreditoIn = 1 AND [AccreditoIn] IS NULL) OR ([AccreditoIn] =" & _
                " @Original_AccreditoIn)) AND ((@IsNull_Bloccato = 1 AND [Bloccato] IS NULL) OR ([" & _
                "Bloccato] = @Original_Bloccato)) AND ((@IsNull_IDTipoConto = 1 AND [IDTipoConto] " & _
                "IS NULL) OR ([IDTipoConto] = @Original_IDTipoConto)) AND ((@IsNull_IDBancaNominat" & _
                "ivo = 1 AND [IDBancaNominativo] IS NULL) OR ([IDBancaNominativo] = @Original_IDBa" & _
                "ncaNominativo)) AND ((@IsNull_IDBancaAzienda = 1 AND [IDBancaAzienda] IS NULL) OR" & _
                " ([IDBancaAzienda] = @Original_IDBancaAzienda)) AND ((@IsNull_DescrBancaAzienda =" & _
                " 1 AND [DescrBancaAzienda] IS NULL) OR ([DescrBancaAzienda] = @Original_DescrBanc" & _
                "aAzienda)) AND ((@IsNull_DescrbancaNominativo = 1 AND [DescrbancaNominativo] IS N" & _
                "ULL) OR ([DescrbancaNominativo] = @Original_DescrbancaNominativo)) AND ((@IsNull_" & _
                "IDAzienda = 1 AND [IDAzienda] IS NULL) OR ([IDAzienda] = @Original_IDAzienda)) AN" & _
                "D ((@IsNull_TipoPagamento = 1 AND [TipoPagamento] IS NULL) OR ([TipoPagamento] =" & _
                " @Original_TipoPagamento)) AND ((@IsNull_Acconto = 1 AND [Acconto] IS NULL) OR (" & _
                "[Acconto] = @Original_Acconto)) AND ((@IsNull_Note = 1 AND [Note] IS NULL) OR ([N" & _
                "ote] = @Original_Note)) AND ((@IsNull_AssegnoIncassato = 1 AND [AssegnoIncassato]" & _
                " IS NULL) OR ([AssegnoIncassato] = @Original_AssegnoIncassato)) AND ((@IsNull_Dat" & _
                "aVersamentoAssegno = 1 AND [DataVersamentoAssegno] IS NULL) OR ([DataVersamentoAs" & _
                "segno] = @Original_DataVersamentoAssegno)));" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT IDPagamento, IDModP" & _
                "agamento, IDAnagrafica, TipoContatto, DescrizionePagamento, DataScadenzaRata, Imp" & _
                "ortoRata, ImportoSaldato, ImportoResiduo, DataPagamento, Saldato, Entrata, Uscita" & _
                ", TipoDocumento, DescrizioneDoc, IDDocumento, NumeroDocumento, DataFattura, Impor" & _
                "toDocumento, RagSociale_Nominativo, AccreditoIn, Bloccato, IDTipoConto, IDBancaNo" & _
                "minativo, IDBancaAzienda, DescrBancaAzienda, DescrbancaNominativo, IDAzienda, Tip" & _
                "oPagamento, Acconto, Note, AssegnoIncassato, DataVersamentoAssegno FROM TabPagame" & _
                "nti WHERE (IDPagamento = @IDPagamento)"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            ' Indices 0 to 31 take the new values from the Current version, in the same order as
            ' the insert. The typed Update method therefore fills them exactly the way Insert
            ' fills its own.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrizionePagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataScadenzaRata", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoRata", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoSaldato", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoResiduo", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataPagamento", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Saldato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Entrata", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Uscita", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrizioneDoc", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NumeroDocumento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataFattura", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ImportoDocumento", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RagSociale_Nominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AccreditoIn", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Bloccato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrBancaAzienda", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DescrbancaNominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TipoPagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Acconto", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Note", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AssegnoIncassato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DataVersamentoAssegno", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            ' Index 32 is the original key. Pairs 33/34 to 95/96 repeat the delete layout shifted
            ' by 32, so delete index n becomes update index n + 32. Example: IsNull_Note is 59 in
            ' the delete and 91 here.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' As in the delete, each flag has SourceColumnNullMapping set and reads the Original
            ' version. On the adapter route, the flag is computed from whether the loaded value
            ' was null, not from the edit.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDModPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDModPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDAnagrafica", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAnagrafica", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoContatto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoContatto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrizionePagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrizionePagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizionePagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataScadenzaRata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataScadenzaRata", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataScadenzaRata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoRata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoRata", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoRata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoSaldato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoSaldato", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoSaldato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoResiduo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoResiduo", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoResiduo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataPagamento", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Saldato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Saldato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Saldato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Entrata", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Entrata", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Entrata", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Uscita", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Uscita", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Uscita", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrizioneDoc", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrizioneDoc", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrizioneDoc", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_NumeroDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NumeroDocumento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "NumeroDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataFattura", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataFattura", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataFattura", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_ImportoDocumento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ImportoDocumento", System.Data.SqlDbType.Money, 0, System.Data.ParameterDirection.Input, 0, 0, "ImportoDocumento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_RagSociale_Nominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RagSociale_Nominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "RagSociale_Nominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_AccreditoIn", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_AccreditoIn", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "AccreditoIn", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Bloccato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Bloccato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Bloccato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDTipoConto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDTipoConto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDBancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaNominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDBancaAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrBancaAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrBancaAzienda", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrBancaAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DescrbancaNominativo", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DescrbancaNominativo", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "DescrbancaNominativo", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDAzienda", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "IDAzienda", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_TipoPagamento", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TipoPagamento", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "TipoPagamento", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Acconto", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Acconto", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "Acconto", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_Note", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Note", System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, 0, 0, "Note", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_AssegnoIncassato", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_AssegnoIncassato", System.Data.SqlDbType.Bit, 0, System.Data.ParameterDirection.Input, 0, 0, "AssegnoIncassato", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IsNull_DataVersamentoAssegno", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DataVersamentoAssegno", System.Data.SqlDbType.DateTime, 0, System.Data.ParameterDirection.Input, 0, 0, "DataVersamentoAssegno", System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Index 97 feeds only the trailing SELECT, using the Current key. The key is not in
            ' the SET list, so the Current and Original keys of a normally edited row are the
            ' same. The size of 4 is the byte length of an int.
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPagamento", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "IDPagamento", System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Only creates the connection object and assigns its connection string from the
        ''' application settings. Nothing is opened here, so a bad string surfaces on the first
        ''' Open, during Fill or a write, not at construction.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New System.Data.SqlClient.SqlConnection()
            ' The value comes from My.MySettings, so the database used is decided by the
            ' application's configuration at run time. Replacing it for one instance means
            ' assigning the Connection property instead.
            Me._connection.ConnectionString = Global.GalsaNor.My.MySettings.Default.BelbeRelConnectionString
        End Sub

        ''' <summary>
        ''' Builds the read commands. It runs once, on the first read of CommandCollection, and
        ''' binds each command to the current connection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitCommandCollection()
            ' VB array bounds are upper bounds, so (0) creates an array of length 1 whose only
            ' slot is index 0.
            Me._commandCollection = New System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Selects all 33 columns with no WHERE or ORDER BY. Fill and GetData therefore always
            ' load the whole table, in whatever order the server returns. The column list must
            ' stay in step with the table mapping and with the typed table's columns.
            Me._commandCollection(0).CommandText = "SELECT IDPagamento, IDModPagamento, IDAnagrafica, TipoContatto, DescrizionePagame" & _
                "nto, DataScadenzaRata, ImportoRata, ImportoSaldato, ImportoResiduo, DataPagament" & _
                "o, Saldato, Entrata, Uscita, TipoDocumento, DescrizioneDoc, IDDocumento, NumeroD" & _
                "ocumento, DataFattura, ImportoDocumento, RagSociale_Nominativo, AccreditoIn, Blo" & _
                "ccato, IDTipoConto, IDBancaNominativo, IDBancaAzienda, DescrBancaAzienda, Descrb" & _
                "ancaNominativo, IDAzienda, TipoPagamento, Acconto, Note, AssegnoIncassato, DataVe" & _
                "rsamentoAssegno FROM dbo.TabPagamenti"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads the whole TabPagamenti table into the given typed table and returns the number of
        ''' rows the adapter added or refreshed. Passing Nothing fails at dataTable.Clear() with a
        ''' NullReferenceException while ClearBeforeFill is True.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.TabPagamentiDataTable) As Integer
            ' SelectCommand is reassigned on every call, so any change made to
            ' CommandCollection(0), including its connection or transaction, takes effect on the
            ' next Fill.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing drops every row, including unsaved edits. With ClearBeforeFill False, rows
            ' whose primary key is already in the table are refreshed by key instead of
            ' duplicated, provided the table defines a primary key.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' SqlDataAdapter.Fill opens the connection if it is closed and closes it again
            ' afterwards, but leaves an open connection open. This call works both inside and
            ' outside a caller's transaction.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Returns a new, fully loaded table. Unlike Fill, it never touches an existing table, so
        ''' ClearBeforeFill has no effect. The row count from Adapter.Fill is discarded; an empty
        ''' result just gives an empty table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As DataSet1.TabPagamentiDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A fresh typed table per call means each caller gets its own copy. Edits to it are
            ' saved only if that same table is later passed to Update.
            Dim dataTable As DataSet1.TabPagamentiDataTable = New DataSet1.TabPagamentiDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Sends every added, modified and deleted row of the table, choosing the insert, update or
        ''' delete command by RowState. ContinueUpdateOnError keeps its default, so a zero-row
        ''' optimistic check makes the adapter throw DBConcurrencyException and stop. Rows already
        ''' sent stay written unless a transaction was set and rolled back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet1.TabPagamentiDataTable) As Integer
            ' Returns the number of rows the adapter reports as successfully updated. Rows already
            ' in Unchanged state are skipped and not counted. Successful rows are accepted, so
            ' they no longer appear as changes.
            Return Me.Adapter.Update(dataTable)
        End Function

        ''' <summary>
        ''' Works like the table overload, but finds the rows through the "TabPagamenti" source
        ''' table name. The mapping built in InitAdapter resolves that name to the DataSet table of
        ''' the same name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet1) As Integer
            ' The string must match the mapping's SourceTable or DataSetTable. With another name,
            ' the adapter would not find the TabPagamenti rows through this mapping.
            Return Me.Adapter.Update(dataSet, "TabPagamenti")
        End Function

        ''' <summary>
        ''' Sends a single row. Its column names must be those of the TabPagamenti table so the
        ''' parameters' SourceColumn names resolve. Concurrency and acceptance behave as in the
        ''' table overload.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            ' Wrapping the row in a one-element array reuses the array overload of
            ' SqlDataAdapter.Update.
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function

        ''' <summary>
        ''' Sends only the given rows, which may be a subset of one table, for example the result of
        ''' a DataTable.Select call. Unchanged rows in the array are skipped.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        ''' <summary>
        ''' Deletes one row, given its key and the 32 column values the caller last read. The row is
        ''' removed only if all of them still match. The result is 1 on success and 0 when the row
        ''' was changed or removed in the meantime. Unlike the adapter route, a mismatch returns 0
        ''' instead of throwing, so callers must check the result.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete(ByVal Original_IDPagamento As Integer, ByVal Original_IDModPagamento As System.Nullable(Of Integer), ByVal Original_IDAnagrafica As System.Nullable(Of Integer), ByVal Original_TipoContatto As System.Nullable(Of Integer), ByVal Original_DescrizionePagamento As String, ByVal Original_DataScadenzaRata As System.Nullable(Of Date), ByVal Original_ImportoRata As System.Nullable(Of Decimal), ByVal Original_ImportoSaldato As System.Nullable(Of Decimal), ByVal Original_ImportoResiduo As System.Nullable(Of Decimal), ByVal Original_DataPagamento As System.Nullable(Of Date), ByVal Original_Saldato As System.Nullable(Of Boolean), ByVal Original_Entrata As System.Nullable(Of Boolean), ByVal Original_Uscita As System.Nullable(Of Boolean), ByVal Original_TipoDocumento As System.Nullable(Of Integer), ByVal Original_DescrizioneDoc As String, ByVal Original_IDDocumento As System.Nullable(Of Integer), ByVal Original_NumeroDocumento As String, ByVal Original_DataFattura As System.Nullable(Of Date), ByVal Original_ImportoDocumento As System.Nullable(Of Decimal), ByVal Original_RagSociale_Nominativo As String, ByVal Original_AccreditoIn As String, ByVal Original_Bloccato As System.Nullable(Of Boolean), ByVal Original_IDTipoConto As System.Nullable(Of Integer), ByVal Original_IDBancaNominativo As System.Nullable(Of Integer), ByVal Original_IDBancaAzienda As System.Nullable(Of Integer), ByVal Original_DescrBancaAzienda As String, ByVal Original_DescrbancaNominativo As String, ByVal Original_IDAzienda As System.Nullable(Of Integer), ByVal Original_TipoPagamento As String, ByVal Original_Acconto As System.Nullable(Of Boolean), ByVal Original_Note As String, ByVal Original_AssegnoIncassato As System.Nullable(Of Boolean), ByVal Original_DataVersamentoAssegno As System.Nullable(Of Date)) As Integer
            ' The key has no null flag: its value alone selects the row, and the other 64
            ' parameters only confirm the row is unchanged.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_IDPagamento, Integer)
            ' This pattern repeats for every nullable column. A value sets the flag to 0 and the
            ' value parameter to that value; no value sets the flag to 1 and sends DBNull.
            ' Example: Original_IDModPagamento = 7 gives (0, 7) and matches only a row holding 7.
            ' Nothing gives (1, DBNull) and matches only a row where the column is NULL.
            If (Original_IDModPagamento.HasValue = True) Then
                ' CType(0, Object) boxes the Integer 0 that the Int flag parameter expects. The
                ' flag is always 0 or 1, never DBNull.
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_IDModPagamento.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (Original_IDAnagrafica.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_IDAnagrafica.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (Original_TipoContatto.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_TipoContatto.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = System.DBNull.Value
            End If
            ' Strings use Is Nothing rather than HasValue, with the branches in reverse order; the
            ' result is the same pair. Only Nothing selects the NULL branch. Any other string,
            ' zero-length included, goes through the equality test.
            If (Original_DescrizionePagamento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_DescrizionePagamento, String)
            End If
            ' Dates go through the equality branch, so the original passed here must be the value
            ' read from the database, not a date rebuilt from its parts. A different time-of-day
            ' part makes the match fail.
            If (Original_DataScadenzaRata.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_DataScadenzaRata.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = System.DBNull.Value
            End If
            ' Amounts are compared exactly. Example: a row stored with ImportoRata 150.0000 is
            ' deleted when 150 or 150.00 is passed, but left in place and 0 returned when 150.01
            ' is passed.
            If (Original_ImportoRata.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_ImportoRata.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (Original_ImportoSaldato.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_ImportoSaldato.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (Original_ImportoResiduo.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_ImportoResiduo.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (Original_DataPagamento.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_DataPagamento.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = System.DBNull.Value
            End If
            ' Boolean originals become bit 0 or 1. Nothing means the column must be NULL, which is
            ' a different case from False: a row with Saldato = 0 is not matched by Nothing.
            If (Original_Saldato.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_Saldato.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (Original_Entrata.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_Entrata.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (Original_Uscita.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Uscita.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = System.DBNull.Value
            End If
            If (Original_TipoDocumento.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_TipoDocumento.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = System.DBNull.Value
            End If
            If (Original_DescrizioneDoc Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_DescrizioneDoc, String)
            End If
            If (Original_IDDocumento.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_IDDocumento.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = System.DBNull.Value
            End If
            ' NumeroDocumento is a String parameter here, matching its NVarChar type, so it
            ' follows the Is Nothing pattern rather than HasValue.
            If (Original_NumeroDocumento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_NumeroDocumento, String)
            End If
            If (Original_DataFattura.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_DataFattura.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = System.DBNull.Value
            End If
            If (Original_ImportoDocumento.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_ImportoDocumento.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = System.DBNull.Value
            End If
            If (Original_RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_RagSociale_Nominativo, String)
            End If
            If (Original_AccreditoIn Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_AccreditoIn, String)
            End If
            ' Bloccato follows the same Boolean rule as Saldato: False and Nothing are distinct
            ' originals and match different stored values.
            If (Original_Bloccato.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_Bloccato.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = System.DBNull.Value
            End If
            If (Original_IDTipoConto.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_IDTipoConto.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = System.DBNull.Value
            End If
            If (Original_IDBancaNominativo.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_IDBancaNominativo.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = System.DBNull.Value
            End If
            If (Original_IDBancaAzienda.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_IDBancaAzienda.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = System.DBNull.Value
            End If
            If (Original_DescrBancaAzienda Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_DescrBancaAzienda, String)
            End If
            If (Original_DescrbancaNominativo Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_DescrbancaNominativo, String)
            End If
            ' IDAzienda is compared like any other column. A row moved to another IDAzienda by
            ' someone else is not deleted through stale originals.
            If (Original_IDAzienda.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_IDAzienda.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = System.DBNull.Value
            End If
            If (Original_TipoPagamento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_TipoPagamento, String)
            End If
            If (Original_Acconto.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_Acconto.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = System.DBNull.Value
            End If
            If (Original_Note Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_Note, String)
            End If
            If (Original_AssegnoIncassato.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_AssegnoIncassato.Value, Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = System.DBNull.Value
            End If
            ' Last pair, indices 63 and 64. Every parameter of the shared command is overwritten
            ' on each call, so no value from an earlier Delete carries over.
            If (Original_DataVersamentoAssegno.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_DataVersamentoAssegno.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = System.DBNull.Value
            End If
            ' The state is saved so the Finally block can restore it. A connection that was closed
            ' is opened for this call and closed again. One the caller had already opened, for
            ' example for a transaction, stays open.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the test masks the Open bit instead of
            ' comparing the whole value for equality.
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                ' ExecuteNonQuery returns how many rows the DELETE removed: 1 when the key and all
                ' originals match, 0 otherwise. Without a caller transaction, the delete is
                ' committed at once.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Also runs when ExecuteNonQuery throws, so an exception never leaves open a
                ' connection this method opened itself.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Inserts one row from 32 column values and returns the affected-row count, 1 on success.
        ''' The database supplies IDPagamento. The insert batch's trailing SELECT returns the new
        ''' row, but ExecuteNonQuery discards result rows, so the new key does not reach the caller
        ''' through this method.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal IDModPagamento As System.Nullable(Of Integer), ByVal IDAnagrafica As System.Nullable(Of Integer), ByVal TipoContatto As System.Nullable(Of Integer), ByVal DescrizionePagamento As String, ByVal DataScadenzaRata As System.Nullable(Of Date), ByVal ImportoRata As System.Nullable(Of Decimal), ByVal ImportoSaldato As System.Nullable(Of Decimal), ByVal ImportoResiduo As System.Nullable(Of Decimal), ByVal DataPagamento As System.Nullable(Of Date), ByVal Saldato As System.Nullable(Of Boolean), ByVal Entrata As System.Nullable(Of Boolean), ByVal Uscita As System.Nullable(Of Boolean), ByVal TipoDocumento As System.Nullable(Of Integer), ByVal DescrizioneDoc As String, ByVal IDDocumento As System.Nullable(Of Integer), ByVal NumeroDocumento As String, ByVal DataFattura As System.Nullable(Of Date), ByVal ImportoDocumento As System.Nullable(Of Decimal), ByVal RagSociale_Nominativo As String, ByVal AccreditoIn As String, ByVal Bloccato As System.Nullable(Of Boolean), ByVal IDTipoConto As System.Nullable(Of Integer), ByVal IDBancaNominativo As System.Nullable(Of Integer), ByVal IDBancaAzienda As System.Nullable(Of Integer), ByVal DescrBancaAzienda As String, ByVal DescrbancaNominativo As String, ByVal IDAzienda As System.Nullable(Of Integer), ByVal TipoPagamento As String, ByVal Acconto As System.Nullable(Of Boolean), ByVal Note As String, ByVal AssegnoIncassato As System.Nullable(Of Boolean), ByVal DataVersamentoAssegno As System.Nullable(Of Date)) As Integer
            ' Every argument follows the same rule: HasValue, or a string that is not Nothing,
            ' sends the value; otherwise DBNull.Value is sent and stored as NULL. Whether a column
            ' accepts NULL is decided by the table definition, and a refusal comes back from the
            ' server as a SqlException. Indices 0 to 31 follow the order of the Add calls in
            ' InitAdapter.
            If (IDModPagamento.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDModPagamento.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (IDAnagrafica.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(IDAnagrafica.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (TipoContatto.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(TipoContatto.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            End If
            ' Nothing becomes NULL, while a zero-length string is stored as a value. Readers that
            ' test for NULL will treat the two differently.
            If (DescrizionePagamento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DescrizionePagamento, String)
            End If
            If (DataScadenzaRata.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DataScadenzaRata.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            End If
            ' Each amount is stored as given. No code here checks ImportoRata against
            ' ImportoSaldato and ImportoResiduo, so keeping them consistent is up to the caller.
            If (ImportoRata.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ImportoRata.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (ImportoSaldato.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ImportoSaldato.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (ImportoResiduo.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ImportoResiduo.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (DataPagamento.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(DataPagamento.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = System.DBNull.Value
            End If
            ' Saldato, Entrata and Uscita are stored independently as given. No code here ties
            ' them to each other or to the amounts.
            If (Saldato.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Saldato.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (Entrata.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Entrata.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (Uscita.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Uscita.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = System.DBNull.Value
            End If
            If (TipoDocumento.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(TipoDocumento.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (DescrizioneDoc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(DescrizioneDoc, String)
            End If
            ' IDDocumento, like the other ID columns, is sent as a plain Int. Any link to another
            ' table is enforced, if at all, by the database.
            If (IDDocumento.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(IDDocumento.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (NumeroDocumento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(NumeroDocumento, String)
            End If
            If (DataFattura.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(DataFattura.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (ImportoDocumento.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ImportoDocumento.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = System.DBNull.Value
            End If
            If (RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(RagSociale_Nominativo, String)
            End If
            If (AccreditoIn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(AccreditoIn, String)
            End If
            If (Bloccato.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Bloccato.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (IDTipoConto.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(IDTipoConto.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = System.DBNull.Value
            End If
            If (IDBancaNominativo.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(IDBancaNominativo.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (IDBancaAzienda.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(IDBancaAzienda.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = System.DBNull.Value
            End If
            If (DescrBancaAzienda Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(DescrBancaAzienda, String)
            End If
            If (DescrbancaNominativo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(DescrbancaNominativo, String)
            End If
            If (IDAzienda.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(IDAzienda.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = System.DBNull.Value
            End If
            If (TipoPagamento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(TipoPagamento, String)
            End If
            If (Acconto.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Acconto.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = System.DBNull.Value
            End If
            If (Note Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Note, String)
            End If
            If (AssegnoIncassato.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(AssegnoIncassato.Value, Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = System.DBNull.Value
            End If
            ' Last insert parameter, index 31. All 32 are overwritten on each call, so no value
            ' from an earlier Insert on the same adapter carries over.
            If (DataVersamentoAssegno.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(DataVersamentoAssegno.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = System.DBNull.Value
            End If
            ' Same open-if-closed handling as Delete, with a restore in Finally, here on the
            ' insert command's connection. The Connection setter keeps that connection identical
            ' to the other commands'.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                ' Counts only the INSERT: the SELECT in the same batch adds no affected rows, so
                ' the result is 1 when the row was written.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closes only a connection this call opened. When the caller runs several inserts
                ' inside one open connection or transaction, it stays open between them.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Updates one row, given the 32 new values, the key, the 32 original values, and the key
        ''' again for the read-back SELECT. The row changes only if the originals still match,
        ''' returning 1. Otherwise nothing is written and 0 is returned, without an exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal IDModPagamento As System.Nullable(Of Integer), ByVal IDAnagrafica As System.Nullable(Of Integer), ByVal TipoContatto As System.Nullable(Of Integer), ByVal DescrizionePagamento As String, ByVal DataScadenzaRata As System.Nullable(Of Date), ByVal ImportoRata As System.Nullable(Of Decimal), ByVal ImportoSaldato As System.Nullable(Of Decimal), ByVal ImportoResiduo As System.Nullable(Of Decimal), ByVal DataPagamento As System.Nullable(Of Date), ByVal Saldato As System.Nullable(Of Boolean), ByVal Entrata As System.Nullable(Of Boolean), ByVal Uscita As System.Nullable(Of Boolean), ByVal TipoDocumento As System.Nullable(Of Integer), ByVal DescrizioneDoc As String, ByVal IDDocumento As System.Nullable(Of Integer), ByVal NumeroDocumento As String, ByVal DataFattura As System.Nullable(Of Date), ByVal ImportoDocumento As System.Nullable(Of Decimal), ByVal RagSociale_Nominativo As String, ByVal AccreditoIn As String, ByVal Bloccato As System.Nullable(Of Boolean), ByVal IDTipoConto As System.Nullable(Of Integer), ByVal IDBancaNominativo As System.Nullable(Of Integer), ByVal IDBancaAzienda As System.Nullable(Of Integer), ByVal DescrBancaAzienda As String, ByVal DescrbancaNominativo As String, ByVal IDAzienda As System.Nullable(Of Integer), ByVal TipoPagamento As String, ByVal Acconto As System.Nullable(Of Boolean), ByVal Note As String, ByVal AssegnoIncassato As System.Nullable(Of Boolean), ByVal DataVersamentoAssegno As System.Nullable(Of Date), ByVal Original_IDPagamento As Integer, ByVal Original_IDModPagamento As System.Nullable(Of Integer), ByVal Original_IDAnagrafica As System.Nullable(Of Integer), ByVal Original_TipoContatto As System.Nullable(Of Integer), ByVal Original_DescrizionePagamento As String, ByVal Original_DataScadenzaRata As System.Nullable(Of Date), ByVal Original_ImportoRata As System.Nullable(Of Decimal), ByVal Original_ImportoSaldato As System.Nullable(Of Decimal), ByVal Original_ImportoResiduo As System.Nullable(Of Decimal), ByVal Original_DataPagamento As System.Nullable(Of Date), ByVal Original_Saldato As System.Nullable(Of Boolean), ByVal Original_Entrata As System.Nullable(Of Boolean), ByVal Original_Uscita As System.Nullable(Of Boolean), ByVal Original_TipoDocumento As System.Nullable(Of Integer), ByVal Original_DescrizioneDoc As String, ByVal Original_IDDocumento As System.Nullable(Of Integer), ByVal Original_NumeroDocumento As String, ByVal Original_DataFattura As System.Nullable(Of Date), ByVal Original_ImportoDocumento As System.Nullable(Of Decimal), ByVal Original_RagSociale_Nominativo As String, ByVal Original_AccreditoIn As String, ByVal Original_Bloccato As System.Nullable(Of Boolean), ByVal Original_IDTipoConto As System.Nullable(Of Integer), ByVal Original_IDBancaNominativo As System.Nullable(Of Integer), ByVal Original_IDBancaAzienda As System.Nullable(Of Integer), ByVal Original_DescrBancaAzienda As String, ByVal Original_DescrbancaNominativo As String, ByVal Original_IDAzienda As System.Nullable(Of Integer), ByVal Original_TipoPagamento As String, ByVal Original_Acconto As System.Nullable(Of Boolean), ByVal Original_Note As String, ByVal Original_AssegnoIncassato As System.Nullable(Of Boolean), ByVal Original_DataVersamentoAssegno As System.Nullable(Of Date), ByVal IDPagamento As Integer) As Integer
            ' Indices 0 to 31 take the new values, with the same null handling as Insert. Every
            ' column is overwritten, so passing Nothing writes NULL: a value that should stay must
            ' be passed again.
            If (IDModPagamento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(IDModPagamento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (IDAnagrafica.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(IDAnagrafica.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (TipoContatto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(TipoContatto.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            End If
            ' Nothing writes NULL into DescrizionePagamento. To leave the text as it was, pass the
            ' original string again as the new value.
            If (DescrizionePagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(DescrizionePagamento, String)
            End If
            If (DataScadenzaRata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(DataScadenzaRata.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (ImportoRata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ImportoRata.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (ImportoSaldato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ImportoSaldato.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (ImportoResiduo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ImportoResiduo.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (DataPagamento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(DataPagamento.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (Saldato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Saldato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (Entrata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Entrata.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (Uscita.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Uscita.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = System.DBNull.Value
            End If
            If (TipoDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(TipoDocumento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (DescrizioneDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(DescrizioneDoc, String)
            End If
            If (IDDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(IDDocumento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (NumeroDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(NumeroDocumento, String)
            End If
            If (DataFattura.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(DataFattura.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = System.DBNull.Value
            End If
            ' ImportoDocumento is overwritten with whatever is passed, independently of the
            ' instalment amounts in the same call.
            If (ImportoDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ImportoDocumento.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = System.DBNull.Value
            End If
            If (RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(RagSociale_Nominativo, String)
            End If
            If (AccreditoIn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(AccreditoIn, String)
            End If
            If (Bloccato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Bloccato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (IDTipoConto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(IDTipoConto.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = System.DBNull.Value
            End If
            If (IDBancaNominativo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(IDBancaNominativo.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (IDBancaAzienda.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(IDBancaAzienda.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = System.DBNull.Value
            End If
            If (DescrBancaAzienda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(DescrBancaAzienda, String)
            End If
            If (DescrbancaNominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(DescrbancaNominativo, String)
            End If
            If (IDAzienda.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(IDAzienda.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = System.DBNull.Value
            End If
            If (TipoPagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(TipoPagamento, String)
            End If
            If (Acconto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Acconto.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = System.DBNull.Value
            End If
            If (Note Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Note, String)
            End If
            If (AssegnoIncassato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(AssegnoIncassato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = System.DBNull.Value
            End If
            If (DataVersamentoAssegno.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(DataVersamentoAssegno.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = System.DBNull.Value
            End If
            ' From index 32 on, the originals use the Delete layout shifted by 32: the key at 32,
            ' then flag/value pairs 33/34 through 95/96.
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_IDPagamento, Integer)
            ' Example: a row loaded with IDModPagamento 3 and since changed by another user to 5
            ' fails here. The pair (0, 3) matches neither NULL nor 5, so the UPDATE affects 0 rows
            ' and 0 is returned.
            If (Original_IDModPagamento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_IDModPagamento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = System.DBNull.Value
            End If
            If (Original_IDAnagrafica.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_IDAnagrafica.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = System.DBNull.Value
            End If
            If (Original_TipoContatto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_TipoContatto.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = System.DBNull.Value
            End If
            ' String originals use Is Nothing with the branches reversed, producing the same (1,
            ' DBNull) or (0, value) pair as the HasValue checks.
            If (Original_DescrizionePagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_DescrizionePagamento, String)
            End If
            If (Original_DataScadenzaRata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_DataScadenzaRata.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = System.DBNull.Value
            End If
            If (Original_ImportoRata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_ImportoRata.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = System.DBNull.Value
            End If
            If (Original_ImportoSaldato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_ImportoSaldato.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = System.DBNull.Value
            End If
            If (Original_ImportoResiduo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_ImportoResiduo.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = System.DBNull.Value
            End If
            If (Original_DataPagamento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_DataPagamento.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = System.DBNull.Value
            End If
            ' Original_Saldato is compared like every other column. If another user has marked the
            ' instalment as settled since it was read, the update affects 0 rows and the caller's
            ' values are not written.
            If (Original_Saldato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_Saldato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = System.DBNull.Value
            End If
            If (Original_Entrata.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_Entrata.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = System.DBNull.Value
            End If
            If (Original_Uscita.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_Uscita.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = System.DBNull.Value
            End If
            If (Original_TipoDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_TipoDocumento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = System.DBNull.Value
            End If
            If (Original_DescrizioneDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_DescrizioneDoc, String)
            End If
            If (Original_IDDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_IDDocumento.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = System.DBNull.Value
            End If
            If (Original_NumeroDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_NumeroDocumento, String)
            End If
            If (Original_DataFattura.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_DataFattura.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = System.DBNull.Value
            End If
            If (Original_ImportoDocumento.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_ImportoDocumento.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = System.DBNull.Value
            End If
            ' Original_RagSociale_Nominativo follows the string rule. A name edited elsewhere,
            ' even in a single character, blocks this update.
            If (Original_RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_RagSociale_Nominativo, String)
            End If
            If (Original_AccreditoIn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_AccreditoIn, String)
            End If
            If (Original_Bloccato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_Bloccato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = System.DBNull.Value
            End If
            If (Original_IDTipoConto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_IDTipoConto.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = System.DBNull.Value
            End If
            If (Original_IDBancaNominativo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_IDBancaNominativo.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = System.DBNull.Value
            End If
            If (Original_IDBancaAzienda.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_IDBancaAzienda.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = System.DBNull.Value
            End If
            If (Original_DescrBancaAzienda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_DescrBancaAzienda, String)
            End If
            If (Original_DescrbancaNominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_DescrbancaNominativo, String)
            End If
            If (Original_IDAzienda.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_IDAzienda.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = System.DBNull.Value
            End If
            If (Original_TipoPagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_TipoPagamento, String)
            End If
            If (Original_Acconto.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_Acconto.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = System.DBNull.Value
            End If
            If (Original_Note Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_Note, String)
            End If
            If (Original_AssegnoIncassato.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_AssegnoIncassato.Value, Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = System.DBNull.Value
            End If
            ' Last original pair, indices 95 and 96. Together with the 32 new values, the key at
            ' 32 and index 97, this makes 98 parameters, all of them set on every call.
            If (Original_DataVersamentoAssegno.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_DataVersamentoAssegno.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = System.DBNull.Value
            End If
            ' Index 97 is used only by the trailing SELECT that reads the row back. The shorter
            ' overload below passes Original_IDPagamento here.
            Me.Adapter.UpdateCommand.Parameters(97).Value = CType(IDPagamento, Integer)
            ' Open-if-closed handling as in Delete and Insert: the saved state decides whether
            ' Finally closes the connection again.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                ' Counts the rows the UPDATE changed, 0 or 1, since the WHERE clause includes the
                ' key. The trailing SELECT adds nothing to the count.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Leaves open a connection the caller opened. Several updates can therefore share
                ' one transaction without this method closing the connection under it.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' The same update without a separate key for the read-back. It forwards every argument to
        ''' the full overload and reuses Original_IDPagamento as IDPagamento, which points at the
        ''' same row because the SET list never changes the key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal IDModPagamento As System.Nullable(Of Integer), ByVal IDAnagrafica As System.Nullable(Of Integer), ByVal TipoContatto As System.Nullable(Of Integer), ByVal DescrizionePagamento As String, ByVal DataScadenzaRata As System.Nullable(Of Date), ByVal ImportoRata As System.Nullable(Of Decimal), ByVal ImportoSaldato As System.Nullable(Of Decimal), ByVal ImportoResiduo As System.Nullable(Of Decimal), ByVal DataPagamento As System.Nullable(Of Date), ByVal Saldato As System.Nullable(Of Boolean), ByVal Entrata As System.Nullable(Of Boolean), ByVal Uscita As System.Nullable(Of Boolean), ByVal TipoDocumento As System.Nullable(Of Integer), ByVal DescrizioneDoc As String, ByVal IDDocumento As System.Nullable(Of Integer), ByVal NumeroDocumento As String, ByVal DataFattura As System.Nullable(Of Date), ByVal ImportoDocumento As System.Nullable(Of Decimal), ByVal RagSociale_Nominativo As String, ByVal AccreditoIn As String, ByVal Bloccato As System.Nullable(Of Boolean), ByVal IDTipoConto As System.Nullable(Of Integer), ByVal IDBancaNominativo As System.Nullable(Of Integer), ByVal IDBancaAzienda As System.Nullable(Of Integer), ByVal DescrBancaAzienda As String, ByVal DescrbancaNominativo As String, ByVal IDAzienda As System.Nullable(Of Integer), ByVal TipoPagamento As String, ByVal Acconto As System.Nullable(Of Boolean), ByVal Note As String, ByVal AssegnoIncassato As System.Nullable(Of Boolean), ByVal DataVersamentoAssegno As System.Nullable(Of Date), ByVal Original_IDPagamento As Integer, ByVal Original_IDModPagamento As System.Nullable(Of Integer), ByVal Original_IDAnagrafica As System.Nullable(Of Integer), ByVal Original_TipoContatto As System.Nullable(Of Integer), ByVal Original_DescrizionePagamento As String, ByVal Original_DataScadenzaRata As System.Nullable(Of Date), ByVal Original_ImportoRata As System.Nullable(Of Decimal), ByVal Original_ImportoSaldato As System.Nullable(Of Decimal), ByVal Original_ImportoResiduo As System.Nullable(Of Decimal), ByVal Original_DataPagamento As System.Nullable(Of Date), ByVal Original_Saldato As System.Nullable(Of Boolean), ByVal Original_Entrata As System.Nullable(Of Boolean), ByVal Original_Uscita As System.Nullable(Of Boolean), ByVal Original_TipoDocumento As System.Nullable(Of Integer), ByVal Original_DescrizioneDoc As String, ByVal Original_IDDocumento As System.Nullable(Of Integer), ByVal Original_NumeroDocumento As String, ByVal Original_DataFattura As System.Nullable(Of Date), ByVal Original_ImportoDocumento As System.Nullable(Of Decimal), ByVal Original_RagSociale_Nominativo As String, ByVal Original_AccreditoIn As String, ByVal Original_Bloccato As System.Nullable(Of Boolean), ByVal Original_IDTipoConto As System.Nullable(Of Integer), ByVal Original_IDBancaNominativo As System.Nullable(Of Integer), ByVal Original_IDBancaAzienda As System.Nullable(Of Integer), ByVal Original_DescrBancaAzienda As String, ByVal Original_DescrbancaNominativo As String, ByVal Original_IDAzienda As System.Nullable(Of Integer), ByVal Original_TipoPagamento As String, ByVal Original_Acconto As System.Nullable(Of Boolean), ByVal Original_Note As String, ByVal Original_AssegnoIncassato As System.Nullable(Of Boolean), ByVal Original_DataVersamentoAssegno As System.Nullable(Of Date)) As Integer
            ' Original_IDPagamento is passed twice: once as the WHERE key at index 32 and once as
            ' the SELECT key at index 97.
            Return Me.Update(IDModPagamento, IDAnagrafica, TipoContatto, DescrizionePagamento, DataScadenzaRata, ImportoRata, ImportoSaldato, ImportoResiduo, DataPagamento, Saldato, Entrata, Uscita, TipoDocumento, DescrizioneDoc, IDDocumento, NumeroDocumento, DataFattura, ImportoDocumento, RagSociale_Nominativo, AccreditoIn, Bloccato, IDTipoConto, IDBancaNominativo, IDBancaAzienda, DescrBancaAzienda, DescrbancaNominativo, IDAzienda, TipoPagamento, Acconto, Note, AssegnoIncassato, DataVersamentoAssegno, Original_IDPagamento, Original_IDModPagamento, Original_IDAnagrafica, Original_TipoContatto, Original_DescrizionePagamento, Original_DataScadenzaRata, Original_ImportoRata, Original_ImportoSaldato, Original_ImportoResiduo, Original_DataPagamento, Original_Saldato, Original_Entrata, Original_Uscita, Original_TipoDocumento, Original_DescrizioneDoc, Original_IDDocumento, Original_NumeroDocumento, Original_DataFattura, Original_ImportoDocumento, Original_RagSociale_Nominativo, Original_AccreditoIn, Original_Bloccato, Original_IDTipoConto, Original_IDBancaNominativo, Original_IDBancaAzienda, Original_DescrBancaAzienda, Original_DescrbancaNominativo, Original_IDAzienda, Original_TipoPagamento, Original_Acconto, Original_Note, Original_AssegnoIncassato, Original_DataVersamentoAssegno, Original_IDPagamento)
        End Function

    End Class

End Namespace
