Imports System.Data.SqlClient
Imports System.Management
Imports System.IO

Public Class CL_USB_BACKUP
    ''' <summary>
    ''' Set by USB_Drive_Backup_IsGone to the same value that method returns. It starts False until
    ''' that method runs.
    ''' </summary>
    Dim keyIsGone As Boolean = False
    Dim usbName As String
    Dim usbSelectedPath As String
    ''' <summary>
    ''' Receives CInt of the value assigned to USB_Serv_Backup_Active. CInt(True) is -1 and
    ''' CInt(False) is 0. The getter reads TabUSB_Backup instead of this field.
    ''' </summary>
    Dim servBackupActive As Integer
    Dim connStringBackup As String
    Dim paramFilterBackup As String
    ''' <summary>
    ''' Receives CInt of the value assigned to Usb_Is_Insert. The property getter never reads this
    ''' field back.
    ''' </summary>
    Dim UsbIsInsert As Integer

    ''' <summary>
    ''' Get always re-reads paramFilterBackup from TabUSB_Backup through cl and caches it in the
    ''' field. Any value assigned through Set is therefore replaced at the next read.
    ''' </summary>
    Public Property _paramFilterBackup() As String
    Get
            paramFilterBackup = cl.sqlScalar_str_BelbeRel("SELECT paramFilterBackup FROM TabUSB_Backup")
        Return paramFilterBackup
    End Get
    Set(ByVal value As String)
        paramFilterBackup = value
    End Set
    End Property


    ''' <summary>
    ''' Get re-reads connStringBackup from TabUSB_Backup on every access. Every method below that
    ''' opens a connection calls this getter, so each one looks up the connection string first.
    ''' </summary>
    Public Property USB_ConnStringDb() As String
    Get
            connStringBackup = cl.sqlScalar_str_BelbeRel("SELECT connStringBackup FROM TabUSB_Backup")
            Return connStringBackup
    End Get
    Set(ByVal value As String)
        connStringBackup = value
    End Set
    End Property

        ''' <summary>
        ''' Holds the last result of USB_Drive_Backup_IsGone. Code outside this class may also
        ''' assign it through Set.
        ''' </summary>
        Public Property Key_Is_Gone() As Boolean
        Get
            Return keyIsGone
        End Get
        Set(ByVal value As Boolean)
            keyIsGone = value
        End Set
    End Property


    Public Property USB_Name() As String
        Get
            Return usbName
        End Get
        Set(ByVal value As String)
            usbName = value
        End Set
    End Property

    Public Property USB_Path() As String
        Get
            Return usbSelectedPath
        End Get
        Set(ByVal value As String)
            usbSelectedPath = value
        End Set
    End Property

    ''' <summary>
    ''' A non-zero USB_INSERT_OK reads as True. If the query throws, the getter runs
    ''' AggiornaTabelleBakcupUSB and then ends without a Return, so the property yields False.
    ''' </summary>
    Public Property Usb_Is_Insert() As Boolean
        Get
            Try
                Dim value As Boolean = (cl._sqlScalar_intAllDB("SELECT USB_INSERT_OK FROM TabUSB_Backup") <> 0)
                Return value

            Catch ex As Exception
                AggiornaTabelleBakcupUSB()

            End Try

        End Get
        Set(ByVal value As Boolean)
            ' The value is only stored in the field as -1 or 0. It is not written to
            ' TabUSB_Backup, so the next Get still returns the database value.
            UsbIsInsert = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Usb_Is_Insert, on ServBackupAttivo. Non-zero is True, and an exception
    ''' creates the table if missing, then yields False.
    ''' </summary>
    Public Property USB_Serv_Backup_Active() As Boolean
        Get
            Try
                Dim value As Boolean = (cl._sqlScalar_intAllDB("SELECT ServBackupAttivo FROM TabUSB_Backup") <> 0)
                Return value

            Catch ex As Exception
                AggiornaTabelleBakcupUSB()

            End Try

        End Get
        Set(ByVal value As Boolean)
            servBackupActive = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' Returns True, and sets Key_Is_Gone to True, only when both the backup-service flag and the
    ''' USB-insert flag read through clUSB are set. Because And does not short-circuit, both flags
    ''' are read on every call, so each can trigger its own table check.
    ''' </summary>
    Public Function USB_Drive_Backup_IsGone() As Boolean
        Try
            If clUSB.USB_Serv_Backup_Active And clUSB.Usb_Is_Insert Then

                Key_Is_Gone = True
                Return True
            Else
                Key_Is_Gone = False
                Return False
            End If
        Catch ex As Exception
            ' Any exception first runs AggiornaTabelleBakcupUSB, which acts only when
            ' TabUSB_Backup is missing, then reports False.
            AggiornaTabelleBakcupUSB()
            Key_Is_Gone = False
            Return False
        End Try
    End Function



    ''' <summary>
    ''' True means only that a connection with the stored string could be opened just now. The Using
    ''' block disposes it at once, so later calls open their own connections.
    ''' </summary>
    Public Function VerificaConnessioneDBBackup() As Boolean
        Try
            Using connSql As New SqlConnection(USB_ConnStringDb)
                connSql.Open()
                Return True
            End Using
        Catch ex As SqlException
            ' A failed open is reported only on the console, with a message picked by ex.Number.
            ' The caller sees just False.
            Select Case ex.Number
                Case 0
                    Console.WriteLine("DB Remoto - Errore di connessione")
                Case 18456
                    Console.WriteLine("DB Remoto - Dati di connessione errati")
                Case Else 'numero e descrizione non gestiti esplicitamente
                    Console.WriteLine("DB Remoto - Non disponibile")
            End Select
            Return False
        Catch ex As Exception
            ' Any other exception, such as a connection string the SqlConnection constructor
            ' rejects, also runs AggiornaTabelleBakcupUSB before returning False.
            AggiornaTabelleBakcupUSB()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Does nothing when TabUSB_Backup already exists. A 0 from verificaEsistTabellaInDB is the
    ''' only case that creates the table and may add ARTICOLI.colBACK.
    ''' </summary>
    Public Sub AggiornaTabelleBakcupUSB()
        Dim strsql As String

        If verificaEsistTabellaInDB("TabUSB_Backup") = 0 Then

            ' ID is an identity primary key. ServBackupAttivo and USB_INSERT_OK are the bit
            ' columns the Boolean properties above read and compare with 0. connStringBackup and
            ' paramFilterBackup feed the string properties.
            strsql = "" &
            "CREATE TABLE TabUSB_Backup ( " &
                "[ID] [int] IDENTITY(1,1) NOT NULL, " &
                "[nameDriveUSBBackup] [nvarchar](50) NULL, " &
                "[ServBackupAttivo] bit NULL, " &
                "[connStringBackup] [nvarchar](300) NULL, " &
                "[paramFilterBackup] [nvarchar](100) NULL, " &
                "[USB_PC_LICENSE_INSERT] [nvarchar](200) NULL, " &
                "[USB_INSERT_OK] bit NULL, " &
                " PRIMARY KEY (ID)) "

            Dim ds As New DataSet

            cl._DataSet(strsql, "Information_SCHEMA.tables")

            ' These updates give every row empty strings and the default flags: backup service off
            ' and USB insert on.
            cl._sql_comando("UPDATE TabUSB_Backup SET nameDriveUSBBackup = ''", "")
            cl._sql_comando("UPDATE TabUSB_Backup SET ServBackupAttivo = 'False'", "")
            cl._sql_comando("UPDATE TabUSB_Backup SET connStringBackup  = ''", "")
            cl._sql_comando("UPDATE TabUSB_Backup SET paramFilterBackup  = ''", "")
            cl._sql_comando("UPDATE TabUSB_Backup SET USB_PC_LICENSE_INSERT  = ''", "")
            cl._sql_comando("UPDATE TabUSB_Backup SET USB_INSERT_OK  = 'True'", "")


            ' colBACK is checked and added only inside the missing-table branch. A database that
            ' already has TabUSB_Backup never gets the column from here.
            If verificaEsistColonnaInDB("ARTICOLI", "colBACK") = 0 Then

                CreaColonnaInDB("ARTICOLI", "colBACK", "bit NULL")
                ' Existing articles start with colBACK False. That keeps them out of the colBACK =
                ' 'True' selection in SQL_AggiornaGiacenzaArticolo until the flag is set.
                cl._sql_comando("UPDATE ARTICOLI SET [colBACK] = 'False'", "")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes one stock movement row into MovimentazioneArticoli of the database named by
    ''' USB_ConnStringDb. Totals are computed first, then each argument is bound to a named
    ''' parameter, and any failure during the insert is shown in a message box.
    ''' </summary>
    Public Sub SQL_InserisciMovimentiInMagazzino(ByVal dteDataOperazione As Date, _
                 ByVal intIDCateg As Integer, ByVal strCategoria As String, _
                 ByVal intIDArt As Integer, ByVal strCodArt As String, ByVal strDescr As String, ByVal intIDAnagrafica As Integer, _
                 ByVal ragSoc_Nominativo As String, ByVal qtaCarico As Single, ByVal qtaScarico As Single, ByVal przUnitario As Decimal, ByVal strCausale As String, _
                 ByVal intAnnoDOc As Integer, ByVal percentRic As Single, ByVal intIDListino As Integer, _
                 ByVal intIDDOc As Integer, ByVal intIDTipoDoc As Integer, ByVal intIDDettDoc As Integer, _
                 ByVal intIDMag As Integer, ByVal intID_Utente As Integer, ByVal intIDCodIva As Integer, ByVal Aliq_IVA As Decimal, _
                 ByVal intIDTipoCOnto As Integer, ByVal strTipoMovimento As String, ByVal NumSerialeLotto As String, ByVal _DataScadLotto As Nullable(Of Date), _
                 ByVal IntIDTipologiaArt As Integer, ByVal sconto1 As Single, ByVal sconto2 As Single, ByVal sconto3 As Single, _
                 ByVal valEcoContributo As Decimal, ByVal _DataFattFornitore As Nullable(Of Date), ByVal strNumFattFornitore As String, _
                 ByVal valQtaInArrivo As Single, ByVal strMagazzino As String, _
                 ByVal intIDTipoContatto As Integer, ByVal strTipologiaConto As String, ByVal intIDAArtAssemblato As Integer, ByVal intIDTaglia As Integer, ByVal intIDColore As Integer, ByVal strTaglia As String, ByVal strColore As String, ByVal intIDFornRiferimento As Integer, ByVal NomeFornRiferimento As String, ByVal _DataProdLotto As Nullable(Of Date), ByVal bitReso As Boolean, ByVal strNote As String, ByVal intIDFormato As Integer)

        'modificare SEMPRE anche lo script Sql per coerenza

        Dim dataScadLotto As Object = DbDateOrNull(_DataScadLotto)
        ' The three optional dates go through DbDateOrNull. The results are bound unchanged to
        ' @Scadenza, @DataFattFornitore and @DataProduzioneLotto.
        Dim dataFattFornitore As Object = DbDateOrNull(_DataFattFornitore)
        Dim dataProdLotto As Object = DbDateOrNull(_DataProdLotto)

        ' Both totals stay 0 when strTipoMovimento is neither CARICO nor SCARICO, and those zeros
        ' are still inserted.
        Dim totImporto As Decimal
        Dim imponibileIva As Decimal

        If strTipoMovimento = "CARICO" Then
            ' The quantity is converted to Decimal before multiplying, so the product keeps the
            ' price's cents. For example, 2.50 × 4 loaded gives 10.
            ' The value later bound to @ImportoTotIvato is CalcoloIVA applied to this product.
            totImporto = przUnitario * CDec(qtaCarico)
            imponibileIva = CalcoloIVA(totImporto, intIDCodIva)
            ' A quantity adjustment leaves the article's last supplier unchanged. Every other load
            ' passes article ID, counterpart ID and name to
            ' SQL_AggiornaUltimoFornitoreInTabArticoli.
            If strCausale <> "Rettifica quantità" Then
                SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArt, intIDAnagrafica, ragSoc_Nominativo)
            End If
        ElseIf strTipoMovimento = "SCARICO" Then
            ' An unload multiplies by qtaScarico and ignores qtaCarico. For example, 3.00 × 2
            ' unloaded gives 6. It does not touch the supplier data.
            totImporto = przUnitario * CDec(qtaScarico)
            imponibileIva = CalcoloIVA(totImporto, intIDCodIva)
        End If

        ' Every row written by this method is flagged colBACK True.
        Dim colBack As Boolean
        colBack = True

        'campo colBACK è stato aggiunto per gestire se devo creare il backup in USB su determinate righe
        Dim QueryString As String
        ' Each column has a matching @ placeholder in the same position of the VALUES list. Adding
        ' a column means changing both lists and adding its parameter below.
        QueryString = "INSERT INTO MovimentazioneArticoli " _
         & "(" & _
             "[DataOperazione], [IDcategorie], [categoria], [IDArticolo], [CodiceArticolo], [Descrizione], [IDAnagrafica]," _
         & "[RagSociale_DescNominativo], [Caricato], [Scaricato], [PrezzoUnitario], [IDRegistro], [Causale], [AnnoDocumento], [percRicarico], [IDListino], " _
         & "[IDDocumento], [IDTipoDoc], [IDMagazzino], [IDArtAssemblato], [IDUtente], [IDAliqIva], [AliqIva], [IDAzienda], [TipoContatto], " _
         & "[QtaInArrivo], [PrzUnitarioIvato], [ImportoTotale], [ImportoTotIvato], [EcoContributo], [Sconto1], [Sconto2], [Sconto3], [IDDettDoc], [Magazzino], [IDTipoConto], [TipologiaConto], [TipoMovimento], [SerialeLotto], [Scadenza], [IDTipologiaArticolo], [DataFattFornitore], [NumFattFornitore],[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento],[NomeFornitoreRiferimento],[DataProduzioneLotto], [Reso], [Note],[IDFormato],[colBACK]" & ") VALUES " _
         & "(" & _
             "@DataOperazione, @IDcategorie, @categoria, @IDArticolo, @CodiceArticolo, @Descrizione, @IDAnagrafica, @RagSociale_DescNominativo, @Caricato, @Scaricato, @PrezzoUnitario, @IDRegistro, @Causale, @AnnoDocumento, @percRicarico, @IDListino, " _
         & "@IDDocumento, @IDTipoDoc, @IDMagazzino, @IDArtAssemblato, @IDUtente, @IDAliqIva, @AliqIva, @IDAzienda ,@TipoContatto, " _
         & "@QtaInArrivo, @PrzUnitarioIvato, @ImportoTotale, @ImportoTotIvato, @EcoContributo, @Sconto1, @Sconto2, @Sconto3, @IDDettDoc, @Magazzino, @IDTipoConto, @TipologiaConto, @TipoMovimento, @SerialeLotto, @Scadenza, @IDTipologiaArticolo, @DataFattFornitore, @NumFattFornitore,@IDTaglia,@Taglia,@IDColore,@Colore,@IdFornitoreRiferimento,@NomeFornitoreRiferimento,@DataProduzioneLotto, @Reso, @Note, @IDFormato, @colBACK" & ") " _
         & ""

        Using connection As _
            New SqlConnection(USB_ConnStringDb)
            ' SqlClient binds parameters by name, so the order of the AddWithValue calls below is
            ' free. Still, every placeholder must get exactly one parameter, or the insert fails.
            Dim command As New SqlCommand(QueryString, connection)

            command.Parameters.AddWithValue("@colBACK", colBack)
            command.Parameters.AddWithValue("@DataProduzioneLotto", dataProdLotto)
            command.Parameters.AddWithValue("@IdFornitoreRiferimento", intIDFornRiferimento)
            ' SqlClient treats a parameter whose value is Nothing as not supplied. That is why
            ' null strings are replaced with empty strings here and in the similar branches below.
            If NomeFornRiferimento Is Nothing Then
                command.Parameters.AddWithValue("@NomeFornitoreRiferimento", "")
            Else
                command.Parameters.AddWithValue("@NomeFornitoreRiferimento", NomeFornRiferimento)
            End If

            command.Parameters.AddWithValue("@DataOperazione", dteDataOperazione)
            command.Parameters.AddWithValue("@IDcategorie", intIDCateg)
            If strCategoria Is Nothing Then
                command.Parameters.AddWithValue("@categoria", "")
            Else
                command.Parameters.AddWithValue("@categoria", strCategoria)
            End If
            command.Parameters.AddWithValue("@IDArticolo", intIDArt)
            If strCodArt Is Nothing Then
                command.Parameters.AddWithValue("@CodiceArticolo", "")
            Else
                command.Parameters.AddWithValue("@CodiceArticolo", strCodArt)
            End If
            If strDescr Is Nothing Then
                command.Parameters.AddWithValue("@Descrizione", "")
            Else
                command.Parameters.AddWithValue("@Descrizione", strDescr)
            End If
            command.Parameters.AddWithValue("@IDAnagrafica", intIDAnagrafica)
            If ragSoc_Nominativo Is Nothing Then
                command.Parameters.AddWithValue("@RagSociale_DescNominativo", "")
            Else
                command.Parameters.AddWithValue("@RagSociale_DescNominativo", ragSoc_Nominativo)
            End If
            command.Parameters.AddWithValue("@Caricato", qtaCarico)
            command.Parameters.AddWithValue("@Scaricato", qtaScarico)

            command.Parameters.AddWithValue("@PrezzoUnitario", przUnitario)
            ' IDRegistro is always written as 0, whatever the movement.
            command.Parameters.AddWithValue("@IDRegistro", 0)
            If strCausale Is Nothing Then
                command.Parameters.AddWithValue("@Causale", "")
            Else
                command.Parameters.AddWithValue("@Causale", strCausale)
            End If
            command.Parameters.AddWithValue("@AnnoDocumento", intAnnoDOc)
            command.Parameters.AddWithValue("@percRicarico", percentRic)
            command.Parameters.AddWithValue("@IDListino", intIDListino)
            command.Parameters.AddWithValue("@IDDocumento", intIDDOc)
            command.Parameters.AddWithValue("@IDTipoDoc", intIDTipoDoc)
            command.Parameters.AddWithValue("@IDMagazzino", intIDMag)
            command.Parameters.AddWithValue("@IDArtAssemblato", intIDAArtAssemblato)
            command.Parameters.AddWithValue("@IDUtente", intID_Utente)
            command.Parameters.AddWithValue("@IDAliqIva", intIDCodIva)
            command.Parameters.AddWithValue("@AliqIva", Aliq_IVA)
            ' The company ID comes from the global intIDAziendaCorrente, not from an argument, so
            ' the caller must have set it beforehand.
            command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente) 'GLOBALE
            command.Parameters.AddWithValue("@TipoContatto", intIDTipoContatto)
            command.Parameters.AddWithValue("@QtaInArrivo", valQtaInArrivo)
            ' @PrzUnitarioIvato is CalcoloIVA applied to the net unit price, with the same code
            ' intIDCodIva used for the totals.
            command.Parameters.AddWithValue("@PrzUnitarioIvato", CalcoloIVA(przUnitario, intIDCodIva))
            command.Parameters.AddWithValue("@ImportoTotale", totImporto)
            ' @ImportoTotIvato takes the value computed in the CARICO/SCARICO step, so it is 0 for
            ' any other movement type.
            command.Parameters.AddWithValue("@ImportoTotIvato", imponibileIva)
            command.Parameters.AddWithValue("@EcoContributo", valEcoContributo)
            command.Parameters.AddWithValue("@Sconto1", sconto1)
            command.Parameters.AddWithValue("@Sconto2", sconto2)
            command.Parameters.AddWithValue("@Sconto3", sconto3)
            command.Parameters.AddWithValue("@IDDettDoc", intIDDettDoc)
            If strMagazzino Is Nothing Then
                command.Parameters.AddWithValue("@Magazzino", "")
            Else
                command.Parameters.AddWithValue("@Magazzino", strMagazzino)
            End If
            command.Parameters.AddWithValue("@IDTipoConto", intIDTipoCOnto)
            If strTipologiaConto Is Nothing Then
                command.Parameters.AddWithValue("@TipologiaConto", "") 'servizio
            Else
                command.Parameters.AddWithValue("@TipologiaConto", strTipologiaConto)
            End If
            If strTipoMovimento Is Nothing Then
                command.Parameters.AddWithValue("@TipoMovimento", "")
            Else
                command.Parameters.AddWithValue("@TipoMovimento", strTipoMovimento)
            End If

            ' A lot serial that is Nothing or has Len2 of 0 is stored as NULL, not as an empty
            ' string. Any other value is bound as it is.
            If NumSerialeLotto Is Nothing Then
                command.Parameters.AddWithValue("@SerialeLotto", DBNull.Value)
            Else
                If Len2(NumSerialeLotto) = 0 Then
                    command.Parameters.AddWithValue("@SerialeLotto", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@SerialeLotto", NumSerialeLotto)
                End If
            End If

            command.Parameters.AddWithValue("@Scadenza", dataScadLotto)
            command.Parameters.AddWithValue("@IDTipologiaArticolo", IntIDTipologiaArt)
            ' Unlike most text fields, a missing supplier invoice number becomes NULL instead of
            ' an empty string.
            If strNumFattFornitore Is Nothing Then
                command.Parameters.AddWithValue("@NumFattFornitore", DBNull.Value)
            Else
                command.Parameters.AddWithValue("@NumFattFornitore", strNumFattFornitore)
            End If
            command.Parameters.AddWithValue("@DataFattFornitore", dataFattFornitore)
            command.Parameters.AddWithValue("@IDTaglia", intIDTaglia)
            command.Parameters.AddWithValue("@IDColore", intIDColore)
            If strTaglia Is Nothing Then
                ' The ToString on the returned parameter has no effect on the command.
                command.Parameters.AddWithValue("@Taglia", "").ToString()
            Else
                command.Parameters.AddWithValue("@Taglia", strTaglia).ToString()
            End If
            If strColore Is Nothing Then
                command.Parameters.AddWithValue("@Colore", "").ToString()
            Else
                command.Parameters.AddWithValue("@Colore", strColore).ToString()
            End If
            ' Both branches bind the value of bitReso.
            If bitReso = False Then
                command.Parameters.AddWithValue("@Reso", False)
            Else
                command.Parameters.AddWithValue("@Reso", bitReso)
            End If
            If strNote Is Nothing Then
                command.Parameters.AddWithValue("@Note", "")
            Else
                command.Parameters.AddWithValue("@Note", strNote)
            End If
            command.Parameters.AddWithValue("@IDFormato", intIDFormato)

            ' Any failure, including the open, closes the connection and is shown in a message
            ' box, as the local insert in Modulo_AggQtaDisp does. On success the affected-row
            ' count goes to the console.
            Try
                connection.Open()
                Dim RowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", RowsAffected)
            Catch ex As Exception
                connection.Close()
                MessageBox.Show($"Errore nella Sub SQL_InserisciMovimentiInMagazzino: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Returns every MovimentazioneArticoli row of the backup database except those with
    ''' TipologiaConto 'Rettifica quantità'. The rows come back in a DataSet table named
    ''' MovimentazioneArticoli.
    ''' </summary>
    Public Function SQL_DSMovimentazioneArticoli(strCondizAND As String, strOrdinaPer As String) As DataSet

        'query che seleziona tutti i movimenti storici creati con 'Modifica quantità' su articoli e che li 
        'inserisco nel DB Remoto

        Dim query As New System.Text.StringBuilder

        Dim strsql As String
        ' strCondizAND and strOrdinaPer are appended as raw SQL. The first must be empty or start
        ' with AND, and the second empty or a full ORDER BY clause. WHERE (1=1) keeps the clause
        ' valid either way. Rows with a NULL TipologiaConto are dropped too, since <> against NULL
        ' is not true.
        strsql = "" & _
        "SELECT * " & _
        "FROM MovimentazioneArticoli " & _
        "WHERE (1=1) AND TipologiaConto <> 'Rettifica quantità' " & strCondizAND & " " & strOrdinaPer

        Dim ds As New DataSet
        Using ConnSQL As New SqlConnection(USB_ConnStringDb)
            Dim da As New SqlDataAdapter(strsql, ConnSQL)

            ' There is no Try here, so a failure to open or fill reaches the caller.
            ConnSQL.Open()
            da.Fill(ds, "MovimentazioneArticoli")
            ConnSQL.Close()
        End Using

        Return ds

    End Function


    ''' <summary>
    ''' Sums Scaricato over one article's rows with IDTipoDoc 14 and Reso True. IntIDMagazzino 0
    ''' covers every warehouse, and any other value limits the sum to that warehouse. A NULL sum
    ''' becomes 0 in _sqlScalar_snl, and any error also returns 0.
    ''' </summary>
    Public Function SQL_SommaTotResoAlFornitore(intIDArt As Integer, IntIDMagazzino As Integer) As Single
        Try
            Dim query As New System.Text.StringBuilder
            Dim valore As Single

            If IntIDMagazzino <> 0 Then query.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

            Dim strSql As String
            strSql = "" &
            "SELECT SUM(Scaricato) AS SommaScarico " &
            "FROM MovimentazioneArticoli " &
            "WHERE (IDTipoDoc = '14') AND IDArticolo = '" & intIDArt & "'AND Reso = 'True' " & query.ToString.Substring(0)

            valore = _sqlScalar_snl(strSql)
            Return valore
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Mirror of SQL_SommaTotResoAlFornitore: sums Caricato over rows with IDTipoDoc 16 and Reso
    ''' True, with the same warehouse rule.
    ''' </summary>
    Public Function SQL_SommaTotResoDalCliente(intIDArt As Integer, IntIDMagazzino As Integer) As Single
        Try
            Dim query As New System.Text.StringBuilder
            Dim valore As Single

            If IntIDMagazzino <> 0 Then query.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

            Dim strSql As String
            strSql = "" &
            "SELECT SUM(Caricato) AS SommaCarico " &
            "FROM MovimentazioneArticoli " &
            "WHERE (IDTipoDoc = '16') AND IDArticolo = '" & intIDArt & "'AND Reso = 'True' " & query.ToString.Substring(0)

            valore = _sqlScalar_snl(strSql)
            Return valore
        Catch ex As Exception
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Stock on hand is SUM(Caricato - Scaricato) over the article's rows, optionally limited to
    ''' one warehouse. For example, rows loading 10 and 5 and unloading 8 give 7.
    ''' </summary>
    Public Function SQL_RicavaGiacenzaArticolo(intIDArt As Integer, strIDMagazzino As String) As Single
        Dim query As New System.Text.StringBuilder
        Dim valore As Single
        Dim strSql As String
        Dim IDMag As Integer

        ' strIDMagazzino is compared with the number 0, so VB converts the string to a number. "0"
        ' skips the warehouse filter, and a non-numeric string throws here, before the Try.
        If strIDMagazzino <> 0 Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            query.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        strSql = "" &
        "SELECT SUM(Caricato - Scaricato) AS Giacenza " &
        "FROM  MovimentazioneArticoli " &
        "WHERE (IDArticolo = '" & intIDArt & "') " & query.ToString.Substring(0)

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()
                ' When no row matches, SUM returns DBNull, which becomes 0.
                If myCommand.ExecuteScalar Is DBNull.Value Then
                    valore = 0
                Else
                    valore = Convert.ToSingle(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                ' When SQL_ConsentiMovSottoscorta returns False, zero or negative stock is
                ' reported as 0. For example, a sum of -3 returns 0, while with the setting
                ' allowed it returns -3.
                If (SQL_ConsentiMovSottoscorta() = False) And valore <= 0 Then
                    Return 0
                Else
                    Return valore
                End If

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Return 0
            End Try
        End Using

    End Function


    ''' <summary>
    ''' Average purchase price is total loaded value divided by loaded quantity. For example, loads
    ''' of 10 units for 20 and 5 units for 15 give 35 / 15 ≈ 2.33. Inner errors print and return 0,
    ''' and an error caught by the outer Try leaves the function without a Return, which also yields
    ''' 0.
    ''' </summary>
    Public Function SQL_RicavaPrzMedioAcquisto(strIDArticolo As String, strIDMagazzino As String) As Decimal

        Try

            Dim strQuery As System.Text.StringBuilder
            strQuery = New System.Text.StringBuilder
            Dim strSql As String
            Dim valore As Decimal
            Dim IDMag As Integer
            Dim IDArt As Integer

            ' Nothing or "0" means no warehouse filter. Any other value must parse as an integer.
            If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
                IDMag = Convert.ToInt32(strIDMagazzino)
                strQuery.Append(" AND (IDMagazzino = '" & IDMag & "')")
            End If

            If strIDArticolo <> Nothing Then
                'raggruppora per gruppo
                IDArt = Convert.ToInt32(strIDArticolo)
                strQuery.Append(" AND (IDArticolo = '" & IDArt & "')")
            End If

            'calcola prezzo medio
            strSql = "SELECT SUM(ImportoTotale) / SUM(Caricato) AS przAcqMedio FROM MovimentazioneArticoli " _
                     & " WHERE (IDMovArticoli > '0') " _
                     & " AND (TipoMovimento = 'CARICO') " & strQuery.ToString.Substring(0)

            ' The query keeps CARICO rows and appends the optional filters to WHERE, so without a
            ' warehouse filter the result is the average over all warehouses.
            Using myConnection As New SqlConnection(USB_ConnStringDb)
                Dim myCommand As New SqlCommand(strSql, myConnection)
                Try
                    myConnection.Open()
                    If myCommand.ExecuteScalar() = Nothing Then
                        If strIDArticolo <> Nothing Then
                            valore = Convert.ToDecimal(myCommand.ExecuteScalar)
                        Else
                            valore = 0
                        End If
                    Else
                        valore = Convert.ToDecimal(myCommand.ExecuteScalar)
                    End If
                    myConnection.Close()
                    Return valore

                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    Return 0
                End Try
            End Using


        Catch ex As Exception

        End Try

    End Function


    '*****************************************************************************
    Public Function SQL_RicavaUltimoPrzAcquisto(strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Decimal
        ' Returns the most recent CARICO unit price for the current company, optionally narrowed
        ' by warehouse, article and supplier (IDAnagrafica).
        Dim strQuery As System.Text.StringBuilder
        strQuery = New System.Text.StringBuilder
        Dim strSql As String
        Dim valore As Decimal
        Dim IDMag As Integer
        Dim IDArt As Integer
        Dim IDAnagrafica As Integer

        ' Each filter that is not Nothing must parse with Convert.ToInt32. These steps sit outside
        ' the Try, so a FormatException reaches the caller.
        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            strQuery.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        If strIDArticolo <> Nothing Then
            'raggruppora per gruppo
            IDArt = Convert.ToInt32(strIDArticolo)
            strQuery.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        If strIDFornitore <> Nothing Then
            IDAnagrafica = Convert.ToInt32(strIDFornitore)
            strQuery.Append(" AND (IDAnagrafica = '" & IDAnagrafica & "')")
        End If

        'prende ultimo prezzo scaricato dal magazzino dell'articolo filtrato su gruppo
        strQuery.Append(" AND (TipoMovimento = 'CARICO')")
        ' Grouping by IDMovArticoli makes each movement its own group, so HAVING works as a row
        ' filter. TOP (1) with ORDER BY DataOperazione DESC, IDMovArticoli DESC picks the latest
        ' date, and the highest movement ID on that date. For example, two loads on the same day
        ' with IDs 40 and 41 return the price of 41.
        strSql = "SELECT TOP (1) PrezzoUnitario " _
        & "FROM MovimentazioneArticoli " _
        & "GROUP BY PrezzoUnitario, IDAzienda, IDArticolo, TipoMovimento, DataOperazione, IDMovArticoli, IDMagazzino, IDAnagrafica " _
        & "HAVING (IDAzienda = '" & intIDAziendaCorrente & "') " _
        & strQuery.ToString.Substring(0) _
        & " ORDER BY DataOperazione DESC, IDMovArticoli DESC"

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()
                If myCommand.ExecuteScalar() = Nothing Then
                    If strIDArticolo <> Nothing Then
                        valore = Convert.ToDecimal(myCommand.ExecuteScalar)
                    Else
                        valore = 0
                    End If
                Else
                    valore = Convert.ToDecimal(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return valore

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Return 0
            End Try
        End Using

    End Function
    '*****************************************************************************

    Public Function SQL_RicavaDataPrimoCarico(strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date

        ' Returns the earliest CARICO date whose TipologiaConto is 'Costo', optionally filtered by
        ' warehouse, article and supplier.
        Dim strQuery As System.Text.StringBuilder
        strQuery = New System.Text.StringBuilder
        Dim strSql As String
        Dim valore As Date
        Dim IDMag As Integer
        Dim IDArt As Integer
        Dim IDAnagrafica As Integer


        'raggruppora per magazzino
        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            strQuery.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        'raggruppora per articolo
        If strIDArticolo <> Nothing Then
            IDArt = Convert.ToInt32(strIDArticolo)
            strQuery.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        'raggruppora per fornitore
        If strIDFornitore <> Nothing Then
            IDAnagrafica = Convert.ToInt32(strIDFornitore)
            strQuery.Append(" AND (IDAnagrafica = '" & IDAnagrafica & "')")
        End If

        ' MIN is taken per article, warehouse and supplier group. ORDER BY Data puts the earliest
        ' group first, and that first row is the only one ExecuteScalar reads. For example, group
        ' minima on two different days return the earlier day.
        strSql = "SELECT MIN(DataOperazione) AS Data " _
            & "FROM MovimentazioneArticoli " _
            & "GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica, TipologiaConto " _
            & "HAVING (TipoMovimento = 'CARICO') AND (TipologiaConto = 'Costo') " & strQuery.ToString.Substring(0) _
            & " ORDER BY Data"

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()
                ' With no row the result is Nothing, which for Date is its default value,
                ' Date.MinValue. Callers must test for that value, not for a null.
                If myCommand.ExecuteScalar = Nothing Then
                    valore = Nothing
                Else
                    valore = Convert.ToDateTime(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return valore
            Catch ex As Exception
                ' Errors also return Date.MinValue, without any console message.
                Return Nothing
            End Try
        End Using

    End Function


    ''' <summary>
    ''' Same filters as SQL_RicavaDataPrimoCarico, but with MAX per group ordered descending, so the
    ''' first row is the latest load date.
    ''' </summary>
    Public Function SQL_RicavaDataUltimoCarico(strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date

        Dim strQuery As System.Text.StringBuilder
        strQuery = New System.Text.StringBuilder
        Dim strSql As String
        Dim valore As Date
        Dim IDMag As Integer
        Dim IDArt As Integer
        Dim IDAnagrafica As Integer

        'raggruppora per magazzino
        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            strQuery.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        'raggruppora per articolo
        If strIDArticolo <> Nothing Then
            IDArt = Convert.ToInt32(strIDArticolo)
            strQuery.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        'raggruppora per fornitore
        If strIDFornitore <> Nothing Then
            IDAnagrafica = Convert.ToInt32(strIDFornitore)
            strQuery.Append(" AND (IDAnagrafica = '" & IDAnagrafica & "')")
        End If

        strSql = "SELECT MAX(DataOperazione) AS Data " _
            & "FROM MovimentazioneArticoli " _
            & "GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica, TipologiaConto " _
            & "HAVING (TipoMovimento = 'CARICO')  AND (TipologiaConto = 'Costo') " & strQuery.ToString.Substring(0) _
            & " ORDER BY Data DESC"

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()
                If myCommand.ExecuteScalar = Nothing Then
                    valore = Nothing
                Else
                    valore = Convert.ToDateTime(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return valore
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Return Nothing
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Returns the latest SCARICO date whose TipologiaConto is 'Ricavo'. The same three optional
    ''' filters apply, with strIDFornitore matched against IDAnagrafica.
    ''' </summary>
    Public Function SQL_RicavaDataUltimoScarico(strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date

        Dim strQuery As System.Text.StringBuilder
        strQuery = New System.Text.StringBuilder
        Dim strSql As String
        Dim valore As Date
        Dim IDMag As Integer
        Dim IDArt As Integer
        Dim IDAnagrafica As Integer

        'raggruppora per magazzino
        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            strQuery.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        'raggruppora per articolo
        If strIDArticolo <> Nothing Then
            IDArt = Convert.ToInt32(strIDArticolo)
            strQuery.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        'raggruppora per fornitore
        If strIDFornitore <> Nothing Then
            IDAnagrafica = Convert.ToInt32(strIDFornitore)
            strQuery.Append(" AND (IDAnagrafica = '" & IDAnagrafica & "')")
        End If

        strSql = "SELECT MAX(DataOperazione) AS Data " _
            & "FROM MovimentazioneArticoli " _
            & "GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica,TipologiaConto " _
            & "HAVING (TipoMovimento = 'SCARICO') AND (TipologiaConto = 'Ricavo') " & strQuery.ToString.Substring(0) _
            & " ORDER BY Data DESC"

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()
                If myCommand.ExecuteScalar = Nothing Then
                    valore = Nothing
                Else
                    valore = Convert.ToDateTime(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return valore

            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Runs Comando on the backup database and fills a table named srcTableName.
    ''' SqlDataAdapter.Fill opens and closes the connection itself. Any error returns Nothing, so
    ''' callers must test for it.
    ''' </summary>
    Public Function _DataSet(ByVal Comando As String, srcTableName As String) As DataSet
        Try
            Dim MyDs As New DataSet
            Using connSQL As New SqlConnection(USB_ConnStringDb)
                Dim MyDAP As New SqlDataAdapter
                MyDAP.SelectCommand = New SqlCommand(Comando, connSQL)
                MyDAP.Fill(MyDs, srcTableName)
            End Using
            Return MyDs
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the first column of the first row as Single. DBNull becomes 0, and any error, from
    ''' the connection, the query or the cast, also returns 0.
    ''' </summary>
    Public Function _sqlScalar_snl(ByVal Comando As String) As Single

        Try
            Dim reader As Single
            reader = 0

            Using connSQL As New SqlConnection(USB_ConnStringDb)
                Dim comm1 As New SqlCommand(Comando, connSQL)
                comm1.Connection.Open()
                If comm1.ExecuteScalar Is DBNull.Value Then
                    reader = 0
                Else
                    reader = CSng(comm1.ExecuteScalar)
                End If

                Return reader

            End Using

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other scalar helpers this one has no Try, so connection and SQL errors reach the
    ''' caller. DBNull maps to Nothing, which for Double is 0.
    ''' </summary>
    Public Function _sqlScalar_dbl(ByVal Comando As String) As Double
        Dim reader As Double
        reader = Nothing


        Using connSQL As New SqlConnection(USB_ConnStringDb)
            Dim comm1 As New SqlCommand(Comando, connSQL)
            comm1.Connection.Open()

            If comm1.ExecuteScalar Is DBNull.Value Then
                reader = Nothing
            Else
                reader = CDbl(comm1.ExecuteScalar)
            End If

            Return reader

        End Using
    End Function

    ''' <summary>
    ''' DBNull and any error both return 0, so a real zero and a failure look the same to the
    ''' caller.
    ''' </summary>
    Public Function _sqlScalar_int(ByVal Comando As String) As Integer
        Try
            Dim reader As Integer

            Using connSQL As New SqlConnection(USB_ConnStringDb)
                Dim comm1 As New SqlCommand(Comando, connSQL)
                comm1.Connection.Open()

                If comm1.ExecuteScalar Is DBNull.Value Then
                    reader = 0
                Else
                    reader = CInt(comm1.ExecuteScalar)
                End If

                Return reader

            End Using
        Catch ex As Exception
            Return 0

        End Try

    End Function


    ''' <summary>
    ''' DBNull and any error both return an empty string.
    ''' </summary>
    Public Function _sqlScalar_str(ByVal Comando As String) As String
        Try
            Dim reader As String
            Using connSQL As New SqlConnection(USB_ConnStringDb)
                Dim comm1 As New SqlCommand(Comando, connSQL)
                comm1.Connection.Open()
                If comm1.ExecuteScalar Is DBNull.Value Then
                    reader = ""
                Else
                    reader = CStr(comm1.ExecuteScalar)
                End If
                Return reader
            End Using

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns a command whose connection is already open. The caller owns that connection and must
    ''' close it, as SQL_AggiornaGiacenzaArticolo does by running the reader with
    ''' CommandBehavior.CloseConnection. On error the connection is closed and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function _command_for_SqlDataReader(commandText As String) As SqlCommand
        Dim dbConnection As SqlConnection = Nothing
        Try
            dbConnection = New SqlConnection(USB_ConnStringDb)
            dbConnection.Open()

            Dim command As SqlCommand
            command = New SqlCommand(commandText, dbConnection)
            Return command

        Catch ex As Exception
            If dbConnection IsNot Nothing Then dbConnection.Close()
        End Try

    End Function


    ''' <summary>
    ''' Counts the article's movements with IDMovArticoli above 0. COUNT(*) never returns NULL, so
    ''' an article with no movements gives 0, and errors also give 0.
    ''' </summary>
    Public Function SQL_ContaArticoliInMovimenti(intIDArt As Integer) As Integer
        Dim intTot As Integer = 0


        Dim sqlCmdText As String = " SELECT COUNT(*) FROM MovimentazioneArticoli" &
                    " WHERE (IDMovArticoli > '0')" &
                     " AND IDArticolo = '" & intIDArt & "'"


        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(sqlCmdText, myConnection)
            Try
                myConnection.Open()

                If myCommand.ExecuteScalar = Nothing Then
                    intTot = 0
                Else
                    intTot = Convert.ToInt32(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return intTot

            Catch ex As Exception

                Console.WriteLine(ex.Message)
                Return intTot
            End Try
        End Using


    End Function

    ''' <summary>
    ''' The count runs first, so an article with no movements returns 0 without running the sum.
    ''' </summary>
    Public Function SQL_SommaCaricato(intIDArt As Integer, IntIDMagazzino As Integer) As Single

        Dim sommaCaricato As Single = 0
        Dim query As New System.Text.StringBuilder

        If SQL_ContaArticoliInMovimenti(intIDArt) = 0 Then
            sommaCaricato = 0
            Return sommaCaricato
        End If

        If IntIDMagazzino <> 0 Then query.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

        Dim strSql As String
        strSql = "" &
        "SELECT SUM(Caricato) AS SommaCarico " &
        "FROM MovimentazioneArticoli " &
        "WHERE (IDMovArticoli > '0') AND IDArticolo = '" & intIDArt & "'AND Reso <> 'True' " & query.ToString.Substring(0)

        ' Reso <> 'True' skips returns. Rows where Reso is NULL are skipped too, because a
        ' comparison with NULL is not true in SQL.
        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()

                If myCommand.ExecuteScalar = Nothing Then
                    sommaCaricato = 0
                Else
                    sommaCaricato = Convert.ToSingle(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return sommaCaricato

            Catch ex As Exception

                Console.WriteLine(ex.Message)
                Return 0
            End Try
        End Using


    End Function

    ''' <summary>
    ''' Same steps as SQL_SommaCaricato on the Scaricato column, so returns and NULL Reso rows are
    ''' excluded here as well.
    ''' </summary>
    Public Function SQL_SommaScaricato(intIDArt As Integer, IntIDMagazzino As Integer) As Single

        Dim sommaScaricato As Single = 0
        Dim query As New System.Text.StringBuilder

        If SQL_ContaArticoliInMovimenti(intIDArt) = 0 Then
            sommaScaricato = 0
            Return sommaScaricato
        End If

        If IntIDMagazzino <> 0 Then query.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

        Dim strSql As String
        strSql = "" &
        "SELECT SUM(Scaricato) AS SommaScarico " &
        "FROM MovimentazioneArticoli " &
        "WHERE (IDMovArticoli > '0') AND IDArticolo = '" & intIDArt & "'AND Reso <> 'True' " & query.ToString.Substring(0)

        Using myConnection As New SqlConnection(USB_ConnStringDb)
            Dim myCommand As New SqlCommand(strSql, myConnection)
            Try
                myConnection.Open()

                If myCommand.ExecuteScalar = Nothing Then
                    sommaScaricato = 0
                Else
                    sommaScaricato = Convert.ToSingle(myCommand.ExecuteScalar)
                End If
                myConnection.Close()
                Return sommaScaricato

            Catch ex As Exception

                Console.WriteLine(ex.Message)
                Return 0
            End Try
        End Using


    End Function

    ''' <summary>
    ''' Recomputes QtàDisponibile for every article flagged colBACK True. Articles and movements are
    ''' read through USB_ConnStringDb, and each result is written with cl.UpdateQuery.
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaArticolo()

        Dim strSql As String
        strSql = "SELECT * FROM ARTICOLI WHERE colBACK = 'True' "

        Dim myCommand As New SqlCommand
        Dim reader As SqlDataReader

        ' The open reader keeps this connection busy, so the sums inside the loop go through
        ' _sqlScalar_dbl, which opens its own connection for each query.
        myCommand = _command_for_SqlDataReader(strSql)
        If myCommand Is Nothing Then Exit Sub
        reader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
        Dim idArt As Integer
        Dim valUpdate As String

        Do While reader.Read
            'LEggo per ogni articolo
            idArt = reader("IDArticolo")

            Dim decGiacenza As Decimal

            ' Both sums include every movement of the article, returns included. An article
            ' without movements gets 0 from each sum, so 0 is written.
            Dim sommaCaricato As Decimal = _sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")
            Dim sommaScaricato As Decimal = _sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")

            decGiacenza = sommaCaricato - sommaScaricato

            ' CStr follows the current culture, so a comma decimal separator is turned into a
            ' point for the SQL literal. For example, 7,5 becomes 7.5.
            valUpdate = CStr(decGiacenza)
            valUpdate = valUpdate.Replace(",", ".")

            cl.UpdateQuery("UPDATE ARTICOLI SET [QtàDisponibile] = " & valUpdate & " WHERE IDArticolo = '" & idArt & "'", Nothing)

        Loop
        reader.Close()

    End Sub


    ''' <summary>
    ''' Same calculation for one article. The loop body uses intIDArt, not the row read, so it runs
    ''' once per matching ARTICOLI row, and nothing is written when the article is not found.
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaPerIDArticolo(ByVal intIDArt As Integer)
        Dim strSql As String
        strSql = "SELECT * FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"

        Dim myCommand As SqlCommand
        Dim reader As SqlDataReader

        ' Here the reader command comes from cl._command_for_SqlDataReader, not from this class's
        ' helper, while the sums still use USB_ConnStringDb.
        myCommand = cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0)
        reader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)

        Dim valUpdate As String

        Do While reader.Read


            Dim decGiacenza As Decimal

            Dim sommaCaricato As Decimal = _sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & intIDArt & "'" & "")
            Dim sommaScaricato As Decimal = _sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & intIDArt & "'" & "")

            decGiacenza = sommaCaricato - sommaScaricato

            valUpdate = CStr(decGiacenza)
            valUpdate = valUpdate.Replace(",", ".")

            cl.UpdateQuery("UPDATE ARTICOLI SET [QtàDisponibile] = " & valUpdate & " WHERE IDArticolo = '" & intIDArt & "'", Nothing)

        Loop
        reader.Close()

    End Sub

    ''' <summary>
    ''' CostoMedio is the plain average of PrezzoUnitario over the article's load rows (Caricato
    ''' &lt;&gt; 0), not weighted by quantity. For example, 1 unit at 2 and 9 units at 4 give 3, not
    ''' 3.8. No load rows give 0.
    ''' </summary>
    Public Sub SQL_AggiornaCostoMedio(ByVal intIDArt As Integer)
        Dim valUpdate As String

        Dim decGiacenza As Decimal

        Dim prezzoAcquisto As Decimal = _sqlScalar_dbl("SELECT AVG(PrezzoUnitario) AS przAcqMedio FROM MovimentazioneArticoli WHERE IDArticolo = '" & intIDArt & "' AND Caricato <> 0 ")

        decGiacenza = prezzoAcquisto

        ' Same comma-to-point conversion as the stock updates, so the value reaches SQL as a
        ' numeric literal.
        valUpdate = CStr(decGiacenza)
        valUpdate = valUpdate.Replace(",", ".")

        cl.UpdateQuery("UPDATE ARTICOLI SET [CostoMedio] = " & valUpdate & " WHERE IDArticolo = '" & intIDArt & "'", Nothing)

    End Sub

    ''' <summary>
    ''' For each article ID, the colBACK flag read through cl.sqlScalar_bit decides which helper
    ''' computes the sums. True uses this class's _sqlScalar_dbl on USB_ConnStringDb, and anything
    ''' else uses cl._sqlScalar_dbl. The result is written with cl.UpdateQuery either way.
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaArticolo(listIDArt As ArrayList)

        'non uso direttamente il datareader sulla connessione principale perchè 
        'non riuscirei ad aprire una connessione secondaria per gli aggiornamenti sql
        For Each idArt As Integer In listIDArt

            Dim decGiacenza As Decimal

            Dim sommaCaricato, sommaScaricato As Decimal
            If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & idArt & "'") = True Then
                sommaCaricato = _sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")
                sommaScaricato = _sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")

            Else
                sommaCaricato = cl._sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")
                sommaScaricato = cl._sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = '" & idArt & "'" & "")

            End If
            ' For example, 12 loaded and 4.5 unloaded give 7.5, written as 7.5 after the separator
            ' swap.
            decGiacenza = sommaCaricato - sommaScaricato

            Dim valUpdate As String
            valUpdate = CStr(decGiacenza)
            valUpdate = valUpdate.Replace(",", ".")

            cl.UpdateQuery("UPDATE ARTICOLI SET [QtàDisponibile] = " & valUpdate & " WHERE IDArticolo = '" & idArt & "'", Nothing)
        Next

    End Sub


    Function usb()

        For i = 0 To System.IO.DriveInfo.GetDrives.Count - 1

        Next
    End Function

End Class
