Imports System.Drawing.Printing

Partial Public Class frmBarcode
    Inherits System.Windows.Forms.Form


    Public Function StampaBarcodeOK(ByVal strBArcodeSelezionato As String, ByVal strDescrizione As String, _
                       ByVal strTaglia As String, ByVal strColore As String) As Boolean
        Dim strMsgNoStampato As String
        Dim strDettArticolo As String
        Dim strDettTagliaColore As String

        Dim bitStampaBarcodeOK As Boolean

        Dim strTipoFiscale As String

        ' The EAN-13 check below compares the raw, untrimmed cmbTipoCodifica text with "EAN 13",
        ' not this trimmed copy.
        strTipoFiscale = Trim(cmbTipoCodifica.Text)

        ' strDettTagliaColore stays Nothing when there is no size, and VB concatenation treats
        ' Nothing as an empty string, so the detail text then just has an empty line.
        If VerificaLunghezzaNulla.Len2(strTaglia) > 0 Then
            strDettTagliaColore = "T:" & strTaglia & " C: " & strColore
        End If

        ' In fidelity-card mode the detail text is built from the form fields and txtDescrizione
        ' instead of the arguments. The length and numeric checks below still test the
        ' strBArcodeSelezionato argument.
        If _StampaEtichetteFidelityCard = True Then
            _strDescrizione = Trim(txtDescrizione.Text)
            strDettArticolo = "Barcode: " & _strBArcodeSelezionato & vbCrLf & "Descrizione: " & _strDescrizione & vbCrLf & strDettTagliaColore & vbCrLf
        Else
            strDettArticolo = "Barcode: " & strBArcodeSelezionato & vbCrLf & "Descrizione: " & strDescrizione & vbCrLf & strDettTagliaColore & vbCrLf
        End If

        ' Only the "EAN 13" coding is checked; any other coding is accepted unchanged.
        If cmbTipoCodifica.Text = "EAN 13" Then

            ' The length is checked before the digits, so a rejected code adds exactly one
            ' message. For example, "12345" has length 5 and gets the length message, and the
            ' numeric test never runs.
            If VerificaLunghezzaNulla.Len2(strBArcodeSelezionato) <> 13 Then
                strMsgNoStampato = strDettArticolo & "Errore: La lunghezza per questo tipo di codifica deve essere di 13 caratteri numerici! " & vbCrLf & "--------------------------------------------------------------------------------------" & vbCrLf & ""

                ' Each rejected code adds one entry to _collectionBArcodeNonStampati;
                ' StampaBarcodeSelezionati shows this list after its loop.
                _collectionBArcodeNonStampati.Add(strMsgNoStampato)
                bitStampaBarcodeOK = False
            Else

                If IsNumeric(strBArcodeSelezionato) = False Then
                    strMsgNoStampato = strDettArticolo & "Errore: Il tipo di codifica EAN 13 accetta solo caratteri numerici! " & vbCrLf & "---------------------------------------------------------------------" & vbCrLf & ""
                    _collectionBArcodeNonStampati.Add(strMsgNoStampato)
                    bitStampaBarcodeOK = False
                Else
                    bitStampaBarcodeOK = True
                End If
            End If

        Else
            bitStampaBarcodeOK = True
        End If

        StampaBarcodeOK = bitStampaBarcodeOK

    End Function

    ''' <summary>
    ''' Prints every row of _DSEtichette marked SelezionatoPerStampa. Each row's values are copied
    ''' into form fields because the print handlers read them from there, not from arguments. Then
    ''' one print job runs per valid row.
    ''' </summary>
    Public Sub StampaBarcodeSelezionati()
        Dim intRows As Integer
        Dim bitSelezPerStampa As Boolean
        Dim strTipoCodifica As String
        Dim i As Integer
        Dim intNumCopie As Integer
        Dim PrezzoAcquisto As Decimal
        Dim strRagSocFornitore As String
        Dim decAliquotaIVAArticolo As Decimal
        Dim intIDArticolo As Integer

        ' The list is cleared so the dialog at the end shows only the codes rejected in this run.
        _collectionBArcodeNonStampati.Clear()

        strTipoCodifica = Trim(cmbTipoCodifica.Text)

        ' An empty table gives -1, so the loop body never runs. Rows are counted on "Table1" but
        ' read through Tables(0).
        intRows = _DSEtichette.Tables("Table1").Rows.Count - 1

        For i = 0 To intRows

            bitSelezPerStampa = _DSEtichette.Tables(0).Rows(i)("SelezionatoPerStampa")

            If bitSelezPerStampa = True Then

                ' These fields must be set before Print(), because PrintPage reads
                ' _strDescrizione, _strTaglia, _strColore and _strPrezzoListinoIvato for this
                ' label.
                _strBArcodeSelezionato = _DSEtichette.Tables(0).Rows(i)("Barcode")
                _strDescrizione = _DSEtichette.Tables(0).Rows(i)("Descrizione")
                _strTaglia = _DSEtichette.Tables(0).Rows(i)("Taglia")
                _strColore = _DSEtichette.Tables(0).Rows(i)("Colore")
                _strPrezzoListinoIvato = _DSEtichette.Tables(0).Rows(i)("PrezzoUnitario")
                intNumCopie = _DSEtichette.Tables(0).Rows(i)("nEticDaStampare")
                PrezzoAcquisto = _DSEtichette.Tables(0).Rows(i)("PrezzoAcquisto")
                intIDArticolo = _DSEtichette.Tables(0).Rows(i)("IDArticolo")


                ' The purchase code is worked out per row from the supplier's Codice, the purchase
                ' price and the VAT rate of this article in document _intIDDoc. All three are
                ' passed to CalcolaCodAcquisto.
                If chkEticConCodAcquisto.Checked = True Then

                    ' Apostrophes in _IDFornitore are doubled so the value stays inside the SQL
                    ' string literal.
                    strRagSocFornitore = cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA WHERE IDAnagrafica ='" & Replace(_IDFornitore, "'", "''") & "'")

                    decAliquotaIVAArticolo = cl._sqlScalar_dec("SELECT AliquotaIVA FROM TabDocumenti_Dettaglio WHERE IDarticolo ='" & intIDArticolo & "' AND IDDocumento = '" & _intIDDoc & "'")
                    _strCodAcquisto = CalcolaCodAcquisto(strRagSocFornitore, PrezzoAcquisto, decAliquotaIVAArticolo)
                Else
                    ' Cleared for each row when the option is off, so a code from an earlier row
                    ' or run is not printed; PrintPage skips it when it is Nothing.
                    _strCodAcquisto = Nothing
                End If


                ' Only codes that pass validation get an image and a print job; rejected ones were
                ' already added to the list.
                If StampaBarcodeOK(_strBArcodeSelezionato, _strDescrizione, _strTaglia, _strColore) = True Then
                    CreaImmagineBarcode(txtIDArticolo.Text, _strBArcodeSelezionato)

                    ' The copy count comes from this row's nEticDaStampare, so each article prints
                    ' its own number of labels.
                    prnBarcodeDaStampare.PrinterSettings.Copies = intNumCopie

                    ' Print() runs BeginPrint, then PrintPage once per page, then EndPrint, and
                    ' returns before the next row overwrites the shared fields.
                    ' The preview leaves its own controller on the document under Mono (Windows puts the
                    ' old one back), so the print is given Windows' default controller again.
                    prnBarcodeDaStampare.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
                    prnBarcodeDaStampare.Print()
                End If

            End If

        Next


        ' The rejected codes are shown in one modal dialog owned by this form, after all prints
        ' are done.
        If _collectionBArcodeNonStampati.Count > 0 Then

            Dim FmfrmMsgListaArticoli As New frmMsgListaArticoli

            FmfrmMsgListaArticoli.Owner = Me

            FmfrmMsgListaArticoli._nomeFormPadre = Me.Name

            FmfrmMsgListaArticoli.strTipoLista.Text = "Elenco Barcode non stampati"

            FmfrmMsgListaArticoli._collectionElementi = _collectionBArcodeNonStampati
            FmfrmMsgListaArticoli.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Prepares one print run. It builds the four text fonts from the stored size, name and style
    ''' of each element. It points the font combo boxes at the element whose option button is
    ''' checked. It sets near alignment for all four formats and resets the grid counters that
    ''' PrintPage advances.
    ''' </summary>
    Private Sub prnBarcodeDaStampare_BeginPrint(sender As Object, e As PrintEventArgs) Handles prnBarcodeDaStampare.BeginPrint
        Dim OldFontSizeDescrizioneFont As Single
        Dim OldFontSizePrezzoFont As Single
        Dim OldFontSizeCodiceAcquistoFont As Single
        Dim OldFontSizeNomeAziendaFont As Single

        Dim obj_OldFontStyleDescrizioneFont As FontStyle
        Dim obj_OldFontStylePrezzoFont As FontStyle
        Dim obj_OldFontStyleCodiceAcquistoFont As FontStyle
        Dim obj_OldFontStyleNomeAziendaFont As FontStyle

        Dim OldFontNameDescrizioneFont As String
        Dim OldFontNamePrezzoFont As String
        Dim OldFontNameCodiceAcquistoFont As String
        Dim OldFontNameNomeAziendaFont As String


        OldFontSizeDescrizioneFont = _DimFont("Descrizione")
        OldFontSizePrezzoFont = _DimFont("Prezzo")
        OldFontSizeCodiceAcquistoFont = _DimFont("CodiceAcquisto")
        OldFontSizeNomeAziendaFont = _DimFont("NomeAzienda")

        OldFontNameDescrizioneFont = _NomeFontCarattere("Descrizione")
        OldFontNamePrezzoFont = _NomeFontCarattere("Prezzo")
        OldFontNameCodiceAcquistoFont = _NomeFontCarattere("CodiceAcquisto")
        OldFontNameNomeAziendaFont = _NomeFontCarattere("NomeAzienda")

        If opzDescrizione.Checked = True Then
            ' The Single size is converted to text implicitly, so the combo shows the stored size
            ' for the element being edited.
            cmbDimFont.Text = OldFontSizeDescrizioneFont
            cmbElencoFont.Text = OldFontNameDescrizioneFont
        ElseIf opzPrezzo.Checked = True Then
            cmbDimFont.Text = OldFontSizePrezzoFont
            cmbElencoFont.Text = OldFontNamePrezzoFont
        ElseIf opzCodAcq.Checked = True Then
            cmbDimFont.Text = OldFontSizeCodiceAcquistoFont
            cmbElencoFont.Text = OldFontNameCodiceAcquistoFont
        ElseIf opzIntestazAzienda.Checked = True Then
            cmbDimFont.Text = OldFontSizeNomeAziendaFont
            cmbElencoFont.Text = OldFontNameNomeAziendaFont
        End If


        ' There is no Case Else. A style other than "Regular", "Bold" or "Italic" leaves
        ' NuovoFont_Descrizione as it was before this run. The same holds for the three blocks
        ' below.
        Select Case _StyleFont("Descrizione")


            Case "Regular"
                NuovoFont_Descrizione = New Font(OldFontNameDescrizioneFont, OldFontSizeDescrizioneFont, FontStyle.Regular, GraphicsUnit.Point)
            Case "Bold"
                NuovoFont_Descrizione = New Font(OldFontNameDescrizioneFont, OldFontSizeDescrizioneFont, FontStyle.Bold, GraphicsUnit.Point)
            Case "Italic"
                NuovoFont_Descrizione = New Font(OldFontNameDescrizioneFont, OldFontSizeDescrizioneFont, FontStyle.Italic, GraphicsUnit.Point)

        End Select

        Select Case _StyleFont("Prezzo")


            Case "Regular"
                NuovoFont_Prezzo = New Font(OldFontNamePrezzoFont, OldFontSizePrezzoFont, FontStyle.Regular, GraphicsUnit.Point)
            Case "Bold"
                NuovoFont_Prezzo = New Font(OldFontNamePrezzoFont, OldFontSizePrezzoFont, FontStyle.Bold, GraphicsUnit.Point)
            Case "Italic"
                NuovoFont_Prezzo = New Font(OldFontNamePrezzoFont, OldFontSizePrezzoFont, FontStyle.Italic, GraphicsUnit.Point)

        End Select

        Select Case _StyleFont("CodiceAcquisto")


            Case "Regular"
                NuovoFont_CodiceAcquisto = New Font(OldFontNameCodiceAcquistoFont, OldFontSizeCodiceAcquistoFont, FontStyle.Regular, GraphicsUnit.Point)
            Case "Bold"
                NuovoFont_CodiceAcquisto = New Font(OldFontNameCodiceAcquistoFont, OldFontSizeCodiceAcquistoFont, FontStyle.Bold, GraphicsUnit.Point)
            Case "Italic"
                NuovoFont_CodiceAcquisto = New Font(OldFontNameCodiceAcquistoFont, OldFontSizeCodiceAcquistoFont, FontStyle.Italic, GraphicsUnit.Point)

        End Select

        Select Case _StyleFont("NomeAzienda")


            Case "Regular"
                NuovoFont_IntestazioneAzienda = New Font(OldFontNameNomeAziendaFont, OldFontSizeNomeAziendaFont, FontStyle.Regular, GraphicsUnit.Point)
            Case "Bold"
                NuovoFont_IntestazioneAzienda = New Font(OldFontNameNomeAziendaFont, OldFontSizeNomeAziendaFont, FontStyle.Bold, GraphicsUnit.Point)
            Case "Italic"
                NuovoFont_IntestazioneAzienda = New Font(OldFontNameNomeAziendaFont, OldFontSizeNomeAziendaFont, FontStyle.Italic, GraphicsUnit.Point)

        End Select

        ' Near on both axes anchors each text at the top-left corner of its rectangle, so the
        ' stored X and Y offsets place the text directly.
        CustomFormat_Descrizione.LineAlignment = StringAlignment.Near
        CustomFormat_Descrizione.Alignment = StringAlignment.Near

        CustomFormat_Prezzo.LineAlignment = StringAlignment.Near
        CustomFormat_Prezzo.Alignment = StringAlignment.Near


        CustomFormat_CodAcquisto.LineAlignment = StringAlignment.Near
        CustomFormat_CodAcquisto.Alignment = StringAlignment.Near

        CustomFormat_NomeAzienda.LineAlignment = StringAlignment.Near
        CustomFormat_NomeAzienda.Alignment = StringAlignment.Near


        ' These counters restart at the first image, row 1 and column 1 for every print run or
        ' preview, so PrintPage always starts a fresh grid.
        indiceImg = 0
        rigaDoc = 1
        colonnaDoc = 1
        nuovaPag = False
    End Sub

    ''' <summary>
    ''' Draws one page. The barcode images come first, placed cell by cell in a grid of
    ''' maxColonneDoc columns by maxRigheDoc rows. Then it draws the optional purchase code and
    ''' company header, then the description and the formatted price. HasMorePages is set from
    ''' nuovaPag, so the framework calls this again when the grid filled before the image list
    ''' ended.
    ''' </summary>
    Private Sub prnBarcodeDaStampare_PrintPage(sender As Object, e As PrintPageEventArgs) Handles prnBarcodeDaStampare.PrintPage

        Dim draw_rectangleNomeAzienda As RectangleF


        Dim draw_rectangleDescrizione As RectangleF
        Dim draw_rectanglePrezzo As RectangleF
        Dim posYDescr As Single
        Dim posXDescr As Single
        Dim posYPrezzo As Single
        Dim posXPrezzo As Single
        Dim PrezzoSingleFormattato As Single
        Dim objPrezzoDecimal As Decimal
        Dim strPrezzoVis As String
        Dim objPrezzoDecimalFormattato As Decimal


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If opzStampaBarcode.Checked = True Then
            ' The loop runs only while a bitmap is loaded, and leaves through Exit While on the
            ' last image or when the page is full.
            While bmpTemp IsNot Nothing

                Dim imgX As Single = _posXBarcode()

                Dim imgY As Single = _posYBarcode()
                Dim imgWidth As Integer = bmpTemp.Width
                Dim imgHeight As Integer = bmpTemp.Height

                'Zoom factor to display the image
                Dim zoomFactor As Single = 1.1
                Try
                    ' The zoom comes from cmbPercIngrBarcode, or 1.1 when the box is empty. A
                    ' failed text conversion is caught and ignored. For example, zoom "2" on a
                    ' 200×80 bitmap draws it 400×160 page units.
                    If Len2(cmbPercIngrBarcode.Text) <> 0 Then
                        zoomFactor = cmbPercIngrBarcode.Text
                    End If


                Catch ex As Exception

                End Try
                e.Graphics.DrawImage(bmpTemp, imgX, imgY, bmpTemp.Width * zoomFactor, bmpTemp.Height * zoomFactor)

                ' On the last name in nomiImgs the page ends with nuovaPag False, so no further
                ' page is requested.
                If indiceImg = nomiImgs.Count - 1 Then
                    nuovaPag = False
                    Exit While
                End If

                indiceImg += 1

                ' A new Bitmap is loaded only when the next name differs from the previous one, so
                ' consecutive copies of the same code reuse the loaded image.
                If nomiImgs(indiceImg) <> nomiImgs(indiceImg - 1) Then
                    bmpTemp.Dispose()
                    bmpTemp = New Bitmap(nomiImgs(indiceImg))
                End If

                ' The grid advances across columns, then down rows. With maxColonneDoc 3 and
                ' maxRigheDoc 2, the sixth image fills the page: the counters reset to 1,1 and
                ' nuovaPag becomes True so a new page follows.
                If colonnaDoc = maxColonneDoc Then
                    colonnaDoc = 1
                    If rigaDoc = maxRigheDoc Then
                        rigaDoc = 1
                        nuovaPag = True
                        Exit While
                    Else
                        rigaDoc += 1
                    End If
                Else
                    colonnaDoc += 1
                End If
            End While

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If chkEticConCodAcquisto.Checked Then

            Dim posYCodiceAcquisto As Single
            Dim posXCodiceAcquisto As Single
            Dim draw_rectangeFidelityNumero As RectangleF

            posYCodiceAcquisto = _posYCodiceAcquisto()
            posXCodiceAcquisto = _posXCodiceAcquisto()

            ' The rectangle starts at the margin corner plus the stored offset. It spans the full
            ' margin width and runs down to the bottom margin. For example, margins 10–110 and
            ' offset Y 30 give top 40 and height 70; DrawString wraps the text inside it.
            draw_rectangeFidelityNumero = New RectangleF(e.MarginBounds.Left + posXCodiceAcquisto, e.MarginBounds.Top + posYCodiceAcquisto, e.MarginBounds.Width, e.MarginBounds.Bottom - e.MarginBounds.Top - posYCodiceAcquisto)

            ' VB compares Nothing as an empty string, so an empty purchase code is also skipped.
            If _strCodAcquisto <> Nothing Then
                e.Graphics.DrawString(Trim(_strCodAcquisto), NuovoFont_CodiceAcquisto, Brushes.Black, draw_rectangeFidelityNumero, CustomFormat_CodAcquisto)

            End If

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If opzStampaIntest.Checked Then
            Dim posYNomeAzienda As Single
            Dim posXNomeAzienda As Single
            posYNomeAzienda = _posYnomeAzienda()
            posXNomeAzienda = _posXnomeAzienda()

            draw_rectangleNomeAzienda = New RectangleF(e.MarginBounds.Left + posXNomeAzienda, e.MarginBounds.Top + posYNomeAzienda, e.MarginBounds.Width, e.MarginBounds.Bottom - e.MarginBounds.Top - posYNomeAzienda)

            ' The header is drawn only when opzStampaIntest is checked and txtIntestazione has
            ' text.
            If Len2(txtIntestazione.Text) <> 0 Then
                e.Graphics.DrawString(Trim(txtIntestazione.Text), NuovoFont_IntestazioneAzienda, Brushes.Black, draw_rectangleNomeAzienda, CustomFormat_NomeAzienda)
            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''

        posYDescr = _posYDescr()
        posXDescr = _posXDescr()
        posYPrezzo = _posYPrezzo()
        posXPrezzo = _posXPrezzo()

        ' The orientation option is copied into bitStampaInOrizzontale and into the document's
        ' default page settings.
        If opzOrizzontale.Checked = True Then
            bitStampaInOrizzontale = True
        Else
            bitStampaInOrizzontale = False
        End If

        prnBarcodeDaStampare.DefaultPageSettings.Landscape = bitStampaInOrizzontale

        draw_rectangleDescrizione = New RectangleF(e.MarginBounds.Left + posXDescr, e.MarginBounds.Top + posYDescr, e.MarginBounds.Width, e.MarginBounds.Bottom - e.MarginBounds.Top - posYDescr)
        draw_rectanglePrezzo = New RectangleF(e.MarginBounds.Left + posXPrezzo, e.MarginBounds.Top + posYPrezzo, e.MarginBounds.Width, e.MarginBounds.Bottom - e.MarginBounds.Top - posYPrezzo)

        ' With the description option off the field is cleared, so the description draw below is
        ' skipped for this label.
        If opzStampaDescrizione.Checked = False Then
            _strDescrizione = Nothing
        End If

        ' The price string is converted implicitly to Decimal, so it must hold a number in the
        ' current culture's format.
        objPrezzoDecimal = _strPrezzoListinoIvato

        If opzStampaPrezzo.Checked = True Then

            ' Both branches pass the price through ArrotondaPerDifettoDec with SQL_intNumDecPrz
            ' decimals and round-trip it through an "F" format string. They differ only in the
            ' pattern: SQL_intNumDecPrz decimals when the box is unchecked, a fixed 2 when
            ' checked. The result replaces _strPrezzoListinoIvato.
            If chkFormattaPrzBarcodeDueDecimali.Checked = False Then


                objPrezzoDecimalFormattato = ArrotondaPerDifettoDec(objPrezzoDecimal, SQL_intNumDecPrz)

                PrezzoSingleFormattato = objPrezzoDecimalFormattato.ToString("F" & SQL_intNumDecPrz())

                _strPrezzoListinoIvato = Format(PrezzoSingleFormattato, RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta))
            Else

                objPrezzoDecimalFormattato = ArrotondaPerDifettoDec(objPrezzoDecimal, SQL_intNumDecPrz)

                Dim objPrezzoDecimalFormattato2 As Decimal

                objPrezzoDecimalFormattato2 = objPrezzoDecimalFormattato.ToString("F" & SQL_intNumDecPrz())
                _strPrezzoListinoIvato = Format(objPrezzoDecimalFormattato2, RicavaFormattazioneNumeri(2, _TipoValuta))


            End If
        Else
            ' With the price option off the field is cleared, so no price is drawn.
            _strPrezzoListinoIvato = Nothing
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If _strDescrizione <> Nothing Then

            ' A second line "Colore: … Taglia: …" is added whenever either value is present. For
            ' example, colour "Rosso" with an empty size still prints "Colore: Rosso Taglia: ".
            If Len2(_strTaglia) = 0 And Len2(_strColore) = 0 Then

                e.Graphics.DrawString(Trim(_strDescrizione), NuovoFont_Descrizione, Brushes.Black, draw_rectangleDescrizione, CustomFormat_Descrizione)
            Else
                e.Graphics.DrawString(Trim(_strDescrizione & vbCrLf & "Colore: " & _strColore & " Taglia: " & _strTaglia), NuovoFont_Descrizione, Brushes.Black, draw_rectangleDescrizione, CustomFormat_Descrizione)

            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If _strPrezzoListinoIvato <> Nothing Then

            e.Graphics.DrawString(Trim(_strPrezzoListinoIvato), NuovoFont_Prezzo, Brushes.Black, draw_rectanglePrezzo, CustomFormat_Prezzo)
        End If

        '-------------------------------------------------------
        _pagineStampate += 1

        ' This is True only when the grid filled while images remained. The next PrintPage call
        ' then continues from indiceImg.
        e.HasMorePages = nuovaPag
    End Sub

    ''' <summary>
    ''' Releases the four fonts built in BeginPrint and sets the fields to Nothing; the next
    ''' BeginPrint creates them again.
    ''' </summary>
    Private Sub prnBarcodeDaStampare_EndPrint1(sender As Object, e As PrintEventArgs) Handles prnBarcodeDaStampare.EndPrint

        NuovoFont_Descrizione.Dispose()
        NuovoFont_Descrizione = Nothing

        NuovoFont_Prezzo.Dispose()
        NuovoFont_Prezzo = Nothing

        NuovoFont_CodiceAcquisto.Dispose()
        NuovoFont_CodiceAcquisto = Nothing

        NuovoFont_IntestazioneAzienda.Dispose()
        NuovoFont_IntestazioneAzienda = Nothing


        _pagineStampate = 0
    End Sub

    ''' <summary>
    ''' Applies the stored label printer to prnBarcodeDaStampare: its name, orientation and four
    ''' margins. If no printer is stored, or the stored one is not installed, it warns, switches to
    ''' tab 1, opens the printer list and exits without changing the document.
    ''' </summary>
    Public Sub RecuperaParametriStampantePredef_PerEtichette()
        Dim TopMarginStampantePredef As Single
        Dim BottomMarginStampantePredef As Single
        Dim LeftMarginStampantePredef As Single
        Dim RightMarginStampantePredef As Single
        Dim bitStampanteImpostataPresente As Boolean

        ''''''''''''''''''''''''''''''''''''''''''''
        'Controlla se la stampante è stata impostata
        If _StampantePredef() = Nothing Or Len2(_StampantePredef()) = 0 Then
            MessageBox.Show("Stampante etichetta non impostata" & vbCrLf & "Selezionare una stampante dall'elenco e fare clic su Imposta", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TabControl1.SelectedIndex = 1

            ApriElencoStampanti()

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''
        'verifica che la stampante impostata sia presente

        bitStampanteImpostataPresente = False

        ' The name must match an installed printer exactly. The loop scans the whole list even
        ' after a match.
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            If strPrinter = _StampantePredef() Then
                bitStampanteImpostataPresente = True
            End If
        Next

        If bitStampanteImpostataPresente = False Then
            MessageBox.Show("Stampante impostata non presente" & vbCrLf & "Selezionare una stampante dall'elenco e fare clic su Imposta", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            TabControl1.SelectedIndex = 1

            ApriElencoStampanti()

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''
        txtStampanteImostata.Text = _StampantePredef()

        lblStampanteEtichettaImpostata.Text = "Stampante per Etichetta impostata: " & _StampantePredef()

        prnBarcodeDaStampare.PrinterSettings.PrinterName = _StampantePredef()


        bitStampaInOrizzontale = _StampaOrizzontalePredef()
        If bitStampaInOrizzontale = True Then
            opzOrizzontale.Checked = True
        Else
            opzOrizzontale.Checked = False
        End If

        prnBarcodeDaStampare.DefaultPageSettings.Landscape = bitStampaInOrizzontale

        TopMarginStampantePredef = _DimTop()
        BottomMarginStampantePredef = _DimBottom()
        LeftMarginStampantePredef = _DimLeft()
        RightMarginStampantePredef = _DimRight()

        ' Margins are integer hundredths of an inch, so each stored value goes through CP before
        ' being assigned.
        prnBarcodeDaStampare.DefaultPageSettings.Margins.Top = CP(TopMarginStampantePredef)
        prnBarcodeDaStampare.DefaultPageSettings.Margins.Bottom = CP(BottomMarginStampantePredef)
        prnBarcodeDaStampare.DefaultPageSettings.Margins.Left = CP(LeftMarginStampantePredef)
        prnBarcodeDaStampare.DefaultPageSettings.Margins.Right = CP(RightMarginStampantePredef)

    End Sub

    ''' <summary>
    ''' Shows the current paper size and margins in a message box. The values are hundredths of an
    ''' inch, and multiplying by 0.254 gives millimetres.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim HeightPage As Single
        Dim WidthPage As Single
        Dim MTop As Single
        Dim MBottom As Single
        Dim MRight As Single
        Dim MLeft As Single
        Dim strDimensFoglio As String
        Dim strDimensMargini As String

        HeightPage = prnBarcodeDaStampare.DefaultPageSettings.PaperSize.Height
        WidthPage = prnBarcodeDaStampare.DefaultPageSettings.PaperSize.Width

        MTop = prnBarcodeDaStampare.DefaultPageSettings.Margins.Top
        MBottom = prnBarcodeDaStampare.DefaultPageSettings.Margins.Bottom
        MLeft = prnBarcodeDaStampare.DefaultPageSettings.Margins.Left
        MRight = prnBarcodeDaStampare.DefaultPageSettings.Margins.Right

        Dim strDescPaperSIze As String = Trim(comboPaperSize.Text)
        ' For example, a 400×600 paper size shows as 101.6 by 152.4 mm.
        strDimensFoglio = "Dimensione " & strDescPaperSIze & vbCrLf & vbCrLf & "pollici ->" & Space(16) & "Height : " & HeightPage & Space(17) & "Width : " & WidthPage & vbCrLf & "millimetri ->" & Space(10) & "Height : " & HeightPage * 0.254 & Space(10) & "Width : " & WidthPage * 0.254


        strDimensMargini = "Dimensione Margini" & vbCrLf & vbCrLf & "Top (pollici): " & MTop & " Bottom (pollici): " & MBottom & " Left (pollici): " & MLeft & " right (pollici): " & MRight & vbCrLf & "-------------------------------------------------------" & vbCrLf & "Top (mm): " & MTop * 0.254 & " Bottom (mm): " & MBottom * 0.254 & "Left (mm): " & MLeft * 0.254 & " right (mm): " & MRight * 0.254

        MessageBox.Show(strDimensFoglio & vbCrLf & vbCrLf & strDimensMargini)

    End Sub

    ''' <summary>
    ''' Rebuilds nomiImgs with the single code in cmbBarcode, then gives the document to
    ''' PrintPreviewControl1. The preview is rendered through the same BeginPrint, PrintPage and
    ''' EndPrint handlers used for real printing.
    ''' </summary>
    Public Sub AnteprimaStampa()
        Dim intNumCopie As Integer

        Dim nome As String

        nomiImgs.Clear()

        intNumCopie = txtQta.Text


        nome = Trim(cmbBarcode.Text)
        nomiImgs.Add(nome)


        If nomiImgs.Count = 0 Then

        Else
            ' The zoom is set before the document is assigned, so the preview is built at the
            ' chosen scale.
            PrintPreviewControl1.Zoom = zoomPreview
            PrintPreviewControl1.Document = prnBarcodeDaStampare
        End If
    End Sub

    Private Sub cmbZoomPreview_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbZoomPreview.SelectedIndexChanged
        zoomPreview = Convert.ToDouble(cmbZoomPreview.Text)
        PrintPreviewControl1.Zoom = zoomPreview
        AnteprimaStampa()
        cmbZoomPreview.Text = PrintPreviewControl1.Zoom
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' This handler has no Handles clause, so it only runs if it is wired to an event
        ' elsewhere.
        zoomPreview = Convert.ToDouble(cmbZoomPreview.Text)
        PrintPreviewControl1.Zoom = zoomPreview
        AnteprimaStampa()
    End Sub

    ''' <summary>
    ''' Writes the current paper height and width into the text boxes in millimetres. Each size in
    ''' hundredths of an inch is multiplied by 0.254, so 400 shows as 101.6.
    ''' </summary>
    Public Sub VIsDimensioneFoglioEMArgini_InTextBox()
        Dim HeightPage As Single
        Dim WidthPage As Single



        HeightPage = prnBarcodeDaStampare.DefaultPageSettings.PaperSize.Height
        WidthPage = prnBarcodeDaStampare.DefaultPageSettings.PaperSize.Width

        txtHeight.Text = HeightPage * 0.254
        txtWidth.Text = WidthPage * 0.254

    End Sub

    ''' <summary>
    ''' Puts the stored label printer in txtStampanteImostata, the box the paper-size list reads, and
    ''' shows it in its label; with none stored, or one no longer installed, the box gets the
    ''' system's default printer.
    ''' </summary>
    Public Sub POpolaEVisualizzaStampanteImpostata()
        Dim p As New PrinterSettings With {.PrinterName = _StampantePredef()}
        If Not p.IsValid Then p = New PrinterSettings
        txtStampanteImostata.Text = p.PrinterName
        lblStampanteEtichettaImpostata.Text = "Stampante per Etichetta impostata: " & _StampantePredef()
    End Sub

    ''' <summary>
    ''' Fills cmbElencoFont, not the argument, with every installed font family name, clearing old
    ''' items first so repeated calls do not add duplicates.
    ''' </summary>
    Public Sub FillFontComboBox(ByVal comboBoxFonts As ComboBox)
        cmbElencoFont.Items.Clear()


        Dim installedFontCollection As New System.Drawing.Text.InstalledFontCollection()

        ' Get the fonts for installed system 
        Dim fontFamilies() As FontFamily = installedFontCollection.Families
        For Each fontFamily As FontFamily In fontFamilies

            cmbElencoFont.Items.Add(fontFamily.Name)
        Next fontFamily
        installedFontCollection.Dispose()

    End Sub

    ''' <summary>
    ''' A new PrintDocument starts with the system default printer, so its PrinterName shows that
    ''' printer and not the label printer.
    ''' </summary>
    Public Sub VisStampantePredefinitaDelSistema()
        '''''Visualizza Stampante predefinita del sistema''''

        Dim p As New System.Drawing.Printing.PrintDocument()
        Dim s As String

        s = p.PrinterSettings.PrinterName

        lblVisStampanteSistema.Text = "Stampante di sistema predefinita:" & s

    End Sub

    ''' <summary>
    ''' Stores the printer typed in txtStampanteImostata, refreshes the label, and then calls
    ''' ImpostaPagina before AnteprimaStampa so the preview uses the new page settings.
    ''' </summary>
    Private Sub btnImpostaStampEtichetta_Click(sender As Object, e As EventArgs)

        _AggiornaStampPredefinita(txtStampanteImostata.Text)

        lblStampanteEtichettaImpostata.Text = "Stampante per Etichetta impostata: " & _StampantePredef()
        ImpostaPagina()
        AnteprimaStampa()
    End Sub

    Private Sub TabDatiBArcode_Click(sender As Object, e As EventArgs) Handles TabDatiBArcode.Click

    End Sub

    ''' <summary>
    ''' Binds comboPaperSize to the printer's paper list: the paper name is shown and the RawKind is
    ''' used as the value.
    ''' </summary>
    Public Sub ElencoFormatoCartaSupportato()
        comboPaperSize.DataSource = CreaDatasetPaperSize.Tables("Table1")
        comboPaperSize.DisplayMember = "FormatoCarta"
        comboPaperSize.ValueMember = "ID"


    End Sub
    ''' <summary>
    ''' Builds a one-table DataSet named "Table1" with columns ID and FormatoCarta. It has one row
    ''' per paper size reported by the printer named in txtStampanteImostata, and ID holds each
    ''' size's RawKind.
    ''' </summary>
    Public Function CreaDatasetPaperSize() As DataSet


        Dim SQLdts As New DataSet
        Dim dtsPaperSize As New DataTable

        dtsPaperSize.Columns.Add(New DataColumn("ID", GetType(Integer)))
        dtsPaperSize.Columns.Add(New DataColumn("FormatoCarta", GetType(String)))

        Dim newR As DataRow
        Dim strPaperName As String
        Dim intPaperID As Integer

        Dim pdoc As New PrintDocument()

        Dim paperSz As PaperSize

        ' A separate PrintDocument is used, so querying this printer's sizes does not change
        ' prnBarcodeDaStampare.
        pdoc.PrinterSettings.PrinterName = Trim(txtStampanteImostata.Text)

        For i As Integer = 0 To pdoc.PrinterSettings.PaperSizes.Count - 1
            paperSz = pdoc.PrinterSettings.PaperSizes(i)
            intPaperID = paperSz.RawKind
            strPaperName = paperSz.PaperName


            newR = dtsPaperSize.NewRow

            newR("ID") = intPaperID
            newR("FormatoCarta") = strPaperName

            dtsPaperSize.Rows.Add(newR)
        Next

        SQLdts.Tables.Add(dtsPaperSize)

        Return SQLdts
    End Function

End Class
