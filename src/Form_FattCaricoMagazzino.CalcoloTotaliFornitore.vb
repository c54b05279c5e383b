Imports GalsaNor.ModSQL_ANAGRAFICA
Imports GalsaNor.ModSQL_ArtListino
Imports ClosedXML.Excel
Imports Zen.Barcode
Imports System.Math
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting



Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form


#Region "Calcoli Righe"

    '*************************************************************************************
    '*** CALCOLO TOTALI DOCUMENTO     ********************************************
    '*************************************************************************************
    Sub CalcoloTotali()

        Dim dcTotaleImponibileDet As Decimal
        Dim dcTotaleIVADet As Decimal
        Dim dcTotImporto As Decimal
        Dim dcSpeseIva As Decimal
        Dim dcImportoSpese As Decimal
        Dim dcTotImp As Decimal
        Dim dcTotIva As Decimal
        Dim IvAliq As Decimal


        Dim intCodIva As Integer
        Dim dcAliqIva As Decimal
        Dim dcImponibileRiga As Decimal
        Dim dcImporto As Decimal
        Dim dcImponibileDoc As Decimal
        Dim dcImportoIvato As Decimal
        Dim singTotImportoIvato As Single


        Dim singQta As Single
        Dim fltTotQta As Single = 0

        Dim intTipologiaArt As Integer

        Dim singScontoTotStatico As Single
        Dim singScontoTot As Single
        Dim dcScontoTot As Decimal

        ' Any exception ends the recalculation with a message. Text boxes already written keep
        ' their new values and the later ones keep their old ones.
        Try


            'Valorizzo l'importo spese e l'aliquota IVA delle spese
            '============================================================
            If Len2(txtImportoSpese.Text) = 0 Then
                ' An empty expense amount counts as zero. Otherwise the text goes through
                ' Convert.ToDecimal, which reads it with the current culture's separators.
                dcImportoSpese = 0
            Else
                dcImportoSpese = Convert.ToDecimal(txtImportoSpese.Text)
            End If

            If Len2(txtAliqIvaSpesa.Text) = 0 Then
                IvAliq = 0
            Else
                IvAliq = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ' The VAT on expenses is the amount times the rate over 100. For example, 100 at 22
            ' gives 22. This value is added to the VAT total later and is never reduced by the
            ' total discount.
            dcSpeseIva = Convert.ToDecimal(dcImportoSpese * IvAliq / 100)


            'Valorizzo lo Sconto Totale
            '============================================================
            If Len2(txtScontoTot.Text) = 0 Then
                dcScontoTot = 0
            Else
                ' The discount text is converted through Single before it is stored in a Decimal,
                ' so it carries only Single precision. An empty box means no discount.
                dcScontoTot = Convert.ToSingle(txtScontoTot.Text)
            End If


            'Setto le variabili dei totali a 0 per eliminare lo sfaso tra i totali ed il castelletto iva
            '=========================================================================================
            dcTotaleImponibileDet = 0
            ' Only these two totals are reset here. dcTotImporto and fltTotQta start at zero
            ' because they are fresh locals on each call.
            dcTotaleIVADet = 0


            ' Every grid row adds to three running sums: the taxable amount, the VAT computed from
            ' the row's VAT code, and the VAT-inclusive amount. It also adds to the total
            ' quantity.
            For intIndex As Integer = 0 To dgDettagli.RowCount - 1

                ' A row with no VAT code falls back to code 0, which is still passed to
                ' SQL_RicavaAliqIva for a rate.
                If IsDBNull(dgDettagli("IDCodIva", intIndex).Value) = False Then
                    intCodIva = dgDettagli("IDCodIva", intIndex).Value
                Else
                    intCodIva = 0
                End If

                ' An empty taxable cell counts as zero, so the row adds nothing to the taxable
                ' total or its VAT.
                If Len2(dgDettagli.Item(nCol_TotImponibile, intIndex).Value) <> 0 Then
                    dcImponibileRiga = dgDettagli.Item(nCol_TotImponibile, intIndex).Value
                Else
                    dcImponibileRiga = 0
                End If


                ' The rate is looked up in the database once per row, so the cost of recalculating
                ' grows with the number of rows.
                dcAliqIva = SQL_RicavaAliqIva(intCodIva)

                ' The row's VAT is taxable times rate over 100 and is not rounded here. For
                ' example, 50 at 22 gives 11. Rounding happens only once, on the summed totals.
                dcImporto = dcImponibileRiga * dcAliqIva / 100


                If Len2(dgDettagli.Item("ImportoIvato", intIndex).Value) <> 0 Then
                    dcImportoIvato = dgDettagli.Item("ImportoIvato", intIndex).Value
                Else
                    dcImportoIvato = 0
                End If
                ' The VAT-inclusive sum is used only when opzInsPrzIvato is checked. In that mode
                ' the grand total comes from these row amounts.
                dcTotImporto = dcTotImporto + dcImportoIvato

                intTipologiaArt = dgDettagli("IDTipologiaArt", intIndex).Value
                ' Rows whose IDTipologiaArt is 5 or 99 add zero to the quantity total but still
                ' add to the amounts.
                If intTipologiaArt <> 5 And intTipologiaArt <> 99 Then
                    singQta = dgDettagli("Quantità", intIndex).Value
                Else
                    singQta = 0
                End If


                ' The running totals keep full Decimal precision across all rows.
                dcTotaleImponibileDet = dcTotaleImponibileDet + dcImponibileRiga
                dcTotaleIVADet = dcTotaleIVADet + dcImporto
                fltTotQta = fltTotQta + singQta

            Next intIndex

            'Applico Lo Sconto
            '============================================================
            If dcScontoTot = 0 Then
                ' With no discount, expenses and their VAT are simply added. For example, taxable
                ' 1000 plus expenses 100 gives 1100.
                dcTotaleIVADet = dcTotaleIVADet + dcSpeseIva
                dcTotaleImponibileDet = dcTotaleImponibileDet + dcImportoSpese
            Else
                ' The discount percentage reduces only the row totals, and the expenses are added
                ' afterwards at full value. For example, taxable 1000, VAT 220, discount 10 and
                ' expenses 100 at 22 give taxable 900 + 100 = 1000 and VAT 198 + 22 = 220.
                dcTotaleIVADet = dcTotaleIVADet - (dcTotaleIVADet * (dcScontoTot / 100)) + dcSpeseIva
                dcTotaleImponibileDet = dcTotaleImponibileDet - (dcTotaleImponibileDet * (dcScontoTot / 100)) + dcImportoSpese
            End If


            '******************************************************************
            '*** Se il Prezzo di Input dell'Articolo è Iva Inclusa   **********
            '******************************************************************
            If Not opzInsPrzIvato.Checked Then
                ' This branch runs when opzInsPrzIvato is unchecked. FormatNumber returns text,
                ' and assigning it back to a Decimal rounds each total to SQL_intNumDecTotDoc
                ' places before they are summed.
                dcTotaleImponibileDet = FormatNumber(dcTotaleImponibileDet, SQL_intNumDecTotDoc)
                dcTotaleIVADet = FormatNumber(dcTotaleIVADet, SQL_intNumDecTotDoc)
                ' The total is built from the already rounded parts, so the three boxes always add
                ' up. For example, 900.004 and 198.006 at two places become 900.00 + 198.01 =
                ' 1098.01.
                dcTotImp = dcTotaleImponibileDet + dcTotaleIVADet

                'Gestione dell'arrotondamento del Totale
                '============================================================

                txtTotImponibile.Text = FormatNumber(dcTotaleImponibileDet, SQL_intNumDecTotDoc())
                txtTotIVA.Text = FormatNumber(dcTotaleIVADet, SQL_intNumDecTotDoc())
                txtTotIvato.Text = FormatNumber(dcTotImp, SQL_intNumDecTotDoc())

            Else

                ' With opzInsPrzIvato checked, the grand total starts from the summed ImportoIvato
                ' of the rows instead of taxable plus computed VAT.
                dcTotImp = dcTotImporto
                ' The discount applies to the inclusive sum, then expenses and their VAT are
                ' added. For example, rows totalling 1220, a 10 discount and expenses 100 at 22
                ' give 1098 + 22 + 100 = 1220.
                dcTotImp = dcTotImp - (dcTotImp * dcScontoTot / 100) + dcSpeseIva + dcImportoSpese

                'Gestione dell'arrotondamento del Totale
                '=================================================
                dcTotaleImponibileDet = FormatNumber(dcTotaleImponibileDet, SQL_intNumDecTotDoc)
                dcTotaleIVADet = FormatNumber(dcTotaleIVADet, SQL_intNumDecTotDoc)
                txtTotIvato.Text = FormatNumber(dcTotImp, SQL_intNumDecTotDoc)
                txtTotImponibile.Text = FormatNumber(dcTotaleImponibileDet, SQL_intNumDecTotDoc)
                ' In this mode the VAT shown is the grand total minus the rounded taxable amount,
                ' not the computed dcTotaleIVADet. This keeps the displayed figures consistent
                ' even if row VAT sums differ slightly.
                txtTotIVA.Text = FormatNumber(dcTotImp - dcTotaleImponibileDet, SQL_intNumDecTotDoc)

            End If


            'Visualizza il totale delle quantià dell'Ordine
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(fltTotQta, SQL_intNumDecQta)


        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try

    End Sub

