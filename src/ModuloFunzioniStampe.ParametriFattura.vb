Imports GalsaNor.Mod_CreaFileConfig
Imports Microsoft.Reporting.WinForms

Partial Module ModuloFunzioniStampe

    ''' <summary>
    ''' Builds the ReportViewer parameter list for one invoice. It works in stages: per-rate VAT
    ''' columns, instalment columns, the withholding taxable sum, company and party text blocks,
    ''' logo path and demo overrides, then one block of header, totals and transport parameters per
    ''' row returned by DSTabDocumenti. strTipoFattura ("FACC", "FIMM", "FNDA" or other) picks the
    ''' heading, the instalment layout and whether transport data is sent.
    ''' bitStampaPagamentiAggiornati picks which payment table feeds the due dates and the payment
    ''' method.
    ''' </summary>
    Public Function Parametri_StampaFattura(ByVal intIDDocFattura As Integer, ByVal strTipoFattura As String, ByVal bitStampaPrzIvati As Boolean, ByVal intDataProdLottoUgualeDataDoc As Integer, ByVal strMOdelloReport As String, ByVal bitStampaPagamentiAggiornati As Boolean)

        Dim strPathFileLogo As String
        Dim strPathLogoPiePagina As String
        Dim strNumDoc As String
        ' Holds two different things. First it is the multi-line per-rate taxable column sent as
        ' par_SommaImponibile. Later it is reassigned to the single document total sent as
        ' valTotImponibile.
        Dim strTotImponibile As String
        Dim strTotIVA As String
        Dim strTotIvato As String
        Dim strDataDoc As String
        Dim strModPagamento As String
        Dim strCausaleTraspoto As String
        Dim strSpedizioneMezzo As String
        Dim strVettore As String
        Dim strPorto As String
        Dim strColliAspetto As String
        Dim strPeso As String
        Dim strDataTrasporto As String
        Dim strOraTrasporto As String
        Dim strColliNum As String
        Dim strAcconto As String
        Dim strDescrizioneIVA As String
        Dim strTot As String = ""
        Dim strIva As String = ""
        Dim strImposta As String = ""
        Dim sconto As String
        ' Percentage of the taxable amount that the withholding applies to. It defaults to 100
        ' when the column is null.
        Dim strPercSuImponRitAccoInFormatStampa As Single
        Dim strMsgRitAcconto As String
        Dim strRitAcconto As String
        Dim strNetAPagare As String = ""
        Dim strNoteGeneriche As String = ""
        Dim strNotePieDiPagina As String = ""
        Dim strCodAgente As String = Nothing
        Dim strDatiAzienda As String
        Dim strDestinatario As String
        Dim strDestinazione As String
        Dim strRataAcc1 As String
        Dim strRataAcc2 As String
        Dim strDescrSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIvaSpesa As String
        ' Withholding rate read from the document row. Zero selects the short label without
        ' percentages.
        Dim strPercRitAcconto As Single

        '*** RECUPERO SOMMA DI TOT IMP. - TOT IMPOSTA - TOT IVATO PER DOCUMENTO E PER ALIQUOTE ***
        Dim curTotImponibile As Decimal = Nothing
        ' Assigning Nothing to a Decimal yields 0, so both totals start at zero.
        Dim curTotImposta As Decimal = Nothing
        Dim curSommaAliquotaIVA As Decimal
        Dim curTotIvatoPerIva As Decimal
        Dim x As Integer
        Dim dsParamStampaFAtt As DataSet

        ' Returns one row per VAT code used by the document, with the taxable amount, tax, rate
        ' and total including VAT for that code.
        dsParamStampaFAtt = SQL_DSSommaAliquotaIVA(intIDDocFattura)
        ' Each pass appends exactly one line to each of the five column strings. This keeps the
        ' taxable, tax, rate, total and description columns aligned row by row on the report.
        For x = 0 To dsParamStampaFAtt.Tables(0).Rows.Count - 1
            curTotImponibile = dsParamStampaFAtt.Tables(0).Rows(x)("TotaleImponibile")
            ' The decimal count comes from SQL_intNumDecTotDoc. With 2, the pattern becomes
            ' "{0:N2}", and 1234.5 prints as 1,234.50 under an en-US culture. The rate on the next
            ' lines always uses plain N, which gives two decimals.
            strTotImponibile = strTotImponibile & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", curTotImponibile) & vbCrLf
            curTotImposta = dsParamStampaFAtt.Tables(0).Rows(x)("TotaleImposta")
            strImposta = strImposta & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", curTotImposta) & vbCrLf
            curSommaAliquotaIVA = dsParamStampaFAtt.Tables(0).Rows(x)("AliquotaIVA")
            strIva = strIva & String.Format("{0:N}", curSommaAliquotaIVA) & vbCrLf
            curTotIvatoPerIva = dsParamStampaFAtt.Tables(0).Rows(x)("TotIvatoPerIva")
            strTot = strTot & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", curTotIvatoPerIva) & vbCrLf

            ' The VAT code id serves two purposes: it fetches the Italian description, and it is
            ' mapped to a code string for the translation lookup.
            Dim intCodIva As Integer = dsParamStampaFAtt.Tables(0).Rows(x)("IDCodiceIva")
            Dim strDescrIva As String = SQL_RicavaDescrIva(intCodIva)

            ' In English mode the description is replaced by the TabTraduzioni entry for this VAT
            ' code. When the lookup returns nothing Len2 accepts, the Italian description stays.
            ' The query runs twice, once to test and once to read.
            If _VisStatoCheckBox("FattAccEN", "") Then

                Dim strCodIva As String = SQL_RicavaCodiceIva(intCodIva)
                Dim sqlGetDescrCodIvaInEN As String = "SELECT DescrTradotta FROM TabTraduzioni " &
                                                  "WHERE Tabella = 'TabellaCodiciIva' AND IDTabellaOrigine = '" & strCodIva & "'"
                If Len2(cl.sqlScalar_str(sqlGetDescrCodIvaInEN)) Then
                    strDescrIva = cl.sqlScalar_str(sqlGetDescrCodIvaInEN)
                End If

            End If

            ' strDescrizioneIVA starts as Nothing. VB string concatenation treats that as empty,
            ' so the first row needs no special case.
            strDescrizioneIVA = strDescrizioneIVA & strDescrIva & vbCrLf

        Next

        ' In VB, comparing a string with Nothing is also true for an empty string. So when the
        ' document has no VAT rows, each column gets a single "0" instead of printing blank.
        If strTotImponibile = Nothing Then strTotImponibile = String.Format("{0:N3}", "0")
        If strImposta = Nothing Then strImposta = String.Format("{0:N3}", "0")
        If strIva = Nothing Then strIva = String.Format("{0:N}", "0")
        If strTot = Nothing Then strTot = String.Format("{0:N3}", "0")

        '------------------------ FOTMATTAZIONE RATE FATTURA --------------------------
        Dim intCont As Integer = 1
        Dim dsRataAcc As DataSet
        Dim DtRataAcc As String
        Dim PrzRataAcc As Single
        Dim ModalitàPAgamento As String

        '_____ RECUPERO DATA SCADENZA E IMPORTO DALLA TABELLA TABPAGAMENTI _____

        If bitStampaPagamentiAggiornati = True Then
            dsRataAcc = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocFattura & "'",
                                                       "DataScadenzaRata")
        Else
            dsRataAcc = cl._DataSet("SELECT * FROM TabPagamentiPrimaRegistrazione " &
                                    "WHERE IDDocumento = '" & intIDDocFattura & "'",
                                    "TabPagamentiPrimaRegistrazione")
        End If

        For x = 0 To dsRataAcc.Tables(0).Rows.Count - 1

            ' Implicit conversions turn the due date into a String and the amount into a Single,
            ' so date text follows the current culture.
            DtRataAcc = dsRataAcc.Tables(0).Rows(x)("DataScadenzaRata")
            PrzRataAcc = dsRataAcc.Tables(0).Rows(x)("ImportoRata")

            '-------------------- MOD PAGAMENTO EN -----------------------
            If bitStampaPagamentiAggiornati = False Then
                Dim intIDModPagamento As Integer = dsRataAcc.Tables(0).Rows(x)("IDModPagamento")
                ModalitàPAgamento = dsRataAcc.Tables(0).Rows(x)("ModalitàPagamento").ToString
                ' English mode swaps in the translated method for this IDModPagamento when one
                ' exists, using the same test-then-read pattern as the VAT lookup.
                If _VisStatoCheckBox("FattAccEN", "") Then

                    Dim sqlGetDescrModPagInEN As String = "SELECT DescrTradotta FROM TabTraduzioni " &
                                                      "WHERE Tabella = 'TabModalitaPagamento' AND IDTabellaOrigine = '" & intIDModPagamento & "'"
                    If Len2(cl.sqlScalar_str(sqlGetDescrModPagInEN)) Then
                        ModalitàPAgamento = cl.sqlScalar_str(sqlGetDescrModPagInEN)
                    End If

                End If
            End If
            '-----------------------------------------------------------------

            If strTipoFattura = "FACC" Then

                If intCont <= 3 Then
                    strRataAcc1 = strRataAcc1 & "-" & DtRataAcc & Space(6) & Format(PrzRataAcc, strFormattaz) & vbCrLf
                Else
                    strRataAcc2 = strRataAcc2 & "-" & DtRataAcc & Space(6) & Format(PrzRataAcc, strFormattaz) & vbCrLf
                End If

            Else

                ' Other invoice types use four per column with numbered labels. With five
                ' instalments, "Scad. 1" to "Scad. 4" go to par_Scadenze and "Scad. 5" to
                ' par_Scadenze2.
                If intCont <= 4 Then
                    strRataAcc1 = strRataAcc1 & "Scad. " & intCont & ": " & DtRataAcc & Space(6) & Format(PrzRataAcc, strFormattaz) & vbCrLf
                Else
                    strRataAcc2 = strRataAcc2 & "Scad. " & intCont & ": " & DtRataAcc & Space(6) & Format(PrzRataAcc, strFormattaz) & vbCrLf
                End If

            End If

            intCont += 1
        Next

        ' The "Scadenze:" heading is added only to the first column and only for FACC. It is added
        ' after the loop so it appears once, even when there are no instalments.
        If strTipoFattura = "FACC" Then
            strRataAcc1 = "Scadenze: " & vbCrLf & strRataAcc1
        End If

        '________________________________________________________________________
        '______________________ RICAVA SOMMA RIT ACCONTO ______________________
        '________________________________________________________________________

        Dim fltSommaDocImp As Single
        Dim fltSommaImptRitAcconto As Single
        Dim dsSommaRitAcconto As DataSet

        ' Detail lines of the document. Only lines flagged CalcRitAcconto contribute to the
        ' taxable base shown in the withholding message.
        dsSommaRitAcconto = DSTabDocumenti_Dettaglio(intIDDocFattura, False)

        For x = 0 To dsSommaRitAcconto.Tables(0).Rows.Count - 1

            fltSommaDocImp = dsSommaRitAcconto.Tables(0).Rows(x)("TotaleImponibile")

            ' The null flag is written back into the DataTable as False. The True comparison on
            ' the next check therefore always sees a Boolean and never has to convert DBNull.
            If dsSommaRitAcconto.Tables(0).Rows(x)("CalcRitAcconto") Is DBNull.Value Then
                dsSommaRitAcconto.Tables(0).Rows(x)("CalcRitAcconto") = False
            End If

            If dsSommaRitAcconto.Tables(0).Rows(x)("CalcRitAcconto") = True Then
                ' Example: lines of 600 and 400 flagged, and one of 200 not flagged, give a base
                ' of 1000.
                fltSommaImptRitAcconto += fltSommaDocImp
            End If

        Next

        ' These calls return ready-made text blocks for the company header, the invoice recipient
        ' and the delivery destination. They are trimmed when added as parameters.
        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocFattura)
        strDestinatario = RecuperaDestinatario(intIDDocFattura)
        strDestinazione = RecuperaDestinazione(intIDDocFattura)

        '____________________________________________________________________
        '_______________________ DATI AZIENDA CORRENTE ______________________
        '____________________________________________________________________
        '____ AGGIUNTA 12 SET 2017
        '_______ RECUPERO PATH LOGO AZIENDA DALLA COPIA IN APPLICATION DATA TRMITE ID ANAGRAFICA AZIENDA____
        Dim strDenominazione As String
        Dim dsAziendaCorr As DataSet

        dsAziendaCorr = DSAziendaCorrente()

        ' When more than one company row is returned, the last row's name and logo path win.
        For x = 0 To dsAziendaCorr.Tables(0).Rows.Count - 1

            strDenominazione = Trim(dsAziendaCorr.Tables(0).Rows(x)("Denominazione"))

            ' "Locale" takes the logo from RecuperPathLogo. "NoCopia" takes the path stored on the
            ' company row. Any other setting leaves strPathFileLogo unassigned, so
            ' par_PathFileLogo receives Nothing.
            If _tipologiaPathLogo() = "Locale" Then

                strPathFileLogo = RecuperPathLogo()

            Else

                If _tipologiaPathLogo() = "NoCopia" Then

                    If Convert.ToString(dsAziendaCorr.Tables(0).Rows(x)("PathFileLogo")).Trim() Is Nothing Then
                        strPathFileLogo = ""
                    Else
                        strPathFileLogo = Convert.ToString(dsAziendaCorr.Tables(0).Rows(x)("PathFileLogo")).Trim()
                    End If

                End If

            End If

        Next

        ' Demo mode replaces the printed company name, header block and generic notes with
        ' evaluation text. The notes are reloaded from the document row later, which is why the
        ' demo override is applied again inside the row loop.
        If verDemoLimitIns = True Then

            strDenominazione = "Software Demo"
            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione"
            strDatiAzienda = "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"

        End If
        '____ FINE AGGIUNTA 12 SET 2017

        If strRataAcc1 = Nothing Then
            strRataAcc1 = ""
        End If

        ' set the parameter(s) for the report

        Dim parameters As New List(Of ReportParameter)()
        Dim strModelloStampa As String

        ' When the preference turns off instalment printing, both columns become Nothing, whatever
        ' was built above.
        If _StampaRatePagamentiInFattura() = False Then

            strRataAcc1 = Nothing
            strRataAcc2 = Nothing

        End If

        ' The layout name comes from _ModelloReport. The strMOdelloReport argument only decides
        ' which extra parameters are added for Modello4 and Modello5.
        strModelloStampa = Trim(_ModelloReport)

        parameters.Add(New ReportParameter("par_ModelloStampa", strModelloStampa))
        parameters.Add(New ReportParameter("par_DataProdUgualedataDoc", Convert.ToString(intDataProdLottoUgualeDataDoc)))
        parameters.Add(New ReportParameter("par_PathFileLogo", strPathFileLogo))
        ' Price and total decimal counts are sent to the report too, so it can format line values
        ' the same way this code formats totals.
        parameters.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz))
        parameters.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc))
        parameters.Add(New ReportParameter("par_Denominazione", Trim(strDenominazione)))

        '-------------- CONTROLLO SE IL TIPO DOCUMENTO è SELEZIONATO E RIMUOVE LA STAMPA DATI TESTATA ---------------
        Dim IntTipoDoc As Integer = cl._sqlScalar_int("Select TipoDocumento FROM TabDocumenti where IDDocumento ='" & intIDDocFattura & "'", Nothing)

        If _VisStatoCheckBox("chkNascondiLogoEIntestazione", IntTipoDoc) = True Then

            strDatiAzienda = ""

        End If

        parameters.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        parameters.Add(New ReportParameter("par_Destinatario", Trim(strDestinatario)))
        parameters.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))
        ' These five per-rate strings must stay in the same row order to line up on the printed
        ' summary.
        parameters.Add(New ReportParameter("par_SommaImponibile", strTotImponibile))
        parameters.Add(New ReportParameter("par_SommaTotIvatoPerIva", strTot))
        parameters.Add(New ReportParameter("par_SommaImposta", strImposta))
        parameters.Add(New ReportParameter("par_iva", strIva))
        parameters.Add(New ReportParameter("par_DescrizioneIVA", strDescrizioneIVA))
        parameters.Add(New ReportParameter("par_Scadenze", strRataAcc1))
        parameters.Add(New ReportParameter("par_Scadenze2", strRataAcc2))
        ' Passed straight through, telling the report whether to show prices with VAT included.
        parameters.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))

        Dim dsDocumenti As DataSet
        dsDocumenti = DSTabDocumenti(intIDDocFattura)

        ' Every parameter from here on is added once per document row. The document's own fields
        ' override the earlier placeholders only inside this loop.
        For x = 0 To dsDocumenti.Tables(0).Rows.Count - 1

            Dim TipoDoc As Integer = dsDocumenti.Tables(0).Rows(x)("TipoDocumento")

            ' Type 2 with FIMM or FACC takes its heading from _IntestStampaFattura. FNDA and type
            ' 7 use fixed titles. Every other case, including type 2 with another code, uses the
            ' TipoDocumento table description.
            If TipoDoc = 2 And strTipoFattura = "FIMM" Then

                Dim strNomeDoc As String = _IntestStampaFattura(strTipoFattura)

                parameters.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

            ElseIf TipoDoc = 2 And strTipoFattura = "FACC" Then

                Dim strNomeDoc As String = _IntestStampaFattura(strTipoFattura)

                parameters.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

            ElseIf TipoDoc = 2 And strTipoFattura = "FNDA" Then

                Dim strNomeDoc As String = "Fattura Nota d'Addebito"

                parameters.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

            ElseIf TipoDoc = 7 Then

                Dim strNomeDoc As String = "Fattura Proforma"

                parameters.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

            Else

                Dim strNomeDoc As String = cl.sqlScalar_str("SELECT Descrizione FROM TipoDocumento WHERE IDTipoDocumento = '" & TipoDoc & "'")

                parameters.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

            End If

            ' Only Modello4 type 2 documents get the footer logo and the IBAN parameters.
            If strMOdelloReport = "Modello4" And TipoDoc = 2 Then

                strPathLogoPiePagina = Trim(_pathFileLogoPiePagina)
                parameters.Add(New ReportParameter("par_PathLogoPiePagina", strPathLogoPiePagina))
                parameters.Add(New ReportParameter("par_IBAN", strIBAN_Azienda))
            End If

            ' Modello5 adds the customer's VAT number, looked up through the document's
            ' IDAnagrafica.
            If strMOdelloReport = "Modello5" Then

                Dim intIDAnagraficaCliente As Integer
                Dim strPivaCliente As String

                intIDAnagraficaCliente = dsDocumenti.Tables(0).Rows(x)("IDAnagrafica")

                '_____ Recupera dati Cliente_____
                strPivaCliente = cl.sqlScalar_str("SELECT Piva FROM ANAGRAFICA " &
                                                   "WHERE IDAnagrafica = '" & intIDAnagraficaCliente & "'")

                parameters.Add(New ReportParameter("par_PivaCliente", strPivaCliente))

            End If

            Dim bitIvaSospesa As Boolean

            ' A null IvaSospesa counts as False. The report receives "True" or "False" to show the
            ' deferred VAT note.
            If dsDocumenti.Tables(0).Rows(x)("IvaSospesa") Is DBNull.Value Then

                bitIvaSospesa = False

            Else

                bitIvaSospesa = dsDocumenti.Tables(0).Rows(x)("IvaSospesa")

            End If

            parameters.Add(New ReportParameter("par_visNotaIvaDifferita", Convert.ToString(bitIvaSospesa)))

            '*** Parte Semiseria della funzione

            'SE NON PRESENTI ASSEGNA "" ALLE VARIABILI
            If dsDocumenti.Tables(0).Rows(x)("ModalitàPagamento") Is DBNull.Value Then
                strModPagamento = ""
            Else
                strModPagamento = Trim(dsDocumenti.Tables(0).Rows(x)("ModalitàPagamento"))
            End If

            If dsDocumenti.Tables(0).Rows(x)("DescrizioneSpesa") Is DBNull.Value Then
                strDescrSpesa = ""
            Else
                strDescrSpesa = Trim(dsDocumenti.Tables(0).Rows(x)("DescrizioneSpesa"))
            End If

            If dsDocumenti.Tables(0).Rows(x)("PrezzoSpesa") Is DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(dsDocumenti.Tables(0).Rows(x)("PrezzoSpesa"))
            End If

            If dsDocumenti.Tables(0).Rows(x)("AliqIVASpesa") Is DBNull.Value Then
                strAliqIvaSpesa = ""
            Else
                strAliqIvaSpesa = Trim(dsDocumenti.Tables(0).Rows(x)("AliqIVASpesa"))
            End If

            Dim intDestinazione As Integer

            If dsDocumenti.Tables(0).Rows(x)("IDDestinazione") Is DBNull.Value Then
            Else
                intDestinazione = dsDocumenti.Tables(0).Rows(x)("IDDestinazione")
            End If

            ' A null discount prints as "0" without a percent sign. A value of 10 prints as "10%".
            If dsDocumenti.Tables(0).Rows(x)("Sconto") Is DBNull.Value Then
                sconto = "0"
            Else
                sconto = dsDocumenti.Tables(0).Rows(x)("Sconto") & "%"
            End If

            ' A null share means the withholding applies to the whole taxable base, so 100 is
            ' used.
            If dsDocumenti.Tables(0).Rows(x)("percSuImponRitAcc") Is DBNull.Value Then
                strPercSuImponRitAccoInFormatStampa = 100
            Else
                strPercSuImponRitAccoInFormatStampa = dsDocumenti.Tables(0).Rows(x)("percSuImponRitAcc")
            End If

            If dsDocumenti.Tables(0).Rows(x)("percRitAcconto") Is DBNull.Value Then
                strPercRitAcconto = 0
            Else
                strPercRitAcconto = dsDocumenti.Tables(0).Rows(x)("percRitAcconto")
            End If

            ' Example: rate 20, share 100, base 1000 gives "Rit.Acconto (20%)" and, on a second
            ' line, "sul 100 % di 1,000.00" (N format, current culture). A zero rate gives just
            ' the label.
            If strPercRitAcconto = 0 Then
                strMsgRitAcconto = "Rit.Acconto "
            Else

                Dim strSomma As String

                strSomma = String.Format("{0:N}", fltSommaImptRitAcconto)

                strMsgRitAcconto = "Rit.Acconto (" & strPercRitAcconto & "%)" & vbCrLf &
                "sul " & strPercSuImponRitAccoInFormatStampa & " % di " & strSomma

            End If

            ' English mode overrides the payment method from the document row and rebuilds the
            ' withholding message in English with the same numbers. The Italian text built just
            ' above is discarded.
            If _VisStatoCheckBox("FattAccEN", "") Then

                '_______ RECUPERO DESCRIZIONE MOD PAGAMENTO IN EN _________
                Dim intIDModPagamento As Integer = dsDocumenti.Tables(0).Rows(x)("IDModPagamento")

                Dim sqlGetModPagInEN As String = "SELECT DescrTradotta FROM TabTraduzioni " &
                                                  "WHERE Tabella = 'TabModalitaPagamento' AND IDTabellaOrigine = '" & intIDModPagamento & "'"
                If Len2(cl.sqlScalar_str(sqlGetModPagInEN)) Then
                    strModPagamento = cl.sqlScalar_str(sqlGetModPagInEN)
                End If

                If strPercRitAcconto = 0 Then
                    strMsgRitAcconto = "Advance tax deduction"
                Else

                    Dim strSomma As String

                    strSomma = String.Format("{0:N}", fltSommaImptRitAcconto)

                    strMsgRitAcconto = "Advance tax deduction (" & strPercRitAcconto & "%)" & vbCrLf &
                    "on " & strPercSuImponRitAccoInFormatStampa & " % of " & strSomma

                End If

            End If

            ' The withholding amount and net to pay are passed through as stored. Net to pay, the
            ' notes and the document date become Nothing when null.
            If dsDocumenti.Tables(0).Rows(x)("RitAcconto") Is DBNull.Value Then
                strRitAcconto = ""
            Else
                strRitAcconto = dsDocumenti.Tables(0).Rows(x)("RitAcconto")
            End If

            If dsDocumenti.Tables(0).Rows(x)("NettoAPagare") Is DBNull.Value Then
                strNetAPagare = Nothing
            Else
                strNetAPagare = dsDocumenti.Tables(0).Rows(x)("NettoAPagare")
            End If

            If dsDocumenti.Tables(0).Rows(x)("NoteGeneriche") Is DBNull.Value Then
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = dsDocumenti.Tables(0).Rows(x)("NoteGeneriche")
            End If

            If dsDocumenti.Tables(0).Rows(x)("NotePieDiPagina") Is DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = dsDocumenti.Tables(0).Rows(x)("NotePieDiPagina")
            End If

            If dsDocumenti.Tables(0).Rows(x)("DataDocumento") Is DBNull.Value Then
                strDataDoc = Nothing
            Else
                strDataDoc = dsDocumenti.Tables(0).Rows(x)("DataDocumento")
            End If

            '-------------- MODIFICA CARICAMENTO NUMERO DOCUMENTO IN BASE A CHECKBOX NELLE PREFERENZE ---------------    
            If _StampaTipoReport("BraraRen") = True Then

                strNumDoc = dsDocumenti.Tables(0).Rows(x)("NumeroDocumento")

            Else

                strNumDoc = dsDocumenti.Tables(0).Rows(x)("Numerazione")

            End If
            '------------------------------

            strTotImponibile = dsDocumenti.Tables(0).Rows(x)("TotaleImponibile")
            strTotIVA = dsDocumenti.Tables(0).Rows(x)("TotaleIVA")
            strTotIvato = dsDocumenti.Tables(0).Rows(x)("TotaleIvato")

            ' The transport fields are read for every invoice type but sent to the report only for
            ' FACC.
            strCausaleTraspoto = Convert.ToString(dsDocumenti.Tables(0).Rows(x)("CausaleTrasporto"))
            strSpedizioneMezzo = Convert.ToString(dsDocumenti.Tables(0).Rows(x)("SpedizioneMezzo"))
            strVettore = Convert.ToString(dsDocumenti.Tables(0).Rows(x)("Vettore"))
            strPorto = Convert.ToString(dsDocumenti.Tables(0).Rows(x)("Porto"))
            strColliAspetto = Convert.ToString(dsDocumenti.Tables(0).Rows(x)("ColliAspetto"))
            strPeso = Trim(Convert.ToString(dsDocumenti.Tables(0).Rows(x)("Peso")))
            strColliNum = Trim(Convert.ToString(dsDocumenti.Tables(0).Rows(x)("ColliNum")))

            If dsDocumenti.Tables(0).Rows(x)("DataTrasporto") Is DBNull.Value Then
                strDataTrasporto = ""
            Else
                strDataTrasporto = dsDocumenti.Tables(0).Rows(x)("DataTrasporto")
            End If

            If dsDocumenti.Tables(0).Rows(x)("OraTrasporto") Is DBNull.Value Then
                strOraTrasporto = ""
            Else
                strOraTrasporto = dsDocumenti.Tables(0).Rows(x)("OraTrasporto")
            End If

            ' Reapplied here because the notes were just reloaded from the document row.
            If verDemoLimitIns Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
            End If

            '---------- AGGIUNTA FORMATTAZIONE IMPORTO ACCONTO ------------
            If dsDocumenti.Tables(0).Rows(x)("Acconto") Is DBNull.Value Then
                strAcconto = Nothing
            Else
                ' Uses the price decimal count, not the total one, and prefixes the currency from
                ' _TipoValuta. With 2 decimals, a deposit of 150 becomes the currency text, a
                ' space and 150.00.
                strAcconto = String.Format("{0:N" & SQL_intNumDecPrz() & "}", dsDocumenti.Tables(0).Rows(x)("Acconto"))
                strAcconto = _TipoValuta() & " " & strAcconto
            End If

            '---------- CODICE AGENTE -------
            If _StampaCodiceAgenteInFattura() = True Then

                If dsDocumenti.Tables(0).Rows(x)("IDAgente") Is DBNull.Value Then
                    strCodAgente = Nothing
                Else

                    Dim intIDAgente As Integer = dsDocumenti.Tables(0).Rows(x)("IDAgente")

                    strCodAgente = Trim(cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA " &
                                                         "WHERE IDAnagrafica ='" & intIDAgente & "'"))
                End If

            Else
                strCodAgente = Nothing
            End If
            '--------------------------

            parameters.Add(New ReportParameter("par_CodAgente", strCodAgente))
            parameters.Add(New ReportParameter("par_Acconto", strAcconto))
            parameters.Add(New ReportParameter("valTotImponibile", strTotImponibile))
            parameters.Add(New ReportParameter("valTotIVA", strTotIVA))
            parameters.Add(New ReportParameter("valTotIvato", strTotIvato))
            parameters.Add(New ReportParameter("par_DataDoc", Trim(strDataDoc)))
            parameters.Add(New ReportParameter("par_NumDocumento", Trim(strNumDoc)))

            ' With snapshot payments the method comes from the last instalment read earlier. With
            ' updated payments it comes from the document row, possibly translated.
            If bitStampaPagamentiAggiornati = False Then
                parameters.Add(New ReportParameter("par_ModalitàPagamento", ModalitàPAgamento))
            Else
                parameters.Add(New ReportParameter("par_ModalitàPagamento", strModPagamento))
            End If

            parameters.Add(New ReportParameter("par_DescrizioneSpesa", strDescrSpesa))
            parameters.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            parameters.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIvaSpesa))

            '---------------- Calcolo iva spesa ------------------------

            'Create decimal values and calc IvaSpesa.

            Dim d1 As Decimal = If(strPrezzoSpesa = "", 0D, Convert.ToDecimal(strPrezzoSpesa))
            Dim d2 As Decimal = If(strAliqIvaSpesa = "", 0D, Convert.ToDecimal(strAliqIvaSpesa))
            Dim IvaSpesaCalc As Decimal

            '------------ METODO RAPIDO -------------------------
            IvaSpesaCalc = ((d1 * d2) / 100)

            parameters.Add(New ReportParameter("par_ImpostaSpesa", IvaSpesaCalc))

            '------------ Percentuale di Ritenuta di Accond I modello--------- 
            parameters.Add(New ReportParameter("par_PercRitAcconto", Convert.ToString(strPercRitAcconto)))
            parameters.Add(New ReportParameter("par_RitAcconto", strRitAcconto))
            parameters.Add(New ReportParameter("par_NettoAPagare", strNetAPagare))
            parameters.Add(New ReportParameter("par_MsgRitAcconto", strMsgRitAcconto))
            parameters.Add(New ReportParameter("par_Sconto", sconto))
            parameters.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            parameters.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))
            ' Transport parameters are added only for FACC, so other report layouts never receive
            ' them.
            If strTipoFattura = "FACC" Then

                parameters.Add(New ReportParameter("par_CausaleTrasporto", strCausaleTraspoto))
                parameters.Add(New ReportParameter("par_SpedizioneMezzo", strSpedizioneMezzo))
                parameters.Add(New ReportParameter("par_Vettore", strVettore))
                parameters.Add(New ReportParameter("par_Porto", strPorto))
                parameters.Add(New ReportParameter("par_ColliAspetto", strColliAspetto))
                parameters.Add(New ReportParameter("par_Peso", strPeso))
                parameters.Add(New ReportParameter("par_ColliNum", strColliNum))
                parameters.Add(New ReportParameter("par_DataTrasporto", strDataTrasporto))
                parameters.Add(New ReportParameter("par_OraTrasporto", strOraTrasporto))

            End If

        Next

        ' The function is declared without an As clause, so callers receive the List(Of
        ' ReportParameter) typed as Object.
        Return parameters

    End Function

End Module
