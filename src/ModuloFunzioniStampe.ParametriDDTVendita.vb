Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Win32

Partial Module ModuloFunzioniStampe
#Region "Function x Stampa DDT in base alle impostazioni passate (da form_StampeDDT)"
    ''' <summary>
    ''' Every value comes from queries keyed on intIDDocDDT. The two flags are only passed through
    ''' as string parameters. The returned object is the List(Of ReportParameter) built below, ready
    ''' to be handed to a report viewer.
    ''' </summary>
    Public Function Parametri_StampaDDTVendita_SkTrasporto(intIDDocDDT As Integer, bitStampaPrzIvati As Boolean, intDataProdLottoUgualeDataDoc As Integer) As Object
        Dim PathLogo As String
        Dim strDatiAzienda As String
        Dim strDestinatario As String
        Dim strDestinazione As String
        Dim valSommaImponibile As String
        Dim valSommaImposta As String
        Dim Val_Sommaiva As String
        Dim valSommaTotIvatoPerIva As String
        Dim strDescrizioneIva As String
        Dim valDescrizioneIva As String
        Dim strNoteGeneriche As String
        Dim strNotePieDiPagina As String
        ' One row per VAT rate used in the document; each row supplies TotaleImponibile,
        ' TotaleImposta, AliquotaIVA, TotIvatoPerIva and IDCodiceIva.
        Dim dtsSOMMAIVA As DataSet = SQL_DSSommaAliquotaIVA(intIDDocDDT)
        Dim CountTro As Integer
        Dim SoloImportoValore As Object
        Dim valTotImponibile As String
        Dim valTotImposta As String
        Dim valAliquotaIVA As String
        Dim ValTotaleIvatoPerIva As String
        ' Each of the five strings grows by one line per VAT row, so the report can print them
        ' side by side as aligned columns where line n of every string belongs to the same rate.
        For CountTro = 0 To dtsSOMMAIVA.Tables(0).Rows.Count - 1
            Dim decSommaImponibile As Decimal = dtsSOMMAIVA.Tables(0).Rows(CountTro)("TotaleImponibile")
            ' Formatting the accumulated String with N leaves it unchanged, so the statement
            ' simply appends the new row. For example, with two decimals and imponibile 100 and
            ' 50.5, the text becomes "100.00" & vbCrLf & "50.50" & vbCrLf (separators follow the
            ' current culture).
            valSommaImponibile = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", valSommaImponibile) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decSommaImponibile) & vbCrLf
            Dim decTotaleImposta As Decimal = dtsSOMMAIVA.Tables(0).Rows(CountTro)("TotaleImposta")
            valSommaImposta = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", valSommaImposta) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decTotaleImposta) & vbCrLf
            Dim decAliquotaIVA As Decimal = dtsSOMMAIVA.Tables(0).Rows(CountTro)("AliquotaIVA")
            ' The rate uses the default N pattern with two decimals, so a rate of 22 is appended
            ' as "22.00" regardless of the document's decimal setting.
            Val_Sommaiva = String.Format("{0:N}", Val_Sommaiva) & String.Format("{0:N}", decAliquotaIVA) & vbCrLf
            Dim decTotIvatoPerIva As Decimal = dtsSOMMAIVA.Tables(0).Rows(CountTro)("TotIvatoPerIva")
            valSommaTotIvatoPerIva = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", valSommaTotIvatoPerIva) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", decTotIvatoPerIva) & vbCrLf
            Dim strDescrIv = SQL_RicavaDescrIva(dtsSOMMAIVA.Tables(0).Rows(CountTro)("IDCodiceIva"))
            valDescrizioneIva = valDescrizioneIva & strDescrIv & vbCrLf
        Next CountTro
        ' Reached with Nothing only when the document has no VAT rows; each column then gets a
        ' single zero so the report never receives an empty summary.
        If valSommaImponibile = Nothing Then
            valSommaImponibile = String.Format("{0:N3}", "0")
        End If
        If valSommaImposta = Nothing Then
            valSommaImposta = String.Format("{0:N3}", "0")
        End If
        If Val_Sommaiva = Nothing Then
            Val_Sommaiva = String.Format("{0:N}", "0")
        End If
        If valSommaTotIvatoPerIva = Nothing Then
            valSommaTotIvatoPerIva = String.Format("{0:N3}", "0")
        End If
        ' Installments 1 to 4 go into Val_Scadenze and any further ones into Val_ScadRate. With
        ' six installments, lines "Scad. 1" to "Scad. 4" land in the first string and "Scad. 5"
        ' and "Scad. 6" in the second.
        Dim Val_Scadenze As String = Nothing
        Dim Val_ScadRate As String = Nothing
        ' The document ID is placed in quotes inside an extra filter clause; installment numbers
        ' follow the order in which the rows come back.
        Dim dtsPAGAMENTO As DataSet = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocDDT & "'", "DataScadenzaRata")
        Dim intCount1 As Integer
        Dim CountUno As Integer = 1
        For intCount1 = 0 To dtsPAGAMENTO.Tables(0).Rows.Count - 1
            Dim sdatascad As String = dtsPAGAMENTO.Tables(0).Rows(intCount1)("DataScadenzaRata")
            Dim Sval_imp As Single = dtsPAGAMENTO.Tables(0).Rows(intCount1)("ImportoRata")
            ' CountUno is the 1-based installment number shown on the print, kept separate from
            ' the 0-based row index.
            If CountUno <= 4 Then 'se la #rata è  <= 4
                Val_Scadenze = Val_Scadenze & "Scad. " & CountUno & ": " & sdatascad & Space(6) & Format(Sval_imp, strFormattaz) & vbCrLf
            Else 'se la #rata > 4
                Val_ScadRate = Val_ScadRate & "Scad. " & CountUno & ": " & sdatascad & Space(6) & Format(Sval_imp, strFormattaz) & vbCrLf
            End If
            CountUno += 1
        Next intCount1
        'calcolo importo ImpMerceCalcRitAcc
        Dim sAddImpMerceCalcRitAcc As Single
        Dim sImpMerceCalcRitAcc As Single
        Dim Cont As Integer
        ' Detail lines are scanned to total the taxable amount of only those lines whose
        ' CalcRitAcconto flag is set; that total is printed later as the base of the withholding.
        Dim dtsDettaglioDoc As DataSet = DSTabDocumenti_Dettaglio(intIDDocDDT, False)
        For Cont = 0 To dtsDettaglioDoc.Tables(0).Rows.Count - 1
            sAddImpMerceCalcRitAcc = dtsDettaglioDoc.Tables(0).Rows(Cont)("TotaleImponibile")
            ' A null flag is written back as False in the in-memory row, so the comparison below
            ' always works on a Boolean instead of DBNull.
            If dtsDettaglioDoc.Tables(0).Rows(Cont)("CalcRitAcconto") Is DBNull.Value Then
                dtsDettaglioDoc.Tables(0).Rows(Cont)("CalcRitAcconto") = False
            End If
            ' With lines of 200 and 300 where only the first is flagged, sImpMerceCalcRitAcc ends
            ' at 200.
            If dtsDettaglioDoc.Tables(0).Rows(Cont)("CalcRitAcconto") = True Then
                sImpMerceCalcRitAcc = sImpMerceCalcRitAcc + sAddImpMerceCalcRitAcc
            End If
        Next
        ' These helpers return ready-made text blocks for the company header, the recipient and
        ' the destination of this document.
        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocDDT)
        strDestinatario = RecuperaDestinatario(intIDDocDDT)
        strDestinazione = RecuperaDestinazione(intIDDocDDT)

        'Mod x carica Logo "Mettere fuori/dentro ciclo azienda??"
        Dim dtsAZIENDA As DataSet = Nothing
        Dim strDenominazione As String
        dtsAZIENDA = DSAziendaCorrente()
        ' Walks the current-company rows; if more than one were returned, the last row's name and
        ' logo path are the ones kept.
        For Count = 0 To dtsAZIENDA.Tables(0).Rows.Count - 1
            strDenominazione = Trim(dtsAZIENDA.Tables(0).Rows(Count)("Denominazione"))
            ' The logo setting decides the source: "Locale" uses the path from RecuperPathLogo,
            ' while "NoCopia" uses the PathFileLogo column stored with the company.
            If _tipologiaPathLogo() = "Locale" Then 'se l'impostazione è Locale
                PathLogo = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then 'se l'impostazione è Originale
                If Convert.ToString(dtsAZIENDA.Tables(0).Rows(Count)("PathFileLogo")).Trim Is Nothing Then
                    PathLogo = ""
                Else
                    PathLogo = Convert.ToString(dtsAZIENDA.Tables(0).Rows(Count)("PathFileLogo")).Trim
                End If
            End If
        Next
        ' Demo mode replaces the company name and data. The notes set here are overwritten when
        ' the document rows are read, which is why the override is repeated inside that loop.
        If verDemoLimitIns = True Then
            strDenominazione = "Software Demo"
            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione" & vbCrLf & "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
        End If
        ' Nothing is replaced with an empty string so the report parameters receive a defined
        ' value even when the document has no installments.
        If Val_Scadenze = Nothing Then
            Val_Scadenze = ""
        End If
        If Val_ScadRate = Nothing Then
            Val_ScadRate = ""
        End If
        'MY FORMULA:  x inserire cpnteggio tabella nella stampa DDT
        Dim ParamV_Vendita_SkTrasp As New List(Of ReportParameter)

        ' The heading and the two column-visibility values come from print settings, not from the
        ' document itself.
        Dim strNomeDocumento = Trim(_IntestStampeDDT())
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_NomeDocumento", strNomeDocumento))
        ' The integer flag is converted to text because report parameters are passed as strings.
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DataProdUgualedataDoc", Convert.ToString(intDataProdLottoUgualeDataDoc)))
        'Mostra o meno in stampa la colonna "Scad.Lotto"
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_HiddenScadLotto", _MostraColInDDT("par_HiddenScadLotto")))
        'Mostra o meno in stampa la colonna "Data Prod."
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_HiddenDataProdLotto", _MostraColInDDT("par_HiddenDataProdLotto")))
        ' Receives the path chosen in the company loop above; the report uses it to show the logo.
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_PathFileLogo", PathLogo))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc)) 'NUOVO x #numero decimali per PrezzoTotale
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Denominazione", Trim(strDenominazione)))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Destinatario", Trim(strDestinatario)))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_SommaImponibile", valSommaImponibile))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_SommaTotIvatoPerIva", valSommaTotIvatoPerIva))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_SommaImposta", valSommaImposta)) 'QUESTO E' IL CAMPO TOTALE IMPOSTA (campo USTOT)
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_iva", Val_Sommaiva))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DescrizioneIVA", valDescrizioneIva))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Scadenze", Val_Scadenze))
        ' CStr turns the Boolean into "True" or "False" for the report to test.
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_PrzIvati", CStr(bitStampaPrzIvati)))
        'DDT Avanzato
        Dim strDatiVettore As String = RecuperaDatiDelvettore(intIDDocDDT)
        ' Each helper returns a formatted text block for one party or place of the transport,
        ' keyed on the same document ID.
        Dim strDatiCommittente As String = RecuperaDatiDelCommmittente(intIDDocDDT)
        Dim strDatiCaricatore As String = RecuperaDatiDelCaricatore(intIDDocDDT)
        Dim strDatiProprietario As String = RecuperaDatiDelProprietario(intIDDocDDT)
        Dim strLuogoDiCarico As String = RecuperaDatiLuogoDiCarico(intIDDocDDT)
        Dim strLuogoDiScarico As String = RecuperaDatiLuogoDiScarico(intIDDocDDT)
        Dim strDatiCompilatore As String = RecuperaDatiCompilatore(intIDDocDDT)
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiDelVettore", strDatiVettore))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiDelCommittente", strDatiCommittente))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiDelCaricatore", strDatiCaricatore))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiDelProprietario", strDatiProprietario))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DatiDelCompilatore", strDatiCompilatore))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_LuogoDiCarico", strLuogoDiCarico))
        ParamV_Vendita_SkTrasp.Add(New ReportParameter("Par_LuogoDiScarico", strLuogoDiScarico))
        '----------------
        Dim dtsDocumenti As DataSet = Nothing
        Dim CountDue As Integer
        Dim StrDDT_ValRitAcc As String
        Dim StrDDT_ValNettoPagare As String
        Dim strModalitàPagamento As String
        Dim strDescrizioneSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIVASpesa As String
        Dim strIDDestinazione As Integer
        Dim dSconto As String
        Dim dataDoc As String
        Dim strNumDDT As String
        Dim strCausaleTrasporto As String
        Dim strSpedizioneMezzo As String
        Dim strVettore As String
        Dim strPorto As String
        Dim strColliAspetto As String
        Dim strPeso As String
        Dim strColliNum As String
        Dim dataTrasp As String
        Dim dataOre As String
        Dim valRitAcc_Sconto As Decimal
        Dim valImpostaSpese As Decimal
        Dim valSpeseAliqIvaSpesa As Decimal
        Dim PercSuImpon As Single
        Dim sPercRitAcconto As Single
        ' Header row of the document; the loop adds a full set of header parameters for each row
        ' returned, so the list grows with the row count.
        dtsDocumenti = DSTabDocumenti(intIDDocDDT)
        ' Optional text columns become "" when null, so Trim and the decimal conversions further
        ' down never see DBNull.
        For CountDue = 0 To dtsDocumenti.Tables(0).Rows.Count - 1
            'If it isn't null, then return the current column value
            If dtsDocumenti.Tables(0).Rows(CountDue)("ModalitàPagamento") Is DBNull.Value Then
                strModalitàPagamento = ""
            Else
                strModalitàPagamento = Trim(dtsDocumenti.Tables(0).Rows(CountDue)("ModalitàPagamento"))
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("DescrizioneSpesa") Is DBNull.Value Then
                strDescrizioneSpesa = ""
            Else
                strDescrizioneSpesa = Trim(dtsDocumenti.Tables(0).Rows(CountDue)("DescrizioneSpesa"))
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("PrezzoSpesa") Is DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(dtsDocumenti.Tables(0).Rows(CountDue)("PrezzoSpesa"))
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("AliqIVASpesa") Is DBNull.Value Then
                strAliqIVASpesa = ""
            Else
                strAliqIVASpesa = Trim(dtsDocumenti.Tables(0).Rows(CountDue)("AliqIVASpesa"))
            End If
            ' A null destination leaves strIDDestinazione at its previous value, 0 on the first
            ' row.
            If dtsDocumenti.Tables(0).Rows(CountDue)("IDDestinazione") Is DBNull.Value Then
            Else
                strIDDestinazione = dtsDocumenti.Tables(0).Rows(CountDue)("IDDestinazione")
            End If
            ' A present discount is printed with a percent sign, e.g. 5 gives "5%", while a
            ' missing one gives just "0".
            If dtsDocumenti.Tables(0).Rows(CountDue)("Sconto") Is DBNull.Value Then
                dSconto = "0"
            Else
                dSconto = dtsDocumenti.Tables(0).Rows(CountDue)("Sconto") & "%"
            End If

            'Add x Ritenuta d'acconto
            If dtsDocumenti.Tables(0).Rows(CountDue)("percSuImponRitAcc") Is DBNull.Value Then
                ' A missing base percentage counts as 100, meaning the withholding applies to the
                ' whole flagged amount.
                PercSuImpon = 100
            Else
                PercSuImpon = dtsDocumenti.Tables(0).Rows(CountDue)("percSuImponRitAcc")
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("percRitAcconto") Is DBNull.Value Then 'Se c'è,
                sPercRitAcconto = 0
            Else
                sPercRitAcconto = dtsDocumenti.Tables(0).Rows(CountDue)("percRitAcconto") 'allora il valore del Camp_%
            End If
            Dim StrDDT_Val_Sconto As String
            ' The caption is built only when a withholding rate exists. With 20 %, base 50 % and a
            ' flagged total of 1000, it reads "Rit.Acconto (20%)" followed by "sul 50 % di
            ' 1,000.00" on a new line, with separators following the culture.
            If Not sPercRitAcconto = 0 Then
                Dim guiStrImpMerceCalcRitAcc = String.Format("{0:N}", sImpMerceCalcRitAcc)
                StrDDT_Val_Sconto = "Rit.Acconto (" & sPercRitAcconto & "%)" & vbCrLf & _
                "sul " & PercSuImpon & " % di " & guiStrImpMerceCalcRitAcc
            End If
            ' The withheld amount and net payable are copied only when present; a null keeps the
            ' value from a previous row.
            If dtsDocumenti.Tables(0).Rows(CountDue)("RitAcconto") Is DBNull.Value Then
            Else
                StrDDT_ValRitAcc = dtsDocumenti.Tables(0).Rows(CountDue)("RitAcconto")
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("NettoAPagare") Is DBNull.Value Then
            Else
                StrDDT_ValNettoPagare = dtsDocumenti.Tables(0).Rows(CountDue)("NettoAPagare")
            End If
            '----------------------------------------
            If dtsDocumenti.Tables(0).Rows(CountDue)("NoteGeneriche") Is DBNull.Value Then
                ' Notes are reset to Nothing when null, which also discards the demo text assigned
                ' before the loop.
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = dtsDocumenti.Tables(0).Rows(CountDue)("NoteGeneriche")
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("NotePieDiPagina") Is DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = dtsDocumenti.Tables(0).Rows(CountDue)("NotePieDiPagina")
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("DataDocumento") Is DBNull.Value Then
                dataDoc = Nothing
            Else
                dataDoc = dtsDocumenti.Tables(0).Rows(CountDue)("DataDocumento")
            End If
            '---------------------
            If _StampaTipoReport("BraraRen") Then
                strNumDDT = dtsDocumenti.Tables(0).Rows(CountDue)("NumeroDocumento")
            Else
                strNumDDT = dtsDocumenti.Tables(0).Rows(CountDue)("Numerazione")
            End If
            ' These totals are read without a DBNull check, so they must be filled in the document
            ' row or the assignment raises an exception. The transport fields go through
            ' Convert.ToString, which turns DBNull into "".
            valTotImponibile = dtsDocumenti.Tables(0).Rows(CountDue)("TotaleImponibile")
            valTotImposta = dtsDocumenti.Tables(0).Rows(CountDue)("TotaleIVA")
            ValTotaleIvatoPerIva = dtsDocumenti.Tables(0).Rows(CountDue)("TotaleIvato")
            strCausaleTrasporto = Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("CausaleTrasporto"))
            strSpedizioneMezzo = Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("SpedizioneMezzo"))
            strVettore = Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("Vettore"))
            strPorto = Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("Porto"))
            strColliAspetto = Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("ColliAspetto"))
            strPeso = Trim(Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("Peso")))
            strColliNum = Trim(Convert.ToString(dtsDocumenti.Tables(0).Rows(CountDue)("ColliNum")))
            ' Transport date and time are optional and print as blank when missing.
            If dtsDocumenti.Tables(0).Rows(CountDue)("DataTrasporto") Is DBNull.Value Then
                dataTrasp = ""
            Else
                dataTrasp = dtsDocumenti.Tables(0).Rows(CountDue)("DataTrasporto")
            End If
            If dtsDocumenti.Tables(0).Rows(CountDue)("OraTrasporto") Is DBNull.Value Then
                dataOre = ""
            Else
                dataOre = dtsDocumenti.Tables(0).Rows(CountDue)("OraTrasporto")
            End If
            ' An empty expense price or rate counts as zero before the VAT on the expense is
            ' computed. Non-empty text is parsed with the current culture.
            Dim dbImposSpese As Decimal = If(strPrezzoSpesa = "", 0D, Convert.ToDecimal(strPrezzoSpesa))
            Dim dbAliqIvaSpesa As Decimal = If(strAliqIVASpesa = "", 0D, Convert.ToDecimal(strAliqIVASpesa))
            ' The VAT on the expense is price times rate over 100; an expense of 10 at 22 % gives
            ' 2.2.
            valImpostaSpese = Convert.ToDecimal((dbImposSpese * dbAliqIvaSpesa) / 100)
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_ImpostaSpesa", valImpostaSpese))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DataDoc", Trim(dataDoc)))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_NumDocumento", Trim(strNumDDT)))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("valTotImponibile", valTotImponibile))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("valTotIVA", valTotImposta))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("valTotIvato", ValTotaleIvatoPerIva))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_ModalitàPagamento", strModalitàPagamento))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa)) 'come in FI: visualizza con decimali (es: 0,70)
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Sconto", dSconto))
            ' The demo override sits after the notes are read from the row so that the sample text
            ' is what actually reaches the report.
            If verDemoLimitIns = True Then 'MOD x demo limita dati visualizzati
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
            End If
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_CausaleTrasporto", strCausaleTrasporto))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_SpedizioneMezzo", strSpedizioneMezzo))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Porto", strPorto))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_ColliAspetto", strColliAspetto))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_Peso", strPeso))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_ColliNum", strColliNum))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_DataTrasporto", dataTrasp))
            ParamV_Vendita_SkTrasp.Add(New ReportParameter("par_OraTrasporto", dataOre))
        Next
        ' The list holds the fixed parameters first, followed by one block of header parameters
        ' per document row.
        Return ParamV_Vendita_SkTrasp
    End Function

    ''' <summary>
    ''' Parameters of the sales DDT print: the same document data the transport-sheet print reads
    ''' for that DDT, plus the layout name, as the other Parametri_Stampa functions add it. Returns
    ''' the List(Of ReportParameter), to which the callers add their own parameters.
    ''' </summary>
    Public Function Parametri_StampaDDTVendita(intIDDocDDT As Integer, bitStampaPrzIvati As Boolean, intDataProdLottoUgualeDataDoc As Integer, strMOdelloReport As String) As Object
        Dim ParamV_Vendita As List(Of ReportParameter) = Parametri_StampaDDTVendita_SkTrasporto(intIDDocDDT, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)
        ParamV_Vendita.Add(New ReportParameter("par_ModelloStampa", Trim(_ModelloReport())))
        Return ParamV_Vendita
    End Function
#End Region
End Module
