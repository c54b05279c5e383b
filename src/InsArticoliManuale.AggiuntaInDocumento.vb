Partial Public Class InsArticoliManuale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one free-text line to the detail grid of the owner form and then recomputes it. The
    ''' method rejects an empty description, reads every field of this dialog into locals and shared
    ''' variables, then branches on intIDTipoDocAttivo to fill a new grid row cell by cell and call
    ''' the owner's calculation routines. Owner must be a Form_Documenti, or a VBTouch_Screen for
    ''' type 8, because every branch casts it with CType; any other form type raises
    ''' InvalidCastException. Nothing is written to the database here: the line exists only in the
    ''' owner's grid.
    ''' </summary>
    Sub AggiungiInDoc()

        ' Index of the row this call appends. It is set from the grid's RowCount just before
        ' Rows.Add, and every cell assignment below addresses it.
        Dim NumProgr As Integer
        Dim strCodArt As String
        Dim strDescr As String
        Dim strCategoria As String
        Dim strSottoCat As String
        Dim strMarca As String
        Dim strUnitaMisura As String
        Dim optivasearch As Integer
        ' Price-list number for the Listino cell. It is set to 0 below and never changed
        ' afterwards, so a manual line is never tied to a price list.
        Dim curListino As Integer
        ' Unit price exactly as typed in txtPrzVen4Dec, without the rounding that the two sale
        ' prices below receive.
        Dim curPrzUnit4dec As Decimal
        Dim curPrzVenditaIVATO As Decimal
        Dim curPrzVendita As Decimal
        Dim curPrzAcquistoEscl As Decimal
        Dim curPrzAcquistoIncl As Decimal
        Dim intIDCategorie As Integer
        ' Account ID from txtIDConto. A value of 0 means no account was given, and the row then
        ' shows the "Tipo di Conto" prompt instead of a description.
        Dim intIDconto As Integer
        ' Department number derived from the VAT code. Only the touch-screen branch fills and uses
        ' it.
        Dim intNumProgrReparto As Integer
        ' VAT code ID from cmbCodiceIVA. A value of 0 makes the row show the "Selezionare
        ' Aliquota" prompt; on the touch screen it is also the key for the department lookup.
        Dim intIDCodIva As Integer

        '------Controllo validità dati -----------
        If Len2(txtDescrizione.Text) = 0 Then
            ' The description is the only required field. If it is blank, the message is shown and
            ' the method returns before any value is read or any row is added, so the dialog keeps
            ' what the user typed.
            MessageBox.Show("Inserire la Descrizione ")
            Exit Sub
        End If

        ' Code, description, category, subcategory and brand are trimmed, so stray spaces never
        ' reach the grid; an empty code goes into the row as an empty string. The unit of measure
        ' is copied as it stands, untrimmed.
        strCodArt = Trim$(txtCodArticolo.Text)
        strDescr = Trim$(txtDescrizione.Text)
        strCategoria = Trim$(cmbCategoria.Text)
        strSottoCat = Trim$(cmbSottoCat.Text)
        strMarca = Trim$(cmbMarca.Text)
        strUnitaMisura = cmbUM.Text

        curListino = 0

        ' All five discount boxes follow the same rule. An empty box gives 0; anything else goes
        ' through Convert.ToDecimal with the current culture, so under an Italian culture "10,5"
        ' becomes 10.5. Non-numeric text raises FormatException and ends the method before the
        ' grid is touched. The results go into intSconto1..intSconto5, which are not locals, so
        ' they keep their values after this call returns.
        If Len2(txtScontoAcq1.Text) = 0 Then
            intSconto1 = 0
        Else
            intSconto1 = Convert.ToDecimal(txtScontoAcq1.Text)
        End If
        If Len2(txtScontoAcq2.Text) = 0 Then
            intSconto2 = 0
        Else
            intSconto2 = Convert.ToDecimal(txtScontoAcq2.Text)
        End If
        If Len2(txtScontoAcq3.Text) = 0 Then
            intSconto3 = 0
        Else
            intSconto3 = Convert.ToDecimal(txtScontoAcq3.Text)
        End If
        If Len2(txtScontoAcq4.Text) = 0 Then
            intSconto4 = 0
        Else
            intSconto4 = Convert.ToDecimal(txtScontoAcq4.Text)
        End If
        If Len2(txtScontoAcq5.Text) = 0 Then
            intSconto5 = 0
        Else
            intSconto5 = Convert.ToDecimal(txtScontoAcq5.Text)
        End If

        ' An empty quantity defaults to 1, so a line typed without a quantity still counts once; a
        ' note line later overrides this with 0. Convert.ToSingle uses the current culture, so
        ' "2,5" gives 2.5 under an Italian culture.
        If Len2(txtQtà.Text) = 0 Then
            qtaInserita = 1
        Else
            qtaInserita = Convert.ToSingle(txtQtà.Text)
        End If

        ' Convert.ToInt32 accepts only whole numbers. "12" gives 12, while "12,5" or letters raise
        ' FormatException before any row is added.
        If Len2(txtIDConto.Text) = 0 Then
            intIDconto = 0
        Else
            intIDconto = Convert.ToInt32(txtIDConto.Text)
        End If

        If Len2(txtPrzVen4Dec.Text) = 0 Then
            curPrzUnit4dec = 0
        Else
            ' Visual Basic converts the string to Decimal implicitly, using the current culture.
            ' Text that cannot be read as a number raises InvalidCastException at this point.
            curPrzUnit4dec = txtPrzVen4Dec.Text
        End If

        If Len2(txtPrzVenditaIVATO.Text) = 0 Then
            curPrzVenditaIVATO = 0
        Else
            ' FormatNumber turns the text into a string rounded to SQL_intNumDecPrz decimals, and
            ' that string is converted back to Decimal. The price is therefore stored already
            ' rounded: with 2 decimals, 12.3456 becomes 12.35.
            curPrzVenditaIVATO = FormatNumber(txtPrzVenditaIVATO.Text, SQL_intNumDecPrz)
        End If
        If Len2(txtPrezzoVendita.Text) = 0 Then
            curPrzVendita = 0
        Else
            ' The price without VAT is rounded the same way as the VAT-inclusive one, so both
            ' sale-price cells of the row carry the same number of decimals.
            curPrzVendita = FormatNumber(txtPrezzoVendita.Text, SQL_intNumDecPrz)
        End If

        If Len2(txtPrzAcqIvaEscl.Text) = 0 Then
            curPrzAcquistoEscl = 0
        ElseIf Len2(txtPrzAcq4Dec.Text) = 0 Then
            curPrzAcquistoEscl = txtPrzAcqIvaEscl.Text
        Else
            curPrzAcquistoEscl = txtPrzAcq4Dec.Text
        End If
        ' The same empty-means-zero rule applies as for the sale prices. The purchase prices are
        ' converted without FormatNumber, however, so they keep every decimal typed.
        If Len2(txtPrzAcqIvaIncl.Text) = 0 Then
            curPrzAcquistoIncl = 0
        Else
            curPrzAcquistoIncl = txtPrzAcqIvaIncl.Text
        End If

        ' SelectedValue is an Object. When nothing is selected it is Nothing, which Visual Basic
        ' converts to 0, and the grid code below treats 0 as "no VAT code chosen".
        intIDCodIva = cmbCodiceIVA.SelectedValue

        'Bisogna ricavare l'aliquota selezionata 
        '(per i prodotti Gestione tipo omaggi Gest3)
        Call SQL_RicavaAliqIva(intIDCodIva)

        ' The category ID is read from SelectedValue only when the combo's text is not empty. An
        ' empty combo gives 0 without reading SelectedValue at all.
        If Len2(cmbCategoria.Text) = 0 Then
            intIDCategorie = 0
        Else
            intIDCategorie = cmbCategoria.SelectedValue
        End If


        ' A note line gets tipologia 99 and a quantity of 0, whatever quantity was typed; every
        ' other manual line gets 5. The grid branches below test for 99 to blank the VAT, account
        ' and cost-centre cells, and the value is also written to the row's IDTipologiaArt cell.
        If opzNota.Checked = True Then
            intIDTipologiaArticolo = 99
            qtaInserita = 0
        Else
            intIDTipologiaArticolo = 5
        End If

        ' The active document type decides which owner form is filled and which calculation
        ' routines run afterwards.
        Select Case intIDTipoDocAttivo

            '---Documenti che preservano la collona Totale ORDINE-----------------------
            Case 1, 2, 4, 5, 6, 7, 9, 12, 14


                ' Each column index is obtained from fNumCol using the column's name string rather
                ' than a fixed number. The indexes are stored in the shared nCol_/ncol_ variables,
                ' not in locals, so they remain set after this method returns.
                nCol_IDRiga = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                nCol_IDDocumento = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                nCol_NumDoc = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                nCol_CodArticolo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                nCol_categoria = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                nCol_Descrizione = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                nCol_UnitàM = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")
                nCol_AliquotaIVA = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                nCol_Quantità = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                nCol_Listino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                ncol_ModListino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                nCol_PrzUnit4dec = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                ncol_PrzIvaEscl = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                ncol_PrzIvaIncl = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                nCol_Sconto1 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                nCol_Sconto2 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                nCol_Sconto3 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                nCol_Sconto4 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                nCol_Sconto5 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                nCol_TotImponibile = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                nCol_TotImposta = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                nCol_Importo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                ncol_ImportoIvato = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato") ' MODIFFICA
                nCol_prezzoAcquisto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                ncol_przAcquistoIvato = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                nCol_IDarticolo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                nCol_IDCodIva = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                nCol_Anno = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                nCol_IDCategorie = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                nCol_Provv = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                nCol_percentRic = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                nCol_CalcRitAcconto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                nCol_Magazzino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
                nCol_IDDocIncluso = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                nCol_IDTipoDocIncluso = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                nCol_ScaricaMagazzino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")

                ncol_SerialeLotto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                ncol_DataScadLotto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")

                ncol_IDTipologiaArt = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                nCol_IDTipoConto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")  '---ID_Tipo di conto----
                ncol_TipoConto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")  '---ID_Tipo di conto----
                nCol_StoricoPrz = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                ncol_CentroDiCosto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                ncol_IDCentroDiCosto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")

                ' The document number stored on each row is the trimmed number followed by the
                ' trimmed suffix from cmbNr2. For example, "125" and "/A" give "125/A"; an empty
                ' suffix leaves just the number.
                strNumDoc = Trim$(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim$(CType(Owner, Form_Documenti).cmbNr2.Text)

                Dim intIDCentroDiCosto As Integer
                Dim strSQLCentroDiCosto As String
                Dim strCodiceReparto As String
                Dim strDescrCentroDiCosto As String

                ' The cost centre comes from the owner's document-level combo, not from this
                ' dialog, so the new line takes the centre currently chosen on the document. With
                ' no selection, CInt(Nothing) yields 0.
                intIDCentroDiCosto = CInt(CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue)

                NumProgr = 0
                ' The row count read before Rows.Add is the index the new row is written at. With
                ' 3 existing rows, NumProgr is 3 and every cell below addresses that row.
                NumProgr = CType(Owner, Form_Documenti).dgDettagli.RowCount
                CType(Owner, Form_Documenti).dgDettagli.Rows.Add()
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDDocumento, NumProgr).Value = intIDDocAttivo
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_NumDoc, NumProgr).Value = strNumDoc
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CodArticolo, NumProgr).Value = strCodArt
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_categoria, NumProgr).Value = strCategoria
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Descrizione, NumProgr).Value = strDescr
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_UnitàM, NumProgr).Value = strUnitaMisura
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDTipoConto, NumProgr).Value = intIDconto
                ' These cells are addressed directly by column name instead of through a looked-up
                ' index.
                CType(Owner, Form_Documenti).dgDettagli.Item("col_SottoCategoria", NumProgr).Value = strSottoCat
                CType(Owner, Form_Documenti).dgDettagli.Item("col_Marca", NumProgr).Value = strMarca
                ' The article-edit cell receives a fixed image resource, because the row is not
                ' linked to a catalogue article.
                CType(Owner, Form_Documenti).dgDettagli.Item("col_ModArticolo", NumProgr).Value = My.Resources.edita_InRigaDIsabled

                'Mod.9.00
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_StoricoPrz, NumProgr).Value = ""
                'Mod.9.00
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_ModListino, NumProgr).Value = ""
                ' No warehouse is attached to a manual line: the warehouse text is empty and
                ' colIDMagazzino is 0.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Magazzino, NumProgr).Value = ""

                '-----Mod-9.00 IDMagazzino---
                CType(Owner, Form_Documenti).dgDettagli.Item("colIDMagazzino", NumProgr).Value = 0
                '-----Mod-9.00 IDMagazzino---

                If intIDTipologiaArticolo <> 99 Then
                    ' For ordinary lines, the VAT cell shows either a prompt (when no code was
                    ' chosen) or the description returned by SQL_RicavaDescrIva followed by "
                    ' (Apri...)". The account and cost-centre cells below follow the same
                    ' prompt-or-description pattern.
                    If intIDCodIva = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value =
                    SQL_RicavaDescrIva(intIDCodIva).ToString() & "  (Apri...)"
                    End If
                    If intIDconto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = "Tipo di Conto  (Apri...)"
                    Else
                        ' The account description is copied from this dialog's txtDescrizioneConto
                        ' rather than looked up by intIDconto, so the cell shows whatever that box
                        ' holds.
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = Trim$(txtDescrizioneConto.Text) & "  (Apri...)"
                    End If

                    If intIDCentroDiCosto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = "Centri di Costo  (Apri...)"

                    Else
                        ' The cost-centre description is read from TabRifCodici with a
                        ' single-value query on the ID, then trimmed before the suffix is
                        ' appended.
                        strSQLCentroDiCosto = "SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroDiCosto & "'"
                        strDescrCentroDiCosto = Trim$(cl.sqlScalar_str(strSQLCentroDiCosto))

                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = strDescrCentroDiCosto & "  (Apri...)"
                    End If
                Else
                    ' Note lines carry no VAT, account or cost centre, so these three cells stay
                    ' blank instead of showing a prompt.
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = ""

                End If

                ' Quantity is written as a string built with the current culture, so 2.5 appears
                ' as "2,5" under an Italian culture. The touch-screen branch writes the Single
                ' value instead.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Quantità, NumProgr).Value = Convert.ToString(qtaInserita)
                ' Listino is always 0 here, because curListino is never changed after its initial
                ' assignment.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Listino, NumProgr).Value = curListino
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_IDCentroDiCosto, NumProgr).Value = intIDCentroDiCosto
                ' The unrounded 4-decimal unit price and the two rounded sale prices (excluding
                ' and including VAT) are written side by side.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_PrzUnit4dec, NumProgr).Value = curPrzUnit4dec
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaEscl, NumProgr).Value = curPrzVendita
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaIncl, NumProgr).Value = curPrzVenditaIVATO
                ' Discounts are copied from the shared intSconto1..intSconto5 exactly as parsed,
                ' with 0 for any box left empty.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto1, NumProgr).Value = intSconto1
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto2, NumProgr).Value = intSconto2
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto3, NumProgr).Value = intSconto3
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto4, NumProgr).Value = intSconto4
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto5, NumProgr).Value = intSconto5
                ' IDarticolo 0 links the row to no catalogue article.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDarticolo, NumProgr).Value = 0
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                ' The year comes from intAnnoDocumento, the active document's shared year, not
                ' from this dialog.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Anno, NumProgr).Value = intAnnoDocumento

                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCategorie, NumProgr).Value = intIDCategorie
                ' Commission and markup percentage both start at 0 for a manual line.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Provv, NumProgr).Value = 0
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_percentRic, NumProgr).Value = 0

                ' The purchase prices, excluding and including VAT, are copied unrounded, exactly
                ' as converted above.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_prezzoAcquisto, NumProgr).Value = curPrzAcquistoEscl
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_przAcquistoIvato, NumProgr).Value = curPrzAcquistoIncl

                ' Note lines never count toward withholding tax. Other lines take the flag from
                ' the owner's opzRitenutaAcconto option as it stands at the moment the line is
                ' added.
                If opzNota.Checked = True Then
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, NumProgr).Value = False
                Else
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, NumProgr).Value = CType(Owner, Form_Documenti).opzRitenutaAcconto.Checked
                    '---- Mod.9.9.98 . Per Analisi Ritenuta d'acconto 
                End If

                ' ---- Mod.19.05.2005
                '   Mod.9.00 Lotto
                CType(Owner, Form_Documenti).FormattaCellaLottiEScadenze(NumProgr, 0)
                ' Lot/expiry formatting and price/amount formatting are applied after all price
                ' cells are filled, and before the lot cells are cleared and the tipologia is
                ' written.
                CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(NumProgr)
                '-----Mod-9.00----------------
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_SerialeLotto, NumProgr).Value = Nothing
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_DataScadLotto, NumProgr).Value = Nothing
                '-------------Mod.9.00 01.09.2007 Tipologia--------------------
                CType(Owner, Form_Documenti).dgDettagli.Item("IDTipologiaArt", NumProgr).Value = intIDTipologiaArticolo

                ' The row calculation runs only after every input cell of the row, tipologia
                ' included, has been set. CalcolaProvvigioni is then called with no row argument,
                ' and Refresh repaints the grid so the new line appears.
                Call CType(Owner, Form_Documenti).CalcoliInDettagli(NumProgr)

                Call CType(Owner, Form_Documenti).CalcolaProvvigioni()

                CType(Owner, Form_Documenti).dgDettagli.Refresh()

            Case 3, 11, 10, 13
                '---Solo Documenti che preservano la collona prezzi -
                ' e NON preservano la colonna TOTALE ORDINE-----------------------

            Case 8
                '---Solo Documenti TOUCH - SCREEN -------------------------------

                If Me.Owner.Name = "VBTouch_Screen" Then
                    ' Type 8 is shared by two owner forms, which are told apart by the form's Name
                    ' property rather than its type. Only a form named "VBTouch_Screen" takes this
                    ' branch; any other owner is handled as a Form_Documenti. The touch grid also
                    ' resolves a NumReparto column and has no cost-centre or price-history
                    ' columns.
                    nCol_IDRiga = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDRiga")
                    nCol_IDDocumento = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocumento")
                    nCol_NumDoc = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "NumDoc")
                    nCol_CodArticolo = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CodArticolo")
                    nCol_categoria = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "categoria")
                    nCol_Descrizione = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Descrizione")
                    nCol_UnitàM = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "UnitàM")
                    nCol_AliquotaIVA = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "AliquotaIVA")
                    nCol_Quantità = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Quantità")
                    nCol_Listino = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Listino")
                    ncol_ModListino = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ModListino")
                    nCol_PrzUnit4dec = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzUnit4dec")
                    ncol_PrzIvaEscl = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaEscl")
                    ncol_PrzIvaIncl = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaIncl")
                    nCol_Sconto1 = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto1")
                    nCol_Sconto2 = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto2")
                    nCol_Sconto3 = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto3")
                    nCol_Sconto4 = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto4")
                    nCol_Sconto5 = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto5")
                    nCol_TotImponibile = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImponibile")
                    nCol_TotImposta = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImposta")
                    nCol_Importo = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Importo")
                    ncol_ImportoIvato = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ImportoIvato") ' MODIFFICA
                    nCol_prezzoAcquisto = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "prezzoAcquisto")
                    ncol_przAcquistoIvato = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "przAcquistoIvato")
                    nCol_IDarticolo = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDarticolo")
                    nCol_IDCodIva = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCodIva")
                    nCol_Anno = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Anno")
                    nCol_IDCategorie = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCategorie")
                    nCol_Provv = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Provv")
                    nCol_percentRic = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "percentRic")
                    nCol_CalcRitAcconto = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CalcRitAcconto")
                    nCol_Magazzino = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Magazzino")
                    nCol_IDTipoConto = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoConto")  '---ID_Tipo di conto----
                    nCol_IDDocIncluso = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocIncluso")
                    nCol_IDTipoDocIncluso = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoDocIncluso")
                    nCol_ScaricaMagazzino = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ScaricaMagazzino")
                    ncol_NumReparto = fNumCol(CType(Owner, VBTouch_Screen).dgDettagli, "NumReparto")

                    ' On the touch screen, the row's document number is txtNumDoc alone, with no
                    ' suffix.
                    strNumDoc = Trim$(CType(Owner, VBTouch_Screen).txtNumDoc.Text)

                    NumProgr = 0
                    NumProgr = CType(Owner, VBTouch_Screen).dgDettagli.RowCount
                    ' The same index rule applies on the touch grid: the row count before Rows.Add
                    ' (for example 0 for an empty receipt) becomes the new row's index.
                    CType(Owner, VBTouch_Screen).dgDettagli.Rows.Add()
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDDocumento, NumProgr).Value = intIDDocAttivo
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_NumDoc, NumProgr).Value = strNumDoc
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_CodArticolo, NumProgr).Value = strCodArt
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_categoria, NumProgr).Value = strCategoria
                    CType(Owner, VBTouch_Screen).dgDettagli.Item("col_SottoCategoria", NumProgr).Value = strSottoCat
                    CType(Owner, VBTouch_Screen).dgDettagli.Item("col_Marca", NumProgr).Value = strMarca
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Descrizione, NumProgr).Value = strDescr
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_UnitàM, NumProgr).Value = strUnitaMisura

                    ' Quantity is written as the Single value itself, not as text as in the
                    ' Form_Documenti branches. A note line writes 0.
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Quantità, NumProgr).Value = qtaInserita

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_ModListino, NumProgr).Value = ""
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Magazzino, NumProgr).Value = ""
                    '-----Mod-9.00 IDMagazzino---
                    CType(Owner, VBTouch_Screen).dgDettagli.Item("colIDMagazzino", NumProgr).Value = 0
                    '-----Mod-9.00 IDMagazzino---
                    If intIDTipologiaArticolo <> 99 Then
                        ' The same prompt-or-description rule as in the Form_Documenti branch
                        ' applies to the VAT and account cells; this grid has no cost-centre cell.
                        If intIDCodIva = 0 Then
                            CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = "Selezionare Aliquota"
                        Else
                            CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value =
                                    SQL_RicavaDescrIva(intIDCodIva).ToString() & "  (Apri...)"

                        End If
                        If intIDconto = 0 Then
                            CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = "Tipo di Conto  (Apri...)"
                        Else
                            CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = Trim$(txtDescrizioneConto.Text) & "  (Apri...)"

                        End If
                    Else
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = ""
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = ""
                    End If
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_PrzUnit4dec, NumProgr).Value = curPrzUnit4dec
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_PrzIvaEscl, NumProgr).Value = curPrzVendita
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_PrzIvaIncl, NumProgr).Value = curPrzVenditaIVATO

                    ' Discounts, article ID 0 and the VAT code follow the same rules as for
                    ' Form_Documenti rows.
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto1, NumProgr).Value = intSconto1
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto2, NumProgr).Value = intSconto2
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto3, NumProgr).Value = intSconto3
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto4, NumProgr).Value = intSconto4
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto5, NumProgr).Value = intSconto5

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDarticolo, NumProgr).Value = 0
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                    ' The department number is derived from the VAT code with SQL_RicavaNumReparto
                    ' and stored in the NumReparto column. It is looked up for every line, note
                    ' lines included.
                    intNumProgrReparto = SQL_RicavaNumReparto(intIDCodIva)
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_NumReparto, NumProgr).Value = intNumProgrReparto
                    ' Year, category, commission 0 and markup 0 are written just as for the other
                    ' document types.
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Anno, NumProgr).Value = intAnnoDocumento

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCategorie, NumProgr).Value = intIDCategorie
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Provv, NumProgr).Value = 0
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_percentRic, NumProgr).Value = 0

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_prezzoAcquisto, NumProgr).Value = curPrzAcquistoEscl
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_przAcquistoIvato, NumProgr).Value = curPrzAcquistoIncl
                    ' Withholding tax is always off for touch-screen lines, whatever kind of line
                    ' is added.
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_CalcRitAcconto, NumProgr).Value = False

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDTipoConto, NumProgr).Value = intIDconto

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_SerialeLotto, NumProgr).Value = Nothing
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_DataScadLotto, NumProgr).Value = Nothing
                    '-------------Mod.9.00 01.09.2007 Tipologia--------------------
                    CType(Owner, VBTouch_Screen).dgDettagli.Item("IDTipologiaArt", NumProgr).Value = intIDTipologiaArticolo

                    ' After the row calculation, the touch form's CalcoloTotali is called in place
                    ' of the CalcolaProvvigioni call used in the first branch, and then the grid
                    ' is repainted.
                    Call CType(Owner, VBTouch_Screen).CalcoliInDettagli(NumProgr)

                    Call CType(Owner, VBTouch_Screen).CalcoloTotali()

                    CType(Owner, VBTouch_Screen).dgDettagli.Refresh()

                Else

                    ' A type-8 document owned by a Form_Documenti gets the same column resolution
                    ' and row fill as the first branch. After CalcoliInDettagli it only repaints
                    ' the grid, without calling CalcolaProvvigioni.
                    nCol_IDRiga = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                    nCol_IDDocumento = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                    nCol_NumDoc = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                    nCol_CodArticolo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                    nCol_categoria = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                    nCol_Descrizione = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                    nCol_UnitàM = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")
                    nCol_AliquotaIVA = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                    nCol_Quantità = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                    nCol_Listino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                    ncol_ModListino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                    nCol_PrzUnit4dec = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                    ncol_PrzIvaEscl = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                    ncol_PrzIvaIncl = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                    nCol_Sconto1 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                    nCol_Sconto2 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                    nCol_Sconto3 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                    nCol_Sconto4 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                    nCol_Sconto5 = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                    nCol_TotImponibile = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                    nCol_TotImposta = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                    nCol_Importo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                    ncol_ImportoIvato = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato") ' MODIFFICA
                    nCol_prezzoAcquisto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                    ncol_przAcquistoIvato = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                    nCol_IDarticolo = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                    nCol_IDCodIva = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                    nCol_Anno = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                    nCol_IDCategorie = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                    nCol_Provv = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                    nCol_percentRic = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                    nCol_CalcRitAcconto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                    nCol_Magazzino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
                    nCol_IDDocIncluso = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                    nCol_IDTipoDocIncluso = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                    nCol_ScaricaMagazzino = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")

                    ncol_SerialeLotto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                    ncol_DataScadLotto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")

                    ncol_IDTipologiaArt = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                    nCol_IDTipoConto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")  '---ID_Tipo di conto----
                    ncol_TipoConto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")  '---ID_Tipo di conto----
                    nCol_StoricoPrz = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                    ncol_CentroDiCosto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                    ncol_IDCentroDiCosto = fNumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")

                    strNumDoc = Trim$(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim$(CType(Owner, Form_Documenti).cmbNr2.Text)

                    Dim intIDCentroDiCosto As Integer
                    Dim strSQLCentroDiCosto As String
                    Dim strCodiceReparto As String
                    Dim strDescrCentroDiCosto As String

                    ' As in the first branch, the cost centre is inherited from the owner's
                    ' document-level combo, with 0 when nothing is selected.
                    intIDCentroDiCosto = CInt(CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue)
                    NumProgr = 0
                    ' The previous row count becomes the index of the row appended next.
                    NumProgr = CType(Owner, Form_Documenti).dgDettagli.RowCount
                    CType(Owner, Form_Documenti).dgDettagli.Rows.Add()
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDDocumento, NumProgr).Value = intIDDocAttivo
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_NumDoc, NumProgr).Value = strNumDoc
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CodArticolo, NumProgr).Value = strCodArt
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_categoria, NumProgr).Value = strCategoria
                    CType(Owner, Form_Documenti).dgDettagli.Item("col_SottoCategoria", NumProgr).Value = strSottoCat
                    CType(Owner, Form_Documenti).dgDettagli.Item("col_Marca", NumProgr).Value = strMarca
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Descrizione, NumProgr).Value = strDescr
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_UnitàM, NumProgr).Value = strUnitaMisura
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDTipoConto, NumProgr).Value = intIDconto
                    CType(Owner, Form_Documenti).dgDettagli.Item("col_ModArticolo", NumProgr).Value = My.Resources.edita_InRigaDIsabled

                    'Mod.9.00
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_StoricoPrz, NumProgr).Value = ""
                    'Mod.9.00
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_ModListino, NumProgr).Value = ""

                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Magazzino, NumProgr).Value = ""
                    '-----Mod-9.00 IDMagazzino---
                    CType(Owner, Form_Documenti).dgDettagli.Item("colIDMagazzino", NumProgr).Value = 0
                    '-----Mod-9.00 IDMagazzino---
                    If intIDTipologiaArticolo <> 99 Then
                        If intIDCodIva = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = "Selezionare Aliquota"
                        Else
                            CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value =
                    SQL_RicavaDescrIva(intIDCodIva).ToString() & "  (Apri...)"

                        End If
                        If intIDconto = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = "Tipo di Conto  (Apri...)"
                        Else
                            CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = Trim$(txtDescrizioneConto.Text) & "  (Apri...)"

                        End If
                        ' With no cost centre chosen on the document, the cell shows the "Centri
                        ' di Costo" prompt; otherwise it shows the description read from
                        ' TabRifCodici followed by "  (Apri...)".
                        If intIDCentroDiCosto = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = "Centri di Costo  (Apri...)"
                        Else
                            strSQLCentroDiCosto = "SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroDiCosto & "'"
                            strDescrCentroDiCosto = Trim$(cl.sqlScalar_str(strSQLCentroDiCosto))

                            CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = strDescrCentroDiCosto & "  (Apri...)"
                        End If
                    Else
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, NumProgr).Value = ""
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, NumProgr).Value = ""
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, NumProgr).Value = ""
                    End If
                    ' Quantity is written as culture-formatted text, as in the first branch.
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Quantità, NumProgr).Value = Convert.ToString(qtaInserita)
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Listino, NumProgr).Value = curListino
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_IDCentroDiCosto, NumProgr).Value = intIDCentroDiCosto
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_PrzUnit4dec, NumProgr).Value = curPrzUnit4dec
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaEscl, NumProgr).Value = curPrzVendita
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaIncl, NumProgr).Value = curPrzVenditaIVATO
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto1, NumProgr).Value = intSconto1
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto2, NumProgr).Value = intSconto2
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto3, NumProgr).Value = intSconto3
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto4, NumProgr).Value = intSconto4
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto5, NumProgr).Value = intSconto5
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDarticolo, NumProgr).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, NumProgr).Value = intIDCodIva
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Anno, NumProgr).Value = intAnnoDocumento

                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCategorie, NumProgr).Value = intIDCategorie
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Provv, NumProgr).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_percentRic, NumProgr).Value = 0

                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_prezzoAcquisto, NumProgr).Value = curPrzAcquistoEscl
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_przAcquistoIvato, NumProgr).Value = curPrzAcquistoIncl

                    ' The same withholding rule applies: false for a note, otherwise the owner's
                    ' option.
                    If opzNota.Checked = True Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, NumProgr).Value = False
                    Else
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, NumProgr).Value = CType(Owner, Form_Documenti).opzRitenutaAcconto.Checked
                    End If

                    ' ---- Mod.19.05.2005
                    '   Mod.9.00 Lotto
                    CType(Owner, Form_Documenti).FormattaCellaLottiEScadenze(NumProgr, 0)

                    ' Price and amount formatting is applied before the lot cells are cleared and
                    ' the tipologia is set, in the same order as the first branch.
                    CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(NumProgr)
                    '-----Mod-9.00----------------
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_SerialeLotto, NumProgr).Value = Nothing
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_DataScadLotto, NumProgr).Value = Nothing
                    '-------------Mod.9.00 01.09.2007 Tipologia--------------------
                    CType(Owner, Form_Documenti).dgDettagli.Item("IDTipologiaArt", NumProgr).Value = intIDTipologiaArticolo


                    ' The row calculation runs last, after every cell of the new row, tipologia
                    ' included, has been written.
                    Call CType(Owner, Form_Documenti).CalcoliInDettagli(NumProgr)

                    CType(Owner, Form_Documenti).dgDettagli.Refresh()

                End If

            Case Else
                ' Any document type not named in the cases above leaves the owner's grid
                ' untouched, and the method simply ends.
                Exit Select
        End Select

    End Sub

End Class
