Imports System.Data.SqlClient
Imports GalsaNor.Mod_SqlDataHelper

Partial Public Class Form_Documenti
    Inherits Form

    ''VerificaArticoloInDatagrid
    Sub VerificaArticoloInDatagrid(intIDArt As Integer, qtaDaInserire As Single, intIDMag As Integer, ValintIDFornRif As Integer, ValstrFornRif As String)
        ' Reads a saved option. When it is on, any non-zero insertion default stored on the
        ' article record replaces the quantity, prices or discounts already in the merged row. A
        ' zero or NULL default leaves that field unchanged.
        Dim InsValInCella As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkInsValoriInCella", "selezionaArt") ''verifico se devo prendere i valori in tabella Articoli
        Dim valrow As Integer = 0
        Dim IDArticolo As New Integer
        Dim Quant As Single
        Dim PrezzoImp4dec As Decimal
        Dim Prz_IvaInclusa As Decimal
        Dim Sc1 As Decimal
        Dim Sc2 As Decimal
        Dim Sc3 As Decimal

        ''verifico se l'articolo è già stato inserito ed in affermativo prendo il numero di riga diversamente inserisco un'altra riga.
        'verifico se l'articolo è già stato inserito
        valrow = RilevaNumRigaArtIns(intIDArt, intIDMag)  'verifico se l'articolo è già presente    '- inserisco il valore del num riga in valrow
        ' RilevaNumRigaArtIns returns 0 when no row matches, so these reads come from row 0 in
        ' that case. The article-and-warehouse test further down decides whether the row really is
        ' the same line or a new one is needed.
        IDArticolo = dgDettagli.Item(nCol_IDarticolo, valrow).Value ''recupero l'ID Articolo sulla riga individuata
        Dim idMagazzinoRiga As Integer = dgDettagli.Item("colIDMagazzino", valrow).Value ''recupero il num magazzino sulla riga individuata
        ''verifico se l'articolo è già stato inserito

        PrezzoImp4dec = dgDettagli.Item(nCol_PrzUnit4dec, valrow).Value
        ' The row's current prices and discounts are kept as defaults. The overrides read from the
        ' article record change only the fields whose stored value is non-zero.
        Prz_IvaInclusa = dgDettagli.Item(ncol_PrzIvaIncl, valrow).Value
        Sc1 = dgDettagli.Item(nCol_Sconto1, valrow).Value
        Sc2 = dgDettagli.Item(nCol_Sconto2, valrow).Value
        Sc3 = dgDettagli.Item(nCol_Sconto3, valrow).Value

        ' A merge needs both the article and the warehouse to match. The same article from another
        ' warehouse gets its own row, so stock moves per warehouse stay separate.
        If intIDArt = IDArticolo And intIDMag = idMagazzinoRiga Then
            ''articolo già inserito! Lo aggiorno aggiungendo la quantita!
            Quant = dgDettagli.Item(nCol_Quantità, valrow).Value
            ' Example: a row holding 3 plus a request for 2 gives 5.
            Quant = Quant + qtaDaInserire

            ' The sum is written before the article lookup, so the row keeps it even when the
            ' query returns no record and the loop below never runs.
            dgDettagli.Item(nCol_Quantità, valrow).Value = Quant 'aggiorno la quantita ''Scrivo il nuovo valore

            ''Gestione check Movimenta Magazzino
            If opzMovimentaMagazzino.Checked = True Then
                ' The movement flag follows the option in force now. A merged row therefore takes
                ' the current setting, not the one it had when it was first inserted.
                dgDettagli.Item(nCol_ScaricaMagazzino, valrow).Value = True '' Movimenta Magazzino
            Else
                dgDettagli.Item(nCol_ScaricaMagazzino, valrow).Value = False '' Movimenta Magazzino
            End If

            ''carico il valore impostato in Tabella Articoli

            Dim strSql As String
            ' Fetches the six per-article insertion defaults in one row. Their column names come
            ' from the Col_Ins constants, and intIDArt is an Integer, so the text holds only a
            ' number.
            strSql = "SELECT " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = " & intIDArt
            Dim cmd = cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0)
            ' CloseConnection ties the connection to the reader. The connection is released when
            ' the reader is closed after the loop.
            Dim dtr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While dtr.Read()
                ' With the option off, the loop body skips all overrides and only writes back the
                ' values read from the row, plus the summed quantity.
                If InsValInCella = True Then
                    Dim ValInsQta As Decimal
                    ' A NULL column counts as 0, and 0 means "keep what the row already has". The
                    ' same rule repeats for each default below.
                    If dtr.Item(Col_InsQtà) Is DBNull.Value Then
                        ValInsQta = 0
                    Else
                        ValInsQta = dtr.Item(Col_InsQtà)
                    End If
                    ' Example: a row of 4 and an article default of 1 gives 5. The stored default
                    ' replaces the requested quantity as the amount added.
                    If ValInsQta <> 0 Then
                        Quant = Quant - qtaDaInserire + ValInsQta
                    End If

                    Dim ValInsPrzImp As Decimal
                    If dtr.Item(Col_InsPrzImp) Is DBNull.Value Then
                        ValInsPrzImp = 0
                    Else
                        ValInsPrzImp = dtr.Item(Col_InsPrzImp)
                    End If
                    If ValInsPrzImp <> 0 Then
                        PrezzoImp4dec = ValInsPrzImp
                    End If

                    Dim ValInsPrzIvato As Decimal
                    If dtr.Item(Col_InsPrzIvato) Is DBNull.Value Then
                        ValInsPrzIvato = 0
                    Else
                        ValInsPrzIvato = dtr.Item(Col_InsPrzIvato)
                    End If
                    If ValInsPrzIvato <> 0 Then
                        Prz_IvaInclusa = ValInsPrzIvato
                    End If

                    Dim ValInsSc1 As Decimal
                    If dtr.Item(Col_InsSc1) Is DBNull.Value Then
                        ValInsSc1 = 0
                    Else
                        ValInsSc1 = dtr.Item(Col_InsSc1)
                    End If
                    If ValInsSc1 <> 0 Then
                        Sc1 = ValInsSc1
                    End If

                    Dim ValInsSc2 As Decimal
                    If dtr.Item(Col_InsSc2) Is DBNull.Value Then
                        ValInsSc2 = 0
                    Else
                        ValInsSc2 = dtr.Item(Col_InsSc2)
                    End If
                    If ValInsSc2 <> 0 Then
                        Sc2 = ValInsSc2
                    End If

                    Dim ValInsSc3 As Decimal
                    If dtr.Item(Col_InsSc3) Is DBNull.Value Then
                        ValInsSc3 = 0
                    Else
                        ValInsSc3 = dtr.Item(Col_InsSc3)
                    End If
                    If ValInsSc3 <> 0 Then
                        Sc3 = ValInsSc3
                    End If
                End If

                ' Quantity goes back as text. The single net price fills both the four-decimal
                ' column and the VAT-excluded column, so the two are equal after a merge.
                dgDettagli.Item(nCol_Quantità, valrow).Value = Convert.ToString(Quant)
                dgDettagli.Item(nCol_PrzUnit4dec, valrow).Value = PrezzoImp4dec
                dgDettagli.Item(nCol_PrzIvaEscl, valrow).Value = PrezzoImp4dec

                dgDettagli.Item(ncol_PrzIvaIncl, valrow).Value = Prz_IvaInclusa
                dgDettagli.Item(nCol_Sconto1, valrow).Value = Sc1
                dgDettagli.Item(nCol_Sconto2, valrow).Value = Sc2
                dgDettagli.Item(nCol_Sconto3, valrow).Value = Sc3

            End While
            dtr.Close()
            ' Selects the row before CalcoliInDettagli recomputes its amounts. The recalculation
            ' must follow every cell write, or the amount would reflect old prices or discounts.
            SelezionaRigaInserita(valrow)

            ''Richiamo la sub che calcola l'importo
            CalcoliInDettagli(valrow)
        Else
            ''Inserico il nuovo articolo in una nuova riga
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, Nothing, Nothing,
                            Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, Nothing, 0)
        End If

    End Sub

    ''' <summary>
    ''' Scans every detail row and keeps the index of the last row whose article and warehouse both
    ''' match. It returns 0 when none match, so a result of 0 alone does not prove a match, and
    ''' callers re-test that row.
    ''' </summary>
    Function RilevaNumRigaArtIns(intArt As Integer, intIDMag As Integer)
        Dim valrow As Integer = 0
        Dim riga As Integer = 0
        Dim IDArticolo As Integer
        Dim idMagazzinoRiga As Integer
        ' On an empty grid the loop does not run and 0 is returned without reading any cell.
        While Not riga = dgDettagli.RowCount
            IDArticolo = Convert.ToInt32(dgDettagli.Item(nCol_IDarticolo, riga).Value) ''recupero l'ID Articolo sulla riga individuata
            idMagazzinoRiga = Convert.ToInt32(dgDettagli.Item("colIDMagazzino", riga).Value) ''recupero il num magazzino sulla riga individuata

            If intArt = IDArticolo And intIDMag = idMagazzinoRiga Then
                valrow = riga
            End If
            riga = riga + 1
        End While
        Return valrow
    End Function
    ''' <summary>
    ''' Same add-or-merge logic as VerificaArticoloInDatagrid, but a match also needs the lot or
    ''' serial string. What happens on a match depends on intIDTipologiaArt. The whole procedure
    ''' runs inside one Try, so any failure ends in the error message at the bottom.
    ''' </summary>
    Sub VerificaArticoloSerialeLottoInDatagrid(intIDArt As Integer, qtaDaInserire As Decimal, intIDMag As Integer, strNumSerialeLotto As String,
                                               DataScadenzaLotto As Date?, intIDTipologiaArt As Integer, intIDTipo_Doc As Integer,
                                               ValintIDFornRif As Integer, ValstrFornRif As String, DataProduzioneLotto As Date?,
                                               intCodProduzione As Integer)
        Try
            ' Both strings are trimmed so they compare equal to grid values, which ToText also
            ' trims before the match test.
            strNumSerialeLotto = SafeText(strNumSerialeLotto).Trim()
            ValstrFornRif = SafeText(ValstrFornRif).Trim()

            ''Verifico il numero di righe inserite nel datagrid
            If dgDettagli.RowCount = 0 Then
                ''non ci sono righe, posso direttamente inserire i Dati
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, DataScadenzaLotto,
                                Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto,
                                intCodProduzione)
            Else
                ''se sono arrivato qui dentro significa che il datagrid contiene dei record
                ''Inizializzo le variabili
                Dim valrow As Integer = 0
                Dim QuantOld As Decimal = 0
                Dim IDArticolo As Integer = 0
                Dim IDMagazzino As Integer = 0
                Dim strNumSerialeLottoCurrent As String = ""

                ''converto in modo sicuro i valori letti dal grid
                Dim ToInt = Function(valore As Object) As Integer
                                ' Empty, NULL or unconvertible cells become 0 instead of throwing.
                                ' A malformed row therefore simply fails the match test and the
                                ' article goes into a new row.
                                If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                                Try
                                    Return Convert.ToInt32(valore)
                                Catch
                                    Return 0
                                End Try
                            End Function

                ' Same rule for quantities: unreadable values count as 0D, so a merge then starts
                ' from zero.
                Dim ToDec = Function(valore As Object) As Decimal
                                If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0D
                                Try
                                    Return Convert.ToDecimal(valore)
                                Catch
                                    Return 0D
                                End Try
                            End Function

                ' Grid text is trimmed so that "L01 " in a cell matches the input "L01".
                Dim ToText = Function(valore As Object) As String
                                 If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                                 Return Convert.ToString(valore).Trim()
                             End Function

                ''vedo se l'articolo è già stato inserito e se è già inserisco prendo il numero di riga
                valrow = RilevaNumRigaArtSerialeLottoIns(intIDArt, intIDMag, strNumSerialeLotto)
                ' An index outside the grid gives no usable row, so the article is added as a new
                ' line and nothing else runs.
                If valrow < 0 OrElse valrow >= dgDettagli.RowCount Then
                    InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, DataScadenzaLotto,
                                            Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif,
                                            DataProduzioneLotto, intCodProduzione)

                    Exit Sub
                End If

                ''verifico se l'articolo è già stato inserito e in affermativo prendo il num riga
                IDArticolo = ToInt(dgDettagli.Item(nCol_IDarticolo, valrow).Value)
                IDMagazzino = ToInt(dgDettagli.Item("colIDMagazzino", valrow).Value)
                strNumSerialeLottoCurrent = ToText(dgDettagli.Item(ncol_SerialeLotto, valrow).Value)

                ' The three-way test is repeated here because the finder also returns 0 on no
                ' match. Row 0 is treated as a match only when article, warehouse and lot/serial
                ' all agree.
                If intIDArt = IDArticolo AndAlso intIDMag = IDMagazzino AndAlso strNumSerialeLotto = strNumSerialeLottoCurrent Then
                    ''articolo già inserito! Lo aggiorno aggiungendo la quantita preesistente!
                    ''aggiorno il campo quantità nella cella
                    QuantOld = ToDec(dgDettagli.Item(nCol_Quantità, valrow).Value)
                    ' Typology 2, marked as lot, never merges. Even an identical article,
                    ' warehouse and lot gets a fresh row, and the method stops before any quantity
                    ' is summed.
                    If intIDTipologiaArt = 2 Then
                        ''articolo con lotto
                        InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, DataScadenzaLotto,
                                                Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif,
                                                DataProduzioneLotto, intCodProduzione)

                        Exit Sub
                    ElseIf intIDTipologiaArt = 3 Then
                        ''articolo con seriale
                        Dim rispostaSeriali As DialogResult = System.Windows.Forms.MessageBox.Show("Seriali caricati più di una volta! " + vbNewLine + "Vuoi procedere comunque?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If rispostaSeriali = Windows.Forms.DialogResult.Yes Then
                            QuantOld = QuantOld + qtaDaInserire
                        Else
                            Exit Sub
                        End If
                    Else
                        ' Any other typology simply adds. Example: 4 already in the row plus 1
                        ' gives 5.
                        QuantOld = QuantOld + qtaDaInserire
                    End If

                    ' The quantity is written before the movement flag and the recalculation, so
                    ' CalcoliInDettagli sees the new amount.
                    dgDettagli.Item(nCol_Quantità, valrow).Value = QuantOld ''aggiorno la quantita ''Scrivo il nuovo valore

                    ''Gestione check Movimenta Magazzino
                    If opzMovimentaMagazzino.Checked = True Then
                        dgDettagli.Item(nCol_ScaricaMagazzino, valrow).Value = True '' Movimenta Magazzino
                    Else
                        dgDettagli.Item(nCol_ScaricaMagazzino, valrow).Value = False '' Movimenta Magazzino
                    End If

                    ' Same select-then-recalculate order as in VerificaArticoloInDatagrid.
                    SelezionaRigaInserita(valrow)

                    ''Richiamo la sub che calcola l'importo
                    CalcoliInDettagli(valrow)
                Else
                    ' No matching row, so the article, lot/serial, dates, supplier reference and
                    ' production code all go into a new line.
                    InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, DataScadenzaLotto,
                                            Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif,
                                            DataProduzioneLotto, intCodProduzione)
                End If
            End If
        Catch ex As Exception
            ' Failures from any step above, including the inserts, are reported here and not
            ' rethrown. Cells already written before the failure stay as they are.
            MessageBox.Show("Errore durante la verifica dell'articolo/lotto/seriale nel documento." + vbNewLine + ex.Message, "Verifica articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Like RilevaNumRigaArtIns, but the lot/serial string must also be equal. The last matching
    ''' row wins, and 0 is returned when none match.
    ''' </summary>
    Function RilevaNumRigaArtSerialeLottoIns(intArt As Integer, intIDMag As Integer, strnumSerialeLotto As String)
        Dim valrow As Integer = 0
        Dim riga As Integer = 0
        Dim IDArticolo As Integer
        Dim IDMagazzino As Integer
        Dim numSerialeLottoCurrent As String

        While Not riga = dgDettagli.RowCount
            IDArticolo = Convert.ToInt32(dgDettagli.Item(nCol_IDarticolo, riga).Value) ''recupero l'ID Articolo sulla riga individuata
            IDMagazzino = Convert.ToInt32(dgDettagli.Item("colIDMagazzino", riga).Value) ''recupero il num magazzino sulla riga individuata
            ' The cell value is assigned to a String. With the VB string "=" operator, a cell
            ' holding Nothing compares equal to an empty input.
            numSerialeLottoCurrent = dgDettagli.Item(ncol_SerialeLotto, riga).Value ''recupero il num seriale lotto sulla riga individuata

            ' And evaluates all three comparisons on every row. The grid value is not trimmed
            ' here, unlike the later check done with ToText.
            If intArt = IDArticolo And intIDMag = IDMagazzino And strnumSerialeLotto = numSerialeLottoCurrent Then
                valrow = riga
            End If
            riga = riga + 1
        End While

        Return valrow
    End Function

#Region "Sub a cui evento viene effettuato da più sub. Unificate in un unico blocco."
    Private Sub TabPageDocInclusi_Click(sender As Object, e As EventArgs) Handles TabPageDocInclusi.Click

    End Sub
    ''' <summary>
    ''' A preview is allowed only for a saved document whose taxable total on the database still
    ''' equals the total shown on screen. A difference means edits made after saving.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        If intIDDoc = 0 Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        Else ''confronto l'importo degli Imponibili (sommatoria importo tra documento su DB e campo Totale di riepilogo) Al fine di verificare modifiche successive al salvataggio
            ' Any failure in the query or in converting the on-screen total is caught and ignored,
            ' and the preview then goes ahead without the check.
            Try
                Dim totImpDB As Decimal = cl._sqlScalar_dec("SELECT TotaleImponibile FROM TabDocumenti WHERE IDDocumento = " & intIDDoc)
                Dim totImpDoc As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
                ' Example: 100.00 stored and 100.50 on screen blocks the preview until the
                ' document is saved again.
                If totImpDB <> totImpDoc Then
                    MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        End If

        Dim ScorrevoleCategoria As Boolean = dgDettagli.Columns.Item("categoria").Visible
        ' intTipoDocumento picks the layout. The same codes are used as the type to include by the
        ' Mnu Includi handlers at the end.
        Select Case intTipoDocumento
            Case eTipoDoc.Ddt, eTipoDoc.DocumentoDiTrasportoFornitore 'ddt
                ' The DDT layout menu opens at the button's X and at the panel's Y plus the button
                ' height, in form coordinates, so it drops just under the button.
                Dim apri_bottone As Integer = btnAnteprimaStampa.Location.X
                Dim apri_bottone_y As Integer = panelPulsanti.Location.Y
                Dim altezza_bottone As Integer = btnAnteprimaStampa.Height
                apri_bottone_y = apri_bottone_y + altezza_bottone
                ContextMenuAnteprimaDDT.Show(Me, apri_bottone, apri_bottone_y)

            Case eTipoDoc.Fatture 'fatture
                ' FNDA invoices use their own preview method. Both invoice routes pass strTipoFatt
                ' on to StampaDoc.
                If strTipoFatt = "FNDA" Then
                    AnteprimaStampaFatturaNDA(intIDDoc)
                Else
                    AnteprimaStampaFattura(intIDDoc)
                End If

            Case eTipoDoc.FatturaProforma 'Fattura proforma
                AnteprimaStampaFatturaProforma(intIDDoc)

            Case eTipoDoc.OrdineAlFornitore 'Ordine al Fornitore
                AnteprimaStampaOrdineAlFornitore(intIDDoc)

            Case eTipoDoc.OrdiniCliente 'ordine
                AnteprimaStampaOrdine(intIDDoc)

            Case eTipoDoc.Preventivi 'preventivo
                ' The quote preview takes a code as its second argument; Nothing is passed from
                ' here.
                AnteprimaStampaPreventivo(intIDDoc, Nothing)

            Case eTipoDoc.VenditaDiretta 'Stampa Vettoriale
                Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
                ' StampaVB needs at least one detail row. An empty grid shows a warning and
                ' nothing opens.
                If dgDettagli.RowCount = 0 Then
                    ''non ci sono righe, messaggio!
                    MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
                    Exit Sub
                End If
                ' StampaVB receives the ID and the VAT-inclusive flag. It is rendered with
                ' Stampa_VB(0) before being shown modally.
                Dim F_SVet As New StampaVB(intIDDoc, IncludiPrzIva)
                F_SVet.Stampa_VB(0)
                F_SVet.ShowDialog()

            Case eTipoDoc.notediAccredito 'Nota di credito
                AnteprimaStampaNotaDiCredito(intIDDoc)

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' All four DDT menu items share AnteprimaStampaDDT and differ only in the layout name string
    ''' they pass.
    ''' </summary>
    Private Sub MnuDDTClassicoSenzaPrezzi_Click(sender As Object, e As EventArgs) Handles MnuDDTClassicoSenzaPrezzi.Click
        ''DDTCLASSICODALISTINO
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        AnteprimaStampaDDT(intIDDoc, "DDT Classico senza Prezzi")
    End Sub
    Private Sub MnuDDTConPrezzi_Click(sender As Object, e As EventArgs) Handles MnuDDTConPrezzi.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        AnteprimaStampaDDT(intIDDoc, "DDT con Prezzi")
    End Sub
    Private Sub MnuDDT_TentataVendita_Click(sender As Object, e As EventArgs) Handles MnuDDT_TentataVendita.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        AnteprimaStampaDDT(intIDDoc, "D.D.T. tentata vendita")
    End Sub
    Private Sub MnuDDT_TentataVendita2_Click(sender As Object, e As EventArgs) Handles MnuDDT_TentataVendita2.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        AnteprimaStampaDDT(intIDDoc, "D.D.T. tentata vendita2")
    End Sub
    ''' <summary>
    ''' Records the previewed ID in intIDDocumento, then builds StampaDoc with no sub-type. The
    ''' layout name goes in the sixth argument, and a fixed True replaces the updated-payments
    ''' option passed by the other previews.
    ''' </summary>
    Sub AnteprimaStampaDDT(ByVal intIDDoc As Integer, ByVal strTipoDDT As String)
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim F_StampaDoc As New StampaDoc
        ' Argument order used by every preview: ID, sub-type, VAT-inclusive, lot production date
        ' flag, document type, layout name, payments flag, 0.
        F_StampaDoc.StampaDocumento(intIDDoc, Nothing, IncludiPrzIva, DataProdLotto, intTipoDocumento, strTipoDDT, True, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' The NDA and standard invoice previews send identical arguments, including strTipoFatt and
    ''' the updated-payments option.
    ''' </summary>
    Sub AnteprimaStampaFatturaNDA(ByVal intIDDoc As Integer)
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, strTipoFatt, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    Sub AnteprimaStampaFattura(ByVal intIDDoc As Integer)
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, strTipoFatt, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' Pro-forma previews pass Nothing as sub-type and read the other flags from the form.
    ''' </summary>
    Sub AnteprimaStampaFatturaProforma(ByVal intIDDoc As Integer)
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, Nothing, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' Credit-note previews follow the same pattern as the pro-forma, with intTipoDocumento telling
    ''' StampaDoc which document it is.
    ''' </summary>
    Sub AnteprimaStampaNotaDiCredito(ByVal intIDDoc As Integer)
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, Nothing, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' With no detail rows this returns silently, without a message. Unlike the other previews it
    ''' does not update intIDDocumento.
    ''' </summary>
    Sub AnteprimaStampaPreventivo(ByVal intIDDoc As Integer, ByVal strTipoCodPrev As String)
        If dgDettagli.RowCount = 0 Then
            ''non ci sono righe
            Exit Sub
        End If

        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If

        Dim IncludiPrzIva As Boolean
        ' The VAT-inclusive flag comes from the quote configuration, not from the opzInsPrzIvato
        ' checkbox used by the other previews.
        IncludiPrzIva = Mod_CreaFileCfgPREV._MostraPrzIvatiInPREV ''Determino se mostrare o meno i prezzi in Stampa Preventivo.

        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, strTipoCodPrev, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' Order previews pass strTipoFatt as sub-type and leave intIDDocumento unchanged.
    ''' </summary>
    Sub AnteprimaStampaOrdine(ByVal intIDDoc As Integer)
        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, strTipoFatt, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    ''' <summary>
    ''' The supplier-order preview sends exactly the same arguments as the customer-order one. Only
    ''' intTipoDocumento tells them apart.
    ''' </summary>
    Sub AnteprimaStampaOrdineAlFornitore(ByVal intIDDoc As Integer)
        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked
        Dim DataProdLotto As Integer
        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        Dim F_StampaDoc As New StampaDoc
        F_StampaDoc.StampaDocumento(intIDDoc, strTipoFatt, IncludiPrzIva, DataProdLotto, intTipoDocumento, Nothing, opzStampaPagamentiAggiornati.Checked, 0)
        F_StampaDoc.ShowDialog()
    End Sub
    Private Sub btnOraAttuale_Click(sender As Object, e As EventArgs) Handles btnOraAttuale.Click
        ' Sets the transport start to the current date and time, then fills the separate time text
        ' box.
        dteInizioTrasporto.Value = Now()
        ' Hour, Minute and Second parse the TimeOfDay text and give unpadded parts. Example:
        ' 09:05:07 becomes "9:5:7".
        Dim oraDoc As String = Hour(TimeOfDay.ToString()) & ":" & Minute(TimeOfDay.ToString()) & ":" & Second(TimeOfDay.ToString())
        Dim anteprimaStampaDeCrypt_OraDocumento As String = oraDoc
        ' The implicit String-to-Date conversion reads "9:5:7" back as a time on the minimum date.
        ' Converting that Date to text gives only the time part, in the current culture's format.
        Dim OraSolaDelDocPerDTP As Date = anteprimaStampaDeCrypt_OraDocumento
        txtOraTrasporto.Text = OraSolaDelDocPerDTP
    End Sub
    ''' <summary>
    ''' Runs the same saved-and-unchanged check as the preview, then hands the document to the
    ''' printer-choice window instead of a preview.
    ''' </summary>
    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)
        If intIDDoc = 0 Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        Else ''confronto l'importo degli Imponibili (sommatoria importo tra documento su DB e campo Totale di riepilogo) Al fine di verificare modifiche successive al salvataggio
            Try
                Dim totImpDB As Decimal = cl._sqlScalar_dec("SELECT TotaleImponibile FROM TabDocumenti WHERE IDDocumento = " & intIDDoc)
                Dim totImpDoc As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
                If totImpDB <> totImpDoc Then
                    MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        End If

        '' 1 = si seleziona stampa data produzione lotto. 0 = non stampo data produzione lotto
        Dim DataProdLotto As Integer

        If opzDataProduzLotto.Checked = True Then
            DataProdLotto = 1
        Else
            DataProdLotto = 0
        End If
        intIDDocumento = intIDDoc

        Dim IncludiPrzIva As Boolean = opzInsPrzIvato.Checked

        ' The initializer calls Collection.Add(intIDDocumento, Nothing, Nothing, Nothing). The
        ' collection therefore holds one item, the document ID, with no key.
        Dim ElIDDoc As Object = New Collection From {{intIDDocumento, Nothing, Nothing, Nothing}}
        ' The printer-choice window receives the form, the document type, the ID collection and
        ' the lot production date flag.
        AperturaForm.ApriSceltaStampante(Me, intTipoDocumento, ElIDDoc, DataProdLotto)
    End Sub

    ''' <summary>
    ''' Opens the fiscal code generator. Its result is read from Risposta once the call returns.
    ''' </summary>
    Private Sub LinkRicavaCF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRicavaCF.LinkClicked
        AperturaForm.GeneraCodFiscale(Me, Nothing, Nothing, Nothing, Nothing)
        ' Nothing changes when no code came back.
        If Risposta <> Nothing Then
            ' An empty field is filled directly. An existing code is replaced only after the user
            ' confirms with Yes.
            If Len2(txtCF_D.Text) = 0 Then
                ''il campo è vuoto, scrivo direttamente il valore ottenuto
                txtCF_D.Text = Risposta
            Else ''il campo contine dei valori. Chiedo conferma sull'aggiornamento.
                Dim risp As DialogResult = MessageBox.Show("Aggiornare il codice fiscale presente?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If risp = Windows.Forms.DialogResult.Yes Then
                    txtCF_D.Text = Risposta
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a customer first. Without an ID the click does nothing; with one, it lists type 2
    ''' documents of that customer to reference.
    ''' </summary>
    Private Sub btnRifFattura_Click(sender As Object, e As EventArgs) Handles btnRifFattura.Click
        If Len2(txtIDAnagrafica.Text) = 0 Then
            Exit Sub
        End If
        ''apro la form per scegliere quale documento mettere in relazione sulle note di credito!
        AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.Fatture)
    End Sub

    ''' <summary>
    ''' Only clicks in column 11 act, and only while that row's Elimina cell is selected. Any error
    ''' is shown as a plain message.
    ''' </summary>
    Private Sub dgDocInclusi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDocInclusi.CellClick
        Dim cell As DataGridViewCell
        Dim valColum As Integer
        Dim valRow As Integer
        Try
            ''controllo che ci sia almeno una riga
            If dgDocInclusi.Rows.Count = 0 Then
                Exit Sub
            End If

            cell = dgDocInclusi.CurrentCell
            valColum = cell.ColumnIndex 'columnindex
            valRow = cell.RowIndex 'rowindex

            Select Case valColum
                Case 11 ' Tasto Elimina!
                    If dgDocInclusi.Rows(valRow).Cells("Elimina").Selected = True Then
                        EliminaDocIncluso()
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the included document whose row holds the current cell, the same action as the
    ''' Elimina column.
    ''' </summary>
    Private Sub btnEscludiSelezionato_Click(sender As Object, e As EventArgs) Handles btnEscludiSelezionato.Click
        EliminaDocIncluso()
    End Sub
    ''' <summary>
    ''' Drops one included document, its detail rows and its free-description rows. It then
    ''' recomputes totals and payments, and resets the electronic-invoice type code when no included
    ''' documents remain.
    ''' </summary>
    Sub EliminaDocIncluso()
        Dim valColum As Integer
        Dim valRow As Integer
        If dgDocInclusi.Rows.Count = 0 Then
            Exit Sub
        End If
        ' The row removed is the one holding dgDocInclusi's current cell, so that cell decides
        ' which document is dropped.
        Dim cell As DataGridViewCell = dgDocInclusi.CurrentCell
        valColum = cell.ColumnIndex 'columnindex
        valRow = cell.RowIndex 'rowindex

        ''prendo il numero di riga corrispondente a IDDoc e IDTipoDoc da eliminare
        'creo le varibili da utilizzare
        Dim IDDoc2elim As Integer
        Dim IDTipoDoc2Elim As Integer
        Dim NumRigaCorrente As Integer
        Dim i As Integer

        ' MultiSelect and full-row selection let several detail rows stay selected at once.
        ' SelectedRows then returns every row marked in the loop.
        dgDettagli.MultiSelect = True ''setto su true la multi selezione
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect ''setto il tipo di selezione su riga intera

        ''cerco tutti gli articoli che hanno IDDoc & IDTipoDoc = alla riga selezionata nel datagrid e che devo deselezionare!
        IDDoc2elim = dgDocInclusi.Item(1, valRow).Value '' prendo dalla riga corretta riga il valore di IDDoc
        IDTipoDoc2Elim = dgDocInclusi.Item(2, valRow).Value ''' prendo il valore IDTipoDocumento
        ''rimuovo la riga dal datagrid dei documenti inclusi
        dgDocInclusi.Rows.RemoveAt(valRow)
        ' i starts at 0, the Integer default, and visits every detail row once.
        Do Until i = dgDettagli.RowCount
            Dim ElIDDocInc As Integer = dgDettagli.Item(nCol_IDDocIncluso, i).Value
            Dim ElIDTipoDocInc As Integer = dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value
            ' A detail row is removed only when both the included-document ID and the type match.
            ' Example: ID 15 of type 1 stays when ID 15 of type 2 is dropped.
            If ElIDDocInc = IDDoc2elim And ElIDTipoDocInc = IDTipoDoc2Elim = True Then ''1° condizione riscontrata
                ' NumRigaCorrente equals i here, being the row index of a cell in row i.
                NumRigaCorrente = dgDettagli.Item(nCol_IDRiga, i).RowIndex ''RowIndex
                dgDettagli.Rows.Item(NumRigaCorrente).Selected = True ''Seleziono la riga che devo cancellare!
            Else 'le altre righe le devo deselezionare!
                NumRigaCorrente = dgDettagli.Item(nCol_IDRiga, i).RowIndex ''RowIndex
                dgDettagli.Rows.Item(NumRigaCorrente).Selected = False ''Deseleziono le righe che non devo eliminare!
            End If
            i = i + 1
        Loop

        ''elimino le righe selezionate
        For Each r As DataGridViewRow In dgDettagli.SelectedRows
            Dim intIndex As Integer = r.Index
            dgDettagli.Rows.RemoveAt(intIndex)
        Next
        ' Restores row-header selection. MultiSelect stays on.
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

        ' With no details left, the installments are cleared, which sends the next step to the
        ' branch without installments.
        If dgDettagli.RowCount = 0 Then
            dgRatePagamenti.Rows.Clear()
        End If

        ' Totals are recomputed first because installments and balance depend on them. With
        ' Registra set, the installments are rebuilt; otherwise only the balance is refreshed.
        If dgRatePagamenti.RowCount <> 0 Then
            CalcoloTotali()
            If Registra = True Then
                InserisciRateInCollection(False, False)
            Else
                RicalcolaSaldoPagamenti()
            End If
        Else
            CalcoloTotali()
            RicalcolaSaldoPagamenti()
        End If

        ' Free-description rows are removed by document ID alone, with no type check.
        EliminaDocInterniDocIncluso(IDDoc2elim) ''Elimino anche gli articoli del doc. incluso inseriti come descrizione libera

        ''ripileogo le acquisizione relative all'Iva da visualizzare a video!
        If dgDocInclusi.Rows.Count = 0 Then
            ' When the last included document is gone, the electronic-invoice document-type code
            ' is reset by invoice sub-type or credit note. Other document types keep their code.
            If intTipoDocumento = eTipoDoc.Fatture Then
                If strTipoFatt = "FIMM" Or strTipoFatt = "FACC" Then
                    GetCodificaFattPA("TD01")
                ElseIf strTipoFatt = "FNDA" Then
                    GetCodificaFattPA("TD05")
                End If
            ElseIf intTipoDocumento = eTipoDoc.notediAccredito Then
                GetCodificaFattPA("TD04")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each include handler first checks that a customer is set. Its last argument is the type to
    ''' list, using the preview codes: 2 invoice, 7 pro-forma, 6 quote, 5 order, 1 DDT.
    ''' </summary>
    Private Sub MnuIncludiFattura_Click(sender As Object, e As EventArgs) Handles MnuIncludiFattura.Click
        ''prima di aprire la form per includere un documento, necessito che sia stato inserito il cliente!
        If VerificaInserimentoNominativo() = True Then
            AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.Fatture)
        End If
    End Sub
    Private Sub MnuIncludiFatturaProforma_Click(sender As Object, e As EventArgs) Handles MnuIncludiFatturaProforma.Click
        ''prima di aprire la form per includere un documento, necessito che sia stato inserito il cliente!
        If VerificaInserimentoNominativo() = True Then
            AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.FatturaProforma)
        End If
    End Sub
    Private Sub MnuIncludiPrev_Click(sender As Object, e As EventArgs) Handles MnuIncludiPrev.Click
        ''prima di aprire la form per includere un documento, necessito che sia stato inserito il cliente!
        If VerificaInserimentoNominativo() = True Then
            AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.Preventivi)
        End If
    End Sub
    Private Sub MnuIncludiOrdine_Click(sender As Object, e As EventArgs) Handles MnuIncludiOrdine.Click
        ''prima di aprire la form per includere un documento, necessito che sia stato inserito il cliente!
        If VerificaInserimentoNominativo() = True Then
            AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.OrdiniCliente)
        End If
    End Sub
    Private Sub MnuIncludiDDT_Click(sender As Object, e As EventArgs) Handles MnuIncludiDDT.Click
        ''prima di aprire la form per includere un documento, necessito che sia stato inserito il cliente!
        If VerificaInserimentoNominativo() = True Then
            AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.Ddt)
        End If
    End Sub
End Class
