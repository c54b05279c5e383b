Imports System.Data.SqlClient
Imports System.Text
''' <summary>
''' Copies chosen contacts or articles from the company database currently open into other company
''' databases that the user ticks in a grid. On load the grid lists every row of AZIENDA except the
''' current company. CollElemSelezionati and TabOrigine are read by the copy but never assigned in
''' this class. btnCopia collects the NomeArchivio of each ticked row, asks for confirmation, and
''' EseguiScript sends each archive to CopiaAnagrafica or CopiaArticoli. Each writer builds the
''' receiving connection string by swapping the current archive name for the target name, and stamps
''' rows with the receiver's lowest IDAzienda. Articles bring their price list rows along, and one
''' shared counter drives the progress bar across all archives.
''' </summary>
Public Class CopiaInArchivi
    ''' <summary>
    ''' Source record IDs to copy. Each element is matched against IDAnagrafica or IDArticolo,
    ''' depending on TabOrigine. Its count times the number of ticked archives sets the progress bar
    ''' maximum, so it must hold the IDs before btnCopia is pressed.
    ''' </summary>
    Public CollElemSelezionati As New Collection
    ''' <summary>
    ''' NomeArchivio values of the ticked grid rows, rebuilt from scratch on every click of
    ''' btnCopia; each entry is one receiving database passed to EseguiScript.
    ''' </summary>
    Private collAziendaSelezionate As New Collection
    ''' <summary>
    ''' Selects the copy routine in EseguiScript. Only the exact strings "Anagrafica", "Articoli"
    ''' and "Categorie" match. Any other value copies nothing into any archive, yet the run still
    ''' reports completion.
    ''' </summary>
    Public TabOrigine As String
    Public intID As Integer
    Private pathCartellaDBLocale As String
    ''' <summary>
    ''' Running progress count shared by CopiaAnagrafica and CopiaArticoli across all archives. It
    ''' is reset to 0 before each run so ProgressBar1.Value restarts from the minimum. Example: 2
    ''' archives and 3 IDs, each yielding one source row, reach the maximum of 6 after the last ID
    ''' of the second archive.
    ''' </summary>
    Dim contarecord As Integer = 0
    ''' <summary>
    ''' Closes the window without touching any database.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' When no current archive name is found, the form disposes itself and asks the whole
    ''' application to exit rather than just closing this window. Otherwise the grid is filled with
    ''' the other companies.
    ''' </summary>
    Private Sub CopiaInArchivi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Len2(NomeArchivioCorrente) = 0 Then

            Me.Dispose()
            Application.Exit()
        Else
            PopolaDatagrid(NomeArchivioCorrente)
        End If
    End Sub
    ''' <summary>
    ''' Returns the NomeArchivio of the company with the lowest IDAzienda in the current database.
    ''' As a side effect it stores that ID in intIDAziendaCorrente. Every call runs both queries
    ''' again, and it is called often: on load, for every receiving connection string, and in the
    ''' cross-database price list copy.
    ''' </summary>
    Public Function NomeArchivioCorrente() As String
        intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)
        ' The ID found above is embedded as quoted text in the WHERE clause, and the query runs on
        ' the current connection through cl.
        NomeArchivioCorrente = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")

    End Function
    ''' <summary>
    ''' Binds the grid to the AZIENDA table of the returned DataSet. AutoGenerateColumns is off, so
    ''' only the designer columns appear, matched by DataPropertyName. The seleziona check column
    ''' has no data property, so ticks live only in the grid cells and are lost if the grid is
    ''' rebound.
    ''' </summary>
    Sub PopolaDatagrid(ByVal strArchivioCorrente As String)
        Dim ds As DataSet = DSAzienda_ArchivioBase(strArchivioCorrente)
        dgAziende.AutoGenerateColumns = False
        dgAziende.DataSource = ds
        dgAziende.DataMember = "AZIENDA"
    End Sub
    ''' <summary>
    ''' Lists every company except the current one, read from the database reached by
    ''' _connectStringBelbeRel rather than from the company database. The strArchivioCorrente
    ''' argument is not read; the name is fetched again through NomeArchivioCorrente. If(..., "")
    ''' passes an empty string when that call returns Nothing.
    ''' </summary>
    Function DSAzienda_ArchivioBase(ByVal strArchivioCorrente As String) As DataSet
        Dim queryString As String = "SELECT * FROM AZIENDA WHERE NomeArchivio <> @NomeArchivio"
        Dim cn As New SqlConnection(_connectStringBelbeRel())
        Dim da As New SqlDataAdapter(queryString, cn)
        da.SelectCommand.Parameters.AddWithValue("@NomeArchivio", If(NomeArchivioCorrente(), ""))
        Dim ds As New DataSet
        cn.Open()
        da.Fill(ds, "AZIENDA")
        cn.Close()
        Return ds
    End Function

    ''' <summary>
    ''' Toggles the tick on the row that holds the current cell, and does nothing when the grid has
    ''' no rows.
    ''' </summary>
    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        If dgAziende.RowCount = 0 Then Exit Sub
        Dim intIndRowCorr As Integer = dgAziende.CurrentCell.RowIndex
        ' A cell that was never ticked holds Nothing, which compares equal to False under late
        ' binding, so the first press sets it to True and the next one clears it.
        If dgAziende.Rows.Item(intIndRowCorr).Cells("seleziona").Value = False Then
            dgAziende.Rows.Item(intIndRowCorr).Cells("seleziona").Value = True
        Else
            dgAziende.Rows.Item(intIndRowCorr).Cells("seleziona").Value = False
        End If
    End Sub

    ''' <summary>
    ''' Starts a copy run: gathers the ticked archives, asks for confirmation, sizes the progress
    ''' bar and copies into each archive in grid order.
    ''' </summary>
    Private Sub btnCopia_Click(sender As Object, e As EventArgs) Handles btnCopia.Click
        collAziendaSelezionate.Clear()
        contarecord = 0
        For Each dRowAzie As DataGridViewRow In dgAziende.Rows
            ' Cells are read by position, so this relies on the designer column order IDAzienda,
            ' seleziona, NomeArchivio: index 1 is the tick and index 2 the archive name.
            ' Reordering the columns changes what is read here. An unticked cell holding Nothing
            ' does not equal True and is skipped.
            If dRowAzie.Cells(1).Value = True Then 'controllare se il valore è true
                Dim valorcell As String = dRowAzie.Cells(2).Value
                collAziendaSelezionate.Add(valorcell)
            End If
        Next
        ' With no ticked row the run stops before any confirmation, and the progress bar is left
        ' untouched.
        If collAziendaSelezionate.Count = 0 Then
            MessageBox.Show("Selezionare un Archivio", "Archivio non selezionato", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim strDomanda As String
        ' MessageBox.Show returns a DialogResult that becomes its numeric text when stored in a
        ' String. Yes becomes "6" and No becomes "7", matching CStr(vbYes) and CStr(vbNo) in the
        ' tests below.
        strDomanda = MessageBox.Show("Procedere con l'operazione?", "Conferma esecuzione", MessageBoxButtons.YesNo)
        If strDomanda = CStr(vbNo) Then
            MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If strDomanda = CStr(vbYes) Then
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = ProgressBar1.Minimum
            ' One step per source ID per archive; for example, 2 ticked archives and 5 IDs give a
            ' maximum of 10.
            ProgressBar1.Maximum = collAziendaSelezionate.Count * CollElemSelezionati.Count
            contarecord = 0
            ' Archives are processed one after another on the UI thread, so the window does not
            ' respond until all are done. An exception in any archive leaves the archives after it
            ' uncopied, while rows already written stay in place.
            For Each NomeArchivioSelez As Object In collAziendaSelezionate
                EseguiScript(NomeArchivioSelez)
            Next
            ' Completion is reported the same way whatever happened; nothing counts how many
            ' records were inserted, updated or skipped.
            MessageBox.Show("Operazione Conclusa!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ProgressBar1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sends one receiving archive to the copy routine chosen by TabOrigine. The name arrives as an
    ''' Object from the Collection and is converted to String by the parameter.
    ''' </summary>
    Sub EseguiScript(ByVal NomeArchivioSelez As String)
        Select Case TabOrigine
            Case "Anagrafica"
                CopiaAnagrafica(NomeArchivioSelez)
            Case "Articoli"
                CopiaArticoli(NomeArchivioSelez)
            Case "Categorie"
                CopiaCategorie()
        End Select
    End Sub
    ''' <summary>
    ''' Returns True whatever ID and archive name it receives.
    ''' </summary>
    Function ConfermaCopiaRecord(ByVal intID As Integer, ByVal strNOmeArchivioSel As String) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Copies each contact in CollElemSelezionati into the archive named by strArchivioRicevente. A
    ''' contact is matched in the receiver by VAT number, or by tax code when it has no VAT number.
    ''' A match is overwritten by an UPDATE of every column; otherwise the row is inserted. Contacts
    ''' with neither value are not written but still advance the progress bar.
    ''' </summary>
    Sub CopiaAnagrafica(ByVal strArchivioRicevente As String)
        Dim Codice, DescrizioneNominativo, RiferimentoPersona, RagSociale, Cognome, Nome, DataDiNascita, ComuneNascita As String
        Dim Piva, CodiceFiscale, Indirizzo, Cap, Città As String
        Dim Provincia, Telefono, Telefono2, Cellulare, Fax As String
        Dim Email, SitoWeb, DescrizioneIVA As String
        Dim Note, Nazione, PasswordWeb, PEC, CodUfficioPA As String
        Dim IDNaturaGiuridica, TipoContatto, IDTipologia As Integer
        Dim IDStatoCivile As String
        Dim IDCodiceIVA, ModDataProdLotto As Integer
        Dim SelezionataIVA, IvaSospesa, bitFornitore, bitCliente, bitDisabilita As Boolean
        Dim Sconto, Sconto1, Sconto2, Sconto3 As Decimal
        Dim connessioneRicevente As String
        For Each IDAnag As Object In CollElemSelezionati
            ' Reads the source row from the current company through cl, with the ID compared as
            ' quoted text. The inner loop handles however many rows come back.
            Dim strSql As String = "SELECT * FROM ANAGRAFICA  WHERE IDAnagrafica = '" & IDAnag & "' " & " ORDER BY DescrizioneNominativo"
            Dim dsAnag As New DataSet
            dsAnag = cl._DataSet(strSql, "ANAGRAFICA")

            For i As Integer = 0 To dsAnag.Tables(0).Rows.Count - 1
                Codice = dsAnag.Tables(0).Rows(i).Item("Codice").ToString
                ' Numeric and bit columns are assigned without ToString, so a NULL in any of them
                ' raises a cast exception that aborts the whole run. Text columns go through
                ' ToString, which turns NULL into an empty string. TipoContatto is read as text
                ' and converted to Integer on assignment.
                TipoContatto = dsAnag.Tables(0).Rows(i).Item("TipoContatto").ToString
                IDTipologia = dsAnag.Tables(0).Rows(i).Item("IDTipologia")
                IDNaturaGiuridica = dsAnag.Tables(0).Rows(i).Item("IDNaturaGiuridica")
                DescrizioneNominativo = dsAnag.Tables(0).Rows(i).Item("DescrizioneNominativo").ToString
                RiferimentoPersona = dsAnag.Tables(0).Rows(i).Item("RiferimentoPersona").ToString
                RagSociale = dsAnag.Tables(0).Rows(i).Item("RagSociale").ToString
                Cognome = dsAnag.Tables(0).Rows(i).Item("Cognome").ToString
                Nome = dsAnag.Tables(0).Rows(i).Item("Nome").ToString
                DataDiNascita = dsAnag.Tables(0).Rows(i).Item("DataDiNascita").ToString
                ComuneNascita = dsAnag.Tables(0).Rows(i).Item("ComuneNascita").ToString
                IDStatoCivile = dsAnag.Tables(0).Rows(i).Item("IDStatoCivile").ToString
                Piva = dsAnag.Tables(0).Rows(i).Item("Piva").ToString
                CodiceFiscale = dsAnag.Tables(0).Rows(i).Item("CodiceFiscale").ToString
                Indirizzo = dsAnag.Tables(0).Rows(i).Item("Indirizzo").ToString
                Cap = dsAnag.Tables(0).Rows(i).Item("Cap").ToString
                Città = dsAnag.Tables(0).Rows(i).Item("Città").ToString
                Provincia = dsAnag.Tables(0).Rows(i).Item("Provincia").ToString
                Telefono = dsAnag.Tables(0).Rows(i).Item("Telefono").ToString
                Telefono2 = dsAnag.Tables(0).Rows(i).Item("Telefono2").ToString
                Cellulare = dsAnag.Tables(0).Rows(i).Item("Cellulare").ToString
                Fax = dsAnag.Tables(0).Rows(i).Item("Fax").ToString
                Email = dsAnag.Tables(0).Rows(i).Item("Email").ToString
                SitoWeb = dsAnag.Tables(0).Rows(i).Item("SitoWeb").ToString
                Fax = dsAnag.Tables(0).Rows(i).Item("Fax").ToString
                IDCodiceIVA = dsAnag.Tables(0).Rows(i).Item("IDCodiceIVA")
                SelezionataIVA = dsAnag.Tables(0).Rows(i).Item("SelezionataIVA")
                DescrizioneIVA = dsAnag.Tables(0).Rows(i).Item("DescrizioneIVA").ToString
                Note = dsAnag.Tables(0).Rows(i).Item("Note").ToString
                Nazione = dsAnag.Tables(0).Rows(i).Item("Nazione").ToString
                Sconto = dsAnag.Tables(0).Rows(i).Item("Sconto")
                PasswordWeb = dsAnag.Tables(0).Rows(i).Item("PasswordWeb").ToString
                Sconto1 = dsAnag.Tables(0).Rows(i).Item("Sconto1")
                Sconto2 = dsAnag.Tables(0).Rows(i).Item("Sconto2")
                Sconto3 = dsAnag.Tables(0).Rows(i).Item("Sconto3")
                bitDisabilita = dsAnag.Tables(0).Rows(i).Item("bitDisabilita")
                IvaSospesa = dsAnag.Tables(0).Rows(i).Item("IvaSospesa")
                bitCliente = dsAnag.Tables(0).Rows(i).Item("bitCliente")
                bitFornitore = dsAnag.Tables(0).Rows(i).Item("bitFornitore")
                ModDataProdLotto = dsAnag.Tables(0).Rows(i).Item("ModDataProdLotto")
                PEC = dsAnag.Tables(0).Rows(i).Item("PEC").ToString
                CodUfficioPA = dsAnag.Tables(0).Rows(i).Item("CodUfficioPA").ToString


                ' The receiving connection string is the current one with every occurrence of the
                ' current archive name replaced by the target name. For example, a catalog named
                ' DittaA with target DittaB keeps the same server and login but points at DittaB.
                ' If the current name appears nowhere in the string, the receiver is the current
                ' database itself.
                connessioneRicevente = DB_connessione.GetConnectionString().Replace(NomeArchivioCorrente, strArchivioRicevente)

                ' Only contacts with a VAT number or a tax code are copied, because without one
                ' there is no key to find an existing copy in the receiver.
                If VerificaLunghezzaNulla.Len2(Piva) <> 0 Or VerificaLunghezzaNulla.Len2(CodiceFiscale) <> 0 Then
                    ' False means no receiving row has the chosen key. A failed check raises
                    ' its exception instead, and nothing is written for this contact.
                    If SQL_VerEsistenzaPiva_E_CF_conDiversaConnessione(Piva, CodiceFiscale, connessioneRicevente) = False Then
                        Dim strInsert As String = "INSERT INTO ANAGRAFICA " &
                        "([Codice],[IDAzienda], [TipoContatto], [IDTipologia], [IDNaturaGiuridica], [DescrizioneNominativo], [RiferimentoPersona],[RagSociale], [Cognome], [Nome], [DataDiNascita], [ComuneNascita], [IDStatoCivile], [Piva], [CodiceFiscale], [Indirizzo], " &
                        "[Cap], [Città], [Provincia], [Telefono], [Telefono2], [Cellulare], [Fax], [Email], [SitoWeb], [IDCodiceIVA], [SelezionataIVA], [DescrizioneIVA], " &
                        "[Note], [Nazione], [Sconto], [PasswordWeb], [Sconto1], [Sconto2], [Sconto3], [bitCliente],[bitFornitore], [ModDataProdLotto], [IvaSospesa],[bitDisabilita], [PEC], [CodUfficioPA]) " &
                        "VALUES (@Codice, @IDAzienda, @TipoContatto, @IDTipologia, @IDNaturaGiuridica, @DescrizioneNominativo, @RiferimentoPersona, @RagSociale, @Cognome, @Nome, @DataDiNascita, @ComuneNascita, @IDStatoCivile, @Piva, @CodiceFiscale " &
                        ",@Indirizzo, @Cap, @Città, @Provincia, @Telefono, @Telefono2 ,@Cellulare, @Fax, @Email, @SitoWeb, @IDCodiceIVA, @SelezionataIVA, @DescrizioneIVA, @Note, @Nazione,@Sconto,@PasswordWeb,@Sconto1,@Sconto2,@Sconto3, @bitCliente, @bitFornitore, @ModDataProdLotto, @IvaSospesa, @bitDisabilita, @PEC, @CodUfficioPA) "

                        Using conn As New SqlConnection(connessioneRicevente)
                            Dim cmd As New SqlCommand(strInsert, conn)

                            ' IDAzienda is the receiver's lowest company ID, not the source one,
                            ' looked up on a separate connection for every contact. Parameters
                            ' bind by name, so their order need not follow the column list.
                            cmd.Parameters.AddWithValue("@IDAzienda", SQL_IDAziendaCorrente_conDiversaConnessione(connessioneRicevente))
                            cmd.Parameters.AddWithValue("@Codice", Codice)
                            cmd.Parameters.AddWithValue("@TipoContatto", TipoContatto)
                            cmd.Parameters.AddWithValue("@IDTipologia", IDTipologia)
                            cmd.Parameters.AddWithValue("@IDNaturaGiuridica", IDNaturaGiuridica)
                            cmd.Parameters.AddWithValue("@DescrizioneNominativo", DescrizioneNominativo)
                            cmd.Parameters.AddWithValue("@RiferimentoPersona", RiferimentoPersona)
                            cmd.Parameters.AddWithValue("@RagSociale", RagSociale)
                            cmd.Parameters.AddWithValue("@Cognome", Cognome)
                            cmd.Parameters.AddWithValue("@Nome", Nome)
                            cmd.Parameters.AddWithValue("@DataDiNascita", DataDiNascita)
                            cmd.Parameters.AddWithValue("@ComuneNascita", ComuneNascita)
                            cmd.Parameters.AddWithValue("@IDStatoCivile", IDStatoCivile)
                            cmd.Parameters.AddWithValue("@Piva", Piva)
                            cmd.Parameters.AddWithValue("@CodiceFiscale", CodiceFiscale)
                            cmd.Parameters.AddWithValue("@Indirizzo", Indirizzo)
                            cmd.Parameters.AddWithValue("@Cap", Cap)
                            cmd.Parameters.AddWithValue("@Città", Città)
                            cmd.Parameters.AddWithValue("@Provincia", Provincia)
                            cmd.Parameters.AddWithValue("@Telefono", Telefono)
                            cmd.Parameters.AddWithValue("@Telefono2", Telefono2)
                            cmd.Parameters.AddWithValue("@Cellulare", Cellulare)
                            cmd.Parameters.AddWithValue("@Fax", Fax)
                            cmd.Parameters.AddWithValue("@Email", Email)
                            cmd.Parameters.AddWithValue("@SitoWeb", SitoWeb)
                            cmd.Parameters.AddWithValue("@IDCodiceIVA", IDCodiceIVA)
                            cmd.Parameters.AddWithValue("@SelezionataIVA", SelezionataIVA)
                            cmd.Parameters.AddWithValue("@DescrizioneIVA", DescrizioneIVA)
                            cmd.Parameters.AddWithValue("@Note", Note)
                            cmd.Parameters.AddWithValue("@Nazione", Nazione)
                            cmd.Parameters.AddWithValue("@Sconto", Sconto)
                            cmd.Parameters.AddWithValue("@PasswordWeb", PasswordWeb)
                            cmd.Parameters.AddWithValue("@Sconto1", Sconto1)
                            cmd.Parameters.AddWithValue("@Sconto2", Sconto2)
                            cmd.Parameters.AddWithValue("@Sconto3", Sconto3)
                            cmd.Parameters.AddWithValue("@bitDisabilita", bitDisabilita)
                            cmd.Parameters.AddWithValue("@IvaSospesa", IvaSospesa)
                            cmd.Parameters.AddWithValue("@bitCliente", bitCliente)
                            cmd.Parameters.AddWithValue("@bitFornitore", bitFornitore)
                            cmd.Parameters.AddWithValue("@ModDataProdLotto", ModDataProdLotto)
                            cmd.Parameters.AddWithValue("@PEC", PEC)
                            cmd.Parameters.AddWithValue("@CodUfficioPA", CodUfficioPA)
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            conn.Close()
                        End Using
                    Else
                        ' Chooses the same key as SQL_VerEsistenzaPiva_E_CF_conDiversaConnessione,
                        ' so the UPDATE hits the rows the existence check counted. The VAT number
                        ' is used when present, also when both are filled; the tax code is used
                        ' only when the VAT number is empty. Example: an empty Piva and a filled
                        ' CodiceFiscale give WHERE CodiceFiscale = @ValoreWhere.
                        Dim strWhere As String
                        Dim strValoreWhere As String
                        If VerificaLunghezzaNulla.Len2(Piva) <> 0 And VerificaLunghezzaNulla.Len2(CodiceFiscale) = 0 Then
                            strWhere = "Piva = @ValoreWhere"
                            ' The key is trimmed as in the existence check, while the SET clause
                            ' writes the untrimmed values.
                            strValoreWhere = Trim(Piva)
                        ElseIf VerificaLunghezzaNulla.Len2(Piva) = 0 And VerificaLunghezzaNulla.Len2(CodiceFiscale) <> 0 Then
                            strWhere = "CodiceFiscale = @ValoreWhere"
                            strValoreWhere = Trim(CodiceFiscale)
                        Else
                            strWhere = "Piva = @ValoreWhere"
                            strValoreWhere = Trim(Piva)
                        End If

                        If VerificaLunghezzaNulla.Len2(strWhere) <> 0 Then
                            ' Every matching receiving row is overwritten, Codice and IDAzienda
                            ' included. Several receiving contacts sharing the same key therefore
                            ' all end up with the source's values.
                            Dim strUp As String = "UPDATE ANAGRAFICA SET " &
                            "[Codice] = @Codice " &
                            ",[TipoContatto] =@TipoContatto " &
                            ",[IDTipologia] = @IDTipologia " &
                            ",[IDAzienda] = @IDAzienda " &
                            ",[IDNaturaGiuridica] = @IDNaturaGiuridica " &
                            ",[DescrizioneNominativo] = @DescrizioneNominativo " &
                            ",[RiferimentoPersona] = @RiferimentoPersona " &
                            ",[RagSociale] = @RagSociale " &
                            ",[Cognome] = @Cognome " &
                            ",[Nome] = @Nome " &
                            ",[DataDiNascita] = @DataDiNascita " &
                            ",[ComuneNascita] = @ComuneNascita " &
                            ",[IDStatoCivile] = @IDStatoCivile " &
                            ",[Piva] = @Piva " &
                            ",[CodiceFiscale] = @CodiceFiscale " &
                            ",[Indirizzo] = @Indirizzo " &
                            ",[Cap] = @Cap " &
                            ",[Città] = @Città " &
                            ",[Provincia] = @Provincia " &
                            ",[Telefono] = @Telefono " &
                            ",[Telefono2] = @Telefono2 " &
                            ",[Cellulare] = @Cellulare " &
                            ",[Fax] = @Fax " &
                            ",[Email] = @Email " &
                            ",[SitoWeb] = @SitoWeb " &
                            ",[IDCodiceIVA] = @IDCodiceIVA " &
                            ",[SelezionataIVA] = @SelezionataIVA " &
                            ",[DescrizioneIVA] = @DescrizioneIVA " &
                            ",[Note] = @Note " &
                            ",[Nazione] = @Nazione " &
                            ",[Sconto] = @Sconto " &
                            ",[PasswordWeb] = @PasswordWeb " &
                            ",[Sconto1] = @Sconto1 " &
                            ",[Sconto2] = @Sconto2 " &
                            ",[Sconto3] = @Sconto3 " &
                            ",[bitCliente] = @bitCliente " &
                            ",[bitFornitore] = @bitFornitore " &
                            ",[ModDataProdLotto] = @ModDataProdLotto " &
                            ",[IvaSospesa] = @IvaSospesa " &
                            ",[bitDisabilita] = @bitDisabilita " &
                            ",[CodUfficioPA] = @CodUfficioPA " &
                            ",[PEC] = @PEC " &
                            "WHERE " & strWhere


                            Using conn As New SqlConnection(connessioneRicevente)
                                Dim cmd As New SqlCommand(strUp, conn)
                                cmd.Parameters.AddWithValue("@IDAzienda", SQL_IDAziendaCorrente_conDiversaConnessione(connessioneRicevente))
                                cmd.Parameters.AddWithValue("@Codice", Codice)
                                cmd.Parameters.AddWithValue("@TipoContatto", TipoContatto)
                                cmd.Parameters.AddWithValue("@IDTipologia", IDTipologia)
                                cmd.Parameters.AddWithValue("@IDNaturaGiuridica", IDNaturaGiuridica)
                                cmd.Parameters.AddWithValue("@DescrizioneNominativo", DescrizioneNominativo)
                                cmd.Parameters.AddWithValue("@RiferimentoPersona", RiferimentoPersona)
                                cmd.Parameters.AddWithValue("@RagSociale", RagSociale)
                                cmd.Parameters.AddWithValue("@Cognome", Cognome)
                                cmd.Parameters.AddWithValue("@Nome", Nome)
                                cmd.Parameters.AddWithValue("@DataDiNascita", DataDiNascita)
                                cmd.Parameters.AddWithValue("@ComuneNascita", ComuneNascita)
                                cmd.Parameters.AddWithValue("@IDStatoCivile", IDStatoCivile)
                                cmd.Parameters.AddWithValue("@Piva", Piva)
                                cmd.Parameters.AddWithValue("@CodiceFiscale", CodiceFiscale)
                                cmd.Parameters.AddWithValue("@Indirizzo", Indirizzo)
                                cmd.Parameters.AddWithValue("@Cap", Cap)
                                cmd.Parameters.AddWithValue("@Città", Città)
                                cmd.Parameters.AddWithValue("@Provincia", Provincia)
                                cmd.Parameters.AddWithValue("@Telefono", Telefono)
                                cmd.Parameters.AddWithValue("@Telefono2", Telefono2)
                                cmd.Parameters.AddWithValue("@Cellulare", Cellulare)
                                cmd.Parameters.AddWithValue("@Fax", Fax)
                                cmd.Parameters.AddWithValue("@Email", Email)
                                cmd.Parameters.AddWithValue("@SitoWeb", SitoWeb)
                                cmd.Parameters.AddWithValue("@IDCodiceIVA", IDCodiceIVA)
                                cmd.Parameters.AddWithValue("@SelezionataIVA", SelezionataIVA)
                                cmd.Parameters.AddWithValue("@DescrizioneIVA", DescrizioneIVA)
                                cmd.Parameters.AddWithValue("@Note", Note)
                                cmd.Parameters.AddWithValue("@Nazione", Nazione)
                                cmd.Parameters.AddWithValue("@Sconto", Sconto)
                                cmd.Parameters.AddWithValue("@PasswordWeb", PasswordWeb)
                                cmd.Parameters.AddWithValue("@Sconto1", Sconto1)
                                cmd.Parameters.AddWithValue("@Sconto2", Sconto2)
                                cmd.Parameters.AddWithValue("@Sconto3", Sconto3)
                                cmd.Parameters.AddWithValue("@bitDisabilita", bitDisabilita)
                                cmd.Parameters.AddWithValue("@IvaSospesa", IvaSospesa)
                                cmd.Parameters.AddWithValue("@bitCliente", bitCliente)
                                cmd.Parameters.AddWithValue("@bitFornitore", bitFornitore)
                                cmd.Parameters.AddWithValue("@ModDataProdLotto", ModDataProdLotto)
                                cmd.Parameters.AddWithValue("@PEC", PEC)
                                cmd.Parameters.AddWithValue("@CodUfficioPA", CodUfficioPA)
                                cmd.Parameters.AddWithValue("@ValoreWhere", strValoreWhere)
                                conn.Open()
                                cmd.ExecuteNonQuery()
                                conn.Close()
                            End Using
                        End If
                    End If
                End If
            Next
            ' Progress advances once per source ID, after all its rows, whether the contact was
            ' inserted, updated or skipped.
            contarecord += 1
            ProgressBar1.Value = contarecord
        Next
    End Sub
    ''' <summary>
    ''' Copies each article in CollElemSelezionati into the archive strArchivioSel, then its price
    ''' list rows. An article is skipped when its barcode is already in the receiver's ARTICOLI or
    ''' BARCODE_VARIANTI, or its code is already in ARTICOLI. An empty barcode or code does not
    ''' block the copy.
    ''' </summary>
    Sub CopiaArticoli(ByVal strArchivioSel As String)
        Dim conn As SqlConnection
        Dim strConn As String
        For Each IDArt As Object In CollElemSelezionati
            Dim strSql As String = "SELECT * FROM ARTICOLI  WHERE IDArticolo = '" & IDArt & "' " & " ORDER BY Descrizione"
            Dim ds As DataSet = cl._DataSet(strSql, "ARTICOLI")
            ' Uses the same name substitution as CopiaAnagrafica. A new receiving connection is
            ' opened for each source ID and used for that ID's INSERT.
            strConn = DB_connessione.GetConnectionString().Replace(NomeArchivioCorrente, strArchivioSel)
            conn = New SqlConnection(strConn)
            conn.Open()
            Dim adapt As New SqlDataAdapter
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Nothing stands for a NULL column, so the existence checks below return False for
                ' it and do not block the copy.
                Dim barcode As String = Nothing
                Dim cod As String = Nothing
                If ds.Tables(0).Rows(i).Item("Barcode") IsNot DBNull.Value Then
                    barcode = ds.Tables(0).Rows(i).Item("Barcode").ToString
                End If

                If ds.Tables(0).Rows(i).Item("CodiceArticolo") IsNot DBNull.Value Then
                    cod = ds.Tables(0).Rows(i).Item("CodiceArticolo").ToString
                End If


                ' Each check opens its own connection to the receiver. And evaluates both checks
                ' even when the first has already found a match.
                If SQL_verEsistenzaBarcode_conDiversaConnessione(barcode, strConn) = False And SQL_VerEsistenzaCodArt_conDiversaConnessione(cod, strConn) = False Then
                    Dim stringa As String = "INSERT INTO ARTICOLI " &
                        "([IDAzienda], [CodiceArticolo], [CodiceArtSostituito], [CodiceFornitore], [IDcategorie], [Descrizione], [UM], [IDCodiceIva] ," &
                        " [PrezzoFornitore], [EcoContributo], [Barcode], [NoteArticolo] ,[QtàMinima], [Assemblato], [selezionato], [ProdottoSfuso], [Finitura], [CodFinitura], [Misure] ,[Provvigione], [Sc1Art], [Sc2Art], [Sc3Art]," &
                        " [CampoLibero1], [CampoLibero2] ,[PrezzoFornitoreIvato], [IDTipologiaArticolo],[AliquotaIva], [Peso],[UMPeso]," &
                        "[SoggDetrFiscale], [PercDetrFiscale], [ScaricaPrzListinoConDetrFisc],[CostoEffettivo], [ImportoProvvigione],[CalcPrzFInaleXMisuraMinFatt]) " &
                    "VALUES (@IDAzienda, @CodiceArticolo, @CodiceArtSostituito, @CodiceFornitore, @IDcategorie, @Descrizione, @UM, @IDCodiceIva, @PrezzoFornitore, @EcoContributo, @Barcode, @NoteArticolo," &
                        " @QtàMinima, @Assemblato, @selezionato, @ProdottoSfuso, @Finitura, @CodFinitura, @Misure, @Provvigione, @Sc1Art, @Sc2Art, @Sc3Art, @CampoLibero1, @CampoLibero2, @PrezzoFornitoreIvato," &
                        " @IDTipologiaArticolo, @AliquotaIva, @Peso, @UMPeso, @SoggDetrFiscale, @PercDetrFiscale, @ScaricaPrzListinoConDetrFisc, @CostoEffettivo, @ImportoProvvigione, @CalcPrzFInaleXMisuraMinFatt)"


                    Dim lCmd As New SqlCommand(stringa, conn)

                    ' The receiver's lowest IDAzienda replaces the source company ID.
                    lCmd.Parameters.AddWithValue("@IDAzienda", SQL_IDAziendaCorrente_conDiversaConnessione(strConn))
                    lCmd.Parameters.AddWithValue("@CodiceArticolo", ds.Tables(0).Rows(i).Item("CodiceArticolo"))
                    ' A NULL replaced-article or supplier code is stored as an empty string. Other
                    ' columns pass DBNull.Value through, which ADO.NET sends as SQL NULL.
                    If ds.Tables(0).Rows(i).Item("CodiceArtSostituito") Is DBNull.Value Then
                        lCmd.Parameters.AddWithValue("@CodiceArtSostituito", "")
                    Else
                        lCmd.Parameters.AddWithValue("@CodiceArtSostituito", ds.Tables(0).Rows(i).Item("CodiceArtSostituito"))
                    End If
                    If ds.Tables(0).Rows(i).Item("CodiceFornitore") Is DBNull.Value Then
                        lCmd.Parameters.AddWithValue("@CodiceFornitore", "")
                    Else
                        lCmd.Parameters.AddWithValue("@CodiceFornitore", ds.Tables(0).Rows(i).Item("CodiceFornitore"))
                    End If
                    ' The category is always written as 0 rather than copied from the source row.
                    lCmd.Parameters.AddWithValue("@IDcategorie", 0)
                    lCmd.Parameters.AddWithValue("@Descrizione", ds.Tables(0).Rows(i).Item("Descrizione"))
                    lCmd.Parameters.AddWithValue("@UM", ds.Tables(0).Rows(i).Item("UM"))
                    lCmd.Parameters.AddWithValue("@IDCodiceIva", ds.Tables(0).Rows(i).Item("IDCodiceIva"))
                    lCmd.Parameters.AddWithValue("@PrezzoFornitore", ds.Tables(0).Rows(i).Item("PrezzoFornitore"))
                    lCmd.Parameters.AddWithValue("@EcoContributo", ds.Tables(0).Rows(i).Item("EcoContributo"))
                    lCmd.Parameters.AddWithValue("@Barcode", ds.Tables(0).Rows(i).Item("Barcode"))
                    lCmd.Parameters.AddWithValue("@NoteArticolo", ds.Tables(0).Rows(i).Item("NoteArticolo"))
                    lCmd.Parameters.AddWithValue("@QtàMinima", ds.Tables(0).Rows(i).Item("QtàMinima"))
                    lCmd.Parameters.AddWithValue("@Assemblato", ds.Tables(0).Rows(i).Item("Assemblato"))
                    lCmd.Parameters.AddWithValue("@selezionato", ds.Tables(0).Rows(i).Item("selezionato"))
                    lCmd.Parameters.AddWithValue("@ProdottoSfuso", ds.Tables(0).Rows(i).Item("ProdottoSfuso"))
                    lCmd.Parameters.AddWithValue("@Finitura", ds.Tables(0).Rows(i).Item("Finitura"))
                    lCmd.Parameters.AddWithValue("@CodFinitura", ds.Tables(0).Rows(i).Item("CodFinitura"))
                    lCmd.Parameters.AddWithValue("@Misure", ds.Tables(0).Rows(i).Item("Misure"))
                    lCmd.Parameters.AddWithValue("@Provvigione", ds.Tables(0).Rows(i).Item("Provvigione"))
                    lCmd.Parameters.AddWithValue("@Sc1Art", ds.Tables(0).Rows(i).Item("Sc1Art"))
                    lCmd.Parameters.AddWithValue("@Sc2Art", ds.Tables(0).Rows(i).Item("Sc2Art"))
                    lCmd.Parameters.AddWithValue("@Sc3Art", ds.Tables(0).Rows(i).Item("Sc3Art"))
                    lCmd.Parameters.AddWithValue("@CampoLibero1", ds.Tables(0).Rows(i).Item("CampoLibero1"))
                    lCmd.Parameters.AddWithValue("@CampoLibero2", ds.Tables(0).Rows(i).Item("CampoLibero2"))
                    lCmd.Parameters.AddWithValue("@PrezzoFornitoreIvato", ds.Tables(0).Rows(i).Item("PrezzoFornitoreIvato"))
                    lCmd.Parameters.AddWithValue("@IDTipologiaArticolo", ds.Tables(0).Rows(i).Item("IDTipologiaArticolo"))
                    lCmd.Parameters.AddWithValue("@AliquotaIva", ds.Tables(0).Rows(i).Item("AliquotaIva"))
                    lCmd.Parameters.AddWithValue("@Peso", ds.Tables(0).Rows(i).Item("Peso"))
                    lCmd.Parameters.AddWithValue("@UMPeso", ds.Tables(0).Rows(i).Item("UMPeso"))
                    lCmd.Parameters.AddWithValue("@CostoEffettivo", ds.Tables(0).Rows(i).Item("CostoEffettivo"))
                    lCmd.Parameters.AddWithValue("@ImportoProvvigione", ds.Tables(0).Rows(i).Item("ImportoProvvigione"))
                    lCmd.Parameters.AddWithValue("@SoggDetrFiscale", ds.Tables(0).Rows(i).Item("SoggDetrFiscale"))
                    lCmd.Parameters.AddWithValue("@PercDetrFiscale", ds.Tables(0).Rows(i).Item("PercDetrFiscale"))
                    lCmd.Parameters.AddWithValue("@ScaricaPrzListinoConDetrFisc", ds.Tables(0).Rows(i).Item("ScaricaPrzListinoConDetrFisc"))
                    lCmd.Parameters.AddWithValue("@CalcPrzFInaleXMisuraMinFatt", ds.Tables(0).Rows(i).Item("CalcPrzFInaleXMisuraMinFatt"))
                    ' The command is assigned to the adapter but run directly with
                    ' ExecuteNonQuery; the adapter does no other work.
                    adapt.InsertCommand = lCmd
                    adapt.InsertCommand.ExecuteNonQuery()
                    ' The highest IDArticolo in the receiver is taken as the ID of the row just
                    ' inserted. That holds while IDs grow with each insert and no other insert
                    ' into ARTICOLI comes between the two statements.
                    Dim intIDarticolo As Integer = SQL_UltimoIDArticolo(strConn)
                    ' IDArt is the source ID from the collection and is converted to Integer by
                    ' the AggiornaListini parameter.
                    AggiornaListini(strConn, strArchivioSel, IDArt, intIDarticolo)
                    ' Progress advances once per source row, on both insert and skip. An ID that
                    ' returns no row does not advance it.
                    contarecord += 1
                    ProgressBar1.Value = contarecord
                Else
                    contarecord += 1
                    ProgressBar1.Value = contarecord
                    ' Moves on to the next row; the skip has already been counted just above.
                    Continue For
                End If
            Next
            conn.Close()


        Next
    End Sub
    ''' <summary>
    ''' Copies the price list rows of source article intIDart_DBFonte to the receiving article
    ''' intIDArt_DbDestinazione, keeping IDListino and every price field. A connection string naming
    ''' the local server's named instance goes row by row through SqlRegistraListino. Any other
    ''' server runs one INSERT ... SELECT on the receiver that reads the source table by its
    ''' three-part name. strArchivioSel is not read.
    ''' </summary>
    Sub AggiornaListini(ByVal ConnessionePerCopia As String, ByVal strArchivioSel As String, ByVal intIDart_DBFonte As Integer, ByVal intIDArt_DbDestinazione As Integer)
        Dim IDList, IDPrzBase, IDCodiceIva As Integer
        Dim Prezzo, ImportoFisso, PrezzoIvato, AliquotaIva, percRicarico As Decimal
        Dim sconto1, sconto2, sconto3 As Single
        Dim AggAutomDaPrzBase, Manuale, PrzBaseSelezionato As Boolean
        If ConnessionePerCopia.Contains("Data Source=.\") Then 'Connessione Locale
            Dim dsListini As New DataSet
            ' Source rows are read from the current company through cl. Every column is assigned
            ' by direct conversion, so a NULL in any of them raises an exception.
            dsListini = cl._DataSet("SELECT * FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDart_DBFonte & "' ", "TabListiniPrezzi")
            For i As Integer = 0 To dsListini.Tables(0).Rows.Count - 1
                IDList = dsListini.Tables(0).Rows(i).Item("IDListino")
                Prezzo = dsListini.Tables(0).Rows(i).Item("Prezzo")
                percRicarico = dsListini.Tables(0).Rows(i).Item("percRicarico")
                ImportoFisso = dsListini.Tables(0).Rows(i).Item("ImportoFisso")
                sconto1 = dsListini.Tables(0).Rows(i).Item("sconto1")
                sconto2 = dsListini.Tables(0).Rows(i).Item("sconto2")
                sconto3 = dsListini.Tables(0).Rows(i).Item("sconto3")
                AggAutomDaPrzBase = dsListini.Tables(0).Rows(i).Item("AggAutomDaPrzBase")
                PrezzoIvato = dsListini.Tables(0).Rows(i).Item("PrezzoIvato")
                IDPrzBase = dsListini.Tables(0).Rows(i).Item("IDPrzBase")
                Manuale = dsListini.Tables(0).Rows(i).Item("Manuale")
                PrzBaseSelezionato = dsListini.Tables(0).Rows(i).Item("PrzBaseSelezionato")
                IDCodiceIva = dsListini.Tables(0).Rows(i).Item("IDCodiceIva")
                AliquotaIva = dsListini.Tables(0).Rows(i).Item("AliquotaIva")
                ' percRicarico is a Decimal here but a Single parameter of SqlRegistraListino, so
                ' it is narrowed on the call. Each row opens its own connection, and a failed row
                ' is reported and skipped without stopping the loop.
                SqlRegistraListino(IDList, intIDArt_DbDestinazione, Prezzo, percRicarico, sconto1, sconto2, sconto3, AggAutomDaPrzBase, PrezzoIvato, IDCodiceIva, ImportoFisso, IDPrzBase, Manuale, PrzBaseSelezionato, AliquotaIva, ConnessionePerCopia)
            Next
        Else
            ' The connection is opened for this single statement. An exception from it propagates
            ' up to btnCopia_Click.
            Dim cn As New SqlConnection(ConnessionePerCopia)
            cn.Open()
            ' Runs on the receiver's connection and reads the current archive's TabListiniPrezzi
            ' on the same server, so the receiver's login must be able to read the source
            ' database. Closing brackets in the archive name are doubled so it stays a valid
            ' bracketed identifier. The destination ID is embedded as a literal, so every copied
            ' row points at the new article; for example, three source price lists become three
            ' rows with the new ID.
            Dim sSQL1 As String = "INSERT INTO TabListiniPrezzi ([IDListino],[IDArticolo],[Prezzo],[percRicarico],[sconto1],[sconto2],[sconto3],[AggAutomDaPrzBase] ,[PrezzoIvato],[IDCodiceIva],[ImportoFisso],[IDPrzBase]  ,[Manuale],[PrzBaseSelezionato],[AliquotaIva]) " &
                "SELECT [IDListino] ,'" & intIDArt_DbDestinazione & "',[Prezzo],[percRicarico],[sconto1],[sconto2],[sconto3],[AggAutomDaPrzBase] ,[PrezzoIvato],[IDCodiceIva],[ImportoFisso],[IDPrzBase] ,[Manuale],[PrzBaseSelezionato],[AliquotaIva] " &
                "FROM [" & NomeArchivioCorrente().Replace("]", "]]") & "].[dbo].[TabListiniPrezzi] " &
                "WHERE [" & NomeArchivioCorrente().Replace("]", "]]") & "].[dbo].[TabListiniPrezzi].IDArticolo ='" & intIDart_DBFonte & "'"
            Dim command1 As New SqlCommand(sSQL1, cn)
            command1.ExecuteNonQuery()
            cn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Inserts one price list row into the receiver. Errors from opening or executing are shown to
    ''' the user and swallowed, so AggiornaListini goes on with the next row. The affected row count
    ''' goes only to the console.
    ''' </summary>
    Sub SqlRegistraListino(ByVal intIDListino As Integer, ByVal intIDArticolo As Integer, ByVal valPrezzo As Decimal, ByVal valpercRicarico As Single, ByVal valSconto1 As Single, ByVal valSconto2 As Single, ByVal valSconto3 As Single,
                           ByVal bitAggAutomDaPrzBase As Boolean, ByVal valPrezzoIvato As Decimal, ByVal intIDCodiceIva As Integer, ByVal valImportoFisso As Decimal, ByVal intIDPrzBase As Integer,
                           ByVal bitManuale As Boolean, ByVal bitPrzBaseSelezionato As Boolean, ByVal valAliquotaIva As Decimal, ByVal ConnessionePerCopia As String)
        Dim strInsert As String = "INSERT INTO TabListiniPrezzi " &
                                  "([IDListino], [IDArticolo], [Prezzo], [percRicarico], [sconto1], [sconto2], [sconto3], [AggAutomDaPrzBase] ,[PrezzoIvato], [IDCodiceIva], [ImportoFisso], [IDPrzBase]," &
                                  " [Manuale], [PrzBaseSelezionato], [AliquotaIva]) " &
                                  "VALUES (@IDListino, @IDArticolo, @Prezzo, @percRicarico, @sconto1, @sconto2, @sconto3, @AggAutomDaPrzBase, @PrezzoIvato, @IDCodiceIva," &
                                  " @ImportoFisso, @IDPrzBase, @Manuale, @PrzBaseSelezionato, @AliquotaIva)"
        Using conn As New SqlConnection(ConnessionePerCopia)
            Dim cmd As New SqlCommand(strInsert, conn)
            cmd.Parameters.AddWithValue("@IDListino", intIDListino)
            cmd.Parameters.AddWithValue("@IDArticolo", intIDArticolo)
            cmd.Parameters.AddWithValue("@Prezzo", valPrezzo)
            cmd.Parameters.AddWithValue("@percRicarico", valpercRicarico)
            cmd.Parameters.AddWithValue("@sconto1", valSconto1)
            cmd.Parameters.AddWithValue("@sconto2", valSconto2)
            cmd.Parameters.AddWithValue("@sconto3", valSconto3)
            cmd.Parameters.AddWithValue("@AggAutomDaPrzBase", bitAggAutomDaPrzBase)
            cmd.Parameters.AddWithValue("@PrezzoIvato", valPrezzoIvato)
            cmd.Parameters.AddWithValue("@IDCodiceIva", intIDCodiceIva)
            cmd.Parameters.AddWithValue("@ImportoFisso", valImportoFisso)
            cmd.Parameters.AddWithValue("@IDPrzBase", intIDPrzBase)
            cmd.Parameters.AddWithValue("@Manuale", bitManuale)
            cmd.Parameters.AddWithValue("@PrzBaseSelezionato", bitPrzBaseSelezionato)
            cmd.Parameters.AddWithValue("@AliquotaIva", valAliquotaIva)
            Try
                conn.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Returns the highest IDArticolo in the receiving archive. If the query fails, or MAX returns
    ''' NULL on an empty table and Convert.ToInt32 rejects it, the message goes to the console and 0
    ''' is returned.
    ''' </summary>
    Public Function SQL_UltimoIDArticolo(ByVal ConnessionePerCopia As String) As Integer
        Dim conteggio As Integer
        Dim strSql As String = "SELECT MAX(IDArticolo) AS UltimoID FROM ARTICOLI "
        Using conn As New SqlConnection(ConnessionePerCopia)
            Dim cmd As New SqlCommand(strSql, conn)
            Try
                conn.Open()
                conteggio = Convert.ToInt32(cmd.ExecuteScalar())
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using
        SQL_UltimoIDArticolo = conteggio
    End Function
    ''' <summary>
    ''' Counts receiving contacts that have the chosen key, always trimmed: VAT number alone, tax
    ''' code alone, or VAT number when both are filled. Example: Piva " 123 " with an empty tax code
    ''' counts rows where Piva equals "123". When both are empty, strSql stays Nothing, but
    ''' CopiaAnagrafica only calls this when one of them is filled.
    ''' </summary>
    Public Function SQL_VerEsistenzaPiva_E_CF_conDiversaConnessione(ByVal strPIva As String, ByVal strCF As String, ByVal connessioneDB As String) As Boolean
        Dim conteggio As Integer = 0
        Dim strSql As String
        Dim strValore As String = Nothing
        Dim sb As New StringBuilder()
        If VerificaLunghezzaNulla.Len2(strPIva) <> 0 And VerificaLunghezzaNulla.Len2(strCF) = 0 Then
            strSql = " SELECT COUNT(*) AS Conta FROM ANAGRAFICA WHERE Piva = @Valore"
            strValore = Trim(strPIva)
        ElseIf VerificaLunghezzaNulla.Len2(strPIva) = 0 And VerificaLunghezzaNulla.Len2(strCF) <> 0 Then
            strSql = " SELECT COUNT(*) AS Conta FROM ANAGRAFICA WHERE CodiceFiscale = @Valore"
            strValore = Trim(strCF)
        ElseIf VerificaLunghezzaNulla.Len2(strPIva) <> 0 And VerificaLunghezzaNulla.Len2(strCF) <> 0 Then
            strSql = " SELECT COUNT(*) AS Conta FROM ANAGRAFICA WHERE Piva = @Valore"
            strValore = Trim(strPIva)
        End If

        Using conn As New SqlConnection(connessioneDB)
            Dim cmd As New SqlCommand(strSql, conn)
            cmd.Parameters.AddWithValue("@Valore", strValore)
            Try
                conn.Open()
                conteggio = Convert.ToInt32(cmd.ExecuteScalar())
                conn.Close()
                If conteggio = 0 Then
                    SQL_VerEsistenzaPiva_E_CF_conDiversaConnessione = False
                ElseIf conteggio > 0 Then
                    SQL_VerEsistenzaPiva_E_CF_conDiversaConnessione = True
                End If
            Catch ex As Exception
                ' A failed query shows the message and passes the exception on to the caller.
                MessageBox.Show(ex.Message)
                Throw
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns the receiver's lowest IDAzienda. An aggregate without GROUP BY yields exactly one
    ''' row, NULL when AZIENDA is empty, and that NULL is mapped to 0, so the loop assigns once.
    ''' </summary>
    Public Function SQL_IDAziendaCorrente_conDiversaConnessione(ByVal connessioneDB As String) As Integer
        Dim IDAzienda As Integer
        Dim strSQL As String = "SELECT MIN(IDAzienda) AS IDAzienda FROM AZIENDA "
        Dim cn As New SqlConnection(connessioneDB)
        Dim da As New SqlDataAdapter(strSQL, cn)
        Dim ds As New DataSet
        cn.Open()
        da.Fill(ds, "AZIENDA")
        cn.Close()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item("IDAzienda") Is DBNull.Value Then
                IDAzienda = 0
            Else
                IDAzienda = ds.Tables(0).Rows(i).Item("IDAzienda")
            End If
        Next
        Return IDAzienda
    End Function
    ''' <summary>
    ''' Returns True when the receiving ARTICOLI already holds this CodiceArticolo. An empty or
    ''' Nothing code leaves the function at its default False, and the article counts as absent.
    ''' A failed query passes its exception on to the caller.
    ''' </summary>
    Public Function SQL_VerEsistenzaCodArt_conDiversaConnessione(ByVal strCodArt As String, ByVal connessioneDB As String) As Boolean
        Dim sb As New StringBuilder()
        If Len2(strCodArt) = 0 Or strCodArt = Nothing Then Exit Function
        ' The code passes through Apici, is trimmed, and is concatenated into the query text.
        Dim strSql As String = " SELECT COUNT(*) FROM ARTICOLI WHERE CodiceArticolo = '" & Trim(Apici(strCodArt)) & "'" & sb.ToString().Substring(0)
        Using conn As New SqlConnection(connessioneDB)
            Dim cmd As New SqlCommand(strSql, conn)
            Try
                conn.Open()
                Dim conteggio As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                conn.Close()
                If conteggio = 0 Then
                    Return False
                Else
                    Return True
                End If
            Catch ex As Exception
                Throw
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns True when the barcode is in the receiver's ARTICOLI or, failing that, in
    ''' BARCODE_VARIANTI; the first hit returns at once. An empty or Nothing barcode returns the
    ''' default False without querying.
    ''' </summary>
    Public Function SQL_verEsistenzaBarcode_conDiversaConnessione(ByVal strBarcode As String, ByVal connessioneDB As String) As Boolean
        Dim sb As New StringBuilder()
        If Len2(strBarcode) = 0 Or strBarcode = Nothing Then Exit Function
        Dim stringa1 As String = " SELECT COUNT(*) FROM ARTICOLI WHERE Barcode = '" & Trim(Apici(strBarcode)) & "'" & sb.ToString().Substring(0)
        Dim ABC As Integer
        Dim conteggio1 As Boolean
        ' sqlScalar_bit turns the count into a Boolean, which becomes an Integer here. A count of
        ' 3 gives True and then -1; a count of 0 gives False and then 0. So only zero means the
        ' barcode is absent.
        ABC = sqlScalar_bit(stringa1, connessioneDB)
        If ABC = 0 Then
            conteggio1 = False
        Else
            conteggio1 = True
            SQL_verEsistenzaBarcode_conDiversaConnessione = True
            Exit Function
        End If
        Dim stringa2 As String = " SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE Barcode = '" & Trim(Apici(strBarcode)) & "'" & sb.ToString().Substring(0)
        Dim ABCA As Integer
        Dim conteggio2 As Boolean
        ABCA = sqlScalar_bit(stringa2, connessioneDB)
        If ABCA = 0 Then
            conteggio2 = False
        Else
            conteggio2 = True
            SQL_verEsistenzaBarcode_conDiversaConnessione = True
            Exit Function
        End If

        ' Reached only when both counts were zero, so this branch always returns False.
        If conteggio1 = False And conteggio2 = False Then
            SQL_verEsistenzaBarcode_conDiversaConnessione = False
        Else
            SQL_verEsistenzaBarcode_conDiversaConnessione = True
        End If
    End Function
    Sub CopiaCategorie()


    End Sub
    ''' <summary>
    ''' Runs Comando on a new connection and returns its scalar as a Boolean, so any nonzero count
    ''' becomes True.
    ''' </summary>
    Function sqlScalar_bit(ByVal Comando As String, ByVal GetSetStrCnn As String) As Boolean
        Dim connr As New SqlConnection(GetSetStrCnn)
        connr.Open()
        Dim cmd As SqlCommand
        cmd = connr.CreateCommand()
        cmd.CommandText = Comando
        ' When the first result is not DBNull, the command runs a second time, and that second
        ' result is the value converted and returned.
        sqlScalar_bit = If(cmd.ExecuteScalar() Is DBNull.Value, False, cmd.ExecuteScalar())
        connr.Close()
    End Function

End Class
