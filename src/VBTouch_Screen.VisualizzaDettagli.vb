Imports GalsaNor.Mod_SqlDataHelper
Imports System.Data
Imports System.Data.SqlClient
Imports GalsaNor.VariabiliGlobali


Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Written unchanged into the year cell of every row the loader adds, so all rows loaded in one
    ''' call get the same year.
    ''' </summary>
    Private intAnnoDocumento%


    ''' <summary>
    ''' Appends every detail line of document intIDDoc to dgDettagli. Rows already in the grid are
    ''' kept, so loading the same document twice shows its lines twice. Any exception stops the loop
    ''' and shows a message. Rows added before the failure stay in the grid.
    ''' </summary>
    Public Sub SQLvisDettDocCaricato(intIDDoc As Integer)

        Dim i%

        Dim str_SQL_Det$ = ""

        Dim intIdFormato_ As Integer
        Dim intNpos_ As Integer
        Dim strNumDoc_ As String
        Dim intIDRiga_ As Integer
        Dim intIDDoc_ As Integer
        Dim strCodArt_ As String
        Dim strDescr_ As String
        Dim strMarca_ As String
        Dim strSottoCat_ As String
        Dim intIDArticolo_ As Integer
        Dim strUM_ As String
        Dim intIDCodIva_ As Integer
        Dim decAliqIva_ As Decimal
        Dim decQta_ As Decimal
        Dim intLIstino_ As Integer
        Dim decPrezzoUnit_ As Decimal
        Dim decSc1_ As Decimal
        Dim decSc2_ As Decimal
        Dim decSc3_ As Decimal
        Dim decSc4_ As Decimal
        Dim decSc5_ As Decimal
        Dim decTotImp_ As Decimal
        Dim decTotImposta_ As Decimal
        Dim decPrezzoAcq_ As Decimal
        Dim decProvvigione_ As Decimal
        Dim intIDmagazzino_ As Integer
        Dim bolScaricaMag_ As Boolean
        Dim intIDtipologiaArt_ As Integer
        Dim strSerLotto_ As String
        Dim dateScadLotto As Date?
        Dim dateProdLotto As Date?
        Dim intIDcategoriaArt_ As Integer
        Dim strDescCategoria_ As String
        Dim intIDtipoConto_ As Integer
        Dim intNumReparto_ As Integer
        Dim intIDTaglia_ As Integer
        Dim intIDColore_ As Integer
        Dim strTaglia_ As String
        Dim strColore_ As String
        Dim intIDFornRif_ As Integer
        Dim strNomeForRif_ As String
        Dim intCodProduzione_ As Integer
        Dim bolReso_ As Boolean
        Dim decImponibileRicavo_ As Decimal
        Dim intIDBuono_ As Integer

        Dim decPercRic_ As Decimal
        Dim bolCalcRitAcc_ As Boolean
        Dim intIDDocIncluso_ As Integer
        Dim intIDTipoDocIncluso_ As Integer


        Try

            i = 0

            ' The document ID is concatenated into the query as a number. ORDER BY nPos makes the
            ' grid order follow the stored line position, not the IDRiga order.
            str_SQL_Det = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & intIDDoc & " ORDER BY nPos"

            ' The command comes from the shared helper cl. Nothing is passed for the second and
            ' third arguments.
            Using cmd = cl._command_for_SqlDataReader(str_SQL_Det, Nothing, Nothing, 0)

                ' CloseConnection ties the connection to the reader, so the End Using that
                ' disposes the reader also closes the connection. This happens even when an
                ' exception leaves the block.
                Using ds = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                    Do While ds.Read

                        ' Every field follows one pattern: DBNull becomes 0, empty text or False,
                        ' and otherwise Convert is used. No grid cell receives DBNull from here.
                        ' If a named column is missing from the table, the reader throws and the
                        ' Catch handler reports it.
                        intIdFormato_ = If(ds("IDFormato") Is DBNull.Value, 0, Convert.ToInt32(ds("IDFormato")))
                        intNpos_ = If(ds("nPos") Is DBNull.Value, 0, Convert.ToInt32(ds("nPos")))
                        strNumDoc_ = SafeText(ds("NumeroDocumento"))
                        intIDRiga_ = If(ds("IDRiga") Is DBNull.Value, 0, Convert.ToInt32(ds("IDRiga")))
                        intIDDoc_ = If(ds("IDDocumento") Is DBNull.Value, 0, Convert.ToInt32(ds("IDDocumento")))
                        strCodArt_ = SafeText(ds("CodiceArticolo"))
                        strDescr_ = SafeText(ds("Descrizione"))
                        strMarca_ = SafeText(ds("Marca"))
                        strSottoCat_ = SafeText(ds("SottoCategoria"))
                        intIDArticolo_ = If(ds("IDArticolo") Is DBNull.Value, 0, Convert.ToInt32(ds("IDArticolo")))
                        strUM_ = SafeText(ds("UnitàMisura"))
                        intIDCodIva_ = If(ds("IDCodiceIva") Is DBNull.Value, 0, Convert.ToInt32(ds("IDCodiceIva")))
                        decAliqIva_ = If(ds("AliquotaIVA") Is DBNull.Value, 0, Convert.ToDecimal(ds("AliquotaIVA")))
                        decQta_ = If(ds("Quantità") Is DBNull.Value, 0, Convert.ToDecimal(ds("Quantità")))
                        intLIstino_ = If(ds("Listino") Is DBNull.Value, 0, Convert.ToInt32(ds("Listino")))
                        decPrezzoUnit_ = If(ds("PrezzoUnitario") Is DBNull.Value, 0, Convert.ToDecimal(ds("PrezzoUnitario")))
                        decSc1_ = If(ds("Sconto1") Is DBNull.Value, 0, Convert.ToDecimal(ds("Sconto1")))
                        decSc2_ = If(ds("Sconto2") Is DBNull.Value, 0, Convert.ToDecimal(ds("Sconto2")))
                        decSc3_ = If(ds("Sconto3") Is DBNull.Value, 0, Convert.ToDecimal(ds("Sconto3")))
                        decSc4_ = If(ds("Sconto4") Is DBNull.Value, 0, Convert.ToDecimal(ds("Sconto4")))
                        decSc5_ = If(ds("Sconto5") Is DBNull.Value, 0, Convert.ToDecimal(ds("Sconto5")))
                        decTotImp_ = If(ds("TotaleImponibile") Is DBNull.Value, 0, Convert.ToDecimal(ds("TotaleImponibile")))
                        decTotImposta_ = If(ds("TotaleImposta") Is DBNull.Value, 0, Convert.ToDecimal(ds("TotaleImposta")))
                        decPrezzoAcq_ = If(ds("PrezzoAcquisto") Is DBNull.Value, 0, Convert.ToDecimal(ds("PrezzoAcquisto")))
                        decProvvigione_ = If(ds("Provvigione") Is DBNull.Value, 0, Convert.ToDecimal(ds("Provvigione")))
                        intIDmagazzino_ = If(ds("IDMagazzino") Is DBNull.Value, 0, Convert.ToInt32(ds("IDMagazzino")))
                        ' A flag is True only when the value is present and converts to True. For
                        ' example, NULL gives False, 0 gives False and 1 gives True.
                        bolScaricaMag_ = If(ds("Scarica") IsNot DBNull.Value AndAlso Convert.ToBoolean(ds("Scarica")), True, False)
                        intIDtipologiaArt_ = If(ds("IDTipologiaArticolo") Is DBNull.Value, 0, Convert.ToInt32(ds("IDTipologiaArticolo")))
                        strSerLotto_ = SafeText(ds("SerialeLotto"))
                        ' The lot dates stay nullable here because the same values feed the stock
                        ' lookup. They go through DbDateValue only when written to the grid.
                        dateScadLotto = ToNullableDate(ds("Scadenza"))
                        dateProdLotto = ToNullableDate(ds("DataProduzioneLotto"))
                        intIDcategoriaArt_ = If(ds("IDCategorie") Is DBNull.Value, 0, Convert.ToInt32(ds("IDCategorie")))
                        strDescCategoria_ = SafeText(ds("Categoria"))
                        ' The stored category text wins. A second query by ID runs only when that
                        ' text is empty and an ID exists. For example, Categoria NULL with
                        ' IDCategorie 5 looks up category 5. Empty text with ID 0 stays empty.
                        If VerificaLunghezzaNulla.Len2(strDescCategoria_) = 0 AndAlso intIDcategoriaArt_ <> 0 Then
                            strDescCategoria_ = SQL_RicavacategoriaXID(intIDcategoriaArt_)
                        End If
                        intIDtipoConto_ = If(ds("IDTipoConto") Is DBNull.Value, 0, Convert.ToInt32(ds("IDTipoConto")))
                        intNumReparto_ = If(ds("NumReparto") Is DBNull.Value, 0, Convert.ToInt32(ds("NumReparto")))
                        intIDTaglia_ = If(ds("IDTaglia") Is DBNull.Value, 0, Convert.ToInt32(ds("IDTaglia")))
                        intIDColore_ = If(ds("IDColore") Is DBNull.Value, 0, Convert.ToInt32(ds("IDColore")))
                        strTaglia_ = SafeText(ds("Taglia"))
                        strColore_ = SafeText(ds("Colore"))
                        intIDFornRif_ = If(ds("IdFornitoreRiferimento") Is DBNull.Value, 0, Convert.ToInt32(ds("IdFornitoreRiferimento")))
                        strNomeForRif_ = SafeText(ds("NomeFornitoreRiferimento"))
                        intCodProduzione_ = If(ds("CodProduzione") Is DBNull.Value, 0, Convert.ToInt32(ds("CodProduzione")))
                        bolReso_ = If(ds("Reso") IsNot DBNull.Value AndAlso Convert.ToBoolean(ds("Reso")), True, False)
                        decImponibileRicavo_ = If(ds("TotImponibileRicavo") Is DBNull.Value, 0, Convert.ToDecimal(ds("TotImponibileRicavo")))
                        intIDBuono_ = If(ds("IDBuono") Is DBNull.Value, 0, Convert.ToInt32(ds("IDBuono")))

                        ' Markup percentage is read per row from the article and price list, not
                        ' from the detail table. This adds one more database call for each loaded
                        ' line.
                        decPercRic_ = SQL_ricavaPercRic(intIDArticolo_, intLIstino_)

                        bolCalcRitAcc_ = If(ds("CalcRitAcconto") IsNot DBNull.Value AndAlso Convert.ToBoolean(ds("CalcRitAcconto")), True, False)
                        intIDDocIncluso_ = If(ds("IDDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(ds("IDDocIncluso")))
                        intIDTipoDocIncluso_ = If(ds("IDTipoDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(ds("IDTipoDocIncluso")))

                        ' The new row index is taken from the current row count before adding, so
                        ' this row lands after any rows already present. For example, 3 existing
                        ' rows give i = 3 and a new row at index 3.
                        i = dgDettagli.RowCount

                        dgDettagli.Rows.Add()


                        ' Format, position, subcategory, brand and the other named columns below
                        ' are addressed by name. The remaining cells use the index fields.
                        dgDettagli.Item("colIDFormato", i).Value = intIdFormato_
                        dgDettagli.Item("Col_nPos", i).Value = intNpos_
                        dgDettagli.Item(nCol_IDRiga, i).Value = intIDRiga_
                        dgDettagli.Item(nCol_IDDocumento, i).Value = intIDDoc_
                        dgDettagli.Item(nCol_NumDoc, i).Value = strNumDoc_
                        dgDettagli.Item(nCol_CodArticolo, i).Value = strCodArt_
                        dgDettagli.Item(nCol_Descrizione, i).Value = strDescr_
                        dgDettagli.Item(nCol_UnitàM, i).Value = strUM_
                        dgDettagli.Item("col_SottoCategoria", i).Value = strSottoCat_
                        dgDettagli.Item("col_Marca", i).Value = strMarca_
                        dgDettagli.Item(nCol_categoria, i).Value = strDescCategoria_

                        dgDettagli.Item(nCol_Quantità, i).Value = decQta_

                        ' Rows with article typology 99 get empty VAT and account-type labels. All
                        ' other rows show a placeholder or the looked-up description followed by "
                        ' (Apri...)".
                        If intIDtipologiaArt_ <> 99 Then
                            If intIDCodIva_ = 0 Then
                                dgDettagli.Item(nCol_AliquotaIVA, i).Value = "Selezionare Aliquota"
                            Else

                                ' A non-zero VAT code is shown by its description. The numeric
                                ' code is still stored separately in nCol_IDCodIva further down.
                                dgDettagli.Item(nCol_AliquotaIVA, i).Value = SQL_RicavaDescrIva(intIDCodIva_).ToString + "  (Apri...)"
                            End If

                            If intIDtipoConto_ = 0 Then
                                dgDettagli.Item(ncol_TipoConto, i).Value = "Tipo di Conto  (Apri...)"
                            Else
                                ' The account-type description is fetched with its own query,
                                ' trimmed and given the "  (Apri...)" suffix. For example, a
                                ' stored description padded with spaces is shown without them.
                                Dim strTipoConto_ = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDtipoConto_))
                                dgDettagli.Item(ncol_TipoConto, i).Value = strTipoConto_ & "  (Apri...)"
                            End If
                        Else
                            dgDettagli.Item(nCol_AliquotaIVA, i).Value = ""
                            dgDettagli.Item(ncol_TipoConto, i).Value = ""
                        End If
                        ' Only lines tied to an article (IDArticolo not 0) show price-list and
                        ' warehouse labels. Free-text lines get empty strings in both.
                        If intIDArticolo_ <> 0 Then

                            If intLIstino_ = 0 Then
                                dgDettagli.Item(ncol_ModListino, i).Value = "Nessun Listino"
                            Else
                                dgDettagli.Item(ncol_ModListino, i).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(intLIstino_) & "  (Apri...)"
                            End If

                            If intIDmagazzino_ = 0 Then
                                dgDettagli.Item(nCol_Magazzino, i).Value = "Magazzino  (Apri...)"
                            Else

                                Dim strMagazzino_ = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDmagazzino_))
                                dgDettagli.Item(nCol_Magazzino, i).Value = strMagazzino_ & "  (Apri...)"
                            End If
                        Else
                            dgDettagli.Item(ncol_ModListino, i).Value = ""
                            dgDettagli.Item(nCol_Magazzino, i).Value = ""
                        End If
                        ' The warehouse, account-type and VAT IDs are stored on every row,
                        ' whichever label branch ran above. An ID of 0 stays 0.
                        dgDettagli.Item("colIDMagazzino", i).Value = intIDmagazzino_
                        dgDettagli.Item(nCol_IDTipoConto, i).Value = intIDtipoConto_
                        dgDettagli.Item(nCol_IDCodIva, i).Value = intIDCodIva_

                        dgDettagli.Item(nCol_Listino, i).Value = intLIstino_
                        ' The stored unit price fills both the 4-decimal column and the
                        ' VAT-excluded column. The VAT-inclusive price is derived from it through
                        ' CalcoloIVA and the line's VAT code ID.
                        dgDettagli.Item(nCol_PrzUnit4dec, i).Value = decPrezzoUnit_
                        dgDettagli.Item(nCol_PrzIvaEscl, i).Value = decPrezzoUnit_
                        dgDettagli.Item(ncol_PrzIvaIncl, i).Value = CalcoloIVA(decPrezzoUnit_, intIDCodIva_)
                        dgDettagli.Item(nCol_Sconto1, i).Value = decSc1_
                        dgDettagli.Item(nCol_Sconto2, i).Value = decSc2_
                        dgDettagli.Item(nCol_Sconto3, i).Value = decSc3_
                        dgDettagli.Item(nCol_Sconto4, i).Value = decSc4_
                        dgDettagli.Item(nCol_Sconto5, i).Value = decSc5_
                        dgDettagli.Item(nCol_TotImponibile, i).Value = decTotImp_
                        dgDettagli.Item(nCol_TotImposta, i).Value = decTotImposta_
                        dgDettagli.Item(nCol_IDarticolo, i).Value = intIDArticolo_
                        ' The year comes from the form field intAnnoDocumento, not from the detail
                        ' row.
                        dgDettagli.Item(nCol_Anno, i).Value = intAnnoDocumento
                        dgDettagli.Item(nCol_IDCategorie, i).Value = intIDcategoriaArt_
                        dgDettagli.Item(nCol_Provv, i).Value = decProvvigione_
                        dgDettagli.Item(nCol_percentRic, i).Value = decPercRic_

                        dgDettagli.Item(nCol_prezzoAcquisto, i).Value = decPrezzoAcq_
                        ' The purchase price gets the same treatment as the sale price: stored as
                        ' read, plus a VAT-inclusive copy computed with the line's VAT code ID.
                        dgDettagli.Item(ncol_przAcquistoIvato, i).Value = CalcoloIVA(decPrezzoAcq_, intIDCodIva_)

                        dgDettagli.Item(nCol_CalcRitAcconto, i).Value = bolCalcRitAcc_
                        dgDettagli.Item(nCol_IDDocIncluso, i).Value = intIDDocIncluso_
                        dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value = intIDTipoDocIncluso_
                        dgDettagli.Item(nCol_ScaricaMagazzino, i).Value = bolScaricaMag_
                        dgDettagli.Item(ncol_NumReparto, i).Value = intNumReparto_
                        dgDettagli.Item(ncol_SerialeLotto, i).Value = strSerLotto_
                        ' Lot dates are converted by DbDateValue before they go into the grid. The
                        ' nullable values themselves are kept for the stock lookup below.
                        dgDettagli.Item(ncol_DataScadLotto, i).Value = DbDateValue(dateScadLotto)
                        dgDettagli.Item(nCol_DataProdLotto, i).Value = DbDateValue(dateProdLotto)
                        dgDettagli.Item(ncol_IDTipologiaArt, i).Value = intIDtipologiaArt_


                        dgDettagli.Item(ncol_IDTaglia, i).Value = intIDTaglia_
                        dgDettagli.Item(ncol_IDColore, i).Value = intIDColore_
                        dgDettagli.Item(ncol_Colore, i).Value = strColore_
                        dgDettagli.Item(ncol_Taglia, i).Value = strTaglia_

                        dgDettagli.Item(ncol_IdFornRif, i).Value = intIDFornRif_
                        dgDettagli.Item(ncol_NomeFornRif, i).Value = strNomeForRif_
                        dgDettagli.Item(ncol_reso, i).Value = bolReso_

                        dgDettagli.Item("TotImponibileRicavo", i).Value = decImponibileRicavo_
                        dgDettagli.Item("colIDBuono", i).Value = intIDBuono_
                        dgDettagli.Item("colCodProduzione", i).Value = intCodProduzione_

                        ' Stock is computed per row from the article, warehouse, typology and
                        ' every variant key read above: size, colour, lot, lot dates and reference
                        ' supplier. The final argument is passed as 0.
                        dgDettagli.Item(ncol_Giacenza, i).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArticolo_, intIDmagazzino_, intIDtipologiaArt_, strTaglia_, strColore_, strSerLotto_, dateScadLotto, dateProdLotto, intIDFornRif_, 0)

                        ' CalcoliInDettagli runs before the display update.
                        ' ScriviDescrizioneDisplay reads the Importo and ImportoIvato cells, which
                        ' this loader never writes directly.
                        CalcoliInDettagli(i)

                        ' Each row is selected and shown on the display as soon as it is added.
                        ' After the loop, the selection and the display text belong to the last
                        ' loaded line.
                        SelezionaRigaInserita(i)

                        ScriviDescrizioneDisplay(i)

                        i = i + 1

                    Loop

                End Using

            End Using

        Catch ex As Exception
            ' The message includes the exception text and the full query, so the failing document
            ' ID is visible.
            MessageBox.Show("Errore in SQLvisDettDocCaricato:" & vbCrLf & ex.Message & vbCrLf & vbCrLf &
                            "SQL:" & vbCrLf & str_SQL_Det,
                            "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Writes row NumRiga to the two display labels. Nothing happens when the grid is empty or the
    ''' description cell is DBNull or Nothing, so the labels keep their previous text. The guard
    ''' does not check that NumRiga is a valid row index.
    ''' </summary>
    Public Sub ScriviDescrizioneDisplay(NumRiga As Integer)

        If dgDettagli.RowCount <> 0 AndAlso Not (IsDBNull(dgDettagli.Item(nCol_Descrizione, NumRiga).Value)) AndAlso
        Not (IsNothing(dgDettagli.Item(nCol_Descrizione, NumRiga).Value)) Then

            Dim strDespos$ = dgDettagli.Item(nCol_Descrizione, NumRiga).Value
            Dim sngQta As Single
            Dim decPrzIvaEXL As Decimal
            Dim decPrzIvaINCL As Decimal
            Dim sngperSconto As Single
            Dim decImporto As Decimal
            Dim decImportoivato As Decimal
            Dim intReparto As Integer

            'gestione quantità
            If dgDettagli.Item(nCol_Quantità, NumRiga).Value.ToString = "," Then
                ' A quantity cell holding only "," or "-" becomes 0 instead of failing the numeric
                ' conversion. Any other value is converted implicitly to Single.
                sngQta = 0
            ElseIf dgDettagli.Item(nCol_Quantità, NumRiga).Value.ToString = "-" Then
                sngQta = 0
            Else
                sngQta = dgDettagli.Item(nCol_Quantità, NumRiga).Value
            End If


            'gestione prezzo ivaesclusa
            If dgDettagli.Item(nCol_PrzIvaEscl, NumRiga).Value.ToString = "," Then
                ' The net unit price gets the same guard: a lone "," or "-" shows as 0.
                decPrzIvaEXL = 0
            ElseIf dgDettagli.Item(nCol_PrzIvaEscl, NumRiga).Value.ToString = "-" Then
                decPrzIvaEXL = 0
            Else
                decPrzIvaEXL = dgDettagli.Item(nCol_PrzIvaEscl, NumRiga).Value
            End If

            'gestione prezzo ivainclusa
            If dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value.ToString = "," Then
                ' The VAT-inclusive unit price gets the same guard against a lone "," or "-".
                decPrzIvaINCL = 0
            ElseIf dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value.ToString = "-" Then
                decPrzIvaINCL = 0
            Else
                decPrzIvaINCL = dgDettagli.Item(ncol_PrzIvaIncl, NumRiga).Value
            End If


            ' Only the first discount is shown on the display. Sconto2 to Sconto5 never appear
            ' there, even when set.
            sngperSconto = dgDettagli.Item(nCol_Sconto1, NumRiga).Value

            ' Both line amounts are read here without the "," or "-" guard, so a non-numeric cell
            ' makes the conversion throw.
            decImporto = dgDettagli.Item(nCol_Importo, NumRiga).Value
            decImportoivato = dgDettagli.Item(ncol_ImportoIvato, NumRiga).Value



            ' The department number is shown after "Rep.". A row loaded with a NULL NumReparto
            ' shows 0.
            intReparto = dgDettagli.Item(ncol_NumReparto, NumRiga).Value

            Dim strImp = String.Format("{0:C}", decPrzIvaEXL)
            Dim strImpIncl = String.Format("{0:C}", decPrzIvaINCL)

            ' The description is cut to 29 characters so it fits the display line. For example, a
            ' 35-character description keeps characters 0 to 28.
            If Convert.ToInt32(strDespos.Length) > 29 Then
                strDespos = strDespos.Substring(0, 29)
            End If
            ' The net/gross choice sets both the price on the second line and the amount in
            ' txtDisplay. For example, with the box checked, quantity 2, inclusive price 12.2,
            ' discount 10, department 3 and SQL_intNumDecTotDoc 2, the second line reads "2 x
            ' 12,20 Sc. 10% Rep.3" (decimal separator per the current culture).
            If opzInsPrzIvato.Checked = True Then

                ' With a zero first discount the "Sc. …%" part is left out completely, not shown
                ' as "Sc. 0%".
                If sngperSconto = 0 Then
                    txtDisplayDescr.Text = strDespos & vbCrLf &
                sngQta & " x " & FormatNumber(decPrzIvaINCL, SQL_intNumDecTotDoc) &
                " Rep." & intReparto
                Else
                    txtDisplayDescr.Text = strDespos & vbCrLf &
                sngQta & " x " & FormatNumber(decPrzIvaINCL, SQL_intNumDecTotDoc) &
                " Sc. " & sngperSconto & "% Rep." & intReparto
                End If


                ' The VAT-inclusive line amount is shown as currency in the current culture's
                ' format.
                txtDisplay.Text = String.Format("{0:C}", decImportoivato)


            Else


                ' This is the net path. The layout matches the VAT-inclusive branch, but the price
                ' comes from the VAT-excluded column.
                If sngperSconto = 0 Then
                    txtDisplayDescr.Text = strDespos & vbCrLf &
                sngQta & " x " & FormatNumber(decPrzIvaEXL, SQL_intNumDecTotDoc) &
                " Rep." & intReparto
                Else
                    txtDisplayDescr.Text = strDespos & vbCrLf &
                sngQta & " x " & FormatNumber(decPrzIvaEXL, SQL_intNumDecTotDoc) &
                " Sc. " & sngperSconto & "% Rep." & intReparto
                End If


                ' The net line amount from the Importo cell is shown as currency.
                txtDisplay.Text = String.Format("{0:C}", decImporto)

            End If

        End If
    End Sub

End Class
