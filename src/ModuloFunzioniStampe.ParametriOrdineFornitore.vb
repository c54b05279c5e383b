Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports System.Data.SqlClient
Imports GalsaNor.Mod_Excel
Imports System.Data.OleDb
Imports System.Data
Imports ClosedXML.Excel
Imports Microsoft.Reporting.WinForms

Partial Module ModuloFunzioniStampe


    ''' <summary>
    ''' Builds the parameter list for the supplier order with ID intIDOrdineAlForn in a fixed order.
    ''' It reads the per-rate VAT summaries, then the payment installments, then the withholding
    ''' base from the detail rows, then the company and address data. The demo override comes next,
    ''' followed by the fixed parameters and finally the per-header-row values. bitStampaPrzIvati is
    ''' passed through as par_PrzIvati. strMOdelloReport only decides whether the Modello4 footer
    ''' parameters are added.
    ''' </summary>
    Public Function Parametri_StampaOrdineAlFornitore(intIDOrdineAlForn As Integer, bitStampaPrzIvati As Boolean, strMOdelloReport As String)

        Dim strNomeClienteAzienda_1 As String
        Dim strIndirizzoClienteAzienda As String

        Dim strPathFileLogo As String
        Dim strCliente_1 As String
        Dim strCliente_2 As String
        Dim strNoteGeneriche As String
        Dim strNoteReport As String
        '-------------------------------------------
        Dim dblImponibile As Decimal
        Dim dblImposta As Decimal
        Dim dblIVA As Decimal
        Dim dblIvatoPerIva As Decimal
        Dim strDescIva As String
        Dim strDescrizioneIva As String

        Dim strSommaImponibile As String
        Dim strSommaImposta As String
        Dim strIva As String
        Dim strSommaTotIvatoPerIva As String

        Dim dsTotMerce As DataSet
        ' Each returned row carries TotaleImponibile, TotaleImposta, AliquotaIVA, TotIvatoPerIva
        ' and IDCodiceIva. Each column becomes one text line in its own newline-separated string,
        ' and all strings follow the same row order so the report can show them side by side as
        ' columns.
        dsTotMerce = SQL_DSSommaAliquotaIVA(intIDOrdineAlForn)

        For R As Integer = 0 To dsTotMerce.Tables(0).Rows.Count - 1 Step 1

            dblImponibile = CDec(dsTotMerce.Tables(0).Rows(R).Item("TotaleImponibile"))
            ' The running string is passed to String.Format as a String, which the N format does
            ' not change (Nothing becomes ""), so this simply appends the new formatted value and
            ' a newline. With 2 decimals, rows of 100 and 250.5 give "100.00", newline, "250.50",
            ' newline, using the current culture's separators.
            strSommaImponibile = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImponibile) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", dblImponibile) & vbNewLine

            dblImposta = CDec(dsTotMerce.Tables(0).Rows(R).Item("TotaleImposta"))
            strSommaImposta = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImposta) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", dblImposta) & vbNewLine

            dblIVA = CDec(dsTotMerce.Tables(0).Rows(R).Item("AliquotaIVA"))
            ' The rate uses plain N, which is two decimals regardless of the document setting, so
            ' 22 becomes "22.00".
            strIva = String.Format("{0:N}", strIva) & String.Format("{0:N}", dblIVA) & vbNewLine

            dblIvatoPerIva = CDec(dsTotMerce.Tables(0).Rows(R).Item("TotIvatoPerIva"))
            strSommaTotIvatoPerIva = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaTotIvatoPerIva) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", dblIvatoPerIva) & vbNewLine

            strDescIva = SQL_RicavaDescrIva(CInt(dsTotMerce.Tables(0).Rows(R).Item("IDCodiceIva")))
            ' Concatenating onto Nothing acts as concatenating onto "". The first description
            ' therefore starts the list with no leading separator.
            strDescrizioneIva += strDescIva & vbNewLine
        Next R

        ' When no VAT rows exist, these strings are still Nothing. The fallback formats the string
        ' "0", which N leaves as the plain text "0".
        If strSommaImponibile = Nothing Then strSommaImponibile = String.Format("{0:N3}", "0")
        If strSommaImposta = Nothing Then strSommaImposta = String.Format("{0:N3}", "0")
        If strIva = Nothing Then strIva = String.Format("{0:N}", "0")
        If strSommaTotIvatoPerIva = Nothing Then strSommaTotIvatoPerIva = String.Format("{0:N3}", "0")

        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------
        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------
        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------
        Dim dsRatePagamenti As DataSet
        ' The order ID is put into the filter text as a quoted literal. The second argument names
        ' DataScadenzaRata, the due-date column the loop reads.
        dsRatePagamenti = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDOrdineAlForn & "'", "DataScadenzaRata")

        Dim strdataRata As String
        Dim strimportoRata As Single

        Dim strRate1_2_3_4 As String
        Dim strRate5_etc As String
        Dim strAltreRate As String

        ' The installment counter is 1-based, so the first row prints as "Scad. 1".
        Dim intConteggiaRate As Integer = 1

        For R As Integer = 0 To dsRatePagamenti.Tables(0).Rows.Count - 1 Step 1

            strdataRata = CStr(dsRatePagamenti.Tables(0).Rows(R).Item("DataScadenzaRata"))
            strimportoRata = CSng(dsRatePagamenti.Tables(0).Rows(R).Item("ImportoRata"))

            ' The first four installments go to one string and all later ones to another. With six
            ' rows, "Scad. 1" to "Scad. 4" land in strRate1_2_3_4 and "Scad. 5" and "Scad. 6" in
            ' strRate5_etc.
            If intConteggiaRate <= 4 Then
                ' Each line reads "Scad. n: date", then six spaces, then the amount formatted with
                ' the module-level pattern.
                strRate1_2_3_4 = strRate1_2_3_4 & "Scad. " & intConteggiaRate & ": " & strdataRata & Space(6) & Format(strimportoRata, strFormattaz) & vbNewLine
            Else
                strRate5_etc = strRate5_etc & "Scad. " & intConteggiaRate & ": " & strdataRata & Space(6) & Format(strimportoRata, strFormattaz) & vbNewLine
            End If

            intConteggiaRate = intConteggiaRate + 1

        Next R
        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------
        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------
        '--------------COSI DAL DB SONO RECUPERATE ANCHE EVENTUALI RATE PAGAMENTI-------------------------


        Dim dsDocument As DataSet = DSTabDocumenti_Dettaglio(intIDOrdineAlForn, False)
        Dim varSingleSommaImponibile As Single
        Dim varSomma As Single
        ' Sums TotaleImponibile over the detail rows flagged CalcRitAcconto, giving the base shown
        ' in the withholding message. Rows of 100 (True), 50 (False) and 30 (null) give 100.
        For R As Integer = 0 To dsDocument.Tables(0).Rows.Count - 1 Step 1
            varSingleSommaImponibile = dsDocument.Tables(0).Rows(R).Item("TotaleImponibile")
            ' A null flag is written back into the dataset row as False. This lets the equality
            ' test below compare a Boolean instead of DBNull.
            If dsDocument.Tables(0).Rows(R).Item("CalcRitAcconto") Is DBNull.Value Then
                dsDocument.Tables(0).Rows(R).Item("CalcRitAcconto") = False
            End If
            If dsDocument.Tables(0).Rows(R).Item("CalcRitAcconto") = True Then
                varSomma = varSomma + varSingleSommaImponibile
            End If
        Next R
        '-------------------------------------------
        '-------------------------------------------
        '-------------------------------------------

        strIndirizzoClienteAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDOrdineAlForn)

        strCliente_1 = RecuperaDestinatario(intIDOrdineAlForn)
        strCliente_2 = RecuperaDestinazione(intIDOrdineAlForn)

        Dim dsDatiAziendaCorrente As DataSet = DSAziendaCorrente()

        ' Every company row overwrites the name and logo path, so with several rows the last one
        ' wins.
        For k As Integer = 0 To dsDatiAziendaCorrente.Tables(0).Rows.Count - 1 Step 1

            strNomeClienteAzienda_1 = Trim(CStr(dsDatiAziendaCorrente.Tables(0).Rows(k).Item("Denominazione")))

            ' The logo source depends on the configured mode. "Locale" takes the path from
            ' RecuperPathLogo, and "NoCopia" reads the PathFileLogo column, which Convert.ToString
            ' turns into "" when null. Any other mode leaves the path Nothing.
            If _tipologiaPathLogo() = "Locale" Then
                strPathFileLogo = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then
                If Convert.ToString(dsDatiAziendaCorrente.Tables(0).Rows(k).Item("PathFileLogo")).Trim Is Nothing Then
                    strPathFileLogo = ""
                Else
                    strPathFileLogo = Convert.ToString(dsDatiAziendaCorrente.Tables(0).Rows(k).Item("PathFileLogo")).Trim
                End If
            End If
        Next k

        'CODICE PUNTO 25):  CORREGGE LA VISUALIZZAZIONE-----------------------------
        If verDemoLimitIns = True Then
            ' The demo name and address replace the real ones. The notes set here are overwritten
            ' again by the header row below, which is why the loop reapplies them.
            strNomeClienteAzienda_1 = "Software Demo"
            strIndirizzoClienteAzienda = "AZIENDA DI PROVA - versione di valutazione" & vbNewLine & "INDIRIZZO - CITTA' -  CAP - versione di valutazione"

            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNoteReport = "AZIENDA DI PROVA - versione di valutazione"
        End If
        '---------------------------------------------------------------------------

        If strRate1_2_3_4 = Nothing Then strRate1_2_3_4 = ""
        If strAltreRate = Nothing Then strAltreRate = ""

        ' Each ReportParameter name must match a parameter defined in the report definition that
        ' receives this list.
        Dim listaParName As New List(Of ReportParameter)

        Dim strNomeDoc As String = Trim(_IntestStampeOrdiniAcq())
        listaParName.Add(New ReportParameter("par_NomeDocumento", strNomeDoc))

        ' par_ModelloStampa comes from _ModelloReport, not from the strMOdelloReport argument.
        Dim strModelloStampa As String = Trim(_ModelloReport)
        listaParName.Add(New ReportParameter("par_ModelloStampa", strModelloStampa))

        listaParName.Add(New ReportParameter("par_PathFileLogo", strPathFileLogo))

        ' The decimal counts let the report format prices and document totals. They go through the
        ' string-valued ReportParameter constructor.
        listaParName.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz()))
        listaParName.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc()))

        listaParName.Add(New ReportParameter("par_Denominazione", Trim(strNomeClienteAzienda_1)))

        listaParName.Add(New ReportParameter("par_DatiAzienda", Trim(strIndirizzoClienteAzienda)))
        listaParName.Add(New ReportParameter("par_Destinatario", Trim(strCliente_1)))
        listaParName.Add(New ReportParameter("par_Destinazione", Trim(strCliente_2)))

        listaParName.Add(New ReportParameter("par_SommaImponibile", strSommaImponibile))
        listaParName.Add(New ReportParameter("par_SommaTotIvatoPerIva", strSommaTotIvatoPerIva))
        listaParName.Add(New ReportParameter("par_SommaImposta", strSommaImposta))
        listaParName.Add(New ReportParameter("par_iva", strIva))
        listaParName.Add(New ReportParameter("par_DescrizioneIVA", strDescrizioneIva))

        ' The Boolean reaches the report as its string form, "True" or "False".
        listaParName.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))

        Dim dsDocumento As DataSet
        ' Every header row adds the full set of names again, so one header row per order ID is
        ' expected. Several rows would put duplicate parameter names in the list.
        dsDocumento = DSTabDocumenti(intIDOrdineAlForn)

        For D As Integer = 0 To dsDocumento.Tables(0).Rows.Count - 1 Step 1

            ' Both conditions are evaluated because And does not short-circuit. The footer logo
            ' and IBAN are added only when the model is "Modello4" and _StampaOrdiniMod4 returns
            ' True.
            If strMOdelloReport = "Modello4" And _StampaOrdiniMod4() Then
                Dim strPathLogoPiePagina As String = Trim(Mod_CreaFileConfig._pathFileLogoPiePagina())
                listaParName.Add(New ReportParameter("par_PathLogoPiePagina", strPathLogoPiePagina))
                listaParName.Add(New ReportParameter("par_IBAN", strIBAN_Azienda))
            End If

            Dim strModalitàPagamento As String
            Dim strDescrizioneSpesa As String
            Dim strPrezzoSpesa As String
            Dim strAliqIVASpesa As String

            ' Null payment method and extra-charge fields become "". Non-null ones are trimmed.
            If dsDocumento.Tables(0).Rows(D).Item("ModalitàPagamento") Is DBNull.Value Then strModalitàPagamento = "" Else strModalitàPagamento = Trim(dsDocumento.Tables(0).Rows(D).Item("ModalitàPagamento"))
            If dsDocumento.Tables(0).Rows(D).Item("DescrizioneSpesa") Is DBNull.Value Then strDescrizioneSpesa = "" Else strDescrizioneSpesa = Trim(dsDocumento.Tables(0).Rows(D).Item("DescrizioneSpesa"))
            If dsDocumento.Tables(0).Rows(D).Item("PrezzoSpesa") Is DBNull.Value Then strPrezzoSpesa = "" Else strPrezzoSpesa = Trim(dsDocumento.Tables(0).Rows(D).Item("PrezzoSpesa"))
            If dsDocumento.Tables(0).Rows(D).Item("AliqIVASpesa") Is DBNull.Value Then strAliqIVASpesa = "" Else strAliqIVASpesa = Trim(dsDocumento.Tables(0).Rows(D).Item("AliqIVASpesa"))

            Dim lngIdDestinazione As Integer
            If dsDocumento.Tables(0).Rows(D).Item("IDDestinazione") IsNot DBNull.Value Then
                lngIdDestinazione = CInt(dsDocumento.Tables(0).Rows(D).Item("IDDestinazione"))
            End If

            Dim strSconto As String
            ' A null discount prints as "0" with no percent sign. A value of 10 prints as "10%".
            If dsDocumento.Tables(0).Rows(D).Item("Sconto") Is DBNull.Value Then
                strSconto = "0"
            Else
                strSconto = dsDocumento.Tables(0).Rows(D).Item("Sconto") & "%"
            End If

            Dim SinsPercSuImponibileRitAcc As Single
            Dim SinsPercRitAcc As Single

            ' A missing share of the taxable base defaults to 100 and a missing withholding rate
            ' defaults to 0. The zero default selects the short label below.
            If dsDocumento.Tables(0).Rows(D).Item("percSuImponRitAcc") Is DBNull.Value Then SinsPercSuImponibileRitAcc = 100 Else SinsPercSuImponibileRitAcc = dsDocumento.Tables(0).Rows(D).Item("percSuImponRitAcc")
            If dsDocumento.Tables(0).Rows(D).Item("percRitAcconto") Is DBNull.Value Then SinsPercRitAcc = 0 Else SinsPercRitAcc = dsDocumento.Tables(0).Rows(D).Item("percRitAcconto")

            Dim strMsgRitAcconto As String
            ' With a zero rate only the label is shown. With 20%, 100 and a base of 1500, the
            ' message is "Rit.Acconto (20%)", a newline, then "sul 100 % di 1,500.00" in the
            ' current culture's format.
            If SinsPercRitAcc = 0 Then
                strMsgRitAcconto = "Rit.Acconto "
            Else
                Dim strSingleSommaImponibileSoloRitAcconto As String = String.Format("{0:N}", varSomma)
                strMsgRitAcconto = "Rit.Acconto (" & SinsPercRitAcc & "%)" & vbNewLine & "sul " & SinsPercSuImponibileRitAcc & " % di " & strSingleSommaImponibileSoloRitAcconto
            End If

            Dim strRitAcconto As String
            Dim strNettoAPagare As String
            If dsDocumento.Tables(0).Rows(D).Item("RitAcconto") Is DBNull.Value Then strRitAcconto = "" Else strRitAcconto = dsDocumento.Tables(0).Rows(D).Item("RitAcconto")
            ' A null net amount stays Nothing, whereas a null withholding amount becomes "".
            If dsDocumento.Tables(0).Rows(D).Item("NettoAPagare") Is DBNull.Value Then strNettoAPagare = Nothing Else strNettoAPagare = dsDocumento.Tables(0).Rows(D).Item("NettoAPagare")

            ' These assignments replace the demo notes set before the parameter list was built.
            If dsDocumento.Tables(0).Rows(D).Item("NoteGeneriche") Is DBNull.Value Then strNoteGeneriche = Nothing Else strNoteGeneriche = dsDocumento.Tables(0).Rows(D).Item("NoteGeneriche")

            If dsDocumento.Tables(0).Rows(D).Item("NotePieDiPagina") Is DBNull.Value Then strNoteReport = Nothing Else strNoteReport = dsDocumento.Tables(0).Rows(D).Item("NotePieDiPagina")

            Dim strDataDoc As String
            If dsDocumento.Tables(0).Rows(D).Item("DataDocumento") Is DBNull.Value Then strDataDoc = Nothing Else strDataDoc = dsDocumento.Tables(0).Rows(D).Item("DataDocumento")

            ' These columns are converted without a DBNull check, so they must hold values. A null
            ' would raise InvalidCastException on the conversion to String.
            Dim strnumerazione As String = dsDocumento.Tables(0).Rows(D).Item("Numerazione")
            Dim strTotImponibile As String = dsDocumento.Tables(0).Rows(D).Item("TotaleImponibile")
            Dim strTotIVA As String = dsDocumento.Tables(0).Rows(D).Item("TotaleIVA")
            Dim strValTotIvato As String = dsDocumento.Tables(0).Rows(D).Item("TotaleIvato")

            Dim strCausaleTrasporto As String = dsDocumento.Tables(0).Rows(D).Item("CausaleTrasporto")
            Dim strspediziomeMezzo As String = dsDocumento.Tables(0).Rows(D).Item("SpedizioneMezzo")
            Dim strVettore As String = dsDocumento.Tables(0).Rows(D).Item("Vettore")
            Dim strPorto As String = dsDocumento.Tables(0).Rows(D).Item("Porto")
            Dim strColliAspetto As String = dsDocumento.Tables(0).Rows(D).Item("ColliAspetto")
            Dim strPesoTrasp As String = Trim(dsDocumento.Tables(0).Rows(D).Item("Peso"))
            Dim strNumColliTrasp As String = Trim(dsDocumento.Tables(0).Rows(D).Item("ColliNum"))

            Dim strDataTrasp As String
            If dsDocumento.Tables(0).Rows(D).Item("DataTrasporto") IsNot DBNull.Value Then strDataTrasp = dsDocumento.Tables(0).Rows(D).Item("DataTrasporto")

            Dim strOraTrasp As String
            If dsDocumento.Tables(0).Rows(D).Item("OraTrasporto") IsNot DBNull.Value Then strOraTrasp = dsDocumento.Tables(0).Rows(D).Item("OraTrasporto")

            ' VB's Trim returns "" for Nothing, so a missing document date reaches the report as
            ' an empty string.
            listaParName.Add(New ReportParameter("par_DataDoc", Trim(strDataDoc)))
            listaParName.Add(New ReportParameter("par_NumDocumento", Trim(strnumerazione)))

            ' The totals are sent as the current-culture string form of the stored values.
            listaParName.Add(New ReportParameter("valTotImponibile", strTotImponibile))
            listaParName.Add(New ReportParameter("valTotIVA", strTotIVA))
            listaParName.Add(New ReportParameter("valTotIvato", strValTotIvato))

            listaParName.Add(New ReportParameter("par_ModalitàPagamento", strModalitàPagamento))
            listaParName.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            listaParName.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            listaParName.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))

            listaParName.Add(New ReportParameter("par_Sconto", strSconto))

            listaParName.Add(New ReportParameter("par_PercRitAcconto", Convert.ToString(SinsPercRitAcc)))
            listaParName.Add(New ReportParameter("par_RitAcconto", strRitAcconto))
            listaParName.Add(New ReportParameter("par_NettoAPagare", strNettoAPagare))
            listaParName.Add(New ReportParameter("par_MsgRitAcconto", strMsgRitAcconto))

            ' The demo notes are reapplied because the header row's notes were just read over
            ' them.
            If verDemoLimitIns = True Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNoteReport = "AZIENDA DI PROVA - versione di valutazione"
            End If

            listaParName.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            listaParName.Add(New ReportParameter("par_NotePieDiPagina", strNoteReport))


        Next D


        ' The returned list holds the fixed parameters followed by each header row's parameters,
        ' in the order they were added.
        Return listaParName

    End Function


End Module
