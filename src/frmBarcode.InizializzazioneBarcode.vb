Imports GalsaNor.Barcodes


Partial Public Class frmBarcode
    Inherits Form


    ''' <summary>
    ''' Load handler: adapts the captions when the window prints vouchers, sets the preview zoom,
    ''' then forces a garbage collection before the form is shown.
    ''' </summary>
    Private Sub frmBarcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma()

        ' For vouchers the price caption becomes a credit caption and the price-list selector is
        ' hidden; the print checkbox keeps its row but moves to the price box's column to fill the
        ' gap.
        If _StampaEtichetteBuono = True Then
            lblPrzListino.Text = "Credito"
            lblListino.Visible = False
            cmbListino.Visible = False
            chkStampa.Location = New Point(txtPrezzoListino.Location.X, chkStampa.Location.Y)
        End If

        'PRINT PREVIEW
        PrintPreviewControl1.Zoom = zoomPreview

        ' The zoom combo is filled as text with a comma as decimal separator.
        cmbZoomPreview.Text = "1,3"

        ' Collect all generations of memory. 
        GC.Collect()
        ' A full collection runs, then waits for pending finalizers, then collects again so
        ' objects released by those finalizers are also reclaimed; SuppressFinalize tells the
        ' runtime not to run this form's own finalizer.
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Impostazione del form e caricamento parametri stampa predefiniti
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InizializzaParametriStampa()

        ' Shows or hides the purchase-code label controls before the other settings are applied.
        MostraOggettiEticCodAcq()

        ' The header text defaults to the current company's name, with spaces trimmed.
        txtIntestazione.Text = Trim(ModSQL_TabAZIENDA.SQL_NOmeAziendaCorrente(VariabiliGlobali.intIDAziendaCorrente))

        ' The system default printer is shown first, and the configured printer is loaded and
        ' displayed after it.
        VisStampantePredefinitaDelSistema()

        POpolaEVisualizzaStampanteImpostata()

        ' The saved paper size is applied before the list of sizes the printer supports is built.
        comboPaperSize.Text = Mod_ConfigEtic._FormatoCartaPredef

        ElencoFormatoCartaSupportato()


        ' The font list must be filled before FIltraFontECarattere runs, since that filter works
        ' on the chosen font.
        FillFontComboBox(cmbElencoFont)

        opzDescrizione.Checked = True


        ' Runs here with the description option checked, and again further down once the saved
        ' checkbox states are restored.
        FIltraFontECarattere()

        cmbPercIngrBarcode.Text = Mod_ConfigEtic._PercIngrandimentoBarcode

        ' The saved orientation sets exactly one of the two options, because the ElseIf covers
        ' every case the If does not.
        If Mod_ConfigEtic._StampaOrizzontalePredef Then
            opzOrizzontale.Checked = True
            opzVerticale.Checked = False
        ElseIf Not Mod_ConfigEtic._StampaOrizzontalePredef Then
            opzOrizzontale.Checked = False
            opzVerticale.Checked = True
        End If

        ' Each content option is restored from its saved state, looked up by the control's name
        ' with an empty second argument.
        opzStampaBarcode.Checked = Mod_CreaFileConfig._VisStatoCheckBox("opzStampaBarcode", "")
        opzStampaDescrizione.Checked = Mod_CreaFileConfig._VisStatoCheckBox("opzStampaDescrizione", "")
        opzStampaPrezzo.Checked = Mod_CreaFileConfig._VisStatoCheckBox("opzStampaPrezzo", "")
        opzStampaIntest.Checked = Mod_CreaFileConfig._VisStatoCheckBox("opzStampaIntest", "")
        chkStringa.Checked = Mod_CreaFileConfig._VisStatoCheckBox("chkStringa", "")


        FIltraFontECarattere()

        ' carica l'anteprima degli elementi per scegliere la prima stampante predef di sistema. 
        RecuperaParametriStampantePredef_PerEtichette()

        ' Page settings are applied only after the printer parameters are read, and the sheet size
        ' and margins are then copied into the text boxes.
        ImpostaPagina()

        VIsDimensioneFoglioEMArgini_InTextBox()

    End Sub

    ''' <summary>
    ''' Stampa barcode Selezionato Su Foglio A4
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AnteprimaBarcodeSelezionato()

        'ANTEPRIMA ETICHETTE ************************************************************
        If Not _StampaEtichetteFidelityCard = True Then
            Dim filtro As String 'Stringa Filtro Dataview
            Dim _ValPrzAcquisto As Decimal
            Dim _ValAliquotaIva As Decimal
            Dim strCodFornitore As String
            Dim intIDArt As Integer
            Dim NumOfCopyETIC As Integer

            ' Builds a filter on the trimmed barcode; for example, combo text "8001234567890 "
            ' gives Barcode = '8001234567890'.
            filtro = "Barcode = '" & Trim(cmbBarcode.Text).Replace("'", "''") & "'"
            Dim dv As New DataView
            ' The filter is set on the table's shared DefaultView and left in place after the
            ' loop, so other users of that view see the same narrowed rows.
            dv = _DSEtichette.Tables("Table1").DefaultView
            dv.RowFilter = filtro

            ' Every matching row reloads the form-level fields used to draw the label, so when
            ' several rows share one barcode the last row's values remain.
            For i As Integer = 0 To dv.Count - 1 Step 1

                intIDArt = dv(i)("IDArticolo")
                _strBArcodeSelezionato = dv(i)("Barcode")
                _strDescrizione = dv(i)("Descrizione")
                _strTaglia = dv(i)("Taglia")
                _strColore = dv(i)("Colore")
                Dim PrzIva As Decimal = dv(i)("PrezzoUnitario")
                ' The price is cut down, not rounded, to the configured number of decimals and
                ' formatted with that many; 12.349 with 2 decimals becomes 12.34, shown with the
                ' current culture's separator.
                _strPrezzoListinoIvato = ArrotondaPerDifettoDec(PrzIva, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)
                NumOfCopyETIC = dv(i)("nEticDaStampare")
                _ValPrzAcquisto = dv(i)("PrezzoAcquisto")

                ' With the checkbox set, the supplier code and the article's VAT rate in document
                ' _intIDDoc are read and combined by CalcolaCodAcquisto; otherwise the code is
                ' cleared so an earlier row's code is not printed.
                If chkEticConCodAcquisto.Checked Then

                    strCodFornitore = cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA WHERE IDAnagrafica ='" & _IDFornitore & "'")
                    _ValAliquotaIva = cl._sqlScalar_dec("SELECT AliquotaIVA FROM TabDocumenti_Dettaglio WHERE IDarticolo ='" & intIDArt & "' AND IDDocumento = '" & _intIDDoc & "'")
                    _strCodAcquisto = CalcolaCodAcquisto(strCodFornitore, _ValPrzAcquisto, _ValAliquotaIva)

                Else

                    _strCodAcquisto = Nothing

                End If


                ' The quantity box takes the row's copy count, and the image is drawn only when
                ' StampaBarcodeOK accepts the fields.
                If StampaBarcodeOK(_strBArcodeSelezionato, _strDescrizione, _strTaglia, _strColore) = True Then
                    txtQta.Text = NumOfCopyETIC
                    CreaImmagineBarcode(intIDArt, _strBArcodeSelezionato)
                End If

            Next

        End If

        'ANTEPRIMA TESSERE FIDELITY CARD ******************************************************************
        If _StampaEtichetteFidelityCard = True AndAlso StampaBarcodeOK(_strBArcodeSelezionato, _strDescrizione, _strTaglia, _strColore) = True Then
            txtQta.Text = 1
            CreaImmagineBarcode(0, _strBArcodeSelezionato)
        End If
        ' The preview is refreshed once, after every image has been built.
        AnteprimaStampa()


    End Sub

    ''' <summary>
    ''' Puts the image in the form field bmpTemp instead of returning it; which encoder is used
    ''' depends on the text in cmbTipoCodifica, and any other text leaves bmpTemp unchanged.
    ''' </summary>
    Public Sub CreaImmagineBarcode(ByVal intIDArt As Integer, ByVal strBarcode As String)
        Try

            ' Code 128 subset B, with compression taken from the checkbox, bar width 1 and the
            ' readable text under the bars when chkStringa is checked.
            If cmbTipoCodifica.Text = "CODE128 B" Then
                Dim BarCode128 As New Barcodes.Barcode128(Barcodes.Barcode128.BCEncoding.Code128B, chkCompress.Checked)
                BarCode128.BarWidth = 1
                BarCode128.ShowString = chkStringa.Checked
                bmpTemp = BarCode128.DrawBarCode(strBarcode)
                BarCode128 = Nothing
            ElseIf cmbTipoCodifica.Text = "EAN 13" Then
                ' The 13th character is read as the check digit; input shorter than 13 characters
                ' or with a non-digit there throws, and the Catch below reports it.
                Dim UltimoNumeroEAN As Integer = Convert.ToInt32(Trim(strBarcode.Substring(12, 1)))
                Dim BarcodeEAN As New EAN13()
                Dim ValoreGeneratoEAN As Integer

                ' The checksum of the first twelve digits must equal the 13th digit before any
                ' image is drawn.
                ValoreGeneratoEAN = BarcodeEAN.ChecksumEAN13(Trim(strBarcode.Substring(0, 12)))

                If Not UltimoNumeroEAN = ValoreGeneratoEAN Then
                    ' almeno un errore  nel campo barcode trovato 
                    MessageBox.Show("Barcode EAN13 non corretto!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' On a mismatch bmpTemp is cleared and the method returns after the
                    ' warning.
                    bmpTemp = Nothing
                    Exit Sub

                Else
                    ' Only the first twelve digits are passed to Generate.
                    Dim strBarcodeEAN As String = Trim(strBarcode.Substring(0, 12))
                    Dim ConverterEAN13 As New EAN13()
                    bmpTemp = ConverterEAN13.Generate(strBarcodeEAN)
                End If

            ElseIf cmbTipoCodifica.Text = "QR CODE" Then
                ' QR accepts any text, so no length or checksum test is made on this path.
                bmpTemp = Zen.Barcode.BarcodeDrawFactory.CodeQr.Draw(strBarcode, 40)
            End If
        Catch ex As Exception
            ' Any failure shows the exception message and sets bmpTemp to Nothing, so the caller
            ' finds no image.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bmpTemp = Nothing

        End Try
    End Sub


    ''' <summary>
    ''' Inizializza form Modulo stampa per le etichette delle Fidelity Card
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="strDescrizione"></param>
    ''' <param name="strBarcodeSelezionato"></param>
    ''' <remarks></remarks>
    Public Sub InizializzaBarcodeFidelityCard(ByVal frm As Form, ByVal strDescrizione As String, ByVal strBarcodeSelezionato As String)
        ' Both values are stored in form-level fields first, because AnteprimaBarcodeSelezionato
        ' below reads them.
        _strDescrizione = strDescrizione
        _strBArcodeSelezionato = strBarcodeSelezionato

        PopolaTipiBarcode()

        ' The flag must be set before the preview call so that its article-label loop is skipped.
        _StampaEtichetteFidelityCard = True
        cmbModelloEtichette.SelectedIndex = 0
        cmbTipoCodifica.Text = "CODE128 B"
        cmbTipoCodifica.Enabled = False
        txtIDArticolo.Text = 0
        lblDescrizione.Text = "Descrizione"
        ' Nothing assigned to a Decimal gives 0, so the price box shows zero with the configured
        ' decimals, for example 0.00 with two.
        Dim prz As Decimal = Nothing 'prezzo articolo non impostato per le etichette delle Fidelity Card 
        txtPrezzoListino.Text = ArrotondaPerDifettoDec(prz, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)

        ' The combo gets this single barcode as its only entry, so index 0 exists and selects it.
        cmbBarcode.Text = _strBArcodeSelezionato
        cmbBarcode.Items.Add(_strBArcodeSelezionato)
        cmbBarcode.SelectedIndex = 0
        cmbBarcode.Enabled = False
        txtDescrizione.Text = _strDescrizione


        btnElencoEtic.Visible = False
        chkStringa.Visible = True

        txtIntestazione.Visible = False
        chkStringa.Checked = True


        ' GESTIONE AUTOMATIZZATA DEGLI OGGETTI MAIN IMPOSTAZIONI PER STAMPA DELLE ETICHETTE
        panListiniEPrezzi.Visible = False
        ' Both panels are widened to take the space left by the hidden price-list panel.
        panNumeroCopieDaStampare.Width = 402
        panCodifica.Width = 402
        ' The price and header options are cleared and hidden, and the barcode option is forced
        ' on, so a card label carries only barcode and description.
        opzStampaPrezzo.Checked = False
        opzStampaPrezzo.Visible = False
        opzStampaIntest.Checked = False
        opzStampaIntest.Visible = False
        panOpzLabel.Visible = True
        opzStampaBarcode.Checked = True
        panGestEtcCodAcquisto.Visible = False
        chkEticConCodAcquisto.Visible = False

        AnteprimaBarcodeSelezionato()

        AggiornaTextBarcodeCorrente()


        ' After the preview and the text refresh, the description is written again and the image
        ' and preview are rebuilt from the trimmed combo text.
        txtDescrizione.Text = strDescrizione

        CreaImmagineBarcode(0, Trim(cmbBarcode.Text))
        AnteprimaStampa()

    End Sub

    ''' <summary>
    ''' Inizializza form Modulo stampa per le etichette
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="intIDArt"></param>
    ''' <param name="strDescrizione"></param>
    ''' <param name="strBarcodeSelezionato"></param>
    ''' <remarks></remarks>
    Public Sub InizializzaBarcode(ByVal frm As Form, ByVal intIDArt As Integer, ByVal strDescrizione As String, ByVal strBarcodeSelezionato As String)

        ' The price lists and barcode types are bound first, because the default type and the
        ' selected price list below need their data sources.
        PopolaCmbListino()
        PopolaTipiBarcode()

        ' The default encoding is the ID of the TabTipiBarcode row marked as predefined; it is
        ' selected by value further down.
        Dim intCodeTypeDefault As Integer = cl._sqlScalar_int("select ID from TabTipiBarcode Where predefinito = 'True'", Nothing)

        ' Loads the article's variants and builds the label table; CreaDTEtichette reads the price
        ' list, so the price-list combo must already be bound.
        PopolaBarcodePerIDArticolo(intIDArt)


        cmbModelloEtichette.SelectedIndex = 0

        cmbTipoCodifica.SelectedValue = intCodeTypeDefault
        txtIDArticolo.Text = intIDArt
        txtDescrizione.Text = strDescrizione
        ' After binding, the selected value is the first price list in the combo.
        Dim intSelIDListino As Integer = Convert.ToInt32(cmbListino.SelectedValue)

        ' Gets the article's price for the chosen list, then cuts it to the configured decimals
        ' for display.
        Dim PrzListinoIvato As Decimal = SQL_RicavaPrzListinoIvato(intIDArt, intSelIDListino)
        txtPrezzoListino.Text = ArrotondaPerDifettoDec(PrzListinoIvato, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)

        'STAMPA ANTEPRIMA ETICHETTA DEL BARCODE **************************************************
        AnteprimaBarcodeSelezionato()
        '*****************************************************************************************

        AggiornaTextBarcodeCorrente()

    End Sub

    ''' <summary>
    ''' Carica i barcode associati a uno specifico intIDArticolo
    ''' </summary>
    ''' <param name="intIDArt"></param>
    ''' <remarks></remarks>
    Public Sub PopolaBarcodePerIDArticolo(ByVal intIDArt As Integer)

        ' Reads every size and colour variant of the article, each with its own barcode.
        Dim strClause As String = "SELECT IDArticolo, Barcode, Taglia, Colore, IDTaglia, IDColore FROM BARCODE_VARIANTI WHERE IDArticolo = '" & intIDArt & "'"
        Dim Ds As New DataSet()
        Ds = cl._DataSet(strClause, "BARCODE_VARIANTI")

        cmbBarcode.DataSource = Ds.Tables("BARCODE_VARIANTI")
        cmbBarcode.DisplayMember = "Barcode"
        ' Every entry carries the same IDArticolo value, so entries are told apart only by the
        ' barcode text.
        cmbBarcode.ValueMember = "IDArticolo"

        Dim intNumBarcodeTrovati As Integer = Ds.Tables(0).Rows.Count
        ' The count includes rows with an empty barcode, which CreaDTEtichette skips, so it can be
        ' higher than the number of label rows.
        btnElencoEtic.Text = "Barcode Associati: " & intNumBarcodeTrovati

        ' Its results reach the form through _DSEtichette, dsT and the selected-count label.
        CreaDTEtichette(Ds)

    End Sub

    ''' <summary>
    ''' Chiamata per la memorizzazione xfare Anteprima -Selezione barcode - PopolamentoTabDDocDettaglio
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="dt"></param>
    ''' <remarks></remarks>
    Public Sub InizializzaBarcodeDaArticoliInDettDocumento(ByVal ds As DataSet, ByVal dt As DataTable)


        ' The caller's dataset and table become the label state as they are, without
        ' CreaDTEtichette; dt must already have the Barcode, IDArticolo, SelezionatoPerStampa and
        ' price columns that the binding, the count and the preview read.
        _DSEtichette = ds
        dsT = dt
        Dim intSelIDListino As Integer

        PopolaCmbListino()
        PopolaTipiBarcode()

        Dim intCodeTypeDefault As Integer = cl._sqlScalar_int("select ID from TabTipiBarcode Where predefinito = 'True'", Nothing)

        ' The combo is bound to its own new DataView, so it is not narrowed by a RowFilter set on
        ' a DefaultView.
        cmbBarcode.DataSource = New DataView(dsT)
        cmbBarcode.DisplayMember = "Barcode"
        cmbBarcode.ValueMember = "IDArticolo"

        Dim intNumArticoliTrovati As Integer = ds.Tables(0).Rows.Count
        btnElencoEtic.Text = "Barcode Associati: " & intNumArticoliTrovati

        Dim DtSum As Object
        ' Counts the rows whose SelezionatoPerStampa is True; Compute returns an Object, which is
        ' joined directly into the caption.
        DtSum = dsT.Compute("Count(SelezionatoPerStampa)", "SelezionatoPerStampa = True")
        lblBarcodeSelezionati.Text = "Barcode selezionati per la stampa: " & DtSum


        cmbModelloEtichette.SelectedIndex = 0

        cmbTipoCodifica.SelectedValue = intCodeTypeDefault
        intSelIDListino = Convert.ToInt32(cmbListino.SelectedValue)

        '*****************************************************************************************
        'ANTEPRIMA ETICHETTA DEL BARCODE **************************************************
        AnteprimaBarcodeSelezionato()
        '*****************************************************************************************

        AggiornaTextBarcodeCorrente()

    End Sub

    ''' <summary>
    ''' crea il datatable per la stampa e visualizzazione delle etichette partendo dal dataset creato Da "PopolaBarcodePerIDArticolo"
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreaDTEtichette(ByVal ds As DataSet) As DataSet

        ' tmpDs will hold dsT, so the label table is reached through a dataset.
        Dim tmpDs As DataSet
        tmpDs = New DataSet()

        Dim intSelIDListino As Integer
        Dim PrzListinoIvato As Decimal
        Dim strCodArt As String
        Dim strDescrArt As String

        'CREAZIONE DELLA TABELLA DA ASSOCIARE AL DATAGRIDS DELLE ETICHETTE 
        Dim dtIDetichette = dsT.Columns.Add("ID", System.Type.GetType("System.Int32"))
        dtIDetichette.AllowDBNull = False
        dtIDetichette.Unique = True
        ' ID is unique, non-null and filled in automatically for each added row.
        dtIDetichette.AutoIncrement = True

        dsT.Columns.Add(New System.Data.DataColumn("IDArticolo", GetType(Integer)))
        dsT.Columns.Add(New System.Data.DataColumn("SelezionatoPerStampa", GetType(Boolean)))
        dsT.Columns.Add(New System.Data.DataColumn("nEticDaStampare", GetType(Integer)))
        dsT.Columns.Add(New System.Data.DataColumn("CodiceArticolo", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("Descrizione", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("Barcode", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("PrezzoUnitario", GetType(Decimal)))
        dsT.Columns.Add(New System.Data.DataColumn("Taglia", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("Colore", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("IDTaglia", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("IDColore", GetType(String)))
        dsT.Columns.Add(New System.Data.DataColumn("PrezzoAcquisto", GetType(Decimal)))


        Dim IdArticolo As Integer
        Dim IDTaglia As Integer
        Dim IDColore As Integer
        Dim strBarcode As String

        Dim Selected As Boolean


        ' The price list is read once, so every row is priced from the same list.
        intSelIDListino = Convert.ToInt32(cmbListino.SelectedValue)
        Dim conta As Integer = ds.Tables(0).Rows.Count

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

            strBarcode = ds.Tables(0).Rows(i).Item("Barcode")

            ' A row whose barcode has zero length jumps to the label at the end of the loop, so no
            ' label row is made for it.
            If Len2(strBarcode) = Nothing Then GoTo IgnoraOperazBarcodeNullo

            ' A null article ID becomes 0, and the lookups below then use 0.
            If ds.Tables(0).Rows(i).Item("IDArticolo") Is System.DBNull.Value Then
                IdArticolo = Nothing
            Else
                IdArticolo = ds.Tables(0).Rows(i).Item("IDArticolo")    'Non c'è bisogno, perchè avendo una chiave Primaria (1,1), go dall'ID dell'articolo, ho quello della variante.
            End If

            ' Article code and description are read one row at a time by article ID.
            strCodArt = cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE IDArticolo = '" & IdArticolo & "'")

            strDescrArt = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = '" & IdArticolo & "'")

            PrzListinoIvato = SQL_RicavaPrzListinoIvato(IdArticolo, intSelIDListino)

            Dim strTaglia As String = ds.Tables(0).Rows(i).Item("Taglia").ToString
            Dim strColore As String = ds.Tables(0).Rows(i).Item("Colore").ToString

            If Not ds.Tables(0).Rows(i).Item("IDTaglia") Is System.DBNull.Value Then
                IDTaglia = ds.Tables(0).Rows(i).Item("IDTaglia")
            Else
                IDTaglia = Nothing
            End If
            If Not ds.Tables(0).Rows(i).Item("IDcolore") Is System.DBNull.Value Then
                IDColore = ds.Tables(0).Rows(i).Item("IDcolore")
            Else
                IDColore = Nothing
            End If


            ' Selected becomes True only when the source has exactly one row and is never reset;
            ' one variant is therefore pre-checked for printing, while with three none are.
            If conta = 1 Then
                Selected = True
            End If


            ' Under this report-type setting the description gets " - " and the brand, then a line
            ' break and the subcategory name.
            If Mod_CreaFileConfigStampe._StampaTipoReport("Solvorio") Then

                Dim strMarca As String = cl.sqlScalar_str("SELECT Marca FROM ARTICOLI WHERE IDArticolo = '" & IdArticolo & "'")
                Dim IDSottocategoria As Integer = cl._sqlScalar_int("SELECT IDSottocategoria FROM ARTICOLI WHERE IDArticolo = '" & IdArticolo & "'", Nothing)
                Dim strSottocategoria As String = cl.sqlScalar_str("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = '" & IDSottocategoria & "'")
                strDescrArt = (strDescrArt & " - " & strMarca & vbCrLf & strSottocategoria)

            End If


            ' Each new row starts with one copy to print and a purchase price of 0.
            Dim RowToAdd As DataRow = dsT.NewRow()

            RowToAdd("IDArticolo") = IdArticolo
            RowToAdd("SelezionatoPerStampa") = Selected
            RowToAdd("nEticDaStampare") = 1
            RowToAdd("CodiceArticolo") = strCodArt
            RowToAdd("Descrizione") = strDescrArt
            RowToAdd("Barcode") = strBarcode
            RowToAdd("PrezzoUnitario") = PrzListinoIvato
            RowToAdd("Taglia") = strTaglia
            RowToAdd("Colore") = strColore
            RowToAdd("IDTaglia") = IDTaglia
            RowToAdd("IDColore") = IDColore
            RowToAdd("PrezzoAcquisto") = 0

            dsT.Rows.Add(RowToAdd)

IgnoraOperazBarcodeNullo:

        Next


        ' A DataTable can belong to only one DataSet, so this Add throws if dsT is already in
        ' another one.
        tmpDs.Tables.Add(dsT)
        ' AnteprimaBarcodeSelezionato looks up the table named Table1 in this dataset, so dsT must
        ' carry that name.
        _DSEtichette = tmpDs

        _ContaElemSelezionati = dsT.Compute("Count(SelezionatoPerStampa)", "SelezionatoPerStampa = True")
        lblBarcodeSelezionati.Text = "Barcode selezionati per la stampa: " & _ContaElemSelezionati

    End Function

    ''' <summary>
    ''' Recounts the checked rows in dsT with the same expression used when the table is built, for
    ''' use after the user changes the selection.
    ''' </summary>
    Public Sub AggiornaLabelBarcodeSelezionati()
        _ContaElemSelezionati = dsT.Compute("Count(SelezionatoPerStampa)", "SelezionatoPerStampa = True")
        lblBarcodeSelezionati.Text = "Barcode selezionati per la stampa: " & _ContaElemSelezionati

    End Sub

    Private Sub cmbListino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbListino.SelectedIndexChanged

        Dim intIDListino As Integer
        Dim intIDArticolo As Integer


        ' Any exception is swallowed, and the price box then stays as it was.
        Try
            intIDListino = Convert.ToInt32(cmbListino.SelectedValue)

            Dim przListino As Decimal = ModSQL_TabListiniPrezzi.SQL_Prezzo_InListiniPrezzi("WHERE IDArticolo = '" & intIDArticolo & "' AND IDListino = '" & intIDListino & "'")

            ValPrezzoIvato = CalcoloIVA(przListino)

            txtPrezzoListino.Text = ArrotondaPerDifettoDec(przListino, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds a fixed 20 percent and rounds to 3 decimals with Math.Round's default to-even rule;
    ''' 10.00 gives 2.00 extra, so 12.000.
    ''' </summary>
    Public Function CalcoloIVA(ByVal przNoIVA As Decimal) As Decimal

        Dim przIvato As Decimal
        Dim ric As Decimal
        Dim aliquIva As Decimal

        aliquIva = 20

        ric = (przNoIVA * aliquIva) / 100
        przIvato = ric + przNoIVA
        przIvato = System.Math.Round(przIvato, 3)

        Return przIvato

    End Function

    ''' <summary>
    ''' Funzione evento verifica se il cmbTipoCodifica è CODE128 B se si toglie l'opzione 40 x 25 da  cmbModelloEtichette 
    ''' e ricrea l'immagine barcode per aggiornare l'anteprima 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbTipoCodifica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoCodifica.SelectedIndexChanged

        ' CODE128 B removes the 40 x 25 model and switches to 60 x 45, EAN 13 adds it back if
        ' missing, and other types leave the list unchanged.
        If cmbTipoCodifica.Text = "CODE128 B" Then
            cmbModelloEtichette.Items.Remove("Etichette 40 x 25 mm")
            cmbModelloEtichette.Text = "Etichette 60 x 45 mm"
        ElseIf cmbTipoCodifica.Text = "EAN 13" Then
            If Not cmbModelloEtichette.Items.Contains("Etichette 40 x 25 mm") Then
                cmbModelloEtichette.Items.Add("Etichette 40 x 25 mm")
            End If
        End If

        ' The image is not rebuilt while there is no barcode or no article ID.
        If Len2(cmbBarcode.Text) = Nothing Or Len2(txtIDArticolo.Text) = Nothing Then GoTo IgnoraAggiornamentoImmagineBarcode

        ' The image and preview are rebuilt only on Yes; the article ID text is turned into an
        ' Integer as it is passed, so non-numeric text throws there.
        If MessageBox.Show("E' stato cambiato il tipo di codifica." & vbNewLine & _
                  "Conferma e rigenera Etichetta" & vbNewLine & _
                  "SI - Imposta Barcode " & cmbTipoCodifica.Text & vbNewLine & _
                  "NO - Annulla ", "Conferma", _
                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            CreaImmagineBarcode(txtIDArticolo.Text, Trim(cmbBarcode.Text))
            AnteprimaStampa()
        End If

IgnoraAggiornamentoImmagineBarcode:

    End Sub

    Public Sub pulisciCampi()

        txtIDArticolo.Clear()
        txtDescrizione.Clear()
        txtPrezzoListino.Clear()

    End Sub

    Public Sub azzeravariabili()

        strPathFileBarcode = Nothing
        strBLOBFilePath = Nothing
    End Sub


    ''' <summary>
    ''' Calcolo del Prezzo di Listino a Seguito Inserimento della restante MARGINE 
    ''' </summary>
    ''' <param name="przListino"></param>
    ''' <param name="percentRic"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcoloRicarico(ByVal przListino As Decimal, ByVal percentRic As Decimal) As Decimal

        ' Adds percentRic percent to the price and rounds to 3 decimals; 100 at 30 percent gives
        ' 30 extra, so 130.000.
        Dim ric As Decimal
        ric = (przListino * percentRic) / 100
        przListino = przListino + ric
        przListino = System.Math.Round(przListino, 3)

        Return przListino
    End Function

    ''' <summary>
    ''' Calcolo Percentuale di Ricarico Selezionato
    ''' </summary>
    ''' <param name="przListino"></param>
    ''' <param name="percentRic"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcPercRicarico(ByVal przListino As Decimal, ByVal percentRic As Decimal) As Decimal

        Dim RicalcoloPerc As Decimal
        ' A zero second argument shows a warning and returns 0, the Decimal default, which also
        ' prevents a division by zero.
        If percentRic = 0 Then
            MessageBox.Show("Valore non inserito correttamente!", "attenzione")
        Else
            ' Reverses CalcoloRicarico, treating percentRic as the base price; 130 over base 100
            ' gives 130 - 100 = 30.
            RicalcoloPerc = (przListino * 100) / percentRic
            RicalcoloPerc = System.Math.Round(RicalcoloPerc - 100, 3)


        End If

        Return RicalcoloPerc

    End Function


    ''' <summary>
    ''' Popola la combo di selezione del tipo di codice utilizzato come codifica
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PopolaTipiBarcode()

        ' Only enabled types are listed; images are drawn only when the Tipo text is exactly
        ' "CODE128 B", "EAN 13" or "QR CODE".
        Dim Ds As New DataSet()
        Ds = cl._DataSet("SELECT ID, Tipo FROM TabTipiBarcode WHERE Abilitato = 'True' ", "TabTipiBarcode")
        cmbTipoCodifica.DataSource = Ds.Tables("TabTipiBarcode")
        cmbTipoCodifica.DisplayMember = "Tipo"
        cmbTipoCodifica.ValueMember = "ID"
    End Sub

    Public Sub PopolaCmbListino()

        ' A Boolean joined into a string becomes "True", so the filter passed is " AND abilitato =
        ' 'True'".
        Dim strNCond As Boolean = True
        Dim ds As DataSet = ModSQL_TabListiniDescrizione.SQL_DSTabListiniDescrizione(" AND abilitato = '" & strNCond & "'")

        cmbListino.DataSource = ds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"

    End Sub

    Private Sub txtPrezzoListino_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzoListino.GotFocus
        YellowColor(txtPrezzoListino)
    End Sub

    Private Sub txtPrezzoListino_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzoListino.LostFocus
        WhiteColor(txtPrezzoListino)

        Dim przL As Decimal
        ' An empty box counts as 0; otherwise the text is converted, then cut to the configured
        ' decimals, so "12,349" with two decimals becomes 12,34 under a comma culture.
        If Len2(txtPrezzoListino.Text) = Nothing Then
            przL = 0
        Else
            przL = CDec(txtPrezzoListino.Text)
        End If

        txtPrezzoListino.Text = ArrotondaPerDifettoDec(przL, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)

    End Sub

    ''' <summary>
    ''' Floors the value scaled by 10 to the power numDecimali, then scales back; 12.349 with 2
    ''' gives floor(1234.9) = 1234, so 12.34, while -12.341 gives floor(-1234.1) = -1235, so -12.35.
    ''' </summary>
    Public Function ArrotondaPerDifettoDec(valore As Decimal, numDecimali As Integer) As Decimal
        Dim _potenzaDi10 As Decimal
        _potenzaDi10 = CDec(10 ^ numDecimali)

        Return (Math.Floor(valore * _potenzaDi10) / _potenzaDi10)
    End Function

    Private Sub cmbBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBarcode.GotFocus
        YellowColor(cmbBarcode)
    End Sub

    Private Sub cmbBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBarcode.LostFocus
        WhiteColor(cmbBarcode)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user changes the selection, not when the combo
    ''' is bound or set in code.
    ''' </summary>
    Private Sub cmbListino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbListino.SelectionChangeCommitted

        Dim intIDListino As Integer
        Dim intIDArticolo As Integer

        ' With no article ID the price is looked up for article 0.
        If Len2(txtIDArticolo.Text) = Nothing Or txtIDArticolo.Text = "" Then
            intIDArticolo = 0
        Else
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        End If

        intIDListino = Convert.ToInt32(cmbListino.SelectedValue)

        Dim PrzIvato As Decimal = SQL_RicavaPrzListinoIvato(intIDArticolo, intIDListino)
        txtPrezzoListino.Text = ArrotondaPerDifettoDec(PrzIvato, ModSQL_TabParametri.SQL_intNumDecPrz).ToString("F" & ModSQL_TabParametri.SQL_intNumDecPrz)

        'Aggiorna la datatable associata al datagridview con i prezzi dell'articolo associati.
        'al nuovo listino e per ogni variante presente nel datagridview.

        Dim Row As DataRow
        ' Every label row is repriced from the new list, and AcceptChanges commits each change so
        ' rows are not left marked as modified.
        For Each Row In dsT.Rows
            PrzIvato = SQL_RicavaPrzListinoIvato(Row("IDArticolo"), intIDListino)
            Row("PrezzoUnitario") = PrzIvato
            _DSEtichette.AcceptChanges()
        Next


        ' A non-zero length counts as True here, so the preview is rebuilt only when a barcode is
        ' shown.
        If Len2(cmbBarcode.Text) Then
            AnteprimaBarcodeSelezionato()
        End If

    End Sub


    Private Sub txtPrezzoListino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoListino.KeyPress

        ' Only digits, backspace, code 24, '.' and ',' pass the first test; anything above '9' is
        ' dropped, and a dropped key is replaced by character 0.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If (KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8) And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A dot is turned into a comma, so "12" followed by "." gives "12,".
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        ' A comma is refused as the first character and when the text already holds one, so at
        ' most one separator is entered.
        If txtPrezzoListino.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If (KeyAscii = 44 And txtPrezzoListino.Text.IndexOf(",") > 0) Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' Converts millimetres to hundredths of an inch at 25.4 mm per inch; 60 mm gives 6000 / 25.4 =
    ''' 236.22, which CInt rounds to 236.
    ''' </summary>
    Private Function CP(ByVal millimetri As Integer) As Integer
        Dim valoreCP As Integer = CInt((millimetri * 100) / 25.4)

        Return valoreCP
    End Function

    'PER FARE IN MODO CHE SIANO INSERITE SOLO INFORMAZIONI NUMERICHE
    Private Sub txtWidth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWidth.KeyPress
        ' Only digits and backspace reach the width box; every other key is marked handled and
        ' discarded.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtQta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQta.KeyPress
        ' Only digits and backspace reach the quantity box, the same rule as for width and
        ' height.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtHeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHeight.KeyPress
        ' Only digits and backspace reach the height box, the same rule as for width.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If


    End Sub

End Class
