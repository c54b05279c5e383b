Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'ID tipo documento: 11 DDT Fornitore, 16 DDT cliente per lavoro (vedi Form_DDTFornitori.3)
    Private Enum TDocumento As Integer
        DDT_ACQUISTO = 11
        DDT_VENDITA = 16
    End Enum

    Private Sub lblRegNuovo_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRegNuovo.LinkClicked
        Try
            ' Reset before the quick registration opens. A value that is still zero afterwards
            ' means no new counterpart came back; a nonzero value is taken as its ID.
            intElementoSel = 0

            If intTipoDocumento = TDocumento.DDT_VENDITA Then               ' DDT cliente
                ApriRegRapidaNOminativo(Me, intTipoDocumento, 1, True, 0)
            Else
                ApriRegRapidaNOminativo(Me, intTipoDocumento, 2, True, 0)       ' DDT fornitore
            End If

            ' Keeps the name typed so far, trimmed, so it can be put back when nothing was
            ' registered.
            Dim strTemp As String = Trim(txtNomInModifica.Text)

            If intElementoSel = 0 Or intElementoSel = 0 Then
                ' When only blanks were typed the box is set to Nothing; otherwise it gets the
                ' trimmed name.
                If Len2(strTemp) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = strTemp
                End If

            Else
                ' A counterpart came back. Its ID becomes the document's counterpart and is shown
                ' in txtIDFornitore, then its data and its default payments are loaded, in that
                ' order.
                intIDFornitore = intElementoSel
                txtIDFornitore.Text = CStr(intIDFornitore)
                FiltraDatiFornitore(intElementoSel)
                InserisciPagamentiPredefinitiAutom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Lets through only digits, a single decimal comma, backspace (8) and code 24. txtTotIVA and
    ''' txtTotIvato repeat the same filter, so a change here should be made there as well.
    ''' </summary>
    Private Sub txtTotImponibile_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotImponibile.KeyPress
        Dim tasto As Int16
        tasto = Asc(e.KeyChar)                 ' Switch in ascii

        ' Codes below 48 ('0') are rejected unless they are 24, 8, '.' or ','. Codes above 57
        ' ('9') are rejected too. Example: 'a' (97) becomes 0, while '5' (53) passes unchanged.
        If tasto < 48 And Not tasto = 24 And Not tasto = 8 Then
            If Not e.KeyChar = "." And Not e.KeyChar = "," Then
                tasto = 0
            End If
        ElseIf tasto > 57 Then
            tasto = 0
        End If

        ' A dot, including the keypad one, becomes a comma (44), so both keys enter the same
        ' decimal separator.
        If e.KeyChar = "." Then                 ' considera anche il tastierino numerico
            tasto = 44
        End If

        ' A separator can't be the first character: on an empty box a comma or dot is turned into
        ' 0.
        If txtTotImponibile.TextLength = 0 And tasto = 44 Then
            tasto = 0
        End If

        ' se nella casella e' gia' presente la virgola, la toglie.
        If tasto = 44 And txtTotImponibile.Text.IndexOf(",") > 0 Then
            ' Since a leading comma is blocked above, an existing comma sits at index 1 or later,
            ' which this test catches. Example: with "12,5" already typed, IndexOf gives 2 and the
            ' new comma is dropped.
            tasto = 0
        End If

        ' Rejected keys leave with code 0 in place of their original character.
        e.KeyChar = Chr(tasto)      ' ridichiara il codice ascii convertito nella variabile
    End Sub

    ''' <summary>
    ''' Same filter as txtTotImponibile_KeyPress, applied to the VAT total box.
    ''' </summary>
    Private Sub txtTotIVA_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIVA.KeyPress
        Dim tasto As Int16
        tasto = Asc(e.KeyChar)                 ' Switch in ascii

        If tasto < 48 And Not tasto = 24 And Not tasto = 8 Then
            If Not e.KeyChar = "." And Not e.KeyChar = "," Then
                tasto = 0
            End If
        ElseIf tasto > 57 Then
            tasto = 0
        End If

        If e.KeyChar = "." Then                 ' considera anche il tastierino numerico
            tasto = 44
        End If

        If txtTotIVA.TextLength = 0 And tasto = 44 Then
            tasto = 0
        End If

        ' se nella casella e' gia' presente la virgola, la toglie.
        If tasto = 44 And txtTotIVA.Text.IndexOf(",") > 0 Then
            tasto = 0
        End If

        e.KeyChar = Chr(tasto)      ' ridichiara il codice ascii convertito nella variabile
    End Sub

    ''' <summary>
    ''' Same filter once more, for the VAT-inclusive total box.
    ''' </summary>
    Private Sub txtTotIvato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIvato.KeyPress
        Dim tasto As Int16
        tasto = Asc(e.KeyChar)                 ' Switch in ascii

        If tasto < 48 And Not tasto = 24 And Not tasto = 8 Then
            If Not e.KeyChar = "." And Not e.KeyChar = "," Then
                tasto = 0
            End If
        ElseIf tasto > 57 Then
            tasto = 0
        End If

        If e.KeyChar = "." Then                 ' considera anche il tastierino numerico
            tasto = 44
        End If


        If txtTotIvato.TextLength = 0 And tasto = 44 Then
            tasto = 0
        End If

        ' se nella casella e' gia' presente la virgola, la toglie.
        If tasto = 44 And txtTotIvato.Text.IndexOf(",") > 0 Then
            tasto = 0
        End If

        e.KeyChar = Chr(tasto)      ' ridichiara il codice ascii convertito nella variabile
    End Sub

    ''' <summary>
    ''' Only rows whose article type is 2 need a valid lot expiry date; rows of every other type
    ''' return True without a check. The date test itself is VerificaInserimentoData on the raw cell
    ''' value.
    ''' </summary>
    Public Function verificaInsDataScadenzaLottoSuRiga(numRiga As Integer) As Boolean
        ' ---------------------------------------------------------------------------------------------------
        ' Verifica errore nell'inserimento della data scadenza lotto sulla riga del dg.
        ' ---------------------------------------------------------------------------------------------------

        If Not IsDBNull(dgDettagli(nCol_IDTipologiaArt, numRiga).Value) AndAlso dgDettagli(nCol_IDTipologiaArt, numRiga).Value = 2 Then
            If Not VerificaInserimentoData(dgDettagli(ncol_DataScadLotto, numRiga).Value) Then
                ' On a bad date the user gets a message. The lot serial and expiry columns are
                ' then made visible before the faulty cell is selected, so the selection lands on
                ' a cell that can be seen. The method returns False.
                MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")

                dgDettagli.Columns("SerialeLotto").Visible = True
                dgDettagli.Columns("DataScadLotto").Visible = True
                dgDettagli(ncol_DataScadLotto, numRiga).Selected = True
                Return False
            Else
                Return True
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Walks every row and applies the same rules as FormattaCellaLottiEScadenze. Type 2 opens the
    ''' serial, expiry and production date cells; type 3 opens only the serial; any other type greys
    ''' and locks all three. Both methods repeat these rules and must be kept in step.
    ''' </summary>
    Public Sub FormattaDGCelleLottiEScadenze()
        ' ---------------------------------------------------------------------------------------------------
        ' Formatta le colonne LOTTO e DATA SCADENZA LOTTO. 
        ' Per gestire meglio le stesse per tutte le righe dell'articolo inserito.
        '
        ' dalla versione 3.0.2 aggiunta anche data produzione lotto
        ' ---------------------------------------------------------------------------------------------------
        Dim intIDTipologia As Integer

        Dim numRiga As Integer = 0
        ' The loop runs until the index reaches RowCount, so an empty grid gives zero iterations.
        Do While numRiga <> dgDettagli.RowCount
            ' An empty type cell (Nothing) converts to 0 and so falls into the fully locked
            ' branch.
            intIDTipologia = dgDettagli(nCol_IDTipologiaArt, numRiga).Value

            If intIDTipologia = 2 Then                    ' solo per articoli con scorta-lotti
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = False
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.White
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = False

            ElseIf intIDTipologia = 3 Then                ' solo per articoli con solo codice-a-barre
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True

            Else                                             ' per tutte le altre tipologie art. ('' base, solo riferim., ecc)
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True
            End If

            numRiga += 1
        Loop
    End Sub

    ''' <summary>
    ''' Single-row version of the lot formatting. It takes the article type as a parameter instead
    ''' of reading it from the grid, so one row can be formatted without scanning the rest.
    ''' </summary>
    Public Sub FormattaCellaLottiEScadenze(numRiga As Integer,
                                           intIDTipologiaArt As Integer)
        ' ---------------------------------------------------------------------------------------------------
        ' Formatta le colonne LOTTO e DATA SCADENZA LOTTO. 
        '
        ' dalla versione 3.0.2 aggiunta anche data produzione lotto
        ' ---------------------------------------------------------------------------------------------------

        If intIDTipologiaArt = 2 Then                    ' solo per articoli con scorta-lotti
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = False
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = False

        ElseIf intIDTipologiaArt = 3 Then                ' solo per articoli con solo codice-a-barre
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True

        Else
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Greys and locks the four computed amount columns on every row. CalcoliInDettagli writes
    ''' these values, so anything typed there would be overwritten at the next recalculation.
    ''' </summary>
    Public Sub FormattaDGCelleImporto()
        ' ---------------------------------------------------------------------------------------------------
        ' Formatta le colonne "Importo", "Importo ivato", "Tot imponibile" e "Tot imposta".
        ' Per gestire meglio le stesse per tutte le righe dell'articolo inserito.
        ' ---------------------------------------------------------------------------------------------------

        Dim numRiga As Integer = 0
        Do While numRiga <> dgDettagli.RowCount

            dgDettagli.Rows(numRiga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(numRiga).Cells(nCol_Importo).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).ReadOnly = True

            dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).ReadOnly = True

            numRiga += 1
        Loop
    End Sub

    ''' <summary>
    ''' Same locking as FormattaDGCelleImporto, for a single row.
    ''' </summary>
    Public Sub FormattaCellaPrezziEImporti(numRiga As Integer)
        ' ---------------------------------------------------------------------------------------------------
        ' Formatta le colonne "Importo", "Importo ivato", "Tot imponibile" e "Tot imposta".
        ' ---------------------------------------------------------------------------------------------------

        dgDettagli.Rows(numRiga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Recomputes one row. It reads the quantity and five discounts, then derives the net amount,
    ''' VAT and gross amount in the mode chosen by opzInsPrzIvato and writes them to the grid. It
    ''' then fills the discounted unit prices and calls CalcoloTotali so the document totals follow.
    ''' An exception stops the row at that point without a message, and cells already written keep
    ''' their new values.
    ''' </summary>
    Public Sub CalcoliInDettagli(numRiga As Integer)
        Try
            Dim dcImportoRiga As Decimal
            Dim dcTotIVARiga As Decimal
            Dim dcImportoIvatoRiga As Decimal
            Dim decPrzUnitario As Decimal


            Dim intIDaliquota As Integer    ' mod 2.1.0
            Dim Intarticolo As Integer  ' mod 2.1.0

            Dim dcQuantità As Decimal
            Dim dcValSc1 As Decimal
            Dim dcValSc2 As Decimal
            Dim dcValSc3 As Decimal
            Dim dcValSc4 As Decimal
            Dim dcValSc5 As Decimal

            ' -------------------------------------------------------------------------------------

            Intarticolo = dgDettagli(nCol_IDarticolo, numRiga).Value        ' mod 2.1.0
            ' The VAT code goes through Convert.ToInt32; a value that can't convert throws and
            ' ends the calculation for this row.
            intIDaliquota = Convert.ToInt32(dgDettagli(nCol_IDCodIva, numRiga).Value)    ' mod 2.1.0

            ' Each numeric cell is read the same way. A lone ',' or '-' is a number still being
            ' typed and counts as 0. An empty cell counts as 0, and 0 is written back into it.
            If Len2(dgDettagli(nCol_Quantità, numRiga).Value) Then
                If dgDettagli(nCol_Quantità, numRiga).Value.ToString = "," Then
                    dcQuantità = 0
                ElseIf dgDettagli(nCol_Quantità, numRiga).Value.ToString = "-" Then
                    dcQuantità = 0
                Else
                    ' Any other content is converted implicitly to Decimal, so text that isn't a
                    ' number throws.
                    dcQuantità = dgDettagli(nCol_Quantità, numRiga).Value
                End If
            Else
                dcQuantità = 0
                dgDettagli(nCol_Quantità, numRiga).Value = dcQuantità
            End If

            ' -----------------------------------------------------------------------
            If Len2(dgDettagli(nCol_Sconto1, numRiga).Value) Then
                If dgDettagli(nCol_Sconto1, numRiga).Value.ToString = "," Then
                    dcValSc1 = 0
                ElseIf dgDettagli(nCol_Sconto1, numRiga).Value.ToString = "-" Then
                    dcValSc1 = 0
                Else
                    dcValSc1 = dgDettagli(nCol_Sconto1, numRiga).Value
                End If
            Else
                dcValSc1 = 0
                dgDettagli(nCol_Sconto1, numRiga).Value = dcValSc1
            End If

            If Len2(dgDettagli(nCol_Sconto2, numRiga).Value) Then
                If dgDettagli(nCol_Sconto2, numRiga).Value.ToString = "," Then
                    dcValSc2 = 0
                ElseIf dgDettagli(nCol_Sconto2, numRiga).Value.ToString = "-" Then
                    dcValSc2 = 0
                Else
                    dcValSc2 = dgDettagli(nCol_Sconto2, numRiga).Value
                End If
            Else
                dcValSc2 = 0
                dgDettagli(nCol_Sconto2, numRiga).Value = dcValSc2
            End If

            If Len2(dgDettagli(nCol_Sconto3, numRiga).Value) Then
                If dgDettagli(nCol_Sconto3, numRiga).Value.ToString = "," Then
                    dcValSc3 = 0
                ElseIf dgDettagli(nCol_Sconto3, numRiga).Value.ToString = "-" Then
                    dcValSc3 = 0
                Else
                    dcValSc3 = dgDettagli(nCol_Sconto3, numRiga).Value
                End If
            Else
                dcValSc3 = 0
                dgDettagli(nCol_Sconto3, numRiga).Value = dcValSc3
            End If

            ' Discounts 4 and 5 are addressed by column name rather than by index, but follow the
            ' same rules as the first three.
            If Len2(dgDettagli("Sconto4", numRiga).Value) Then
                If dgDettagli("Sconto4", numRiga).Value.ToString = "," Then
                    dcValSc4 = 0
                ElseIf dgDettagli("Sconto4", numRiga).Value.ToString = "-" Then
                    dcValSc4 = 0
                Else
                    dcValSc4 = dgDettagli("Sconto4", numRiga).Value
                End If
            Else
                dcValSc4 = 0
                dgDettagli("Sconto4", numRiga).Value = dcValSc4
            End If

            If Len2(dgDettagli("Sconto5", numRiga).Value) Then
                If dgDettagli("Sconto5", numRiga).Value.ToString = "," Then
                    dcValSc5 = 0
                ElseIf dgDettagli("Sconto5", numRiga).Value.ToString = "-" Then
                    dcValSc5 = 0
                Else
                    dcValSc5 = dgDettagli("Sconto5", numRiga).Value
                End If
            Else
                dcValSc5 = 0
                dgDettagli("Sconto5", numRiga).Value = dcValSc5
            End If
            ' -----------------------------------------------------------------------


            decPrzUnitario = dgDettagli(ncol_PrzIvaEscl, numRiga).Value

            If Not opzInsPrzIvato.Checked Then                  ' se in E/V non sono selezionati i prezzi ivati
                ' Keeps the 4-decimal price column equal to the entered VAT-exclusive price.
                dgDettagli(nCol_PrzUnit4dec, numRiga).Value = decPrzUnitario

                ' In VAT-exclusive mode the net amount comes first: the price after the cascading
                ' discounts times the quantity. Tax is taken from the VAT code's rate, and gross
                ' is net plus tax.
                dcImportoRiga = CalcImportXQtaESconti(decPrzUnitario, dcQuantità, dcValSc1, dcValSc2, dcValSc3, dcValSc4, dcValSc5)


                ' ---------------------------------------------------------
                dcTotIVARiga = CalcImpostaRiga(intIDaliquota, dcImportoRiga)
                dcImportoIvatoRiga = CalcImportoTotaleRiga(dcImportoRiga, dcTotIVARiga)
                ' ---------------------------------------------------------

            Else
                Dim decPrzIvato As Decimal
                ' VAT-inclusive mode works backwards. The discounts and quantity apply to the
                ' VAT-inclusive price and give the gross amount first.
                decPrzIvato = dgDettagli(ncol_PrzIvaIncl, numRiga).Value
                dcImportoIvatoRiga = CalcImportXQtaESconti(decPrzIvato, dcQuantità, dcValSc1, dcValSc2, dcValSc3, dcValSc4, dcValSc5)

                dcImportoRiga = scorporoIVA(dcImportoIvatoRiga, intIDaliquota)      ' scorpora l'Iva dall'importo per estrarre l'importo "reale"
                ' Tax is the remainder of gross minus net. So net plus tax always equals the gross
                ' amount, whatever net value scorporoIVA returns.
                dcTotIVARiga = dcImportoIvatoRiga - dcImportoRiga
            End If


            ' imposta gli importi sulla griglia
            dgDettagli(nCol_TotImponibile, numRiga).Value = dcImportoRiga
            dgDettagli(nCol_TotImposta, numRiga).Value = dcTotIVARiga
            ' The net amount goes into both TotImponibile and Importo, so the two match after
            ' every recalculation.
            dgDettagli(nCol_Importo, numRiga).Value = dcImportoRiga
            dgDettagli(ncol_ImportoIvato, numRiga).Value = dcImportoIvatoRiga


            ' -------------------------------------------------------------------------------------------------
            ' Calcola i nuovi prezzi unitari scontati per i fogli stampa mod 2.8.2
            ' -------------------------------------------------------------------------------------------------
            Dim decQta, decSconto1, decSconto2, decSconto3, decSconto4, decSconto5, decTemp, decPrzUnitProm, decPrzUniScontato, decPrzUniScontatoIvato As Decimal
            Dim intTipoIva As Decimal

            ' The quantity is fixed at 1, so CalcImportXQtaESconti returns a single discounted
            ' unit price instead of a line amount.
            decQta = 1
            ' This always starts from the VAT-exclusive price, in either entry mode; the
            ' VAT-inclusive discounted price is then derived by adding tax. Example: price 10,00
            ' with discount 10 and a rate of 22 gives 9,00 and 10,98.
            decTemp = dgDettagli(ncol_PrzIvaEscl, numRiga).Value
            decPrzUnitProm = dgDettagli(ncol_PrzIvaIncl, numRiga).Value

            ' These reuse the discounts read in the block above, so a lone ',' or '-' counts
            ' as 0 here too.
            decSconto1 = dcValSc1
            decSconto2 = dcValSc2
            decSconto3 = dcValSc3
            decSconto4 = dcValSc4
            decSconto5 = dcValSc5

            intTipoIva = dgDettagli("IDCodIva", numRiga).Value

            ' calcola i prezzi unitari scontati.
            decPrzUniScontato = CalcImportXQtaESconti(decTemp, decQta, decSconto1, decSconto2, decSconto3, decSconto4, decSconto5)
            decPrzUniScontatoIvato = CalcImportoTotaleRiga(decPrzUniScontato,
                                                           CalcImpostaRiga(intTipoIva, decPrzUniScontato))


            ' SelezionaIvatoNonIvato shows at most one of these two columns, depending on the
            ' entry mode and the visibility setting.
            dgDettagli("PrzUnitScontato", numRiga).Value = decPrzUniScontato
            dgDettagli("PrzUnitScontatoIvato", numRiga).Value = decPrzUniScontatoIvato
            ' -------------------------------------------------------------------------------------------------

            CalcoloTotali()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Discounts cascade: each percentage applies to the price left by the previous one, not to the
    ''' list price, and the result is then multiplied by qta. Example: price 100 with discounts 10
    ''' and 5 gives 90, then 85,5; with qta 2 the result is 171, not the 170 a flat 15% would give.
    ''' A zero discount leaves the price unchanged. No rounding is applied here.
    ''' </summary>
    Public Function CalcImportXQtaESconti(przUnitario As Decimal,
                                          qta As Decimal,
                                         valSc1 As Decimal,
                                         valsc2 As Decimal,
                                         valsc3 As Decimal,
                                         valsc4 As Decimal,
                                         valsc5 As Decimal) As Decimal

        Dim decRes As Decimal, decRes1 As Decimal, decRes2 As Decimal, decRes3 As Decimal, decRes4 As Decimal
        ' -------------------------------------------------------------------------------------------------------
        ' Calcola l'importo in base agli sconti, formando prima il prezzo unitario, poi moltiplicando il prezzo
        ' unitario scontato per la qta.
        ' -------------------------------------------------------------------------------------------------------

        decRes1 = przUnitario - (przUnitario * valSc1 / 100)
        decRes2 = decRes1 - (decRes1 * valsc2 / 100)
        decRes3 = decRes2 - (decRes2 * valsc3 / 100)
        decRes4 = decRes3 - (decRes3 * valsc4 / 100)
        decRes = decRes4 - (decRes4 * valsc5 / 100)

        Return (qta * decRes)

    End Function

    ''' <summary>
    ''' Tax is net times the rate divided by 100, with the rate read through SQL_RicavaAliqIva for
    ''' the given VAT code. Example: net 171 with a rate of 22 gives 37,62. No rounding is applied
    ''' here.
    ''' </summary>
    Public Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal
        ' -------------------------------------------------------------------------------------------------------
        ' Calcola l'imposta della riga, applicando all'imponibile di riga l'aliquota Iva del codice indicato.
        ' -------------------------------------------------------------------------------------------------------
        Dim valImpostaRiga As Decimal
        Dim decAliquota As Decimal      ' mod 2.1.0


        valImponibileRiga = valImponibileRiga
        decAliquota = SQL_RicavaAliqIva(IntIDCodIva)   ' mod 2.1.0
        valImpostaRiga = (valImponibileRiga * decAliquota) / 100

        Return (valImpostaRiga)

    End Function

    ''' <summary>
    ''' Gross is net plus tax. With the figures above, 171 + 37,62 = 208,62.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(valImponibileRiga As Decimal,
                                          valImpostaRiga As Decimal) As Decimal
        ' -------------------------------------------------------------------------------------------------------
        ' Calcola l'importo totale della riga, sommando l'imponibile e l'imposta di riga.
        ' -------------------------------------------------------------------------------------------------------
        Dim valImportoTotaleRiga As Decimal

        valImportoTotaleRiga = valImponibileRiga + valImpostaRiga

        Return (valImportoTotaleRiga)
    End Function

    ''' <summary>
    ''' The path CalcoliInDettagli takes depends on opzInsPrzIvato.Checked, so after the columns are
    ''' switched every row is recomputed. A failure on one row is caught inside CalcoliInDettagli
    ''' and the loop moves on to the next row. Each row's pass also calls CalcoloTotali.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(sender As System.Object, e As System.EventArgs) Handles opzInsPrzIvato.Click
        SelezionaIvatoNonIvato()

        For i As Integer = 0 To dgDettagli.RowCount - 1
            CalcoliInDettagli(i)
        Next
    End Sub

    ''' <summary>
    ''' Switches the grid and the price box between VAT-inclusive and VAT-exclusive entry. Only one
    ''' price column, one amount column and one discounted-price column are visible at a time, and
    ''' the label and price text box follow. The discounted-price column's visibility comes from a
    ''' setting for purchase DDTs (_MostraColInFattAcq) or for sales DDTs (_MostraColonna). For any
    ''' other document type that column keeps its current visibility.
    ''' </summary>
    Public Sub SelezionaIvatoNonIvato()
        Dim txt As Decimal

        If opzInsPrzIvato.Checked Then
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = True
            dgDettagli.Columns(ncol_PrzIvaEscl).Visible = False

            If intTipoDocumento = TDocumento.DDT_ACQUISTO Then
                If _MostraColInFattAcq("vis_PrzUnitScontato") = True Then
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                End If

            ElseIf intTipoDocumento = TDocumento.DDT_VENDITA Then       ' Mod 2.6.1
                If _MostraColonna("vis_PrzUnitScontato", TDocumento.DDT_VENDITA) = True Then
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                End If
            End If

            ' In VAT-inclusive mode the VAT-exclusive discounted price column is always hidden,
            ' whatever the setting says.
            dgDettagli.Columns("PrzUnitScontato").Visible = False

            dgDettagli.Columns(ncol_ImportoIvato).Visible = True
            dgDettagli.Columns(nCol_Importo).Visible = False
            lblPrezzo.Text = "Prezzo ivato"
            txtPrezzoIvato.Visible = True
            txtPrezzo.Visible = False

            ' formatta il prezzo ivato
            If Len2(txtPrezzoIvato.Text) = 0 Then
                txt = 0
            Else
                ' The text is converted implicitly to Decimal, so non-numeric text raises an
                ' exception to the caller.
                txt = txtPrezzoIvato.Text
            End If
            ' Reformats the value with SQL_intNumDecPrz decimals in the current number format, so
            ' switching mode also normalises the price shown. Example: 3,5 with 2 decimals is
            ' shown as 3,50.
            txtPrezzoIvato.Text = FormatNumber(txt, SQL_intNumDecPrz)

        Else
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = False
            dgDettagli.Columns(ncol_PrzIvaEscl).Visible = True

            If intTipoDocumento = TDocumento.DDT_ACQUISTO Then
                If _MostraColInFattAcq("vis_PrzUnitScontato") = True Then
                    dgDettagli.Columns("PrzUnitScontato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontato").Visible = False
                End If

            ElseIf intTipoDocumento = TDocumento.DDT_VENDITA Then       ' Mod 2.6.1
                If _MostraColonna("vis_PrzUnitScontato", TDocumento.DDT_VENDITA) = True Then
                    dgDettagli.Columns("PrzUnitScontato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontato").Visible = False
                End If
            End If

            ' In VAT-exclusive mode the VAT-inclusive discounted price column is always hidden.
            dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False

            dgDettagli.Columns(ncol_ImportoIvato).Visible = False
            dgDettagli.Columns(nCol_Importo).Visible = True
            lblPrezzo.Text = "Prezzo"
            txtPrezzoIvato.Visible = False
            txtPrezzo.Visible = True

            ' formatta il prezzo 
            If Len2(txtPrezzo.Text) = 0 Then
                txt = 0
            Else
                txt = txtPrezzo.Text
            End If
            ' Same normalisation for the VAT-exclusive price box.
            txtPrezzo.Text = FormatNumber(txt, SQL_intNumDecPrz)

        End If
    End Sub

    Private Sub dgDettagli_CellValidated(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellValidated

    End Sub

    Private Sub dgDettagli_EditModeChanged(sender As System.Object, e As System.EventArgs) Handles dgDettagli.EditModeChanged

    End Sub


    Private Sub dgDettagli_RowHeaderCellChanged(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgDettagli.RowHeaderCellChanged

    End Sub

    Private Sub dgDettagli_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellValueChanged

    End Sub

    ''' <summary>
    ''' Hooks a key filter onto the grid's editing control, chosen by the column being edited.
    ''' Quantity and both price columns get TextBox_KeyPress, the five discounts get
    ''' TextBox_sconti_KeyPress, and the two lot date columns get MaskedtxtBox_KeyPress. e.Control
    ''' is assigned to a TextBox, so these columns must use text box cells.
    ''' </summary>
    Private Sub dgDettagli_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        Dim textbx As TextBox
        Dim colonnacorrente As Integer

        colonnacorrente = dgDettagli.CurrentCell.ColumnIndex

        If TypeOf e.Control Is TextBox Then
            textbx = e.Control
            RemoveHandler textbx.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler textbx.KeyPress, AddressOf TextBox_sconti_KeyPress
            RemoveHandler textbx.KeyPress, AddressOf MaskedtxtBox_KeyPress
        End If

        If colonnacorrente = nCol_Quantità Or colonnacorrente = ncol_PrzIvaEscl Or colonnacorrente = ncol_PrzIvaIncl Then
            textbx = e.Control     ' memorizza l'oggetto puntato in TextBox 
            AddHandler textbx.KeyPress, AddressOf TextBox_KeyPress    ' intercetta il TextBox
            txtDgModifica.Text = Nothing

        ElseIf colonnacorrente = nCol_Sconto1 Or colonnacorrente = nCol_Sconto2 Or colonnacorrente = nCol_Sconto3 _
            Or colonnacorrente = nCol_Sconto4 Or colonnacorrente = nCol_Sconto5 Then
            textbx = e.Control     ' memorizza l'oggetto puntato in TextBox 
            AddHandler textbx.KeyPress, AddressOf TextBox_sconti_KeyPress    ' intercetta il TextBox
        End If

        If colonnacorrente = ncol_DataScadLotto Then
            textbx = e.Control     ' memorizza l'oggetto puntato in TextBox 
            AddHandler textbx.KeyPress, AddressOf MaskedtxtBox_KeyPress    ' intercetta il TextBox
            ' txtDataScadenza is emptied when editing starts. MaskedtxtBox_KeyPress then copies
            ' the cell text into it on each key; the expiry and production date columns share it.
            txtDataScadenza.Text = ""
        End If

        If colonnacorrente = nCol_DataProdLotto Then
            textbx = e.Control                                  ' memorizza l'oggetto puntato in TextBox 
            AddHandler textbx.KeyPress, AddressOf MaskedtxtBox_KeyPress    ' intercetta il TextBox
            txtDataScadenza.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Filters keys for the lot expiry and production date cells: digits, '/', backspace (8) and
    ''' code 24 pass, and every other key becomes code 0. The column is taken from the grid's
    ''' current cell, not from the sender.
    ''' </summary>
    Private Sub MaskedtxtBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim textbx As TextBox
        Dim cellaCorrente As DataGridViewCell = dgDettagli.CurrentCell
        Dim colonnacorrente As Integer = cellaCorrente.ColumnIndex
        Dim righeCorrente As Integer = cellaCorrente.RowIndex
        Dim tasto As Int16

        textbx = sender     ' memorizza l'oggetto puntato in TextBox 
        AddHandler textbx.KeyPress, AddressOf MaskedtxtBox_KeyPress    ' intercetta il TextBox

        tasto = Asc(e.KeyChar)      ' Switch in ascii

        If colonnacorrente = ncol_DataScadLotto Then
            ' The copy is taken before the key is applied, so it holds the text without the
            ' character being typed. Example: typing '5' after "12/0" stores "12/0".
            txtDataScadenza.Text = textbx.Text
            ' verifica i tasti con Ascii nei numeri e backspace
            If tasto < 48 And Not tasto = 24 And Not tasto = 8 Then
                ' Se il tasto non e' tra 0 e 9 allora:
                If Not e.KeyChar = "/" Then         ' considera anche il tastierino numerico
                    tasto = 0
                End If
            ElseIf tasto > 57 Then
                tasto = 0
            End If

            e.KeyChar = Chr(tasto)      ' ridichiara il codice ascii convertito nella variabile
        End If

        If colonnacorrente = nCol_DataProdLotto Then
            txtDataScadenza.Text = textbx.Text
            ' verifica i tasti con Ascii nei numeri e backspace
            If tasto < 48 And Not tasto = 24 And Not tasto = 8 Then
                ' Se il tasto non e' tra 0 e 9 allora:
                If Not e.KeyChar = "/" Then         ' considera anche il tastierino numerico
                    tasto = 0
                End If
            ElseIf tasto > 57 Then
                tasto = 0
            End If

            e.KeyChar = Chr(tasto)      ' ridichiara il codice ascii convertito nella variabile
        End If


        RemoveHandler textbx.KeyPress, AddressOf MaskedtxtBox_KeyPress    ' rimuove la proprieta' Handler
    End Sub


End Class
