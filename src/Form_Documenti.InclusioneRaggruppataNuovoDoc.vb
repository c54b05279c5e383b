Imports Bukimedia.PrestaSharp.Entities
Imports ClosedXML.Excel
Imports GalsaNor.Unit
Imports Microsoft.Reporting.WinForms
Imports Newtonsoft.Json
Imports PrestaSharp.Entities.AuxEntities
Imports PrestaSharp.Entities.floReader
Imports Saraff.Twain
Imports VB = Microsoft.VisualBasic
Imports cm = GalsaNor.clsModuli
Imports cw = GalsaNor.clsWindows
Imports p = GalsaNor.My.Resources
Imports xx = GalsaNor.Modulo_FormatoRigaPredef
Imports zz = GalsaNor.clsGriglia

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies detail rows from an included document into the details grid, and sets up new sales
    ''' documents. SQL_InsDettagliDocInclusoRaggr walks the rows of the source DataSet and adds one
    ''' grid row for each. It fills the row's display labels from database lookups, runs
    ''' CalcoliInDettagli on the finished row, and after the loop recalculates the payment balance
    ''' once. NuovoDocumento resets the form, dates it today, picks the numbering series and the
    ''' next number, and adds any stored default charge for the document type.
    ''' VerificaInserimentoNominativo blocks inserts until a customer is chosen, except for receipts
    ''' (type 8), where it fills in the generic customer and the default payment method. The country
    ''' buttons rely on visStati leaving the chosen state id in the shared intElementoSel, which
    ''' they set to zero before each call.
    ''' </summary>
    Public Sub SQL_InsDettagliDocInclusoRaggr(ByVal DSDettagli As DataSet, ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer, ByVal strDescrizioneDocIncluso As String, ByVal bitDuplicazioneDoc As Boolean)
        Dim intRowCount As Integer = 0
        Dim CurRow As Integer
        Dim dblTotImponibile As Decimal
        Dim dblTotImposta As Decimal
        Dim dblPrzAcquisto As Decimal
        Dim dblProvvigione As Decimal
        Dim bitCalcRitAcconto As Boolean
        Dim intIDMagazzino As Integer
        Dim intIDCategorie As Integer
        Dim intIDTipoConto As Integer
        Dim intIDTipologiaArticolo As Integer
        Dim strSerialeLotto As String
        Dim strScadenzaLotto As String
        Dim strProduzioneLotto As String
        Dim intIDCentroDiCosto As Integer
        Dim strCentroDiCosto As String
        Dim strTipoConto As String
        Dim strMagazzino As String
        Dim dblPercentoRic As Decimal
        Dim dblImpCompenso As Decimal
        Dim bitCompensoServizioSaldato As Boolean
        Dim intIdFornRif As Integer
        Dim strFornRif As String
        Dim intCodProduzione As Integer
        Dim intNumColli As Integer
        Dim intIDTaglia As Integer
        Dim intIDColore As Integer
        Dim strTaglia As String
        Dim strColore As String
        Dim dblImponibileRicavo As Decimal
        Dim intIDOrdine As Integer
        Dim intIDDDT As Integer
        Dim intOrigineFormatoRiga As Integer
        Dim dblSconto4 As Decimal
        Dim dblSconto5 As Decimal
        ' Rows are appended in the DataSet's order. An empty table adds nothing, but the invoice
        ' coding check and the payment recalculation after the loop still run.
        For CurRow = 0 To DSDettagli.Tables(0).Rows.Count - 1

            Dim intIDDocumento As Integer = 0
            ' Columns read here and below without a DBNull test must hold values: Scarica,
            ' CodiceArticolo, Descrizione, UnitàMisura, the VAT fields, the quantity, Listino, the
            ' price, the first three discounts, the totals, the purchase price, Provvigione and
            ' IDMagazzino. Converting DBNull to these types raises InvalidCastException.
            Dim bitScarica As Boolean = DSDettagli.Tables(0).Rows(CurRow).Item("Scarica")
            Dim strCodArticolo As String = DSDettagli.Tables(0).Rows(CurRow).Item("CodiceArticolo")
            Dim strCategoria As String
            If DSDettagli.Tables(0).Rows(CurRow).Item("Categoria") Is System.DBNull.Value Then
                strCategoria = ""
            Else
                strCategoria = DSDettagli.Tables(0).Rows(CurRow).Item("Categoria")
            End If
            Dim strDescrizione As String = DSDettagli.Tables(0).Rows(CurRow).Item("Descrizione")

            ' intIDArticolo is not declared in this method, so each row overwrites it, and the
            ' last row's article id stays set after the call returns.
            If DSDettagli.Tables(0).Rows(CurRow).Item("IDarticolo") Is System.DBNull.Value Then
                intIDArticolo = 0
            Else
                intIDArticolo = DSDettagli.Tables(0).Rows(CurRow).Item("IDarticolo")
            End If

            Dim strUnitàMisura As String = DSDettagli.Tables(0).Rows(CurRow).Item("UnitàMisura")
            Dim intIDCodiceIva As Integer = DSDettagli.Tables(0).Rows(CurRow).Item("IDCodiceIva")
            Dim dblAliquotaIVA As Decimal = DSDettagli.Tables(0).Rows(CurRow).Item("AliquotaIVA")
            Dim dblQuantità As Decimal
            ' Orders (type 4 supplier order, type 5 customer order) carry the quantity still to be
            ' delivered, so only that remainder is copied. Every other source type copies the full
            ' Quantità.
            If intIDTipoDocIncluso = eTipoDoc.OrdineAlFornitore Or intIDTipoDocIncluso = eTipoDoc.OrdiniCliente Then
                dblQuantità = DSDettagli.Tables(0).Rows(CurRow).Item("QtaDaConsegnare")
            Else
                dblQuantità = DSDettagli.Tables(0).Rows(CurRow).Item("Quantità")
            End If

            Dim intListino As Integer = DSDettagli.Tables(0).Rows(CurRow).Item("Listino")
            Dim dblPrezzoUnitario As Decimal = DSDettagli.Tables(0).Rows(CurRow).Item("PrezzoUnitario")
            Dim dblSconto1 As Decimal = DSDettagli.Tables(0).Rows(CurRow).Item("Sconto1")
            Dim dblSconto2 As Decimal = DSDettagli.Tables(0).Rows(CurRow).Item("Sconto2")
            Dim dblSconto3 As Decimal = DSDettagli.Tables(0).Rows(CurRow).Item("Sconto3")

            If DSDettagli.Tables(0).Rows(CurRow).Item("Sconto4") Is System.DBNull.Value Then
                dblSconto4 = 0
            Else
                dblSconto4 = DSDettagli.Tables(0).Rows(CurRow).Item("Sconto4")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("Sconto5") Is System.DBNull.Value Then
                dblSconto5 = 0
            Else
                dblSconto5 = DSDettagli.Tables(0).Rows(CurRow).Item("Sconto5")
            End If

            dblTotImponibile = DSDettagli.Tables(0).Rows(CurRow).Item("TotaleImponibile")
            dblTotImposta = DSDettagli.Tables(0).Rows(CurRow).Item("TotaleImposta")
            dblPrzAcquisto = DSDettagli.Tables(0).Rows(CurRow).Item("PrezzoAcquisto")
            dblProvvigione = DSDettagli.Tables(0).Rows(CurRow).Item("Provvigione")
            If DSDettagli.Tables(0).Rows(CurRow).Item("CalcRitAcconto") Is System.DBNull.Value Then
                bitCalcRitAcconto = False
            Else
                bitCalcRitAcconto = DSDettagli.Tables(0).Rows(CurRow).Item("CalcRitAcconto")
            End If
            intIDMagazzino = DSDettagli.Tables(0).Rows(CurRow).Item("IDMagazzino")

            If DSDettagli.Tables(0).Rows(CurRow).Item("IDCategorie") Is System.DBNull.Value Then
                intIDCategorie = 0
            Else
                intIDCategorie = DSDettagli.Tables(0).Rows(CurRow).Item("IDCategorie")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("IDTipoConto") Is System.DBNull.Value Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = DSDettagli.Tables(0).Rows(CurRow).Item("IDTipoConto")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("IDTipologiaArticolo") Is System.DBNull.Value Then
                intIDTipologiaArticolo = 0
            Else
                intIDTipologiaArticolo = DSDettagli.Tables(0).Rows(CurRow).Item("IDTipologiaArticolo")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("SerialeLotto") Is System.DBNull.Value Then
                strSerialeLotto = ""
            Else
                strSerialeLotto = DSDettagli.Tables(0).Rows(CurRow).Item("SerialeLotto")
            End If

            ' Missing lot dates become Nothing rather than an empty string, unlike the lot serial
            ' above, which becomes "".
            If DSDettagli.Tables(0).Rows(CurRow).Item("Scadenza") Is System.DBNull.Value Then
                strScadenzaLotto = Nothing
            Else
                strScadenzaLotto = DSDettagli.Tables(0).Rows(CurRow).Item("Scadenza")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("DataProduzioneLotto") Is System.DBNull.Value Then
                strProduzioneLotto = Nothing
            Else
                strProduzioneLotto = DSDettagli.Tables(0).Rows(CurRow).Item("DataProduzioneLotto")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("IDCentroDicosto") Is System.DBNull.Value Then
                intIDCentroDiCosto = 0
            Else
                intIDCentroDiCosto = DSDettagli.Tables(0).Rows(CurRow).Item("IDCentroDicosto")
            End If

            ' The markup percentage is recomputed from the current article and price list rather
            ' than copied from the source row.
            dblPercentoRic = SQL_ricavaPercRic(intIDArticolo, intListino)


            If DSDettagli.Tables(0).Rows(CurRow).Item("ImportoCompenso") Is System.DBNull.Value Then
                dblImpCompenso = 0
            Else
                dblImpCompenso = DSDettagli.Tables(0).Rows(CurRow).Item("ImportoCompenso")
            End If


            If DSDettagli.Tables(0).Rows(CurRow).Item("CompensoServizioSaldato") Is System.DBNull.Value Then
                bitCompensoServizioSaldato = False
            Else
                bitCompensoServizioSaldato = DSDettagli.Tables(0).Rows(CurRow).Item("CompensoServizioSaldato")
            End If

            ' The supplier id and last supplier name come from the article record as it is now,
            ' not from the source row. Rows with no article run these queries with id 0.
            intIdFornRif = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "", Nothing)
            strFornRif = cl.sqlScalar_str("SELECT UltimoFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")

            If DSDettagli.Tables(0).Rows(CurRow).Item("CodProduzione") Is System.DBNull.Value Then
                intCodProduzione = 0
            Else
                intCodProduzione = DSDettagli.Tables(0).Rows(CurRow).Item("CodProduzione")
            End If

            If DSDettagli.Tables(0).Rows(CurRow).Item("NumColli") Is System.DBNull.Value Then
                intNumColli = 0
            Else
                intNumColli = DSDettagli.Tables(0).Rows(CurRow).Item("NumColli")
            End If
            If DSDettagli.Tables(0).Rows(CurRow).Item("IDTaglia") Is System.DBNull.Value Then
                intIDTaglia = 0
            Else
                intIDTaglia = DSDettagli.Tables(0).Rows(CurRow).Item("IDTaglia")
            End If
            If DSDettagli.Tables(0).Rows(CurRow).Item("IDColore") Is System.DBNull.Value Then
                intIDColore = 0
            Else
                intIDColore = DSDettagli.Tables(0).Rows(CurRow).Item("IDColore")
            End If
            ' ToString turns a DBNull size or colour into an empty string, so these two columns
            ' need no explicit null test.
            strTaglia = DSDettagli.Tables(0).Rows(CurRow).Item("Taglia").ToString
            strColore = DSDettagli.Tables(0).Rows(CurRow).Item("Colore").ToString


            If DSDettagli.Tables(0).Rows(CurRow).Item("TotImponibileRicavo") Is System.DBNull.Value Then
                dblImponibileRicavo = 0
            Else
                dblImponibileRicavo = DSDettagli.Tables(0).Rows(CurRow).Item("TotImponibileRicavo")
            End If

            ' intIDOrdine and intIDDDT are declared outside the loop and assigned only for types 5
            ' and 1, so for any other included type both stay 0 on every row. For a DDT, each row
            ' takes its order link from its own IDOrigineOrdine value.
            If intIDTipoDocIncluso = eTipoDoc.OrdiniCliente Then
                intIDOrdine = intIDDocIncluso
                intIDDDT = 0
            ElseIf intIDTipoDocIncluso = eTipoDoc.Ddt Then
                intIDDDT = intIDDocIncluso
                If DSDettagli.Tables(0).Rows(CurRow).Item("IDOrigineOrdine") Is System.DBNull.Value Then
                    intIDOrdine = 0
                Else
                    intIDOrdine = DSDettagli.Tables(0).Rows(CurRow).Item("IDOrigineOrdine")
                End If

            End If

            'Origine formato riga
            If DSDettagli.Tables(0).Rows(CurRow).Item("IDFormato") Is System.DBNull.Value Then
                intOrigineFormatoRiga = 0
            Else
                intOrigineFormatoRiga = DSDettagli.Tables(0).Rows(CurRow).Item("IDFormato")
            End If

            ' RowCount is read just before Rows.Add, so intRowCount is always the index of the
            ' newly added last row.
            intRowCount = Me.dgDettagli.RowCount
            Me.dgDettagli.Rows.Add()

            Me.dgDettagli.Item("colIDFormato", intRowCount).Value = intOrigineFormatoRiga

            If intIDTipologiaArticolo = 99 Then 'Se riga commento metto a zero l'OrigineDDT
                Me.dgDettagli.Item("IDOrigineDDT", intRowCount).Value = 0
                Me.dgDettagli.Item("IDOrigineOrdine", intRowCount).Value = 0
            Else
                Me.dgDettagli.Item("IDOrigineDDT", intRowCount).Value = intIDDDT
                Me.dgDettagli.Item("IDOrigineOrdine", intRowCount).Value = intIDOrdine
            End If

            Me.dgDettagli.Item(nCol_IDRiga, intRowCount).Value = 0
            Me.dgDettagli.Item(nCol_IDDocumento, intRowCount).Value = intIDDocumento
            ' The number cell joins the document number, the year part (which already starts with
            ' a slash) and the series suffix. For example, number 15 with series B reads 15, then
            ' the slash and the year, then B.
            Me.dgDettagli.Item(nCol_NumDoc, intRowCount).Value = Trim(Me.txtNumDoc.Text) & Trim(Me.txtNumerazAnno.Text) & Trim(Me.cmbNr2.Text)
            Me.dgDettagli.Item(nCol_CodArticolo, intRowCount).Value = strCodArticolo
            Me.dgDettagli.Item(nCol_categoria, intRowCount).Value = strCategoria
            Me.dgDettagli.Item(nCol_Descrizione, intRowCount).Value = strDescrizione
            Me.dgDettagli.Item(nCol_UnitàM, intRowCount).Value = strUnitàMisura
            Me.dgDettagli.Item(nCol_Listino, intRowCount).Value = intListino

            ' The edit icon is disabled only for rows without an article whose tipologia is 99 or
            ' 0. Article-less rows of tipologia 5, and every row with an article, get the active
            ' icon.
            If intIDArticolo = 0 And intIDTipologiaArticolo = 5 Then
                Me.dgDettagli.Item("col_ModArticolo", intRowCount).Value = My.Resources.edita_InRiga
            ElseIf intIDArticolo = 0 And intIDTipologiaArticolo = 99 Then
                Me.dgDettagli.Item("col_ModArticolo", intRowCount).Value = My.Resources.edita_InRigaDIsabled
            ElseIf intIDArticolo = 0 And intIDTipologiaArticolo = 0 Then
                Me.dgDettagli.Item("col_ModArticolo", intRowCount).Value = My.Resources.edita_InRigaDIsabled
            Else
                Me.dgDettagli.Item("col_ModArticolo", intRowCount).Value = My.Resources.edita_InRiga
            End If


            ' For non-comment rows, each lookup column shows either a prompt when its id is 0 or
            ' the looked-up description followed by "  (Apri...)". Comment rows (99) get empty
            ' text in all three columns.
            If intIDTipologiaArticolo <> 99 Then
                'IVA
                If intIDCodiceIva = 0 Then
                    Me.dgDettagli.Item(nCol_AliquotaIVA, intRowCount).Value = "Selezionare Aliquota"
                Else
                    Me.dgDettagli.Item(nCol_AliquotaIVA, intRowCount).Value = (Mod_TabCodiciIva.SQL_RicavaDescrIva(intIDCodiceIva).ToString & "  (Apri...)")
                End If

                'CENTRO DI COSTO
                If intIDCentroDiCosto = 0 Then
                    Me.dgDettagli.Item(ncol_CentroDiCosto, intRowCount).Value = "Centri di Costo  (Apri...)"
                Else
                    strCentroDiCosto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroDiCosto & ""))
                    Me.dgDettagli.Item(ncol_CentroDiCosto, intRowCount).Value = (strCentroDiCosto & "  (Apri...)")
                End If

                '_____________________________________________________________
                'TIPO DI CONTO'
                If intIDTipoConto = 0 Then
                    Me.dgDettagli.Item(ncol_TipoConto, intRowCount).Value = "Tipo di Conto  (Apri...)"
                Else
                    strTipoConto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto & ""))
                    Me.dgDettagli.Item(ncol_TipoConto, intRowCount).Value = (strTipoConto & "  (Apri...)")
                End If
                '__________________________________________________________________________
            Else
                Me.dgDettagli.Item(nCol_AliquotaIVA, intRowCount).Value = ""
                Me.dgDettagli.Item(ncol_CentroDiCosto, intRowCount).Value = ""
                Me.dgDettagli.Item(ncol_TipoConto, intRowCount).Value = ""

            End If

            'Modifica listino in griglia
            If intIDArticolo <> 0 Then
                If intListino = 0 Then
                    Me.dgDettagli.Item(ncol_ModListino, intRowCount).Value = "Nessun Listino"
                Else
                    Me.dgDettagli.Item(ncol_ModListino, intRowCount).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(intListino) & "  (Apri...)"
                End If

                'MAGAZZINO _________________________
                If intIDMagazzino = 0 Then
                    Me.dgDettagli.Item(nCol_Magazzino, intRowCount).Value = "Magazzino  (Apri...)"
                Else
                    strMagazzino = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino & ""))
                    Me.dgDettagli.Item(nCol_Magazzino, intRowCount).Value = (strMagazzino & "  (Apri...)")
                End If
                '_____________________________________________________________

                Me.dgDettagli.Item(nCol_StoricoPrz, intRowCount).Value = "Storico Prezzi"
            Else
                Me.dgDettagli.Item(ncol_ModListino, intRowCount).Value = ""
                Me.dgDettagli.Item(nCol_StoricoPrz, intRowCount).Value = ""
                Me.dgDettagli.Item(nCol_Magazzino, intRowCount).Value = ""
            End If
            ' These id and value columns are written for every row, including comment rows whose
            ' labels were blanked above.
            Me.dgDettagli.Item(ncol_IDCentroDiCosto, intRowCount).Value = intIDCentroDiCosto
            Me.dgDettagli.Item("colIDMagazzino", intRowCount).Value = intIDMagazzino
            Me.dgDettagli.Item("TotImponibileRicavo", intRowCount).Value = dblImponibileRicavo
            ' The quantity is stored as text formatted to SQL_intNumDecQta decimals, while prices,
            ' discounts and totals are stored as numbers.
            Me.dgDettagli.Item(nCol_Quantità, intRowCount).Value = Convert.ToString(FormatNumber(dblQuantità, SQL_intNumDecQta))
            Me.dgDettagli.Item(ncol_NumColli, intRowCount).Value = intNumColli
            ' The source unit price fills both the 4-decimal column and the VAT-excluded column.
            ' The VAT-included column is derived from it through CalcoloIVA, using the row's VAT
            ' code id.
            Me.dgDettagli.Item(nCol_PrzUnit4dec, intRowCount).Value = dblPrezzoUnitario
            Me.dgDettagli.Item(nCol_PrzIvaEscl, intRowCount).Value = dblPrezzoUnitario
            Me.dgDettagli.Item(ncol_PrzIvaIncl, intRowCount).Value = CalcoloIVA(dblPrezzoUnitario, intIDCodiceIva)
            Me.dgDettagli.Item(nCol_Sconto1, intRowCount).Value = dblSconto1
            Me.dgDettagli.Item(nCol_Sconto2, intRowCount).Value = dblSconto2
            Me.dgDettagli.Item(nCol_Sconto3, intRowCount).Value = dblSconto3
            Me.dgDettagli.Item(nCol_Sconto4, intRowCount).Value = dblSconto4
            Me.dgDettagli.Item(nCol_Sconto5, intRowCount).Value = dblSconto5
            ' The source totals are copied as they are, before the row calculation runs.
            Me.dgDettagli.Item(nCol_TotImponibile, intRowCount).Value = dblTotImponibile
            Me.dgDettagli.Item(nCol_TotImposta, intRowCount).Value = dblTotImposta
            Me.dgDettagli.Item(nCol_IDarticolo, intRowCount).Value = intIDArticolo
            Me.dgDettagli.Item(nCol_IDCodIva, intRowCount).Value = intIDCodiceIva
            Me.dgDettagli.Item(nCol_Anno, intRowCount).Value = intAnnoDocumento
            Me.dgDettagli.Item(nCol_IDCategorie, intRowCount).Value = intIDCategorie
            Me.dgDettagli.Item(nCol_Provv, intRowCount).Value = dblProvvigione
            Me.dgDettagli.Item(nCol_percentRic, intRowCount).Value = dblPercentoRic
            Me.dgDettagli.Item(nCol_prezzoAcquisto, intRowCount).Value = dblPrzAcquisto
            Me.dgDettagli.Item(nCol_CalcRitAcconto, intRowCount).Value = bitCalcRitAcconto
            Me.dgDettagli.Item(nCol_IDTipoConto, intRowCount).Value = intIDTipoConto
            Me.dgDettagli.Item(nCol_IDDocIncluso, intRowCount).Value = intIDDocIncluso
            Me.dgDettagli.Item(nCol_IDTipoDocIncluso, intRowCount).Value = intIDTipoDocIncluso

            If bitDuplicazioneDoc = False Then 'se sto duplicando un documento lascio come era il documento originale altrimenti resetto lo stato del magazzino
                ' Outside duplication the stock flag is inverted: a source row with Scarica True
                ' arrives unchecked, and one with False arrives checked.
                If bitScarica = True Then
                    Me.dgDettagli.Item(nCol_ScaricaMagazzino, intRowCount).Value = False
                Else
                    Me.dgDettagli.Item(nCol_ScaricaMagazzino, intRowCount).Value = True
                End If
            Else
                Me.dgDettagli.Item(nCol_ScaricaMagazzino, intRowCount).Value = bitScarica
                ' When duplicating, the included-document ids written just above are cleared to 0,
                ' so the new rows keep no link to the source document.
                Me.dgDettagli.Item(nCol_IDDocIncluso, intRowCount).Value = 0
                Me.dgDettagli.Item(nCol_IDTipoDocIncluso, intRowCount).Value = 0

            End If

            ' The lot cells are formatted by tipologia before the lot serial and dates are written
            ' into them.
            FormattaCellaLottiEScadenze(intRowCount, intIDTipologiaArticolo)

            FormattaCellaPrezziEImporti(intRowCount)
            Me.dgDettagli.Item(ncol_SerialeLotto, intRowCount).Value = strSerialeLotto
            Me.dgDettagli.Item(ncol_DataScadLotto, intRowCount).Value = strScadenzaLotto
            Me.dgDettagli.Item(ncol_IDTipologiaArt, intRowCount).Value = intIDTipologiaArticolo
            Me.dgDettagli.Item(ncol_IdFornRif, intRowCount).Value = intIdFornRif
            Me.dgDettagli.Item(ncol_NomeFornRif, intRowCount).Value = strFornRif
            Me.dgDettagli.Item(nCol_DataProdLotto, intRowCount).Value = strProduzioneLotto
            Me.dgDettagli.Item("colCodProduzione", intRowCount).Value = intCodProduzione

            Me.dgDettagli.Item("col_CompSaldato", intRowCount).Value = bitCompensoServizioSaldato
            Me.dgDettagli.Item("col_ImportoCompenso", intRowCount).Value = dblImpCompenso

            Me.dgDettagli.Item(ncol_IDTaglia, intRowCount).Value = intIDTaglia
            Me.dgDettagli.Item(ncol_IDColore, intRowCount).Value = intIDColore
            Me.dgDettagli.Item(ncol_Colore, intRowCount).Value = strColore
            Me.dgDettagli.Item(ncol_Taglia, intRowCount).Value = strTaglia

            ' This runs only after every cell of the row is filled, so the row calculation works
            ' on the complete copied values.
            CalcoliInDettagli(intRowCount)

            intRowCount = intRowCount + 1
        Next

        ' The e-invoice document code is set to "TD24" only when DDT rows are included into an
        ' invoice (type 2) whose kind is not "FNDA". It runs once, after all rows are added.
        If intIDTipoDocIncluso = eTipoDoc.Ddt And intTipoDocumento = eTipoDoc.Fatture Then
            If strTipoFatt <> "FNDA" Then
                GetCodificaFattPA("TD24")
            End If
        End If
        ' The payment balance is recalculated once for the whole batch, not once per row.
        RicalcolaSaldoPagamenti()

    End Sub

    ''' <summary>
    ''' Opens the service list only after the customer check passes. An empty document id is passed
    ''' as 0, and the list opens in "Ricavo" mode with this form's type, name and document date.
    ''' </summary>
    Private Sub btnInsServizi_Click(sender As Object, e As EventArgs) Handles btnInsServizi.Click
        Dim IDCorrente As Integer
        If VerificaInserimentoNominativo() = False Then Exit Sub
        If VerificaLunghezzaNulla.Len2(Me.txtIDDoc.Text) = 0 Then
            IDCorrente = 0
        Else
            IDCorrente = Convert.ToInt32(Me.txtIDDoc.Text)
        End If

        visElencoServizi(Me, IDCorrente, intTipoDocumento, "Ricavo", Me.Name, DataDocumento)

    End Sub

    ''' <summary>
    ''' Adds the installments of the chosen payment method automatically, but only when Registra is
    ''' True (NuovoDocumento sets it), a payment is chosen and the grid has at least one row.
    ''' Installments are built first, then the balance is recalculated from them.
    ''' </summary>
    Sub InserisciPagamentiPredefinitiAutom()
        If Registra = False Then Exit Sub

        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            Exit Sub
        End If

        If dgDettagli.RowCount = 0 Then Exit Sub
        InserisciRateInCollection(False, False)
        RicalcolaSaldoPagamenti()
    End Sub

    ''' <summary>
    ''' Lets the user pick the destination country with visStati, then writes its description and
    ''' its ISO code into the committente field.
    ''' </summary>
    Private Sub btnNazioneD_Click(sender As Object, e As EventArgs) Handles btnNazioneD.Click

        Dim anterior As String
        Dim StrNazione As String

        ' Any exception ends the handler without a message, and fields already written keep their
        ' new values.
        Try
            ' Set to zero first, so a selection left over from an earlier dialog cannot be taken
            ' as the new choice.
            intElementoSel = 0

            anterior = Trim(cmbNazione_D.Text)


            visStati()

            ' A cancelled or empty pick leaves intElementoSel at 0, so the previous text is put
            ' back.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                cmbNazione_D.Text = anterior
                Exit Sub
            End If

            ' The description and the ISO code are read in two separate queries on the same
            ' IDStato.
            StrNazione = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_CodiciISOStati WHERE IDStato = " & intElementoSel & ""))

            cmbNazione_D.Text = StrNazione

            txtCodNazione_Committente.Text = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE IDStato = " & intElementoSel & ""))

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same flow as btnNazioneD_Click for the second destination, but it reads the description
    ''' through ModSQL_Tab_CodiciISOStati and sets no ISO code.
    ''' </summary>
    Private Sub btnNazioneD2_Click(sender As Object, e As EventArgs) Handles btnNazioneD2.Click

        Dim anterior As String
        Dim strNazione As String

        Try
            intElementoSel = 0

            anterior = Trim(cmbNazione_D2.Text)


            visStati()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                cmbNazione_D2.Text = anterior
                Exit Sub
            End If

            strNazione = Trim(ModSQL_Tab_CodiciISOStati.SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = " & intElementoSel & ""))

            cmbNazione_D2.Text = strNazione
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The country boxes turn yellow while focused and return to white on leaving.
    ''' </summary>
    Private Sub cmbNazione_D_GotFocus(sender As Object, e As EventArgs) Handles cmbNazione_D.GotFocus
        YellowColor(cmbNazione_D)
    End Sub
    Private Sub cmbNazione_D_LostFocus(sender As Object, e As EventArgs) Handles cmbNazione_D.LostFocus
        WhiteColor(cmbNazione_D)
    End Sub

    Private Sub cmbNazione_D2_GotFocus(sender As Object, e As EventArgs) Handles cmbNazione_D2.GotFocus
        YellowColor(cmbNazione_D2)
    End Sub
    Private Sub cmbNazione_D2_LostFocus(sender As Object, e As EventArgs) Handles cmbNazione_D2.LostFocus
        WhiteColor(cmbNazione_D2)
    End Sub

    ''' <summary>
    ''' Returns whether a detail can be inserted. For every type except 8 (receipt), the customer id
    ''' text must be non-empty and not "0"; otherwise a message is shown and False is returned.
    ''' </summary>
    Function VerificaInserimentoNominativo() As Boolean
        If intTipoDocumento <> eTipoDoc.VenditaDiretta Then
            If VerificaLunghezzaNulla.Len2(txtIDAnagrafica.Text) = 0 Or (txtIDAnagrafica.Text = "0") Then
                MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "attenzione")
                Return False
            Else
                Return True
            End If

        Else 'sto inserendo un documento che propone il CLIENTE GENERICO
            'CERCO DI PREIMPOSTARE IL MODALITA DI PAGAMENTO PECHè VERRà PROPOSTO IL CLIENTE GENERICO

            If VerificaLunghezzaNulla.Len2(txtNomInModifica.Text) = 0 Then
                intIDCliente = 0 'per il cliente generico va a zero
                txtNomInModifica.Text = "CLIENTE GENERICO"
                Dim bitPagamPredefinito As Boolean = True
                ' The Boolean is concatenated as its text, so the filter reads AND Predefinito =
                ' 'True'.
                Dim Criterio As String = "AND Predefinito = '" & bitPagamPredefinito & "'"
                Dim CampoOrder As String = Nothing
                Dim DSModPagam As DataSet = SQL_DSTabPagamenti(Criterio, CampoOrder)
                Dim intIDModPagam As Integer
                Dim Scorri As Integer

                ' If several payment methods are marked as default, the last row wins. With none,
                ' intIDModPagam keeps its default of 0, and 0 is what gets selected.
                For Scorri = 0 To DSModPagam.Tables(0).Rows.Count - 1
                    If DSModPagam.Tables(0).Rows(Scorri).Item("IDModPagamento") Is System.DBNull.Value Then
                        intIDModPagam = 0
                    Else
                        intIDModPagam = DSModPagam.Tables(0).Rows(Scorri).Item("IDModPagamento")
                    End If
                Next
                cmbPagamento.SelectedValue = intIDModPagam

            End If


            ' For receipts the check always passes, whether or not a name was already present.
            Return True

        End If
    End Function

    ''' <summary>
    ''' In "VISIONE" mode the name box turns WhiteSmoke instead of getting the yellow focus
    ''' highlight.
    ''' </summary>
    Private Sub cmbNominativo_GotFocus(sender As Object, e As EventArgs)
        If strTipoFatt = "VISIONE" Then
            Me.txtNomInModifica.BackColor = Color.WhiteSmoke
        Else
            YellowColor(txtNomInModifica)
        End If

    End Sub

    Private Sub cmbNominativo_LostFocus(sender As Object, e As EventArgs)
        WhiteColor(txtNomInModifica)
    End Sub

    Public Sub NuovoDocumento()
        Dim strPredefinito As String
        Dim Utente As String
        Dim StrIDSpesa As String

        ' Setting Registra to True marks the form as registering a new document;
        ' InserisciPagamentiPredefinitiAutom acts only while it is set.
        Registra = True
        btnRegistra.Text = "Registra"
        BtnFatturaEmessa.Visible = False
        lblFatturaEmessa.Visible = False

        opzStampaPagamentiAggiornati.Visible = False
        opzStampaPagPrimaRegistrazione.Visible = False
        ' The article collection is cleared before PulisciCampi, so no articles from the
        ' previously shown document remain.
        CollectionArtInDoc.Clear()

        PulisciCampi()

        ' The code of the current company becomes the administration reference text.
        Utente = cl.sqlScalar_str("SELECT CodAzienda FROM AZIENDA WHERE IDAzienda= " & intIDAziendaCorrente & "")
        txtRiferimentoAmministrazione.Text = Utente


        'Data del giorno
        DataDocumento = DataNow.Date
        Me.DataDoc.Value = DataDocumento.Date
        ' The year comes from the document date and drives both the new number and the "/year"
        ' part shown next to it.
        Me.intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)


        ' The stored original date is cleared so the new document carries none.
        _DataDocumentoOriginale = Nothing
        Select Case intTipoDocumento
            Case eTipoDoc.Ddt 'DDT
                PulisciSkTrasporto()
                Me.opzStampaSchedaTrasporto.Checked = False
                AbilitaDisabilitaSkrasporti()
                panStatoDoc.Visible = False
            Case eTipoDoc.Fatture 'fatture

                ' Among invoices, only the "FACC" kind also clears the transport sheet and resets
                ' its controls, as a DDT does.
                If strTipoFatt = "FACC" Then
                    PulisciSkTrasporto()
                    Me.opzStampaSchedaTrasporto.Checked = False
                    AbilitaDisabilitaSkrasporti()
                End If

                ' The production-date option is shown unchecked only when the configuration
                ' enables it; otherwise its visibility is left unchanged.
                If Mod_CreaFileConfig._DataProdLottoUgualeADataDoc() = True Then
                    Me.opzDataProduzLotto.Visible = True
                    Me.opzDataProduzLotto.Checked = False
                End If

                Me.panStatoDoc.Visible = True


                InizializzaSchedaFatturazioneElettronica()

            Case eTipoDoc.notediAccredito

                InizializzaSchedaFatturazioneElettronica()

            Case eTipoDoc.OrdineAlFornitore 'Ordine a fonitore
                panStatoDoc.Visible = False
            Case eTipoDoc.OrdiniCliente 'Ordine Cliente
                panStatoDoc.Visible = False
            Case eTipoDoc.Preventivi 'Offerta
                panStatoDoc.Visible = False
            Case eTipoDoc.VenditaDiretta 'scontrino
                Me.txtNomInModifica.Visible = True

        End Select
        'i documenti fatt_elettronica devono stare insieme e il numero non può essere personalizzato


        If DocFattElettronica = 0 Then
            cmbNr2.Text = SQL_NumerazionePredef(intTipoDocumento)
        Else
            ' E-invoice documents take the series stored as NumFattPA in the current company's
            ' parameters row.
            Dim NumPec As String = cl.sqlScalar_str("SELECT NumFattPA FROM TAB_PARAMETRI WHERE IDAzienda= " & intIDAziendaCorrente & "")
            cmbNr2.Text = NumPec
            cmbNr2.Enabled = False
            btnNumerazione.Visible = False
        End If

        Dim strNumeraz2 As String
        ' An empty series becomes "", otherwise its trimmed text. The series must be set before
        ' this point, because SQL_NuovoNumeroDoc computes the number from the year, the series and
        ' the type together.
        If Len2(cmbNr2.Text) = 0 Then
            strNumeraz2 = ""
        Else
            strNumeraz2 = Trim(cmbNr2.Text)
        End If

        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumeraz2, intTipoDocumento)
        txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))

        ' Receipts start with the generic customer and put focus on the barcode field; other types
        ' put focus on the customer name.
        If intTipoDocumento = eTipoDoc.VenditaDiretta Then
            Me.ImpostaXClienteGenerico()
            txtBarcode.Focus()
        Else
            Me.txtNomInModifica.Focus()
        End If

        StrIDSpesa = CStr(intTipoDocumento)

        ' The default charge is a stored text keyed by "lblSpesapredefinita" plus the type number,
        ' for example "lblSpesapredefinita2" for invoices. A non-empty text makes this test true.
        If Len2(_VisStatoCampoTesto("lblSpesapredefinita" & StrIDSpesa, Me.Name)) Then
            strPredefinito = _VisStatoCampoTesto("lblSpesapredefinita" & StrIDSpesa, Me.Name)
        Else
            strPredefinito = 0
        End If

        'se esiste un importo spesa predefinito per il documento inserisco la spesa
        If strPredefinito <> 0 Then
            ' The comparison above converts the text to a number, so the stored value is expected
            ' to be numeric. A value of 0, or no stored value, adds no charge.
            CalcInserisciSpesa(strPredefinito)
        End If
    End Sub

    ''' <summary>
    ''' Switches to the generic customer through the same routine that NuovoDocumento uses for
    ''' receipts.
    ''' </summary>
    Private Sub lnk_ClienteGenerico_Click(sender As Object, e As EventArgs) Handles lnk_ClienteGenerico.Click
        ImpostaXClienteGenerico()
    End Sub

End Class
