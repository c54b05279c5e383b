Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms

Partial Module ModuloFunzioniStampe


    ''' <summary>
    ''' Restituisce una List di ReportParameter da passare alla stampa della nota di credito
    ''' </summary>
    Public Function Parametri_StampaNotaDiCredito(intIDDocNotaCredito As Integer, bitStampaPrzIvati As Boolean)

        ' One row per VAT rate of this document; the loop below reads TotaleImponibile,
        ' TotaleImposta, AliquotaIVA, TotIvatoPerIva and IDCodiceIva from each row.
        Dim dsIvaSommaImponAliq As DataSet = ModSQL_AggDocumenti.SQL_DSSommaAliquotaIVA(intIDDocNotaCredito)

        Dim DecSommaImponibile As Decimal
        Dim DecSommaImposta As Decimal
        Dim DecAliquotaIVA As Decimal
        Dim DecTotIvatoPerIva As Decimal

        Dim sPathFileLogo As String
        Dim sStrDestinatario As String
        Dim sNumDoc As String
        Dim sStrDestinazione As String
        Dim sDataDoc As String

        Dim strSommaImponibile As String
        Dim strSommaImposta As String
        Dim strIva As String
        Dim strAliquotaIva As String
        Dim strTotIvatoPerIva As String
        Dim strDescrizioneIva As String

        Dim strRighe As String
        Dim nSconto As Integer
        Dim strSconto As String
        Dim strScadenze As String
        Dim strScadenzeRigheSopra As String
        Dim strScadenzeRigheSotto As String
        Dim nNumRata As Integer

        'Dichiaro una variabile che conterrà l'imponibile sul quale è calcolato il ritenuto d'acconto
        Dim nImponFitAcc As Single

        Dim nTotImponibile As Decimal
        Dim nTotIva As Decimal
        Dim nTotDocumento As Decimal

        Dim strModalitaPagamento As String
        Dim strDescrizioneSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIvaSpesa As String
        Dim intIDDestinazione As Integer

        Dim sRitAccon As String
        Dim sNetAPag As String
        Dim nPercRAcc As Single
        Dim nPercImpon As Single
        Dim nImportoRif As Single
        Dim strImportoRif As String
        Dim sMsgRAcc As String
        Dim dsTabPagamenti As DataSet
        Dim dsTabDocumento As DataSet
        Dim bitVisNotaIvaDifferita As Boolean
        Dim nScontoNotaDiCredito As Decimal

        'Dichiaro una stringa che conterrà le note generiche
        Dim strNoteGeneriche As String
        'Dichiaro una stringa che conterrà le note pie di pagina
        Dim strNoteDiPiePagina As String

        strDescrizioneIva = Nothing
        sStrDestinatario = Nothing
        sStrDestinazione = Nothing
        strSommaImponibile = Nothing
        strSommaImposta = Nothing
        sDataDoc = Nothing
        sNumDoc = Nothing
        strIva = Nothing
        strAliquotaIva = Nothing
        strTotIvatoPerIva = Nothing
        strSconto = Nothing
        strScadenze = Nothing
        strScadenzeRigheSopra = Nothing
        strScadenzeRigheSotto = Nothing
        sRitAccon = Nothing
        sNetAPag = Nothing
        sMsgRAcc = Nothing

        ' Each pass appends one line to five parallel strings, so line i of the taxable, tax,
        ' rate, VAT-inclusive total and description parameters all describe the same VAT row and
        ' line up side by side in the report.
        For i As Integer = 0 To dsIvaSommaImponAliq.Tables(0).Rows.Count - 1

            'Dati imponibile
            DecSommaImponibile = dsIvaSommaImponAliq.Tables(0).Rows(i)("TotaleImponibile")
            ' A numeric format has no effect on a String argument, so the first Format only
            ' returns the text accumulated so far and the second adds the new amount. With
            ' SQL_intNumDecTotDoc = 2 and taxable amounts 100 and 22.5, the result is "100.00",
            ' newline, "22.50", newline, with separators following the current culture.
            strSommaImponibile = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strSommaImponibile) + String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", DecSommaImponibile) + vbNewLine

            'Dati Somma imposta
            DecSommaImposta = dsIvaSommaImponAliq.Tables(0).Rows(i)("TotaleImposta")
            strSommaImposta = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strSommaImposta) + String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", DecSommaImposta) + vbNewLine

            'Dati Aliquota IVA
            DecAliquotaIVA = dsIvaSommaImponAliq.Tables(0).Rows(i)("AliquotaIVA")
            ' Rates use the default N format, which gives two decimals, so a rate of 22 becomes
            ' "22.00".
            strAliquotaIva = String.Format("{0:N}", strAliquotaIva) + String.Format("{0:N}", DecAliquotaIVA) + vbNewLine

            'Dati totale ivato per quella specifica aliquota IVA
            DecTotIvatoPerIva = dsIvaSommaImponAliq.Tables(0).Rows(i)("TotIvatoPerIva")
            strTotIvatoPerIva = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strTotIvatoPerIva) + String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", DecTotIvatoPerIva) + vbNewLine


            'Acquisico la descrizione IVA al fine di passarlo attraverso ToString al body Report
            Dim strdescrizioneCorrente As String = Mod_TabCodiciIva.SQL_RicavaDescrIva(dsIvaSommaImponAliq.Tables(0).Rows(i)("IDCodiceIva"))
            ' Descriptions are looked up one code at a time, in the same row order as the amounts,
            ' so they stay aligned with them.
            strDescrizioneIva = strDescrizioneIva + strdescrizioneCorrente + vbNewLine
        Next

        ' When the document has no VAT rows the accumulated strings are still Nothing; formatting
        ' Nothing gives empty text, so each of these fields becomes the single character "0".
        If strSommaImponibile = Nothing Then strSommaImponibile = String.Format("{0:N3}", strSommaImponibile) + "0"
        If strSommaImposta = Nothing Then strSommaImposta = String.Format("{0:N3}", strSommaImposta) + "0"
        If strAliquotaIva = Nothing Then strAliquotaIva = String.Format("{0:N}", strAliquotaIva) + "0"
        If strTotIvatoPerIva = Nothing Then strTotIvatoPerIva = String.Format("{0:N3}", strTotIvatoPerIva) + "0"

        'Acquisisco i dati delle rate
        dsTabPagamenti = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocNotaCredito & "'", "DataScadenzaRata")

        ' The counter starts at 1 because it is printed as the instalment label, not used as an
        ' index.
        nNumRata = 1 'Inizializo il contatore della rata a 1

        For i As Integer = 0 To dsTabPagamenti.Tables(0).Rows.Count - 1

            Dim strDataScadenzaRata As String = dsTabPagamenti.Tables(0).Rows(i)("DataScadenzaRata")
            Dim nImportoRata As Single = dsTabPagamenti.Tables(0).Rows(i)("ImportoRata")


            ' The first four instalments go into the upper block and any later ones into the lower
            ' block; with five instalments, Scad. 1 to 4 are in the upper block and Scad. 5 is in
            ' the lower one.
            If nNumRata <= 4 Then
                strScadenzeRigheSopra = strScadenzeRigheSopra + "Scad. " & nNumRata & ": " & strDataScadenzaRata + Space(6) + Format(nImportoRata, strFormattaz) + vbNewLine
            Else
                strScadenzeRigheSotto = strScadenzeRigheSotto + "Scad. " & nNumRata & ": " & strDataScadenzaRata + Space(6) + Format(nImportoRata, strFormattaz) + vbNewLine
            End If

            nNumRata = nNumRata + 1


        Next




        'Verifica se devo calcolare o meno il ritenuto d'acconto
        dsTabDocumento = Mod_FunzioniSQL.DSTabDocumenti_Dettaglio(intIDDocNotaCredito, False)

        ' The withholding-tax taxable total starts at zero, so it stays zero when no detail row is
        ' flagged.
        nImponFitAcc = 0

        For i As Integer = 0 To dsTabDocumento.Tables(0).Rows.Count - 1

            Dim nImponFitAccRow As Single = dsTabDocumento.Tables(0).Rows(i)("TotaleImponibile")
            ' A DBNull flag is written back as False in the in-memory row, so the comparison below
            ' treats unflagged rows as excluded.
            If IsDBNull(dsTabDocumento.Tables(0).Rows(i)("CalcRitAcconto")) Then dsTabDocumento.Tables(0).Rows(i)("CalcRitAcconto") = False

            ' Only flagged rows add to the total; rows of 100 (flagged), 50 (not flagged) and 30
            ' (DBNull) give 100.
            If dsTabDocumento.Tables(0).Rows(i)("CalcRitAcconto") = True Then nImponFitAcc = nImponFitAcc + nImponFitAccRow

        Next


        'Richiamo la funzione RecuperaDatiAzienda in modo da prendere in stringa i dati dell'azienda corrente
        Dim sStrDatiAziNew As String = RecuperaDatiAzienda(VariabiliGlobali.intIDAziendaCorrente, intIDDocNotaCredito)


        'Richiamo la funzione che restituisce il Destinatario
        sStrDestinatario = RecuperaDestinatario(intIDDocNotaCredito)

        'Richiamo la funzione che restituisce la Destinazione
        sStrDestinazione = RecuperaDestinazione(intIDDocNotaCredito)

        Dim strRagioneSociale As String

        'Inizializzo l'array che conterrà i parametri
        Dim parameters As New List(Of ReportParameter)

        ' The company dataset is read inside a loop, so when it holds several rows the last one
        ' sets the name and the logo path.
        Dim dtAzienda As DataSet = ModSQL_TabAZIENDA.DSAziendaCorrente

        For f As Integer = 0 To dtAzienda.Tables(0).Rows.Count - 1

            strRagioneSociale = Trim(dtAzienda.Tables(0).Rows(f)("Denominazione"))

            ' The logo setting decides the source of the path: "Locale" asks RecuperPathLogo,
            ' "NoCopia" reads the PathFileLogo column, and any other value leaves sPathFileLogo
            ' unassigned.
            If Mod_CreaFileConfig._tipologiaPathLogo() = "Locale" Then
                'Richiamo la funzione che recupera la Path del Logo dell'Azienda
                sPathFileLogo = RecuperPathLogo()
            ElseIf Mod_CreaFileConfig._tipologiaPathLogo() = "NoCopia" Then
                If Convert.ToString(dtAzienda.Tables(0).Rows(f)("PathFileLogo")).Trim Is Nothing Then
                    sPathFileLogo = ""
                Else
                    ' Convert.ToString turns a DBNull column into empty text, so a company without
                    ' a logo gets an empty path here.
                    sPathFileLogo = Convert.ToString(dtAzienda.Tables(0).Rows(f)("PathFileLogo")).Trim
                End If
            End If

        Next

        ' Demo mode replaces the company name and data after they were read, so the real values
        ' never reach the report.
        If VariabiliGlobali.verDemoLimitIns Then
            strRagioneSociale = "Software Demo"
            sStrDatiAziNew = "AZIENDA DI PROVA - versione di valutazione" + vbNewLine + "INDIRIZZO - CITTA' -  CAP - versione di valutazione"

            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNoteDiPiePagina = "AZIENDA DI PROVA - versione di valutazione"
        End If

        ' With no instalments the block strings are still Nothing; they are set to empty text so
        ' the report receives an empty string.
        If strScadenzeRigheSopra = Nothing Then strScadenzeRigheSopra = ""
        If strScadenzeRigheSotto = Nothing Then strScadenzeRigheSotto = ""

        'Assegnoi all'arrey dei parametri il valore e la colonna
        parameters.Add(New ReportParameter("par_PathFileLogo", sPathFileLogo))
        ' The decimal counts are passed on so that report expressions can format amounts the same
        ' way as the totals built here.
        parameters.Add(New ReportParameter("int_NumDecPrz", ModSQL_TabParametri.SQL_intNumDecPrz))
        parameters.Add(New ReportParameter("int_NumDecTotDoc", ModSQL_TabParametri.SQL_intNumDecTotDoc))
        parameters.Add(New ReportParameter("par_Denominazione", Trim(strRagioneSociale)))
        parameters.Add(New ReportParameter("par_DatiAzienda", Trim(sStrDatiAziNew)))

        parameters.Add(New ReportParameter("par_Destinatario", Trim(sStrDestinatario)))
        parameters.Add(New ReportParameter("par_Destinazione", Trim(sStrDestinazione)))
        parameters.Add(New ReportParameter("par_SommaImponibile", strSommaImponibile))
        parameters.Add(New ReportParameter("par_SommaTotIvatoPerIva", strTotIvatoPerIva))
        parameters.Add(New ReportParameter("par_SommaImposta", strSommaImposta))
        parameters.Add(New ReportParameter("par_iva", strAliquotaIva))
        parameters.Add(New ReportParameter("par_DescrizioneIVA", strDescrizioneIva))
        parameters.Add(New ReportParameter("par_Scadenze", strScadenzeRigheSopra + strScadenzeRigheSotto))

        ' ReportParameter takes text values, so the Boolean is passed as its string form "True" or
        ' "False".
        parameters.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))


        'Acquisisco lo sconto
        dsTabDocumento = Mod_FunzioniSQL.DSTabDocumenti(intIDDocNotaCredito)

        ' Every row returned for the header adds its own set of parameters to the list, so the
        ' list holds one set per row.
        For g As Integer = 0 To dsTabDocumento.Tables(0).Rows.Count - 1

            If dsTabDocumento.Tables(0).Rows(g)("IvaSospesa") Is DBNull.Value Then
                bitVisNotaIvaDifferita = False
            Else
                bitVisNotaIvaDifferita = dsTabDocumento.Tables(0).Rows(g)("IvaSospesa")
            End If

            ' IvaSospesa controls whether the deferred-VAT note is visible, and DBNull counts as
            ' False.
            parameters.Add(New ReportParameter("par_visNotaIvaDifferita", bitVisNotaIvaDifferita))

            If (dsTabDocumento.Tables(0).Rows(g)("ModalitàPagamento") Is DBNull.Value) Then strModalitaPagamento = "" Else strModalitaPagamento = Trim(dsTabDocumento.Tables(0).Rows(g)("ModalitàPagamento"))
            If (dsTabDocumento.Tables(0).Rows(g)("DescrizioneSpesa") Is DBNull.Value) Then strDescrizioneSpesa = "" Else strDescrizioneSpesa = Trim(dsTabDocumento.Tables(0).Rows(g)("DescrizioneSpesa"))
            If (dsTabDocumento.Tables(0).Rows(g)("PrezzoSpesa") Is DBNull.Value) Then strPrezzoSpesa = "" Else strPrezzoSpesa = Trim(dsTabDocumento.Tables(0).Rows(g)("PrezzoSpesa"))
            If (dsTabDocumento.Tables(0).Rows(g)("AliqIVASpesa") Is DBNull.Value) Then strAliqIvaSpesa = "" Else strAliqIvaSpesa = Trim(dsTabDocumento.Tables(0).Rows(g)("AliqIVASpesa"))
            If (dsTabDocumento.Tables(0).Rows(g)("IDDestinazione") Is DBNull.Value) Then intIDDestinazione = 0 Else intIDDestinazione = dsTabDocumento.Tables(0).Rows(g)("IDDestinazione")
            ' A missing discount prints as "0" with no percent sign; a stored 10 prints as "10%".
            If (dsTabDocumento.Tables(0).Rows(g)("Sconto") Is DBNull.Value) Then strSconto = "0" Else strSconto = dsTabDocumento.Tables(0).Rows(g)("Sconto") & "%"

            'Acquisisco (eventuali asterischi sono stati già gestiti nella UserControlTestata_Insert)
            If (dsTabDocumento.Tables(0).Rows(g)("percSuImponRitAcc") Is DBNull.Value) Then nPercImpon = 100.0F Else nPercImpon = dsTabDocumento.Tables(0).Rows(g)("percSuImponRitAcc")

            'Acquisisco la perc del ritenuto d'acconto
            If (dsTabDocumento.Tables(0).Rows(g)("percRitAcconto") Is DBNull.Value) Then nPercRAcc = 0.0F Else nPercRAcc = dsTabDocumento.Tables(0).Rows(g)("percRitAcconto")

            ' With a zero rate the message is just the label. Otherwise the rate, the share and
            ' the summed taxable amount are added. For example, 20, 100 and 1000 give "Rit.Acconto
            ' (20%)", newline, "sul 100 % di 1,000.00". The amount shown is the full flagged total
            ' and is not scaled by the share.
            If nPercRAcc = 0 Then
                sMsgRAcc = "Rit.Acconto "
            Else
                nImportoRif = nImponFitAcc
                strImportoRif = String.Format("{0:N}", nImportoRif)
                sMsgRAcc = "Rit.Acconto " & "(" & nPercRAcc & "%)" & vbNewLine & "sul " & nPercImpon & " % di " & strImportoRif
            End If

            'Recupero dati da Documente
            If (dsTabDocumento.Tables(0).Rows(g)("RitAcconto") Is DBNull.Value) Then sRitAccon = "" Else sRitAccon = dsTabDocumento.Tables(0).Rows(g)("RitAcconto")

            'Acquisisco NettoAPagare (eventuali asterischi sono stati già gestiti nella UserControlTestata_Insert)
            If (dsTabDocumento.Tables(0).Rows(g)("NettoAPagare") Is DBNull.Value) Then sNetAPag = Nothing Else sNetAPag = dsTabDocumento.Tables(0).Rows(g)("NettoAPagare")

            'Acquisisco le note generiche relative al documento corrente
            If (dsTabDocumento.Tables(0).Rows(g)("NoteGeneriche") Is DBNull.Value) Then strNoteGeneriche = Nothing Else strNoteGeneriche = dsTabDocumento.Tables(0).Rows(g)("NoteGeneriche")

            'Acquisisco le note relative ai piedi di pagina relative al documento corrente
            If (dsTabDocumento.Tables(0).Rows(g)("NotePieDiPagina") Is DBNull.Value) Then strNoteDiPiePagina = Nothing Else strNoteDiPiePagina = dsTabDocumento.Tables(0).Rows(g)("NotePieDiPagina")

            'Acquisisco la data documento (eventuali asterischi sono stati già gestiti nella UserControlTestata_Insert)
            Dim sDtDoc As String
            ' The date is taken as the stored value converted to text, with no date formatting
            ' applied here.
            If (dsTabDocumento.Tables(0).Rows(g)("DataDocumento") Is DBNull.Value) Then sDtDoc = Nothing Else sDtDoc = dsTabDocumento.Tables(0).Rows(g)("DataDocumento")

            'Acquisisco  numero documento
            sNumDoc = dsTabDocumento.Tables(0).Rows(g)("Numerazione")

            'Acquisisco totali
            Dim sTotImpon As String
            Dim sTotIva As String
            Dim sTotDocumento As String
            Dim sCausaTrasp As String
            Dim sSpeditoMez As String
            Dim sVettore As String
            Dim sPorto As String
            Dim sColliAspetto As String
            Dim sPeso As String
            Dim sColliNum As String
            Dim sDtTrasp As String
            Dim sOraTrasp As String

            ' These columns are read without a DBNull test, so they must hold values; a DBNull
            ' would make the implicit conversion to String throw.
            sTotImpon = dsTabDocumento.Tables(0).Rows(g)("TotaleImponibile")
            sTotIva = dsTabDocumento.Tables(0).Rows(g)("TotaleIVA")
            sTotDocumento = dsTabDocumento.Tables(0).Rows(g)("TotaleIvato")
            sCausaTrasp = dsTabDocumento.Tables(0).Rows(g)("CausaleTrasporto")
            sSpeditoMez = dsTabDocumento.Tables(0).Rows(g)("SpedizioneMezzo")
            sVettore = dsTabDocumento.Tables(0).Rows(g)("Vettore")
            sPorto = dsTabDocumento.Tables(0).Rows(g)("Porto")
            sColliAspetto = dsTabDocumento.Tables(0).Rows(g)("ColliAspetto")
            sPeso = Trim(dsTabDocumento.Tables(0).Rows(g)("Peso"))
            sColliNum = Trim(dsTabDocumento.Tables(0).Rows(g)("ColliNum"))


            ' The transport date and time are read only when present; otherwise the variables keep
            ' their default of Nothing.
            If Not (dsTabDocumento.Tables(0).Rows(g)("DataTrasporto") Is DBNull.Value) Then sDtTrasp = dsTabDocumento.Tables(0).Rows(g)("DataTrasporto")
            If Not (dsTabDocumento.Tables(0).Rows(g)("OraTrasporto") Is DBNull.Value) Then sOraTrasp = dsTabDocumento.Tables(0).Rows(g)("OraTrasporto")

            'Assegnoi all'arrey dei parametri il valore e la colonna
            parameters.Add(New ReportParameter("par_DataDoc", Trim(sDtDoc)))
            parameters.Add(New ReportParameter("par_NumDocumento", Trim(sNumDoc)))

            ' The totals are passed as text taken straight from the header row, independent of the
            ' per-rate sums built earlier.
            parameters.Add(New ReportParameter("valTotImponibile", sTotImpon))
            parameters.Add(New ReportParameter("valTotIVA", sTotIva))
            parameters.Add(New ReportParameter("valTotIvato", sTotDocumento))

            parameters.Add(New ReportParameter("par_ModalitàPagamento", strModalitaPagamento))
            parameters.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            parameters.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            parameters.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIvaSpesa))
            parameters.Add(New ReportParameter("par_PercRitAcconto", Convert.ToString(nPercRAcc)))
            parameters.Add(New ReportParameter("par_RitAcconto", sRitAccon))
            parameters.Add(New ReportParameter("par_NettoAPagare", sNetAPag))
            parameters.Add(New ReportParameter("par_MsgRitAcconto", sMsgRAcc))
            parameters.Add(New ReportParameter("par_Sconto", strSconto))

            ' The demo override is applied again because the notes were just reread from the
            ' document row, which replaced the placeholders set earlier.
            If VariabiliGlobali.verDemoLimitIns Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNoteDiPiePagina = "AZIENDA DI PROVA - versione di valutazione"
            End If

            parameters.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            parameters.Add(New ReportParameter("par_NotePieDiPagina", strNoteDiPiePagina))

        Next

        ' The function has no As clause, so the list is returned typed as Object, and callers cast
        ' it or use late binding to reach the parameters.
        Return parameters

    End Function

End Module
