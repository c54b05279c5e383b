Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Reporting.WinForms

Partial Module ModuloFunzioniStampe

#Region "DocumentiCliente"

    ''' <summary>
    ''' Has no As clause, so it returns Object: the caller receives the List(Of ReportParameter)
    ''' built below and passes it to the report. The three Boolean flags are forwarded as received,
    ''' and strMOdelloReport only decides whether the footer logo and IBAN parameters are added.
    ''' </summary>
    Public Function Parametri_StampaOrdineCliente(ByVal intIDDocOrdine As Integer, ByVal bitStampaPrzIvati As Boolean, ByVal bitNascondiIntestazStampa As Boolean, ByVal bitNascondiTotIvati As Boolean, strMOdelloReport As String)

        'FUNZIONE SPECULARE A  "Parametri_StampaOrdineCliente_Commessa" E MODIFICATE ENTRAMBE IN PARALLELO

        Dim myDSApertura As DataSet
        Dim myDSAzienda As DataSet
        Dim myDSDestinatario As DataSet
        Dim myDSDestinazione As DataSet
        Dim myDSDettaglioDoc As DataSet

        Dim strIntestDocumento As String
        Dim strTipoDocumento As String
        Dim strNomeDocUltimo As String
        Dim strNumDocumento As String
        Dim strDataDoc As String
        Dim strTotImponibile As String
        Dim strTotIVA As String
        Dim strTotIvato As String
        Dim strModalitàPagamento As String
        Dim strDescrizioneSpesa As String
        Dim strPrezzoSpesa As String
        Dim strAliqIVASpesa As String
        Dim datTrasporto As String
        Dim oraTrasporto As String
        Dim sngScontoRiga As Single
        Dim strRifOrdine As String
        Dim strDatiAzienda As String
        Dim strPathFileLogo As String
        Dim strDenominazione As String
        Dim strRitAcconto As String
        Dim strMsgRitAcconto As String
        Dim strNoteGeneriche As String
        Dim strNotePieDiPagina As String
        Dim strNettoAPagare As String
        Dim strDestinatario As String
        Dim strDestinazione As String
        Dim strBarcode As String

        Dim strCausaleTrasporto As String
        Dim strSpedizioneMezzo As String
        Dim strVettore As String
        Dim strPorto As String
        Dim strColliAspetto As String
        Dim sngPesoTotale As String
        Dim intNumColli As String

        Dim sngPercScontoRitAcconto As Single
        Dim sngPercRitAcconto As Single

        Dim strListIVA3 As String
        Dim myDSSommaIVA As DataSet
        Dim sngRighe As Integer
        Dim strSommaImponibili As String
        Dim strSommaTotIvatoPerIva As String
        Dim strSommaImposte As String
        Dim strSommaIvati As String
        Dim strSommaTotIva As String

        Dim strDescrIVA As String
        Dim strivadas4 As String
        Dim aliqIva4 As Decimal
        Dim strivadas5 As String
        Dim aliqIva5 As Decimal
        Dim strDettagliIVA As String = Nothing
        Dim strTotNetto As String

        Dim imponibile_IVA_Bis As Decimal
        Dim imposta_IVA_Bis As Decimal
        Dim aliqIVA_Bis As Decimal
        Dim IVA_Bis As Decimal
        Dim ImportoRata As Single
        Dim strScadenza5 As String
        Dim DBRata As DataSet
        Dim Riga_Rata As Integer = 1
        Dim myStrScadRata As String
        Dim strScadenza4 As String

        Dim DSRighe As DataSet
        Dim ImponibTotRitAcc As Single
        Dim ImponibRitAccRiga As Single
        Dim StrImpRitAccRiga As String

        Dim strUmisura As String
        Dim strAllegatiSuRemote As String
        Dim strPathLogoPiePagina As String


        Dim AliqIva As Integer

        ' One row per VAT code on the document, carrying its taxable amount, tax, rate,
        ' VAT-inclusive total and code ID.
        myDSSommaIVA = ModSQL_AggDocumenti.SQL_DSSommaAliquotaIVA(intIDDocOrdine)

        ' Each string gets one line per rate, so the report can print them as side-by-side columns
        ' with line N of every column belonging to the same rate. Formatting the accumulated
        ' string with {0:N..} does not change it, because a string ignores numeric format
        ' specifiers, so the step only appends. For example, rates with taxable amounts 100 and 50
        ' at 2 decimals give "100.00", a line break, "50.00", then a final line break (separators
        ' depend on the culture).
        For intRiga = 0 To myDSSommaIVA.Tables(0).Rows.Count - 1
            imponibile_IVA_Bis = myDSSommaIVA.Tables(0).Rows.Item(intRiga).Item("TotaleImponibile")
            ' The number of decimals comes from the parameters table, so the format becomes, for
            ' example, {0:N2}. On the first pass the accumulator is Nothing, which String.Format
            ' renders as an empty string.
            strSommaImponibili = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strSommaImponibili) & String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", imponibile_IVA_Bis) & vbCrLf

            imposta_IVA_Bis = myDSSommaIVA.Tables(0).Rows.Item(intRiga).Item("TotaleImposta")
            strSommaImposte = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strSommaImposte) & String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", imposta_IVA_Bis) & vbCrLf

            aliqIva4 = myDSSommaIVA.Tables(0).Rows.Item(intRiga).Item("AliquotaIVA")
            ' {0:N} with no digit count uses the current culture's default number of decimals, not
            ' the document-total setting used for the amounts.
            strivadas4 = String.Format("{0:N}", strivadas4) & String.Format("{0:N}", aliqIva4) & vbCrLf


            IVA_Bis = myDSSommaIVA.Tables(0).Rows.Item(intRiga).Item("TotIvatoPerIva")
            strSommaTotIvatoPerIva = String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", strSommaTotIvatoPerIva) & String.Format("{0:N" & ModSQL_TabParametri.SQL_intNumDecTotDoc & "}", IVA_Bis) & vbCrLf

            ' The printable description is looked up separately for each IDCodiceIva. Lines appear
            ' in the same order as the rates above.
            strDescrIVA = Mod_TabCodiciIva.SQL_RicavaDescrIva(myDSSommaIVA.Tables(0).Rows.Item(intRiga).Item("IDCodiceIva"))
            strDettagliIVA = strDettagliIVA & strDescrIVA & vbCrLf
        Next



        ' When the document has no VAT rows the columns are still Nothing and get a single "0". A
        ' string argument ignores the N/N3 specifier, so the report receives the literal "0". The
        ' description column stays Nothing.
        If strivadas4 = Nothing Then
            strivadas4 = String.Format("{0:N}", "0")
        End If
        If strSommaImponibili = Nothing Then
            strSommaImponibili = String.Format("{0:N3}", "0")
        End If

        If strSommaImposte = Nothing Then
            strSommaImposte = String.Format("{0:N3}", "0")
        End If
        If strSommaTotIvatoPerIva = Nothing Then
            strSommaTotIvatoPerIva = String.Format("{0:N3}", "0")
        End If

        ' Instalments are filtered by document ID through a filter clause built by string
        ' concatenation and sorted by DataScadenzaRata, so the numbering follows the due dates.
        DBRata = ModSQL_TabPagamenti.SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDocOrdine & "'", "DataScadenzaRata")
        Riga_Rata = 1
        For intRiga = 0 To DBRata.Tables.Item(0).Rows.Count - 1
            myStrScadRata = DBRata.Tables(0).Rows(intRiga).Item("DataScadenzaRata")
            ImportoRata = DBRata.Tables(0).Rows(intRiga).Item("ImportoRata")
            ' The first four instalments go into one block and any further ones into a second
            ' block. With six instalments, "Scad. 1" to "Scad. 4" land in strScadenza4 and "Scad.
            ' 5" and "Scad. 6" in strScadenza5.
            If Riga_Rata <= 4 Then
                strScadenza4 = strScadenza4 & "Scad. " & Riga_Rata & ": " & myStrScadRata & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf
            Else
                strScadenza5 = strScadenza5 & "Scad. " & Riga_Rata & ": " & myStrScadRata & Space(6) & Format(ImportoRata, strFormattaz) & vbCrLf
            End If
            Riga_Rata = Riga_Rata + 1
        Next

        'calcolo IL TOTALE imponibile soggetto ritenuta acconto
        DSRighe = DSTabDocumenti_Dettaglio(intIDDocOrdine, False)
        ' The total is the sum of TotaleImponibile over the detail rows flagged CalcRitAcconto. A
        ' DBNull flag is first set to False in the in-memory table, so the comparison with True
        ' does not fail on DBNull. The sum is kept as Single.
        For nr = 0 To DSRighe.Tables(0).Rows.Count - 1
            ImponibRitAccRiga = CType(DSRighe.Tables(0).Rows(nr).Item("TotaleImponibile"), Single)
            If DSRighe.Tables(0).Rows(nr).Item("CalcRitAcconto") Is System.DBNull.Value Then DSRighe.Tables(0).Rows(nr).Item("CalcRitAcconto") = False
            If DSRighe.Tables(0).Rows(nr).Item("CalcRitAcconto") = True Then ImponibTotRitAcc = ImponibTotRitAcc + ImponibRitAccRiga
        Next

        '--------DEFINIREI INFO SULL'AZIENDA
        strDatiAzienda = RecuperaDatiAzienda(intIDAziendaCorrente, intIDDocOrdine)

        '--------DEFINIREI INFO DESTINATARIO
        strDestinatario = RecuperaDestinatario(intIDDocOrdine)
        strDestinazione = RecuperaDestinazione(intIDDocOrdine)

        myDSAzienda = ModSQL_TabAZIENDA.DSAziendaCorrente

        ' If several company rows come back, the last one sets the name and logo. "Locale" takes
        ' the path from RecuperPathLogo and "NoCopia" takes the stored PathFileLogo, where
        ' Convert.ToString turns DBNull into an empty string. Any other setting leaves the logo
        ' path Nothing.
        For intRiga2 = 0 To myDSAzienda.Tables(0).Rows.Count - 1
            strDenominazione = Trim(myDSAzienda.Tables(0).Rows(intRiga2).Item("Denominazione"))
            If _tipologiaPathLogo() = "Locale" Then
                strPathFileLogo = RecuperPathLogo()
            Else
                If _tipologiaPathLogo() = "NoCopia" Then
                    If Convert.ToString(myDSAzienda.Tables(0).Rows(intRiga2).Item("PathFileLogo")).Trim Is Nothing Then
                        strPathFileLogo = ""
                    Else
                        strPathFileLogo = Convert.ToString(myDSAzienda.Tables(0).Rows(intRiga2).Item("PathFileLogo")).Trim
                    End If
                End If
            End If
        Next

        ' Demo mode replaces the real company name and details after they are read. The notes set
        ' here are overwritten by the header loop and set again there.
        If verDemoLimitIns Then
            strDenominazione = "Software Demo"
            strDatiAzienda = "AZIENDA DI PROVA - versione di valutazione" & vbCrLf & "INDIRIZZO - CITTA' -  CAP - versione di valutazione"
            strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
            strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
        End If


        ' Empty instalment blocks become empty strings instead of Nothing.
        If strScadenza4 = Nothing Then strScadenza4 = ""
        If strScadenza5 = Nothing Then strScadenza5 = ""

        ' Parameters are appended in this order. The report matches them by name.
        Dim objListaParametriOrdineCli As New List(Of ReportParameter)

        'INOLTRO PARAMENTRI AL REPORT
        Dim myNoDoc As String = Trim(_IntestStampeOrdiniVendita())
        objListaParametriOrdineCli.Add(New ReportParameter("par_NomeDocumento", myNoDoc))

        Dim myModelloRe As String = Trim(_ModelloReport())
        objListaParametriOrdineCli.Add(New ReportParameter("par_ModelloStampa", myModelloRe))

        ' The hide flags are passed exactly as received under the par_Vis... names. The report
        ' decides how to read them.
        objListaParametriOrdineCli.Add(New ReportParameter("par_VisIntestazioneAzienda", bitNascondiIntestazStampa))

        objListaParametriOrdineCli.Add(New ReportParameter("par_VisTotaliIvato", bitNascondiTotIvati))

        objListaParametriOrdineCli.Add(New ReportParameter("par_PathFileLogo", strPathFileLogo))
        objListaParametriOrdineCli.Add(New ReportParameter("int_NumDecPrz", ModSQL_TabParametri.SQL_intNumDecPrz))
        objListaParametriOrdineCli.Add(New ReportParameter("int_NumDecTotDoc", ModSQL_TabParametri.SQL_intNumDecTotDoc))
        objListaParametriOrdineCli.Add(New ReportParameter("par_Denominazione", Trim(strDenominazione)))
        objListaParametriOrdineCli.Add(New ReportParameter("par_DatiAzienda", Trim(strDatiAzienda)))
        objListaParametriOrdineCli.Add(New ReportParameter("par_Destinatario", Trim(strDestinatario)))
        objListaParametriOrdineCli.Add(New ReportParameter("par_Destinazione", Trim(strDestinazione)))
        objListaParametriOrdineCli.Add(New ReportParameter("par_SommaImponibile", strSommaImponibili))
        objListaParametriOrdineCli.Add(New ReportParameter("par_SommaTotIvatoPerIva", strSommaTotIvatoPerIva))
        objListaParametriOrdineCli.Add(New ReportParameter("par_SommaImposta", strSommaImposte))
        objListaParametriOrdineCli.Add(New ReportParameter("par_iva", strivadas4))
        objListaParametriOrdineCli.Add(New ReportParameter("par_DescrizioneIVA", strDettagliIVA))

        objListaParametriOrdineCli.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))


        'leggo il rec della tabella tabTestateDoc
        Dim dsDatiRep_1 As DataSet 'la richiamo x integrare il nome del Destinatario D 'utente
        ' Header record of the document, holding payment, expense, withholding, notes, totals and
        ' transport fields.
        dsDatiRep_1 = DSTabDocumenti(intIDDocOrdine)


        '-----LEGGO DB RIGHE x VERIFICARNE QUANTE
        'STO sulla riga #1 del dataset "dsDatiRep_1" (CMq staremmo sempre sulla #1)

        For intRiga = 0 To dsDatiRep_1.Tables(0).Rows.Count - 1

            ' The footer logo and IBAN parameters exist only for Modello4 when the print setting
            ' allows it. VB's And evaluates _StampaOrdiniMod4 even when the layout differs.
            If strMOdelloReport = "Modello4" And _StampaOrdiniMod4() = True Then
                'NON CARICARE PER DEFAULT I FILE LOGO DEL PIE DI PAGINA
                strPathLogoPiePagina = Trim(_pathFileLogoPiePagina()) 'path del file e file di Log da stampare nel piede pagina dei documenti
                objListaParametriOrdineCli.Add(New ReportParameter("par_PathLogoPiePagina", strPathLogoPiePagina))


                objListaParametriOrdineCli.Add(New ReportParameter("par_IBAN", strIBAN_Azienda))

            End If

            ' The optional header fields below turn DBNull into "" so the report gets text and
            ' Trim never sees DBNull.
            If dsDatiRep_1.Tables(0).Rows(intRiga).Item("ModalitàPagamento") Is System.DBNull.Value Then
                strModalitàPagamento = ""
            Else
                strModalitàPagamento = Trim(dsDatiRep_1.Tables(0).Rows(intRiga).Item("ModalitàPagamento"))
            End If

            If dsDatiRep_1.Tables(0).Rows(intRiga).Item("DescrizioneSpesa") Is System.DBNull.Value Then
                strDescrizioneSpesa = ""
            Else
                strDescrizioneSpesa = Trim(dsDatiRep_1.Tables(0).Rows(intRiga).Item("DescrizioneSpesa"))
            End If

            If dsDatiRep_1.Tables(0).Rows(intRiga).Item("PrezzoSpesa") Is System.DBNull.Value Then
                strPrezzoSpesa = ""
            Else
                strPrezzoSpesa = Trim(dsDatiRep_1.Tables(0).Rows(intRiga).Item("PrezzoSpesa"))
            End If

            If dsDatiRep_1.Tables(0).Rows(intRiga).Item("AliqIVASpesa") Is System.DBNull.Value Then
                strAliqIVASpesa = ""
            Else
                strAliqIVASpesa = Trim(dsDatiRep_1.Tables(0).Rows(intRiga).Item("AliqIVASpesa"))
            End If

            ' Stays 0 when the header has no destination ID.
            Dim intIDDestinazione As Integer
            If dsDatiRep_1.Tables(0).Rows(intRiga).Item("IDDestinazione") Is System.DBNull.Value Then
            Else
                intIDDestinazione = CInt(dsDatiRep_1.Tables(0).Rows(intRiga).Item("IDDestinazione"))
            End If

            Dim strScontoRiga As String
            ' A missing discount prints as "0" with no percent sign. A stored 10 prints as "10%".
            If dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("Sconto") Is System.DBNull.Value Then
                strScontoRiga = "0"
            Else
                strScontoRiga = dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("Sconto") & "%"
            End If

            ' Defaults: with no percentage the withholding applies to 100% of the base, and with
            ' no rate the withholding is 0%.
            If dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("percSuImponRitAcc") Is System.DBNull.Value Then
                sngPercScontoRitAcconto = 100
            Else
                sngPercScontoRitAcconto = dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("percSuImponRitAcc")
            End If

            If dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("percRitAcconto") Is System.DBNull.Value Then
                sngPercRitAcconto = 0
            Else
                sngPercRitAcconto = dsDatiRep_1.Tables(0).Rows.Item(intRiga).Item("percRitAcconto")
            End If

            ' With a zero rate only the label prints. Otherwise the message uses the document-wide
            ' total from the detail loop, not a per-row base. With a rate of 20, a base share of
            ' 100 and a subject total of 1500, it reads "Rit.Acconto (20%)", a line break, then
            ' "sul 100 % di 1,500.00" in a culture that formats numbers that way.
            If sngPercRitAcconto = 0 Then
                strMsgRitAcconto = "Rit.Acconto "
            Else
                StrImpRitAccRiga = String.Format("{0:N}", ImponibTotRitAcc)
                strMsgRitAcconto = "Rit.Acconto (" & sngPercRitAcconto & "%)" & vbCrLf & "sul " & sngPercScontoRitAcconto & " % di " & StrImpRitAccRiga
            End If

            ' RitAcconto, NettoAPagare, the notes and the document date are optional. A missing
            ' withholding becomes "", and the others become Nothing.
            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("RitAcconto") Is System.DBNull.Value Then
                strRitAcconto = ""
            Else
                strRitAcconto = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("RitAcconto")
            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NettoAPagare") Is System.DBNull.Value Then
                strNettoAPagare = Nothing
            Else
                strNettoAPagare = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NettoAPagare")
            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NoteGeneriche") Is System.DBNull.Value Then
                strNoteGeneriche = Nothing
            Else
                strNoteGeneriche = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NoteGeneriche")
            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NotePieDiPagina") Is System.DBNull.Value Then
                strNotePieDiPagina = Nothing
            Else
                strNotePieDiPagina = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("NotePieDiPagina")

            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("DataDocumento") Is System.DBNull.Value Then
                strDataDoc = Nothing
            Else
                strDataDoc = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("DataDocumento")

            End If

            ' The number and totals are read with no DBNull check. Assigning a DBNull to a String
            ' raises an InvalidCastException, so they must be filled in the header record. The
            ' transport columns go through Convert.ToString, which turns DBNull into "".
            strNumDocumento = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("Numerazione")
            strTotImponibile = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("TotaleImponibile")
            strTotIVA = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("TotaleIVA")
            strTotIvato = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("TotaleIvato")
            strCausaleTrasporto = Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("CausaleTrasporto"))
            strSpedizioneMezzo = Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("SpedizioneMezzo"))
            strVettore = Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("Vettore"))
            strPorto = Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("Porto"))
            strColliAspetto = Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("ColliAspetto"))
            sngPesoTotale = Trim(Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("Peso")))
            intNumColli = Trim(Convert.ToString(dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("ColliNum")))

            ' A missing transport date or time leaves the variable at its previous value.
            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("DataTrasporto") Is System.DBNull.Value Then
            Else
                datTrasporto = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("DataTrasporto")
            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("OraTrasporto") Is System.DBNull.Value Then
            Else
                oraTrasporto = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("OraTrasporto")
            End If

            If dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("RifOrdine") Is System.DBNull.Value Then
                strRifOrdine = Nothing
            Else
                strRifOrdine = dsDatiRep_1.Tables.Item(0).Rows.Item(intRiga).Item("RifOrdine")
            End If
            ' An empty reference is turned into Nothing, so the report receives a null order
            ' reference instead of an empty string. The expression compares the length test with
            ' True.
            If VerificaLunghezzaNulla.Len2(strRifOrdine) = 0 = True Then strRifOrdine = Nothing

            ' From here the per-header values are added: reference, date, number, totals, payment,
            ' expense, discount, withholding and notes.
            objListaParametriOrdineCli.Add(New ReportParameter("par_RifOrdine", strRifOrdine))

            objListaParametriOrdineCli.Add(New ReportParameter("par_DataDoc", Trim(strDataDoc)))

            objListaParametriOrdineCli.Add(New ReportParameter("par_NumDocumento", Trim(strNumDocumento)))
            objListaParametriOrdineCli.Add(New ReportParameter("valTotImponibile", strTotImponibile))
            objListaParametriOrdineCli.Add(New ReportParameter("valTotIVA", strTotIVA))
            objListaParametriOrdineCli.Add(New ReportParameter("valTotIvato", strTotIvato))
            objListaParametriOrdineCli.Add(New ReportParameter("par_ModalitàPagamento", strModalitàPagamento))
            objListaParametriOrdineCli.Add(New ReportParameter("par_DescrizioneSpesa", strDescrizioneSpesa))
            objListaParametriOrdineCli.Add(New ReportParameter("par_PrezzoSpesa", strPrezzoSpesa))
            objListaParametriOrdineCli.Add(New ReportParameter("par_AliqIvaSpesa", strAliqIVASpesa))
            objListaParametriOrdineCli.Add(New ReportParameter("par_Sconto", strScontoRiga))

            ' The rate is sent as text through Convert.ToString, unlike the Single values used
            ' when building the message.
            objListaParametriOrdineCli.Add(New ReportParameter("par_PercRitAcconto", Convert.ToString(sngPercRitAcconto)))
            objListaParametriOrdineCli.Add(New ReportParameter("par_RitAcconto", strRitAcconto))
            objListaParametriOrdineCli.Add(New ReportParameter("par_NettoAPagare", strNettoAPagare))
            objListaParametriOrdineCli.Add(New ReportParameter("par_MsgRitAcconto", strMsgRitAcconto))

            ' The notes were just read from the header, which overwrote the demo text set earlier,
            ' so demo mode applies it again before the notes are added.
            If verDemoLimitIns Then
                strNoteGeneriche = "AZIENDA DI PROVA - versione di valutazione"
                strNotePieDiPagina = "AZIENDA DI PROVA - versione di valutazione"
            End If
            objListaParametriOrdineCli.Add(New ReportParameter("par_NoteGeneriche", strNoteGeneriche))
            objListaParametriOrdineCli.Add(New ReportParameter("par_NotePieDiPagina", strNotePieDiPagina))

        Next

        ' The caller receives the full list, including any names repeated for extra header rows.
        Return (objListaParametriOrdineCli)

    End Function

#End Region

End Module