#End Region

#Region "Gestione Form"

    '*************************************************************************************
    '*** Gestione Numero Doc (nNrOrdine)         *****************************************
    '*************************************************************************************
    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumDoc.GotFocus
        ' Each input field below gets the same pair of handlers: YellowColor is called when the
        ' field gains focus and WhiteColor when it loses it.
        Call YellowColor(txtNumDoc)
    End Sub

    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumDoc.LostFocus
        Call WhiteColor(txtNumDoc)
    End Sub


    '*************************************************************************************
    '*** Gestione Numero Fatt (nNrFattura)       *****************************************
    '*************************************************************************************
    Private Sub txtNumFatt_GotFocus(sender As Object, e As EventArgs) Handles txtNumFatt.GotFocus
        Call YellowColor(txtNumFatt)
    End Sub

    Private Sub txtNumFatt_LostFocus(sender As Object, e As EventArgs) Handles txtNumFatt.LostFocus
        Call WhiteColor(txtNumFatt)
    End Sub

    '*************************************************************************************
    '*** Gestione Seconda serie                  *****************************************
    '*************************************************************************************
    Private Sub cmbNr2_GotFocus(sender As Object, e As EventArgs) Handles cmbNr2.GotFocus
        Call YellowColor(cmbNr2)
    End Sub

    Private Sub cmbNr2_LostFocus(sender As Object, e As EventArgs) Handles cmbNr2.LostFocus
        Call WhiteColor(cmbNr2)
    End Sub

    '*************************************************************************************
    '*** Gestione Codice Articolo                *****************************************
    '*************************************************************************************
    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        Call YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        Call WhiteColor(txtCodArticolo)
    End Sub

    '*************************************************************************************
    '*** Gestione Barcode                        *****************************************
    '*************************************************************************************
    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)

    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
        ' Leaving the barcode box empty hides lblMsgBarcode. Any message stays visible while text
        ' remains in the box.
        If Len2(txtBarcode.Text) = 0 Then
            lblMsgBarcode.Visible = False
        End If
    End Sub

    '*************************************************************************************
    '*** Gestione Quantità dell'Articolo           *****************************************
    '*************************************************************************************
    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        YellowColor(txtQta)
    End Sub

    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        Dim fltQta As Single

        WhiteColor(txtQta)

        ' Dots are rewritten as commas, so both marks reach the conversion below as the same
        ' separator.
        txtQta.Text = txtQta.Text.Replace(".", ",")

        If Len2(txtQta.Text) <> 0 Then
            ' A lone comma or a lone minus sign cannot be converted to a number, so both are
            ' treated as zero.
            If txtQta.Text = "," Then
                fltQta = 0
            ElseIf txtQta.Text = "-" Then
                fltQta = 0
            Else
                ' The text is parsed with the current culture. Text that is not numeric leaves
                ' fltQta at 0.
                Single.TryParse(txtQta.Text, fltQta)
            End If
        Else
            fltQta = 0
        End If
        ' The box is rewritten with the converted number, which normalises the entry. For example,
        ' "2,50" becomes "2,5" and an empty box becomes "0".
        txtQta.Text = fltQta

    End Sub

    '*************************************************************************************
    '*** Gestione Note Generiche                 *****************************************
    '*************************************************************************************
    Private Sub txtNoteGeneriche_GotFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.GotFocus
        Call YellowColor(txtNoteGeneriche)
    End Sub

    Private Sub txtNoteGeneriche_LostFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.LostFocus
        Call WhiteColor(txtNoteGeneriche)
    End Sub

    '*************************************************************************************
    '*** Gestione Note Piè di Pagina               *****************************************
    '*************************************************************************************
    Private Sub cmbNotePieDiPagina_GotFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.GotFocus
        Call YellowColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbNotePieDiPagina_LostFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.LostFocus
        Call WhiteColor(cmbNotePieDiPagina)
    End Sub

    '*************************************************************************************
    '*** Gestione Modalita Pagamento                *****************************************
    '*************************************************************************************
    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        Call YellowColor(cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        Call WhiteColor(cmbPagamento)
    End Sub

    '*************************************************************************************
    '*** Gestione Selezione Fornitore               *****************************************
    '*************************************************************************************
    Private Sub btnVisFornitori_Click(sender As Object, e As EventArgs) Handles btnVisFornitori.Click
        ' intElementoSel is shared with the list form. It is reset to zero first, so a dialog
        ' closed without a choice leaves it at zero.
        Try
            Dim strDescrizione As String
            Dim dsValKM As DataSet
            Dim intIDModalitaPagamento As Integer
            Dim strCentroDiCosto As String
            Dim strIndirizzo As String
            Dim strCitta As String
            Dim strProvincia As String
            Dim strCap As String

            'inizializzo la variabile
            '========================================================
            VariabiliGlobali.intElementoSel = 0

            'Apro la Form di visualizzazione dei fornitori
            '=================================================================================
            If intTipoDocumento = Enumeratore.DDT_Carico Then
                ' Document type 21 opens the list with mode 1, and every other type with mode 2.
                visElencoNominativiPerDoc(Me, Me.intTipoDocumento, 1)
            Else
                visElencoNominativiPerDoc(Me, Me.intTipoDocumento, 2)
            End If


            ' The name typed before the dialog is captured and written back when nothing is
            ' chosen. An empty name is restored as vbNullString.
            strDescrizione = Trim(txtNomInModifica.Text)


            'Filtro le informazioni del Nominativo Selezionato
            '====================================================================================
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then

                If Len2(strDescrizione) = 0 Then
                    Me.txtNomInModifica.Text = vbNullString
                Else
                    Me.txtNomInModifica.Text = strDescrizione
                End If


            Else

                ' The chosen ID is stored in the form-level intIDFornitore and shown in
                ' txtIDFornitore. The supplier data is then loaded before
                ' InserisciPagamentiPredefinitiAutom runs, so that routine sees the payment mode
                ' set by FiltraDatiFornitore.
                intIDFornitore = VariabiliGlobali.intElementoSel

                txtIDFornitore.Text = intIDFornitore
                FiltraDatiFornitore(VariabiliGlobali.intElementoSel)
                InserisciPagamentiPredefinitiAutom()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

    'Metodo apertura e selezione di un fornitore
    '=======================================================================
    Public Sub FiltraDatiFornitore(intIDFornitore As Integer)

        Dim dsValKM As DataSet
        Dim j As Integer

        'Vario le variabili con lo stesso campo
        '=======================================================================
        Dim intIDModalitaPagamento As Integer
        Dim strDescrizione As String
        Dim strCentroDiCosto As String
        Dim strIndirizzo As String
        Dim strCitta As String
        Dim strProvincia As String
        Dim strCap As String


        ' The parameter shadows the form-level intIDFornitore. Zero means no supplier, and nothing
        ' on the form changes.
        If intIDFornitore = 0 Or intIDFornitore = 0 Then
            Exit Sub
        End If

        'Filtro I Dati della tabella Nominativo Selezionato
        '=======================================================
        dsValKM = SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitore & "'")
        ' Each matching registry row overwrites the same fields, so the last row wins. With no
        ' rows the fields keep their values, but the link below is still shown.
        For j = 0 To dsValKM.Tables(0).Rows.Count - 1
            strDescrizione = dsValKM.Tables(0).Rows(j)("DescrizioneNominativo").ToString()
            Me.txtNomInModifica.Text = Trim(strDescrizione)
            Me.txtIDFornitore.Text = intIDFornitore


            'Cerco la Modalità di Pagamento Predefinita del Cliente
            '======================================================================================
            If dsValKM.Tables(0).Rows(j)("IDModPagamento") Is DBNull.Value OrElse dsValKM.Tables(0).Rows(j)("IDModPagamento") = "0" Then
                ' A missing payment mode or the text "0" selects the default mode from
                ' SQL_Predefinto_InTabModalitaPagamento. Otherwise the supplier's own mode is
                ' selected in the combo.
                intIDModalitaPagamento = SQL_Predefinto_InTabModalitaPagamento()
                Me.cmbPagamento.SelectedValue = intIDModalitaPagamento
            Else
                intIDModalitaPagamento = dsValKM.Tables(0).Rows(j)("IDModPagamento")
                Me.cmbPagamento.SelectedValue = intIDModalitaPagamento
            End If

            ' The bank is chosen for whichever payment mode was applied above, default or
            ' specific.
            SelezionaBancaAssociataModalità(intIDModalitaPagamento)

            If dsValKM.Tables(0).Rows(j)("CodCentroDiCosto") Is DBNull.Value Then
                strCentroDiCosto = Nothing
                Me.cmbCentriDiCosto.Text = Nothing
                Me.cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
            Else
                strCentroDiCosto = dsValKM.Tables(0).Rows(j)("CodCentroDiCosto").ToString()
                ' The cost-centre code is translated to its TabRifCodici ID, with quotes doubled
                ' inside the query string. When the code is null, cmbCentriDiCosto is cleared
                ' above.
                Dim intIDCentroDiCosto As Integer = cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice ='" & Replace(strCentroDiCosto, "'", "''") & "'", Nothing)
                Me.cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto
                Me.cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto ' again: under Mono a first set to an ID of no centre (an empty code) selects the bound list's first item
            End If

            strIndirizzo = dsValKM.Tables(0).Rows(j)("Indirizzo").ToString()
            strCitta = dsValKM.Tables(0).Rows(j)("Città").ToString()
            strProvincia = dsValKM.Tables(0).Rows(j)("Provincia").ToString()
            strCap = dsValKM.Tables(0).Rows(j)("Cap").ToString()
            Me.txtIDTipologiaSoggetto.Text = dsValKM.Tables(0).Rows(j)("IDTipologia")
            Me.txtTipoContatto.Text = dsValKM.Tables(0).Rows(j)("TipoContatto").ToString()
            ' The fields ending in _D receive the same name, address, country and tax codes read
            ' from the registry row.
            Me.txtRagSoc_D.Text = strDescrizione
            Me.txtIndirizzo_D.Text = dsValKM.Tables(0).Rows(j)("Indirizzo").ToString()
            Me.txtCittà_D.Text = dsValKM.Tables(0).Rows(j)("Città").ToString()
            Me.txtProvincia_D.Text = dsValKM.Tables(0).Rows(j)("Provincia").ToString()
            Me.txtCap_D.Text = dsValKM.Tables(0).Rows(j)("Cap").ToString()
            Me.cmbNazione_D.Text = dsValKM.Tables(0).Rows(j)("Nazione").ToString()
            Me.txtPIVA_D.Text = dsValKM.Tables(0).Rows(j)("Piva").ToString()
            Me.txtCF_D.Text = dsValKM.Tables(0).Rows(j)("CodiceFiscale").ToString()

        Next j

        ' The link to open the supplier record becomes visible whenever a non-zero ID was passed
        ' in.
        lnkApriSkFornitore.Visible = True

    End Sub


    '*************************************************************************************
    '*** Gestione Note del Documento                *****************************************
    '*************************************************************************************
    Private Sub btnNoteDoc_Click(sender As Object, e As EventArgs) Handles btnNoteDoc.Click
        ' This follows the same pattern as the supplier selection: reset intElementoSel, remember
        ' the current text, show the dialog, then restore the text or load the chosen note.
        Try
            Dim strTestoNoteSel As String
            Dim strTesto As String

            'inizializzo la variabile
            '========================================================
            VariabiliGlobali.intElementoSel = 0

            'Apro la Form di visualizzazione delle note del preventivo
            '=================================================================================
            strTestoNoteSel = Trim(txtNoteGeneriche.Text)


            DlgNoteDocumenti.ShowDialog()

            '=================================================================================
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then

                If Len2(strTestoNoteSel) = 0 Then
                    Me.txtNoteGeneriche.Text = vbNullString
                Else
                    Me.txtNoteGeneriche.Text = strTestoNoteSel
                End If

            Else
                ' The chosen note ID is turned into its text by SQL_FiltraInTabNoteDocumento, and
                ' the result replaces the general notes completely.
                strTesto = Mod_FunzioniSQL.SQL_FiltraInTabNoteDocumento(VariabiliGlobali.intElementoSel)
                Me.txtNoteGeneriche.Text = Trim(strTesto)
            End If

        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub btnNotePièDiPagina_Click(sender As Object, e As EventArgs) Handles btnNotePièDiPagina.Click
        Try

            'inizializzo la variabile
            '========================================================
            Dim strTestoNoteSel As String

            ' The shared selection variable is cleared, so only a choice made in this dialog
            ' counts as a selection.
            VariabiliGlobali.intElementoSel = 0

            'Apro la Form di visualizzazione delle note Piè di Pagina
            '=================================================================================
            strTestoNoteSel = Me.cmbNotePieDiPagina.Text

            ' The combo is repopulated after the dialog and before the text or selection is set.
            ' This makes footer notes added in the dialog selectable, and the restored value is
            ' applied to the refreshed list.
            DlgNotePieDiPagina.ShowDialog()

            'Ripopolo la combo 
            '=================================================================================
            Call PopolaNotePièDiPagina()

            '=================================================================================
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then

                If Len2(strTestoNoteSel) = 0 Then
                    Me.cmbNotePieDiPagina.Text = vbNullString
                Else
                    Me.cmbNotePieDiPagina.Text = strTestoNoteSel
                End If
            Else
                ' The footer note is selected by the ID returned from the dialog, which relies on
                ' the refreshed combo containing that ID.
                Me.cmbNotePieDiPagina.SelectedValue = VariabiliGlobali.intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    '*************************************************************************************
    '*** Gestione Nuovo Documento                *****************************************
    '*************************************************************************************
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        ' Confirmation is asked only when Registra is True and the grid has rows. With Registra
        ' False the document is reset without asking.
        If Registra = True Then
            If dgDettagli.Rows.Count > 0 Then

                ' Answering No leaves the current document untouched.
                Dim msg = MessageBox.Show("Attenzione documento non salvato! Vuoi annullare il documento in corso?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If msg = System.Windows.Forms.DialogResult.Yes Then
                    NuovoDocumento()
                Else
                    Exit Sub
                End If
            Else
                NuovoDocumento()
                Exit Sub
            End If
        Else
            NuovoDocumento()
        End If
    End Sub

    'Metodo Nuovo Documento
    '=====================================================================================================                         
    Sub NuovoDocumento()

        Dim strSerie As String

        ' Registra is set back to True and the button caption is reset, so the next registration
        ' follows the Registra path.
        Registra = True
        Me.btnRegistra.Text = "Registra"
        ' The price-list table and the collection of selected articles are emptied before the
        ' fields are cleared.
        DTListini.Rows.Clear()

        'Rimuovo gli Articoli Aggiunti alla Collection delle Righe documento
        '======================================================================================
        CollectionArtInDoc.Clear()

        'Pulisco i dati del documento in corso
        '=====================================================================================================
        Call PulisciCampi()


        'Passo il Numero automatico del doc
        '=====================================================================================================
        If Len2(cmbNr2.Text) = 0 Then
            strSerie = ""
        Else
            strSerie = Trim(cmbNr2.Text)
        End If


        ' The series is read after PulisciCampi, so it is whatever cmbNr2 holds after clearing.
        ' The next number comes from the document year, that series and the document type. Focus
        ' then moves to the name box for choosing the supplier.
        txtNumDoc.Text = SQL_NuovoNumeroDoc(Me.intAnnoDocumento, strSerie, Me.intTipoDocumento)
        txtNomInModifica.Focus()

    End Sub


    '=====================================================================================================
    Public Function VerificaInserimentoFornitore() As Boolean

        ' A supplier is required for every document type. An empty ID or "0" shows a message, and
        ' only the wording differs for type 21.
        If Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
            If intTipoDocumento = Enumeratore.DDT_Carico Then
                MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "Attenzione")
            Else
                MessageBoxAutoClose.Show("Selezionare un Fornitore dall'Archivio!", "Attenzione")
            End If

            VerificaInserimentoFornitore = False
            Exit Function
        End If


        If Len2(txtNumFatt.Text) = 0 Or txtNumFatt.Text = vbNullString Then
            ' Types 15 and 21 may be saved without a supplier invoice number. All other types stop
            ' here, and focus moves to the number box.
            If intTipoDocumento = Enumeratore.CaricoNonFiscale Or intTipoDocumento = Enumeratore.DDT_Carico Then
                'l'utente potrebbe voler inserire il numero Doc in un secondo momento
            Else
                MessageBoxAutoClose.Show("Inserire il numero della Fattura da registrare!", "Attenzione")
                txtNumFatt.Focus()
                VerificaInserimentoFornitore = False
                Exit Function

            End If

        End If

        ' True is returned only when both checks pass. InserisciArticoli and btnSpeseC_Click use
        ' this result as a gate.
        VerificaInserimentoFornitore = True
    End Function

    '*************************************************************************************
    '*** Selezione Riga DataGid                  *****************************************
    '*************************************************************************************
    Public Sub SelezionaRigaInserita(intIDIndice As Integer)
        ' Marking a cell as selected does not move the grid's current cell.
        dgDettagli.Item(nCol_Descrizione, intIDIndice).Selected = True
        ' The row marked here is the row at intIDIndice.
        dgDettagli.Rows(intIDIndice).Selected = True
    End Sub

    '*************************************************************************************
    '*** Aggiungi Articolo                       *****************************************
    '*************************************************************************************
    Private Sub btnArticoli_Click(sender As Object, e As EventArgs) Handles btnArticoli.Click
        InserisciArticoli()
    End Sub

    'Inserisce Articoli
    '=====================================================================================================
    Public Sub InserisciArticoli()
        ' Articles can be added only after the supplier and invoice-number checks pass.
        If VerificaInserimentoFornitore() = False Then
            Exit Sub
        End If
        ' The collection is emptied so that only articles picked in this session of the selection
        ' form get processed.
        CollectionArtInDoc.Clear() 'Rimuovo gli Articoli Aggiunti alla Collection delle Righe documento

        ' The selection form receives this form, the document type and the opzInsPrzIvato state.
        ' Focus returns to the articles button once the call returns.
        Call visArtInSelArt(Me, Me.intTipoDocumento, opzInsPrzIvato.Checked, 0, Nothing, Nothing, 0)
        btnArticoli.Focus()
    End Sub

    '=================================================================================================================
    '***                Inserimento Articolo Selezionato da visArtInSelArt (senza giacenza)
    '=================================================================================================================
    Public Sub InsArticoloSelezionato(QtaInsArticolo As Single, intIDMag As Integer, intIDArt As Integer)
        ' The ID is kept in the form-level intIDArticolo. An ID of zero means nothing was chosen.
        intIDArticolo = intIDArt
        If intIDArticolo = 0 Or intIDArticolo = 0 Then
            Exit Sub
        End If

        ' Each chosen article is handled through VerificaTipologiaArt with the requested quantity
        ' and warehouse.
        VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)

    End Sub


    '=================================================================================================================
    '***                   Aggiorna Datagrid dati caratteristiche
    '=================================================================================================================
    Public Sub AggiornaDataGrid(QtaInsArticolo As Single, intIDMag As Integer, intIDArt As Integer)
        Dim Columns As Object
        intIDArticolo = intIDArt

        If intIDArticolo = 0 Or intIDArticolo = 0 Then
            Exit Sub
        End If


        ' With an empty collection only the passed article is processed.
        If CollectionArtInDoc.Count = 0 Then
            VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)

        Else
            ' Otherwise every ID in the collection is processed with the same quantity and
            ' warehouse, and the intIDArt argument is used only for the zero check. intIDArticolo
            ' is left holding the last ID in the collection.
            For Each Columns In CollectionArtInDoc
                intIDArticolo = CInt(Columns)
                VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
            Next
        End If

    End Sub

    '*************************************************************************************
    '*** Elimina Articolo                        *****************************************
    '*************************************************************************************
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        EliminaRiga()
    End Sub


    Sub EliminaRiga()
        Try

            ' An empty grid has nothing to delete.
            If dgDettagli.RowCount = 0 Then Exit Sub
            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If
            ' The row to delete is the one holding the current cell. Its description cell is then
            ' marked as selected.
            Dim intIdxGriglia As Integer = dgDettagli.CurrentCell.RowIndex


            dgDettagli.Item(nCol_Descrizione, intIdxGriglia).Selected = True
            dgDettagli.CurrentRow.Selected = True

            If dgDettagli.CurrentRow.Selected = False Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If


            ' Nothing is removed unless the user confirms.
            Dim msg = MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If msg = System.Windows.Forms.DialogResult.Yes Then
                ' Removing the row shifts the indexes of the rows below it.
                dgDettagli.Rows.RemoveAt(intIdxGriglia)

                ' Once the last row is gone, the payment instalments are cleared too.
                If dgDettagli.RowCount = 0 Then
                    'Cancello le rate Pagamento
                    dgRatePagamenti.Rows.Clear()
                End If

                ' The instalment row count is used as a condition, so any non-zero count is true.
                ' Totals are always recomputed first. With instalments present, Registra chooses
                ' between rebuilding them and recalculating the balance.
                If dgRatePagamenti.RowCount Then
                    Call CalcoloTotali()
                    If Registra Then
                        InserisciRateInCollection()
                    Else
                        Call RicalcolaSaldoPagamenti()
                    End If
                Else
                    ' With no instalments, totals and the payment balance are both recalculated.
                    Call CalcoloTotali()
                    Call RicalcolaSaldoPagamenti()
                End If

            Else
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub
    '*************************************************************************************
    '*** Gestione Link Cliente                   *****************************************
    '*************************************************************************************
    Private Sub LinkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try

            ' Only the supplier ID is reset. The name and address boxes keep their text.
            intIDFornitore = 0
            PulisciCampiCliente()

        Catch ex As Exception
        Finally

        End Try

    End Sub

    'Metodo Informazioni cliente nominativo vuoto
    '=====================================================================================================                         
    Public Sub PulisciCampiCliente()

        ' Clearing this box makes VerificaInserimentoFornitore fail until a supplier is chosen
        ' again.
        txtIDFornitore.Text = vbNullString
    End Sub

    '*************************************************************************************
    '*** Speze Calcolate                *****************************************
    '*************************************************************************************
    Private Sub btnSpeseC_Click(sender As Object, e As EventArgs) Handles btnSpeseC.Click
        Dim frmSpeseCalcolate As Form_SpeseCalcolate
        Dim intIDDoc As Integer


        'Apro la Form delle spese calcolate
        '=================================================================================
        If VerificaInserimentoFornitore() Then

            'inizializzo il documento:
            '========================================================
            If Len2(txtIDFattura.Text) = 0 Then
                ' An empty document ID is passed as zero.
                intIDDoc = 0
            Else
                ' Convert.ToInt32 requires the box to hold a whole number.
                intIDDoc = Convert.ToInt32(txtIDFattura.Text)

            End If

            ' This form becomes the owner before the document is set and the dialog is shown
            ' modally. The add-to-document button is made visible only for this use.
            frmSpeseCalcolate = New Form_SpeseCalcolate With {
                .Owner = Me
            }
            frmSpeseCalcolate.btnAggiungiInDoc.Visible = True
            frmSpeseCalcolate.DocAttivo(intIDDoc, intTipoDocumento)

            frmSpeseCalcolate.ShowDialog()
            frmSpeseCalcolate.Dispose()
        End If
    End Sub

    Private Sub txtScontoTot_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtScontoTot.KeyPress
        ' The key filter works on the character code. Digits 48 to 57, backspace 8, code 24, dot
        ' and comma pass; every other code is replaced with 0.
        Dim attoKey As Short = Asc(e.KeyChar)

        ' The minus sign, code 45, falls below 48 and is replaced, so a negative discount cannot
        ' be typed.
        If (attoKey < 48) And attoKey <> 24 And attoKey <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            attoKey = 0
            ' ogni altro carattere che restringe la gamma attoKey= accettato
        ElseIf attoKey > 57 Then
            ' caratteri oltre il 57 non ci interessano
            attoKey = 0
        End If
        ' A dot is turned into a comma, code 44, so only the comma ever reaches the box as a
        ' decimal mark.
        If e.KeyChar = "." Then attoKey = 44
        'aggiustiamo il valore di KeyAscii
        If txtScontoTot.TextLength = 0 And attoKey = 44 Then   'primo carattere non può essere una virgola
            attoKey = 0
        End If

        ' A comma is refused when one is already present after the first character. For example,
        ' "5,2" followed by "." gives code 0.
        If attoKey = 44 And txtScontoTot.Text.IndexOf(",") > 0 Then attoKey = 0
        ' The adjusted code is written back into KeyChar, so the box receives either the permitted
        ' character or code 0.
        e.KeyChar = Chr(attoKey)
    End Sub


    Private Sub txtScontoTot_GotFocus(sender As Object, e As EventArgs) Handles txtScontoTot.GotFocus
        Call YellowColor(txtScontoTot)
    End Sub

    Private Sub txtScontoTot_LostFocus(sender As Object, e As EventArgs) Handles txtScontoTot.LostFocus
        Dim singScontoTot As Single
        Dim dcScontoTot As Decimal

        Call WhiteColor(txtScontoTot)

        ' An empty discount is written back as zero.
        If Len2(txtScontoTot.Text) = 0 Then
            dcScontoTot = 0
        Else
            ' Text that is not numeric makes Convert.ToDecimal raise an exception, which this
            ' handler does not catch.
            dcScontoTot = Convert.ToDecimal(txtScontoTot.Text)
        End If

        ' The discount is rewritten with SQL_intNumDecTotDoc decimal places. For example, "10"
        ' becomes "10,00" at two places under a culture that uses the comma as its decimal mark.
        txtScontoTot.Text = FormatNumber(dcScontoTot, SQL_intNumDecTotDoc)

    End Sub

    '*************************************************************************************
    '*** Gestione Spese Aggiuntive                  *****************************************
    '*************************************************************************************
    Private Sub btnSpese_Click(sender As Object, e As EventArgs) Handles btnSpese.Click

        Dim strSpesa As String
        Dim dcImportoSpesa As Decimal
        Dim dcAliqSpesa As Decimal
        Dim dcImpostaSpesa As Decimal
        Dim intIDSpesa As Integer


        'inizializzo la variabile
        '========================================================
        VariabiliGlobali.intElementoSel = 0

        '*** Salvo il Valore della Spesa
        strSpesa = Trim(txtSpesa.Text)
        ' An empty expense box counts as zero; any other text must be numeric.
        dcImportoSpesa = If(Len2(txtImportoSpese.Text) = 0, 0D, CDec(txtImportoSpese.Text))
        dcAliqSpesa = If(Len2(txtAliqIvaSpesa.Text) = 0, 0D, CDec(txtAliqIvaSpesa.Text))
        dcImpostaSpesa = If(Len2(txtImpostaSpesa.Text) = 0, 0D, CDec(txtImpostaSpesa.Text))

        'Apro la Form di visualizzazione delle spese
        '=================================================================================
        AperturaForm.VisSpese(Me, intTipoDocumento, "Costo")

        'Ripristino il vecchio Valore della Spesa
        '======================================================
        If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
            'Ripristino il vecchio Valore della Spesa
            '=====================================================================================================
            txtSpesa.Text = strSpesa
            ' With no choice, the saved values are written back. The amount and tax use the
            ' document's decimal places, and the rate is shown with two places.
            txtImportoSpese.Text = FormatNumber(dcImportoSpesa, SQL_intNumDecTotDoc)
            txtAliqIvaSpesa.Text = FormatNumber(dcAliqSpesa, 2)
            txtImpostaSpesa.Text = FormatNumber(dcImpostaSpesa, SQL_intNumDecTotDoc)

        Else 'Se è stata selezionta una Spesa dalla Form

            'Valorizzo La variabile con ID della Spesa selezionata
            '=====================================================================================================
            txtIdSpesa.Text = VariabiliGlobali.intElementoSel
            ' The chosen expense ID is shown in txtIdSpesa and passed on to CalcInserisciSpesa.
            intIDSpesa = VariabiliGlobali.intElementoSel

            ' The expense is applied first and the totals are recomputed next. Only then are the
            ' instalments rebuilt, so they follow the new total.
            CalcInserisciSpesa(intIDSpesa)
            CalcoloTotali()
            InserisciRateInCollection()
        End If
    End Sub

#End Region

End Class
