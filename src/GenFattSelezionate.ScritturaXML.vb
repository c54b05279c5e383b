Imports System.Xml
Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    Public Sub WriteXML()

        'Variabili di stringa
        Dim strDescrizioneLinea As String
        ' Holds the descriptions of the descriptive rows that follow the last real article row,
        ' joined with " - "; set in the optimized-file pre-scan and appended to that last row's
        ' description, then reset to Nothing once used.
        Dim strContaDescLotti As String
        ' Collects descriptive-row descriptions (type 99) while the main loop walks the rows in
        ' optimized mode; the next real row prepends them to its own description and clears the
        ' list.
        Dim arrListaDescrizioniLineeFattura As New ArrayList
        ' Filled only by the pre-scan with the descriptive rows that come after the last real
        ' article row; cleared once its joined text has been attached to a line.
        Dim arrListaDescrizioniLotti As New ArrayList

        'Variabili numeriche
        Dim intUltimaRiga As Integer

        'Dati decimali
        Dim valPercDsc4 As Decimal
        ' Sconto4 and Sconto5 are declared outside the row loop and are assigned only when five
        ' discounts are enabled; otherwise they stay 0, so CalcImponibileRiga and the SC list see
        ' them as no discount.
        Dim valPercDsc5 As Decimal


        ' Root object that the XmlSerializer writes at the end; the header and body built below
        ' are attached to it in that order.
        Dim APersona As New FatturaElettronica

        'costruisco i dati della sezione header della fatturaXML
        Dim Header As New FatturaElettronicaHeader

        ' Transmission block: transmitter identity, send number, format and where the recipient
        ' receives the file.
        Dim DTrasTrasm As New DatiTrasmissione
        Dim CParamiTrasm As New IdTrasmittente

        ' Called before any clFatt value is read; every seller, buyer, line, VAT and payment value
        ' taken from clFatt below depends on this call for intIDDocumento.
        Call clFatt.DatiFattura(intIDDocumento)

        'codifica nazione
        Dim codifNazione As String = Trim(clFatt.CodStato(clFatt.strNazione))

        ' The same trimmed value serves as the transmitter's IdCodice here and as the seller's
        ' CodiceFiscale further down.
        Dim strRichiestaCodFisc As String = Trim(clFatt.strCodIDFIscaleTrasmittente)
        'periodo 1.4.2020

        CParamiTrasm.IdPaese = Trim(clFatt.strCodiceNazCedente)
        ' The transmitter's country is taken from the seller's country code, not from the buyer's
        ' codifNazione.
        CParamiTrasm.IdCodice = Trim(strRichiestaCodFisc)

        ' Sharing one progressive number with the UPDATE at the end lets the file and the
        ' TabElencoFatturePA row be matched.
        DTrasTrasm.IdTrasmittente = CParamiTrasm
        DTrasTrasm.ProgressivoInvio = intIDnumProgressivo
        ' _FormatoTrasmissione also drives the buyer-data branching below and becomes the root
        ' versione attribute, so the three stay consistent.
        DTrasTrasm.FormatoTrasmissione = Trim(_FormatoTrasmissione)
        ' A buyer whose country code is not IT gets the fixed seven-character literal; an Italian
        ' buyer gets the office code stored for the customer.
        If codifNazione <> "IT" Then
            DTrasTrasm.CodiceDestinatario = "XXXXXXX"
        Else
            DTrasTrasm.CodiceDestinatario = Trim(clFatt.strCodUfficioPA)
        End If

        ' Phone and e-mail are set only when non-empty, so an empty contact never produces empty
        ' elements; the ContattiTrasmittente object is attached even when both are left unset.
        Dim contattotrasmittente As New ContattiTrasmittente
        If VerificaLunghezzaNulla.Len2(clFatt.strNumTelefonoTrasmittente) <> 0 Then
            contattotrasmittente.Telefono = Trim(clFatt.strNumTelefonoTrasmittente)
        End If
        If VerificaLunghezzaNulla.Len2(clFatt.strIndirizzoEmailTrasmittente) <> 0 Then
            contattotrasmittente.Email = Trim(clFatt.strIndirizzoEmailTrasmittente)
        End If
        DTrasTrasm.ContattiTrasmittente = contattotrasmittente

        'Periodo 7.8.20
        If Trim(clFatt.strCodUfficioPA) = "0000000" Then
            ' The PEC address is added only when the recipient code equals the literal 0000000 and
            ' an address exists; any other code leaves PECDestinatario unset.
            If VerificaLunghezzaNulla.Len2(clFatt.strPECDestinatario) <> 0 Then
                DTrasTrasm.PECDestinatario = Trim(clFatt.strPECDestinatario)
            End If

        End If

        ' Transmission data is finished here; the seller block follows.
        Header.DatiTrasmissione = DTrasTrasm

        Dim CedentePrest As New CedentePrestatore
        'creo l'oggetto xml che descrive CedentePRestatore
        'codifico i singoli oggetti via via che li aggiungo

        Dim datianagCP As New DatiAnagrafici

        ' Seller VAT identity: country code plus VAT number, both trimmed.
        Dim IDFiscCP As New IdFiscaleIVA

        IDFiscCP.IdPaese = Trim(clFatt.strCodiceNazCedente)
        IDFiscCP.IdCodice = Trim(clFatt.strPivaCedente)
        datianagCP.IdFiscaleIVA = IDFiscCP

        Dim datiAnagrCP As New Anagrafica
        ' The seller name goes through SafeXmlText, while the seller address fields below are only
        ' trimmed.
        datiAnagrCP.Denominazione = SafeXmlText(clFatt.strDenominazioneCedente, True)
        datianagCP.CodiceFiscale = Trim(strRichiestaCodFisc)
        datianagCP.Anagrafica = datiAnagrCP
        datianagCP.RegimeFiscale = Trim(clFatt.strCodRegimeFiscaleCedente)

        CedentePrest.DatiAnagrafici = datianagCP

        Dim SedeCP As New Sede
        SedeCP.Indirizzo = Trim(clFatt.strIndirizzoCedente)
        SedeCP.CAP = Trim(clFatt.strCapCedente)
        SedeCP.Comune = Trim(clFatt.strComuneCedente)
        ' Province is upper-cased; e.g. "mi" is written as "MI".
        SedeCP.Provincia = Trim(clFatt.strProvCedente.ToUpper)
        SedeCP.Nazione = Trim(clFatt.strCodiceNazCedente)

        CedentePrest.Sede = SedeCP
        ' The administrative reference is written only when the code is non-empty and the same
        ' flag that later picks the alternate output folder is set.
        If VerificaLunghezzaNulla.Len2(_CodRifAmministrativoCedente) <> 0 And _fileXmlOttimizzatoZenvobex = True Then
            CedentePrest.RiferimentoAmministrazione = _CodRifAmministrativoCedente
        End If

        Dim strProvPerREA As String = Trim(clFatt.strProvUfficioREA)
        Dim strNumRegImpr As String = Trim(clFatt.strREACedente)

        ' The REA block is written only when both the office and the REA number are present;
        ' otherwise IscrizioneREA stays unset.
        If VerificaLunghezzaNulla.Len2(strProvPerREA) <> 0 And VerificaLunghezzaNulla.Len2(strNumRegImpr) <> 0 Then
            'aggiungo l'iscrizione al REA
            Dim IscrREA As New IscrizioneREA

            'Assegnazione iscrizione REA
            'Modifica capitale sociale 15.05.2020
            IscrREA.Ufficio = Trim(clFatt.strProvUfficioREA)
            IscrREA.NumeroREA = Trim(clFatt.strREACedente)
            ' FormatNumber rounds to two decimals and Convert.ToDecimal parses it back with the
            ' current culture, so the value keeps a scale of 2; an empty or non-numeric share
            ' capital makes FormatNumber throw and stops the whole method.
            Dim valCapSoc As Decimal = Convert.ToDecimal(FormatNumber(Trim(clFatt.strCapSocialeCedente), 2))
            ' Convert.ToString uses the current culture, so under an Italian culture 10000.5
            ' becomes "10000,50" and the Replace turns it into "10000.50"; the same
            ' round-then-replace pattern is used for every amount below.
            Dim strCapSoc As String = Convert.ToString(valCapSoc).Replace(",", ".")
            IscrREA.CapitaleSociale = strCapSoc
            ' Single shareholder maps to SU and any other value to SM, so the element is always
            ' filled once the REA block is written.
            If clFatt.bitSocioUnicoCedente = True Then
                IscrREA.SocioUnico = "SU"
            Else
                IscrREA.SocioUnico = "SM"
            End If

            ' Liquidation flag maps to LS when true and to LN otherwise.
            If clFatt.bitLiquidazioneCedente = True Then
                IscrREA.StatoLiquidazione = "LS"
            Else
                IscrREA.StatoLiquidazione = "LN"
            End If
            CedentePrest.IscrizioneREA = IscrREA
        End If

        Header.CedentePrestatore = CedentePrest

        'fine CedentePrestatore

        'inizio CessionarioCommittente
        'recupero la tipologia del soggetto
        Dim idtipologia As Integer = Convert.ToInt32(clFatt.intIDTipologiaSoggetto)
        ' The subject type's description is compared below as exact text ("Ditta Individuale",
        ' "Società", "Persona Fisica", "Condominio/Associazione"); a description that matches none
        ' leaves the FPR12 buyer identity and name unset.
        Dim tipologiaSogg As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipologiaSoggetto WHERE IDTipologia= '" & idtipologia & "'"))

        Dim CessComm As New CessionarioCommittente
        Dim DatiAnagrCC As New DatiAnagrafici

        Dim AnagrCC As New Anagrafica

        Dim IDFiscaleIVACC As New IdFiscaleIVA

        'estrazione codici fiscali dell'azienda destinataria
        ' Popolo i campi CodiceFiscale in base alla tipologia soggetto
        If _FormatoTrasmissione = "FPR12" Then

            ' Sole trader: a foreign buyer without a VAT number gets the literal "999999999" as
            ' IdCodice; the codice fiscale is added only for IT; Cognome/Nome are used when both
            ' exist, otherwise Denominazione.
            If tipologiaSogg = "Ditta Individuale" Then
                IDFiscaleIVACC.IdPaese = SafeXmlText(codifNazione, True)
                If codifNazione <> "IT" Then
                    If VerificaLunghezzaNulla.Len2(clFatt.strPartitaIva) = 0 Then
                        IDFiscaleIVACC.IdCodice = "999999999"
                    Else
                        IDFiscaleIVACC.IdCodice = SafeXmlText(clFatt.strPartitaIva, True)
                    End If
                Else
                    IDFiscaleIVACC.IdCodice = SafeXmlText(clFatt.strPartitaIva, True)
                End If
                DatiAnagrCC.IdFiscaleIVA = IDFiscaleIVACC

                If codifNazione = "IT" Then
                    DatiAnagrCC.CodiceFiscale = SafeXmlText(clFatt.strCodFIscale, True)
                End If

                Dim TempDenominazione As String = SafeXmlText(clFatt.strDenominazione, True)
                Dim TempCognome As String = SafeXmlText(clFatt.strCognome, True)
                Dim TempNome As String = SafeXmlText(clFatt.strNome, True)
                If VerificaLunghezzaNulla.Len2(TempCognome) <> 0 AndAlso VerificaLunghezzaNulla.Len2(TempNome) <> 0 Then
                    AnagrCC.Cognome = TempCognome
                    AnagrCC.Nome = TempNome
                Else
                    AnagrCC.Denominazione = TempDenominazione
                End If

            End If

            ' Company: same VAT-number fallback as the sole trader, but the codice fiscale is
            ' written only for IT and only when non-empty, and the name is always Denominazione.
            If tipologiaSogg = "Società" Then
                IDFiscaleIVACC.IdPaese = Trim(codifNazione)
                If codifNazione <> "IT" Then
                    If VerificaLunghezzaNulla.Len2(clFatt.strPartitaIva) = 0 Then
                        IDFiscaleIVACC.IdCodice = "999999999"
                    Else
                        IDFiscaleIVACC.IdCodice = Trim(clFatt.strPartitaIva)
                    End If
                Else
                    IDFiscaleIVACC.IdCodice = Trim(clFatt.strPartitaIva)
                End If
                DatiAnagrCC.IdFiscaleIVA = IDFiscaleIVACC

                If codifNazione = "IT" Then
                    If VerificaLunghezzaNulla.Len2(clFatt.strCodFIscale) <> 0 Then
                        DatiAnagrCC.CodiceFiscale = Trim(clFatt.strCodFIscale)
                    End If
                End If

                AnagrCC.Denominazione = SafeXmlText(clFatt.strDenominazione, True)

            End If

            ' Natural person: no IdFiscaleIVA is built, only the codice fiscale (IT only) plus
            ' surname and first name.
            If tipologiaSogg = "Persona Fisica" Then

                If codifNazione = "IT" Then
                    DatiAnagrCC.CodiceFiscale = Trim(clFatt.strCodFIscale)
                End If

                AnagrCC.Cognome = SafeXmlText(clFatt.strCognome, True)
                AnagrCC.Nome = SafeXmlText(clFatt.strNome, True)

            End If

            If tipologiaSogg = "Condominio/Associazione" Then
                ' Association or condominium: codice fiscale and Denominazione are written
                ' whatever the country.
                DatiAnagrCC.CodiceFiscale = Trim(clFatt.strCodFIscale)
                AnagrCC.Denominazione = SafeXmlText(clFatt.strDenominazione, True)
            End If
        Else

            ' Any format other than FPR12 skips the subject-type logic: no IdFiscaleIVA, codice
            ' fiscale only for IT, and Denominazione always.
            If codifNazione = "IT" Then
                DatiAnagrCC.CodiceFiscale = Trim(clFatt.strCodFIscale)
            End If

            AnagrCC.Denominazione = SafeXmlText(clFatt.strDenominazione, True)

        End If


        DatiAnagrCC.Anagrafica = AnagrCC
        CessComm.DatiAnagrafici = DatiAnagrCC


        ' The committente's administrative reference is read per document from TabDocumenti and,
        ' like the seller's, is written only under the alternate-output flag.
        Dim strCMCCbyDoc As String = cl.sqlScalar_str(String.Format("SELECT CodNominativoCommittente FROM TabDocumenti WHERE IDDocumento = {0}", intIDDocumento))
        If VerificaLunghezzaNulla.Len2(strCMCCbyDoc) <> 0 And _fileXmlOttimizzatoZenvobex = True Then
            CessComm.RiferimentoAmministrazione = Trim(strCMCCbyDoc)
        End If

        Dim SedeCC As New Sede
        'Modificato il 21.10.20
        SedeCC.Indirizzo = SafeXmlText(clFatt.strIndirizzo, True)

        ' A foreign buyer always gets CAP "00000" and province "EE" whatever is stored, because
        ' Italian postal data does not apply to it.
        If codifNazione <> "IT" Then
            SedeCC.CAP = "00000"
            SedeCC.Provincia = "EE"
        Else
            SedeCC.CAP = SafeXmlText(clFatt.strCap, True)
            SedeCC.Provincia = SafeXmlText(clFatt.strProvincia, True).ToUpper
        End If

        ' Comune and Nazione are written for every buyer; Nazione is the trimmed code from
        ' CodStato computed at the start.
        SedeCC.Comune = SafeXmlText(clFatt.strCittà, True)
        SedeCC.Nazione = Trim(codifNazione)
        CessComm.Sede = SedeCC

        Header.CessionarioCommittente = CessComm

        'fine Header ('intestazione del documento)
        APersona.FatturaElettronicaHeader = Header

        ' Body is built in this order: general data (document, linked documents), goods/services
        ' lines, VAT summary, payments, attachments.
        Dim Body As New FatturaElettronicaBody
        Dim DatiGenBody As New DatiGenerali
        Dim DGGenDoc As New DatiGeneraliDocumento

        'inizio DatiGeneraliDocumento
        DGGenDoc.TipoDocumento = Trim(_TipoDoc)
        ' Currency and date come from form fields and clFatt; FormattaData produces the date text
        ' used for every date in the file.
        DGGenDoc.Divisa = Trim(_CodiceValuta)
        DGGenDoc.Data = clFatt.FormattaData((clFatt.strDataDOc))

        'Periodo 19.3.2020
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim dataFat As Date = (clFatt.strDataDOc)
        ' The year of the invoice date is used only to build the document number when the
        ' optimized checkbox is off.
        Dim annoFat As Integer = dataFat.Year
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If chkFIleOttimizzato.Checked = True Then
            ' With optimized output the number is number plus suffix, e.g. "15" and "A" give
            ' "15A"; otherwise the year is inserted, giving "15/2024A" for a 2024 invoice.
            DGGenDoc.Numero = Trim(clFatt.strNumeroDocumento) & Trim(clFatt.strNumSec)
        Else
            DGGenDoc.Numero = Trim(clFatt.strNumeroDocumento) & "/" & annoFat & Trim(clFatt.strNumSec)
        End If

        'Periodo 6.8.20
        If VerificaLunghezzaNulla.Len2(_CausaleFatturaPA) <> 0 Then
            ' Causale is written only when the form provides a non-empty value.
            DGGenDoc.Causale = Trim(Me._CausaleFatturaPA)
        End If

        ' The withholding block is written only for a positive withholding percentage; amount and
        ' rate are rounded to two decimals and dot-formatted, e.g. 20 becomes "20.00".
        If clFatt.valpercRitAcconto > 0 Then

            Dim datiRitenute As New DatiRitenuta
            datiRitenute.TipoRitenuta = Trim(_TipoRitenuta)
            'MODIFICATO IL 08.10.20
            Dim valImpRit As Decimal = CDec(FormatNumber((clFatt.valRitAcconto), 2))
            Dim strImpRit As String = Convert.ToString(valImpRit).Replace(",", ".")
            datiRitenute.ImportoRitenuta = strImpRit

            Dim valPercRit As Decimal = CDec(FormatNumber((clFatt.valpercRitAcconto), 2))
            Dim strPercRit As String = Convert.ToString(valPercRit).Replace(",", ".")
            datiRitenute.AliquotaRitenuta = strPercRit
            datiRitenute.CausalePagamento = Trim(Me._CausalePagamRitenuta)

            DGGenDoc.DatiRitenuta = datiRitenute

        End If

        'Periodo 18.7.2020
        If _BolloVirtuale = "SI" Then
            ' Stamp data is written only when the form value is exactly "SI"; the amount is
            ' rounded to two decimals, e.g. 2 becomes "2.00".
            Dim datiBollo As New DatiBollo
            datiBollo.BolloVirtuale = "SI"
            'Modificato il 08.10.2020
            Dim valImpBollo As Decimal = CDec(FormatNumber((_ImportoBollo), 2))
            Dim strImpBollo As String = Convert.ToString(valImpBollo).Replace(",", ".")
            datiBollo.ImportoBollo = strImpBollo
            DGGenDoc.DatiBollo = datiBollo
        End If

        ' The document total is taken as stored in clFatt and not recomputed from the lines.
        Dim valImpTotDoc As Decimal = CDec(FormatNumber((clFatt.valImportoTotDoc), 2))
        Dim strImpTotDoc As String = Convert.ToString(valImpTotDoc).Replace(",", ".")
        DGGenDoc.ImportoTotaleDocumento = strImpTotDoc
        DatiGenBody.DatiGeneraliDocumento = DGGenDoc


        '---------------------------------------------------------------------------------------------------------------------




        'inizio dei dati relativi a ddt e ordini oltro docomunto che è richiamato
        '0=Ordine di Acquisto
        '1=Contratto
        '2=Convenzione
        '3=Ricezione
        '4=Fattura collegata
        '5=Doc trasporto di riferimento

        Dim DatiOrdineAcqu As List(Of DatiOrdineAcquisto) = New List(Of DatiOrdineAcquisto)

        ' One list per kind of linked document; each list is assigned to DatiGenBody only when at
        ' least one record of that kind is read, so unused kinds stay unset and produce no
        ' elements.
        Dim DatiDDTs As List(Of DatiDDT) = New List(Of DatiDDT)

        'Periodo 25.9.2020
        Dim DatiContrat As List(Of DatiContratto) = New List(Of DatiContratto)

        'Periodo 1.12.20
        Dim DatiConven As List(Of DatiConvenzione) = New List(Of DatiConvenzione)

        'Periodo 6.1.2022
        Dim DatiRicez As List(Of DatiRicezione) = New List(Of DatiRicezione)

        'Periodo 20.9.20
        Dim DatiFattureCollegat As List(Of DatiFattureCollegate) = New List(Of DatiFattureCollegate)

        ' Each row of TabDocInclusiFatturePA for this invoice becomes one linked-document record;
        ' its DescrizioneDoc text picks the kind, and text that matches no case below is skipped.
        Dim rsDocIncl As SqlClient.SqlDataReader = cl._command_for_SqlDataReader("SELECT * FROM TabDocInclusiFatturePA WHERE IDDocumento ='" & intIDDocumento & "'", Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

        While (rsDocIncl.Read())

            ' All reference fields are read and trimmed once per row, then copied into whichever
            ' record type the description selects.
            Dim StrDescrDocINcluso As String = Trim(rsDocIncl("DescrizioneDoc").ToString)
            Dim IDDocINcluso As Integer = Convert.ToInt32(rsDocIncl("IDDocIncluso"))
            Dim IDtipoDoc As Integer = Convert.ToInt32(rsDocIncl("IDTipoDoc"))

            Dim strCodCUPdocINcl As String = Trim(rsDocIncl("CodiceCup").ToString)
            Dim strCodCIGdocINcl As String = Trim(rsDocIncl("CodiceCIG").ToString)
            Dim strCodNumltem As String = Trim(rsDocIncl("NumItem").ToString)
            Dim strDataDocINcl As String = Trim(rsDocIncl("DataDoc").ToString)
            Dim strNumDocIncl As String = Trim(rsDocIncl("NumDoc").ToString)
            Dim strCodCommessa As String = Trim(rsDocIncl("CodCommessa").ToString)
            Dim strTipoDoc As String = Trim(StrDescrDocINcluso)

            'ORDINE DI ACQUISTO
            If strTipoDoc = "Ordine di acquisto" Then

                ' For a purchase order, the invoice detail rows are read again to find which lines
                ' came from this order.
                Dim DatiOrdiAcq As New DatiOrdineAcquisto

                'per ogni ordine di acquisto riferito 
                'scorro la lista delle linee della fattura per vedere 
                'a quali linee è riferito l'ordine di acquisto specifico
                Dim numLinea As Integer = 1
                ' numLinea counts every detail row in reader order starting at 1; a row whose
                ' IDOrigineOrdine equals the included document's ID adds its number, e.g. matches
                ' on the 2nd and 4th rows give references "2" and "4".
                Dim rsOADet As SqlClient.SqlDataReader = cl._command_for_SqlDataReader("SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento ='" & intIDDocumento & "'", Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
                Dim ListaNumlinee As New Generic.List(Of String)
                While (rsOADet.Read())
                    Dim OrigOrd As Integer = Convert.ToInt32(rsOADet("IDOrigineOrdine"))
                    If OrigOrd = IDDocINcluso Then
                        ListaNumlinee.Add(Convert.ToString(numLinea))
                        ' The same list instance is reassigned on each match, so later matches
                        ' still land in it; with no match RiferimentoNumeroLinea stays unset and
                        ' the order applies to the whole invoice.
                        DatiOrdiAcq.RiferimentoNumeroLinea = ListaNumlinee
                    End If
                    numLinea += 1
                End While
                rsOADet.Close()
                DatiOrdiAcq.IdDocumento = strNumDocIncl

                ' Optional fields are copied only when non-empty; the date must parse with CDate,
                ' or the exception ends the method.
                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiOrdiAcq.Data = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                If VerificaLunghezzaNulla.Len2(strCodNumltem) <> 0 Then
                    DatiOrdiAcq.NumItem = strCodNumltem
                End If

                If VerificaLunghezzaNulla.Len2(strCodCommessa) <> 0 Then
                    DatiOrdiAcq.CodiceCommessaConvenzione = strCodCommessa
                End If
                If VerificaLunghezzaNulla.Len2(strCodCUPdocINcl) <> 0 Then
                    DatiOrdiAcq.CodiceCUP = strCodCUPdocINcl
                End If

                If VerificaLunghezzaNulla.Len2(strCodCIGdocINcl) <> 0 Then
                    DatiOrdiAcq.CodiceCIG = strCodCIGdocINcl
                End If

                ' Assigning the list inside the loop makes it appear in the body as soon as the
                ' first order is found; later orders are added to the same list.
                DatiOrdineAcqu.Add(DatiOrdiAcq)
                DatiGenBody.DatiOrdineAcquisto = DatiOrdineAcqu
            End If

            'Periodo 25.9.2020
            'CONTRATTO
            If strTipoDoc = "Contratto" Then

                ' Contract references carry no line numbers; apart from that they take the same
                ' optional fields as purchase orders.
                Dim DatiContra As New DatiContratto
                DatiContra.IdDocumento = strNumDocIncl

                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiContra.Data = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                If VerificaLunghezzaNulla.Len2(strCodNumltem) <> 0 Then
                    DatiContra.NumItem = strCodNumltem
                End If

                If VerificaLunghezzaNulla.Len2(strCodCommessa) <> 0 Then
                    DatiContra.CodiceCommessaConvenzione = strCodCommessa
                End If
                If VerificaLunghezzaNulla.Len2(strCodCUPdocINcl) <> 0 Then
                    DatiContra.CodiceCUP = strCodCUPdocINcl
                End If

                If VerificaLunghezzaNulla.Len2(strCodCIGdocINcl) <> 0 Then
                    DatiContra.CodiceCIG = strCodCIGdocINcl
                End If

                DatiContrat.Add(DatiContra)
                DatiGenBody.DatiContratto = DatiContrat
            End If

            'CONVENZIONE
            If strTipoDoc = "Convenzione" Then

                ' Agreement references are filled exactly like contracts.
                Dim DatiConve As New DatiConvenzione
                DatiConve.IdDocumento = strNumDocIncl

                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiConve.Data = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                If VerificaLunghezzaNulla.Len2(strCodNumltem) <> 0 Then
                    DatiConve.NumItem = strCodNumltem
                End If

                If VerificaLunghezzaNulla.Len2(strCodCommessa) <> 0 Then
                    DatiConve.CodiceCommessaConvenzione = strCodCommessa
                End If
                If VerificaLunghezzaNulla.Len2(strCodCUPdocINcl) <> 0 Then
                    DatiConve.CodiceCUP = strCodCUPdocINcl
                End If

                If VerificaLunghezzaNulla.Len2(strCodCIGdocINcl) <> 0 Then
                    DatiConve.CodiceCIG = strCodCIGdocINcl
                End If

                DatiConven.Add(DatiConve)
                DatiGenBody.DatiConvenzione = DatiConven
            End If

            'RICEZIONE
            If strTipoDoc = "Ricezione" Then

                ' Receipt references are filled exactly like contracts.
                Dim DatiRicezi As New DatiRicezione
                DatiRicezi.IdDocumento = strNumDocIncl

                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiRicezi.Data = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                If VerificaLunghezzaNulla.Len2(strCodNumltem) <> 0 Then
                    DatiRicezi.NumItem = strCodNumltem
                End If

                If VerificaLunghezzaNulla.Len2(strCodCommessa) <> 0 Then
                    DatiRicezi.CodiceCommessaConvenzione = strCodCommessa
                End If
                If VerificaLunghezzaNulla.Len2(strCodCUPdocINcl) <> 0 Then
                    DatiRicezi.CodiceCUP = strCodCUPdocINcl
                End If

                If VerificaLunghezzaNulla.Len2(strCodCIGdocINcl) <> 0 Then
                    DatiRicezi.CodiceCIG = strCodCIGdocINcl
                End If

                DatiRicez.Add(DatiRicezi)
                DatiGenBody.DatiRicezione = DatiRicez
            End If


            'FATTURA COLLEGATA
            If strTipoDoc = "Fattura collegata" Then

                ' Linked-invoice references are filled exactly like contracts.
                Dim DatiFattColleg As New DatiFattureCollegate
                DatiFattColleg.IdDocumento = strNumDocIncl

                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiFattColleg.Data = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                If VerificaLunghezzaNulla.Len2(strCodNumltem) <> 0 Then
                    DatiFattColleg.NumItem = strCodNumltem
                End If

                If VerificaLunghezzaNulla.Len2(strCodCommessa) <> 0 Then
                    DatiFattColleg.CodiceCommessaConvenzione = strCodCommessa
                End If
                If VerificaLunghezzaNulla.Len2(strCodCUPdocINcl) <> 0 Then
                    DatiFattColleg.CodiceCUP = strCodCUPdocINcl
                End If

                If VerificaLunghezzaNulla.Len2(strCodCIGdocINcl) <> 0 Then
                    DatiFattColleg.CodiceCIG = strCodCIGdocINcl
                End If

                DatiFattureCollegat.Add(DatiFattColleg)
                DatiGenBody.DatiFattureCollegate = DatiFattureCollegat
            End If

            'DDT
            If strTipoDoc = "Doc. di trasporto" Then

                ' Delivery notes match detail rows through IDOrigineDDT, using the same 1-based
                ' row counting as purchase orders, and carry only number, date and line
                ' references.
                Dim DatiDDT As New DatiDDT
                Dim numLinea5 As Integer = 1
                Dim rsDDTDet As SqlClient.SqlDataReader = cl._command_for_SqlDataReader("SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento ='" & intIDDocumento & "'", Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
                Dim ListaNumlinee5 As New Generic.List(Of String)
                While (rsDDTDet.Read())
                    Dim OrigineDDTrNo As Integer = Convert.ToInt32(rsDDTDet("IDOrigineDDT"))
                    If OrigineDDTrNo = IDDocINcluso Then
                        ListaNumlinee5.Add(Convert.ToString(numLinea5))
                        DatiDDT.RiferimentoNumeroLinea = ListaNumlinee5
                    End If
                    numLinea5 += 1
                End While
                rsDDTDet.Close()

                DatiDDT.NumeroDDT = strNumDocIncl

                If VerificaLunghezzaNulla.Len2(strDataDocINcl) <> 0 Then
                    DatiDDT.DataDDT = clFatt.FormattaData(CDate(strDataDocINcl))
                End If

                DatiDDTs.Add(DatiDDT)
                DatiGenBody.DatiDDT = DatiDDTs
            End If
        End While
        rsDocIncl.Close()


        'Fine Dati DDT/Ordini dei campi DatiGeneraliDocumento

        Body.DatiGenerali = DatiGenBody

        'fine DatiGenerali

        'inizio DatiBeniServizi
        'contiene le linee della fattura
        Dim DBeniServ As New DatiBeniServizi
        ' DettLinea gets one entry per emitted line and DatiRiepi one per VAT summary row; both
        ' are attached to DatiBeniServizi after the loops.
        Dim DettLinea As List(Of DettaglioLinee) = New List(Of DettaglioLinee)
        Dim DatiRiepi As List(Of DatiRiepilogo) = New List(Of DatiRiepilogo)

        ' Numbers the emitted lines from 1; it goes up only when a line is actually added, so
        ' skipped descriptive rows leave no gaps.
        Dim intContaRighe As Integer = 1
        ' Line rows and VAT summary rows come from the datasets already loaded into clFatt, not
        ' from new queries.
        Dim DS_Linee As System.Data.DataSet = clFatt.DS_DettDocumenti
        Dim DS_Riepilogo As System.Data.DataSet = clFatt.DS_RiepilogoIva

        'Periodo 23.3.2020
        Dim intNumRigheFattura As Integer
        ' Pre-scan for optimized output: counts the non-descriptive rows and, if the last row is
        ' descriptive, collects the run of descriptive rows after the last real row so it can be
        ' appended to that row.
        If chkFIleOttimizzato.Checked = True Then
            'Modifica 7.12.2020 (la query non prende in considerazione la spesa di incasso)
            intNumRigheFattura = cl._sqlScalar_int("SELECT COUNT(IDTipologiaArticolo) AS Conta FROM TabDocumenti_Dettaglio WHERE IDTipologiaArticolo <> 99 AND IDDocumento ='" & intIDDocumento & "'", Nothing)

            'Calcola l'indice dell'ultima riga
            Dim lastRowIndex As Integer = DS_Linee.Tables(0).Rows.Count - 1

            ' Verifica se l'ultima riga ha IDTipologiaArticolo = 99
            If CInt(DS_Linee.Tables(0).Rows(lastRowIndex)("IDTipologiaArticolo")) = 99 Then

                'Esegue il ciclo for dell'ultima riga
                For contatoreRiga As Integer = lastRowIndex To 0 Step -1

                    ' Walking back from the last row, the first row of a type other than 99
                    ' becomes intUltimaRiga; e.g. types [1, 1, 99, 99] give intUltimaRiga = 1. If
                    ' the last row is not descriptive this search is skipped and intUltimaRiga
                    ' stays 0.
                    Dim StrDescrizione As String = DS_Linee.Tables(0).Rows(contatoreRiga)("Descrizione")

                    ' Controlla se l'IDTipologiaArticolo della riga corrente è diverso da 99
                    If DS_Linee.Tables(0).Rows(contatoreRiga)("IDTipologiaArticolo") <> 99 Then
                        intUltimaRiga = contatoreRiga
                        ' Esci dal ciclo una volta trovata la riga
                        Exit For
                    End If
                Next

                'Se è stata trovata la posizione della riga che precede quella che contiene la descrizione

                If VerificaLunghezzaNulla.Len2(intUltimaRiga) <> 0 Then

                    ' Scanning from intUltimaRiga to the end picks only the type-99 rows, so in
                    ' the example rows 2 and 3 are collected.
                    Dim intinizioCiclo As Integer = intUltimaRiga

                    ' Riempi l'arrayList con le descrizioni
                    For contatoreRiga As Integer = intinizioCiclo To DS_Linee.Tables(0).Rows.Count - 1
                        If DS_Linee.Tables(0).Rows(contatoreRiga)("IDTipologiaArticolo") = 99 Then
                            arrListaDescrizioniLotti.Add(DS_Linee.Tables(0).Rows(contatoreRiga)("Descrizione"))
                        End If
                    Next

                    ' The collected descriptions are joined with " - ", e.g. "Lot A" and "Lot B"
                    ' give "Lot A - Lot B", and the result is passed once more through
                    ' SafeXmlDescrizioneFattura.
                    Dim Separatore As String = " - "
                    Dim Descrizione As String = ""

                    For Each SingolaRigaDescrizione In arrListaDescrizioniLotti
                        If VerificaLunghezzaNulla.Len2(Descrizione) = 0 Then
                            Descrizione = SafeXmlDescrizioneFattura(SingolaRigaDescrizione, Separatore)
                        Else
                            Descrizione = Descrizione & Separatore & SafeXmlDescrizioneFattura(SingolaRigaDescrizione, Separatore)
                        End If
                    Next

                    strContaDescLotti = SafeXmlDescrizioneFattura(Descrizione, Separatore)

                End If

            End If

        End If

        ' Lines with a zero unit price are gathered here during the loop and passed to
        ' RegistraDocumentoConPrezziZero once the loop ends.
        Dim righeDocumenti As List(Of RigaPrezzoZero) = New List(Of RigaPrezzoZero)()

        ' Main line loop: every dataset row is processed, but whether it becomes its own
        ' DettaglioLinee depends on the optimized checkbox and the row type (see the end of the
        ' loop).
        For contadini31 As Integer = 0 To DS_Linee.Tables(0).Rows.Count - 1

            'inizio dei dati relativi ad una linea del documento
            Dim ScontoMaggiorazione As New List(Of ScontoMaggiorazione)

            ' New objects for each row, so codes, discounts and management data never carry over
            ' from one line to the next.
            Dim DettLine As New DettaglioLinee
            Dim CodArt As New CodiceArticolo
            Dim ListaCodArt As New Generic.List(Of CodiceArticolo)

            'Memorizzo eventuali dati gestionali associati
            Dim AltriDatiGest As New AltriDatiGestionali
            Dim ListaDatiGest As New Generic.List(Of AltriDatiGestionali)

            ' The number is assigned before the row type is known; a descriptive row skipped in
            ' optimized mode does not increase intContaRighe, so the next line reuses the same
            ' number.
            DettLine.NumeroLinea = intContaRighe

            ' Type 99 rows are treated throughout as descriptive rows; they get no article code
            ' and no zero-price entry.
            Dim byTipologiaArticolo As Integer = DbInteger(DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo"))
            'Codici articolo associati:
            '   1. codice articolo da tabella documenti (gestione odierna, sospesa)
            '   2. codice articolo da tabella altri dati(gestione storica, codice operante)
            'La soluzione adottata si tiene al meno un codice, preferibilmente quello (codice articolo da tabella documenti)
            If byTipologiaArticolo <> 99 Then

                ' The article code on the document row, when present, is added first with type
                ' CODICEART.FORNITORE, so it comes before any codes from the extra-data table.
                Dim sCodArtFattura1 As String = SafeText(DS_Linee.Tables(0).Rows(contadini31)("CodiceArticolo")).Trim()
                If VerificaLunghezzaNulla.Len2(sCodArtFattura1) <> 0 Then       ' cod. art. riga documento
                    CodArt.CodiceTipo = "CODICEART.FORNITORE"
                    CodArt.CodiceValore = sCodArtFattura1
                    ListaCodArt.Add(CodArt)
                End If

                'Periodo 20.9.20
                'blocco per raccogliere le linee a 0 (in futuro si farà il report)
                Dim PrezzoRiga As Decimal = DbDecimal(DS_Linee.Tables(0).Rows(contadini31)("PrezzoUnitario"))
                ' Zero-price rows are recorded with their position: the 1-based row index,
                ' replaced by nPos when that column exists and is positive; e.g. the 3rd row with
                ' nPos 7 is recorded as 7, and a missing description gets a placeholder text.
                If PrezzoRiga = 0 Then
                    Dim nRiga As Integer = contadini31 + 1
                    If DS_Linee.Tables(0).Columns.Contains("nPos") Then
                        Dim posiz As Integer = DbInteger(DS_Linee.Tables(0).Rows(contadini31)("nPos"))
                        If posiz > 0 Then nRiga = posiz
                    End If
                    Dim Descr As String = SafeText(DS_Linee.Tables(0).Rows(contadini31)("Descrizione")).Trim
                    If VerificaLunghezzaNulla.Len2(Descr) = 0 Then Descr = "(descrizione non disponibile)"
                    righeDocumenti.Add(New RigaPrezzoZero With {.NumeroRiga = nRiga, .CodiceArticolo = sCodArtFattura1, .Descrizione = Descr})
                End If

            End If

            ' IDRiga links the row to TabAltriDatiLineeFattPA, which holds extra article codes and
            ' extra management data.
            Dim IDRigaDocumento As Integer = DS_Linee.Tables(0).Rows(contadini31)("IDRiga")

            ' Every extra code stored for this row is appended after the document's own code;
            ' CommandBehavior.CloseConnection closes the connection when the reader closes.
            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                conn.Open()
                Using cmd = New SqlClient.SqlCommand("SELECT * FROM TabAltriDatiLineeFattPA WHERE NRiga ='" & IDRigaDocumento & "' AND TipoDettaglio = '<CodiceArticolo>'", conn)
                    Dim readerCodArtAggiunti As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                    While readerCodArtAggiunti.Read()

                        Dim CodArtLinea As New CodiceArticolo

                        Dim TipoCod As String = Trim(readerCodArtAggiunti("CodiceTipo"))
                        Dim CodVal As String = Trim(readerCodArtAggiunti("CodiceValore"))

                        CodArtLinea.CodiceTipo = TipoCod
                        CodArtLinea.CodiceValore = CodVal
                        ListaCodArt.Add(CodArtLinea)
                    End While

                    readerCodArtAggiunti.Close()
                End Using
                conn.Close()
            End Using


            ' CodiceArticolo is assigned only when at least one code exists, so rows without codes
            ' get no element.
            If ListaCodArt.Count > 0 Then

                DettLine.CodiceArticolo = ListaCodArt
            End If

            ' Optimized description handling: descriptive rows are buffered, and each real row's
            ' description absorbs the buffered rows before it and, for the last real row, the
            ' trailing lots text.
            If chkFIleOttimizzato.Checked = True Then

                'Periodo 26.10.20
                'Memorizzo tutte le righe relative al record di tipo 5
                If DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo") = 99 Then
                    ' The descriptive text is kept for the next real row; it is set on DettLine
                    ' too, but that line is never added in this mode.
                    arrListaDescrizioniLineeFattura.Add(DS_Linee.Tables(0).Rows(contadini31)("Descrizione"))

                    'Intercetto Linea Descrittiva 30.3.2020 (aggiunta l'IDTipologiaArticolo = 99)
                    strDescrizioneLinea = DS_Linee.Tables(0).Rows(contadini31)("Descrizione")
                    DettLine.Descrizione = strDescrizioneLinea
                Else

                    'Intercetto linea che NON E' DESCRITTIVA 30.03.2020
                    'aggiunta l'Esistenza delle Puntate 30.3.2020

                    Dim StrDescr As String = DS_Linee.Tables(0).Rows(contadini31)("Descrizione")
                    Dim strSeparatore As String
                    ' For row types 2 and 4, the description is replaced by what
                    ' AddLotti_VariantiToDescrArt builds from lot, expiry, size and colour; a null
                    ' expiry is passed as Nothing.
                    If byTipologiaArticolo = 2 Or byTipologiaArticolo = 4 Then
                        Dim strTaglia As String = DS_Linee.Tables(0).Rows(contadini31)("Taglia").ToString
                        Dim strColore As String = DS_Linee.Tables(0).Rows(contadini31)("Colore").ToString
                        Dim strRifCRS As String = DS_Linee.Tables(0).Rows(contadini31)("SerialeLotto").ToString
                        Dim strScad As String

                        If DS_Linee.Tables(0).Rows(contadini31)("Scadenza") Is System.DBNull.Value Then
                            strScad = Nothing
                        Else
                            strScad = CDate(DS_Linee.Tables(0).Rows(contadini31)("Scadenza")).ToShortDateString
                        End If

                        Dim variante As String = AddLotti_VariantiToDescrArt(byTipologiaArticolo, StrDescr, strRifCRS, strScad, strTaglia, strColore)
                        StrDescr = variante
                    End If

                    strSeparatore = " - "
                    StrDescr = SafeXmlDescrizioneFattura(StrDescr, strSeparatore)

                    'Inizio Fix Bug 25.11.24
                    ' The buffered descriptive rows, joined with the separator; each branch below uses them.
                    Dim StrConcatenataDescrizione As String = ""

                    For Each SingolaRiga In arrListaDescrizioniLineeFattura
                        Dim SingolaRigaDescrizione As String = SafeXmlDescrizioneFattura(SingolaRiga, strSeparatore)

                        If VerificaLunghezzaNulla.Len2(SingolaRigaDescrizione) <> 0 Then
                            If VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) = 0 Then
                                StrConcatenataDescrizione = SingolaRigaDescrizione
                            Else
                                StrConcatenataDescrizione = StrConcatenataDescrizione & strSeparatore & SingolaRigaDescrizione
                            End If

                        End If
                    Next

                    If contadini31 <> intUltimaRiga Then

                        'Intercetto Linea Descrittiva 30.3.2020 (aggiunta l'IDTipologiaArticolo = 99)
                        If VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) = 0 Then
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrDescr, strSeparatore)
                        Else
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrConcatenataDescrizione & strSeparatore & StrDescr, strSeparatore)
                            arrListaDescrizioniLineeFattura.Clear()
                            StrConcatenataDescrizione = Nothing
                        End If

                        DettLine.Descrizione = strDescrizioneLinea
                    ElseIf contadini31 = intUltimaRiga And intNumRigheFattura = 1 Then

                        'Intercetto Linea Descrittiva 30.3.2020 (aggiunta l'IDTipologiaArticolo = 99)
                        If VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) = 0 AndAlso VerificaLunghezzaNulla.Len2(strContaDescLotti) = 0 Then
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrDescr, strSeparatore)
                        ElseIf VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) = 0 AndAlso VerificaLunghezzaNulla.Len2(strContaDescLotti) <> 0 Then
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrDescr & strSeparatore & strContaDescLotti, strSeparatore)
                            arrListaDescrizioniLotti.Clear()
                            strContaDescLotti = Nothing
                        ElseIf VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) <> 0 AndAlso VerificaLunghezzaNulla.Len2(strContaDescLotti) = 0 Then
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrConcatenataDescrizione & strSeparatore & StrDescr, strSeparatore)
                            arrListaDescrizioniLineeFattura.Clear()
                            StrConcatenataDescrizione = Nothing
                        Else
                            strDescrizioneLinea = SafeXmlDescrizioneFattura(StrConcatenataDescrizione & strSeparatore & StrDescr & strSeparatore & strContaDescLotti, strSeparatore)
                            arrListaDescrizioniLineeFattura.Clear()
                            StrConcatenataDescrizione = Nothing
                            arrListaDescrizioniLotti.Clear()
                            strContaDescLotti = Nothing
                        End If

                        DettLine.Descrizione = strDescrizioneLinea
                    Else
                        ' Any other case (intUltimaRiga when there are several real rows, or row 0
                        ' when intUltimaRiga stayed 0) puts the buffered descriptive rows before the
                        ' description, appends strContaDescLotti after it and resets both, so each
                        ' text is used once.
                        Dim StrDescrPrecedenti As String = If(VerificaLunghezzaNulla.Len2(StrConcatenataDescrizione) = 0, "", StrConcatenataDescrizione & strSeparatore)
                        strDescrizioneLinea = SafeXmlDescrizioneFattura(StrDescrPrecedenti & StrDescr & strSeparatore & strContaDescLotti, strSeparatore)
                        DettLine.Descrizione = strDescrizioneLinea
                        arrListaDescrizioniLineeFattura.Clear()
                        arrListaDescrizioniLotti.Clear()
                        strContaDescLotti = Nothing
                    End If
                    'Fine Fix Bug 25.11.24

                End If

            Else

                ' Non-optimized output keeps every row as its own line with its own description;
                ' descriptive rows are only tagged through AltriDatiGestionali.
                Dim strSeparatore As String = " - "
                Dim StrDescr As String = DS_Linee.Tables(0).Rows(contadini31)("Descrizione")
                Dim strDescrizioneLinea1 As String = SafeXmlDescrizioneFattura(StrDescr, strSeparatore)
                DettLine.Descrizione = strDescrizioneLinea1
                If DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo") = 99 Then

                    AltriDatiGest.TipoDato = "AswTRiga"
                    AltriDatiGest.RiferimentoTesto = "Descrittivo #DE#"
                    ListaDatiGest.Add(AltriDatiGest)
                End If

            End If

            'Fine descrizione

            'Periodo 06.03.23
            'Legge la lista dei dati gestionali associati alla linea
            Using conn0654 As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                ' Extra management data stored for this row is appended after any data added
                ' above; number and date are copied only when not null, and the date must parse
                ' with CDate.
                conn0654.Open()
                Using cmd0654 = New SqlClient.SqlCommand("SELECT * FROM TabAltriDatiLineeFattPA WHERE NRiga ='" & IDRigaDocumento & "' AND TipoDettaglio = '<AltriDatiGestionali>'", conn0654)
                    Dim readerDatiGestLinea As SqlClient.SqlDataReader = cmd0654.ExecuteReader(CommandBehavior.CloseConnection)
                    While readerDatiGestLinea.Read()
                        Dim AltriDatiGest0654 As New AltriDatiGestionali
                        Dim TipoDat As String = Trim(readerDatiGestLinea("TipoDato"))
                        AltriDatiGest0654.TipoDato = TipoDat
                        If readerDatiGestLinea("RiferimentoTesto") IsNot DBNull.Value Then
                            Dim RifTest As String = Trim(readerDatiGestLinea("RiferimentoTesto"))
                            AltriDatiGest0654.RiferimentoTesto = RifTest
                        End If
                        If readerDatiGestLinea("RiferimentoNumero") IsNot DBNull.Value Then
                            Dim Rifnum As Integer = (readerDatiGestLinea("RiferimentoNumero"))
                            AltriDatiGest0654.RiferimentoNumero = Rifnum
                        End If
                        If readerDatiGestLinea("RiferimentoData") IsNot DBNull.Value Then
                            Dim Rifdata As String = (readerDatiGestLinea("RiferimentoData"))
                            AltriDatiGest0654.RiferimentoData = clFatt.FormattaData(CDate(Rifdata))
                        End If

                        ListaDatiGest.Add(AltriDatiGest0654)

                    End While

                    readerDatiGestLinea.Close()
                End Using
                conn0654.Close()
            End Using
            'Fine 06.03.23

            If ListaDatiGest.Count > 0 Then

                ' AltriDatiGestionali is assigned only when at least one entry exists; the intent
                ' and VAT-code entries further down assign the same list again.
                DettLine.AltriDatiGestionali = ListaDatiGest
            End If

            'Gestione un.di misura mod 1.4.2020
            If VerificaLunghezzaNulla.Len2(DS_Linee.Tables(0).Rows(contadini31)("UnitàMisura").ToString) <> 0 Then
                ' Unit of measure is written only when non-empty.
                DettLine.UnitaMisura = DS_Linee.Tables(0).Rows(contadini31)("UnitàMisura").ToString
            End If

            '20.03.2019
            Dim qtaDoc As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Quantità")), 2)

            ' Quantity is rounded to two decimals and dot-formatted, e.g. 3 becomes "3.00".
            DettLine.Quantita = Convert.ToString(qtaDoc).Replace(",", ".")

            ' Discounts 1 to 3 are always read; FormatNumber requires the columns to hold numbers.
            Dim valPercDsc1 As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Sconto1")), 2)
            'Modifica Periodo 3.2.2020
            Dim valPercDsc2 As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Sconto2")), 2)
            '29.1.2020
            Dim valPercDsc3 As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Sconto3")), 2)

            '06 Giugno 2025 CP-4
            'Gestione dei 5 sconti attivi
            If _5scontiAttiviFattElettr = 1 Then
                ' Discounts 4 and 5 are read only when five-discount mode is on; otherwise the
                ' values stay 0.
                valPercDsc4 = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Sconto4")), 2)
                valPercDsc5 = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("Sconto5")), 2)
            End If

            'SCONTI/MAGGIORAZIONI/GRADUALI
            'Modifica 08.04.19 (Periodo 20.9.19) (Se PrezzoUnitario non ha 2 cifre decimali dà errore in invio in SDI ed accettazione da parte del backOffice) 20.09.20
            Dim valImpUnitarioTemp As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("PrezzoUnitario")), ModSQL_TabParametri.SQL_intNumDecPrz())

            ' The unit price is rounded to the configured price decimals; in optimized mode
            ' CalcImponibileRiga applies the five discounts to one unit, so the XML carries a net
            ' price and no discount elements.
            If chkFIleOttimizzato.Checked = True Then

                'Modifica 26.4.2020
                'calcoli per ottenere il prezzo unitario con sconti già applicati 
                'questo per ovviare al fatto che non trovavano conferma gli sconti
                'scaricati negli spazi avanzati delle righe
                Dim valImpUnitarioTemp2 As Decimal = CalcImponibileRiga(valImpUnitarioTemp, 1, valPercDsc1, valPercDsc2, valPercDsc3, valPercDsc4, valPercDsc5)
                valImpUnitarioTemp2 = FormatNumber((valImpUnitarioTemp2), ModSQL_TabParametri.SQL_intNumDecPrz())
                Dim strValNumRPrezUnit As String = Convert.ToString(valImpUnitarioTemp2).Replace(",", ".")
                DettLine.PrezzoUnitario = strValNumRPrezUnit
            Else
                Dim strValNumRPrezUnit As String = Convert.ToString(valImpUnitarioTemp).Replace(",", ".")
                DettLine.PrezzoUnitario = strValNumRPrezUnit
            End If
            ' Without optimization the gross price stays and each non-zero discount becomes its
            ' own SC entry in order 1 to 5, e.g. 10 and 5 give "10.00" and "5.00".
            If chkFIleOttimizzato.Checked = False Then
                If valPercDsc1 <> 0 Then
                    Dim DsMag As New ScontoMaggiorazione
                    DsMag.Tipo = "SC"
                    Dim StrValPercScont1 As String = Convert.ToString(valPercDsc1).Replace(",", ".")
                    DsMag.Percentuale = StrValPercScont1
                    ScontoMaggiorazione.Add(DsMag)
                End If
                If valPercDsc2 <> 0 Then
                    Dim DsMag As New ScontoMaggiorazione
                    DsMag.Tipo = "SC"
                    Dim StrValPercScont2 As String = Convert.ToString(valPercDsc2).Replace(",", ".")
                    DsMag.Percentuale = StrValPercScont2
                    ScontoMaggiorazione.Add(DsMag)
                End If

                'Lo Sconto 3 viene elaborato solo se diverso da zero
                If valPercDsc3 <> 0 Then
                    Dim DsMag As New ScontoMaggiorazione
                    DsMag.Tipo = "SC"
                    Dim StrValPercScont3 As String = Convert.ToString(valPercDsc3).Replace(",", ".")
                    DsMag.Percentuale = StrValPercScont3
                    ScontoMaggiorazione.Add(DsMag)
                End If

                'Periodo 6.6.2025 CP-4
                'Gestione 4° e 5° Sconto
                If _5scontiAttiviFattElettr = 1 Then
                    If valPercDsc4 <> 0 Then
                        Dim DsMag As New ScontoMaggiorazione
                        DsMag.Tipo = "SC"
                        Dim StrValPercScont4 As String = Convert.ToString(valPercDsc4).Replace(",", ".")
                        DsMag.Percentuale = StrValPercScont4
                        ScontoMaggiorazione.Add(DsMag)
                    End If

                    If valPercDsc5 <> 0 Then
                        Dim DsMag As New ScontoMaggiorazione
                        DsMag.Tipo = "SC"
                        Dim StrValPercScont5 As String = Convert.ToString(valPercDsc5).Replace(",", ".")
                        DsMag.Percentuale = StrValPercScont5
                        ScontoMaggiorazione.Add(DsMag)
                    End If
                End If

                DettLine.ScontoMaggiorazione = ScontoMaggiorazione
            End If


            'Periodo 03.10.19 (modificato per aggiungere il caso in cui è il Primo Contro-omaggio)
            '20.9.20
            'PREZZO TOTALE
            Dim byImpTotLinea As Decimal = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("TotaleImponibile")), ModSQL_TabParametri.SQL_intNumDecTotDoc())
            ' PrezzoTotale is the stored TotaleImponibile rounded to the configured total
            ' decimals, not quantity times unit price.
            Dim StrImpTotLinea As String = Convert.ToString(byImpTotLinea).Replace(",", ".")
            DettLine.PrezzoTotale = StrImpTotLinea

            Dim valAliqIva As Decimal


            ' A real row uses its own VAT rate; a descriptive row gets the default rate from
            ' TAB_PARAMETRI through SQL_RicavaAliqIva.
            If DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo") <> 99 Then
                valAliqIva = FormatNumber((DS_Linee.Tables(0).Rows(contadini31)("AliquotaIVA")), 2)
            Else
                If DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo") = 99 Then

                    valAliqIva = SQL_RicavaAliqIva(cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing))
                End If
            End If

            Dim strAliqIVA As String = Convert.ToString(valAliqIva).Replace(",", ".")

            DettLine.AliquotaIVA = strAliqIVA

            'Gestione Ritenute al livello linea (caso linea di Enasarco) al 4.12.19
            If DS_Linee.Tables(0).Rows(contadini31)("CalcRitAcconto") IsNot DBNull.Value Then

                ' Ritenuta is set to SI when the CalcRitAcconto column holds true.
                Dim boolCalcRitAcconto As Boolean = (DS_Linee.Tables(0).Rows(contadini31)("CalcRitAcconto"))
                If boolCalcRitAcconto Then DettLine.Ritenuta = "SI"
            End If

            'Natura
            If valAliqIva = 0 Then

                ' A zero rate needs Natura, looked up from the row's VAT code in TabellaCodiciIva.
                Dim intIDCodIVA As Integer = DS_Linee.Tables(0).Rows(contadini31)("IDCodiceIva")
                Dim strNaturaIVA As String = cl.sqlScalar_str("SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva='" & intIDCodIVA & "'")
                DettLine.Natura = Trim(strNaturaIVA)

                ' A non-zero IDDicIntento adds an "Intento" management entry with the protocol
                ' number and receipt date, which must both be present and the date must parse.
                Dim intDicIntento As Integer = DS_Linee.Tables(0).Rows(contadini31)("IDDicIntento")

                'Codice IVA in Dichiarazione di Intento

                If intDicIntento <> 0 Then

                    Dim CodIVA As String = cl.sqlScalar_str("SELECT AswCodIVA FROM TabellaCodiciIva WHERE IDCodiceIva='" & intIDCodIVA & "'")

                    AltriDatiGest.TipoDato = "Intento"
                    AltriDatiGest.RiferimentoTesto = DS_Linee.Tables(0).Rows(contadini31)("NumProtocollo")
                    AltriDatiGest.RiferimentoData = clFatt.FormattaData(CDate(DS_Linee.Tables(0).Rows(contadini31)("DataRicevuta")))
                    ListaDatiGest.Add(AltriDatiGest)
                    DettLine.AltriDatiGestionali = ListaDatiGest

                Else
                    ' Without a declaration of intent, optimized mode writes the VAT code from
                    ' TabellaCodiciIva wrapped in #, e.g. "X1" becomes "#X1#".
                    If chkFIleOttimizzato.Checked = True Then
                        Dim StrCodiceIvaoutputXML As String = cl.sqlScalar_str("SELECT AswCodIVA FROM TabellaCodiciIva WHERE IDCodiceIva='" & intIDCodIVA & "'")

                        'Modifica Periodo 24.03.20
                        AltriDatiGest.TipoDato = "AswCodIVA"
                        AltriDatiGest.RiferimentoTesto = "#" & StrCodiceIvaoutputXML & "#"
                        ListaDatiGest.Add(AltriDatiGest)
                        DettLine.AltriDatiGestionali = ListaDatiGest
                    End If

                End If

            End If

            'inserimento dell'oggetto che descrive la singola linea al'interno dell'oggetto DettaglioLinee

            If chkFIleOttimizzato.Checked = False Then
                ' Non-optimized output adds every row, descriptive ones included, and advances the
                ' line number.
                DettLinea.Add(DettLine)
                intContaRighe += 1

            Else
                ' Optimized output adds only non-descriptive rows; their text has already been
                ' merged into neighbouring lines.
                If DS_Linee.Tables(0).Rows(contadini31)("IDTipologiaArticolo") <> 99 Then
                    DettLinea.Add(DettLine)
                    intContaRighe += 1

                End If
            End If

        Next

        ' Receives every zero-price line recorded in the loop; with none, an empty list is passed.
        RegistraDocumentoConPrezziZero(righeDocumenti)

        'Spese
        Dim spesaPresente As Integer = clFatt.intIDSpesaDoc
        ' Declared outside the block because the VAT summary for the expense reuses the rounded
        ' price as its taxable amount.
        Dim valPrezzoUnit As Decimal
        Dim idIVASpese As Integer
        ' A positive expense adds one more line after the articles with quantity 1 and unit price
        ' equal to total, e.g. 10 gives "10.00" for both.
        If clFatt.valPrezzoSpesa > 0 Then
            Dim DettLine As New DettaglioLinee

            Dim valAliqIva As Decimal
            Dim valquantita As Decimal

            valquantita = FormatNumber(1, 2)
            valAliqIva = FormatNumber(clFatt.valAliqIVASpese, 2)
            valPrezzoUnit = FormatNumber(clFatt.valPrezzoSpesa, 2)

            DettLine.NumeroLinea = intContaRighe
            DettLine.Descrizione = clFatt.strDescrizioneSpesa
            DettLine.Quantita = Convert.ToString(valquantita).Replace(",", ".")
            DettLine.PrezzoUnitario = Convert.ToString(valPrezzoUnit).Replace(",", ".")
            DettLine.PrezzoTotale = Convert.ToString(valPrezzoUnit).Replace(",", ".")
            DettLine.AliquotaIVA = Convert.ToString(valAliqIva).Replace(",", ".")

            'Natura
            If clFatt.valAliqIVASpese = 0 And spesaPresente <> 0 Then

                ' Natura for a zero-rate expense comes from the expense record's VAT code; it is
                ' looked up only when the expense ID is non-zero.
                idIVASpese = cl._sqlScalar_int("SELECT IDCodiceIVA FROM SpeseDocumento WHERE IDSpesaDoc ='" & spesaPresente & "'", Nothing)
                Dim strNatura As String = cl.sqlScalar_str("SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva='" & idIVASpese & "'")
                DettLine.Natura = Trim(strNatura)

            End If

            DettLinea.Add(DettLine)
            intContaRighe += 1
        End If

        '***************************************************************************************************
        For contadini3 As Integer = 0 To DS_Riepilogo.Tables(0).Rows.Count - 1

            'inizio dei dati relativi ad un elemento di riepilogo
            '1 elemento per ogni codice iva
            '3/7/2020
            Dim DR As New DatiRiepilogo

            'Periodo 2.8.19
            Dim valAliqIva As Decimal = FormatNumber(DS_Riepilogo.Tables(0).Rows(contadini3)("AliquotaIVA"), 2)

            ' One summary entry per row of the VAT summary dataset, rounded to two decimals.
            Dim strAliqIVA As String = Convert.ToString(valAliqIva).Replace(",", ".")

            DR.AliquotaIVA = strAliqIVA

            'gestione inserimento codice natura per i casi in cui è stata espressa 
            'detrazione al 0
            If valAliqIva = 0 Then

                ' Zero rate: Natura from the row's VAT code, as for the lines.
                Dim intIDCodIVA As Integer = DS_Riepilogo.Tables(0).Rows(contadini3)("IDCodiceIva")
                Dim strNaturaIVA As String = cl.sqlScalar_str("SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva='" & intIDCodIVA & "'")
                '15/7/2020
                DR.Natura = Trim(strNaturaIVA)

            End If

            ' Taxable amount and tax come from the dataset totals, not from summing the lines
            ' built above.
            Dim valRigaImpon As Decimal = FormatNumber(DS_Riepilogo.Tables(0).Rows(contadini3)("TotImponibile"), 2)
            Dim strTotRigaImpon As String = Convert.ToString(valRigaImpon).Replace(",", ".")

            DR.ImponibileImporto = strTotRigaImpon

            '22/7/2020
            Dim valImpos As Decimal = FormatNumber(DS_Riepilogo.Tables(0).Rows(contadini3)("TotImposta"), 2)
            Dim StrValImpos As String = Convert.ToString(valImpos).Replace(",", ".")
            DR.Imposta = StrValImpos

            'riferimento normativo
            If valAliqIva = 0 Then
                ' Zero rate takes the VAT code's description as RiferimentoNormativo and writes no
                ' EsigibilitaIVA; otherwise the form text sets I, D or S, and text matching none
                ' leaves it unset.
                Dim intIDCodIVA As Integer = DS_Riepilogo.Tables(0).Rows(contadini3)("IDCodiceIva")
                Dim strRifamministrativo As String = cl.sqlScalar_str("SELECT Descrizione FROM TabellaCodiciIva WHERE IDCodiceIva='" & intIDCodIVA & "'")
                DR.RiferimentoNormativo = Trim(strRifamministrativo)
            Else

                Select Case _EsigibilitàIVA

                    Case "IVA ad esigibilità immediata (I)"
                        DR.EsigibilitaIVA = "I"
                    Case "IVA ad esigibilità differita (D)"
                        DR.EsigibilitaIVA = "D"
                    Case "scissione dei pagamenti (Split Payment)"
                        DR.EsigibilitaIVA = "S"
                        ' Split payment also sets a fixed normative reference text on the summary
                        ' entry.
                        DR.RiferimentoNormativo = "Art.17 TER DPR 633/72 e successive modifiche"

                End Select

            End If

            'scarico il record di riepilogo IVA
            DatiRiepi.Add(DR)
        Next

        ' The expense gets its own summary entry, separate from the dataset rows, even when its
        ' rate matches an existing one.
        If clFatt.valPrezzoSpesa > 0 Then


            Dim DR As New DatiRiepilogo

            Dim valAliqIva As Decimal = FormatNumber(clFatt.valAliqIVASpese, 2)

            Dim strAliqIVA As String = Convert.ToString(valAliqIva).Replace(",", ".")

            DR.AliquotaIVA = strAliqIVA

            'Se l'aliquota scelta risultasse a zero, occorre valorizzare
            'il tipo di natura se il tipo di documento emesso è fattura o 
            'nota di credito
            If clFatt.valAliqIVASpese = 0 And spesaPresente <> 0 Then

                idIVASpese = cl._sqlScalar_int("SELECT IDCodiceIVA FROM SpeseDocumento WHERE IDSpesaDoc ='" & spesaPresente & "'", Nothing)
                Dim strNatura As String = cl.sqlScalar_str("SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva='" & idIVASpese & "'")
                DR.Natura = Trim(strNatura)
            End If

            ' The taxable amount reuses valPrezzoUnit, assigned in the expense-line block under
            ' the same positive-price condition.
            DR.ImponibileImporto = Convert.ToString(valPrezzoUnit).Replace(",", ".")

            Dim decValimpos As Decimal

            ' Tax is computed here instead of read, e.g. 10 at 22% gives 2.2, rounded and
            ' formatted as "2.20".
            decValimpos = Convert.ToDecimal(clFatt.valPrezzoSpesa * valAliqIva / 100)

            decValimpos = FormatNumber(decValimpos, 2)
            DR.Imposta = Convert.ToString(decValimpos).Replace(",", ".")

            ' Zero rate with an expense record uses the VAT code description; otherwise
            ' esigibilità is set from the form text as above, without the split-payment reference.
            If valAliqIva = 0 And spesaPresente <> 0 Then
                Dim strRifamministrativo As String = cl.sqlScalar_str("SELECT Descrizione FROM TabellaCodiciIva WHERE IDCodiceIva='" & idIVASpese & "'")

                DR.RiferimentoNormativo = Trim(strRifamministrativo)

            Else
                Select Case _EsigibilitàIVA

                    Case "IVA ad esigibilità immediata (I)"
                        DR.EsigibilitaIVA = "I"
                    Case "IVA ad esigibilità differita (D)"
                        DR.EsigibilitaIVA = "D"
                    Case "scissione dei pagamenti (Split Payment)"
                        DR.EsigibilitaIVA = "S"

                End Select
            End If

            'scarico il record di riepilogo IVA
            DatiRiepi.Add(DR)

        End If


        DBeniServ.DettaglioLinee = DettLinea

        DBeniServ.DatiRiepilogo = DatiRiepi

        Body.DatiBeniServizi = DBeniServ
        'fine DatiBeniServizi

        Dim DatiPagam As New DatiPagamento
        Dim DetPag As List(Of DettaglioPagamento) = New List(Of DettaglioPagamento)

        'Carico le condizioni di pagamento
        DatiPagam.CondizioniPagamento = Trim(_CondizioniPagamento)

        Dim DS_Pagamenti As System.Data.DataSet = clFatt.DS_TabPagamenti

        'Ciclo di registazione delle singole rate
        For Conta3 As Integer = 0 To DS_Pagamenti.Tables(0).Rows.Count - 1

            ' One payment detail per instalment row, all with the same payment method code from
            ' the form.
            Dim DatiPag As New DettaglioPagamento
            'Carico la modalità di pagamento
            DatiPag.ModalitaPagamento = Trim(_CodificaTipoDiPagamento)
            DatiPag.DataScadenzaPagamento = clFatt.FormattaData(CDate(DS_Pagamenti.Tables(0).Rows(Conta3)("DataScadenzaRata")))

            ' Each instalment amount is rounded to two decimals; the due date must parse with
            ' CDate.
            Dim ValImpornoPag As Decimal = FormatNumber((DS_Pagamenti.Tables(0).Rows(Conta3)("ImportoRata")), 2)

            DatiPag.ImportoPagamento = Convert.ToString(ValImpornoPag).Replace(",", ".")

            'banca e IBAN esclusi per MP01 e MP08
            If _CodificaTipoDiPagamento <> "MP01" And Me._CodificaTipoDiPagamento <> "MP08" Then
                ' Bank and IBAN are written for every payment method except MP01 and MP08.
                DatiPag.IstitutoFinanziario = Trim(clFatt.strBanca)
                DatiPag.IBAN = Trim(clFatt.strIBAN)
            End If

            DetPag.Add(DatiPag)

        Next


        DatiPagam.DettaglioPagamento = DetPag

        Body.DatiPagamento = DatiPagam

        'Inserimento allegati

        Dim AltriAllegati As List(Of Allegati) = New List(Of Allegati)
        ' Only attachments linked to this document in TabDocumenti and flagged for export are
        ' included.
        Dim DS_Allegati As System.Data.DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & intIDDocumento & "' AND NomeTabella = 'TabDocumenti' AND EsportaInFattPA = 'True' ", "TabFileAllegati")

        For IndiceAllegati As Integer = 0 To DS_Allegati.Tables(0).Rows.Count - 1

            Dim Allegati As New Allegati
            Dim StrNomeFileAllegati As String = DS_Allegati.Tables(0).Rows(IndiceAllegati)("NomeFile").ToString()
            Dim strPERCORSO As String = DS_Allegati.Tables(0).Rows(IndiceAllegati)("Percorso").ToString()
            Dim strEstensioneFile As String = RicavaEstensioneFileDaPATH_NomeFile(strPERCORSO & "\" & StrNomeFileAllegati)

            ' The format is the extension without its dot, in lower case, e.g. ".PDF" becomes
            ' "pdf".
            strEstensioneFile = strEstensioneFile.Replace(".", "").ToLower()

            Allegati.NomeAttachment = StrNomeFileAllegati
            Allegati.FormatoAttachment = strEstensioneFile
            ' The content is whatever CodificaInBase64 returns for the folder and file name.
            Allegati.Attachment = CodificaInBase64(strPERCORSO, StrNomeFileAllegati)

            AltriAllegati.Add(Allegati)

        Next

        ' The list is always assigned; with no attachment rows it is empty.
        Body.Allegati = AltriAllegati

        APersona.FatturaElettronicaBody = Body

        'generazione del file XML associato alla fattura trattata
        Dim softroot As New Xml.Serialization.XmlRootAttribute()
        ' Overrides put the root element in the invoice schema namespace without changing the
        ' FatturaElettronica class attributes.
        softroot.Namespace = "http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2"
        Dim xOverRootAttrs As New Xml.Serialization.XmlAttributes()
        xOverRootAttrs.XmlRoot = softroot
        Dim xOver As New Xml.Serialization.XmlAttributeOverrides()

        xOver.Add(GetType(FatturaElettronica), xOverRootAttrs)

        Dim sAtt As New Xml.Serialization.XmlAttributes
        Dim xmlNode1 As New Xml.Serialization.XmlElementAttribute
        ' An empty namespace on the Header and Body elements writes them unqualified under the
        ' qualified root, as the schema expects.
        xmlNode1.Namespace = ""
        sAtt.XmlElements.Add(xmlNode1)

        xOver.Add(GetType(FatturaElettronica), "FatturaElettronicaHeader", sAtt)
        xOver.Add(GetType(FatturaElettronica), "FatturaElettronicaBody", sAtt)

        ' The versione attribute on the root carries the transmission format, the same value as
        ' FormatoTrasmissione.
        APersona.versione = Trim(_FormatoTrasmissione)

        Dim ser As New Xml.Serialization.XmlSerializer(APersona.GetType, xOver)

        'assegno gli spazi nomi
        Dim NameSp As New Xml.Serialization.XmlSerializerNamespaces()

        ' Since the root namespace maps to the "p" prefix, the root is written as
        ' p:FatturaElettronica, with ds and xsi also declared.
        NameSp.Add("ds", "http://www.w3.org/2000/09/xmldsig#")
        NameSp.Add("p", "http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2")
        NameSp.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")

        ' The progressive number is stored back into clFatt before the file is written.
        clFatt.NumProgressivoFileXML = intIDnumProgressivo
        Dim strPercorioFileXML As String
        ' The output folder depends on the alternate-output flag; the file name in strNomeFileXML
        ' must be set before this method runs.
        If _fileXmlOttimizzatoZenvobex = False Then
            strPercorioFileXML = Trim(_pathFileFattPA())
        Else
            strPercorioFileXML = Trim(_pathFileXMLPerZenvobex())
        End If

        Dim path As String = strPercorioFileXML & "\" & strNomeFileXML

        Try

            ' File.Create overwrites an existing file with the same name.
            Using AFileDaScrivere As System.IO.FileStream = System.IO.File.Create(path)

                ' UTF8Encoding(False) writes UTF-8 with no byte-order mark.
                Using sWriter As New IO.StreamWriter(AFileDaScrivere, New System.Text.UTF8Encoding(False))
                    ser.Serialize(sWriter, APersona, NameSp)
                End Using

            End Using

            ' 17 Luglio 2020
            ' lettura e verifica del file xml appena generato - 
            '     occorre leggere e caricare il file XML appena scritto per individuare eventuali errori
            '     di struttura del file che devono essere tracciati e segnalati
            Dim XmlAppena As New XmlDocument()
            ' Reading the file back with XmlDocument.Load raises XmlException if the written text
            ' is not well-formed, which routes to the structural-error message.
            XmlAppena.PreserveWhitespace = True
            XmlAppena.Load(path) ' lettura immediata nel file XML appena generato 

        Catch ex As System.Xml.XmlException
            ' On a structural error the file stays on disk, but the method exits before
            ' TabElencoFatturePA is updated, so the invoice is not marked as generated.
            MessageBox.Show("Il file XML è stato creato ma contiene un errore di struttura." & vbCrLf &
                            "File: " & path & vbCrLf &
                            "Riga: " & ex.LineNumber.ToString() & vbCrLf &
                            "Posizione: " & ex.LinePosition.ToString() & vbCrLf &
                            ex.Message, "Errore XML fattura elettronica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Catch ex As Exception
            ' Any other failure (folder, file access, serialization) is shown and also exits
            ' before the update.
            MessageBox.Show("Errore durante la creazione del file XML della fattura elettronica." & vbCrLf &
                            ex.Message, "Errore fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '---------------------------------------------------------------------------------------------------------------------

        'Provvedo ad aggiornare il record associato al documento nella tab elnco fatture in modo tale 
        'da avere trccia del pasaggio dell'xml associato
        Dim sSql18 As String = "UPDATE TabElencoFatturePA " &
                           " SET NumProgressivo = '" & intIDnumProgressivo & "' , XMLGenerato = 'True' " &
                           "WHERE IDDocumento = '" & intIDDocumento & "'"

        ' Reached only after a successful write and reload; sets XMLGenerato and stores the same
        ' progressive number used in the file.
        cl._sql_comando(sSql18, "")

    End Sub
End Class
