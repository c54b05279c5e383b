Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.VariabiliGlobaliDoc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Int16
Imports System.Math
Imports System.Threading.Thread
Imports System.Text.RegularExpressions.Regex
Imports System.Net.Mail
Imports ClosedXML.Excel
Imports ClosedXML
Imports System.Drawing.Text


Partial Public Class Form_DDTFornitori
    Inherits Form

    ''' <summary>
    ''' Fills one grid row for an article. It reads the ARTICOLI record and resolves labels and IDs
    ''' through lookups, then lets ClassFormati and ClassUltimoPrezzo adjust the description, prices
    ''' and discounts. Manual-price and config overrides follow, then every cell is written, and the
    ''' row is recalculated and selected. A new row is appended unless bitmodificaInRiga is set, in
    ''' which case row numRIgaDaMdificare is overwritten. Any exception is caught here and shown in
    ''' a message box, so callers never see it.
    ''' </summary>
    Public Sub InserisciArticoloInRiga(ByVal QtaInsArticolo As Decimal, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer, ByVal strSerialeLotto As String, ByVal DataScadenzaLotto As Date?, ByVal intIDTaglia As Integer, ByVal intIDColore As Integer, ByVal strColore As String, ByVal strTaglia As String, ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String, ByVal DataProduzioneLotto As Date?)

        Try
            ' A zero or negative article ID leaves the grid untouched, so intIDArt is always
            ' positive from here on.
            If intIDArt <= 0 Then Exit Sub

            ' Assigning Nothing to a Decimal or Integer gives 0, so every "= Nothing" or "<>
            ' Nothing" test in this method is really a test against zero, and a genuine 0 is
            ' treated as missing.
            Dim Valsconto1 As Decimal = Nothing
            Dim Valsconto2 As Decimal = Nothing
            Dim Valsconto3 As Decimal = Nothing
            Dim Valsconto4 As Decimal = Nothing
            Dim Valsconto5 As Decimal = Nothing

            '----------------------------------------------
            ' Memorizzo il num riga da inserire o cambiare
            '----------------------------------------------
            Dim intNumRiga As Integer = 0
            '-----------------------------------------------
            Dim intIDAliquotaIva As Integer = Nothing
            ' intIDListino is never assigned in this method, so ClassUltimoPrezzo always receives
            ' 0 for it.
            Dim intIDListino As Integer = Nothing
            Dim IDCategoria As Integer = Nothing
            Dim intIDContoAcquisto As Integer = Nothing
            Dim intIDanagraficaCliente As Integer = Nothing
            Dim intIDTipoArticolo As Integer = Nothing
            Dim IDCentroDiCosto As Integer = Nothing
            Dim intIDMagazzinoAssociato As Integer = Nothing
            Dim ValintIDFormato As Integer = Nothing
            Dim IDSottoCategoria As Integer = Nothing
            Dim strNumDocumento As String = ""
            Dim strCodArtFornitore As String = ""
            Dim strDescrizione As String = ""
            Dim strUM As String = ""
            Dim strCategoria As String = ""
            Dim strSottoCategoria As String = ""
            Dim StrMarca As String = ""
            Dim ValprzUnit As Decimal = Nothing
            Dim ValprzUnitIvato As Decimal = Nothing

            ' Turns a reader field into an Integer. Nothing and DBNull give 0, and so does any
            ' value Convert.ToInt32 rejects, so one bad field never aborts the row.
            Dim fnIntero As Func(Of Object, Integer) = Function(valore As Object) As Integer
                                                            If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                Return 0
                                                            Else
                                                                Try
                                                                    Return Convert.ToInt32(valore)
                                                                Catch
                                                                    Return 0
                                                                End Try
                                                            End If
                                                        End Function

            ' Decimal counterpart, parsed with the current culture, so under an Italian culture
            ' the text "12,50" reads as 12.5. Null, DBNull or unparsable input yields 0.
            Dim fnDecimale As Func(Of Object, Decimal) = Function(valore As Object) As Decimal
                                                              If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                  Return 0D
                                                              Else
                                                                  Try
                                                                      Return Convert.ToDecimal(valore, CultureInfo.CurrentCulture)
                                                                  Catch
                                                                      Return 0D
                                                                  End Try
                                                              End If
                                                          End Function

            ' Returns trimmed text with Nothing and DBNull mapped to an empty string, so text
            ' cells never receive DBNull.
            Dim fnTesto As Func(Of Object, String) = Function(valore As Object) As String
                                                          If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                              Return ""
                                                          Else
                                                              Return Convert.ToString(valore).Trim()
                                                          End If
                                                      End Function

            ' Same rules as fnIntero, applied to control values: an empty supplier ID text box
            ' makes Convert.ToInt32 throw, which is caught and gives 0.
            Dim fnInteroCtrl As Func(Of Object, Integer) = Function(valore As Object) As Integer
                                                                If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                    Return 0
                                                                Else
                                                                    Try
                                                                        Return Convert.ToInt32(valore)
                                                                    Catch
                                                                        Return 0
                                                                    End Try
                                                                End If
                                                            End Function

            ' The document number written on each row joins the trimmed number and the trimmed
            ' cmbNr2 text, e.g. "125" and "A" give "125A".
            strNumDocumento = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)
            intIDanagraficaCliente = fnInteroCtrl(txtIDFornitore.Text)
            IDCentroDiCosto = fnInteroCtrl(cmbCentriDiCosto.SelectedValue)
            ' DataDocumento and intAnnoDocumento are not locals, so this also updates them for
            ' other code. The year is later written to each row's year column.
            DataDocumento = dteDataRegDoc.Value.Date
            intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

            ' In base SelezioneArticolo inserisco i valori definiti in Alfa Articoli nel Datagrid
            Dim strSelectArt As String = "SELECT IDTipologiaArticolo, IDMagazzinoAssociato, CodiceArticolo, SoggDetrFiscale, PercDetrFiscale, Descrizione, UM, IDcategorie, Marca, IDSottocategoria, IDContoAcquisti, IDContoVendita, IDAnagraficaFornitore, Sc1Art, Sc2Art, Sc3Art, PrezzoFornitore, PrezzoFornitoreIvato" _
                & ", " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = " & intIDArt


            '-------------------------------------------------------------------------
            Using CmdArt As SqlClient.SqlCommand = cl._command_for_SqlDataReader(strSelectArt, Nothing, Nothing, 0)
                ' CloseConnection ties the connection to the reader, so leaving the Using block
                ' closes both. If no ARTICOLI row matches, the loop never runs and nothing is
                ' added to the grid.
                Using Dr_Art = CmdArt.ExecuteReader(CommandBehavior.CloseConnection)

                    While Dr_Art.Read

                        intIDTipoArticolo = fnIntero(Dr_Art("IDTipologiaArticolo"))

                        strCodArtFornitore = fnTesto(Dr_Art("CodiceArticolo"))
                        strDescrizione = fnTesto(Dr_Art("Descrizione"))


                        ' ClassFormati receives the article ID, the description and the form
                        ' itself. Its Descrizione replaces the one read from ARTICOLI, and its
                        ' IDFormato is stored later in colIDFormato.
                        Dim clsFormati As New ClassFormati With {.IDArticolo = intIDArt, .Descrizione = strDescrizione}
                        clsFormati.SelezionaFormato(Me)
                        strDescrizione = clsFormati.Descrizione
                        ValintIDFormato = clsFormati.IDFormato

                        strUM = fnTesto(Dr_Art("UM"))

                        IDCategoria = fnIntero(Dr_Art("IDcategorie"))

                        intIDMagazzinoAssociato = fnIntero(Dr_Art("IDMagazzinoAssociato"))

                        ' The category ID is kept for nCol_IDCategorie, and its description is
                        ' what the category column shows.
                        strCategoria = Mod_FunzioniSQL.SQL_RicavacategoriaXID(IDCategoria)

                        IDSottoCategoria = fnIntero(Dr_Art("IDSottocategoria"))

                        ' The subcategory name is looked up only for a non-zero ID; zero leaves an
                        ' empty label.
                        If IDSottoCategoria <> Nothing Then
                            strSottoCategoria = fnTesto(cl.sqlScalar_str("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = " & IDSottoCategoria))
                        Else
                            strSottoCategoria = ""
                        End If

                        StrMarca = fnTesto(Dr_Art("Marca"))

                        ' The article's own purchase account wins. When it is missing or zero, the
                        ' default IDContoAcq from TAB_PARAMETRI is used.
                        If fnIntero(Dr_Art("IDContoAcquisti")) = Nothing Then
                            intIDContoAcquisto = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
                        Else
                            intIDContoAcquisto = fnIntero(Dr_Art("IDContoAcquisti"))

                        End If

                        ' IMPOSTA L'ALIQUOTA IVA DA UTILIZZARE
                        ' L'iva prende quella predefinita del tipo cliente, non dell'articolo

                        Dim blnIvaPredefinita As Boolean = Mod_FunzioniSQL.SQL_VerifIvaPredefNominativo(intIDanagraficaCliente)
                        ' When the supplier has a predefined VAT code, that code comes from
                        ' ANAGRAFICA and stays fixed. Otherwise the article's code is only a first
                        ' value that ClassUltimoPrezzo may replace below.
                        If blnIvaPredefinita = True Then
                            intIDAliquotaIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDanagraficaCliente, Nothing)
                        Else
                            intIDAliquotaIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

                        End If

                        ' The same supplier ID is passed as both client and supplier, and the
                        ' listino is 0.
                        Dim clsUltima = New ClassUltimoPrezzo With
                            {
                                .IntTipoDocumento = intTipoDocumento,
                                .IntIDCliente = intIDanagraficaCliente,
                                .IntIDFornitore = intIDanagraficaCliente,
                                .IntIDArticolo = intIDArt,
                            .BitIVAPredefinita = blnIvaPredefinita,
                              .IntIDCIva = intIDAliquotaIva,
                            .IntIDListino = intIDListino,
                            .StrDescrizione = strDescrizione
                                }

                        ' ValorizzaPrezzi gets the reader while it is positioned on the current
                        ' article row. Its prices, five discounts and description are copied out
                        ' straight after.
                        clsUltima.ValorizzaPrezzi(Dr_Art)

                        ValprzUnit = clsUltima.ValprzUnit
                        ValprzUnitIvato = clsUltima.ValprzUnitIvato
                        Valsconto1 = clsUltima.Valsconto1
                        Valsconto2 = clsUltima.Valsconto2
                        Valsconto3 = clsUltima.Valsconto3
                        Valsconto4 = clsUltima.Valsconto4
                        Valsconto5 = clsUltima.Valsconto5

                        strDescrizione = clsUltima.StrDescrizione

                        '-------------------------------------------------
                        ' In intIDAliquotaIva va lasciata l'Iva del cliente o fornitore appurata in clsUltima.
                        ' Se l'Iva non è predefinita del nominativo assegnamo quella trovata in clsUltima
                        If blnIvaPredefinita = False Then
                            ' Only in the non-predefined case is the VAT code taken from
                            ' clsUltima; with a predefined code the supplier's value from
                            ' ANAGRAFICA is kept.
                            intIDAliquotaIva = clsUltima.IntIDCIva
                        End If

                        ' With manual price entry, the proposed prices are replaced by the form's
                        ' text boxes. The net price comes from txtPrz4Dec, but only when txtPrezzo
                        ' is also non-empty; either box empty gives 0. The gross price comes from
                        ' txtPrezzoIvato, and unparsable text gives 0 through fnDecimale.
                        If insPrzManuale = True Then
                            If VerificaLunghezzaNulla.Len2(txtPrezzo.Text) = 0 Then
                                ValprzUnit = 0
                            Else
                                If VerificaLunghezzaNulla.Len2(txtPrz4Dec.Text) = 0 Then
                                    ValprzUnit = 0
                                Else
                                    ValprzUnit = fnDecimale(txtPrz4Dec.Text)
                                End If
                            End If
                            If VerificaLunghezzaNulla.Len2(txtPrezzoIvato.Text) = 0 Then
                                ValprzUnitIvato = 0
                            Else
                                ValprzUnitIvato = fnDecimale(txtPrezzoIvato.Text)
                            End If
                        End If

                        Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDAliquotaIva)

                        strCategoria = Mod_FunzioniSQL.SQL_RicavacategoriaXID(IDCategoria)

                        '------------------------------
                        ' se sto modificando la riga, leggo il numero da datagrid
                        '-----------------------------
                        If bitmodificaInRiga = True Then
                            ' When editing, the row index comes from numRIgaDaMdificare. The
                            ' prices are reset to the article's supplier prices, overriding both
                            ' ClassUltimoPrezzo and any manual entry, though the config overrides
                            ' further down can still replace them.
                            intNumRiga = numRIgaDaMdificare
                            ValprzUnit = fnDecimale(Dr_Art("PrezzoFornitore"))
                            ValprzUnitIvato = fnDecimale(Dr_Art("PrezzoFornitoreIvato"))
                        Else
                            ' se sto inserendo riga, assegno il numero maggiore di quelli presenti in griglia
                            intNumRiga = dgDettagli.RowCount
                            ' The index is taken before adding, so it names the new row: with rows
                            ' 0 to 2 present, RowCount is 3 and the added row is row 3.
                            dgDettagli.Rows.Add()
                        End If

                        '-------------------------------

                        dgDettagli("IDFattura", intNumRiga).Value = intIDBollaAcq

                        dgDettagli(nCol_NumDoc, intNumRiga).Value = strNumDocumento

                        '------------------
                        dgDettagli(nCol_CodArticolo, intNumRiga).Value = strCodArtFornitore
                        '------------------
                        dgDettagli(nCol_categoria, intNumRiga).Value = strCategoria
                        dgDettagli("col_SottoCategoria", intNumRiga).Value = strSottoCategoria
                        dgDettagli("col_Marca", intNumRiga).Value = StrMarca
                        dgDettagli(nCol_Descrizione, intNumRiga).Value = strDescrizione
                        dgDettagli(nCol_UnitàM, intNumRiga).Value = strUM

                        ' A zero VAT code at this point falls back to the article's code. If that
                        ' is zero too, the cell shows a prompt to pick a rate instead of a
                        ' description.
                        If intIDAliquotaIva = Nothing Then
                            intIDAliquotaIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
                        End If

                        If intIDAliquotaIva = Nothing Then
                            dgDettagli(nCol_AliquotaIVA, intNumRiga).Value = "Selezionare Aliquota"

                        Else
                            ' Label cells ending in "(Apri...)" carry a description plus that
                            ' suffix, while the related ID is kept in its own column, as with
                            ' nCol_IDCodIva below.
                            dgDettagli(nCol_AliquotaIVA, intNumRiga).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(intIDAliquotaIva).ToString & "  (Apri...)"
                        End If

                        dgDettagli(ncol_IDCentroDiCosto, intNumRiga).Value = IDCentroDiCosto

                        ' A zero cost centre from the combo stores 0 in the ID column and shows a
                        ' generic placeholder in the label column.
                        If IDCentroDiCosto = Nothing Then
                            dgDettagli(ncol_CentroDiCosto, intNumRiga).Value = "Centri di Costo  (Apri...)"
                        Else
                            Dim strCentroDiCosto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & IDCentroDiCosto))
                            dgDettagli(ncol_CentroDiCosto, intNumRiga).Value = strCentroDiCosto & "  (Apri...)"
                        End If
                        '--------------------------------------

                        dgDettagli(nCol_IDTipoConto, intNumRiga).Value = Convert.ToInt32(intIDContoAcquisto)

                        ' Same pattern for the purchase account: placeholder text when the ID is
                        ' 0, otherwise the Tab_TipoConto description.
                        If intIDContoAcquisto = Nothing Then
                            dgDettagli(ncol_TipoConto, intNumRiga).Value = "Tipo di Conto  (Apri...)"
                        Else
                            Dim strNomeConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDContoAcquisto))
                            dgDettagli(ncol_TipoConto, intNumRiga).Value = strNomeConto & "  (Apri...)"
                        End If

                        ' Warehouse precedence is the article's associated warehouse first, then
                        ' the caller's, then the TAB_PARAMETRI default, then 1. For example,
                        ' caller 2 and article 5 give 5, while caller 0, article 0 and no default
                        ' give 1. The chosen ID also feeds colIDMagazzino and the stock lookup.
                        If intIDArt <> Nothing Then
                            If intIDMagazzinoAssociato <> Nothing Then
                                intIDMagazzino = intIDMagazzinoAssociato
                            End If

                            If intIDMagazzino = Nothing Then
                                Dim intIDMagPred = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                                If intIDMagPred <> Nothing Then
                                    intIDMagazzino = intIDMagPred
                                Else
                                    intIDMagazzino = 1  ' Magazzino principale
                                End If
                            End If


                            Dim strNomeMagazz As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
                            dgDettagli(nCol_Magazzino, intNumRiga).Value = strNomeMagazz & "  (Apri...)"


                            dgDettagli(nCol_StoricoPrz, intNumRiga).Value = "Storico Prezzi"

                        Else
                            dgDettagli(nCol_StoricoPrz, intNumRiga).Value = ""
                            dgDettagli(nCol_Magazzino, intNumRiga).Value = ""
                        End If

                        ' Reads a saved checkbox state. When it is true, non-zero values in the
                        ' article's Col_Ins* columns override the quantity, net and gross prices
                        ' and discounts 1 to 3; an insert quantity of 12 replaces the quantity
                        ' passed in, while 0 or NULL leaves it alone. Discounts 4 and 5 have no
                        ' such column.
                        Dim blnValsuCella As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkInsValoriInCella", "selezionaArt")


                        ' inserimento valori da archivio articoli
                        If blnValsuCella Then
                            Dim var_InsQtà As Decimal = fnDecimale(Dr_Art(Col_InsQtà))
                            Dim var_InsPrzImp As Decimal = fnDecimale(Dr_Art(Col_InsPrzImp))
                            Dim var_InsPrzIvato As Decimal = fnDecimale(Dr_Art(Col_InsPrzIvato))
                            Dim var_InsSc1 As Decimal = fnDecimale(Dr_Art(Col_InsSc1))
                            Dim var_InsSc2 As Decimal = fnDecimale(Dr_Art(Col_InsSc2))
                            Dim var_InsSc3 As Decimal = fnDecimale(Dr_Art(Col_InsSc3))

                            If var_InsQtà <> Nothing Then QtaInsArticolo = var_InsQtà

                            If var_InsPrzImp <> Nothing Then ValprzUnit = var_InsPrzImp
                            If var_InsPrzIvato <> Nothing Then ValprzUnitIvato = var_InsPrzIvato

                            If var_InsSc1 <> Nothing Then Valsconto1 = var_InsSc1
                            If var_InsSc2 <> Nothing Then Valsconto2 = var_InsSc2
                            If var_InsSc3 <> Nothing Then Valsconto3 = var_InsSc3

                        End If

                        ' colCheckListino is set when the price came from manual entry or from the
                        ' insert columns. It is never cleared here, so an edited row keeps an
                        ' earlier true.
                        If insPrzManuale = True OrElse blnValsuCella = True Then
                            If intIDArt <> Nothing Then
                                dgDettagli("colCheckListino", intNumRiga).Value = True
                            End If
                        End If

                        ' The quantity is the caller's value unless the insert-column override
                        ' above replaced it.
                        dgDettagli(nCol_Quantità, intNumRiga).Value = QtaInsArticolo
                        ' Both net price columns receive the same value. The gross price is
                        ' written as obtained and is not derived from the net one here.
                        dgDettagli(nCol_PrzUnit4dec, intNumRiga).Value = ValprzUnit

                        '------------------
                        dgDettagli(ncol_PrzIvaEscl, intNumRiga).Value = ValprzUnit
                        dgDettagli(ncol_PrzIvaIncl, intNumRiga).Value = ValprzUnitIvato

                        dgDettagli(nCol_Sconto1, intNumRiga).Value = Valsconto1
                        dgDettagli(nCol_Sconto2, intNumRiga).Value = Valsconto2
                        dgDettagli(nCol_Sconto3, intNumRiga).Value = Valsconto3
                        dgDettagli(nCol_Sconto4, intNumRiga).Value = Valsconto4
                        dgDettagli(nCol_Sconto5, intNumRiga).Value = Valsconto5
                        dgDettagli(nCol_IDarticolo, intNumRiga).Value = intIDArt
                        dgDettagli(nCol_IDCodIva, intNumRiga).Value = intIDAliquotaIva
                        dgDettagli(nCol_Anno, intNumRiga).Value = intAnnoDocumento
                        dgDettagli(nCol_IDCategorie, intNumRiga).Value = IDCategoria

                        ' The lookup methods below match existing rows on this column together
                        ' with the article ID, so it must hold the final warehouse chosen above.
                        dgDettagli("colIDMagazzino", intNumRiga).Value = intIDMagazzino


                        '----------
                        If opzMovimentaMagazzino.Checked = True Then
                            dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = True

                        Else
                            dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = False

                        End If
                        '------------------------------------------------

                        FormattaCellaLottiEScadenze(intNumRiga, intIDTipoArticolo)

                        FormattaCellaPrezziEImporti(intNumRiga)

                        '---------------------------
                        dgDettagli(nCol_SerialeLotto, intNumRiga).Value = If(strSerialeLotto, "")

                        ' Only the date part of the lot dates is stored. A Nothing argument clears
                        ' the cell, which matters when an edited row held a date before.
                        If DataScadenzaLotto IsNot Nothing Then
                            dgDettagli(ncol_DataScadLotto, intNumRiga).Value = DataScadenzaLotto.Value.Date
                        Else
                            dgDettagli(ncol_DataScadLotto, intNumRiga).Value = Nothing
                        End If

                        If DataProduzioneLotto IsNot Nothing Then
                            dgDettagli(nCol_DataProdLotto, intNumRiga).Value = DataProduzioneLotto.Value.Date
                        Else
                            dgDettagli(nCol_DataProdLotto, intNumRiga).Value = Nothing
                        End If

                        '---------------------

                        dgDettagli(nCol_IDTipologiaArt, intNumRiga).Value = intIDTipoArticolo



                        ' Callers that pass Nothing for size and colour get 0 in the ID cells and
                        ' an empty string in the name cells.
                        dgDettagli(ncol_IDTaglia, intNumRiga).Value = intIDTaglia
                        dgDettagli(ncol_IDColore, intNumRiga).Value = intIDColore

                        dgDettagli(ncol_Colore, intNumRiga).Value = If(strColore, "")
                        dgDettagli(ncol_Taglia, intNumRiga).Value = If(strTaglia, "")

                        dgDettagli("colIDFormato", intNumRiga).Value = ValintIDFormato

                        ' Stock is read for the final warehouse and the row's own size, colour,
                        ' lot, dates and supplier reference, with null strings passed as empty.
                        ' This keeps it aligned with the keys shown in the row.
                        dgDettagli(ncol_Giacenza, intNumRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipoArticolo, If(strTaglia, ""), If(strColore, ""), If(strSerialeLotto, ""), DataScadenzaLotto, DataProduzioneLotto, ValintIDFornRif, 0)
                        '-----------------------------------------------

                        CalcoliInDettagli(intNumRiga)

                        ' Selection follows CalcoliInDettagli, which runs only after every cell of
                        ' the row has been set.
                        SelezionaRigaInserita(intNumRiga)

                        ' verifica che ci sia l'articolo per evitare errore in inserimento
                        If CollectionArtInDoc.Count > 0 Then intNumRiga += 1

                    End While
                End Using

            End Using


        Catch ex As Exception
            ' Any failure ends here, including one after Rows.Add. Cells already written stay in
            ' the grid, and the caller continues as if the call had returned normally.
            MessageBox.Show("Errore durante l'inserimento dell'articolo in riga." & vbCrLf & ex.Message, "Inserimento articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles an article added without lot data. If a row with the same article and warehouse
    ''' exists, its quantity grows; otherwise InserisciArticoloInRiga adds a fresh row with no lot,
    ''' size or colour.
    ''' </summary>
    Public Sub VerificaArticoloInDatagrid(intIDArt As Integer, qtaDaInserire As Single, intIDMag As Integer)

        Dim blnValsuCella As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkInsValoriInCella", "selezionaArt")

        Dim qtaDaVisualizzare As Single
        Dim intNumRiga As Integer = 0
        '-----------------------------------------------
        Dim IdArticolo As Integer = Nothing
        Dim ValcodiceTipologiaRiga As Integer = Nothing

        ValcodiceTipologiaRiga = Convert.ToInt32(Mod_FunzioniSQL.SQL_RicavaIDTipologiaArticolo(intIDArt))

        ' in dgDettagli sto cercando le righe dati dove il valore della col ID articolo corrisponde a quello dell'articolo
        ' che arriva nella function (inserito in magazzino)
        intNumRiga = RilevaNumRigaArtIns(intIDArt, intIDMag)
        '------
        IdArticolo = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        ' RilevaNumRigaArtIns returns 0 when nothing matches, so these values may come from row 0
        ' of an unrelated article. The comparison below decides whether the row really matches.
        Dim IdMagazzino As Integer = dgDettagli("colIDMagazzino", intNumRiga).Value
        Dim ValPrzImp As Decimal = dgDettagli(nCol_PrzUnit4dec, intNumRiga).Value
        Dim ValPrzIvato As Decimal = dgDettagli(ncol_PrzIvaIncl, intNumRiga).Value
        '---------
        Dim Valsconto1 As Decimal = dgDettagli(nCol_Sconto1, intNumRiga).Value
        Dim Valsconto2 As Decimal = dgDettagli(nCol_Sconto2, intNumRiga).Value
        Dim Valsconto3 As Decimal = dgDettagli(nCol_Sconto3, intNumRiga).Value


        '-------------------------------------------------------------
        ' caso articolo di tipo prodotto anche se poi non interessa
        '-------------------------------------------------------------
        If intIDArt = IdArticolo And intIDMag = IdMagazzino Then


            ' Quantities are summed as Single, e.g. 3 already in the row plus 2 arriving gives 5.
            qtaDaVisualizzare = dgDettagli(nCol_Quantità, intNumRiga).Value
            qtaDaVisualizzare = qtaDaVisualizzare + qtaDaInserire
            dgDettagli(nCol_Quantità, intNumRiga).Value = qtaDaVisualizzare

            ' The stock-load flag is refreshed from the current option state rather than kept from
            ' when the row was first added.
            If opzMovimentaMagazzino.Checked = True Then
                dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = True
            Else
                dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = False
            End If

            '-----------------------------
            ' Verificare che ci siano Qtà 
            '-----------------------------
            Dim strSelect As String = "SELECT " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = " & intIDArt

            ' The reader is not in a Using block. It, and through CloseConnection its connection,
            ' are closed by the explicit Close after the loop.
            Dim cmdArt = cl._command_for_SqlDataReader(strSelect, Nothing, Nothing, 0)
            Dim dr_Art As SqlClient.SqlDataReader = cmdArt.ExecuteReader(CommandBehavior.CloseConnection)

            While dr_Art.Read

                ' inserimento valori da archivio articoli
                If blnValsuCella Then
                    Dim var_InsQtà As Decimal
                    ' DBNull becomes 0, and 0 never overrides below, so only non-zero insert
                    ' values count. A non-zero insert quantity replaces the arriving quantity as the
                    ' amount added: a row of 3 and an insert quantity of 12 shows 15.
                    If dr_Art(Col_InsQtà) Is DBNull.Value Then var_InsQtà = Nothing Else var_InsQtà = dr_Art(Col_InsQtà)


                    Dim var_InsPrzImp As Decimal
                    If dr_Art(Col_InsPrzImp) Is DBNull.Value Then var_InsPrzImp = Nothing Else var_InsPrzImp = dr_Art(Col_InsPrzImp)

                    Dim var_InsPrzIvato As Decimal
                    If dr_Art(Col_InsPrzIvato) Is DBNull.Value Then var_InsPrzIvato = Nothing Else var_InsPrzIvato = dr_Art(Col_InsPrzIvato)


                    Dim var_InsSc1 As Decimal
                    If dr_Art(Col_InsSc1) Is DBNull.Value Then var_InsSc1 = Nothing Else var_InsSc1 = dr_Art(Col_InsSc1)


                    Dim var_InsSc2 As Decimal
                    If dr_Art(Col_InsSc2) Is DBNull.Value Then var_InsSc2 = Nothing Else var_InsSc2 = dr_Art(Col_InsSc2)


                    Dim var_InsSc3 As Decimal
                    If dr_Art(Col_InsSc3) Is DBNull.Value Then var_InsSc3 = Nothing Else var_InsSc3 = dr_Art(Col_InsSc3)

                    '----------------------------------------------------------------------------------------------

                    If var_InsQtà <> Nothing Then qtaDaVisualizzare = qtaDaVisualizzare - qtaDaInserire + var_InsQtà

                    If var_InsPrzImp <> Nothing Then ValPrzImp = var_InsPrzImp
                    If var_InsPrzIvato <> Nothing Then ValPrzIvato = var_InsPrzIvato

                    If var_InsSc1 <> Nothing Then Valsconto1 = var_InsSc1
                    If var_InsSc2 <> Nothing Then Valsconto2 = var_InsSc2
                    If var_InsSc3 <> Nothing Then Valsconto3 = var_InsSc3

                End If

                ' Inside the loop the quantity is stored as a string, whereas the sum written
                ' earlier was numeric. If the article row is not found, the loop never runs and
                ' the numeric sum stays.
                dgDettagli(nCol_Quantità, intNumRiga).Value = System.Convert.ToString(qtaDaVisualizzare)
                dgDettagli(nCol_PrzUnit4dec, intNumRiga).Value = ValPrzImp
                ' con nuovo calcolo
                dgDettagli(ncol_PrzIvaEscl, intNumRiga).Value = ValPrzImp
                dgDettagli(ncol_PrzIvaIncl, intNumRiga).Value = ValPrzIvato
                dgDettagli(nCol_Sconto1, intNumRiga).Value = Valsconto1
                dgDettagli(nCol_Sconto2, intNumRiga).Value = Valsconto2
                dgDettagli(nCol_Sconto3, intNumRiga).Value = Valsconto3
            End While
            dr_Art.Close()

            ' Totals and selection run once the row's values are final.
            CalcoliInDettagli(intNumRiga)
            SelezionaRigaInserita(intNumRiga)


        Else    ' serve qui dopo il fine sel serial o lotto in datagrid

            ' No lot, dates, size, colour or supplier reference are passed, so the new row's lot
            ' and variant cells end up empty.
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        End If


    End Sub


    ''' <summary>
    ''' Scans every row and keeps the last one whose article and warehouse both match, so with
    ''' matches at rows 1 and 4 it returns 4. No match also returns 0, the same as a match at row 0,
    ''' so callers recheck that row. It is declared without a return type, so the index comes back
    ''' as Object.
    ''' </summary>
    Public Function RilevaNumRigaArtIns(intArt As Integer, intIDMag As Integer)
        Dim intNumRiga = 0

        For i As Integer = 0 To dgDettagli.RowCount - 1

            ' Convert.ToInt32 of a Nothing cell value gives 0, which never equals a real article
            ' ID.
            Dim intIDArticoloInRigaEsistente As Integer = Convert.ToInt32(dgDettagli(nCol_IDarticolo, i).Value)
            Dim intIDMagazzinoInRigaEsistente As Integer = Convert.ToInt32(dgDettagli("colIDMagazzino", i).Value)
            If intArt = intIDArticoloInRigaEsistente And intIDMag = intIDMagazzinoInRigaEsistente Then intNumRiga = i

        Next

        Return intNumRiga

    End Function

    ''' <summary>
    ''' Lot/serial variant: a row counts as the same only when article, warehouse and serial/lot
    ''' text all match. Otherwise a new row is inserted carrying the lot and its dates.
    ''' </summary>
    Public Sub VerificaArticoloSerialeLottoInDatagrid(ByVal intIDArt As Integer, ByVal qtaDaInserire As Decimal, intIDMag As Integer, ByVal strNumSerialeLotto As String, ByVal dataScadlotto As Date?, ByVal intIDTipologiaArt As Integer, ByVal intIDTipo_Doc As Integer, DataProdLotto As Date?)

        Dim qtaEsistente As Single
        Dim intNumRiga As Integer = 0
        Dim IdArticolo As Integer = Nothing

        intNumRiga = RilevaNumRigaArtSerialeLottoIns(intIDArt, intIDMag, strNumSerialeLotto)
        ' As in the method above, row 0 is read when nothing matched, and the three-way comparison
        ' below filters that case out.
        IdArticolo = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        Dim IdMagazzino As Integer = dgDettagli("colIDMagazzino", intNumRiga).Value
        Dim ValPrzimp As Decimal = dgDettagli(nCol_PrzUnit4dec, intNumRiga).Value
        Dim strSerialeLotto As String = dgDettagli(nCol_SerialeLotto, intNumRiga).Value


        '-------------------------------------------------------------------------------------------------------------------------------------
        ' caso articolo di tipo prodotto anche se poi non interessa
        If intIDArt = IdArticolo And intIDMag = IdMagazzino And strNumSerialeLotto = strSerialeLotto Then

            ' For a matching row, the outcome depends on intIDTipologiaArt. Type 2 calls
            ' InserisciArticoloInRiga, which appends a separate row unless bitmodificaInRiga is
            ' set, and returns with this row unchanged. Type 3 asks for confirmation and adds
            ' the quantity only on Yes (1 plus 1 gives 2), while No returns with nothing changed.
            ' Any other type keeps the existing quantity.
            qtaEsistente = dgDettagli(nCol_Quantità, intNumRiga).Value

            If intIDTipologiaArt = 2 Then
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, dataScadlotto, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, DataProdLotto)
                Exit Sub

            ElseIf intIDTipologiaArt = 3 Then
                Dim RispInserimSeriale As DialogResult = MessageBox.Show("Seriali caricati più di una volta! " & vbCrLf & "Vuoi procedere comunque?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If RispInserimSeriale = DialogResult.Yes Then
                    qtaEsistente = qtaEsistente + qtaDaInserire
                Else
                    Exit Sub
                End If
            End If



            ' The quantity is rewritten even when unchanged. Recalculation and selection then run
            ' on the matched row.
            dgDettagli(nCol_Quantità, intNumRiga).Value = qtaEsistente

            If opzMovimentaMagazzino.Checked = True Then
                dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = True
            Else
                dgDettagli(nCol_CaricaMagazzino, intNumRiga).Value = False
            End If

            CalcoliInDettagli(intNumRiga)
            SelezionaRigaInserita(intNumRiga)


        Else    ' serve qui dopo il fine sel serial o lotto in datagrid
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, dataScadlotto, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, DataProdLotto)
        End If


    End Sub

    ''' <summary>
    ''' Works like RilevaNumRigaArtIns with the serial/lot text as a third key: the last matching
    ''' row wins, and 0 means either row 0 or no match.
    ''' </summary>
    Public Function RilevaNumRigaArtSerialeLottoIns(intArt As Integer, intIDMag As Integer, strnumSerialeLotto As String)
        Dim intNumRiga = 0

        For i As Integer = 0 To dgDettagli.RowCount - 1

            Dim intIDArticoloInRigaEsistente As Integer = Convert.ToInt32(dgDettagli(nCol_IDarticolo, i).Value)
            Dim intIDMagazzinoInRigaEsistente As Integer = Convert.ToInt32(dgDettagli("colIDMagazzino", i).Value)
            Dim strSerialeLottoInRigaEsistente As String = dgDettagli(nCol_SerialeLotto, i).Value

            ' VB's string = treats Nothing and "" as equal, so a request without a lot matches a
            ' row whose lot cell holds an empty string.
            If intArt = intIDArticoloInRigaEsistente And intIDMag = intIDMagazzinoInRigaEsistente And strnumSerialeLotto = strSerialeLottoInRigaEsistente Then intNumRiga = i
        Next

        Return intNumRiga

    End Function

End Class
