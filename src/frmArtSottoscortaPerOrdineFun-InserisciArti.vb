Imports System.Data.SqlClient

Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills grid row contaRigheDaIns from one ARTICOLI record. Inside the record loop it resolves
    ''' the account, VAT code, price list, purchase price and discounts, reference supplier,
    ''' warehouse and stock, can open the measures dialog, and then runs CalcoliInDettagli. When the
    ''' record exists, QtaInsArticolo is replaced by QtàRiordino. ValintIDFornRif and ValstrFornRif
    ''' are replaced whenever a purchase-history row is found. Every exception ends in a message
    ''' box, and the row may be left half filled.
    ''' </summary>
    Public Sub InserisciArticoloInRiga(ByVal QtaInsArticolo As Single, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer, _
                                       ByVal strSerialeLotto As String, ByVal dataScadLotto As Date?, ByVal intIDTaglia As Integer, _
                                       ByVal intIDColore As Integer, ByVal strColore As String, ByVal strTaglia As String, _
                                       ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String, ByVal dataProdLotto As Date?, _
                                       ByVal contaRigheDaIns As Integer, ByVal GGNumRiga As Object)

        ' Declared outside the Try so the Catch can show it. It only ever holds the ARTICOLI
        ' query, so the message shows that text even when a later query failed.
        Dim sql As String = ""
        Try
            ' Every value starts at zero or empty, and that is what reaches the grid when no query
            ' fills it. valProvv, valProvvFissa and strNumDoc are never assigned here, so Provv,
            ' col_ProvvigioneFissa and NumDoc always get 0, 0 and "".
            Dim valPercRic As Decimal = 0
            Dim valProvv As Decimal = 0
            Dim valPrzUnit As Decimal = 0
            Dim valSc1 As Decimal = 0
            Dim valSc2 As Decimal = 0
            Dim valSc3 As Decimal = 0
            Dim valSc4 As Decimal = 0
            Dim valSc5 As Decimal = 0
            Dim intIdIva As Integer = 0
            Dim intIdListinoSelez As Integer = 0
            Dim intIdCdC As Integer = 0
            Dim intCategoria As Integer = 0
            Dim intIDContoVenditaPredefinito As Integer = 0
            Dim intIDTipoArt As Integer = 0
            Dim intIDMagazzinoAssociato As Integer = 0
            Dim intIDSottoCategoria As Integer = 0
            Dim strNumDoc As String = ""
            Dim strCodArt As String = ""
            Dim strDescriz As String = ""
            Dim strUM As String = ""
            Dim strNomeCategoria As String = ""
            Dim strNomeSottoCategoria As String = ""
            Dim strNomeMarca As String = ""
            Dim ValPrezzoFornitoreUltimoEscl As Decimal = 0
            Dim ValPrezzoFornitoreUltimoIvato As Decimal = 0
            Dim valProvvFissa As Decimal = 0
            Dim przAcquistoIvato As Decimal = 0
            ' Holds QtàMinima for the col_quantitàMinima cell. It is not used in any calculation
            ' here.
            Dim intQuantMinimaRiordino As Decimal = 0
            Dim intSelezionaIVA_Cliente As Boolean = False
            Dim boolCalcUnNuovoPrz As Boolean = False
            ' Holds MisuraMinimFatt. It is only used as valMInFatt when
            ' CalcPrzFInaleXMisuraMinFatt opens the measures dialog.
            Dim valNuovoPrz As Single = 0


            ' Price list and cost centre come from the owner form's combos. A null SelectedValue
            ' becomes 0 through Convert.ToInt32. An Owner of a different type throws
            ' InvalidCastException, which the Catch reports. The touch screen never supplies a
            ' cost centre.
            If FormPadre = "Form_Documenti" Then
                intIdListinoSelez = Convert.ToInt32(CType(Me.Owner, GalsaNor.Form_Documenti).cmbListino.SelectedValue)
                intIdCdC = Convert.ToInt32(CType(Me.Owner, GalsaNor.Form_Documenti).cmbCentriDiCosto.SelectedValue)
            ElseIf FormPadre = "VBTouch_Screen" Then
                intIdListinoSelez = Convert.ToInt32(CType(Me.Owner, GalsaNor.VBTouch_Screen).cmbListino.SelectedValue)
                intIdCdC = 0
            End If
            intAnnoDocumento = 0

            ' The article is selected by ID alone. When no record matches, the loop body never
            ' runs and the grid row stays untouched, without any message.
            sql = "SELECT IDTipologiaArticolo, CodiceArticolo, QtàMinima, QtàRiordino, Descrizione, UM, IDcategorie, Marca, IDSottocategoria, " & _
                            "Provvigione, IDContoAcquisti, IDContoVendita, IDAnagraficaFornitore, UltimoFornitore, PrezzoFornitore, PrezzoFornitoreIvato, " & _
                            "IDMagazzinoAssociato, Sc1Art, Sc2Art, Sc3Art, SoggDetrFiscale, CalcPrzFInaleXMisuraMinFatt, MisuraMinimFatt " & _
                            "FROM ARTICOLI WHERE IDArticolo = " & intIDArt

            Using cmd As SqlCommand = cl._command_for_SqlDataReader(sql)
                ' CloseConnection makes disposing the reader also close its connection. Further
                ' scalar queries run while this reader is still open.
                Using READER As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                    ' Each record read fills row contaRigheDaIns. That index only advances when
                    ' CollectionArtInDoc is not empty, so with an empty collection a second record
                    ' would overwrite the same row.
                    While READER.Read
                        ' A NULL flag counts as False, and then the measures dialog is never shown
                        ' for this article.
                        boolCalcUnNuovoPrz = If(READER("CalcPrzFInaleXMisuraMinFatt") Is DBNull.Value, False, Convert.ToBoolean(READER("CalcPrzFInaleXMisuraMinFatt")))
                        valNuovoPrz = If(READER("MisuraMinimFatt") Is DBNull.Value, 0, Convert.ToSingle(READER("MisuraMinimFatt")))
                        intQuantMinimaRiordino = If(READER("QtàMinima") Is DBNull.Value, 0, Convert.ToDecimal(READER("QtàMinima")))
                        ' The caller's quantity is replaced here. Example: QtàRiordino NULL gives
                        ' 1, 0 gives 1 through the next line, and 12.5 stays 12.5.
                        QtaInsArticolo = If(READER("QtàRiordino") Is DBNull.Value, 1, Convert.ToSingle(READER("QtàRiordino")))
                        If QtaInsArticolo = 0 Then QtaInsArticolo = 1 '''''associo 1 a quantità per poter inserireente..
                        ' A non-zero associated warehouse later overrides the warehouse passed in,
                        ' but only for the warehouse and stock cells.
                        intIDMagazzinoAssociato = If(READER("IDMagazzinoAssociato") Is DBNull.Value, 0, Convert.ToInt32(READER("IDMagazzinoAssociato")))
                        intIDTipoArt = If(READER("IDTipologiaArticolo") Is DBNull.Value, 0, Convert.ToInt32(READER("IDTipologiaArticolo")))
                        strCodArt = SafeText(READER("CodiceArticolo")).Trim
                        strDescriz = SafeText(READER("Descrizione")).Trim
                        strUM = SafeText(READER("UM")).Trim
                        intCategoria = If(READER("IDcategorie") Is DBNull.Value, 0, Convert.ToInt32(READER("IDcategorie")))
                        strNomeCategoria = SQL_RicavacategoriaXID(intCategoria)
                        intIDSottoCategoria = If(READER("IDSottocategoria") Is DBNull.Value, 0, Convert.ToInt32((READER("IDSottocategoria"))))
                        ' An ID of 0 or NULL skips the SOTTOCATEGORIE query and leaves the name
                        ' empty.
                        If intIDSottoCategoria <> 0 Then
                            strNomeSottoCategoria = SafeText(cl.sqlScalar_str("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = " & intIDSottoCategoria))
                        Else
                            strNomeSottoCategoria = ""
                        End If
                        strNomeMarca = SafeText(READER("Marca"))

                        ' Despite the variable's name, type 4 stores the purchase account.
                        ' Example: IDContoAcquisti NULL or 0 gives TAB_PARAMETRI.IDContoAcq, while
                        ' 37 gives 37. Other types use IDContoVendita with IDContoVend as the
                        ' fallback.
                        If intTipoDocumento = TipoDoc.Ordine_A_FORNITORE Then '''ordini di acquisto il conto è su acquisti
                            If READER("IDContoAcquisti") Is DBNull.Value OrElse Convert.ToInt32((READER("IDContoAcquisti"))) = 0 Then
                                intIDContoVenditaPredefinito = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI")
                            Else
                                intIDContoVenditaPredefinito = Convert.ToInt32((READER("IDContoAcquisti")))
                            End If
                        Else
                            If READER("IDContoVendita") Is DBNull.Value OrElse Convert.ToInt32((READER("IDContoVendita"))) = 0 Then
                                intIDContoVenditaPredefinito = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI")
                            Else
                                intIDContoVenditaPredefinito = Convert.ToInt32((READER("IDContoVendita")))
                            End If
                        End If

                        If Not READER("IDAnagraficaFornitore") Is DBNull.Value Then
                            Convert.ToInt32((READER("IDAnagraficaFornitore")))
                        End If
                        ' These article-level supplier prices always fill prezzoAcquisto and
                        ' przAcquistoIvato. For types 4 and 14 they are also the fallback unit
                        ' prices when no purchase history is found.
                        ValPrezzoFornitoreUltimoEscl = If(READER("PrezzoFornitore") Is DBNull.Value, 0, Convert.ToDecimal(READER("PrezzoFornitore")))
                        ValPrezzoFornitoreUltimoIvato = If(READER("PrezzoFornitoreIvato") Is DBNull.Value, 0, Convert.ToDecimal(READER("PrezzoFornitoreIvato")))
                        ' A True flag takes the customer's default VAT. Otherwise the VAT comes
                        ' from the TabListiniPrezzi entry for this article and the selected list,
                        ' and a list of 0 is queried as IDListino = 0.
                        intSelezionaIVA_Cliente = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente)
                        If intSelezionaIVA_Cliente = True Then
                            intIdIva = SQL_IvaPredefinitaCliente(intIDCliente)
                        Else
                            intIdIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = " & intIDArt & " AND IDListino = " & intIdListinoSelez)
                        End If
                        SQL_RicavaAliqIva(intIdIva)
                        ' The markup for this article in the selected list, written to percentRic.
                        valPercRic = SQL_ricavaPercRic(intIDArt, intIdListinoSelez)

                        ''Se siamo in fase di carico o in ordine di acquisto o in ordine fornitore prendo l'ultimo prezzo di acquisto.
                        If intTipoDocumento = TipoDoc.Ordine_A_FORNITORE OrElse intTipoDocumento = 14 Then
                            ' For types 4 and 14 the article's own VAT code replaces the
                            ' price-list one, unless the customer's VAT is forced.
                            If intSelezionaIVA_Cliente = False Then
                                intIdIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
                            End If

                            ''Stabilisco il tipo di filtro di ricerca prendendo il minimo o l'ultimo prezzo.
                            Dim opzionePrezzoMin_UltimoPrz_filter As String
                            ' The lowest-price query groups by IDRiga as well, so every loaded row
                            ' (Carica = 1) is its own group, and TOP 1 by price picks the
                            ' cheapest. The last-price query orders by IDRiga descending. Example:
                            ' row 10 at 4.50 and row 12 at 5.00 give 4.50 with supplier of row 10
                            ' when checked, and 5.00 from row 12 when unchecked.
                            If opzFornPrezzoBasso.Checked = True Then
                                opzionePrezzoMin_UltimoPrz_filter = "SELECT TOP (1) MIN(PrezzoUnitario) AS PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, " & _
                                                                    "IdFornitoreRiferimento, NomeFornitoreRiferimento, IDRiga FROM TabDocumenti_Dettaglio " & _
                                                                    "WHERE Carica = 1 AND IDArticolo = " & intIDArt & " " & _
                                                                    "GROUP BY Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, IdFornitoreRiferimento, NomeFornitoreRiferimento, IDRiga " & _
                                                                    "ORDER BY PrezzoUnitario"
                            Else
                                opzionePrezzoMin_UltimoPrz_filter = "SELECT TOP (1) MAX(IDRiga) AS IDRiga, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, " & _
                                                                    "IdFornitoreRiferimento, NomeFornitoreRiferimento FROM TabDocumenti_Dettaglio " & _
                                                                    "WHERE Carica = 1 AND IDArticolo = " & intIDArt & " " & _
                                                                    "GROUP BY Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, IdFornitoreRiferimento, NomeFornitoreRiferimento, PrezzoUnitario " & _
                                                                    "ORDER BY IDRiga DESC"
                            End If

                            Using cmd2 As SqlCommand = cl._command_for_SqlDataReader(opzionePrezzoMin_UltimoPrz_filter)
                                Using READER2 As SqlDataReader = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

                                    ' TOP 1 yields at most one row. The VAT-inclusive price is
                                    ' computed from the net price and the VAT code already
                                    ' resolved. The supplier parameters are overwritten with the
                                    ' supplier of that history row.
                                    While READER2.Read
                                        valPrzUnit = If(READER2("PrezzoUnitario") Is DBNull.Value, 0, Convert.ToDecimal(READER2("PrezzoUnitario")))
                                        przAcquistoIvato = CalcoloIVA(valPrzUnit, intIdIva)
                                        valSc1 = If(READER2("Sconto1") Is DBNull.Value, 0, Convert.ToDecimal(READER2("Sconto1")))
                                        valSc2 = If(READER2("Sconto2") Is DBNull.Value, 0, Convert.ToDecimal(READER2("Sconto2")))
                                        valSc3 = If(READER2("Sconto3") Is DBNull.Value, 0, Convert.ToDecimal(READER2("Sconto3")))
                                        valSc4 = If(READER2("Sconto4") Is DBNull.Value, 0, Convert.ToDecimal(READER2("Sconto4")))
                                        valSc5 = If(READER2("Sconto5") Is DBNull.Value, 0, Convert.ToDecimal(READER2("Sconto5")))
                                        ValintIDFornRif = If(READER2("IdFornitoreRiferimento") Is DBNull.Value, 0, Convert.ToInt32(READER2("IdFornitoreRiferimento")))
                                        ValstrFornRif = SafeText(READER2("NomeFornitoreRiferimento"))
                                    End While
                                End Using
                            End Using

                            ' With no history row, or a zero history price, both prices fall back
                            ' to ARTICOLI from the still-open first reader. The discounts and
                            ' supplier from a zero-price history row are kept.
                            If valPrzUnit = 0 Then
                                valPrzUnit = If(READER("PrezzoFornitore") Is DBNull.Value, 0, Convert.ToDecimal(READER("PrezzoFornitore")))
                                przAcquistoIvato = If(READER("PrezzoFornitoreIvato") Is DBNull.Value, 0, Convert.ToDecimal(READER("PrezzoFornitoreIvato")))
                                If intSelezionaIVA_Cliente = False Then
                                    intIdIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
                                End If
                            End If
                        End If

                        '''Ricerco la quantità impegnata del documento...
                        dgDettagli.Item("col_quantitàMinima", contaRigheDaIns).Value = intQuantMinimaRiordino
                        ' Uses intIDMagazzino as passed in, because the associated or default
                        ' warehouse is only substituted further down.
                        dgDettagli.Item("col_quantitàOrdinata", contaRigheDaIns).Value = ModSQL_MOvimentazione.SQL_RicavaQtàimpegnata_ordinata(intIDArt, intIDMagazzino, 4)

                        ' Every inserted row starts ticked in the selection column.
                        dgDettagli.Item("Col_SelezionaInDg", contaRigheDaIns).Value = True
                        dgDettagli.Item("Col_nPos", contaRigheDaIns).Value = GGNumRiga
                        ' No document exists yet, so the document ID is 0 and the number is empty.
                        dgDettagli.Item("IDDocumento", contaRigheDaIns).Value = 0
                        dgDettagli.Item("NumDoc", contaRigheDaIns).Value = strNumDoc
                        dgDettagli.Item("CodArticolo", contaRigheDaIns).Value = strCodArt
                        dgDettagli.Item("Descrizione", contaRigheDaIns).Value = strDescriz
                        dgDettagli.Item("categoria", contaRigheDaIns).Value = strNomeCategoria
                        dgDettagli.Item("col_SottoCategoria", contaRigheDaIns).Value = strNomeSottoCategoria
                        dgDettagli.Item("col_Marca", contaRigheDaIns).Value = strNomeMarca
                        dgDettagli.Item("UnitàM", contaRigheDaIns).Value = strUM
                        ' The disabled edit icon appears only when the article ID is 0 and its
                        ' type is not 5. Every real article gets the enabled icon.
                        If intIDArt = 0 AndAlso intIDTipoArt = 5 Then
                            dgDettagli.Item("col_ModArticolo", contaRigheDaIns).Value = My.Resources.edita_InRiga
                        ElseIf intIDArt = 0 Then
                            dgDettagli.Item("col_ModArticolo", contaRigheDaIns).Value = My.Resources.edita_InRigaDIsabled
                        Else
                            dgDettagli.Item("col_ModArticolo", contaRigheDaIns).Value = My.Resources.edita_InRiga
                        End If
                        ' For every type except 99, a VAT code still at 0 gets one more try from
                        ' ARTICOLI before the prompt text is shown.
                        If intIDTipoArt <> 99 Then  ''diversamente amministrativo
                            If intIdIva = 0 Then
                                intIdIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
                            End If
                            If intIdIva = 0 Then
                                dgDettagli.Item("AliquotaIVA", contaRigheDaIns).Value = "Selezionare Aliquota"
                            Else
                                dgDettagli.Item("AliquotaIVA", contaRigheDaIns).Value = (SQL_RicavaDescrIva(intIdIva)).ToString & "  (Apri...)"
                            End If
                            ' A cost centre of 0, which is always the case from the touch screen,
                            ' shows the generic prompt instead of a TabRifCodici description.
                            If intIdCdC = 0 Then
                                dgDettagli.Item("CentroDiCosto", contaRigheDaIns).Value = "Centri di Costo  (Apri...)"
                            Else
                                Dim strCentroDiCosto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIdCdC))
                                dgDettagli.Item("CentroDiCosto", contaRigheDaIns).Value = strCentroDiCosto & "  (Apri...)"
                            End If
                            ' The label comes from Tab_TipoConto using the account resolved above,
                            ' whether it is the purchase or the sales one.
                            If intIDContoVenditaPredefinito = 0 Then
                                dgDettagli.Item("colTipoConto", contaRigheDaIns).Value = "Tipo di Conto  (Apri...)"
                            Else
                                Dim strTipoDiConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDContoVenditaPredefinito))
                                dgDettagli.Item("colTipoConto", contaRigheDaIns).Value = strTipoDiConto & "  (Apri...)"
                            End If
                        Else
                            ' Type 99 rows get blank labels here, but their VAT, cost centre and
                            ' account IDs are still written to the hidden columns below.
                            dgDettagli.Item("AliquotaIVA", contaRigheDaIns).Value = ""
                            dgDettagli.Item("CentroDiCosto", contaRigheDaIns).Value = ""
                            dgDettagli.Item("colTipoConto", contaRigheDaIns).Value = ""
                        End If

                        ' Price-list and warehouse labels are set only for a non-zero article ID.
                        ' With ID 0 both cells are blank and the warehouse keeps the caller's
                        ' value.
                        If intIDArt <> 0 Then
                            If intIdListinoSelez = 0 Then
                                dgDettagli.Item("ModListino", contaRigheDaIns).Value = "Nessun Listino"
                            Else
                                dgDettagli.Item("ModListino", contaRigheDaIns).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(intIdListinoSelez) & "  (Apri...)"
                            End If
                            ' Precedence is associated warehouse, then caller's warehouse, then
                            ' TAB_PARAMETRI.IDMagazzinoPredef, then 1. Example: caller 3 and
                            ' associated 0 give 3. Caller 0, associated 0 and default 0 give 1.
                            If intIDMagazzinoAssociato <> 0 Then  ''articolo associato a magazzino diverso dal selezionato per il caricamento.
                                intIDMagazzino = intIDMagazzinoAssociato
                            End If
                            If intIDMagazzino = 0 Then
                                Dim magPredefinito As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI")
                                If magPredefinito <> 0 Then
                                    intIDMagazzino = magPredefinito
                                Else
                                    intIDMagazzino = 1
                                End If
                            End If
                            Dim strNomeMag As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
                            dgDettagli.Item("Magazzino", contaRigheDaIns).Value = strNomeMag & "  (Apri...)"
                        Else
                            dgDettagli.Item("ModListino", contaRigheDaIns).Value = ""
                            dgDettagli.Item("Magazzino", contaRigheDaIns).Value = ""
                        End If
                        ' These hidden ID columns carry the resolved keys alongside the display
                        ' labels, including for type 99 rows whose labels are blank.
                        dgDettagli.Item("Listino", contaRigheDaIns).Value = intIdListinoSelez
                        dgDettagli.Item("IDCentroDiCosto", contaRigheDaIns).Value = intIdCdC
                        dgDettagli.Item("colIDMagazzino", contaRigheDaIns).Value = intIDMagazzino
                        dgDettagli.Item("IDTipoConto", contaRigheDaIns).Value = intIDContoVenditaPredefinito
                        ' This is the QtàRiordino value, or 1, not the quantity the caller passed.
                        dgDettagli.Item("Quantità", contaRigheDaIns).Value = QtaInsArticolo
                        ' The 4-decimal and VAT-excluded cells both get the same net unit price,
                        ' which is 0 when nothing was found.
                        dgDettagli.Item("PrzUnit4dec", contaRigheDaIns).Value = valPrzUnit
                        dgDettagli.Item("PrzIvaEscl", contaRigheDaIns).Value = valPrzUnit
                        dgDettagli.Item("PrzIvaIncl", contaRigheDaIns).Value = przAcquistoIvato
                        dgDettagli.Item("Sconto1", contaRigheDaIns).Value = valSc1
                        dgDettagli.Item("Sconto2", contaRigheDaIns).Value = valSc2
                        dgDettagli.Item("Sconto3", contaRigheDaIns).Value = valSc3
                        dgDettagli.Item("Sconto4", contaRigheDaIns).Value = valSc4
                        dgDettagli.Item("Sconto5", contaRigheDaIns).Value = valSc5
                        dgDettagli.Item("IDarticolo", contaRigheDaIns).Value = intIDArt
                        dgDettagli.Item("IDCodIva", contaRigheDaIns).Value = intIdIva
                        dgDettagli.Item("Anno", contaRigheDaIns).Value = intAnnoDocumento
                        dgDettagli.Item("IDCategorie", contaRigheDaIns).Value = intCategoria
                        dgDettagli.Item("Provv", contaRigheDaIns).Value = valProvv
                        dgDettagli.Item("col_ProvvigioneFissa", contaRigheDaIns).Value = valProvvFissa
                        dgDettagli.Item("percentRic", contaRigheDaIns).Value = valPercRic
                        ' These two cells come from ARTICOLI even when the unit price above came
                        ' from purchase history.
                        dgDettagli.Item("prezzoAcquisto", contaRigheDaIns).Value = ValPrezzoFornitoreUltimoEscl
                        dgDettagli.Item("przAcquistoIvato", contaRigheDaIns).Value = ValPrezzoFornitoreUltimoIvato
                        ' Withholding and stock unloading always start unticked on these rows.
                        dgDettagli.Item("CalcRitAcconto", contaRigheDaIns).Value = False
                        Dim blnScaricaMagazzino As Boolean = False
                        dgDettagli.Item("ScaricaMagazzino", contaRigheDaIns).Value = blnScaricaMagazzino
                        ' Stock is looked up with the final warehouse, the caller's size, colour
                        ' and lot values, and the supplier ID that may have come from purchase
                        ' history.
                        dgDettagli.Item("Giacenza", contaRigheDaIns).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipoArt, strTaglia, strColore, _
                                                                                                                  strSerialeLotto, dataScadLotto, dataProdLotto, _
                                                                                                                  ValintIDFornRif, 0)

                        ' Both formatting calls run after the quantity and price cells are set and
                        ' before the lot, size and colour cells are written.
                        FormattaCellaLottiEScadenze(contaRigheDaIns, intIDTipoArt)

                        FormattaCellaPrezziEImporti(contaRigheDaIns)

                        dgDettagli.Item("SerialeLotto", contaRigheDaIns).Value = strSerialeLotto
                        dgDettagli.Item("DataScadLotto", contaRigheDaIns).Value = DbDateValue(dataScadLotto)
                        dgDettagli.Item("DataProdLotto", contaRigheDaIns).Value = DbDateValue(dataProdLotto)
                        dgDettagli.Item("IDTipologiaArt", contaRigheDaIns).Value = intIDTipoArt

                        dgDettagli.Item("IDTaglia", contaRigheDaIns).Value = intIDTaglia
                        dgDettagli.Item("IDColore", contaRigheDaIns).Value = intIDColore
                        dgDettagli.Item("Colore", contaRigheDaIns).Value = strColore
                        dgDettagli.Item("Taglia", contaRigheDaIns).Value = strTaglia

                        ''imposto la cella del fornitore in riga in base a quelli ivi disponibili...
                        If ValintIDFornRif = 0 Then
                            ' A supplier ID of 0 leaves a prompt so a supplier must be picked by
                            ' hand. Otherwise the history supplier, or the one passed in, is
                            ' shown.
                            dgDettagli.Item("IdFornRiferimento", contaRigheDaIns).Value = 0
                            dgDettagli.Item("NomeFornitoreRif", contaRigheDaIns).Value = "Selezionare un fornitore"
                        Else
                            dgDettagli.Item("IdFornRiferimento", contaRigheDaIns).Value = ValintIDFornRif
                            dgDettagli.Item("NomeFornitoreRif", contaRigheDaIns).Value = ValstrFornRif
                        End If

                        ' Only articles flagged CalcPrzFInaleXMisuraMinFatt open this modal
                        ' dialog. It receives the row index, the VAT code and the just-resolved
                        ' prices. The loop and CalcoliInDettagli wait until the dialog closes.
                        If boolCalcUnNuovoPrz = True Then
                            Dim listinoSelez As String = ModSQL_TabListiniDescrizione.RicavaNomeListino(intIdListinoSelez)

                            Dim frmIn As New insMisureArt
                            frmIn.Owner = Me
                            frmIn.numRiga = contaRigheDaIns
                            frmIn.intIDArt = intIDArt
                            frmIn.intIDCodIva = intIdIva
                            frmIn.strDescriz = strDescriz
                            frmIn.valMInFatt = valNuovoPrz
                            frmIn.valPrzListinoUnit = valPrzUnit
                            frmIn.valPrzListinoIvato = przAcquistoIvato
                            frmIn.grpPrzListino.Text = "Prezzo listino: " & listinoSelez

                            ' For type 2 the option to copy dimensions into the description starts
                            ' unticked. Other types keep the dialog's own default.
                            If intTipoDocumento = 2 Then '''fattura
                                frmIn.chkRiportaDimensInDescrArt.Checked = False
                            End If

                            frmIn.ShowDialog()
                            frmIn.Dispose()
                        End If
                        ' Set before CalcoliInDettagli, so that call sees the flag as True for
                        ' this row.
                        _PROVV_IMPOST_IN_TABELLA = True

                        ' Runs last, after every cell of the row has been written and any measures
                        ' dialog has closed.
                        CalcoliInDettagli(contaRigheDaIns)

                        ' contaRigheDaIns is passed ByVal, so this increment only affects later
                        ' records read in this same call and never the caller's counter.
                        If CollectionArtInDoc.Count > 0 Then contaRigheDaIns = contaRigheDaIns + 1

                    End While
                End Using
            End Using

        Catch ex As Exception
            ' Failures never propagate to the caller. The user sees the exception text together
            ' with the ARTICOLI query held in sql.
            MessageBox.Show("Errore in InserisciArticoloInRiga:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & sql, _
                            "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Closes the form without writing anything back to the owner form.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

End Class
