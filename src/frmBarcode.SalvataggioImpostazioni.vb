Imports System.Drawing.Printing

Partial Public Class frmBarcode
    Inherits System.Windows.Forms.Form

    'Dichiaro il 'PrintDocument' che conterrà il barcode.

    'Salva il font e le dimens e lo stile del font
    Private Sub btnSalvaFontEDimens_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaFontEDimens.Click

        ' The checked field option decides which label field gets the font size, name and style.
        ' If no field option is checked, nothing is saved. CSng throws if the size box is empty or
        ' not numeric. If no style option is checked, only the size and name are updated.
        If opzDescrizione.Checked = True Then

            _AggiornaDimFOnt(CSng(cmbDimFont.Text), "Descrizione")
            _AggiornaNomeFOnt(cmbElencoFont.Text, "Descrizione")

            If opzNormale.Checked = True Then
                _AggiornaStyleFont("Regular", "Descrizione")
            ElseIf opzGrassetto.Checked = True Then
                _AggiornaStyleFont("Bold", "Descrizione")
            ElseIf opzCorsivo.Checked = True Then
                _AggiornaStyleFont("Italic", "Descrizione")
            End If

        ElseIf opzPrezzo.Checked = True Then

            _AggiornaDimFOnt(CSng(cmbDimFont.Text), "Prezzo")
            _AggiornaNomeFOnt(cmbElencoFont.Text, "Prezzo")

            If opzNormale.Checked = True Then
                _AggiornaStyleFont("Regular", "Prezzo")
            ElseIf opzGrassetto.Checked = True Then
                _AggiornaStyleFont("Bold", "Prezzo")
            ElseIf opzCorsivo.Checked = True Then
                _AggiornaStyleFont("Italic", "Prezzo")
            End If

        ElseIf opzCodAcq.Checked = True Then

            _AggiornaDimFOnt(CSng(cmbDimFont.Text), "CodiceAcquisto")
            _AggiornaNomeFOnt(cmbElencoFont.Text, "CodiceAcquisto")

            If opzNormale.Checked = True Then
                _AggiornaStyleFont("Regular", "CodiceAcquisto")
            ElseIf opzGrassetto.Checked = True Then
                _AggiornaStyleFont("Bold", "CodiceAcquisto")
            ElseIf opzCorsivo.Checked = True Then
                _AggiornaStyleFont("Italic", "CodiceAcquisto")
            End If

        ElseIf opzIntestazAzienda.Checked = True Then

            _AggiornaDimFOnt(CSng(cmbDimFont.Text), "NomeAzienda")
            _AggiornaNomeFOnt(cmbElencoFont.Text, "NomeAzienda")

            If opzNormale.Checked = True Then
                _AggiornaStyleFont("Regular", "NomeAzienda")
            ElseIf opzGrassetto.Checked = True Then
                _AggiornaStyleFont("Bold", "NomeAzienda")
            ElseIf opzCorsivo.Checked = True Then
                _AggiornaStyleFont("Italic", "NomeAzienda")
            End If

        End If

        ' Runs whatever branch was taken, so the preview is refreshed even when no field option
        ' was checked.
        AnteprimaStampa()

    End Sub

    Private Sub btnPageSetupDialog_Click(sender As System.Object, e As System.EventArgs) Handles btnPageSetupDialog.Click

        'Controllo se ho impostato la stampante per l'etichetta
        If _StampantePredef() = Nothing Or Len2(_StampantePredef()) = 0 Then
            ' Stops here until a label printer has been stored. The user is sent to the printer
            ' list instead of opening page setup.
            MessageBox.Show("Stampante etichetta non impostata" & vbCrLf & "Selezionare una stampante dall'elenco e fare clic su Imposta", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Tab index 1 is where the printer list is shown; Exit Sub leaves the document
            ' settings untouched.
            TabControl1.SelectedIndex = 1
            ApriElencoStampanti()
            Exit Sub
        End If

        prnBarcodeDaStampare.PrinterSettings.PrinterName = Trim(txtStampanteImostata.Text)

        If opzOrizzontale.Checked = True Then
            bitStampaInOrizzontale = True
        Else
            bitStampaInOrizzontale = False
        End If

        ' Orientation is applied before the dialog opens, so the dialog shows the orientation
        ' currently chosen on the form.
        prnBarcodeDaStampare.DefaultPageSettings.Landscape = bitStampaInOrizzontale

        ' Riprendo le dimensioni correnti dei margini del foglio
        ' e le salvo in variabili.
        '---------------------------------------------------------
        Dim s1 As Single = _DimTop()
        Dim s2 As Single = _DimBottom()
        Dim s3 As Single = _DimLeft()
        Dim s4 As Single = _DimRight()

        ' Imposto le dimensioni dei margini del foglio.
        ' ---------------------------------------------
        With prnBarcodeDaStampare.DefaultPageSettings
            ' The stored margins are in millimetres (see the 0.254 factor below) and pass through
            ' CP before being assigned; PageSettings margins are whole hundredths of an inch.
            .Margins.Top = CP(CInt(s1))
            .Margins.Bottom = CP(CInt(s2))
            .Margins.Left = CP(CInt(s3))
            .Margins.Right = CP(CInt(s4))
        End With

        ' Document is assigned after the two fresh settings objects, so the dialog edits
        ' prnBarcodeDaStampare's own settings. That is why the margins can be read straight back
        ' from the document afterwards.
        PageSetupDialog1.PageSettings = New PageSettings
        PageSetupDialog1.PrinterSettings = New PrinterSettings
        PageSetupDialog1.Document = prnBarcodeDaStampare

        'Creo e visualizzo PageSetupDialog1'
        PageSetupDialog1.ShowDialog()

        ' The result of ShowDialog is not checked, so these values are read back and saved whether
        ' the user confirmed or cancelled.
        s1 = prnBarcodeDaStampare.DefaultPageSettings.Margins.Top
        s2 = prnBarcodeDaStampare.DefaultPageSettings.Margins.Bottom
        s3 = prnBarcodeDaStampare.DefaultPageSettings.Margins.Left
        s4 = prnBarcodeDaStampare.DefaultPageSettings.Margins.Right

        'Aggiorno formato carta predefinita.
        comboPaperSize.Text = prnBarcodeDaStampare.DefaultPageSettings.PaperSize.PaperName

        ' Converts hundredths of an inch to millimetres before storing: a 100 margin (one inch)
        ' becomes 100 × 0.254 = 25.4 mm.
        _AggiornaTop(s1 * 0.254)
        _AggiornaBottom(s2 * 0.254)
        _AggiornaLeft(s3 * 0.254)
        _AggiornaRight(s4 * 0.254)

        ' The text boxes are refreshed only after the new margins are stored, so they show the
        ' saved values.
        VIsDimensioneFoglioEMArgini_InTextBox()

        ' CInt throws if the article ID box is empty or not numeric. The barcode image is rebuilt
        ' before the preview so the preview uses the new page layout.
        CreaImmagineBarcode(CInt(txtIDArticolo.Text), Trim(cmbBarcode.Text))

        AnteprimaStampa()

    End Sub

    'Salva la posizione degli oggetti da stampare
    Private Sub btnSalvaPosizParag_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaPosizParag.Click

        'Salvo stampante predefinita
        _AggiornaStampPredefinita(txtStampanteImostata.Text)
        ' Reads the printer back from storage instead of the text box, so the label confirms what
        ' was actually saved.
        lblStampanteEtichettaImpostata.Text = "Stampante per Etichetta impostata: " & _StampantePredef()

        'Aggiorno formato carta predefinita.
        _AggiornaFormatoCartaPredefinita(comboPaperSize.Text)

        'Salvo orientamento della pagina
        If opzOrizzontale.Checked = True Then
            _Agg_StampaOrizzontalePredef(True)
        Else
            _Agg_StampaOrizzontalePredef(False)
        End If

        ' Salvo i margini correnti del foglio.
        ' ------------------------------------------
        Dim s1 As Single = prnBarcodeDaStampare.DefaultPageSettings.Margins.Top
        ' These come from the document's current settings, i.e. the last page-setup result or the
        ' values set when the page was prepared, not from the margin text boxes.
        Dim s2 As Single = prnBarcodeDaStampare.DefaultPageSettings.Margins.Bottom
        Dim s3 As Single = prnBarcodeDaStampare.DefaultPageSettings.Margins.Left
        Dim s4 As Single = prnBarcodeDaStampare.DefaultPageSettings.Margins.Right

        ' Same hundredths-of-an-inch to millimetre conversion as in page setup, so both buttons
        ' store margins in the same unit.
        _AggiornaTop(s1 * 0.254)
        _AggiornaBottom(s2 * 0.254)
        _AggiornaLeft(s3 * 0.254)
        _AggiornaRight(s4 * 0.254)

        'Aggiorno la percentuale di ingrandimento del barcode
        Dim nPerc As String
        ' An empty zoom box is saved as the string "1,00", written with a comma as the decimal
        ' separator; any other text is stored exactly as typed, without checking it.
        If Len2(cmbPercIngrBarcode.Text) = 0 Then
            nPerc = "1,00"
        Else
            nPerc = cmbPercIngrBarcode.Text
        End If
        _AggiornaPercIngrandimentoBarcode(nPerc)

        ' The page is prepared from the newly saved values before the preview is drawn and the
        ' margin boxes are refreshed.
        ImpostaPagina()
        AnteprimaStampa()

        VIsDimensioneFoglioEMArgini_InTextBox()
    End Sub

    Private Sub btnApriElencoStampanti_Click(sender As System.Object, e As System.EventArgs) Handles btnApriElencoStampanti.Click
        ' The printer list is opened first; the supported paper sizes are then loaded with the
        ' wait cursor and the Attendere form shown.
        ApriElencoStampanti()

        ' Formato Carta 
        ' ---------------
        Try
            Cursor = Cursors.WaitCursor
            Attendere.Show()
            ElencoFormatoCartaSupportato()
            Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            ' On any error the cursor is restored and the wait form closed; the exception
            ' message is then shown to the user.
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

End Class
