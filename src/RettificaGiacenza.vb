''' <summary>
''' Dialog that adjusts an article's stock. FiltraArticolo fills the article fields and picks a
''' warehouse, and ricavaGiacenza shows that warehouse's stock. EseguiOperazione writes the load or
''' unload movement that turns the current quantity into the one typed in txtNuovaQta. Call
''' PopolaCmbMagazzino before FiltraArticolo: the SelectedValue assignments there only select an
''' item once the combo is bound to the warehouse table.
''' </summary>
Public Class RettificaGiacenza

    ''' <summary>
    ''' Article type code read in FiltraArticolo and read again in EseguiOperazione. 2 means lots
    ''' with expiry, 3 serial numbers and 5 no warehouse. It decides which lot fields are enabled,
    ''' which checks run on confirm, and which current quantity the difference is taken from.
    ''' </summary>
    Private intIDTipologiaArt As Integer
    Dim intIDArticolo As Integer

    ''' <summary>
    ''' Focus goes to the quantity box on every activation as well as on load, so the user can type
    ''' the new stock at once, also after returning from the search or lot dialogs.
    ''' </summary>
    Private Sub RettificaGiacenza_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtNuovaQta.Focus()
    End Sub
    Private Sub RettificaGiacenza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        Me.ActiveControl = txtNuovaQta

    End Sub

    ''' <summary>
    ''' Loads the article with id intIDArt into the read-only fields, sets up the lot/serial panel
    ''' for its type, and chooses the warehouse whose stock is shown. Any exception is shown in a
    ''' message box and ends the method. The frm parameter is not read here.
    ''' </summary>
    Public Sub FiltraArticolo(frm As Form, intIDArt As Integer)
        Dim intIDMag As Integer
        Try

            ' The dataset is filtered on the article id, so normally one row comes back. If
            ' several rows came back, the loop below would leave the values of the last one in the
            ' fields and in intIDTipologiaArt.
            Dim drArticoli As DataSet = SQL_DSArticoli("AND IDArticolo ='" & intIDArt & "'", intIDArt)


            For n As Integer = 0 To drArticoli.Tables(0).Rows.Count - 1
                txtIDArticolo.Text = intIDArt
                txtCodArt.Text = drArticoli.Tables(0).Rows(n)("CodiceArticolo")
                txtDescrizioneArt.Text = drArticoli.Tables(0).Rows(n)("Descrizione")
                ' A NULL available quantity is shown as "0" so that later numeric conversions of
                ' this box do not fail.
                If drArticoli.Tables(0).Rows(n)("QtàDisponibile") Is System.DBNull.Value Then
                    txtQtàDisponibile.Text = "0"
                Else
                    txtQtàDisponibile.Text = drArticoli.Tables(0).Rows(n)("QtàDisponibile")
                End If
                ' Both prices are formatted with SQL_intNumDecPrz decimal places for display only;
                ' EseguiOperazione does not read them back.
                txtPrezzoU.Text = FormatNumber(drArticoli.Tables(0).Rows(n)("PrezzoFornitore"), SQL_intNumDecPrz)

                txtPrezzoUIvato.Text = FormatNumber(drArticoli.Tables(0).Rows(n)("PrezzoFornitoreIvato"), SQL_intNumDecPrz)

                intIDTipologiaArt = drArticoli.Tables(0).Rows(n)("IDTipologiaArticolo")
                ' A NULL associated warehouse becomes 0, which the selection step below reads as
                ' "no warehouse bound to this article".
                If drArticoli.Tables(0).Rows(n)("IDMagazzinoAssociato") Is System.DBNull.Value Then
                    intIDMag = 0
                Else
                    intIDMag = drArticoli.Tables(0).Rows(n)("IDMagazzinoAssociato")
                End If

                ' Codes outside 0 to 5 match no Case, so the type box keeps its previous text.
                Select Case intIDTipologiaArt
                    Case 0
                        txtTipologiaArticolo.Text = "Articolo con Magazzino"
                    Case 1
                        txtTipologiaArticolo.Text = "Articolo Assemblato"
                    Case 2
                        txtTipologiaArticolo.Text = "Articolo Con Lotti/Scadenze"
                    Case 3
                        txtTipologiaArticolo.Text = "Articolo con Numero Seriale"
                    Case 4
                        txtTipologiaArticolo.Text = "Articolo Taglie e Colori"
                    Case 5
                        txtTipologiaArticolo.Text = "Articolo/Servizio Senza Magazzino"
                End Select

            Next


            ' Lot articles (type 2) need lot, expiry and production date, so all those inputs are
            ' enabled. Serial articles (type 3) only get the serial box and the list button.
            If intIDTipologiaArt = 2 Then
                txtLottoSeriale.Enabled = True

                btnApriElencoSerialiLotti.Enabled = True
                txtDataScadenza.Enabled = True
                dteDataScad.Enabled = True

                txtDataProdLotto.Enabled = True
                dteDataProd.Enabled = True

            ElseIf intIDTipologiaArt = 3 Then
                txtLottoSeriale.Enabled = True

                btnApriElencoSerialiLotti.Enabled = True
                txtDataScadenza.Enabled = False
                dteDataScad.Enabled = False

                txtDataProdLotto.Enabled = False
                dteDataProd.Enabled = False

            ElseIf intIDTipologiaArt = 5 Then
                MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbNewLine & vbNewLine &
                                "non può essere movimentato!",
                                "Operazione di rettifica Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                txtLottoSeriale.Enabled = False

                btnApriElencoSerialiLotti.Enabled = False
                txtDataScadenza.Enabled = False
                dteDataScad.Enabled = False

                txtDataProdLotto.Enabled = False
                dteDataProd.Enabled = False
            End If


            ' Warehouse choice has three levels. A user bound to a warehouse gets that warehouse,
            ' and the combo is locked. Otherwise the default from TAB_PARAMETRI is used, or id 1
            ' when that default is 0.
            If MagazzinoAssociatoUtente() <> 0 Then
                cmbMagazzino.Enabled = False
                Dim intIDMagUtenteCoonesso As Integer
                intIDMagUtenteCoonesso = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)

                cmbMagazzino.SelectedValue = intIDMagUtenteCoonesso
            Else
                Dim intIDMagPredef As Integer
                intIDMagPredef = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If intIDMagPredef <> 0 Then
                    cmbMagazzino.SelectedValue = intIDMagPredef
                Else
                    cmbMagazzino.SelectedValue = 1
                End If
            End If
            ' The article's own associated warehouse, when not 0, overrides the choice above.
            ' Example: the user's warehouse is 2 and the article is bound to 4, so stock is read
            ' for 4 and the combo shows 4, even though it stays locked.
            Dim intIDMagSelezionato As Integer
            intIDMagSelezionato = cmbMagazzino.SelectedValue
            If intIDMag <> 0 Then
                intIDMagSelezionato = intIDMag
            Else
                intIDMagSelezionato = cmbMagazzino.SelectedValue
            End If

            ' Changing SelectedValue raises SelectedIndexChanged, which also calls ricavaGiacenza.
            ' The explicit call below still runs in case the index did not change.
            cmbMagazzino.SelectedValue = intIDMagSelezionato

            ricavaGiacenza(intIDArt, intIDMagSelezionato)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the stock of article intIDArt in warehouse intIDMag and writes it into the "Giacenza
    ''' Attuale" box. When the backup service is active and the article's colBACK flag is set, the
    ''' clUSB version of the stock query is used. In every other case the default
    ''' SQL_RicavaGiacenzaArticolo is used.
    ''' </summary>
    Sub ricavaGiacenza(intIDArt As Integer, intIDMag As Integer)
        Dim sngGiacenza As Single

        If clUSB.USB_Serv_Backup_Active = True Then
            Dim bytServBack As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArt & "'")

            If bytServBack = True Then
                sngGiacenza = clUSB.SQL_RicavaGiacenzaArticolo(intIDArt, intIDMag)
            Else
                sngGiacenza = SQL_RicavaGiacenzaArticolo(intIDArt, intIDMag)
            End If
        Else
            sngGiacenza = SQL_RicavaGiacenzaArticolo(intIDArt, intIDMag)
        End If
        ' The Single is written into the box as text. For non-lot articles, EseguiOperazione later
        ' converts this text back into the current quantity.
        txtQtàDisponibile.Text = sngGiacenza
    End Sub


    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()

    End Sub

    Private Sub txtNuovaQta_GotFocus(sender As Object, e As EventArgs) Handles txtNuovaQta.GotFocus
        VariabiliGlobali.YellowColor(txtNuovaQta)


    End Sub

    Private Sub txtNuovaQta_LostFocus(sender As Object, e As EventArgs) Handles txtNuovaQta.LostFocus
        VariabiliGlobali.WhiteColor(txtNuovaQta)
    End Sub

    ''' <summary>
    ''' Any edit turns the box light yellow, on top of the colouring done by the focus handlers.
    ''' </summary>
    Private Sub txtNuovaQta_TextChanged(sender As Object, e As EventArgs) Handles txtNuovaQta.TextChanged
        txtNuovaQta.BackColor = Color.LightYellow


    End Sub


    ''' <summary>
    ''' Re-reads the stock whenever another warehouse is picked. Conversion errors are swallowed
    ''' without a message. One case is binding in PopolaCmbMagazzino before any article is loaded:
    ''' txtIDArticolo is still empty and Convert.ToInt32 of an empty string throws.
    ''' </summary>
    Private Sub cmbMagazzino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectedIndexChanged

        Try
            Dim intIDArticolo As Integer
            Dim intIDMag As Integer
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)

            ricavaGiacenza(intIDArticolo, intIDMag)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds the combo to the "TabMagazzini" table, with warehouse names as display text and
    ''' IDMagazzino as value. FiltraArticolo and EseguiOperazione rely on that value to identify the
    ''' warehouse.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()
        Dim drTabMag As DataSet
        drTabMag = SQL_DSTabMagazzini(Nothing)

        cmbMagazzino.DataSource = drTabMag.Tables("TabMagazzini")

        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' The guards block a missing article, service articles (type 5) and an empty quantity before
    ''' any validation or database work in EseguiOperazione.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBox.Show("Registrare o caricare prima l'articolo!")
            Exit Sub
        End If

        If intIDTipologiaArt = 5 Then
            MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbNewLine & vbNewLine &
                                "non può essere movimentato!",
                                "Operazione di rettifica Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(txtNuovaQta.Text) = 0 Then
            MessageBox.Show("Inserire la quantità!", "ATTENZIONE",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNuovaQta.Focus()
            Exit Sub
        End If

        EseguiOperazione()

    End Sub
    ''' <summary>
    ''' Validates the type-specific inputs and builds a summary for the user to confirm. It then
    ''' computes the load or unload quantity, inserts one movement, refreshes the article stock, and
    ''' reloads the current stock and the lot/serial stock. Any failed check shows a message, moves
    ''' focus and returns before anything is written.
    ''' </summary>
    Sub EseguiOperazione()
        ' Going through ToShortDateString drops the time of day, so the movement is dated at
        ' midnight of the chosen day.
        Dim dtDataOper As Date = dteDataOperazione.Value.ToShortDateString
        Dim bytIDCategoria As Integer,
            intIDArticolo As Integer = Convert.ToInt32(txtIDArticolo.Text)

        Dim strNomeCategoria As String,
             intIDCodIva As Integer

        Dim strCodArtForn As String = Trim(txtCodArt.Text),
            strSerie As String,
            strDescArt As String,
            strCodNumFatt As String,
            strDescMovim As String
        Dim sngQtaCar As Single,
            sngQtaScar As Single,
            sngQtaomaggio As Decimal,
            curPrezzoU As Decimal,
            sngTotImp As Single,
            intAnnoContab As Integer,
            decAliqIva As Decimal,
            intNumFatt As Integer,
            intColDecQta As Integer,
            intColDecPrz As Integer,
            intDestinatazione As Integer,
            intMagDest As Integer,
            intIDMag As Integer,
            intIDUtente As Integer,
            strtipologiamov As String,
            strLottoSeriale As String
        Dim strDataScadenza As String
        Dim dblGiacenzaArt As Single


        Dim strCodiceAzienda As String = ""
        Dim strAliasAzienda As String = ""
        Dim strCodiceFiscale As String = ""
        Dim strPartitaIva As String = ""
        Dim intIDAzienda As Integer = 0
        Dim strNomeCliente As String = ""
        Dim strIndirizzo As String = ""
        Dim strCAP As String = ""
        Dim strLocalita As String = ""
        Dim strProvincia As String = ""
        Dim bytCliente As Boolean = False
        Dim intIDCliente As Integer = 0
        Dim intIDTipoPagamento As Integer = 0
        Dim strTipoPagamento As String = ""
        Dim intIDAgente As Integer = 0
        Dim strNomeAgente As String = ""
        Dim intNumColli As Integer = 0
        Dim bytIDTipoPorto As Integer = 0
        Dim bytIDAspettoEsteriore As Integer = 0
        Dim bytIDCausaleTrasporto As Integer = 0
        Dim bytIDVettore As Integer = 0
        Dim intIDFatt As Integer = 0
        Dim strStato As String = "Definitivo"
        Dim bytTipoMov As Byte = 0
        Dim bytNOTECredito As Boolean = False
        Dim decTotaleDocumento As Decimal = 0

        Dim strTipoCarScar As String
        Dim sngGiacAttuLottoSeriale As Single
        Dim strNote As String = ""
        Dim bytVisOrd As Integer = 0
        Dim bytVisVend As Integer = 0
        Dim intColonnaPref As Integer = 0
        Dim strRagSocOrd As String = ""
        Dim strNoteDaStampiamoci = ""
        Dim strDataProdLotto As String
        Dim intIDCliForDestinazione As Integer


        strDescMovim = "Rettifica quantità"
        ' The accounting year passed with the movement is always the year of the operation date.
        intAnnoContab = CType(dtDataOper.Year, Integer)

        'imposto a 0 i campi utilizzati per scaricare lo sfuso nell'articolo assemblato
        sngTotImp = 0.00
        sngQtaomaggio = 0
        strSerie = ""
        intNumFatt = 0
        strCodNumFatt = ""

        intDestinatazione = 0
        intMagDest = 0

        ' The movement goes to the warehouse selected in the combo at confirm time, not
        ' necessarily the one chosen when the article was loaded.
        intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
        intIDUtente = intIDUtenteConnesso

        ' CSng reads the text with the current culture. The KeyPress handler below only lets
        ' digits and a single comma through.
        Dim sngQtaNew As Single = CSng(txtNuovaQta.Text)

        ' Lot articles need a lot code. An expiry date is optional: an unfilled mask becomes
        ' Nothing, any other text must pass VerificaInserimentoData. For every type other than 2,
        ' strDataScadenza stays Nothing.
        If intIDTipologiaArt = 2 Then
            If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                MessageBox.Show("Lotto Mancante",
                                "Errore di inserimento ",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtLottoSeriale.Focus()
                Exit Sub
            End If


            If VerificaInserimentoData(txtDataScadenza.Text) = True Then
                If txtDataScadenza.Text = "  /  /" Then
                    strDataScadenza = Nothing
                Else
                    strDataScadenza = Trim(txtDataScadenza.Text)
                End If
            Else
                MessageBox.Show("Data Scadenza errata",
                                "Errore di inserimento ",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataScadenza.Focus()
                Exit Sub
            End If

            ' For lot and serial articles, the "current" quantity is the lot/serial stock box, not
            ' the article total. A blank box counts as 0, so the whole new quantity becomes a
            ' load.
            If VerificaLunghezzaNulla.Len2(txtGiacenzaLottoSeriale.Text) = 0 Then
                sngGiacAttuLottoSeriale = 0
            Else
                sngGiacAttuLottoSeriale = CSng(txtGiacenzaLottoSeriale.Text)
            End If

            strNoteDaStampiamoci = "GIACENZA ATTUALE: " & sngGiacAttuLottoSeriale & vbNewLine &
                                       "NUOVA GIACENZA: " & sngQtaNew & vbNewLine &
                                       "DESCRIZIONE: " & Trim(txtDescrizioneArt.Text) & vbNewLine &
                                        "MAGAZZINO: " & Trim(cmbMagazzino.Text) &
                                       "LOTTO: " & Trim(txtLottoSeriale.Text) &
                                       "DATA SCADENZA: " & Trim(txtDataScadenza.Text) & vbNewLine & vbNewLine &
                                       "Confermi?"

        ElseIf intIDTipologiaArt = 3 Then
            If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                MessageBox.Show("Numero Seriale Mancante",
                                "Errore di inserimento ",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtLottoSeriale.Focus()
                Exit Sub
            End If

            ' One serial number can hold at most 1 unit, so any new quantity above 1 is refused
            ' before confirmation.
            If sngQtaNew > 1 Then
                MessageBox.Show("Seriali caricati più di una volta " & vbNewLine &
                                "La qtà non può essere superiore a 1",
                                "Errore di inserimento ",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNuovaQta.Focus()
                Exit Sub
            End If

            If VerificaLunghezzaNulla.Len2(txtGiacenzaLottoSeriale.Text) = 0 Then
                sngGiacAttuLottoSeriale = 0
            Else
                sngGiacAttuLottoSeriale = CSng(txtGiacenzaLottoSeriale.Text)
            End If

            strNoteDaStampiamoci = "GIACENZA ATTUALE: " & sngGiacAttuLottoSeriale & vbNewLine &
                                       "NUOVA GIACENZA: " & sngQtaNew & vbNewLine &
                                       "DESCRIZIONE: " & Trim(txtDescrizioneArt.Text) & vbNewLine &
                                        "MAGAZZINO: " & Trim(cmbMagazzino.Text) &
                                       "N° SERIALE: " & Trim(txtLottoSeriale.Text) & vbNewLine & vbNewLine &
                                       "Confermi?"
        ElseIf intIDTipologiaArt = 5 Then
            MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbNewLine & vbNewLine &
                                "non può essere movimentato!",
                                "Operazione di rettifica Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else

            ' Articles without lots or serials take the current quantity from the warehouse stock
            ' box that ricavaGiacenza filled.
            sngGiacAttuLottoSeriale = txtQtàDisponibile.Text
            strNoteDaStampiamoci = "GIACENZA ATTUALE: " & sngGiacAttuLottoSeriale & vbNewLine &
                                       "NUOVA GIACENZA: " & sngQtaNew & vbNewLine &
                                       "DESCRIZIONE: " & Trim(txtDescrizioneArt.Text) & vbNewLine &
                                        "MAGAZZINO: " & Trim(cmbMagazzino.Text) & vbNewLine & vbNewLine &
                                       "Confermi?"


        End If
        ' The production date is checked for every type, not only for lots. An unfilled mask is
        ' passed on as Nothing, and any other text must be a valid date or nothing is written.
        If txtDataProdLotto.Text = "  /  /" Then
            strDataProdLotto = Nothing
        Else
            If VerificaInserimentoData(txtDataProdLotto.Text) = True Then
                strDataProdLotto = Trim(txtDataProdLotto.Text)
            Else
                MessageBox.Show("Data di Produzione Lotto errata",
                                "Errore di inserimento ",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataProdLotto.Focus()
                Exit Sub
            End If
        End If


        ' The summary shows current stock, new stock, article, warehouse and, for lots or serials,
        ' the code. Only the Yes answer goes on.
        Dim ChiediConfermaOperazione As MsgBoxResult = MessageBox.Show(strNoteDaStampiamoci, "Operazione di Rettifica", MessageBoxButtons.YesNo, MessageBoxIcon.Question)


        ' 7 is the value of No in both MsgBoxResult and DialogResult, so every other answer, here
        ' only Yes, carries out the adjustment.
        If ChiediConfermaOperazione <> 7 Then
            ' Only the difference is moved. Current 10 and new 7 gives SCARICO of 3 with load 0.
            ' Current 4 and new 9 gives CARICO of 5 with unload 0. Equal values give a CARICO of
            ' 0.
            If sngGiacAttuLottoSeriale > sngQtaNew Then
                strTipoCarScar = "SCARICO"
                sngQtaCar = 0
                sngQtaScar = sngGiacAttuLottoSeriale - sngQtaNew

            Else
                strTipoCarScar = "CARICO"
                sngQtaCar = sngQtaNew - sngGiacAttuLottoSeriale
                sngQtaScar = 0

            End If

            ' The article is read again to get category, description and VAT code. The type code
            ' is refreshed from the database as well, overwriting the value from FiltraArticolo.
            Dim drArticoli As DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArticolo & "' ", intIDArticolo)
            For n As Integer = 0 To drArticoli.Tables(0).Rows.Count - 1
                intIDTipologiaArt = drArticoli.Tables(0).Rows(n)("IDTipologiaArticolo")

                bytIDCategoria = drArticoli.Tables(0).Rows(n)("IDcategorie")
                strNomeCategoria = SQL_RicavacategoriaXID(bytIDCategoria)

                strDescArt = drArticoli.Tables(0).Rows(n)("Descrizione")
                intIDCodIva = drArticoli.Tables(0).Rows(n)("IDCodiceIva")

                decAliqIva = SQL_RicavaAliqIva(intIDCodIva)

            Next

            ' The warehouse name from the combo is passed as the movement type text, and the lot
            ' or serial code is passed trimmed. The code is empty for articles that use neither.
            strLottoSeriale = Trim(txtLottoSeriale.Text)
            strtipologiamov = cmbMagazzino.Text
            intDestinatazione = 0
            intMagDest = 0
            intIDCliForDestinazione = 0

            ' All customer, shipping, document and display fields are reset to empty or zero. An
            ' adjustment has no counterpart or document, so the insertion routine gets blanks for
            ' them.
            strCodiceAzienda = ""
            strAliasAzienda = ""
            strCodiceFiscale = ""
            strPartitaIva = ""
            intIDAzienda = 0
            strNomeCliente = ""
            strIndirizzo = ""
            strCAP = ""
            strLocalita = ""
            strProvincia = ""
            bytCliente = 0
            intIDCliente = 0
            intIDTipoPagamento = 0
            strTipoPagamento = ""
            intIDAgente = 0
            strNomeAgente = ""
            intNumColli = 0
            bytIDTipoPorto = 0
            bytIDAspettoEsteriore = 0
            bytIDCausaleTrasporto = 0
            bytIDVettore = 0
            intIDFatt = 0

            bytTipoMov = 0

            bytNOTECredito = 0
            decTotaleDocumento = 0
            strNote = ""
            bytVisOrd = 0
            bytVisVend = 0
            intColonnaPref = 0
            strRagSocOrd = ""


            Dim lngIdForn As Integer
            Dim strNomeForn As String

            ' The article's supplier id and name travel with the movement.
            lngIdForn = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'", Nothing)

            strNomeForn = Trim(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & lngIdForn & "'"))

            ' The clUSB insert and stock update are used only when three things hold: the backup
            ' service is active, the backup drive is reported gone, and the article's colBACK flag
            ' is set. Every other case, including an active service with the drive present, uses
            ' the default routines with the same arguments.
            If clUSB.USB_Serv_Backup_Active = True Then 'servizio di backup attivo
                Dim bytServBack As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArticolo & "'")
                If clUSB.USB_Drive_Backup_IsGone = True Then
                    If bytServBack = True Then

                        clUSB.SQL_InserisciMovimentiInMagazzino(dtDataOper, bytIDCategoria, strNomeCategoria, intIDArticolo, strCodArtForn,
                                         strDescArt, 0, "", sngQtaCar, sngQtaScar, sngQtaomaggio, strDescMovim,
                                        intAnnoContab, sngTotImp, intNumFatt, intColDecQta, intColDecPrz,
                                        intDestinatazione, intIDMag, intIDUtente, intIDCodIva, decAliqIva,
                                    intIDFatt, strTipoCarScar, strLottoSeriale, ToNullableDate(strDataScadenza), intIDTipologiaArt, Nothing, Nothing,
                                    Nothing, Nothing, Nothing, Nothing, Nothing, strtipologiamov, Nothing, strDescMovim, bytVisOrd,
                                   bytVisVend, intColonnaPref, strRagSocOrd, strNote, lngIdForn, strNomeForn,
                                   ToNullableDate(strDataProdLotto), False, "", 0)
                        'aggiorno la qta disponibile della stringa del db Utilizzato
                        clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArticolo)

                    Else

                        SQL_InserisciMovimentiInMagazzino(dtDataOper, bytIDCategoria, strNomeCategoria, intIDArticolo, strCodArtForn,
                                               strDescArt, 0, "", sngQtaCar, sngQtaScar, sngQtaomaggio, strDescMovim,
                                              intAnnoContab, sngTotImp, intNumFatt, intColDecQta, intColDecPrz,
                                              intDestinatazione, intIDMag, intIDUtente, intIDCodIva, decAliqIva,
                                          intIDFatt, strTipoCarScar, strLottoSeriale, ToNullableDate(strDataScadenza), intIDTipologiaArt, Nothing, Nothing,
                                          Nothing, Nothing, Nothing, Nothing, Nothing, strtipologiamov, Nothing, strDescMovim, bytVisOrd,
                                         bytVisVend, intColonnaPref, strRagSocOrd, strNote, lngIdForn, strNomeForn,
                                         ToNullableDate(strDataProdLotto), False, "", 0)

                        'aggiorno la qta disponibile della stringa del db Utlizzato
                        SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)

                    End If

                Else
                    SQL_InserisciMovimentiInMagazzino(dtDataOper, bytIDCategoria, strNomeCategoria, intIDArticolo, strCodArtForn,
                                               strDescArt, 0, "", sngQtaCar, sngQtaScar, sngQtaomaggio, strDescMovim,
                                              intAnnoContab, sngTotImp, intNumFatt, intColDecQta, intColDecPrz,
                                              intDestinatazione, intIDMag, intIDUtente, intIDCodIva, decAliqIva,
                                          intIDFatt, strTipoCarScar, strLottoSeriale, ToNullableDate(strDataScadenza), intIDTipologiaArt, Nothing, Nothing,
                                          Nothing, Nothing, Nothing, Nothing, Nothing, strtipologiamov, Nothing, strDescMovim, bytVisOrd,
                                         bytVisVend, intColonnaPref, strRagSocOrd, strNote, lngIdForn, strNomeForn,
                                         ToNullableDate(strDataProdLotto), False, "", 0)

                    'aggiorno la qta disponibile della stringa del db Utlizzato
                    SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)


                End If


            Else
                SQL_InserisciMovimentiInMagazzino(dtDataOper, bytIDCategoria, strNomeCategoria, intIDArticolo, strCodArtForn,
                                                strDescArt, 0, "", sngQtaCar, sngQtaScar, sngQtaomaggio, strDescMovim,
                                               intAnnoContab, sngTotImp, intNumFatt, intColDecQta, intColDecPrz,
                                               intDestinatazione, intIDMag, intIDUtente, intIDCodIva, decAliqIva,
                                           intIDFatt, strTipoCarScar, strLottoSeriale, ToNullableDate(strDataScadenza), intIDTipologiaArt, Nothing, Nothing,
                                           Nothing, Nothing, Nothing, Nothing, Nothing, strtipologiamov, Nothing, strDescMovim, bytVisOrd,
                                          bytVisVend, intColonnaPref, strRagSocOrd, strNote, lngIdForn, strNomeForn,
                                          ToNullableDate(strDataProdLotto), False, "", 0)

                'aggiorno la qta disponibile della stringa del db Utlizzato
                SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)

            End If

            'se sincronizzazione sito attivo
            If _ServAttivoPrestaShop = 1 Then
                ' With site synchronisation active, the article's sync state is reset through
                ' ReimpStatoSincrPrestaShop, so the stock change can be sent again.
                ReimpStatoSincrPrestaShop(intIDArticolo)

            End If

            'aggiorno la label giacenza articolo
            ricavaGiacenza(intIDArticolo, intIDMag)


            ' After the movement, the stock of the entered lot or serial is counted again. When
            ' records exist, the Giacenza of the last row returned is shown; when none exist, 0 is
            ' shown.
            Dim intNumQtaLottiSeriali As Integer
            intNumQtaLottiSeriali = ContaNumLottiSeriali(strLottoSeriale, intIDTipologiaArt, intIDArticolo, Nothing, intDestinatazione)
            If intNumQtaLottiSeriali > 0 Then
                Dim dsLotti As DataSet
                dsLotti = DSLOttiSeriali(intIDArticolo, "", False, strLottoSeriale, "", Nothing, intIDTipologiaArt, 0, False, 1, False)
                For lot As Integer = 0 To dsLotti.Tables(0).Rows.Count - 1
                    dblGiacenzaArt = dsLotti.Tables(0).Rows(lot)("Giacenza")
                Next
            Else
                dblGiacenzaArt = 0

            End If

            txtGiacenzaLottoSeriale.Text = dblGiacenzaArt


            MessageBox.Show("Rettifica eseguita correttamente!")

        End If

    End Sub

    ''' <summary>
    ''' Filters keystrokes in the quantity box. Digits, backspace (8), Ctrl+X (24), comma and dot
    ''' pass; any other key is replaced by character 0. A dot becomes a comma, so typing "12." gives
    ''' "12,". A leading comma is refused, and so is a second comma once one follows the first
    ''' character.
    ''' </summary>
    Private Sub txtNuovaQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuovaQta.KeyPress

        Dim keyascii As Short = CShort(Asc(e.KeyChar))

        If keyascii < 48 And keyascii <> 24 And keyascii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            keyascii = 0
        Else
            If keyascii > 57 Then
                keyascii = 0
            End If
        End If

        If e.KeyChar = "." Then
            keyascii = 44
        End If
        If txtNuovaQta.TextLength = 0 And keyascii = 44 Then
            keyascii = 0
        End If
        If keyascii = 44 And txtNuovaQta.Text.IndexOf(",") > 0 Then
            keyascii = 0
        End If
        e.KeyChar = Chr(keyascii)

    End Sub

    ''' <summary>
    ''' The small pickers only fill their masked boxes with the picked date text, so the masked box
    ''' stays the value that is validated and saved.
    ''' </summary>
    Private Sub dteDataScad_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub


    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        VariabiliGlobali.YellowColor(txtDataScadenza)

    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        VariabiliGlobali.WhiteColor(txtDataScadenza)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        VariabiliGlobali.YellowColor(txtLottoSeriale)


    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        VariabiliGlobali.WhiteColor(txtLottoSeriale)
    End Sub

    ''' <summary>
    ''' Opens the list of existing lots or serials for the loaded article. It needs an article id
    ''' and does nothing for types other than 2 and 3.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs) Handles btnApriElencoSerialiLotti.Click
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBox.Show("Registrare o caricare prima l'articolo!")
            Exit Sub
        End If
        Dim intIDArticolo As Integer = Convert.ToInt32(txtIDArticolo.Text)
        Dim strDescArt As String

        strDescArt = Trim(txtDescrizioneArt.Text)


        If intIDTipologiaArt = 2 Then
            visElencoSerialiLotto(Me, intIDArticolo, intIDTipologiaArt, Nothing, strDescArt)
        ElseIf intIDTipologiaArt = 3 Then
            visElencoSerialiLotto(Me, intIDArticolo, intIDTipologiaArt, Nothing, strDescArt)
        End If
    End Sub

    Private Sub dteDataProd_ValueChanged(sender As Object, e As EventArgs) Handles dteDataProd.ValueChanged, dteDataProd.CloseUp
        txtDataProdLotto.Text = dteDataProd.Text

    End Sub

    Private Sub txtDataProdLotto_GotFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.GotFocus
        VariabiliGlobali.YellowColor(txtDataProdLotto)


    End Sub

    Private Sub txtDataProdLotto_LostFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.LostFocus
        VariabiliGlobali.WhiteColor(txtDataProdLotto)


    End Sub

    Private Sub btnCercaXCodArt_Click(sender As Object, e As EventArgs) Handles btnCercaXCodArt.Click
        ApriDLgRicerca("Codice Articolo")

    End Sub

    Private Sub btnCercaXDescrizione_Click(sender As Object, e As EventArgs) Handles btnCercaXDescrizione.Click
        ApriDLgRicerca("Descrizione")

    End Sub
    ''' <summary>
    ''' A second search dialog is never opened while dlgArticoli is already open. intElementoSel is
    ''' set to 0 before the dialog is shown.
    ''' </summary>
    Sub ApriDLgRicerca(strTipoRicerca As String)
        If VerificaFormAperto("dlgArticoli") = False Then

            intElementoSel = 0
            VisualizzaFormDlg(Nothing, strTipoRicerca)
        End If


    End Sub
    ''' <summary>
    ''' Places the article search dialog at the screen position of the code box or the description
    ''' box, depending on the search type, with that box's width and a height of 300. The dialog is
    ''' shown modeless with this form as Owner, so the form stays usable while it is open.
    ''' </summary>
    Sub VisualizzaFormDlg(strCarattere As String, strTipoRicerca As String)
        Dim strPosX As String
        Dim strPosY As String
        Dim intLarghezzaText As Integer
        If strTipoRicerca = "Descrizione" Then
            strPosX = Recuperacoordinate_Oggetto(txtDescrizioneArt, "X")
            strPosY = Recuperacoordinate_Oggetto(txtDescrizioneArt, "Y")
            intLarghezzaText = txtDescrizioneArt.Width

        Else
            strPosX = Recuperacoordinate_Oggetto(txtCodArt, "X")
            strPosY = Recuperacoordinate_Oggetto(txtCodArt, "Y")
            intLarghezzaText = txtCodArt.Width

        End If

        Dim frm As dlgArticoli = New dlgArticoli
        frm.Owner = Me
        frm.Location = New Point(strPosX, strPosY)

        frm.ClientSize = New Size(intLarghezzaText, 300)


        frm.txtCercaXDescr.Text = ""
        frm.Visualizza(Me, 0, 1, "", strTipoRicerca)
        frm.Show()

    End Sub


End Class
