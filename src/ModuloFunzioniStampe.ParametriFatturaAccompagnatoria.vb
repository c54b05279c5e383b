Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Drawing


Partial Module ModuloFunzioniStampe

#Region "Funzioni private"

#End Region


#Region "Funzioni ReportDocFacc"

    ''' <summary>
    ''' Returns a List(Of ReportParameter) typed as Object. strTipoFattura selects the instalment
    ''' layout and whether transport parameters are added, and bitStampaPrzIvati is passed on as its
    ''' Boolean text.
    ''' </summary>
    Public Function Parametri_StampaFACC_SkTrasporto(ByVal intIDDocFattura As Integer, ByVal strTipoFattura As String, ByVal bitStampaPrzIvati As Boolean, ByVal intDataProdLottoUgualeDataDoc As Integer) As Object
        'intDataProdLottoUgualeDataDoc serve per dire se deve stampare la colonna data produzione lotto (nknt nel magazzino) uguale alla data del documento (kcg nel magazzino) di vendita nella stampa dei documenti

        Dim strPathFileLogoAzienda As String
        Dim strDatiAzienda As String
        Dim strDestinatario As String
        Dim strDestinazione As String
        Dim strDenominazione As String
        Dim strNoteGeneriche As String
        Dim strTotImponibileDoc As String
        Dim strDataDoc As String
        Dim strNumDocumento As String
        Dim strIVADoc As String
        Dim strTotaleIvato As String
        Dim strTotImpostaDoc As String
        Dim strModalitàPagamento As String
        Dim strDescrizioneSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIVASpesa As String
        Dim strImpostaSpesa As Decimal
        Dim strCausaleTrasporto As String
        Dim strSpedizioneMezzo As String
        Dim strVettore As String
        Dim strPorto As String
        Dim strColliAspetto As String
        Dim strPeso As String
        Dim strColliNum As String
        Dim strDataTrasporto As String
        Dim strOraTrasporto As String
        Dim strSconto As String
        Dim dsAziendaAttiva As DataSet
        Dim strNotePieDiPagina As String
        Dim strNettoAPagare As String
        Dim dsSommaAliquoteIVA As DataSet
        Dim strIVAAlModello As String
        Dim intIDDestinazione As Integer

        'x cumulare e riportare i valori per ogni iva (potrebbero esserci + codici iva per ogni documento da stampare)
        Dim strSOMMATotImponibile As Decimal
        Dim strSOMMATotImposta As Decimal
        Dim strSOMMAAliquotaIVA As Decimal
        Dim strSOMMATotIvatoPerIva As Decimal

        Dim strTOTIVAperIva As String

        Dim strDescrizioneIVA As String
        Dim ritAccDoc As Single
        Dim dsTabPagamenti As DataSet
        Dim strScadenze As String
        Dim strScadenze2 As String
        Dim strScadenze3 As String
        Dim iCont As Integer

        Dim t2 As Single
        Dim ImportoRata As Single
        Dim ImpText As String

        Dim scadenza As String
        Dim dsDettagliDocumento As DataSet
        Dim t As Single
        Dim strMsgRitAcconto As String
        Dim percRitAcconto As Single
        Dim RitAcconto As String
        Dim strRitAccimp As String

        ' Each row of this dataset is treated as one VAT rate of the document. The loop appends
        ' one line per rate to four parallel text blocks, so line n of every block belongs to the
        ' same rate.
        dsSommaAliquoteIVA = SQL_DSSommaAliquotaIVA(intIDDocFattura)

        For i = 0 To dsSommaAliquoteIVA.Tables(0).Rows.Count - 1
            strSOMMATotImponibile = dsSommaAliquoteIVA.Tables(0).Rows(i).Item("TotaleImponibile")
            ' The running text is passed to String.Format as a string, which the N pattern does
            ' not change, so this only concatenates. With two rates, taxable amounts 1000 and 500,
            ' and 2 total decimals, the result is "1,000.00" CrLf "500.00" CrLf, with
            ' culture-dependent separators.
            strTotImponibileDoc = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strTotImponibileDoc) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSOMMATotImponibile) & vbCrLf

            strSOMMATotImposta = dsSommaAliquoteIVA.Tables(0).Rows(i).Item("TotaleImposta")
            strTotImpostaDoc = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strTotImpostaDoc) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSOMMATotImposta) & vbCrLf

            strSOMMAAliquotaIVA = dsSommaAliquoteIVA.Tables(0).Rows(i).Item("AliquotaIVA")
            ' Rates use the N pattern without a precision, so they get the current culture's
            ' default number of decimals instead of SQL_intNumDecTotDoc.
            strIVADoc = String.Format("{0:N}", strIVADoc) & String.Format("{0:N}", strSOMMAAliquotaIVA) & vbCrLf

            strSOMMATotIvatoPerIva = dsSommaAliquoteIVA.Tables(0).Rows(i).Item("TotIvatoPerIva")
            strTOTIVAperIva = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strTOTIVAperIva) & String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", strSOMMATotIvatoPerIva) & vbCrLf

            ' The description is looked up from the row's IDCodiceIva and is stacked in the same
            ' line order as the amounts above.
            strDescrizioneIVA = SQL_RicavaDescrIva(dsSommaAliquoteIVA.Tables(0).Rows(i).Item("IDCodiceIva"))

            strIVAAlModello = strIVAAlModello & strDescrizioneIVA & vbCrLf


        Next i

        'somme da passare quando sono vuote per evitare errori nell'aggancio nel report
        If strTotImponibileDoc = Nothing Then
            ' These fallbacks run when the VAT dataset has no rows and the blocks are still
            ' Nothing, so the report always receives a non-empty value for each sum parameter.
            strTotImponibileDoc = String.Format("{0:N3}", "0")
        End If

        If strTotImpostaDoc = Nothing Then
            strTotImpostaDoc = String.Format("{0:N3}", "0")
        End If

        If strIVADoc = Nothing Then
            strIVADoc = String.Format("{0:N}", "0")
        End If

        If strTOTIVAperIva = Nothing Then
            strTOTIVAperIva = String.Format("{0:N3}", "0")
        End If

        'SCADENZE
        dsTabPagamenti = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocFattura & "'", "DataScadenzaRata")

        ' Instalment counter starting at 1. It drives both the "Scad. n" label and the split
        ' between the first and second column.
        iCont = 1

        ' Rows come from the payments table filtered on this document ID. For a FACC, the first
        ' three instalments go to strScadenze and the rest to strScadenze2, each prefixed with
        ' "-". Other types put four in the first column with a numbered label. For example, with
        ' five instalments on a non-FACC invoice, "Scad. 1" to "Scad. 4" fill the first column and
        ' "Scad. 5" starts the second.
        For i = 0 To dsTabPagamenti.Tables(0).Rows.Count - 1
            scadenza = dsTabPagamenti.Tables(0).Rows(i).Item("DataScadenzaRata")
            ImportoRata = dsTabPagamenti.Tables(0).Rows(i).Item("ImportoRata")

            If strTipoFattura = "FACC" Then 'la numerazione scadenze non deve partire da 1 e continuare, ma deve sempre indicare "scad. 1"

                If iCont <= 3 Then 'dovrebbe servire per la stampa delle fatture 2 colonne in cui ci stanno solo 4 righe , riducendo le 2^ colonne.

                    strScadenze = strScadenze & "-" & scadenza & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf

                Else

                    strScadenze2 = strScadenze2 & "-" & scadenza & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf

                End If

            Else

                If iCont <= 4 Then 'dovrebbe servire per la stampa delle fatture 2 colonne in cui ci stanno solo 4 righe , riducendo le 2^ colonne.

                    strScadenze = strScadenze & "Scad. " & iCont & ": " & scadenza & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf

                Else

                    strScadenze2 = strScadenze2 & "Scad. " & iCont & ": " & scadenza & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf

                End If

            End If

            iCont = iCont + 1

        Next i

        ' Only the FACC layout gets a heading line, placed in front of the first column after the
        ' loop so that it is not counted as an instalment.
        If strTipoFattura = "FACC" Then
            strScadenze = "Scadenze : " & vbCrLf & strScadenze

        End If


        'ISOLA IL TOTALE IMPONIBILE CON R.A.
        dsDettagliDocumento = DSTabDocumenti_Dettaglio(intIDDocFattura, False) 'passi l'argomento intero intIDDocFattura ad una funzione che accetta un argomento stringa. funziona lo stesso
        ' Sums the taxable amount of every detail line flagged CalcRitAcconto into ritAccDoc,
        ' which is the withholding base shown later. For lines of 200 (flagged), 300 (not flagged)
        ' and 100 (flagged), ritAccDoc becomes 300.
        For i = 0 To dsDettagliDocumento.Tables(0).Rows.Count - 1
            t = dsDettagliDocumento.Tables(0).Rows(i).Item("TotaleImponibile")


            ' A null flag is replaced with False in the in-memory row, so the comparison below
            ' works on a Boolean instead of DBNull.
            If dsDettagliDocumento.Tables(0).Rows(i).Item("CalcRitAcconto") Is System.DBNull.Value Then
                dsDettagliDocumento.Tables(0).Rows(i).Item("CalcRitAcconto") = False
            End If

            If dsDettagliDocumento.Tables(0).Rows(i).Item("CalcRitAcconto") = True Then
                ritAccDoc = ritAccDoc + t
            End If
        Next i

        '02/10/07 passava i dati nn aggiornati parchè nn ricaricavano da DB ma usavano un dataset statico in cache. ora dovrebbe andar bene.

        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocFattura) 'prende dati azienda dal documento
        ' Recipient and destination text are both resolved from the document ID, not from the
        ' header row read later.
        strDestinatario = RecuperaDestinatario(intIDDocFattura)
        strDestinazione = RecuperaDestinazione(intIDDocFattura)

        dsAziendaAttiva = DSAziendaCorrente()

        ' If the current-company dataset has more than one row, the last row's name and logo path
        ' win.
        For i = 0 To dsAziendaAttiva.Tables(0).Rows.Count - 1

            strDenominazione = Trim(dsAziendaAttiva.Tables(0).Rows(i).Item("Denominazione"))

            ' "Locale" takes the logo path from RecuperPathLogo, and "NoCopia" takes the trimmed
            ' PathFileLogo column of the company row. Any other setting leaves the path Nothing.
            If _tipologiaPathLogo() = "Locale" Then
                strPathFileLogoAzienda = RecuperPathLogo()
            ElseIf _tipologiaPathLogo() = "NoCopia" Then
                If Convert.ToString(dsAziendaAttiva.Tables(0).Rows(i).Item("PathFileLogo")).Trim() Is Nothing Then
                    strPathFileLogoAzienda = ""
                Else
                    strPathFileLogoAzienda = Convert.ToString(dsAziendaAttiva.Tables(0).Rows(i).Item("PathFileLogo")).Trim()

                End If
            End If

        Next i

        ' Demo mode hides the real company name and data. The document loop reloads
        ' strNoteGeneriche from the header row, so the same override is applied again there.
        If verDemoLimitIns = True Then
            strDenominazione = "Software Demo"


            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione"
            strDatiAzienda = ("INDIRIZZO - CITTA' -  CAP - versione di valutazione")
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"


        End If

        ' Blank instalment blocks are turned into empty strings before the setting below may clear
        ' the first two columns back to Nothing.
        If strScadenze = Nothing Then strScadenze = ""
        If strScadenze3 = Nothing Then strScadenze3 = ""

        ' When instalments must not be printed, both columns become Nothing, whatever the loop
        ' built.
        If _StampaRatePagamentiInFattura() = False Then
            strScadenze = Nothing
            strScadenze2 = Nothing
        End If

        Dim ReportParameters1 As New List(Of ReportParameter)()

        ' The document title always comes from the "FACC" heading setting, whatever strTipoFattura
        ' is.
        Dim strNomeDocumento As String = Trim(_IntestStampaFattura("FACC"))
        ReportParameters1.Add(New ReportParameter("par_NomeDocumento", strNomeDocumento))

        Dim strModelloReport As String = Trim(_ModelloReport())
        ReportParameters1.Add(New ReportParameter("par_ModelloStampa", strModelloReport))

        ' The report receives the integer flag as text, for example "1" or "0".
        ReportParameters1.Add(New ReportParameter("par_DataProdUgualedataDoc", Convert.ToString(intDataProdLottoUgualeDataDoc)))
        ReportParameters1.Add(New ReportParameter("par_PathFileLogo", strPathFileLogoAzienda))
        ReportParameters1.Add(New ReportParameter("int_NumDecPrz", SQL_intNumDecPrz()))
        ReportParameters1.Add(New ReportParameter("int_NumDecTotDoc", SQL_intNumDecTotDoc()))

        ReportParameters1.Add(New ReportParameter("par_Denominazione", Trim(strDenominazione)))
        ReportParameters1.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        ReportParameters1.Add(New ReportParameter("par_Destinatario", Trim(strDestinatario)))
        ReportParameters1.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))

        ' These are added before the header loop overwrites strTotImponibileDoc and strIVADoc with
        ' document totals. The Somma parameters therefore keep the per-rate blocks, while
        ' valTotImponibile and valTotIVA get the totals.
        ReportParameters1.Add(New ReportParameter("par_SommaImponibile", strTotImponibileDoc))
        ReportParameters1.Add(New ReportParameter("par_SommaTotIvatoPerIva", strTOTIVAperIva))
        ReportParameters1.Add(New ReportParameter("par_SommaImposta", strTotImpostaDoc))
        ReportParameters1.Add(New ReportParameter("par_iva", strIVADoc))
        ReportParameters1.Add(New ReportParameter("par_DescrizioneIVA", strIVAAlModello))
        ReportParameters1.Add(New ReportParameter("par_Scadenze", strScadenze))
        ReportParameters1.Add(New ReportParameter("par_Scadenze2", strScadenze2))
        ReportParameters1.Add(New ReportParameter("par_PrzIvati", CStr(bitStampaPrzIvati)))


        'CICLO SU TAB DOCUMENTI
        Dim dsTabDocumento As DataSet = DSTabDocumenti(intIDDocFattura)

        ' Each header row appends its own complete set of same-named parameters to the list.
        For i = 0 To dsTabDocumento.Tables(0).Rows.Count - 1

            If dsTabDocumento.Tables(0).Rows(i).Item("ModalitàPagamento") Is System.DBNull.Value Then
                strModalitàPagamento = ""
            Else
                strModalitàPagamento = Trim(dsTabDocumento.Tables(0).Rows(i).Item("ModalitàPagamento"))
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("DescrizioneSpesa") Is System.DBNull.Value Then
                strDescrizioneSpesa = ""
            Else
                strDescrizioneSpesa = Trim(dsTabDocumento.Tables(0).Rows(i).Item("DescrizioneSpesa"))
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("PrezzoSpesa") Is System.DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(dsTabDocumento.Tables(0).Rows(i).Item("PrezzoSpesa"))
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("AliqIVASpesa") Is System.DBNull.Value Then
                strAliqIVASpesa = ""
            Else
                strAliqIVASpesa = Trim(dsTabDocumento.Tables(0).Rows(i).Item("AliqIVASpesa"))
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("IDDestinazione") IsNot System.DBNull.Value Then

                intIDDestinazione = CInt(dsTabDocumento.Tables(0).Rows(i).Item("IDDestinazione"))

            End If


            ' A null discount prints as "0" without a percent sign, and a value prints followed by
            ' "%".
            If dsTabDocumento.Tables(0).Rows(i).Item("Sconto") Is System.DBNull.Value Then
                strSconto = "0"
            Else
                strSconto = dsTabDocumento.Tables(0).Rows(i).Item("Sconto") & "%"
            End If

            ' t2 is the percentage of the taxable amount subject to withholding, 100 when not set.
            If dsTabDocumento.Tables(0).Rows(i).Item("percSuImponRitAcc") Is System.DBNull.Value Then
                t2 = 100
            Else
                t2 = dsTabDocumento.Tables(0).Rows(i).Item("percSuImponRitAcc")
            End If

            'percentuale ritenuta
            If dsTabDocumento.Tables(0).Rows(i).Item("percRitAcconto") Is System.DBNull.Value Then
                percRitAcconto = 0
            Else
                percRitAcconto = dsTabDocumento.Tables(0).Rows(i).Item("percRitAcconto")
            End If


            ' With percRitAcconto 20, t2 50 and ritAccDoc 300, the message reads "Rit.Acconto
            ' (20%)", a line break, then "sul 50 % di 300.00". With no rate, only the bare label
            ' is used.
            If percRitAcconto = 0 Then
                strMsgRitAcconto = "Rit.Acconto "
            Else

                ImpText = String.Format("{0:N}", ritAccDoc)

                strMsgRitAcconto = "Rit.Acconto (" & percRitAcconto & "%)" & vbCrLf & "sul " & t2 & " % di " & ImpText

            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("RitAcconto") Is System.DBNull.Value Then
                RitAcconto = ""
            Else
                RitAcconto = dsTabDocumento.Tables(0).Rows(i).Item("RitAcconto")
            End If


            ' Null notes, net amount and date become Nothing, not empty text, unlike the expense
            ' fields above.
            If dsTabDocumento.Tables(0).Rows(i).Item("NettoAPagare") Is System.DBNull.Value Then
                strNettoAPagare = Nothing
            Else
                strNettoAPagare = dsTabDocumento.Tables(0).Rows(i).Item("NettoAPagare")
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("NoteGeneriche") Is System.DBNull.Value Then
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = dsTabDocumento.Tables(0).Rows(i).Item("NoteGeneriche")
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("NotePieDiPagina") Is System.DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = dsTabDocumento.Tables(0).Rows(i).Item("NotePieDiPagina")
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("DataDocumento") Is System.DBNull.Value Then
                strDataDoc = Nothing
            Else
                strDataDoc = dsTabDocumento.Tables(0).Rows(i).Item("DataDocumento")
            End If

            ' The number and totals are read without a DBNull check; the transport columns go
            ' through Convert.ToString, which turns DBNull into "".
            strNumDocumento = dsTabDocumento.Tables(0).Rows(i).Item("Numerazione")
            strTotImponibileDoc = dsTabDocumento.Tables(0).Rows(i).Item("TotaleImponibile")
            strIVADoc = dsTabDocumento.Tables(0).Rows(i).Item("TotaleIVA")
            strTotaleIvato = dsTabDocumento.Tables(0).Rows(i).Item("TotaleIvato")

            strCausaleTrasporto = Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("CausaleTrasporto"))
            strSpedizioneMezzo = Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("SpedizioneMezzo"))
            strVettore = Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("Vettore"))
            strPorto = Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("Porto"))
            strColliAspetto = Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("ColliAspetto"))
            strPeso = Trim(Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("Peso")))
            strColliNum = Trim(Convert.ToString(dsTabDocumento.Tables(0).Rows(i).Item("ColliNum")))

            If dsTabDocumento.Tables(0).Rows(i).Item("DataTrasporto") Is System.DBNull.Value Then
                strDataTrasporto = ""
            Else
                strDataTrasporto = dsTabDocumento.Tables(0).Rows(i).Item("DataTrasporto")
            End If

            If dsTabDocumento.Tables(0).Rows(i).Item("OraTrasporto") Is System.DBNull.Value Then
                strOraTrasporto = ""
            Else
                strOraTrasporto = dsTabDocumento.Tables(0).Rows(i).Item("OraTrasporto")
            End If


            ' The advance is formatted with the price decimal setting and prefixed by the currency
            ' from _TipoValuta. For example, 150 with 2 price decimals becomes the currency text,
            ' a space and "150.00".
            If dsTabDocumento.Tables(0).Rows(i).Item("Acconto") Is System.DBNull.Value Then
                strRitAccimp = Nothing
            Else
                strRitAccimp = String.Format("{0:N" & SQL_intNumDecPrz() & "}", dsTabDocumento.Tables(0).Rows(i).Item("Acconto"))
                strRitAccimp = _TipoValuta() & " " & strRitAccimp
            End If

            'prova dei conti
            Dim dPrz As Decimal
            ' The expense VAT is price times rate over 100, with both parsed from their trimmed
            ' text in the current culture. A price of 50 at 22 gives 11.
            If strPrezzoSpesa = "" Then dPrz = 0 Else dPrz = Convert.ToDecimal(strPrezzoSpesa)
            Dim div As Decimal
            If strAliqIVASpesa = "" Then div = 0 Else div = Convert.ToDecimal(strAliqIVASpesa)
            strImpostaSpesa = dPrz * div / 100

            ' The Decimal tax is passed where the report parameter expects text, so it is
            ' converted with the current culture and not rounded to any decimal setting.
            ReportParameters1.Add(New ReportParameter("par_ImpostaSpesa", strImpostaSpesa))
            ReportParameters1.Add(New ReportParameter("par_Acconto", strRitAccimp))
            ReportParameters1.Add(New ReportParameter("valTotImponibile", strTotImponibileDoc))

            ReportParameters1.Add(New ReportParameter("valTotIVA", strIVADoc))
            ReportParameters1.Add(New ReportParameter("valTotIvato", strTotaleIvato))

            ReportParameters1.Add(New ReportParameter("par_DataDoc", Trim(strDataDoc)))
            ReportParameters1.Add(New ReportParameter("par_NumDocumento", Trim(strNumDocumento)))
            ReportParameters1.Add(New ReportParameter("par_ModalitàPagamento", strModalitàPagamento))
            ReportParameters1.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            ReportParameters1.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            ReportParameters1.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))
            ReportParameters1.Add(New ReportParameter("par_PercRitAcconto", Convert.ToString(percRitAcconto)))
            ReportParameters1.Add(New ReportParameter("par_RitAcconto", RitAcconto))
            ReportParameters1.Add(New ReportParameter("par_NettoAPagare", strNettoAPagare))
            ReportParameters1.Add(New ReportParameter("par_MsgRitAcconto", strMsgRitAcconto))
            ReportParameters1.Add(New ReportParameter("par_Sconto", strSconto))


            ' Repeats the demo override because strNoteGeneriche has just been reloaded from the
            ' header row.
            If verDemoLimitIns = True Then
                strDatiAzienda = "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            End If

            ReportParameters1.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            ReportParameters1.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))

            ' Only FACC documents get the carrier, packages, weight and transport date and time
            ' fields, plus the party and loading data. Other types leave these parameters out of
            ' the list.
            If strTipoFattura = "FACC" Then
                ReportParameters1.Add(New ReportParameter("par_CausaleTrasporto", strCausaleTrasporto))
                ReportParameters1.Add(New ReportParameter("par_SpedizioneMezzo", strSpedizioneMezzo))
                ReportParameters1.Add(New ReportParameter("par_Vettore", strVettore))
                ReportParameters1.Add(New ReportParameter("par_Porto", strPorto))
                ReportParameters1.Add(New ReportParameter("par_ColliAspetto", strColliAspetto))
                ReportParameters1.Add(New ReportParameter("par_Peso", strPeso))
                ReportParameters1.Add(New ReportParameter("par_ColliNum", strColliNum))
                ReportParameters1.Add(New ReportParameter("par_DataTrasporto", strDataTrasporto))
                ReportParameters1.Add(New ReportParameter("par_OraTrasporto", strOraTrasporto))

                ' Each party and place text is fetched separately by document ID through the
                ' Recupera helpers.
                Dim strDatiDelVettore As String = RecuperaDatiDelvettore(intIDDocFattura)
                Dim strDatiDelCommittente As String = RecuperaDatiDelCommmittente(intIDDocFattura)
                Dim strDatiDelCaricatore As String = RecuperaDatiDelCaricatore(intIDDocFattura)
                Dim strDatiDelProprietario As String = RecuperaDatiDelProprietario(intIDDocFattura)

                Dim strDatiLuogoDiCarico As String = RecuperaDatiLuogoDiCarico(intIDDocFattura)
                Dim strDatiLuogodiScarico As String = RecuperaDatiLuogoDiScarico(intIDDocFattura)
                Dim strDatiDelCompilatore As String = RecuperaDatiCompilatore(intIDDocFattura)

                ReportParameters1.Add(New ReportParameter("par_DatiDelVettore", strDatiDelVettore))
                ReportParameters1.Add(New ReportParameter("par_DatiDelCommittente", strDatiDelCommittente))
                ReportParameters1.Add(New ReportParameter("par_DatiDelCaricatore", strDatiDelCaricatore))
                ReportParameters1.Add(New ReportParameter("par_DatiDelProprietario", strDatiDelProprietario))
                ReportParameters1.Add(New ReportParameter("par_DatiDelCompilatore", strDatiDelCompilatore))
                ReportParameters1.Add(New ReportParameter("par_LuogoDiCarico", strDatiLuogoDiCarico))
                ReportParameters1.Add(New ReportParameter("Par_LuogoDiScarico", strDatiLuogodiScarico))

            End If


        Next i

        ' The caller receives the list through an Object return type and must treat it as a
        ' List(Of ReportParameter).
        Return ReportParameters1

    End Function

#End Region

End Module
