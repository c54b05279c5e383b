Imports System.IO.File
Imports ClosedXML
Imports ClosedXML.Excel

Partial Module ModuloFunzioniStampe

    '*******  DOCUMENTI VARI DEL CICLO PASSIVO  *********** 
    '************************************************************
    ' STAMPA INVII AL FORNITORE
    '************************************************************
    '
    Public Function Parametri_StampaResoAlFornitore(ByVal intIDDOc As Integer, ByVal bitStampaPrzIvati As Boolean)

        ' Builds the report parameters for a supplier return document in a fixed sequence. First
        ' it reads the VAT summary, the instalments and the detail rows. Next come the company,
        ' recipient and destination texts. The header row of the document comes last, and the
        ' function returns the list it filled.
        Dim strPathLogo As String
        Dim strDataDoc As String
        Dim strNumDoc As String
        Dim strModPagamento As String
        Dim strDescrSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIvaSpesa As String
        Dim strSconto As String
        Dim strDestDiversa As String
        Dim strRitAcconto As String
        Dim strNettoAPagare As String
        Dim strNoteGeneriche As String
        Dim strNotePieDiPag As String
        Dim strDatiAzienda As String
        Dim strDesAzienda As String
        Dim strDestinatario As String
        Dim strDestinazione As String

        Dim strImponibile As String
        Dim strIVA As String
        Dim strTotIvato As String
        Dim strTotImponibile As String
        Dim strTotIVA As String
        Dim strTotPercIVA As Decimal
        Dim strSommaImponibile As String = Nothing
        Dim strSommaImposta As String = Nothing
        Dim strSommaTotIvatoPerIva As String = Nothing
        Dim DsSommaIva As DataSet
        Dim ImponibileIva As Decimal
        Dim ImpostaIva As Decimal
        Dim totIvatoIva As Decimal
        Dim strDescIvaRiga As String = Nothing
        Dim strDescrIva As String = Nothing
        Dim Msg0 As String
        Dim strMas As String = Nothing
        Dim strMas1 As String
        Dim strMas2 As String = Nothing
        Dim DsScad As DataSet
        Dim IndiceScad As Integer = 1
        Dim DsAnagraficaAzienda As DataSet
        Dim strImportoRitAcc As Single
        Dim Msg As String
        Dim dsCorrente As DataSet
        Dim dsTestata As DataSet
        Dim dsDestinatario As DataSet
        Dim dsDestinazione As DataSet
        Dim strTelAziend As String
        Dim ImponibileCalcRitenutaAcc As Single
        Dim Imponibile_Cfr_RitAcconto As Single = 0
        Dim strMsgRitAcconto As String
        Dim strCausaleTrasporto As String
        Dim strModTrasporto As String
        Dim strVettoreTrasporto As String
        Dim strPortoTrasporto As String
        Dim strAspettoTrasporto As String
        Dim strPesoLordoTrasp As String
        Dim strColliNumTrasp As String
        Dim strDataTrasporto As String
        Dim strOraTrasporto As String

        ' Each row of the VAT summary adds exactly one CRLF-terminated line to each of five
        ' strings: taxable amount, tax, rate, gross total and description. Line n of every string
        ' therefore belongs to the same rate, and the report lines them up as columns. Changing
        ' how many lines one string gets would shift its column against the others.
        DsSommaIva = SQL_DSSommaAliquotaIVA(intIDDOc)
        For c = 0 To DsSommaIva.Tables(0).Rows.Count - 1

            ' The Format call on the running string has no numeric effect, because N does not
            ' apply to a String argument. It returns the text built so far, which is empty on the
            ' first pass when the value is still Nothing. The new amount is then appended with the
            ' total-document decimal count, e.g. 1234.5 with 2 decimals becomes 1,234.50 or
            ' 1.234,50 depending on the current culture.
            ImponibileIva = CDec(DsSommaIva.Tables(0).Rows(c)("TotaleImponibile"))
            strSommaImponibile = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImponibile) _
                                 + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ImponibileIva) + vbCrLf

            ImpostaIva = CDec(DsSommaIva.Tables(0).Rows(c)("TotaleImposta"))
            strSommaImposta = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaImposta) _
                                  + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ImpostaIva) + vbCrLf

            'N.B : nelle colonne da utilizzare devo specificare un solo singolo datatype
            strTotPercIVA = CDec(DsSommaIva.Tables(0).Rows(c)("AliquotaIVA"))
            ' The rate uses plain N, so it takes the culture's default decimals, e.g. 22 becomes
            ' 22.00. strIVA starts unassigned, so the first pass formats as empty text before the
            ' first rate is appended.
            strIVA = String.Format("{0:N}", strIVA) _
                                  + String.Format("{0:N}", strTotPercIVA) + vbCrLf

            totIvatoIva = CDec(DsSommaIva.Tables(0).Rows(c)("TotIvatoPerIva"))
            strSommaTotIvatoPerIva = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSommaTotIvatoPerIva) _
                               + String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", totIvatoIva) + vbCrLf
            ' The description is looked up separately from each row's IDCodiceIva, which keeps it
            ' on the same line index as the amounts above.
            strDescIvaRiga = SQL_RicavaDescrIva(DsSommaIva.Tables(0).Rows(c)("IDCodiceIva"))
            strDescrIva = strDescrIva + strDescIvaRiga + vbCrLf
        Next

        '*************************************************************
        ' Begin:25/09/2020
        'Quando si elimina l'ultima riga di un documento perchè non
        'ci sono più righe nel dettaglio doc allora mostra in stampa
        'quelle somme dei totali azzerate
        '*************************************************************
        If strSommaImponibile = Nothing Then
            ' When the summary returned no rows, each accumulator is still Nothing. Setting it to
            ' the text "0" makes the report print a zero instead of an empty value.
            strSommaImponibile = String.Format("{0:N" & 3 & "}", "0")
        End If
        If strSommaImposta = Nothing Then
            strSommaImposta = String.Format("{0:N" & 3 & "}", "0")
        End If
        If strIVA = Nothing Then
            strIVA = String.Format("{0:N}", "0")
        End If
        If strSommaTotIvatoPerIva = Nothing Then
            strSommaTotIvatoPerIva = String.Format("{0:N" & 3 & "}", "0")
        End If
        '*************************************************************
        ' End:25/09/2020
        '*************************************************************

        DsScad = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDOc & "'", "DataScadenzaRata")
        ' Instalments are read in due-date order, because that column is passed as the sort
        ' argument. IndiceScad numbers them from 1. Numbers 1 to 4 go into strMas and any further
        ' ones into strMas2. For example, six instalments give Scad. 1 to Scad. 4 in strMas and
        ' Scad. 5 and Scad. 6 in strMas2.
        For i = 0 To DsScad.Tables(0).Rows.Count - 1
            Msg0 = DsScad.Tables(0).Rows(i)("DataScadenzaRata")
            strImportoRitAcc = DsScad.Tables(0).Rows(i)("ImportoRata")
            If IndiceScad <= 4 Then ' escludo le rate oltre la quarta
                ' Each line has the form "Scad. n: <due date>", then six spaces, then the amount
                ' formatted with strFormattaz.
                strMas = strMas + "Scad. " & IndiceScad & ": " _
                          & Msg0 & Space(6) & Format(strImportoRitAcc, strFormattaz) & vbCrLf
            Else
                strMas2 = strMas2 + "Scad. " & IndiceScad & ": " _
                          & Msg0 & Space(6) & Format(strImportoRitAcc, strFormattaz) & vbCrLf
            End If

            IndiceScad = IndiceScad + 1
        Next

        ' RICAVO IL TOTALE  DELLE  RIGHE DETTAGLIO CON ABILITATO IL CAMPO 'CALCOLA_RIT_ACCONTO'
        Dim dsDettDoc As DataSet = DSTabDocumenti_Dettaglio(CStr(intIDDOc), False)
        ' Adds up the TotaleImponibile of the detail rows flagged CalcRitAcconto to get the base
        ' shown in the withholding-tax message. For example, rows of 100 (flagged), 50 (not
        ' flagged) and 30 (flagged) give 130.
        For i = 0 To dsDettDoc.Tables(0).Rows.Count - 1
            ImponibileCalcRitenutaAcc = dsDettDoc.Tables(0).Rows(i)("TotaleImponibile")
            '*********************************************************
            ' begin: 24/09/2020
            'Serviva per superare il bug che lanciava errore nella stampa
            ' di un documento dopo aver eliminato una o più righe
            ' nella funzione DSTabDocumenti_Dettaglio(CStr(intIDDOc), False)
            ' era forse corrotto il datarow
            '*********************************************************
            If dsDettDoc.Tables(0).Rows(i)("CalcRitAcconto") Is DBNull.Value Then
                ' A null flag is rewritten as False, so the row counts as not subject to
                ' withholding. This also keeps the comparison below from meeting DBNull.
                dsDettDoc.Tables(0).Rows(i)("CalcRitAcconto") = False
            End If
            '*********************************************************
            ' end: 24/09/2020
            '*********************************************************
            If dsDettDoc.Tables(0).Rows(i)("CalcRitAcconto") = True Then
                Imponibile_Cfr_RitAcconto = Imponibile_Cfr_RitAcconto + ImponibileCalcRitenutaAcc
            End If
        Next
        '----------------------------------------------------
        ' PARAMETRI DI INTESTAZIONE
        '----------------------------------------------------
        strDatiAzienda = RecuperaDatiAzienda(VariabiliGlobali.intIDAziendaCorrente, intIDDOc)
        strDestinatario = RecuperaDestinatario(intIDDOc)
        strDestinazione = RecuperaDestinazione(intIDDOc)
        ' Only one company row is expected. If there are several, the last one decides the name
        ' and the logo path.
        dsCorrente = DSAziendaCorrente()
        For i = 0 To dsCorrente.Tables(0).Rows.Count - 1
            strDesAzienda = Trim(dsCorrente.Tables(0).Rows(i)("Denominazione"))
            ' The logo mode decides where the path comes from: "Locale" uses RecuperPathLogo, and
            ' "NoCopia" uses the PathFileLogo column of the company row. Any other mode leaves
            ' strPathLogo unassigned.
            If _tipologiaPathLogo() = "Locale" Then
                strPathLogo = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then
                If Convert.ToString(dsCorrente.Tables(0).Rows(i)("PathFileLogo")).Trim Is Nothing Then
                    strPathLogo = ""
                Else
                    strPathLogo = Convert.ToString(dsCorrente.Tables(0).Rows(i)("PathFileLogo")).Trim
                End If
            End If
        Next
        ' In the demo version the company name, the company data and the notes are replaced with
        ' evaluation text. The header loop below reads the notes again from the document, so the
        ' notes mask is applied a second time there.
        If VariabiliGlobali.verDemoLimitIns = True Then
            strDesAzienda = "Software Demo"
            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione" & vbCrLf & _
                             "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNotePieDiPag = "AZIENDA DI PROVA - versione di valutazione"
        End If

        ' Falls back to empty text when no instalment was within the first four.
        If strMas = Nothing Then
            strMas = ""
        End If
        If strMas1 = Nothing Then
            strMas1 = ""
        End If

        ' Each name added below is a report parameter name. Renaming one here only works if the
        ' report definition that receives this list is renamed too.
        Dim ReportParameterCollection As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

        'LOGO
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_PathFileLogo", strPathLogo))
        'COME DICHIARATO NEL DATA_SET : col.LunghezzaMax
        '*********************************************
        '          NUMERI DECIMALI DA lampare
        '*********************************************
        ' NUMERO DECIMALI PREZZO
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("int_NumDecPrz", CStr(SQL_intNumDecPrz())))
        ' NUMERO DECIMALI TOTALE DOCUMENTO
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("int_NumDecTotDoc", CStr(SQL_intNumDecTotDoc())))

        '*********************************************
        'DATI AZIENDALI DA STAMPARE NELL'INTESTAZIONE
        '*********************************************
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Denominazione", Trim(strDesAzienda)))
        'PARAMETRI DI INTESTAZIONE DA STAMPARE
        'Dati Azienda
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        'Destinatario
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Destinatario", Trim(strDestinatario)))
        'destinazione
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Destinazione", Trim(strDestinazione)))

        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_SommaImponibile", strSommaImponibile))
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_SommaTotIvatoPerIva", strSommaTotIvatoPerIva))
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_SommaImposta", strSommaImposta))
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_iva", strIVA))

        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_DescrizioneIVA", strDescrIva))


        ' CStr of a Boolean yields "True" or "False", and that text is what the report receives.
        ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_PrzIvati", CStr(bitStampaPrzIvati)))
        '**************************************************************
        '***********          Table Documento       *******************
        '**************************************************************
        dsTestata = DSTabDocumenti(intIDDOc)
        ' The document parameters are added inside this loop, so each header row contributes a
        ' full set. A single header row per document gives exactly one value for each name.
        For i = 0 To dsTestata.Tables(0).Rows.Count - 1
            ' Null text columns in the header become empty strings here. The note and total
            ' columns further down become Nothing instead.
            If dsTestata.Tables(0).Rows(i)("ModalitàPagamento") Is DBNull.Value Then
                strModPagamento = ""
            Else
                strModPagamento = Trim(dsTestata.Tables(0).Rows(i)("ModalitàPagamento"))
            End If
            ' DESCRIZIONE SPESA
            If dsTestata.Tables(0).Rows(i)("DescrizioneSpesa") Is DBNull.Value Then
                strDescrSpesa = ""
            Else
                strDescrSpesa = Trim(dsTestata.Tables(0).Rows(i)("DescrizioneSpesa"))
            End If
            ' PREZZO SPESA
            If dsTestata.Tables(0).Rows(i)("PrezzoSpesa") Is DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(dsTestata.Tables(0).Rows(i)("PrezzoSpesa"))
            End If
            ' Aliquota IVA SPESA
            If dsTestata.Tables(0).Rows(i)("AliqIVASpesa") Is DBNull.Value Then
                strAliqIvaSpesa = ""
            Else
                strAliqIvaSpesa = Trim(dsTestata.Tables(0).Rows(i)("AliqIVASpesa"))
            End If
            ' Destinazione DIVERSA
            If dsTestata.Tables(0).Rows(i)("IDDestinazione") IsNot DBNull.Value Then
                Dim intIDDestinazione As Integer = CInt(dsTestata.Tables(0).Rows(i)("IDDestinazione"))
            End If

            '*******************************************************
            ' begin: 02/10/2020
            '*******************************************************
            If dsTestata.Tables(0).Rows(i)("Sconto") Is DBNull.Value Then
                ' A null discount prints as "0" without a percent sign. A value such as 10 prints
                ' as "10%".
                strSconto = "0"
            Else
                strSconto = dsTestata.Tables(0).Rows(i)("Sconto") & "%"
            End If

            Dim percSuImponRitAcc As Single
            ' PERCENTUALE SUL TOTALE IMPONIBILE DA CALCOLARE PER LA RIT ACCONTO 20/03/2012
            If dsTestata.Tables(0).Rows(i)("percSuImponRitAcc") Is DBNull.Value Then
                ' When no share is stored, the withholding is described as applying to 100 percent
                ' of the base.
                percSuImponRitAcc = 100
            Else
                percSuImponRitAcc = dsTestata.Tables(0).Rows(i)("percSuImponRitAcc")
            End If
            ' PERCENTUALE RITENUTA DI ACCONTO
            Dim PercRitAcconto As Single
            If dsTestata.Tables(0).Rows(i)("percRitAcconto") Is DBNull.Value Then
                PercRitAcconto = 0
            Else
                PercRitAcconto = dsTestata.Tables(0).Rows(i)("percRitAcconto")
            End If
            ' With a zero or missing rate only the bare label is printed. Otherwise the label
            ' states the rate, the share and the base summed from the flagged detail rows. For
            ' example, rate 20, share 50 and base 1000 give "Rit.Acconto (20%)", a line break,
            ' then "sul 50 % di 1,000.00", with the base using the culture's default decimals.
            If PercRitAcconto = 0 Then
                strMsgRitAcconto = "Rit.Acconto "
            Else
                Dim strImponibileRitAcc As String = String.Format("{0:N}", Imponibile_Cfr_RitAcconto)
                strMsgRitAcconto = "Rit.Acconto " _
                                   & "(" & PercRitAcconto & "%)" & vbCrLf _
                                   & "sul " _
                                   & percSuImponRitAcc _
                                   & " % di " _
                                   & strImponibileRitAcc
            End If


            ' RITENUTA DI ACCONTO
            If dsTestata.Tables(0).Rows(i)("RitAcconto") Is DBNull.Value Then
                ' A null withholding amount becomes empty text, while the amount itself is passed
                ' through unchanged.
                strRitAcconto = ""
            Else
                strRitAcconto = dsTestata.Tables(0).Rows(i)("RitAcconto")
            End If

            ' IMPORTO NETTO A PAGARE
            If dsTestata.Tables(0).Rows(i)("NettoAPagare") Is DBNull.Value Then
                ' These three values stay Nothing when their column is null, so the matching
                ' report parameters are added with no value.
                strNettoAPagare = Nothing
            Else
                strNettoAPagare = dsTestata.Tables(0).Rows(i)("NettoAPagare")
            End If

            ' NOTE GENERICHE
            If dsTestata.Tables(0).Rows(i)("NoteGeneriche") Is DBNull.Value Then
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = dsTestata.Tables(0).Rows(i)("NoteGeneriche")
            End If

            ' NOTE PIE' DI PAGINA
            If dsTestata.Tables(0).Rows(i)("NotePieDiPagina") Is DBNull.Value Then
                strNotePieDiPag = Nothing
            Else
                strNotePieDiPag = dsTestata.Tables(0).Rows(i)("NotePieDiPagina")
            End If

            '*******************************************************
            ' end: 02/10/2020
            '*******************************************************
            ' DATA DOCUMENTO
            If dsTestata.Tables(0).Rows(i)("DataDocumento") Is DBNull.Value Then
                strDataDoc = Nothing
            Else
                strDataDoc = dsTestata.Tables(0).Rows(i)("DataDocumento")
            End If

            ' NUMERO E DATA DOCUMENTO
            ' NUMERO DOCUMENTO
            strNumDoc = dsTestata.Tables(0).Rows(i)("Numerazione")

            ' DATI FISCALI DEL DOCUMENTO
            strTotImponibile = dsTestata.Tables(0).Rows(i)("TotaleImponibile")
            ' The document totals are passed as stored in the header row, without the decimal
            ' formatting used for the VAT summary lines.
            strTotIVA = dsTestata.Tables(0).Rows(i)("TotaleIVA")
            strTotIvato = dsTestata.Tables(0).Rows(i)("TotaleIvato")

            strCausaleTrasporto = Convert.ToString(dsTestata.Tables(0).Rows(i)("CausaleTrasporto"))
            strModTrasporto = Convert.ToString(dsTestata.Tables(0).Rows(i)("SpedizioneMezzo"))
            strVettoreTrasporto = Convert.ToString(dsTestata.Tables(0).Rows(i)("Vettore"))
            strPortoTrasporto = Convert.ToString(dsTestata.Tables(0).Rows(i)("Porto"))
            strAspettoTrasporto = Convert.ToString(dsTestata.Tables(0).Rows(i)("ColliAspetto"))
            strPesoLordoTrasp = Trim(Convert.ToString(dsTestata.Tables(0).Rows(i)("Peso")))
            strColliNumTrasp = Trim(Convert.ToString(dsTestata.Tables(0).Rows(i)("ColliNum")))

            ' Transport date and time are taken only when present. Otherwise the variables keep
            ' any value from an earlier header row.
            If dsTestata.Tables(0).Rows(i)("DataTrasporto") IsNot DBNull.Value Then
                strDataTrasporto = dsTestata.Tables(0).Rows(i)("DataTrasporto")
            End If

            If dsTestata.Tables(0).Rows(i)("OraTrasporto") IsNot DBNull.Value Then
                strOraTrasporto = dsTestata.Tables(0).Rows(i)("OraTrasporto")
            End If

            ' Trim from the VisualBasic runtime returns empty text for Nothing, so a missing
            ' document date reaches the report as "".
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_DataDoc", Trim(strDataDoc)))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_NumDocumento", Trim(strNumDoc)))
            'DATI FISCALI DA STAMPARE NEL PIE' DELLA FATTURA

            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("valTotImponibile", strTotImponibile))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("valTotIVA", strTotIVA))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("valTotIvato", strTotIvato))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_ModalitàPagamento", strModPagamento))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_DescrizioneSpesa", strDescrSpesa))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_AliqIvaSpesa", strAliqIvaSpesa))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Sconto", strSconto))
            ' The withholding rate is sent as the plain text form of the Single, e.g. 20 or 0.
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_PercRitAcconto", Convert.ToString(PercRitAcconto)))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_RitAcconto", strRitAcconto))
            ' The net amount may be Nothing when the column is null, as set above.
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_NettoAPagare", strNettoAPagare))
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_MsgRitAcconto", strMsgRitAcconto))

            'COLONNA NOTE GENERICHE
            'COLONNA NOTE
            If VariabiliGlobali.verDemoLimitIns = True Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPag = "AZIENDA DI PROVA - versione di valutazione"
            End If
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            'PIEDI PAGINA
            ReportParameterCollection.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_NotePieDiPagina", strNotePieDiPag))

        Next

        ' No return type is declared, so callers receive this List as an Object.
        Return ReportParameterCollection
    End Function

    ''' <summary>
    ''' Builds one line describing the carrier from the transport sheet of the document. If the
    ''' sheet has several rows, the last row wins. If it has none, the result is Nothing.
    ''' </summary>
    Public Function RecuperaDatiDelvettore(intIDDoc As Integer) As String
        Dim strDatiVettor As String

        Dim strRagSocVett As String
        Dim strIndirizzoVett As String
        Dim strComuneVett As String
        Dim strCAPVett As String
        Dim strPrVett As String
        Dim strTelVett As String
        Dim strPiva As String
        Dim ds As DataSet

        ' Every Recupera function below runs its own query for the same transport sheet. Calling
        ' several of them means one query per call.
        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strRagSocVett = ds.Tables(0).Rows(i)("RagSocVettore")
            strIndirizzoVett = ds.Tables(0).Rows(i)("IndirizzoVettore")
            strComuneVett = ds.Tables(0).Rows(i)("ComuneVettore")
            strCAPVett = ds.Tables(0).Rows(i)("CapVettore")
            ' A null or empty province becomes Nothing, which adds nothing when concatenated, so
            ' the line then ends with the postal code followed by a space. Otherwise the province
            ' is wrapped in parentheses.
            If ds.Tables(0).Rows(i)("PrVettore") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrVettore") = "" Then
                strPrVett = Nothing 'Nessuna provincia
            Else
                strPrVett = "(" & Trim(ds.Tables(0).Rows(i)("PrVettore")) & ")"
            End If
            ' The labels are added to the value, so an empty phone number still prints "N.Tel: ".
            strTelVett = "N.Tel: " & ds.Tables(0).Rows(i)("TelVettore")
            strPiva = "P.Iva: " & Trim(ds.Tables(0).Rows(i)("PivaVettore"))

            ' With name A, VAT number 1, phone 2, address B, town C, postal code 3 and province X,
            ' the result is "A - P.Iva: 1 - N.Tel: 2 -  - B - C 3 (X)". The vbNullString segment
            ' leaves an empty slot between two separators.
            strDatiVettor = If(strRagSocVett + " - " _
                            + strPiva + " - " _
                            + strTelVett + " - " _
                            + vbNullString + " - " _
                            + strIndirizzoVett + " - " _
                            + strComuneVett + " " _
                            + strCAPVett + " " _
                            + strPrVett, "")
        Next

        Return strDatiVettor
    End Function

    ''' <summary>
    ''' Builds the principal's line with the same layout and province rule as the carrier line,
    ''' reading the Committente columns of the transport sheet. The last row wins.
    ''' </summary>
    Public Function RecuperaDatiDelCommmittente(intIDDoc As Integer) As String
        Dim strDatiCommittente As String

        Dim strRagSocCommittente As String
        Dim strIndirizzoCommittente As String
        Dim strComuneCommittente As String
        Dim strCAPCommittente As String
        Dim strPrCommittente As String
        Dim strTelCommittente As String
        Dim strPiva As String
        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strRagSocCommittente = ds.Tables(0).Rows(i)("RagSocCommittente")
            strPiva = "P.Iva: " & Trim(ds.Tables(0).Rows(i)("PivaCommittente"))
            strTelCommittente = "N.Tel: " & ds.Tables(0).Rows(i)("TelCommittente")
            strIndirizzoCommittente = ds.Tables(0).Rows(i)("IndirizzoCommittente")
            strComuneCommittente = ds.Tables(0).Rows(i)("ComuneCommittente")
            strCAPCommittente = ds.Tables(0).Rows(i)("CapCommittente")

            ' An empty or null province is dropped, and any other province is trimmed and put in
            ' parentheses.
            If ds.Tables(0).Rows(i)("PrCommittente") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrCommittente") = "" Then
                strPrCommittente = Nothing 'Nessuna provincia
            Else
                strPrCommittente = "(" & Trim(ds.Tables(0).Rows(i)("PrCommittente")) & ")"
            End If

            ' The order is name, VAT number, phone, empty slot, address, then town, postal code
            ' and province. This matches the carrier line, so all party lines print in the same
            ' shape.
            strDatiCommittente = If(strRagSocCommittente + " - " _
                            + strPiva + " - " _
                            + strTelCommittente + " - " _
                            + vbNullString + " - " _
                            + strIndirizzoCommittente + " - " _
                            + strComuneCommittente + " " _
                            + strCAPCommittente + " " _
                            + strPrCommittente, "")
        Next

        Return strDatiCommittente
    End Function

    ''' <summary>
    ''' Builds the loader's line from the Caricatore columns with the same layout as the carrier and
    ''' principal lines. The last row wins, and an empty sheet yields Nothing.
    ''' </summary>
    Public Function RecuperaDatiDelCaricatore(intIDDoc As Integer) As String
        Dim strDatiCaricatore As String

        Dim strRagSocCaricatore As String
        Dim strIndirizzoCaricatore As String
        Dim strComuneCaricatore As String
        Dim strCAPCaricatore As String
        Dim strPrCaricatore As String
        Dim strTelCaricatore As String
        Dim strPiva As String
        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strRagSocCaricatore = ds.Tables(0).Rows(i)("RagSocCaricatore")
            strPiva = "P.Iva: " & Trim(ds.Tables(0).Rows(i)("PivaCaricatore"))
            strTelCaricatore = "N.Tel: " & ds.Tables(0).Rows(i)("TelCaricatore")
            strIndirizzoCaricatore = ds.Tables(0).Rows(i)("IndirizzoCaricatore")
            strComuneCaricatore = ds.Tables(0).Rows(i)("ComuneCaricatore")
            strCAPCaricatore = ds.Tables(0).Rows(i)("CapCaricatore")

            ' The province follows the same rule as the other parties: omitted when null or empty,
            ' otherwise trimmed and in parentheses.
            If ds.Tables(0).Rows(i)("PrCaricatore") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrCaricatore") = "" Then
                strPrCaricatore = Nothing 'Nessuna provincia
            Else
                strPrCaricatore = "(" & Trim(ds.Tables(0).Rows(i)("PrCaricatore")) & ")"
            End If

            strDatiCaricatore = If(strRagSocCaricatore + " - " _
                            + strPiva + " - " _
                            + strTelCaricatore + " - " _
                            + vbNullString + " - " _
                            + strIndirizzoCaricatore + " - " _
                            + strComuneCaricatore + " " _
                            + strCAPCaricatore + " " _
                            + strPrCaricatore, "")
        Next

        Return strDatiCaricatore
    End Function

    ''' <summary>
    ''' Builds the owner's line from the Proprietario columns in the same shape as the other party
    ''' lines. The last row wins.
    ''' </summary>
    Public Function RecuperaDatiDelProprietario(intIDDoc As Integer) As String
        Dim strDatiProprietario As String

        Dim strRagSocProprietario As String
        Dim strIndirizzoProprietario As String
        Dim strComuneProprietario As String
        Dim strCAPProprietario As String
        Dim strPrProprietario As String
        Dim strTelProprietario As String
        Dim strPiva As String
        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strRagSocProprietario = ds.Tables(0).Rows(i)("RagSocProprietario")
            strPiva = "P.Iva: " & Trim(ds.Tables(0).Rows(i)("PivaProprietario"))
            strTelProprietario = "N.Tel: " & ds.Tables(0).Rows(i)("TelProprietario")
            strIndirizzoProprietario = ds.Tables(0).Rows(i)("IndirizzoProprietario")
            strComuneProprietario = ds.Tables(0).Rows(i)("ComuneProprietario")
            strCAPProprietario = ds.Tables(0).Rows(i)("CapProprietario")

            ' The owner's province is handled like the other parties' provinces.
            If ds.Tables(0).Rows(i)("PrProprietario") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrProprietario") = "" Then
                strPrProprietario = Nothing 'Nessuna provincia
            Else
                strPrProprietario = "(" & Trim(ds.Tables(0).Rows(i)("PrProprietario")) & ")"
            End If

            strDatiProprietario = If(strRagSocProprietario + " - " _
                            + strPiva + " - " _
                            + strTelProprietario + " - " _
                            + vbNullString + " - " _
                            + strIndirizzoProprietario + " - " _
                            + strComuneProprietario + " " _
                            + strCAPProprietario + " " _
                            + strPrProprietario, "")
        Next

        Return strDatiProprietario
    End Function

    ''' <summary>
    ''' Builds the loading-place line, which has only address, town, postal code and province, with
    ''' no name, VAT or phone segments. For example, B, C, 3 and X give "B - C 3 (X)".
    ''' </summary>
    Public Function RecuperaDatiLuogoDiCarico(intIDDoc As Integer) As String
        Dim strDatiLuogoDiCarico As String

        Dim strIndirizzoLuogoCarico As String
        Dim strComuneLuogoCarico As String
        Dim strCAPLuogoCarico As String
        Dim strprLuogoCarico As String
        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strIndirizzoLuogoCarico = ds.Tables(0).Rows(i)("IndirizzoLuogocarico")
            strComuneLuogoCarico = ds.Tables(0).Rows(i)("ComuneLuogoCarico")
            strCAPLuogoCarico = ds.Tables(0).Rows(i)("CapLuogoCarico")

            ' The province test uses the PrLuogocarico column spelled exactly as it is here.
            ' Column names must match the transport-sheet dataset.
            If ds.Tables(0).Rows(i)("PrLuogocarico") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrLuogocarico") = "" Then
                strprLuogoCarico = Nothing 'Nessuna provincia
            Else
                strprLuogoCarico = "(" & Trim(ds.Tables(0).Rows(i)("PrLuogocarico")) & ")"
            End If

            strDatiLuogoDiCarico = If(strIndirizzoLuogoCarico + " - " _
                            + strComuneLuogoCarico + " " _
                            + strCAPLuogoCarico + " " _
                            + strprLuogoCarico, "")
        Next

        Return strDatiLuogoDiCarico
    End Function

    ''' <summary>
    ''' Builds the unloading-place line with the same shape as the loading place, using the
    ''' LuogoScarico columns.
    ''' </summary>
    Public Function RecuperaDatiLuogoDiScarico(intIDDoc As Integer) As String
        Dim strDatiLuogoDiScarico As String

        Dim strIndirizzoLuogoScarico As String
        Dim strComuneLuogoScarico As String
        Dim strCAPLuogoScarico As String
        Dim strprLuogoScarico As String
        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            strIndirizzoLuogoScarico = ds.Tables(0).Rows(i)("IndirizzoLuogoScarico")
            strComuneLuogoScarico = ds.Tables(0).Rows(i)("ComuneLuogoScarico")
            strCAPLuogoScarico = ds.Tables(0).Rows(i)("CapLuogoScarico")

            ' A missing province leaves a trailing space after the postal code, as in the other
            ' lines.
            If ds.Tables(0).Rows(i)("PrLuogoScarico") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("PrLuogoScarico") = "" Then
                strprLuogoScarico = Nothing 'Nessuna provincia
            Else
                strprLuogoScarico = "(" & Trim(ds.Tables(0).Rows(i)("PrLuogoScarico")) & ")"
            End If

            strDatiLuogoDiScarico = If(strIndirizzoLuogoScarico + " - " _
                            + strComuneLuogoScarico + " " _
                            + strCAPLuogoScarico + " " _
                            + strprLuogoScarico, "")

        Next

        Return strDatiLuogoDiScarico
    End Function


    ''' <summary>
    ''' Returns the trimmed name of whoever filled in the transport sheet. The last row wins, and an
    ''' empty sheet yields Nothing.
    ''' </summary>
    Public Function RecuperaDatiCompilatore(intIDDoc As Integer) As String
        Dim NominativoCompilatore As String

        Dim ds As DataSet

        ds = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            NominativoCompilatore = Trim(ds.Tables(0).Rows(i)("NominativoCompilatore"))
        Next

        Return NominativoCompilatore
    End Function

End Module
