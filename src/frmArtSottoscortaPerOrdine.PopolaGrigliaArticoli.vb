Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from collectionArtInSottoscorta, adding one row per item. Unless the
    ''' supplier-order option is checked, it copies same-named cells from the parent row and then
    ''' looks up stock. Otherwise it reads the article, warehouse, size, colour and supplier keys
    ''' and lets InserisciArticoloInRiga build the line. Column order and totals are refreshed once
    ''' after the loop.
    ''' </summary>
    Public Sub PopolaDatagridArticoliDaOrdinare()
        Dim numerorigaDg As Integer = 0
        Dim IDarticolo As Integer = 0
        Dim IdFornitore As Integer = 0
        Dim IDmagazzino As Integer = 0
        Dim IDTipologiaArtSele As Integer = 0
        Dim IDtagliaSele As Integer = 0
        Dim IDcoloreSele As Integer = 0
        Dim NomeTaglia As String = ""
        Dim NomeColore As String = ""
        Dim serialeLottoSele As String = ""
        Dim nomeFornitoreSel As String = ""
        Dim DataScadLotto As Date? = Nothing
        Dim DataProdLotto As Date? = Nothing
        Dim Qtsingolo As Decimal = 0
        ' The wait cursor and the Attendere window are shown before the Try, and the Finally block
        ' undoes both even when a row fails.
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        Try
            ' Clearing first makes repeated calls rebuild the grid from scratch instead of
            ' appending duplicates.
            dgDettagli.Rows.Clear()
            For Each cl As Object In collectionArtInSottoscorta
                ' RowCount is read before Add, so it indexes the row about to be added, as long as
                ' the grid has no new-row placeholder at the end. For example, with 2 rows already
                ' present numerorigaDg is 2, and Add creates row index 2.
                numerorigaDg = dgDettagli.RowCount
                dgDettagli.Rows.Add()

                ' The option is tested per item, but it cannot change inside the loop, so every
                ' row takes the same branch and the column settings are simply reapplied.
                If Me.opzOrdineFornitore.Checked = False Then
                    intTipoDocumento = TipoDoc.Ordine_A_CLIENTE
                    ' These two columns are hidden on this path and not touched on the order path,
                    ' so they keep whatever visibility the designer gave them.
                    col_quantitàMinima.Visible = False
                    col_quantitàOrdinata.Visible = False
                    Me.Quantità.HeaderText = "Qtà"

                    If FormPadre = "Form_Documenti" Then
                        ' Walks the parent's columns and copies only those whose Name also exists
                        ' here, taking the value from the parent row CInt(cl). Parent-only columns
                        ' are ignored, and local-only columns stay empty.
                        For px As Integer = 0 To CType(Me.Owner, Form_Documenti).dgDettagli.ColumnCount - 1
                            Dim nomeCol As String = CType(Me.Owner, Form_Documenti).dgDettagli.Columns(px).Name
                            If dgDettagli.Columns.Contains(nomeCol) Then
                                dgDettagli(nomeCol, numerorigaDg).Value = CType(Me.Owner, Form_Documenti).dgDettagli(nomeCol, CInt(cl)).Value
                                ' Overwrites the copied position with cl, the parent row index, so
                                ' each line records which parent row it came from.
                                If nomeCol = "Col_nPos" Then
                                    dgDettagli("Col_nPos", numerorigaDg).Value = cl
                                End If
                                If nomeCol = "Col_SelezionaInDg" Then
                                    dgDettagli("Col_SelezionaInDg", numerorigaDg).Value = True
                                End If
                                ' Stock unloading is forced off on the copy whatever the parent
                                ' row held.
                                If nomeCol = "ScaricaMagazzino" Then
                                    dgDettagli("ScaricaMagazzino", numerorigaDg).Value = False
                                End If
                            End If
                        Next
                    ElseIf FormPadre = "VBTouch_Screen" Then
                        For px As Integer = 0 To CType(Me.Owner, VBTouch_Screen).dgDettagli.ColumnCount - 1
                            Dim nomeCol As String = CType(Me.Owner, VBTouch_Screen).dgDettagli.Columns(px).Name
                            If dgDettagli.Columns.Contains(nomeCol) Then
                                dgDettagli(nomeCol, numerorigaDg).Value = CType(Me.Owner, VBTouch_Screen).dgDettagli(nomeCol, CInt(cl)).Value
                                If nomeCol = "Col_nPos" Then
                                    dgDettagli("Col_nPos", numerorigaDg).Value = cl
                                End If
                                If nomeCol = "Col_SelezionaInDg" Then
                                    dgDettagli("Col_SelezionaInDg", numerorigaDg).Value = True
                                End If
                                If nomeCol = "ScaricaMagazzino" Then
                                    dgDettagli("ScaricaMagazzino", numerorigaDg).Value = False
                                End If
                            End If
                        Next
                    End If

                    ' Set again outside the copy loop so the row is selected even when the parent
                    ' grid lacks this column or FormPadre matched neither form.
                    dgDettagli("Col_SelezionaInDg", numerorigaDg).Value = True
                    ' Convert.ToInt32 turns Nothing into 0, but a DBNull cell throws. That stops
                    ' the whole loop, leaves the rows added so far, and skips the column reorder
                    ' and the totals.
                    IDarticolo = Convert.ToInt32(dgDettagli("IDarticolo", numerorigaDg).Value)
                    IDmagazzino = Convert.ToInt32(dgDettagli("colIDMagazzino", numerorigaDg).Value)
                    IDTipologiaArtSele = Convert.ToInt32(dgDettagli("IDTipologiaArt", numerorigaDg).Value)
                    NomeColore = Mod_SqlDataHelper.SafeText(dgDettagli("Colore", numerorigaDg).Value)
                    NomeTaglia = Mod_SqlDataHelper.SafeText(dgDettagli("Taglia", numerorigaDg).Value)
                    serialeLottoSele = Mod_SqlDataHelper.SafeText(dgDettagli("SerialeLotto", numerorigaDg).Value)
                    DataScadLotto = Mod_SqlDataHelper.ToNullableDate(dgDettagli("DataScadLotto", numerorigaDg).Value)
                    DataProdLotto = Mod_SqlDataHelper.ToNullableDate(dgDettagli("DataProdLotto", numerorigaDg).Value)
                    ' A missing or DBNull supplier becomes 0 instead of throwing.
                    IdFornitore = If(dgDettagli("IdFornRiferimento", numerorigaDg).Value Is Nothing OrElse dgDettagli("IdFornRiferimento", numerorigaDg).Value Is DBNull.Value, 0, Convert.ToInt32(dgDettagli("IdFornRiferimento", numerorigaDg).Value))

                    ' Stock is queried with every attribute that identifies this row (article,
                    ' warehouse, type, size, colour, lot serial and dates, supplier), and the
                    ' result is written into the row's stock cell.
                    dgDettagli("Giacenza", numerorigaDg).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(IDarticolo, IDmagazzino, IDTipologiaArtSele, NomeTaglia, NomeColore, serialeLottoSele, DataScadLotto, DataProdLotto, IdFornitore, 0)

                Else
                    ' Order path: the quantity column becomes visible, is retitled and is moved to
                    ' display position 5.
                    intTipoDocumento = TipoDoc.Ordine_A_FORNITORE
                    Me.Quantità.Visible = True
                    Me.Quantità.HeaderText = "Qtà da Ordinare"
                    bitAvviSpostamentoColonne = False
                    Me.Quantità.DisplayIndex = 5
                    bitAvviSpostamentoColonne = True

                    If FormPadre = "Form_Documenti" Then
                        With CType(Owner, Form_Documenti).dgDettagli
                            ' Reads the parent row at index CInt(cl) cell by cell instead of
                            ' copying every column. The parent's quantity becomes the quantity of
                            ' the new line.
                            IDarticolo = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDarticolo").Value)
                            IDmagazzino = Convert.ToInt32(.Rows(CInt(cl)).Cells("colIDMagazzino").Value)
                            Qtsingolo = Convert.ToDecimal(.Rows(CInt(cl)).Cells("Quantità").Value)
                            IDtagliaSele = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDTaglia").Value)
                            NomeTaglia = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("Taglia").Value)
                            IDcoloreSele = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDColore").Value)
                            NomeColore = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("Colore").Value)
                            DataProdLotto = Mod_SqlDataHelper.ToNullableDate(.Rows(CInt(cl)).Cells("DataProdLotto").Value)
                            IdFornitore = If(.Rows(CInt(cl)).Cells("IdFornRiferimento").Value Is Nothing OrElse .Rows(CInt(cl)).Cells("IdFornRiferimento").Value Is DBNull.Value, 0, Convert.ToInt32(.Rows(CInt(cl)).Cells("IdFornRiferimento").Value))
                            nomeFornitoreSel = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("NomeFornitoreRif").Value)
                        End With
                    ElseIf FormPadre = "VBTouch_Screen" Then
                        With CType(Owner, VBTouch_Screen).dgDettagli
                            IDarticolo = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDarticolo").Value)
                            IDmagazzino = Convert.ToInt32(.Rows(CInt(cl)).Cells("colIDMagazzino").Value)
                            Qtsingolo = Convert.ToDecimal(.Rows(CInt(cl)).Cells("Quantità").Value)
                            IDtagliaSele = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDTaglia").Value)
                            NomeTaglia = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("Taglia").Value)
                            IDcoloreSele = Convert.ToInt32(.Rows(CInt(cl)).Cells("IDColore").Value)
                            NomeColore = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("Colore").Value)
                            DataProdLotto = Mod_SqlDataHelper.ToNullableDate(.Rows(CInt(cl)).Cells("DataProdLotto").Value)
                            IdFornitore = If(.Rows(CInt(cl)).Cells("IdFornRiferimento").Value Is Nothing OrElse .Rows(CInt(cl)).Cells("IdFornRiferimento").Value Is DBNull.Value, 0, Convert.ToInt32(.Rows(CInt(cl)).Cells("IdFornRiferimento").Value))
                            nomeFornitoreSel = Mod_SqlDataHelper.SafeText(.Rows(CInt(cl)).Cells("NomeFornitoreRif").Value)
                        End With
                    ElseIf FormPadre = "Form_SituazioniScorte" Then
                        ' Here the item itself is the article ID. The warehouse is resolved from
                        ' the trimmed text of the owner's warehouse combo, and size, colour, lot
                        ' date and supplier are all blank or zero.
                        IDarticolo = Convert.ToInt32(cl)
                        IDmagazzino = SQL_RicavaIDMagazzino(Trim(CType(Owner, Form_SituazioniScorte).cmbMagazzino.Text))
                        IDtagliaSele = 0
                        NomeTaglia = ""
                        IDcoloreSele = 0
                        NomeColore = ""
                        DataProdLotto = Nothing
                        IdFornitore = 0
                        nomeFornitoreSel = ""
                    End If

                    ' Fills the row just added at numerorigaDg from the values gathered above,
                    ' passing cl along with it.
                    InserisciArticoloInRiga(Qtsingolo, IDmagazzino, IDarticolo, "", Nothing, IDtagliaSele, IDcoloreSele, NomeColore, NomeTaglia, IdFornitore, nomeFornitoreSel, DataProdLotto, numerorigaDg, cl)
                End If

                numerorigaDg += 1
            Next cl
            ' Column order and totals are refreshed once after all rows exist rather than once per
            ' row.
            AggiornaPosizioneColonne("dgDettagli")
            CalcoloTotali()
        Catch ex As Exception
            ' The grid keeps the rows added before the failure; only the message tells the user
            ' the fill stopped early.
            MessageBox.Show("Errore in PopolaDatagridArticoliDaOrdinare:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            ' Guards the Close in case the Attendere reference is Nothing by the time the Finally
            ' block runs.
            If Attendere IsNot Nothing Then
                Attendere.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes one row after an edit. Blank quantity and discount cells are reset to 0 and
    ''' written back. Net, tax and gross totals come from either the VAT-excluded or the
    ''' VAT-included price. Then it computes the remaining quantity, the discounted unit prices and,
    ''' for rows with an account type, the margin, and finally refreshes the totals. Any exception
    ''' is reported in a message box, and a bad cell leaves the row partly updated.
    ''' </summary>
    Public Sub CalcoliInDettagli(ByVal numRiga As Integer)
        Try
            Dim cellaCor As DataGridViewCell = dgDettagli.CurrentCell
            Dim IDarticolo As Integer = CInt(dgDettagli("IDarticolo", numRiga).Value)
            Dim IDCodIva As Integer = Convert.ToInt32(dgDettagli("IDCodIva", numRiga).Value)
            Dim PrzUnitaioIva As Decimal
            Dim ImportoRiga As Decimal
            Dim ImpostaRiga As Decimal
            Dim totaleRiga As Decimal
            Dim Qtsingolo As Decimal
            Dim numSconto1 As Decimal
            Dim numSconto2 As Decimal
            Dim numSconto3 As Decimal
            Dim numSconto4 As Decimal
            Dim numSconto5 As Decimal

            'Quantità
            If VerificaLunghezzaNulla.Len2(dgDettagli("Quantità", numRiga).Value) Then

                ' A lone "," or "-" (what a user types first when starting a decimal or a negative
                ' number) counts as 0, and the cell text is left untouched.
                If dgDettagli("Quantità", numRiga).Value.ToString = "," Then
                    Qtsingolo = 0
                ElseIf dgDettagli("Quantità", numRiga).Value.ToString = "-" Then
                    Qtsingolo = 0
                Else
                    ' Converted implicitly using the current culture. Text that is not a number
                    ' throws, and the catch ends the recalculation with a message.
                    Qtsingolo = (dgDettagli("Quantità", numRiga).Value)
                End If

            Else
                Qtsingolo = 0
                dgDettagli("Quantità", numRiga).Value = Qtsingolo
            End If

            'Sconto1 
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto1", numRiga).Value) Then

                If dgDettagli("Sconto1", numRiga).Value.ToString = "," Then
                    numSconto1 = 0
                ElseIf dgDettagli("Sconto1", numRiga).Value.ToString = "-" Then
                    numSconto1 = 0
                Else
                    numSconto1 = (dgDettagli("Sconto1", numRiga).Value)
                End If
            Else
                numSconto1 = 0
                dgDettagli("Sconto1", numRiga).Value = numSconto1
            End If

            'Sconto2 
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto2", numRiga).Value) Then
                If dgDettagli("Sconto2", numRiga).Value.ToString = "," Then
                    numSconto2 = 0
                ElseIf dgDettagli("Sconto2", numRiga).Value.ToString = "-" Then
                    numSconto2 = 0
                Else
                    numSconto2 = CType(dgDettagli("Sconto2", numRiga).Value, Decimal)

                End If
            Else
                numSconto2 = 0
                dgDettagli("Sconto2", numRiga).Value = numSconto2
            End If

            'Sconto3 
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto3", numRiga).Value) Then

                If dgDettagli("Sconto3", numRiga).Value.ToString = "," Then
                    numSconto3 = 0
                ElseIf dgDettagli("Sconto3", numRiga).Value.ToString = "-" Then
                    numSconto3 = 0
                Else
                    numSconto3 = CType(dgDettagli("Sconto3", numRiga).Value, Decimal)
                End If
            Else
                numSconto3 = 0
                dgDettagli("Sconto3", numRiga).Value = numSconto3
            End If

            'Sconto4 
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto4", numRiga).Value) Then

                If dgDettagli("Sconto4", numRiga).Value.ToString = "," Then
                    numSconto4 = 0
                ElseIf dgDettagli("Sconto4", numRiga).Value.ToString = "-" Then
                    numSconto4 = 0
                Else
                    numSconto4 = CType(dgDettagli("Sconto4", numRiga).Value, Decimal)
                End If
            Else
                numSconto4 = 0
                dgDettagli("Sconto4", numRiga).Value = numSconto4
            End If

            'Sconto5 
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto5", numRiga).Value) Then

                If dgDettagli("Sconto5", numRiga).Value.ToString = "," Then
                    numSconto5 = 0
                ElseIf dgDettagli("Sconto5", numRiga).Value.ToString = "-" Then
                    numSconto5 = 0
                Else
                    numSconto5 = CType(dgDettagli("Sconto5", numRiga).Value, Decimal)
                End If
            Else
                numSconto5 = 0
                dgDettagli("Sconto5", numRiga).Value = numSconto5
            End If

            ' Despite its name, this holds the VAT-excluded unit price, which the non-VAT-entry
            ' path uses.
            PrzUnitaioIva = (dgDettagli("PrzIvaEscl", numRiga).Value)
            Dim inserimprezzzIvato As Boolean

            ' The price-entry mode comes from the owner's option. With any other FormPadre it
            ' stays False, and the VAT-excluded path is used.
            If FormPadre = "Form_Documenti" Then
                inserimprezzzIvato = CType(Owner, Form_Documenti).opzInsPrzIvato.Checked
            ElseIf FormPadre = "VBTouch_Screen" Then
                inserimprezzzIvato = CType(Owner, VBTouch_Screen).opzInsPrzIvato.Checked
            End If

            ' Net entry: net price times quantity less the five discounts gives the taxable
            ' amount, tax comes from the VAT code, and gross is their sum.
            If inserimprezzzIvato = False Then

                ' The four-decimal unit price is refreshed only on this path.
                dgDettagli("PrzUnit4dec", numRiga).Value = PrzUnitaioIva
                ImportoRiga = CalcImportXQtaESconti(PrzUnitaioIva, Qtsingolo, numSconto1, numSconto2, numSconto3, numSconto4, numSconto5)
                ImpostaRiga = CalcImpostaRiga(IDCodIva, ImportoRiga)
                totaleRiga = CalcImportoTotaleRiga(ImportoRiga, ImpostaRiga)

                dgDettagli("TotaleImponibile", numRiga).Value = ImportoRiga
                dgDettagli("TotaleImposta", numRiga).Value = ImpostaRiga
                dgDettagli("Importo", numRiga).Value = ImportoRiga
                dgDettagli("ImportoIvato", numRiga).Value = totaleRiga
            Else
                ' Gross entry: the discounted gross amount comes first, the net is extracted from
                ' it, and the tax is the difference. For example, if scorporoIVA returns 100 from
                ' 122, the tax is 22, so net plus tax always equals the gross exactly.
                Dim przunitarioIvato As Decimal = dgDettagli("PrzIvaIncl", numRiga).Value
                totaleRiga = CalcImportXQtaESconti(przunitarioIvato, Qtsingolo, numSconto1, numSconto2, numSconto3, numSconto4, numSconto5)
                ImportoRiga = scorporoIVA(totaleRiga, IDCodIva)
                ImpostaRiga = totaleRiga - ImportoRiga

                dgDettagli("TotaleImponibile", numRiga).Value = ImportoRiga
                dgDettagli("TotaleImposta", numRiga).Value = ImpostaRiga
                dgDettagli("Importo", numRiga).Value = ImportoRiga
                dgDettagli("ImportoIvato", numRiga).Value = totaleRiga

            End If

            ' Remaining quantity is ordered minus already delivered, worked in Single. For
            ' example, 10 ordered and 3 delivered gives 7 to deliver.
            If intTipoDocumento = TipoDoc.Ordine_A_FORNITORE Or intTipoDocumento = TipoDoc.Ordine_A_CLIENTE Then
                Dim QtGiaprelevataMachineSele As Single = dgDettagli("QtaConsegnata", numRiga).Value
                Dim qtaResiduaSele As Single
                qtaResiduaSele = CSng(Qtsingolo) - QtGiaprelevataMachineSele
                dgDettagli("QtaDaConsegnare", numRiga).Value = qtaResiduaSele
            End If

            'Ricava ricavo effettivo
            Dim Moltiplicatore As Decimal = 1
            Dim prezzoUnitarioEscl As Decimal
            Dim prezzoUnitarioIvato As Decimal
            Dim scontoUnit1 As Decimal
            Dim scontoUnit2 As Decimal
            Dim scontounit3 As Decimal
            Dim scontounit4 As Decimal
            Dim scontoUnit5 As Decimal
            Dim ImportoUnit As Decimal
            Dim ivaRiga As Decimal
            Dim imponibileRiga5 As Decimal
            Dim idCodIvaPredefinito As Decimal
            Dim prezzoAcquistoNDec As Decimal

            prezzoUnitarioEscl = CDec(dgDettagli("PrzIvaEscl", numRiga).Value)
            prezzoUnitarioIvato = CDec(dgDettagli("PrzIvaIncl", numRiga).Value)

            'calcolol sconto sul prezzo
            scontoUnit1 = CDec(dgDettagli("Sconto1", numRiga).Value)
            scontoUnit2 = CDec(dgDettagli("Sconto2", numRiga).Value)
            scontounit3 = CDec(dgDettagli("Sconto3", numRiga).Value)
            scontounit4 = CDec(dgDettagli("Sconto4", numRiga).Value)
            scontoUnit5 = CDec(dgDettagli("Sconto5", numRiga).Value)
            ' The VAT code is held as a Decimal and turned back into an Integer for the tax call.
            idCodIvaPredefinito = CDec(dgDettagli("IDCodIva", numRiga).Value)

            ImportoUnit = CalcImportXQtaESconti(prezzoUnitarioEscl, Moltiplicatore, scontoUnit1, scontoUnit2, scontounit3, scontounit4, scontoUnit5)

            'calcola Iva Corrispondente
            ivaRiga = CalcImpostaRiga(CInt(idCodIvaPredefinito), ImportoUnit)

            ' Despite its name, this holds the discounted unit price plus its VAT, which is the
            ' gross unit price shown next to the net one.
            imponibileRiga5 = CalcImportoTotaleRiga(ImportoUnit, ivaRiga)

            dgDettagli("PrzUnitScontato", numRiga).Value = ImportoUnit
            dgDettagli("PrzUnitScontatoIvato", numRiga).Value = imponibileRiga5

            Dim TipoConto As Integer

            ' A DBNull account type counts as 0. A Nothing value also ends up 0 through CInt.
            If IsDBNull(dgDettagli("IDTipoConto", numRiga).Value) = False Then
                TipoConto = CInt(dgDettagli("IDTipoConto", numRiga).Value)
            Else
                TipoConto = 0
            End If

            ' The margin is computed only when the row has an account type; otherwise the margin
            ' cell keeps its previous value.
            If TipoConto <> 0 Then
                If IsDBNull(dgDettagli("prezzoAcquisto", numRiga).Value) = False Then
                    prezzoAcquistoNDec = CDec(dgDettagli("prezzoAcquisto", numRiga).Value)
                Else
                    prezzoAcquistoNDec = CDec(0)
                End If

                ' Margin is the discounted net amount for the quantity minus purchase price times
                ' quantity. For example, 5 units at a discounted 8 each give 40, and a purchase
                ' price of 6 gives 30, so the margin is 10. It always uses the VAT-excluded price,
                ' whatever the entry mode.
                Dim testprz As Decimal = prezzoAcquistoNDec * Qtsingolo
                Dim testA As Decimal = CalcImportXQtaESconti(prezzoUnitarioEscl, Qtsingolo, scontoUnit1, scontoUnit2, scontounit3, scontounit4, scontoUnit5) - testprz
                dgDettagli("TotImponibileRicavo", numRiga).Value = testA
            End If

            ' Totals are refreshed after every single-row recalculation so the summary always
            ' matches the last edit.
            CalcoloTotali()
        Catch ex As Exception
            MessageBox.Show("Errore in CalcoliInDettagli:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
