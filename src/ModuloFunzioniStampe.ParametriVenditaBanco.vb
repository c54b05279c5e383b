Imports Microsoft.Reporting.WinForms
Partial Module ModuloFunzioniStampe

    ''' <summary>
    ''' Builds the counter-sale receipt parameters in a fixed order: VAT summary by rate,
    ''' installment due dates, company, recipient and destination text, the optional points balance,
    ''' the logo path and the demo override. It then adds the per-document totals, expenses, notes
    ''' and discount, and returns the list of ReportParameter.
    ''' </summary>
    Public Function Parametri_StampaVBanco(ByVal intIDDocFattura As Integer, ByVal bitStampaPrzIvati As Boolean)

        Dim strDatiAzienda As String
        Dim strPercorso As String
        Dim strNumDocumento As String
        Dim strDataDocumento As String
        Dim strDest As String
        Dim strDestinazione As String
        Dim strTotImponibile As String
        Dim strTotIVA As String
        Dim strTotIvato As String
        Dim strModalitàPagamento As String
        Dim strDescrizioneSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIVASpesa As String
        Dim strScadenzeBis As String
        Dim strNoteGeneriche As String
        Dim strNotePieDiPagina As String
        Dim strSommaImponibile As String
        Dim strSommaImposta As String
        Dim strIva As String
        Dim strSommaTotIvatoPerIva As String
        Dim strScadenze As String
        Dim strScadenze2 As String
        Dim strSconto As String
        Dim strDescrizioneIVA As String
        Dim sngImportoRit As Single

        Dim DSSommaAliquota As DataSet
        Dim Count As Integer
        Dim decImponibile As Decimal
        Dim decImposta As Decimal
        Dim decAliquota As Decimal
        Dim decTotIvPerAliq As Decimal

        ' Each returned row describes one VAT rate, so the loop below builds parallel multi-line
        ' strings whose n-th lines all belong to the same rate.
        DSSommaAliquota = SQL_DSSommaAliquotaIVA(intIDDocFattura)

        For Count = 0 To DSSommaAliquota.Tables(0).Rows.Count - 1

            decImponibile = DSSommaAliquota.Tables(0).Rows(Count).Item("TotaleImponibile")
            ' Passing a string to a numeric format leaves it unchanged, so this appends one
            ' formatted amount per line. Example with 2 total decimals and taxable amounts 100 and
            ' 50: "100.00" + newline + "50.00" + newline.
            strSommaImponibile = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImponibile) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decImponibile) & vbNewLine
            decImposta = DSSommaAliquota.Tables(0).Rows(Count).Item("TotaleImposta")
            strSommaImposta = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImposta) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decImposta) & vbNewLine
            decAliquota = DSSommaAliquota.Tables(0).Rows(Count).Item("AliquotaIVA")
            ' Without a precision, "N" uses the current culture's default number of decimals, so
            ' VAT rates are not tied to the document-total decimals setting.
            strIva = String.Format("{0:N}", strIva) & String.Format("{0:N}", decAliquota) & vbNewLine
            decTotIvPerAliq = DSSommaAliquota.Tables(0).Rows(Count).Item("TotIvatoPerIva")
            strSommaTotIvatoPerIva = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaTotIvatoPerIva) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decTotIvPerAliq) & vbNewLine
            Dim strAliq As String
            ' The description comes from the row's VAT code id, so this line lines up with the
            ' amounts built above for the same rate.
            strAliq = SQL_RicavaDescrIva(DSSommaAliquota.Tables(0).Rows(Count).Item("IDCodiceIva"))
            ' Concatenation treats the initial Nothing as an empty string, so the first rate needs
            ' no special case.
            strDescrizioneIVA += strAliq & vbNewLine

        Next

        ' With no VAT rows the strings are still Nothing; formatting the string "0" yields plain
        ' "0", so the report shows a zero instead of an empty value.
        If strSommaImponibile = Nothing Then
            strSommaImponibile = String.Format("{0:N3}", "0")
        End If

        If strSommaImposta = Nothing Then
            strSommaImposta = String.Format("{0:N3}", "0")
        End If

        If strIva = Nothing Then
            strIva = String.Format("{0:N}", "0")
        End If

        If strSommaTotIvatoPerIva = Nothing Then
            strSommaTotIvatoPerIva = String.Format("{0:N3}", "0")
        End If


        Dim DStabPagamenti As DataSet
        Dim intRata As Integer
        Dim strScadenza As String
        Dim sngRata As Single

        ' Sorting by due date makes the installment numbers below follow date order, starting from
        ' 1.
        DStabPagamenti = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocFattura & "'", "DataScadenzaRata")
        intRata = 1

        For Count = 0 To DStabPagamenti.Tables(0).Rows.Count - 1
            strScadenza = DStabPagamenti.Tables(0).Rows(Count).Item("DataScadenzaRata")
            sngRata = DStabPagamenti.Tables(0).Rows(Count).Item("ImportoRata")
            ' The first four installments go into strScadenze. From the fifth onward they go into
            ' strScadenze2. With five installments, the fifth line, "Scad. 5: <date>" followed by
            ' six spaces and the amount, lands in the second string.
            If intRata <= 4 Then
                strScadenze += "Scad. " & intRata & ": " & strScadenza & Space(6) & Format(sngRata, strFormattaz) & vbNewLine
            Else
                strScadenze2 += "Scad. " & intRata & ": " & strScadenza & Space(6) & Format(sngRata, strFormattaz) & vbNewLine
            End If
            intRata += 1
        Next


        Dim sngTotImponibB As Single
        Dim TFDoc As DataSet
        TFDoc = DSTabDocumenti_Dettaglio(CStr(intIDDocFattura), False)
        For Count = 0 To TFDoc.Tables(0).Rows.Count - 1
            sngTotImponibB = TFDoc.Tables(0).Rows(Count).Item("TotaleImponibile")
            ' A DBNull flag is written back as False so the Boolean comparison on the next check
            ' does not fail on a null value.
            If TFDoc.Tables(0).Rows(Count).Item("CalcRitAcconto") Is System.DBNull.Value Then
                TFDoc.Tables(0).Rows(Count).Item("CalcRitAcconto") = False
            End If
            ' Taxable amounts of detail rows flagged for withholding are summed into
            ' sngImportoRit.
            If TFDoc.Tables(0).Rows(Count).Item("CalcRitAcconto") = True Then
                sngImportoRit += sngTotImponibB
            End If
        Next

        ' Company text, recipient and destination are all looked up by the same document id; the
        ' recipient text may get the points line appended below.
        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocFattura)
        strDest = RecuperaDestinatario(intIDDocFattura)
        strDestinazione = RecuperaDestinazione(intIDDocFattura)


        '**** Quando devo stampare anche il Saldo Punti
        If _VisStatoCheckBox("chkTesseraPunti", "") = True Then
            ' Reads this document's points and its customer id, then sums all points for that
            ' customer. Previous points are the total minus this document's points. Example: total
            ' 120, current 15 gives "Tot. Punti: 120   (Preced: 105 + Correnti: 15)", appended to
            ' the recipient on a new line.
            Dim intValPuntiFatt As Integer
            Dim intIDAnagraf As Integer
            Dim sqlPuntiFatt As String
            Dim strValPuntiFatt As String
            intValPuntiFatt = cl._sqlScalar_int(String.Format("SELECT TotPunti FROM TabPuntiTessera WHERE IDDocumento ={0}", intIDDocFattura), Nothing) 'VARIABILE TOT PUNTI FATTURA
            intIDAnagraf = cl._sqlScalar_int(String.Format("SELECT IDAnagrafica FROM TabPuntiTessera WHERE IDDocumento ={0}", intIDDocFattura), Nothing) 'ID ANAGRAFICA 
            sqlPuntiFatt = String.Format("SELECT SUM(TotPunti) AS Somma FROM TabPuntiTessera WHERE (IDAnagrafica = {0}) GROUP BY IDAnagrafica", intIDAnagraf) 'SQL
            Dim intSomma As Integer
            intSomma = cl._sqlScalar_int(sqlPuntiFatt, Nothing)
            strValPuntiFatt = String.Format("Tot. Punti: {0}   (Preced: {1} + Correnti: {2})", intSomma, intSomma - intValPuntiFatt, intValPuntiFatt)
            strDest += (vbNewLine + strValPuntiFatt)
        End If


        Dim DSAZIENDA As DataSet
        Dim Denomin As String
        DSAZIENDA = DSAziendaCorrente()

        ' When several company rows come back, the last row's name and logo path win.
        For Count = 0 To DSAZIENDA.Tables(0).Rows.Count - 1
            Denomin = Trim(DSAZIENDA.Tables(0).Rows(Count).Item("Denominazione"))
            ' "Locale" takes the path from RecuperPathLogo and "NoCopia" takes it from the company
            ' row. Any other setting leaves strPercorso unassigned.
            If _tipologiaPathLogo() = "Locale" Then
                strPercorso = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then
                If Convert.ToString(DSAZIENDA.Tables(0).Rows(Count).Item("PathFileLogo")).Trim Is Nothing Then
                    strPercorso = ""
                Else
                    ' Convert.ToString turns a DBNull path into an empty string, so a missing logo
                    ' is passed as "".
                    strPercorso = Convert.ToString(DSAZIENDA.Tables(0).Rows(Count).Item("PathFileLogo")).Trim
                End If
            End If
        Next

        ' In demo mode the company name, company data and notes are replaced with placeholder text
        ' before any parameter is built.
        If verDemoLimitIns = True Then
            Denomin = "Software Demo"
            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione" & vbNewLine & "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
        End If

        ' Comparing a string with Nothing is also true for "", so this only normalizes an
        ' unassigned value to an empty string for the report.
        If strScadenze = Nothing Then
            strScadenze = ""
        End If

        If strScadenzeBis = Nothing Then
            strScadenzeBis = ""
        End If

        ' Parameter names must match those defined in the report; the order of Add calls is the
        ' order of the returned list.
        Dim MRep As New List(Of ReportParameter)

        Dim modello As String
        modello = Trim(_ModelloReport())
        MRep.Add(New ReportParameter("par_ModelloStampa", modello))
        MRep.Add(New ReportParameter("par_PathFileLogo", strPercorso))
        ' Decimal settings are passed as text so the report can format prices and totals itself.
        MRep.Add(New ReportParameter("int_NumDecPrz", Convert.ToString(SQL_intNumDecPrz())))
        MRep.Add(New ReportParameter("int_NumDecTotDoc", Convert.ToString(SQL_intNumDecTotDoc())))
        MRep.Add(New ReportParameter("par_Denominazione", Trim(Denomin)))
        MRep.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        MRep.Add(New ReportParameter("par_Destinatario", Trim(strDest)))
        MRep.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))

        MRep.Add(New ReportParameter("par_SommaImponibile", strSommaImponibile))
        MRep.Add(New ReportParameter("par_SommaTotIvatoPerIva", strSommaTotIvatoPerIva))
        MRep.Add(New ReportParameter("par_SommaImposta", strSommaImposta))
        MRep.Add(New ReportParameter("par_iva", strIva))
        MRep.Add(New ReportParameter("par_DescrizioneIVA", strDescrizioneIVA))
        MRep.Add(New ReportParameter("par_Scadenze", strScadenze & strScadenze2))

        ' CStr on a Boolean gives "True" or "False", which the report reads to choose
        ' VAT-inclusive prices.
        MRep.Add(New ReportParameter("par_PrzIvati", CStr(bitStampaPrzIvati)))


        Dim DsTabDoc As DataSet
        ' Every parameter in this loop is added once per returned document row, so a single row
        ' yields one set of document parameters.
        DsTabDoc = DSTabDocumenti(intIDDocFattura)
        For Count = 0 To DsTabDoc.Tables(0).Rows.Count - 1
            If DsTabDoc.Tables(0).Rows(Count).Item("DataDocumento") Is System.DBNull.Value Then
                ' A null date becomes Nothing; Trim in the Add call below turns that into an empty
                ' string.
                strDataDocumento = Nothing
            Else
                strDataDocumento = DsTabDoc.Tables(0).Rows(Count).Item("DataDocumento")
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("ModalitàPagamento") Is System.DBNull.Value Then
                strModalitàPagamento = ""
            Else
                strModalitàPagamento = Trim(DsTabDoc.Tables(0).Rows(Count).Item("ModalitàPagamento"))
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("DescrizioneSpesa") Is System.DBNull.Value Then
                strDescrizioneSpesa = ""
            Else
                strDescrizioneSpesa = Trim(DsTabDoc.Tables(0).Rows(Count).Item("DescrizioneSpesa"))
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("PrezzoSpesa") Is System.DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(DsTabDoc.Tables(0).Rows(Count).Item("PrezzoSpesa"))
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("AliqIVASpesa") Is System.DBNull.Value Then
                strAliqIVASpesa = ""
            Else
                strAliqIVASpesa = Trim(DsTabDoc.Tables(0).Rows(Count).Item("AliqIVASpesa"))
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("NoteGeneriche") Is System.DBNull.Value Then
                ' Notes are reloaded here from the document row, overwriting the demo text set
                ' earlier; that is why the demo override is repeated further down.
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = DsTabDoc.Tables(0).Rows(Count).Item("NoteGeneriche")
            End If

            If DsTabDoc.Tables(0).Rows(Count).Item("NotePieDiPagina") Is System.DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = DsTabDoc.Tables(0).Rows(Count).Item("NotePieDiPagina")
            End If


            If DsTabDoc.Tables(0).Rows(Count).Item("Sconto") Is System.DBNull.Value Then
                ' A missing discount is shown as "0" with no percent sign, while a stored value
                ' gets one, e.g. 10 becomes "10%".
                strSconto = "0"
            Else
                strSconto = DsTabDoc.Tables(0).Rows(Count).Item("Sconto") & "%"
            End If

            strNumDocumento = DsTabDoc.Tables(0).Rows(Count).Item("Numerazione")
            ' Totals are converted to text with the default conversion, not with the
            ' document-total decimals setting used for the VAT summary.
            strTotImponibile = DsTabDoc.Tables(0).Rows(Count).Item("TotaleImponibile")
            strTotIVA = DsTabDoc.Tables(0).Rows(Count).Item("TotaleIVA")
            strTotIvato = DsTabDoc.Tables(0).Rows(Count).Item("TotaleIvato")

            MRep.Add(New ReportParameter("par_DataDoc", Trim(strDataDocumento)))
            MRep.Add(New ReportParameter("par_NumDocumento", Trim(strNumDocumento)))
            MRep.Add(New ReportParameter("valTotImponibile", strTotImponibile))
            MRep.Add(New ReportParameter("valTotIVA", strTotIVA))
            MRep.Add(New ReportParameter("valTotIvato", strTotIvato))
            MRep.Add(New ReportParameter("par_ModalitàPagamento", strModalitàPagamento))
            MRep.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            MRep.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            MRep.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))

            ' Reapplies the demo placeholder after the document's own notes were loaded, so demo
            ' receipts never show real notes.
            If verDemoLimitIns = True Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
            End If

            MRep.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            MRep.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))
            MRep.Add(New ReportParameter("par_Sconto", strSconto))
        Next

        ' The caller receives the list as the function's result.
        Return MRep
    End Function


End Module
