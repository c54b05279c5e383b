Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports GalsaNor.Mod_SqlDataHelper

Partial Public Class Form_Articoli
    Inherits Form

    ''' <summary>
    ''' Fills the product screen from the ARTICOLI row whose IDArticolo matches the given id, but
    ''' only when AttivaFiltroInCmb is True. The id is first stored in the form field intIDArticolo,
    ''' which the helper calls then receive to load images, warehouse settings, grids, price lists
    ''' and production data. A SqlDataReader is read row by row, and each column goes into its
    ''' control, with DBNull turned into empty text, zero or False. Extra scalar queries on
    ''' TAB_PARAMETRI and BARCODE_VARIANTI decide the RDM code, the barcode and whether barcode
    ''' generation starts. The product type id decides which tabs are present. At the end the stock
    ''' loading runs on a BackgroundWorker, Registra is reset to False and the buttons switch to
    ''' edit mode.
    ''' </summary>
    Public Sub _PopolaTextBox(intIDArt As Integer)

        ' The id is stored before the filter check, so the form field changes even when
        ' AttivaFiltroInCmb is False and no control is filled.
        intIDArticolo = intIDArt

        If AttivaFiltroInCmb Then

            'ANAGRAFICA GENERALE ARTICOLI
            'se l'id esiste visualizza i dati
            Dim sqlQuery As String = "SELECT * FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo

            ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader, so the
            ' Close call after the loop also closes the connection opened for this query.
            Dim sqlSel As SqlDataReader = cl._command_for_SqlDataReader(sqlQuery).ExecuteReader(CommandBehavior.CloseConnection)

            ' The body runs once per returned row. When no row matches, every control keeps the
            ' values of the previously shown product, while the error labels below are still
            ' hidden.
            While sqlSel.Read = True

                ' The brand is set here untrimmed and set again further down with Trim, so the
                ' trimmed value is the one left in the combo.
                If sqlSel("Marca") Is DBNull.Value Then
                    cmbMarca.Text = ""
                Else
                    cmbMarca.Text = CType(sqlSel("Marca"), String)

                End If

                lblEticFolderImage.Visible = True
                lblPathFolderImage.Visible = True

                ' The image folder path is built from the stored id, and both labels are made
                ' visible for every loaded product.
                lblPathFolderImage.Text = TextPathImage(intIDArticolo)

                ' The backup checkbox is touched only while the USB backup service is active;
                ' otherwise it keeps whatever state it had before.
                If clUSB.USB_Serv_Backup_Active Then

                    If sqlSel("colBACK") Is DBNull.Value Then
                        chkArtBackup.Checked = False
                        chkArtBackup.BackColor = Color.Transparent
                        chkArtBackup.ForeColor = Color.Black
                    Else
                        chkArtBackup.Checked = CType(sqlSel("colBACK"), Boolean)
                        ' A checked flag is shown as white text on a blue background, and an
                        ' unchecked one reverts to black on transparent. This keeps the colour in
                        ' step with the value even when the previous product had the opposite
                        ' flag.
                        If sqlSel("colBACK") = True Then
                            chkArtBackup.BackColor = Color.FromArgb(44, 149, 207)
                            chkArtBackup.ForeColor = Color.White
                        Else
                            chkArtBackup.BackColor = Color.Transparent
                            chkArtBackup.ForeColor = Color.Black
                        End If

                    End If

                End If

                ' A null id is shown as "0"; otherwise the numeric id is converted to text and
                ' trimmed.
                If sqlSel("IDArticolo") Is DBNull.Value Then
                    txtIDArticolo.Text = "0"
                Else
                    txtIDArticolo.Text = Trim(CType(sqlSel("IDArticolo"), String))

                End If

                ' Warehouse settings are initialised from the stored id before the rest of the
                ' fields are read from the same reader row.
                ImpostazioniInizialiMagazzino(intIDArticolo)

                If sqlSel("CodiceArticolo") Is DBNull.Value Then
                    txtCodArticolo.Text = ""
                Else
                    txtCodArticolo.Text = Trim(sqlSel("CodiceArticolo"))

                End If

                ' A non-null replaced-article code is highlighted in light yellow, and the white
                ' background is restored when it is null, so the highlight never carries over from
                ' another product.
                If sqlSel("CodiceArtSostituito") Is DBNull.Value Then
                    txtCodArtSostituito.Text = vbNullString
                    txtCodArtSostituito.BackColor = Color.White
                Else
                    txtCodArtSostituito.Text = CType(sqlSel("CodiceArtSostituito"), String)
                    txtCodArtSostituito.BackColor = Color.LightYellow

                End If

                If sqlSel("CodiceFornitore") Is DBNull.Value Then
                    txtCodFornitore.Text = ""
                Else
                    txtCodFornitore.Text = CType(sqlSel("CodiceFornitore"), String)

                End If

                If sqlSel("CodiceFornitore") Is DBNull.Value Then
                    txtCodFornitore.Text = ""
                Else
                    txtCodFornitore.Text = CType(sqlSel("CodiceFornitore"), String)

                End If

                ' When the global RDM setting is on, the product's own CodRDM column is ignored:
                ' the field shows the global code and becomes read-only. With the setting off, the
                ' field is editable and shows the product's value.
                Dim _blnUsaRDMGlobale As Boolean = cl.sqlScalar_bit("SELECT UsaRDMPerArticolo FROM TAB_PARAMETRI ")

                If _blnUsaRDMGlobale Then
                    Dim _strCodiceRDMGlobale = cl.sqlScalar_str("SELECT CodiceRDMGlobale FROM TAB_PARAMETRI ")

                    txtCodRDM.Text = _strCodiceRDMGlobale
                    txtCodRDM.ReadOnly = True
                Else
                    txtCodRDM.ReadOnly = False

                    If sqlSel("CodRDM") Is DBNull.Value Then
                        txtCodRDM.Text = vbNullString
                    Else
                        txtCodRDM.Text = CType(sqlSel("CodRDM"), String)

                    End If
                End If

                ' Only the barcode row whose Tipologia is 'Articolo' is read, so barcodes stored
                ' for variants of the same product are not shown here. The result is converted to
                ' text and trimmed before display.
                Dim _strBc = Trim(cl.sqlScalar_str("SELECT Barcode FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDArticolo & " AND Tipologia ='Articolo'").ToString)
                txtBarcode.Text = _strBc

                ' Generation is attempted only when the product has no barcode and the
                ' GeneraBarcode parameter is on. The IsBusy check avoids calling RunWorkerAsync on
                ' a worker that is already running, and any exception while starting it is
                ' swallowed, so loading continues.
                If Len2(txtBarcode.Text) = 0 Then
                    Dim _blnAutoGeneraBarcode As Boolean = cl.sqlScalar_bit("SELECT GeneraBarcode FROM TAB_PARAMETRI ")

                    If _blnAutoGeneraBarcode Then
                        Try
                            If Not BckWorker_AutoGeneraBarcode.IsBusy = True Then
                                ' Start the asynchronous operation.
                                BckWorker_AutoGeneraBarcode.RunWorkerAsync()

                            End If

                        Catch ex As Exception

                        End Try

                    End If

                End If

                If sqlSel("Descrizione") Is DBNull.Value Then
                    txtDescrizione.Text = ""
                Else
                    ' A stored description is passed through NormalizzaDescrizioneArticolo before
                    ' display. The image list caption below reads the normalized text back from
                    ' the box, so it must be built after this step.
                    txtDescrizione.Text = NormalizzaDescrizioneArticolo(sqlSel("Descrizione"))

                End If

                lblElencoImmagini.Text = "ELENCO IMMAGINI PRODOTTO: " & txtDescrizione.Text

                Dim _IDCodiceIva As Integer

                ' Both a null and a stored zero give 0. That value is still written to the VAT
                ' combo and passed to SQL_RicavaAliqIva.
                If sqlSel("IDCodiceIva") Is DBNull.Value Then
                    _IDCodiceIva = 0
                Else
                    If sqlSel("IDCodiceIva") = 0 Then
                        _IDCodiceIva = 0
                    Else
                        _IDCodiceIva = CType(sqlSel("IDCodiceIva"), Integer)

                    End If

                End If

                cmbCodiceIVA.SelectedValue = Convert.ToInt32(_IDCodiceIva)

                'sql - AGGIUNTA 6/02/2008
                SQL_RicavaAliqIva(_IDCodiceIva)

                Dim _strNomeImmagine As String

                ' A missing image name becomes an empty string, which is still passed to
                ' GetImageCoverProduct, so the cover is refreshed for every product.
                If sqlSel("NomeFileImmagine") Is DBNull.Value Then
                    _strNomeImmagine = ""

                Else
                    _strNomeImmagine = Trim(CType(sqlSel("NomeFileImmagine"), String))

                End If

                GetImageCoverProduct(_strNomeImmagine)

                Dim _IDTipologiaArticolo As Integer

                ' The type id selects the tab layout: 0 is the base product, 1 lots, 2 internal
                ' lots, 3 serials and 4 sizes and colours. Any other value hides all three
                ' optional tabs. Each branch both removes and adds pages, so moving from one
                ' product type to another leaves only the pages for the new type.
                If sqlSel("IDTipologiaArticolo") Is DBNull.Value Then
                    _IDTipologiaArticolo = 0
                Else
                    _IDTipologiaArticolo = CType(sqlSel("IDTipologiaArticolo"), Integer)

                End If

                ' The size type is cleared before the branches, so only a type 4 product ends up
                ' with a size selected.
                cmbTipoDiTaglia.Text = vbNullString

                'carica l'articolo base
                If _IDTipologiaArticolo = 0 Then

                    TabPanello.TabPages.Remove(TabSerialiLotti)
                    TabPanello.TabPages.Remove(TabProduzione)
                    TabPanello.TabPages.Remove(TabTaglieEColori)

                    cmbTipoDiTaglia.Text = vbNullString

                    '    Prodotto lottato
                ElseIf _IDTipologiaArticolo = 1 Then

                    TabPanello.TabPages.Remove(TabSerialiLotti)
                    TabPanello.TabPages.Remove(TabTaglieEColori)


                    ' Adding is guarded by Contains, so a page that is already shown is not added
                    ' a second time when consecutive products share a type.
                    If TabPanello.TabPages.Contains(TabProduzione) = False Then
                        TabPanello.TabPages.Add(TabProduzione)
                    End If

                    '    Prodotto con lotto interno
                ElseIf _IDTipologiaArticolo = 2 Then

                    If TabPanello.TabPages.Contains(TabProduzione) = False Then
                        TabPanello.TabPages.Add(TabProduzione)
                    End If

                    If TabPanello.TabPages.Contains(TabSerialiLotti) = False Then
                        TabPanello.TabPages.Add(TabSerialiLotti)
                    End If

                    TabPanello.TabPages.Remove(TabTaglieEColori)

                    ' Types 2 and 3 share the serial/lot grid. Only its first column header
                    ' changes, "Lotto" for type 2 and "Num. Seriale" for type 3, and the expiry
                    ' column is visible for both.
                    dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Lotto"

                    dgElencoSerialiLotti.Columns("Scadenza").Visible = True

                    'Prodotto Seriale
                ElseIf _IDTipologiaArticolo = 3 Then

                    If TabPanello.TabPages.Contains(TabProduzione) = False Then
                        TabPanello.TabPages.Add(TabProduzione)
                    End If


                    If TabPanello.TabPages.Contains(TabSerialiLotti) = False Then
                        TabPanello.TabPages.Add(TabSerialiLotti)
                    End If

                    TabPanello.TabPages.Remove(TabTaglieEColori)

                    dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Num. Seriale"
                    dgElencoSerialiLotti.Columns("Scadenza").Visible = True


                    'Prodotto con taglie e colori
                ElseIf _IDTipologiaArticolo = 4 Then

                    TabPanello.TabPages.Remove(TabSerialiLotti)
                    TabPanello.TabPages.Remove(TabProduzione)

                    If TabPanello.TabPages.Contains(TabTaglieEColori) = False Then
                        TabPanello.TabPages.Add(TabTaglieEColori)
                    End If

                    Dim _IDTaglia As Integer

                    ' A null size id gives 0, which is then assigned as the combo's selected
                    ' value.
                    If sqlSel("IDTaglia") Is DBNull.Value Then
                        _IDTaglia = 0
                    Else
                        _IDTaglia = CType(sqlSel("IDTaglia"), Integer)

                    End If

                    cmbTipoDiTaglia.SelectedValue = _IDTaglia

                Else
                    TabPanello.TabPages.Remove(TabSerialiLotti)
                    TabPanello.TabPages.Remove(TabProduzione)
                    TabPanello.TabPages.Remove(TabTaglieEColori)

                End If

                ' The combo shows the type's name rather than its number; for an unrecognised id,
                ' the text is whatever _RicavaNomeTipologiaArt returns.
                cmbTipologiaArticolo.Text = _RicavaNomeTipologiaArt(_IDTipologiaArticolo)

                ' A missing purchase account is replaced by the default counterpart set by
                ' ImpostaControPartitaAcqPredef. Otherwise the stored id is read as trimmed text
                ' into _intIDContoAcq, and the sales account below follows the same pattern.
                If sqlSel("IDContoAcquisti") Is DBNull.Value Then
                    Call ImpostaControPartitaAcqPredef()


                Else
                    _intIDContoAcq = Trim(CType(sqlSel("IDContoAcquisti"), String))

                End If

                If sqlSel("IDContoVendita") Is DBNull.Value Then
                    Call ImpostaControPartitaVenditaPredef()

                Else
                    _intIDContoVend = Trim(CType(sqlSel("IDContoVendita"), String))
                End If

                If sqlSel("ProdottoSfuso") Is DBNull.Value Then
                    opzProdottoSfuso.Checked = False
                Else
                    opzProdottoSfuso.Checked = CType(sqlSel("ProdottoSfuso"), Boolean)

                End If

                'imposta categoria e sottocategoria al valore predefinito, e il nome nella casellaa di testo
                Dim _intIDCat As Integer
                ' Without a category, both combos are blanked by text. With one,
                ' PopolaSottocategoria receives the category id before the subcategory's
                ' SelectedValue is assigned, and a null subcategory is assigned as 0.
                If sqlSel("IDcategorie") Is DBNull.Value Then
                    _intIDCat = 0
                    cmbCat.Text = vbNullString
                    cmbSottoCat.Text = vbNullString
                Else
                    _intIDCat = Convert.ToInt32(sqlSel("IDcategorie"))
                    cmbCat.SelectedValue = _intIDCat

                    Call PopolaSottocategoria(_intIDCat)

                    Dim _intIDSottoCat As Integer
                    If sqlSel("IDSottocategoria") Is DBNull.Value Then
                        _intIDSottoCat = 0
                    Else
                        _intIDSottoCat = Convert.ToInt32(sqlSel("IDSottocategoria"))

                    End If

                    cmbSottoCat.SelectedValue = _intIDSottoCat

                End If

                ' Collection text is copied as stored, with null shown as empty.
                If sqlSel("Collezione") Is DBNull.Value Then
                    cmbCollezione.Text = Convert.ToString("")
                Else
                    cmbCollezione.Text = sqlSel("Collezione").ToString
                End If


                ' OrElse short-circuits, so a DBNull value is never compared with 0. Both null and
                ' zero give an empty box. Any other weight is formatted with two decimals, for
                ' example 1.5 shows as 1.50 with the current culture's separator. The four
                ' dimensions below follow the same rule.
                If sqlSel("Peso") Is DBNull.Value OrElse sqlSel("Peso") = 0 Then
                    txtPeso.Text = vbNullString
                Else
                    txtPeso.Text = FormatNumber(sqlSel("Peso"), 2)

                End If

                If sqlSel("UMPeso") Is DBNull.Value Then
                    cmbUmPeso.Text = Convert.ToString("")
                Else
                    cmbUmPeso.Text = sqlSel("UMPeso").ToString
                End If

                If sqlSel("Altezza") Is DBNull.Value OrElse sqlSel("Altezza") = 0 Then
                    txtAltezza.Text = vbNullString
                Else
                    txtAltezza.Text = FormatNumber(sqlSel("Altezza"), 2)

                End If

                If sqlSel("Lunghezza") Is DBNull.Value OrElse sqlSel("Lunghezza") = 0 Then
                    txtLunghezza.Text = vbNullString
                Else
                    txtLunghezza.Text = FormatNumber(sqlSel("Lunghezza"), 2)

                End If

                If sqlSel("Profondità") Is DBNull.Value OrElse sqlSel("Profondità") = 0 Then
                    txtProfondità.Text = vbNullString
                Else
                    txtProfondità.Text = FormatNumber(sqlSel("Profondità"), 2)

                End If

                If sqlSel("Diametro") Is DBNull.Value OrElse sqlSel("Diametro") = 0 Then
                    txtDiametro.Text = vbNullString
                Else
                    txtDiametro.Text = FormatNumber(sqlSel("Diametro"), 2)

                End If

                ' One unit of measure, from column UM, covers all four dimensions.
                If sqlSel("UM") Is DBNull.Value Then
                    cmbUmDimensione.Text = Convert.ToString("")
                Else
                    cmbUmDimensione.Text = CType(sqlSel("UM"), String)
                End If

                ' Notes and the two free fields are trimmed. Null shows as empty text.
                If sqlSel("NoteArticolo") Is DBNull.Value Then
                    txtNoteArticolo.Text = ""
                Else
                    txtNoteArticolo.Text = Trim(CType(sqlSel("NoteArticolo"), String))

                End If

                If sqlSel("CampoLibero1") Is DBNull.Value Then
                    txtCampoLibero1.Text = ""
                Else
                    txtCampoLibero1.Text = Trim(CType(sqlSel("CampoLibero1"), String))

                End If

                If sqlSel("CampoLibero2") Is DBNull.Value Then
                    txtCampoLibero2.Text = ""
                Else
                    txtCampoLibero2.Text = Trim(CType(sqlSel("CampoLibero2"), String))

                End If


                ' Minimum and reorder quantities are copied unformatted. Null shows as 0.
                If sqlSel("QtàMinima") Is DBNull.Value Then
                    txtQtàMinima.Text = 0
                Else
                    txtQtàMinima.Text = sqlSel("QtàMinima")

                End If

                If sqlSel("QtàRiordino") Is DBNull.Value Then
                    txtQtàRiordino.Text = 0
                Else
                    txtQtàRiordino.Text = sqlSel("QtàRiordino")

                End If

                ' The stored flag both ticks chkAbilitaGestColli and enables the pieces-per-pack
                ' box. When the flag is off, the stored quantity is still shown, but the box is
                ' disabled.
                Dim _blnGestQtaPerConfezione As Boolean
                If sqlSel("GestQtaPerConfezione") Is DBNull.Value Then
                    _blnGestQtaPerConfezione = False
                Else
                    _blnGestQtaPerConfezione = sqlSel("GestQtaPerConfezione")

                End If

                If sqlSel("QtàPerConfezione") Is DBNull.Value Then
                    txtQtaPerConfez.Text = 0
                Else
                    txtQtaPerConfez.Text = sqlSel("QtàPerConfezione")

                End If

                'abilito o meno la gestione della quantità per confezione (ins UA o colli su CARICHI)
                If Not _blnGestQtaPerConfezione Then
                    txtQtaPerConfez.Enabled = False

                Else
                    txtQtaPerConfez.Enabled = True

                End If

                chkAbilitaGestColli.Checked = _blnGestQtaPerConfezione

                'gestioni campi di conversione
                Call CaricaCampiConversioneScaricoMagazzino(sqlSel)

                'gestione della misuara minima
                Dim _blnCalcPrzFinaleXMisuraMinFatt As Boolean
                ' The minimum-billing-measure flag works like the pack flag: it ticks
                ' chkAbilitaGestMinFatt and enables txtMIsuraMinimFatt, whose stored value is
                ' shown either way.
                If sqlSel("CalcPrzFInaleXMisuraMinFatt") Is DBNull.Value Then
                    _blnCalcPrzFinaleXMisuraMinFatt = False
                Else
                    _blnCalcPrzFinaleXMisuraMinFatt = sqlSel("CalcPrzFInaleXMisuraMinFatt")

                End If

                If (sqlSel("MisuraMinimFatt") Is DBNull.Value) Then
                    txtMIsuraMinimFatt.Text = 0
                Else
                    txtMIsuraMinimFatt.Text = sqlSel("MisuraMinimFatt")

                End If

                If _blnCalcPrzFinaleXMisuraMinFatt = False Then
                    txtMIsuraMinimFatt.Enabled = False

                Else
                    txtMIsuraMinimFatt.Enabled = True

                End If

                chkAbilitaGestMinFatt.Checked = _blnCalcPrzFinaleXMisuraMinFatt

                ' The supplier price fills two boxes: one always with four decimals and one with
                ' the configured decimal count from SQL_intNumDecPrz. For example, 12.34567 with
                ' two configured decimals shows 12.3457 and 12.35.
                If (sqlSel("PrezzoFornitore") Is DBNull.Value) Then
                    txtPrzAcq4Dec.Text = FormatNumber(0, 4) 'SQL
                    txtPrezzoAcquisto.Text = FormatNumber(0, SQL_intNumDecPrz())
                Else
                    txtPrzAcq4Dec.Text = FormatNumber(sqlSel("PrezzoFornitore"), 4) 'SQL
                    txtPrezzoAcquisto.Text = FormatNumber(sqlSel("PrezzoFornitore"), SQL_intNumDecPrz())
                End If

                If (sqlSel("PrezzoFornitoreIvato") Is DBNull.Value) Then
                    txtPrzAcquistoIvato.Text = FormatNumber(0, SQL_intNumDecPrz()) 'SQL
                Else
                    txtPrzAcquistoIvato.Text = FormatNumber(sqlSel("PrezzoFornitoreIvato"), SQL_intNumDecPrz())
                End If

                ' The five supplier discounts are each shown with two decimals. Null shows as
                ' 0.00.
                If (sqlSel("Sc1Art") Is DBNull.Value) Then
                    txtScForn1.Text = FormatNumber(0, 2) 'SQL
                Else
                    txtScForn1.Text = FormatNumber(sqlSel("Sc1Art"), 2) 'SQL
                End If

                If (sqlSel("Sc2Art") Is DBNull.Value) Then
                    txtScForn2.Text = FormatNumber(0, 2) 'SQL
                Else
                    txtScForn2.Text = FormatNumber(sqlSel("Sc2Art"), 2) 'SQL
                End If

                If (sqlSel("Sc3Art") Is DBNull.Value) Then
                    txtScForn3.Text = FormatNumber(0, 2) 'SQL
                Else
                    txtScForn3.Text = FormatNumber(sqlSel("Sc3Art"), 2) 'SQL
                End If

                If (sqlSel("Sc4Art") Is DBNull.Value) Then
                    txtScForn4.Text = FormatNumber(0, 2) 'SQL
                Else
                    txtScForn4.Text = FormatNumber(sqlSel("Sc4Art"), 2) 'SQL
                End If

                If (sqlSel("Sc5Art") Is DBNull.Value) Then
                    txtScForn5.Text = FormatNumber(0, 2) 'SQL
                Else
                    txtScForn5.Text = FormatNumber(sqlSel("Sc5Art"), 2) 'SQL
                End If

                ' The purchase price is kept exactly as displayed, rounded to the configured
                ' decimals, not as the four-decimal value.
                txtPrzUnitAggiornato = txtPrezzoAcquisto.Text

                Dim _intIDFornitore As Integer
                ' Brands are filtered by supplier only when a supplier id is stored. The label
                ' shows the id either way, for example "IDFornitore:0" when there is none.
                If (sqlSel("IDAnagraficaFornitore") Is DBNull.Value) Then
                    _intIDFornitore = 0
                Else
                    _intIDFornitore = sqlSel("IDAnagraficaFornitore")
                End If

                If (sqlSel("UltimoFornitore") Is DBNull.Value) Then
                    cmbUltimoFornitore.Text = ""
                Else
                    ' The last supplier's name comes from its own text column, not from the
                    ' supplier id above.
                    cmbUltimoFornitore.Text = Trim(sqlSel("UltimoFornitore"))
                End If

                If _intIDFornitore <> 0 Then
                    FiltraTab_Marche_Fornitori(_intIDFornitore)
                End If

                lblIDFornitore.Text = String.Format("IDFornitore:{0}", _intIDFornitore)

                If (sqlSel("Marca") Is DBNull.Value) Then
                    cmbMarca.Text = ""
                Else
                    cmbMarca.Text = Trim(sqlSel("Marca"))
                End If

                ' SQL - AGGIUNTA 27/03/2007
                If (sqlSel("CostoEffettivo") Is DBNull.Value) Then
                    ' Actual cost and fixed commission use the configured price decimals. Null
                    ' shows as zero.
                    txtCostoEffettivo.Text = FormatNumber(0, SQL_intNumDecPrz())
                Else
                    txtCostoEffettivo.Text = FormatNumber(sqlSel("CostoEffettivo"), SQL_intNumDecPrz())
                End If

                If sqlSel("ImportoProvvigione") Is DBNull.Value Then
                    txtImportoFissoProvvigione.Text = FormatNumber(0, SQL_intNumDecPrz())
                Else
                    txtImportoFissoProvvigione.Text = FormatNumber(sqlSel("ImportoProvvigione"), SQL_intNumDecPrz())
                End If

                Dim _blnSoggDetrFiscale As Boolean
                ' The three tax-deduction columns default to False, False and 0 when null.
                If sqlSel("SoggDetrFiscale") Is DBNull.Value Then
                    _blnSoggDetrFiscale = False
                Else
                    _blnSoggDetrFiscale = sqlSel("SoggDetrFiscale")
                End If

                Dim _blnScaricaPrzListinoConDetrFisc As Boolean
                If sqlSel("ScaricaPrzListinoConDetrFisc") Is DBNull.Value Then
                    _blnScaricaPrzListinoConDetrFisc = False
                Else
                    _blnScaricaPrzListinoConDetrFisc = sqlSel("ScaricaPrzListinoConDetrFisc")
                End If

                Dim _decPercDetrFiscale As Decimal
                If sqlSel("PercDetrFiscale") Is DBNull.Value Then
                    _decPercDetrFiscale = 0
                Else
                    _decPercDetrFiscale = sqlSel("PercDetrFiscale")
                End If

                ' Being subject to deduction only controls whether the percentage box and the
                ' price-list checkbox are enabled. In both branches they are filled with the
                ' stored values, so, for example, 19 shows as 19.00% even when disabled.
                If _blnSoggDetrFiscale Then
                    txtPercDetrFiscale.Enabled = True
                    chkScaricaPrzListinoConDetrFisc.Enabled = True
                    chkSoggDetrFiscale.Checked = True

                    chkScaricaPrzListinoConDetrFisc.Checked = _blnScaricaPrzListinoConDetrFisc

                    txtPercDetrFiscale.Text = FormatNumber(_decPercDetrFiscale, 2) & "%"

                Else
                    chkSoggDetrFiscale.Checked = False
                    txtPercDetrFiscale.Enabled = False
                    chkScaricaPrzListinoConDetrFisc.Enabled = False
                    chkScaricaPrzListinoConDetrFisc.Checked = _blnScaricaPrzListinoConDetrFisc

                    txtPercDetrFiscale.Text = FormatNumber(_decPercDetrFiscale, 2) & "%"

                End If

                '20220319
                If Len2(txtPrzAcq4Dec.Text) Then Dim _decPrezzoAcquisto = CType(txtPrzAcq4Dec.Text, Decimal)

                ' The warehouse id comes from the warehouse combo's current text, not from the
                ' product row.
                _intIDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))

                'RICHIAMA IL METODO PER POPOLARE LA DATA GRID
                Call filldatasetandview(intIDArticolo)

                Call FiltraUbicazione(intIDArticolo)

                ' The regenerate button right after depends on this call, because it checks the
                ' row count of dgListiniPrezzi once the grid has been filled.
                Call PopoladgListiniPrezzi(intIDArticolo)

                '20230601
                If dgListiniPrezzi.RowCount = 0 Then
                    btnRigeneraListini.Visible = True
                Else
                    btnRigeneraListini.Visible = False

                End If

                '2024/05/18
                'Controlla se ha lavoro incorso
                Call CaricaDatiDatiSk_TabProduzione(intIDArticolo)

                ' Registra is reset after every field has been filled, so the assignments made
                ' while loading do not leave it set.
                Registra = False

                ' Type 5 products skip stock loading entirely, and their movements panel is not
                ' enabled here.
                If _IDTipologiaArticolo <> 5 Then

                    If clUSB.USB_Serv_Backup_Active Then
                        ' The backup flag is queried again from ARTICOLI rather than taken from
                        ' the reader. When the backup drive is gone and the product is flagged,
                        ' stock is loaded from the backup worker. In every other case, the normal
                        ' worker is used, unless it is already busy.
                        Dim _blnVisualizziBackup = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo)

                        If clUSB.USB_Drive_Backup_IsGone = True And _blnVisualizziBackup = True Then
                            If BackgroundWorker_CaricaMagBackup.IsBusy <> True Then
                                ' Start the asynchronous operation.
                                BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                            End If

                        Else


                            If BackgroundWorker_CaricoMag.IsBusy <> True Then
                                ' Start the asynchronous operation.
                                BackgroundWorker_CaricoMag.RunWorkerAsync()
                            End If


                        End If

                    Else


                        If BackgroundWorker_CaricoMag.IsBusy <> True Then
                            ' Start the asynchronous operation.
                            BackgroundWorker_CaricoMag.RunWorkerAsync()
                        End If

                    End If

                    panMovimentiArticolo.Enabled = True

                End If

                ' The button and menu captions switch to editing and duplicating, because the
                ' screen now shows an existing product.
                btnRegArt.Text = "Modifica"
                MnuInseriscieDuplica.Text = "Duplica"

            End While

            ' Closing the reader also closes its connection.
            sqlSel.Close()

            ' Both error labels are hidden even when no row was read, so a stale code or barcode
            ' error from an earlier edit is cleared.
            lblErrCodArt.Visible = False
            lblErrBarcode.Visible = False

            ' Altri campi

            PopolaAttributi_Prestashop(intIDArticolo)

        End If

    End Sub


End Class
