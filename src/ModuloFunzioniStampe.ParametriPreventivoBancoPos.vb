Imports Microsoft.Reporting.WinForms
Imports Newtonsoft.Json

Partial Module ModuloFunzioniStampe

    ''' <summary>
    ''' Builds the ReportParameter list for the sales quote intIDDocPrev. It works in stages: VAT
    ''' summary columns, instalment lines, the withholding base, company and logo data with the demo
    ''' override, fixed header parameters, then the parameters read from each document header row.
    ''' The function has no declared return type, so it returns Object that holds the List(Of
    ''' ReportParameter).
    ''' </summary>
    Function Parametri_StampaPreventivoVendita(intIDDocPrev As Integer, bitStampaPrzIvati As Boolean, bitNascondiIntestazStampa As Boolean,
                                               bitNascondiTotIvati As Boolean, strMOdelloReport As String)

        ' One row per VAT code of the document, with TotaleImponibile, TotaleImposta, AliquotaIVA,
        ' TotIvatoPerIva and IDCodiceIva; the loop turns these rows into parallel multiline
        ' strings.
        Dim DSSommaAliquotaIVA As DataSet = SQL_DSSommaAliquotaIVA(intIDDocPrev)
        Dim strNumDoc As String
        Dim strImporto5Ris, strImporto6Ris, strImporto6, strPathLogoPiePagina As String
        Dim strDatiAzienda, strDestinatario, strDestinazione, strPathLogo As String
        Dim strModPag, strDescrizSpesa, strPrezzoSpesa, strAliqIVASpesa As String
        Dim strNoteGeneriche, strNotePieDiPagina As String

        Dim SommaTotaleImponibile As Decimal = 0, SommaTotaleImposta As Decimal = 0,
            SommaTotIvatoPerIva As Decimal = 0
        Dim somma_AliquotaIVA As Decimal = 0
        Dim SommaTotaleImponibileRis, SommaTotaleImpostaRis, SommaTotaleIvatoRis As String
        Dim somma_AliquotaIVARis, strDescrizIVARis As String

        ' Each pass appends one line to each of five accumulators, so line n of every string
        ' belongs to the same VAT row and the report can show them side by side as columns. For
        ' example, two rows with taxable 100 and 50 at two decimals give "100.00" newline "50.00"
        ' newline, with separators taken from the current culture.
        For i As Integer = 0 To DSSommaAliquotaIVA.Tables(0).Rows.Count - 1

            SommaTotaleImponibile = CDec(DSSommaAliquotaIVA.Tables(0).Rows(i).Item("TotaleImponibile"))
            ' The accumulated text is a String, so the N format leaves it unchanged and only the
            ' new Decimal is formatted; on the first pass the accumulator is Nothing and formats
            ' to an empty string. The decimal count comes from SQL_intNumDecTotDoc on every call.
            SommaTotaleImponibileRis = (String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                       SommaTotaleImponibileRis)) _
                                        + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                        SommaTotaleImponibile) + vbNewLine

            SommaTotaleImposta = CDec(DSSommaAliquotaIVA.Tables(0).Rows(i).Item("TotaleImposta"))
            SommaTotaleImpostaRis = (String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                    SommaTotaleImpostaRis)) _
                                     + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                     SommaTotaleImposta) + vbNewLine


            somma_AliquotaIVA = CDec(DSSommaAliquotaIVA.Tables(0).Rows(i).Item("AliquotaIVA"))
            ' The rate uses plain N, so its decimals follow the current culture's default rather
            ' than the document-total setting.
            somma_AliquotaIVARis = (String.Format("{0:N}", somma_AliquotaIVARis)) _
                                    + String.Format("{0:N}",
                                                    somma_AliquotaIVA) + vbNewLine

            SommaTotIvatoPerIva = CDec(DSSommaAliquotaIVA.Tables(0).Rows(i).Item("TotIvatoPerIva"))
            SommaTotaleIvatoRis = (String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                  SommaTotaleIvatoRis)) _
                                   + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}",
                                                   SommaTotIvatoPerIva) + vbNewLine

            ' The description is looked up by the row's IDCodiceIva and appended in the same
            ' order, so it lines up with the amounts above.
            Dim strDescrizIVAScelta As String = SQL_RicavaDescrIva(DSSommaAliquotaIVA.Tables(0).Rows(i).Item(
                "IDCodiceIva"))
            strDescrizIVARis = strDescrizIVARis + strDescrizIVAScelta + vbNewLine
        Next

        ' With no VAT rows the accumulators are still Nothing; each is replaced so the report
        ' receives text instead of Nothing. Formatting the string "0" leaves it as "0".
        If SommaTotaleImponibileRis = Nothing Then
            SommaTotaleImponibileRis = String.Format("{0:N3}", "0")
        End If
        If SommaTotaleImpostaRis = Nothing Then
            SommaTotaleImpostaRis = String.Format("{0:N3}", "0")
        End If
        If somma_AliquotaIVARis = Nothing Then
            somma_AliquotaIVARis = String.Format("{0:N}", "0")
        End If
        If SommaTotaleIvatoRis = Nothing Then
            SommaTotaleIvatoRis = String.Format("{0:N3}", "0")
        End If

        Dim DSTabPagamenti As DataSet

        ' Instalments of this document, ordered by due date; the filter is built by concatenating
        ' the integer ID into the SQL condition.
        DSTabPagamenti = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocPrev & "'", "DataScadenzaRata")

        ' Instalment counter starting at 1; it numbers the "Scad." labels and decides which block
        ' a line goes to.
        Dim intConta_Rata = 1
        For i As Integer = 0 To DSTabPagamenti.Tables(0).Rows.Count - 1

            Dim strDataScadenzaRata As String =
                    DSTabPagamenti.Tables(0).Rows(i).Item("DataScadenzaRata")
            Dim sglImportoRata As Single = CSng(DSTabPagamenti.Tables(0).Rows(i).Item(
                    "ImportoRata"))

            ' The first four instalments go to strImporto5Ris and later ones to strImporto6Ris.
            ' With six instalments, "Scad. 1" to "Scad. 4" land in the first string and "Scad. 5"
            ' and "Scad. 6" in the second; each line is the date, six spaces and the formatted
            ' amount.
            If intConta_Rata <= 4 Then
                strImporto5Ris += "Scad. " & intConta_Rata & ": " & strDataScadenzaRata _
                                  + Space(6) _
                                  + Format(sglImportoRata, strFormattaz) + vbNewLine
            Else
                strImporto6Ris += "Scad. " & intConta_Rata & ": " & strDataScadenzaRata _
                                  + Space(6) _
                                  + Format(sglImportoRata, strFormattaz) + vbNewLine
            End If

            intConta_Rata += 1
        Next

        ' Detail lines of the document; only lines flagged CalcRitAcconto add their taxable amount
        ' to the withholding-tax base.
        Dim DSDestin As DataSet = DSTabDocumenti_Dettaglio(CStr(intIDDocPrev), False)
        Dim sglTotimp As Single
        ' A Single set to Nothing starts at 0, so with no flagged lines the base stays 0.
        Dim sglImponRitAcco As Single = Nothing
        For d As Integer = 0 To DSDestin.Tables(0).Rows.Count - 1
            sglTotimp = CSng(DSDestin.Tables(0).Rows(d).Item("TotaleImponibile"))
            ' A null flag is written back as False into the in-memory row, so the comparison below
            ' never meets DBNull.
            If DSDestin.Tables(0).Rows(d).Item("CalcRitAcconto") Is DBNull.Value Then _
                DSDestin.Tables(0).Rows(d).Item("CalcRitAcconto") = False
            If DSDestin.Tables(0).Rows(d).Item("CalcRitAcconto") = True Then
                sglImponRitAcco = sglImponRitAcco + sglTotimp
            End If
        Next

        ' Company text, recipient and destination come as ready-made text blocks from helper
        ' functions keyed by company and document.
        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocPrev)
        strDestinatario = RecuperaDestinatario(intIDDocPrev)
        strDestinazione = RecuperaDestinazione(intIDDocPrev)

        Dim strDenominazione As String
        Dim dsAzienda As DataSet = DSAziendaCorrente()
        ' If several company rows are returned, the last one sets the name and logo path. The logo
        ' source depends on _tipologiaPathLogo: "Locale" asks RecuperPathLogo, "NoCopia" uses the
        ' path stored on the company row, and any other value leaves strPathLogo as Nothing.
        For ad As Integer = 0 To dsAzienda.Tables(0).Rows.Count - 1
            strDenominazione = Trim(dsAzienda.Tables(0).Rows(ad).Item("Denominazione"))
            If _tipologiaPathLogo() = "Locale" Then
                strPathLogo = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then


                If Convert.ToString(dsAzienda.Tables(0).Rows(ad).Item("PathFileLogo")).Trim Is Nothing Then
                    strPathLogo = ""
                Else
                    ' Convert.ToString turns a DBNull path into an empty string, so a missing
                    ' stored path reaches the report as empty text.
                    strPathLogo = Convert.ToString(dsAzienda.Tables(0).Rows(ad).Item("PathFileLogo")).Trim
                End If
            End If
        Next

        ' Demo mode replaces the company name and data. The notes set here are overwritten later
        ' by the values read from the document row, which is why the same override is repeated
        ' inside the header loop.
        If verDemoLimitIns = True Then
            strDenominazione = "Software Demo"
            strDatiAzienda =
                "AZIENDA DI PROVA - versione di valutazione" + vbNewLine +
                "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"

        End If

        ' Ensures the first instalment block is empty text rather than Nothing when the document
        ' has no instalments.
        If strImporto5Ris = Nothing Then strImporto5Ris = ""
        If strImporto6 = Nothing Then strImporto6 = ""

        ' Each parameter name must match a parameter declared in the report definition that
        ' receives this list.
        Dim lista_parametri = New List(Of ReportParameter)
        ' The print model comes from the _ModelloReport setting, which is separate from the
        ' strMOdelloReport argument tested inside the header loop.
        Dim strStampaModello As String = Trim(_ModelloReport())
        lista_parametri.Add(New ReportParameter("par_ModelloStampa", strStampaModello))

        Dim strIntestDocumento As String = Trim(_IntestStampePrev())

        lista_parametri.Add(New ReportParameter("par_NomeDocumento", strIntestDocumento))
        ' Boolean values are converted implicitly to the text "True" or "False" for the
        ' string-valued ReportParameter constructor.
        lista_parametri.Add(
            New ReportParameter("par_VisIntestazioneAzienda", bitNascondiIntestazStampa))
        lista_parametri.Add(New ReportParameter("par_VisTotaliIvato", bitNascondiTotIvati))
        lista_parametri.Add(New ReportParameter("par_PathFileLogo", strPathLogo))

        ' Decimal counts for prices and document totals are passed so the report formats its own
        ' fields with the same precision used above.
        lista_parametri.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz))
        lista_parametri.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc))
        lista_parametri.Add(New ReportParameter("par_Denominazione", Trim(strDenominazione)))

        lista_parametri.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        lista_parametri.Add(New ReportParameter("par_Destinatario", Trim(strDestinatario)))
        lista_parametri.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))

        lista_parametri.Add(New ReportParameter("par_SommaImponibile",
                                                SommaTotaleImponibileRis))
        lista_parametri.Add(New ReportParameter("par_SommaTotIvatoPerIva",
                                                SommaTotaleIvatoRis))
        lista_parametri.Add(New ReportParameter("par_SommaImposta",
                                                SommaTotaleImpostaRis))

        lista_parametri.Add(New ReportParameter("par_iva", somma_AliquotaIVARis))
        lista_parametri.Add(New ReportParameter("par_DescrizioneIVA", strDescrizIVARis))

        lista_parametri.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))

        ' Header rows for the document. Every parameter added inside this loop is added once per
        ' returned row, so a single header row yields a single set.
        Dim DSTabDocumenti As DataSet = Mod_FunzioniSQL.DSTabDocumenti(intIDDocPrev)
        For i As Integer = 0 To DSTabDocumenti.Tables(0).Rows.Count - 1

            ' The footer logo and IBAN are added only when the caller asks for Modello4 and the
            ' _StampaPreventiviMod4 setting is True.
            If strMOdelloReport = "Modello4" And _StampaPreventiviMod4() = True Then
                strPathLogoPiePagina = Trim(_pathFileLogoPiePagina())
                lista_parametri.Add(New ReportParameter("par_PathLogoPiePagina",
                                                        strPathLogoPiePagina))
                lista_parametri.Add(New ReportParameter("par_IBAN", strIBAN_Azienda))
            End If

            ' Nullable text columns map DBNull to an empty string and are trimmed otherwise, so
            ' the report never receives DBNull.
            If DSTabDocumenti.Tables(0).Rows(i).Item("ModalitàPagamento") Is DBNull.Value Then
                strModPag = ""
            Else
                strModPag = Trim(DSTabDocumenti.Tables(0).Rows(i).Item("ModalitàPagamento"))
            End If

            If DSTabDocumenti.Tables(0).Rows(i).Item("DescrizioneSpesa") Is DBNull.Value Then
                strDescrizSpesa = ""
            Else
                strDescrizSpesa =
                    Trim(DSTabDocumenti.Tables(0).Rows(i).Item(
                        "DescrizioneSpesa"))
            End If

            If DSTabDocumenti.Tables(0).Rows(i).Item("PrezzoSpesa") Is DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(DSTabDocumenti.Tables(0).Rows(i).Item("PrezzoSpesa"))
            End If

            If DSTabDocumenti.Tables(0).Rows(i).Item("AliqIVASpesa") Is DBNull.Value Then
                strAliqIVASpesa = ""
            Else
                strAliqIVASpesa =
                    Trim(DSTabDocumenti.Tables(0).Rows(i).Item(
                        "AliqIVASpesa"))
            End If
            Dim intIDDestinazione As Integer
            If DSTabDocumenti.Tables(0).Rows(i).Item("IDDestinazione") Is DBNull.Value = False Then
                intIDDestinazione = CInt(DSTabDocumenti.Tables(0).Rows(i).Item("IDDestinazione"))
            End If

            Dim strSconto As String
            ' A missing discount prints as "0" with no sign; a stored value gets a percent sign,
            ' so 10 becomes "10%".
            If DSTabDocumenti.Tables(0).Rows(i).Item("Sconto") Is DBNull.Value Then
                strSconto = "0"
            Else
                strSconto =
                    CStr(DSTabDocumenti.Tables(0).Rows(i).Item("Sconto") & "%")
            End If
            Dim sglPercImponRitAcco As Single
            ' When the column is null, the share of the taxable amount subject to withholding
            ' defaults to 100 percent.
            If DSTabDocumenti.Tables(0).Rows(i).Item("percSuImponRitAcc") Is DBNull.Value Then
                sglPercImponRitAcco = 100
            Else
                sglPercImponRitAcco = CSng(DSTabDocumenti.Tables(0).Rows(i).Item(
                    "percSuImponRitAcc"))
            End If
            Dim sglPercRitAcconto As Single
            Dim strMsgRitAccon As String
            If DSTabDocumenti.Tables(0).Rows(i).Item("percRitAcconto") Is DBNull.Value Then
                sglPercRitAcconto = 0
            Else
                sglPercRitAcconto = CSng(DSTabDocumenti.Tables(0).Rows(i).Item("percRitAcconto")
                )
            End If

            ' A zero rate prints only the label. Otherwise the message has two lines: rate 20,
            ' share 100 and base 1000 give "Rit.Acconto (20%)" then "sul 100 % di 1,000.00", with
            ' separators taken from the current culture. The base is the sum computed from the
            ' detail lines.
            If sglPercRitAcconto = 0 Then
                strMsgRitAccon = "Rit.Acconto "
            Else
                Dim strImportoRitenutaAcconto As String = String.Format("{0:N}", sglImponRitAcco)
                strMsgRitAccon = "Rit.Acconto (" & sglPercRitAcconto & "%)" & vbNewLine &
                                 "sul " & sglPercImponRitAcco & " % di " & strImportoRitenutaAcconto

            End If

            Dim strRitAcconto As String = ""
            ' The withholding amount stays an empty string when null and is otherwise converted
            ' implicitly to text.
            If DSTabDocumenti.Tables(0).Rows(i).Item("RitAcconto") Is DBNull.Value = False Then _
                strRitAcconto = DSTabDocumenti.Tables(0).Rows(i).Item("RitAcconto")

            Dim strNettoAPag As String
            ' The net amount, the notes and the date are set to Nothing when null, unlike the
            ' fields above that become empty strings.
            If DSTabDocumenti.Tables(0).Rows(i).Item("NettoAPagare") Is DBNull.Value Then
                strNettoAPag = Nothing
            Else
                strNettoAPag = DSTabDocumenti.Tables(0).Rows(i).Item("NettoAPagare")
            End If

            If DSTabDocumenti.Tables(0).Rows(i).Item("NoteGeneriche") Is DBNull.Value Then
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = DSTabDocumenti.Tables(0).Rows(i).Item("NoteGeneriche")
            End If

            If DSTabDocumenti.Tables(0).Rows(i).Item("NotePieDiPagina") Is DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = DSTabDocumenti.Tables(0).Rows(i).Item("NotePieDiPagina")
            End If

            Dim strDataDoc As String
            If DSTabDocumenti.Tables(0).Rows(i).Item("DataDocumento") Is DBNull.Value Then
                strDataDoc = Nothing
            Else
                strDataDoc = DSTabDocumenti.Tables(0).Rows(i).Item("DataDocumento")
            End If
            ' Numbering and the three totals are assigned straight from the row, relying on
            ' implicit conversion to String.
            strNumDoc = DSTabDocumenti.Tables(0).Rows(i).Item("Numerazione")

            Dim totimpon As String = DSTabDocumenti.Tables(0).Rows(i).Item("TotaleImponibile")
            Dim TotalIva As String = DSTabDocumenti.Tables(0).Rows(i).Item("TotaleIVA")
            Dim TotalIvato As String = DSTabDocumenti.Tables(0).Rows(i).Item("TotaleIvato")


            Dim strDataTrasp As String
            Dim Collitra As String = DSTabDocumenti.Tables(0).Rows(i).Item("CausaleTrasporto")
            Dim Spediz As String = DSTabDocumenti.Tables(0).Rows(i).Item("SpedizioneMezzo")
            Dim Vettor As String = DSTabDocumenti.Tables(0).Rows(i).Item("Vettore")
            Dim Pport As String = DSTabDocumenti.Tables(0).Rows(i).Item("Porto")
            Dim Colliasp As String = DSTabDocumenti.Tables(0).Rows(i).Item("ColliAspetto")
            Dim Pesoo = Trim(DSTabDocumenti.Tables(0).Rows(i).Item("Peso"))
            Dim Colli = Trim(DSTabDocumenti.Tables(0).Rows(i).Item("ColliNum"))

            Dim strOraTrasp As String
            If DSTabDocumenti.Tables(0).Rows(i).Item("DataTrasporto") Is DBNull.Value Then
            Else
                strDataTrasp = DSTabDocumenti.Tables(0).Rows(i).Item("DataTrasporto")
            End If
            If DSTabDocumenti.Tables(0).Rows(i).Item("OraTrasporto") Is DBNull.Value Then
            Else
                strOraTrasp = DSTabDocumenti.Tables(0).Rows(i).Item("OraTrasporto")
            End If

            ' Trim of a Nothing date returns an empty string in Visual Basic, so a missing date
            ' prints blank.
            lista_parametri.Add(New ReportParameter("par_DataDoc", Trim(strDataDoc)))
            lista_parametri.Add(New ReportParameter("par_NumDocumento", Trim(strNumDoc)))

            lista_parametri.Add(New ReportParameter("valTotImponibile", totimpon))
            lista_parametri.Add(New ReportParameter("valTotIVA", TotalIva))
            lista_parametri.Add(New ReportParameter("valTotIvato", TotalIvato))

            lista_parametri.Add(New ReportParameter("par_ModalitàPagamento", strModPag))
            lista_parametri.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizSpesa))
            lista_parametri.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            lista_parametri.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))

            lista_parametri.Add(New ReportParameter("par_Sconto", strSconto))

            lista_parametri.Add(New ReportParameter("par_PercRitAcconto",
                                                    Convert.ToString(sglPercRitAcconto)))

            lista_parametri.Add(New ReportParameter("par_RitAcconto", strRitAcconto))
            lista_parametri.Add(New ReportParameter("par_NettoAPagare", strNettoAPag))

            lista_parametri.Add(New ReportParameter("par_MsgRitAcconto", strMsgRitAccon))

            ' This override has to follow the reads above, because they replace the placeholder
            ' notes set before the loop with the row's notes.
            If verDemoLimitIns = True Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
            End If

            lista_parametri.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            lista_parametri.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))

        Next
        ' The list is returned to the caller, which hands it to the report viewer.
        Return lista_parametri

    End Function

    ''' <summary>
    ''' Builds the parameters for a counter-sale receipt on a POS printer: company name and data,
    ''' document date, cash received, change and the VAT-inclusive total. bitStampaPrzIvati is not
    ''' used in the body. Like the quote function, it has no declared return type.
    ''' </summary>
    Function Parametri_StampaVBancoSuPOS(intIDDocFattura As Integer, bitStampaPrzIvati As Boolean)

        Dim strDatiAzienda As String = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocFattura)

        Dim DSTabDocumenti As DataSet
        Dim strDataDocumento, strTotaleIvato As String

        Dim strDenominazione As String
        Dim dsAzienda As DataSet = DSAziendaCorrente()

        ' CImp receives the cash handed over ("Contante") and CCont receives the change ("Resto"),
        ' as read below.
        Dim CImp, CCont As Decimal
        ' If several company rows are returned, the last one sets the name.
        For ad As Integer = 0 To dsAzienda.Tables(0).Rows.Count - 1
            strDenominazione = Trim(dsAzienda.Tables(0).Rows(ad).Item("Denominazione"))
            If _tipologiaPathLogo() = "Locale" Then
                RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then

                If Convert.ToString(dsAzienda.Tables(0).Rows(ad).Item("PathFileLogo")).Trim Is Nothing Then
                Else
                    Convert.ToString(dsAzienda.Tables(0).Rows(ad).Item("PathFileLogo")).Trim()
                End If
            End If

        Next

        ' In demo mode the name and company data become placeholder text before they are added to
        ' the list.
        If verDemoLimitIns = True Then
            strDenominazione = "Software Demo"
            strDatiAzienda =
                "AZIENDA DI PROVA - versione di valutazione" + vbNewLine + "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
        End If

        Dim lista_parametri = New List(Of ReportParameter)

        DSTabDocumenti = Mod_FunzioniSQL.DSTabDocumenti(intIDDocFattura)

        ' Every row overwrites the four values, so the last header row wins. With no rows the
        ' strings stay Nothing and the two Decimals stay 0.
        For i As Integer = 0 To DSTabDocumenti.Tables(0).Rows.Count - 1

            CImp = DSTabDocumenti.Tables(0).Rows(i).Item("Contante")
            CCont = DSTabDocumenti.Tables(0).Rows(i).Item("Resto")
            strDataDocumento = DSTabDocumenti.Tables(0).Rows(i).Item("DataDocumento")
            strTotaleIvato = DSTabDocumenti.Tables(0).Rows(i).Item("TotaleIvato")
        Next

        lista_parametri.Add(New ReportParameter("par_DataDoc", Trim(strDataDocumento)))
        lista_parametri.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz))
        lista_parametri.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc))
        lista_parametri.Add(New ReportParameter("par_Denominazione", strDenominazione))
        lista_parametri.Add(New ReportParameter("par_DatiAzienda", strDatiAzienda))
        ' The Decimal amounts are converted implicitly to text using the current culture; the
        ' report formats them with the decimal counts sent above.
        lista_parametri.Add(New ReportParameter("par_Contante", CImp))
        lista_parametri.Add(New ReportParameter("par_Resto", CCont))
        lista_parametri.Add(New ReportParameter("par_TotIvato", strTotaleIvato))
        Return lista_parametri

    End Function

End Module
