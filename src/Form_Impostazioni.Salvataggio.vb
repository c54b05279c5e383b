Imports System.IO

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save. A company name that InserimentoCorretto refuses stops it; it then calls
    ''' ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA. It then
    ''' calls the three tab update methods in a fixed order, 1, 2, 3, each only when its counter is
    ''' above zero. Last, it pushes the login flag to every company. The wait cursor and the
    ''' Attendere form stay up for the whole sequence. Any exception thrown in the three update
    ''' methods, including a failed number conversion, ends up in this method's Catch.
    ''' </summary>
    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        If InserimentoCorretto() = False Then Exit Sub
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Attendere.Show()

            'CONTA NUMERO DI RECORD PER VERIFICARE SE E' UN INSERIMENTO O UNA MODIFICA
            Call ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA()

            ' Tab 1 is written only when intNUmApertureSk1 is greater than zero. With a counter of
            ' zero, the company data already stored is left as it is.
            If intNUmApertureSk1 > 0 Then
                Call AggiornaDatiScheda1()
            End If

            ' Tab 2 uses the same gate on intNUmApertureSk2. When it is zero, TAB_PARAMETRI, the
            ' barcode table and the configuration file are not written by this save.
            If intNUmApertureSk2 > 0 Then
                Call AggiornaDatiScheda2()
            End If

            ' Tab 3 (price lists) runs only when intNUmApertureSk3 is above zero.
            If intNUmApertureSk3 > 0 Then
                Call AggiornaDatiScheda3()
            End If

            ' The confirmation appears before the login flag is applied below, so an exception in
            ' that later call still reaches the Catch after this message has been shown.
            MessageBox.Show("Dati aggiornati correttamente!", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

            'ABILITARE IL LOGIN PER GLI UTENTI IN TUTTE LE AZIENDE GESTITE IN QUESTO DATABASE
            If opzLogin.Checked = True Then
                ' Applies to all companies in the database. Unlike the DBAttivaLogin column
                ' written in AggiornaDatiScheda2, it runs on every save, whatever the tab counters
                ' are.
                Call Mod_SQL_UTENTI.SQL_AbilitaLoginUtentePerTutteLeAziende(True)
            Else
                Call Mod_SQL_UTENTI.SQL_AbilitaLoginUtentePerTutteLeAziende(False)
            End If

            ' On the success path the cursor and the wait form are reset here. The Catch block
            ' does the same on the error path.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Attendere.Close()

        Catch ex As Exception

            ' Resets the cursor, closes the wait form and shows ex.Message, but all three steps
            ' happen only when VerificaFormAperto reports the Attendere form as open.
            If VerificaFormAperto("Attendere") = True Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Attendere.Close()  'nasconde il form
                MessageBox.Show(ex.Message)
                Exit Sub
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reads the company master data from the tab 1 text boxes and records the logo file name and
    ''' logo copy mode. It then optionally copies the logo into the archive folder. Only when
    ''' Registra is False does it update the AZIENDA row and mirror the main identity fields into a
    ''' separately named archive.
    ''' </summary>
    Public Sub AggiornaDatiScheda1()
        'CONTROLLI SULLA CORRETTEZZA DEI DATI INSERITI

        Dim RagSociale As String = Trim(txtRagSociale.Text)
        ' Nearly every field is trimmed, so leading and trailing spaces never reach the database
        ' for these values.
        Dim Telefono1 As String = Trim(txtTelefono1.Text)
        Dim Telefono2 As String = Trim(TxtTelefono2.Text)
        Dim Fax As String = Trim(txtFax.Text)
        Dim Mail As String = Trim(txtEmail.Text)
        Dim SitoWeb As String = Trim(txtSitoWeb.Text)
        Dim Indirizzo As String = Trim(txtIndirizzo.Text)
        Dim Città As String = Trim(txtCittà.Text)
        Dim Provincia As String = Trim(txtPr.Text)
        Dim CAP As String = Trim(txtCAP.Text)
        Dim Nazione As String = Trim(txtNazione.Text)
        Dim CodNazione As String = Trim(txtCodNazione.Text)
        Dim IndirizzoSede1 As String = Trim(txtIndirizzo_Sede1.Text) 'sede secondaria 1
        Dim CittàSede1 As String = Trim(txtCittà_Sede1.Text)         'sede secondaria 1
        Dim ProvinciaSede1 As String = Trim(txtProvincia_Sede1.Text) 'sede secondaria 1
        Dim CapSede1 As String = Trim(txtCAP_Sede1.Text)             'sede secondaria 1
        Dim TelefonoSede1 As String = Trim(txtTelefono_Sede1.Text)   'sede secondaria 1
        Dim FaxSede1 As String = Trim(txtFax_Sede1.Text)             'sede secondaria 1

        ' These three branch-2 values are taken without Trim, so any surrounding spaces typed by
        ' the user are stored as they are.
        Dim IndirizzoSede2 As String = txtIndirizzo_Sede2.Text
        Dim CittàSede2 As String = txtCittà_Sede2.Text
        Dim ProvinciaSede2 As String = txtProvincia_Sede2.Text
        Dim capSede2 As String = Trim(txtCap_Sede2.Text)
        Dim TelefonoSede2 As String = Trim(txtTelefono_Sede2.Text)
        Dim FaxSede2 As String = Trim(txtFax_Sede2.Text)
        Dim PartitaIva As String = Trim(txtPIVA.Text)
        Dim CodiceFiscale As String = Trim(txtCF.Text)
        Dim NumCCIAA As String = Trim(txtNumCCIAA.Text)
        Dim Attività As String = Trim(txtAttività.Text)
        Dim Amministratore As String = Trim(txtAmministratore.Text)
        ' IDBanca is never assigned in this method, so SQL_UPDATE_AZIENDA always receives the
        ' Integer default 0 for it.
        Dim IDBanca As Integer
        Dim CodAzienda As String = Trim(txtCodAzienda.Text)
        Dim Banca As String = Trim(txtBanca.Text)
        Dim IBANBanca As String = Trim(txtCodIBAN.Text)
        ' Allegato keeps the full source path of the logo and is stored in AZIENDA. The local copy
        ' below uses only the separate file name in txtNomeFileLogo.
        Dim Allegato As String = Trim(txtPathFIleLogo.Text)
        Dim CapitaleSociale As String = Trim(txtCapitaleSociale.Text)
        Dim PEC As String = Trim(txtPEC.Text)

        ' An empty name becomes Nothing rather than an empty string. That Nothing is what
        ' _AggnomeFileLogo receives.
        Dim nomeLogoLocale As String
        ' Len2 decides emptiness here and below, so the field is tested before it is trimmed.
        If Len2(txtNomeFileLogo.Text) <> 0 Then
            nomeLogoLocale = Trim(txtNomeFileLogo.Text)
        Else
            nomeLogoLocale = Nothing
        End If

        ' pathLogo is the copy source. When it is Nothing, the copy step below is skipped
        ' entirely.
        Dim pathLogo As String
        If Len2(txtPathFIleLogo.Text) <> 0 Then
            pathLogo = Trim(txtPathFIleLogo.Text)
        Else
            pathLogo = Nothing
        End If

        'AGGIORNA IL FILE XML WE LA COPIA LOCALE DEL LOGO
        _AggnomeFileLogo(nomeLogoLocale)

        ' In local mode the logo goes to <program folder>\<strCartellaArchivio>\ImmagineLogo. The
        ' folder is created on first use.
        If opzCopiaLogoLocale.Checked = True Then
            _AggtipologiaPathLogo("Locale")
            Dim PercorsoCopiaLocale As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "ImmagineLogo"
            If Not System.IO.Directory.Exists(PercorsoCopiaLocale) Then
                System.IO.Directory.CreateDirectory(PercorsoCopiaLocale)
            End If

            ' The copy needs a non-empty source path. It is skipped only when the source already is
            ' the file in the folder, so a different image saved under an existing name replaces
            ' the old file through the overwrite flag of File.Copy.
            If Len2(pathLogo) <> 0 Then
                If Not String.Equals(Path.GetFullPath(pathLogo), Path.GetFullPath(PercorsoCopiaLocale & "\" & nomeLogoLocale), StringComparison.OrdinalIgnoreCase) Then
                    File.Copy(pathLogo, PercorsoCopiaLocale & "\" & nomeLogoLocale, True)
                End If
            End If
        Else
            ' In "NoCopia" mode only the mode is recorded, and no file is touched.
            _AggtipologiaPathLogo("NoCopia")
        End If


        'IMPOSTAZIONI DOCUMENTI
        Dim IvaPerCassa As Boolean
        ' The cash-accounting VAT flag is read here and passed to SQL_UPDATE_AZIENDA together with
        ' the company data.
        IvaPerCassa = opzIvaPerCassa.Checked


        ' The AZIENDA update and the archive mirroring run only when Registra is False. When it is
        ' True, only the logo file and mode steps above take effect for tab 1.
        If Registra = False Then
            'AGGIORNA I PARAMETRI DI SETTAGGIO PRESENTI IN ANAGRAFICA AZIENDA
            Call ModSQL_TabAZIENDA.SQL_UPDATE_AZIENDA(RagSociale, Telefono1, Telefono2, Fax, Mail, SitoWeb, Indirizzo, Città, Provincia, CAP,
                                                      IndirizzoSede1, CittàSede1, ProvinciaSede1, CapSede1, TelefonoSede1, FaxSede1,
                                                      IndirizzoSede2, CittàSede2, ProvinciaSede2, capSede2, TelefonoSede2, FaxSede2,
                                                      PartitaIva, CodiceFiscale, NumCCIAA, Attività, Amministratore,
                                                      IDBanca, Banca, IBANBanca, "", "", "", "", "", "", Allegato,
                                                      IvaPerCassa, Nazione, CodNazione, CapitaleSociale, PEC, CodAzienda)

            ' The current company becomes the lowest IDAzienda in AZIENDA. For example, with rows
            ' 3, 5 and 9, intIDAziendaCorrente is set to 3.
            intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)
            ' The ID is inserted as quoted text into the query to read that company's archive
            ' name.
            Dim strNomeArchivio As String = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")

            ' Only a company whose NomeArchivio differs from "BelbeRel" gets the five identity
            ' fields copied into its own archive: name, VAT number, fiscal code, address and city.
            If strNomeArchivio <> "BelbeRel" Then
                'AGGIORNA I DATI ANCHE NEL DB DEL NUOVO ARCHIVIO (QUELLO COPIATO DA "BelbeRel")
                Call Sql_AggiornaDatiINNuovoArchivio(RagSociale, PartitaIva, CodiceFiscale, Indirizzo, Città, strNomeArchivio)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects the program defaults from tab 2 and writes them in three steps. First it writes the
    ''' barcode table. Next it writes every TAB_PARAMETRI column in a single UPDATE. Then it writes
    ''' a series of settings through the underscore helper methods. SettingsManager.EsportaSettings
    ''' runs last, so the configuration file it writes reflects all the helper updates made before
    ''' it.
    ''' </summary>
    Public Sub AggiornaDatiScheda2()
        'CONTROLLI SULLA CORRETTEZZA DEI DATI INSERITI
        Dim IVApredef As Integer
        ' Each empty ID field becomes 0. Any other text goes through VB's implicit
        ' String-to-Integer conversion, which throws on non-numeric input and ends in the save
        ' handler's Catch.
        If Len2(txtIDCodIva.Text) = 0 Then
            IVApredef = 0
        Else
            IVApredef = txtIDCodIva.Text
        End If

        Dim Umpredef As Integer
        If Len2(txtIDUMPredef.Text) = 0 Then
            Umpredef = 0
        Else
            Umpredef = txtIDUMPredef.Text
        End If

        Dim Umpeso As String
        If Len2(txtUmPredefPeso.Text) = 0 Then
            Umpeso = ""
        Else
            Umpeso = Trim(txtUmPredefPeso.Text)
        End If

        Dim CategPredef As Integer
        If Len2(txtIDCategPredef.Text) = 0 Then
            CategPredef = 0
        Else
            CategPredef = txtIDCategPredef.Text
        End If

        Dim MagPredef As Integer
        If Len2(txtIDMagazzinoPredef.Text) = 0 Then
            MagPredef = 0
        Else
            MagPredef = txtIDMagazzinoPredef.Text
        End If

        Dim Movimenta As Boolean
        Movimenta = opzMovimentaArtSottoScorta.Checked

        ' The options are tested in order and the first checked one is stored under
        ' "PrezzoArticoloInDoc". If none is checked, nothing is written and the earlier value
        ' stays.
        If opzPrzListinoEScNominativo.Checked = True Then
            Call _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzPrzListinoEScNominativo")
        ElseIf opzPrzEScAssociati.Checked = True Then
            Call _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzPrzEScAssociati")
        ElseIf opzUltimoPrezzoCliente.Checked = True Then
            Call _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzUltimoPrezzoCliente")
        End If

        Dim IncrementaQta As Boolean
        IncrementaQta = opzIncrQuantitòSullaRiga.Checked

        Dim InserisciLotto As Boolean
        InserisciLotto = opzInsLottoConScadImmediata.Checked

        Dim AttivaLogin As Boolean
        AttivaLogin = opzLogin.Checked

        Dim verificaInsCodFiscale As Boolean
        verificaInsCodFiscale = opzCodFiscaleObbligatorio.Checked

        Dim verificaInsPiva As Boolean
        verificaInsPiva = opzPivaObbligatorio.Checked

        ' The account IDs use Convert.ToInt32. Text such as "12a" throws a FormatException, which
        ' also reaches the save handler's Catch.
        Dim IDContoAcq As Integer
        If Len2(txtIDContoAcq.Text) = 0 Then
            IDContoAcq = 0
        Else
            IDContoAcq = Convert.ToInt32(txtIDContoAcq.Text)
        End If

        Dim IDContoServizi As Integer
        If Len2(txtIDContoServizi.Text) = 0 Then
            IDContoServizi = 0
        Else
            IDContoServizi = Convert.ToInt32(txtIDContoServizi.Text)
        End If

        Dim IDcontoVendite As Integer
        If Len2(txtIDContoVendite.Text) = 0 Then
            IDcontoVendite = 0
        Else
            IDcontoVendite = Convert.ToInt32(txtIDContoVendite.Text)
        End If

        Dim CodContropEBanca As String = Trim(txtCodContropEBanca.Text)
        Dim CodContropUBanca As String = Trim(txtCodContropUBanca.Text)
        Dim CodContropECassa As String = Trim(txtCodContropECassa.Text)
        Dim CodContropUCassa As String = Trim(txtCodContropUCassa.Text)
        ' The withholding rate is a Single converted implicitly from text, so the decimal
        ' separator of the current culture applies. For example, "20,5" gives 20.5 under an
        ' Italian culture.
        Dim AliquotaRitenutaAcconto As Single
        If Len2(txtRitAcconto.Text) = 0 Then
            AliquotaRitenutaAcconto = 0
        Else
            AliquotaRitenutaAcconto = txtRitAcconto.Text
        End If

        Dim AvvisaQtaInferiore As Boolean
        AvvisaQtaInferiore = opzAvvisaQtaInferiore.Checked

        Dim AvvisaQtaInferioreAConfez As Boolean
        AvvisaQtaInferioreAConfez = chkAvvisaQtaInseritainferioreColle.Checked

        Dim EcoContributo As Boolean
        EcoContributo = opzEcoContributo.Checked

        Dim CentriDiCosto As Boolean
        CentriDiCosto = opzCentriDiCosto.Checked

        Dim NumDecimaliPrezzo As Integer
        ' The three decimal-count combos are converted without an empty check, so an empty combo
        ' text throws before any TAB_PARAMETRI write.
        NumDecimaliPrezzo = Convert.ToInt32(cmbNumDecPrezzi.Text)

        Dim NumDecimaliQTA As Integer
        NumDecimaliQTA = Convert.ToInt32(cmbNumDecimaliQta.Text)

        Dim DecimaliTotDoc As Integer
        DecimaliTotDoc = Convert.ToInt32(cmbNumDecTotDoc.Text)

        Dim bitGeneraBarcode As Boolean
        ' bitGeneraBarcode simply mirrors opzBarcodeAutom.Checked and is stored in the
        ' GeneraBarcode column.
        If opzBarcodeAutom.Checked = True Then
            bitGeneraBarcode = True
        Else
            bitGeneraBarcode = False
        End If

        'Genera Barcode => codice barcode di partenza----------------------------------
        Dim CodiceBarcodeDiPartenza As String = Trim(txtBarcodePartenza.Text).ToString
        'AGGIORNA I VALORI IN TabTipiBarcode
        cl.UpdateQuery("UPDATE TabTipiBarcode SET [predefinito] = 'False'", Nothing)
        ' Every barcode type was first marked non-default by the UPDATE above, on its own
        ' connection, and then only the selected ID is set back to True. If the combo has no
        ' SelectedValue, DBNull is sent and "ID = NULL" matches no row, so afterwards no type is
        ' the default.
        Using connBarcode As New SqlClient.SqlConnection(GetConnectionString)
            connBarcode.Open()
            Dim cmdPredefinito As New SqlClient.SqlCommand("UPDATE TabTipiBarcode SET [predefinito] = 'True' WHERE ID = @ID", connBarcode)
            ' The If operator turns a Nothing SelectedValue into DBNull.Value, because
            ' AddWithValue cannot send Nothing as a SQL value.
            cmdPredefinito.Parameters.AddWithValue("@ID", If(cmbTipoBarcode.SelectedValue, DBNull.Value))
            cmdPredefinito.ExecuteNonQuery()

            'CODICE FISSO
            If txtBarcodePartenza.Visible = True Then
                ' The starting code is written only while txtBarcodePartenza is visible. When the
                ' text box is hidden, the stored CodiceFisso of the selected type is left
                ' unchanged.
                Dim cmdCodiceFisso As New SqlClient.SqlCommand("UPDATE TabTipiBarcode SET [CodiceFisso] = @CodiceFisso WHERE ID = @ID", connBarcode)
                cmdCodiceFisso.Parameters.AddWithValue("@CodiceFisso", CodiceBarcodeDiPartenza)
                cmdCodiceFisso.Parameters.AddWithValue("@ID", If(cmbTipoBarcode.SelectedValue, DBNull.Value))
                cmdCodiceFisso.ExecuteNonQuery()
            End If
        End Using

        'Codici RMD
        Dim AggiornaCodArtInMovimenti As Boolean = opzUpdCodArtInMov.Checked
        ' The global code is stored as typed (trimmed) even when chkRMDunico is unchecked. The
        ' flag is stored separately in UsaRDMPerArticolo.
        Dim CodiceRMDGlobale As String = Trim(txtCodRDMUnico.Text).ToString
        Dim Rmdunico As Boolean = False
        If chkRMDunico.Checked = True Then
            Rmdunico = True
        End If
        '-------------------------------------------------------------------------------------

        'AGGIORNA I VALORI IN TAB_PARAMETRI
        Dim UpdateParameters As String = "UPDATE TAB_PARAMETRI SET [AliquotaPredef] = @AliquotaPredef ,[IDUmPredef] = @IDUmPredef ,[UmPesoPredef] = @UmPesoPredef,[IDCategoriaPredef] = @IDCategoriaPredef,[IDMagazzinoPredef] = @IDMagazzinoPredef,[MovimentaArticoloQtaZero] = @MovimentaArticoloQtaZero,[IncrementaQtaInRigaDoc] = @IncrementaQtaInRigaDoc,[ProponiLottoScadImmediata] = @ProponiLottoScadImmediata,[DBAttivaLogin] = @DBAttivaLogin,[verificaInsCodFiscale] = @verificaInsCodFiscale,[verificaInsPiva] = @verificaInsPiva,[IDContoAcq] = @IDContoAcq,[IDContoVend] = @IDContoVend,[IDContoServ] = @IDContoServ,[CodContoEBanca] = @CodContoEBanca,[CodContoUBanca] = @CodContoUBanca,[CodContoECassa] = @CodContoECassa,[CodContoUCassa] = @CodContoUCassa,[PercRitAcconto] = @PercRitAcconto,[AvvisaQtaInferiore] = @AvvisaQtaInferiore,[AvvisaQtaInferioreAConfezione] = @AvvisaQtaInferioreAConfezione,[EcoContributo] = @EcoContributo,[CentriDiCosto] = @CentriDiCosto,[NumDecPrezzo] = @NumDecPrezzo,[NumDecQta] = @NumDecQta,[NumDecTotaliDoc] = @NumDecTotaliDoc,[GeneraBarcode] = @GeneraBarcode,[AggiornaCodArtInMovimenti] = @AggiornaCodArtInMovimenti,[CodiceRDMGlobale] = @CodiceRDMGlobale,[UsaRDMPerArticolo] = @UsaRDMPerArticolo"

        ' The UPDATE has no WHERE clause, so every row of TAB_PARAMETRI receives these values.
        Using conn As New SqlClient.SqlConnection(GetConnectionString)
            Dim command As New SqlClient.SqlCommand(UpdateParameters, conn)
            ' Parameter names match the placeholders in UpdateParameters one for one. Adding a
            ' column needs an edit in both places, or the command fails for the undeclared
            ' parameter.
            command.Parameters.AddWithValue("@AliquotaPredef", IVApredef)
            command.Parameters.AddWithValue("@IDUmPredef", Umpredef)
            command.Parameters.AddWithValue("@UmPesoPredef", Umpeso)
            command.Parameters.AddWithValue("@IDCategoriaPredef", CategPredef)
            command.Parameters.AddWithValue("@IDMagazzinoPredef", MagPredef)
            command.Parameters.AddWithValue("@MovimentaArticoloQtaZero", Movimenta)
            command.Parameters.AddWithValue("@IncrementaQtaInRigaDoc", IncrementaQta)
            command.Parameters.AddWithValue("@ProponiLottoScadImmediata", InserisciLotto)
            command.Parameters.AddWithValue("@DBAttivaLogin", AttivaLogin)
            command.Parameters.AddWithValue("@verificaInsCodFiscale", verificaInsCodFiscale)
            command.Parameters.AddWithValue("@verificaInsPiva", verificaInsPiva)
            command.Parameters.AddWithValue("@IDContoAcq", IDContoAcq)
            command.Parameters.AddWithValue("@IDContoVend", IDcontoVendite)
            command.Parameters.AddWithValue("@IDContoServ", IDContoServizi)
            command.Parameters.AddWithValue("@CodContoEBanca", CodContropEBanca)
            command.Parameters.AddWithValue("@CodContoUBanca", CodContropUBanca)
            command.Parameters.AddWithValue("@CodContoECassa", CodContropECassa)
            command.Parameters.AddWithValue("@CodContoUCassa", CodContropUCassa)
            command.Parameters.AddWithValue("@PercRitAcconto", AliquotaRitenutaAcconto)
            command.Parameters.AddWithValue("@AvvisaQtaInferiore", AvvisaQtaInferiore)
            command.Parameters.AddWithValue("@AvvisaQtaInferioreAConfezione", AvvisaQtaInferioreAConfez)
            command.Parameters.AddWithValue("@EcoContributo", EcoContributo)
            command.Parameters.AddWithValue("@CentriDiCosto", CentriDiCosto)
            command.Parameters.AddWithValue("@NumDecPrezzo", NumDecimaliPrezzo)
            command.Parameters.AddWithValue("@NumDecQta", NumDecimaliQTA)
            command.Parameters.AddWithValue("@NumDecTotaliDoc", DecimaliTotDoc)
            command.Parameters.AddWithValue("@GeneraBarcode", bitGeneraBarcode)
            command.Parameters.AddWithValue("@AggiornaCodArtInMovimenti", AggiornaCodArtInMovimenti)
            command.Parameters.AddWithValue("@CodiceRDMGlobale", CodiceRMDGlobale)
            command.Parameters.AddWithValue("@UsaRDMPerArticolo", Rmdunico)

            conn.Open()
            ' The affected-row count is only written to the console and is not checked.
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()
        End Using

        'PENDING ORDER
        _AggiornaPathFileRegNoteArtDaOrdinare(Trim(txtPathArticoliDaOrdinare.Text))

        'AUTOSIZE RIGHE IN DGARTICOLI
        _Agg_AutoSizeRows(opzAutoSizeRows.Checked)

        'GESTIONE LOTTI/SERIALI PER TUTTI GLI ARTICOLI
        _Agg_GestLottiSeriali(chkAbiitaLottiSeriali.Checked)

        'DATA PROD. LOTTO PER TUTTI GLI ARTICOLI
        _Agg_DataProdLottoUgualeADataDoc(opzDataProduzLotto.Checked)

        'CARICO RAPIDO PER TUTTI GLI ARTICOLI SERIALI
        _Agg_CaricoScaricoRapidoArtSeriale(opzCaricoRapArtConSeriale.Checked)

        Dim TipoArticoloScelto As String
        Dim TipoArticolo As Integer

        'CERCA ID TIPO ARTICOLO IN BASE ALLA STRINGA PASSATA
        TipoArticoloScelto = Trim(cmbTipologiaArticoloPredef.Text)
        ' The article type is chosen by exact, case-sensitive combo text. For example, "Articolo
        ' Con Lotti/Scadenze" maps to 2, while any unlisted or altered label falls back to 0, the
        ' same value as "Articolo con Magazzino".
        TipoArticolo = 0
        Select Case TipoArticoloScelto
            Case "Articolo con Magazzino"
                TipoArticolo = 0
            Case "Articolo Assemblato"
                TipoArticolo = 1
            Case "Articolo Con Lotti/Scadenze"
                TipoArticolo = 2
            Case "Articolo con Numero Seriale"
                TipoArticolo = 3
            Case "Articolo Taglie e Colori"
                TipoArticolo = 4
            Case "Articolo/Servizio Senza Magazzino"
                TipoArticolo = 5
            Case Else
                TipoArticolo = 0
        End Select

        ' The resolved index, 0 to 5, is stored under "IDTipologiaArticoloPredef".
        _AggIndicePredefinito("IDTipologiaArticoloPredef", TipoArticolo)

        ' The custom path is stored in the configuration only in "Personalizzato" mode. If neither
        ' option is checked, no image mode is written.
        If opzParCopyImgLocalArt.Checked = True Then
            _AggtipologiaPathArticoli("Locale")
        ElseIf opzParCopyImgPathPersonArt.Checked = True Then
            _AggtipologiaPathArticoli("Personalizzato")
            _AggpathAllegatiArticoli(Trim(txtPathAllegatiImgArticoli.Text))
        End If

        'AGGIORNA TAB_Parametri PATH COPIA IMMAGINE_ARTICOLO
        Dim PathArtLocale As String = Trim(txtPathAllegatiImgArticoli.Text)
        'NB: LA TABELLA TAB_PARAMETRI POSSIEDE SOLO UN RECORD
        Using connPath As New SqlClient.SqlConnection(GetConnectionString)
            ' PathFolderSaveImage is overwritten from the text box whatever image mode is chosen,
            ' so an empty box stores an empty path.
            Dim cmdPath As New SqlClient.SqlCommand("UPDATE TAB_PARAMETRI SET [PathFolderSaveImage] = @PathFolderSaveImage", connPath)
            cmdPath.Parameters.AddWithValue("@PathFolderSaveImage", PathArtLocale)
            connPath.Open()
            cmdPath.ExecuteNonQuery()
        End Using

        ' An empty field gives 0 days of notice. Other text goes through implicit Integer
        ' conversion and throws if it is not numeric.
        Dim NumGGPreavvScad As Integer
        If Len2(txtNumGGPreavvScad.Text) = 0 Then
            NumGGPreavvScad = 0
        Else
            NumGGPreavvScad = txtNumGGPreavvScad.Text
        End If

        'AGGIORNA IL MODULO E L'XML, DOVE MEMORIZZIAMO I PARAMETRI DI PROGRAMMA
        _AggiornaMostraScadenza(opzAvvisaScadenze.Checked)
        'AVVISO SCADENZA
        _AggiornaNumGGPreavvScad(NumGGPreavvScad)

        'TIPO VALUTA SCELTA
        Dim cmbTipoValutaScelta As String
        ' The combo label is mapped to the symbol that gets stored. For example, "$ (Dollaro)"
        ' gives "$". Both Swiss franc labels are accepted but store different symbols, "CHF" and
        ' "Fr", and any other text stores an empty string.
        Dim abbreviazioneTipoValuta As String = Trim(cmbValuta.Text)

        'CERCA EQUIVALENTE STRINGA IN FUNZIONE DEL VALORE SELEZIONATO NEL COMBO
        Select Case abbreviazioneTipoValuta
            Case "€ (Euro)"
                cmbTipoValutaScelta = "€"
            Case "$ (Dollaro)"
                cmbTipoValutaScelta = "$"
            Case "£ (Sterlina)"
                cmbTipoValutaScelta = "£"
            Case "¥ (Yen)"
                cmbTipoValutaScelta = "¥"
            Case "CHF (Franco Svizzero)"
                cmbTipoValutaScelta = "CHF"
            Case "Fr (Franco Svizzero)"
                cmbTipoValutaScelta = "Fr"
            Case Else
                cmbTipoValutaScelta = ""
        End Select
        _AggTipoValuta(cmbTipoValutaScelta)

        'PDF -> PATH DOVE SALVARE I FILE PDF
        _AggiornaPath_PDF(Trim(txtPercorsoFilePDF.Text))

        ' The document copy mode follows the first checked option. Only "Personalizzato" also
        ' stores the path in txtPathAllegatiDoc.
        If opzParNoCopiaDoc.Checked = True Then
            _AggtipologiaPathDocumenti("NoCopia")
        ElseIf opzParLocaleDoc.Checked = True Then
            _AggtipologiaPathDocumenti("Locale")
        ElseIf opzParPersonalizzDoc.Checked = True Then
            _AggtipologiaPathDocumenti("Personalizzato")
            _AggpathAllegatoDocumenti(Trim(txtPathAllegatiDoc.Text))
        End If

        'FILE PAG_PREDEF VBANCO----
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        If Len2(txtDescrBtn1ModPagVB.Text) = 0 Then
            _AggiornaIDModPag1(0)
            _AggiornaDescr1("")
        Else
            _AggiornaIDModPag1(txtIDModPag1.Text)
            _AggiornaDescr1(Trim(txtDescrBtn1ModPagVB.Text))
        End If

        If Len2(txtDescrBtn2ModPagVB.Text) = 0 Then
            _AggiornaIDModPag2(0)
            _AggiornaDescr2("")
        Else
            _AggiornaIDModPag2(txtIDModPag2.Text)
            _AggiornaDescr2(Trim(txtDescrBtn2ModPagVB.Text))
        End If

        If Len2(txtDescrBtn3ModPagVB.Text) = 0 Then
            _AggiornaIDModPag3(0)
            _AggiornaDescr3("")
        Else
            _AggiornaIDModPag3(txtIDModPag3.Text)
            _AggiornaDescr3(Trim(txtDescrBtn3ModPagVB.Text))
        End If

        If Len2(txtDescrBtn4ModPagVB.Text) = 0 Then
            _AggiornaIDModPag4(0)
            _AggiornaDescr4("")
        Else
            _AggiornaIDModPag4(txtIDModPag4.Text)
            _AggiornaDescr4(Trim(txtDescrBtn4ModPagVB.Text))
        End If
        '---------------------------------


        'DATAGRID DETTAGLI COLORE DI SFONDO PANNELLO E COLORE DELLE RIGHE
        Call _Agg_BackColorDgDettagli("ColSfondoDGDettagli", dgTestDoc.BackgroundColor.ToArgb)
        Call _Agg_BackColorDgDettagli("ColRIgheDgDettagli", dgTestDoc.RowsDefaultCellStyle.BackColor.ToArgb)

        'INSERIMENTO RAPIDO BARCODE IN DOC
        Call _Agg_InsRapidoBarcodeInDoc(chkInsRapidoBarcodeInDOc.Checked)

        'INCLUSIONE LINEE DESCRITTIVE
        Call _Agg_StatoCheckBox("chkLineeDescrInclusione", "", chkLineeDescrInclusione.Checked)

        'AGGIORNA IL FILE DI CONFIGURAZIONE CON IL TEMPO DI TIMEOUT
        Call StatoConnessione.SaveHttpTime(cmbTimeout.Text)

        'SALVA LE MODIFICHE SUL FILE DI CONFIGURAZIONE
        SettingsManager.EsportaSettings()

    End Sub

    ''' <summary>
    ''' Stores the price-list settings. When Registra is True, list descriptions and article rows
    ''' are inserted. Otherwise the descriptions are inserted if TabListiniDescrizione is empty, and
    ''' the existing rows are updated if it is not. Every branch finishes by refreshing the summary
    ''' of enabled price lists.
    ''' </summary>
    Public Sub AggiornaDatiScheda3()
        'CONTROLLI SULLA CORRETTEZZA DEI DATI INSERITI

        If Registra = True Then

            'INSERISCE DATI INACTAB_DescrizioneListini 
            Call InserisciInTabDescrizioneListiniPerAzienda()

            'INSERISCE I DATI NELLA TABELLA DEGLI ARTICOLI (l'intento è quello di copiare le info da un listino all'altro, utile soprattutto quando un articolo non è associato a un listino)
            Call InserisciInTabMagazzino()

            'VISUALIZZA TABELINA RIEPILOGATIVA DEI LISTINI ABILITATI
            Call VisualizzaListiniAbilitati()

        Else
            'AGGIORNA 'ABILITATO E DESCRIZIONE ARTICOLI'
            Dim NumListini As Integer = ModSQL_TabListiniDescrizione.SQL_ContaRecord_TabListiniDescrizione(Nothing)
            ' A count of zero means no description rows exist yet, so they are inserted instead of
            ' updated.
            If NumListini = 0 Then

                'INSERISCI DATI IN TAB LISTINI DESCRIZIONE
                Call InserisciInTabDescrizioneListiniPerAzienda()

                'VISUALIZZA TABELINA RIEPILOGATIVA DEI LISTINI ABILITATI
                Call VisualizzaListiniAbilitati()

            Else
                ' With rows already present, the current enabled flags and descriptions are
                ' applied to the existing records.
                Call AggiornaModificheInTabListiniDescrizione()

                'VISUALIZZA TABELINA RIEPILOGATIVA DEI LISTINI ABILITATI
                Call VisualizzaListiniAbilitati()

            End If
        End If

    End Sub

    'SCHEDA 1 ANAGRAFICA AZIENDA=========================================================================================================================================
    '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^


    Private Sub btnPathFileScontrino_Click(sender As Object, e As EventArgs) Handles btnPathFileScontrino.Click
        ' Lets the user pick the folder for the receipt file and shows it in txtPercorsoECR.
        Dim dir As New System.Windows.Forms.FolderBrowserDialog
        dir.Description = "Salva il file dello scontrino in: "
        If dir.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim filePath = dir.SelectedPath
            ' Replace collapses any doubled backslash in the chosen path into a single one.
            txtPercorsoECR.Text = filePath.ToString.Replace("\\", "\")
        End If

        ' The document settings are saved whenever the flag is True, including when the dialog was
        ' cancelled and the path did not change.
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    Private Sub Panel6_Paint(sender As Object, e As PaintEventArgs) Handles Panel6.Paint
    End Sub

    '<<<<<<<<<<<<<<<<<<<<<<< SCHEDA 1 ANAGRAFICA AZIENDA =============================================

    'SCHEDA 2 PARAMETRI PROGRAMMA=========================================================================================================================================
    '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^

    Private Sub btnVisColonneInDoc_Click(sender As System.Object, e As EventArgs)
        ' Opens the column settings for the document type of the selected row.
        Dim intIDTipoDoc As Integer
        ' With an empty list there is no row to read, so the method returns at once.
        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim conta As Integer = dgElencoDoc.CurrentRow.Index

        ' The type ID comes from the col_IDTipoDocumento cell of the current row.
        intIDTipoDoc = dgElencoDoc.Item("col_IDTipoDocumento", conta).Value
        ' FrmImpostaCol is shown modally, with this form as owner and its name as the caller, so
        ' control returns here only after it closes.
        Dim frm As New FrmImpostaCol
        frm.Owner = Me
        frm.FormChiamante = Me.Name
        frm.intIDTipoDOc = intIDTipoDoc
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The checkbox click handlers save document settings at once through AggiornaImpostazioniDoc,
    ''' without the bitAttivaModificaInSkDoc check used by the combo and text handlers below.
    ''' </summary>
    Private Sub opzVisPrzIvati_Click(sender As Object, e As EventArgs) Handles opzVisPrzIvati.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saves right after the click, once the checked state has changed.
    ''' </summary>
    Private Sub opzVisColNumColli_Click(sender As Object, e As EventArgs) Handles opzVisColNumColli.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Same pattern: every click writes the document settings straight away.
    ''' </summary>
    Private Sub bitVisIntestazioneAzienda_Click(sender As Object, e As EventArgs) Handles bitVisIntestazioneAzienda.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click, without waiting for btnSalva.
    ''' </summary>
    Private Sub bitNonVisTotIvatiInStampa_Click(sender As Object, e As EventArgs) Handles bitNonVisTotIvatiInStampa.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click through AggiornaImpostazioniDoc.
    ''' </summary>
    Private Sub opzNascondiDataScadLotto_Click(sender As Object, e As EventArgs) Handles opzNascondiDataScadLotto.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click through AggiornaImpostazioniDoc.
    ''' </summary>
    Private Sub opzNascondiDataProdLotto_Click(sender As Object, e As EventArgs) Handles opzNascondiDataProdLotto.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click through AggiornaImpostazioniDoc.
    ''' </summary>
    Private Sub opzMOstraSkInteroVB_Click(sender As Object, e As EventArgs) Handles opzMOstraSkInteroVB.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click through AggiornaImpostazioniDoc.
    ''' </summary>
    Private Sub chk_AggPrzAcq_Click(sender As Object, e As EventArgs) Handles chk_AggPrzAcq.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saved on click through AggiornaImpostazioniDoc.
    ''' </summary>
    Private Sub chkSalvaModifDocSenzaConferma_Click(sender As Object, e As EventArgs) Handles chkSalvaModifDocSenzaConferma.Click
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saves through AggiornaImpostazioniDoc whenever the handler is invoked.
    ''' </summary>
    Private Sub opzInFattcaricoInsPrzUltimoMovim_Click(sender As Object, e As EventArgs)
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' Saves through AggiornaImpostazioniDoc whenever the handler is invoked.
    ''' </summary>
    Private Sub opzInFattcaricoInsPrzUltimoFatt_Click(sender As Object, e As EventArgs)
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        Call AggiornaImpostazioniDoc()
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when the index is set from code, so the write happens only
    ''' while bitAttivaModificaInSkDoc is True.
    ''' </summary>
    Private Sub cmbListinoPredef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbListinoPredef.SelectedIndexChanged
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user selection. The flag check still applies.
    ''' </summary>
    Private Sub cmbPagPredefVB_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagPredefVB.SelectionChangeCommitted
        'DOPO IL CLICK SCATTA LA MODIFICA SULLA PROPRIETÀ Visible
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' The COM port is saved through AggiornaImpostazioniDoc, under the same flag check.
    ''' </summary>
    Private Sub cmbPortaCom_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPortaCom.SelectionChangeCommitted
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' The cash register model is saved through AggiornaImpostazioniDoc, under the same flag check.
    ''' </summary>
    Private Sub cmbModRegCassa_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbModRegCassa.SelectionChangeCommitted
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' Validated fires once focus leaves the box and validation has passed, so the note is saved
    ''' once per edit rather than on every keystroke.
    ''' </summary>
    Private Sub txtNotePredefPiePagina_Validated(sender As Object, e As EventArgs) Handles txtNotePredefPiePagina.Validated
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' The general default note follows the same Validated-and-flag rule.
    ''' </summary>
    Private Sub txtNoteGenPredef_Validated(sender As Object, e As EventArgs) Handles txtNoteGenPredef.Validated
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' The register ID follows the same Validated-and-flag rule. Its text is handed to
    ''' AggiornaImpostazioniDoc without any check here.
    ''' </summary>
    Private Sub txtIDCassa_Validated(sender As Object, e As EventArgs) Handles txtIDCassa.Validated
        If bitAttivaModificaInSkDoc = True Then
            Call AggiornaImpostazioniDoc()
        End If
    End Sub

    '<<<<<<<<<<<<<<<<<<<<<<<< SCHEDA 2 PARAMETRI PROGRAMMA =============================================

End Class
