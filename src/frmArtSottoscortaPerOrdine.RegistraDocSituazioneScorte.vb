Imports System.Drawing.Printing
Imports System
Imports ClosedXML
Imports ClosedXML.Excel
Imports System.Security.Principal
Imports Bukimedia.PrestaSharp.Factories

Public Partial Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps must run in this order: limit check, numbering, supplier lookup, header
    ''' registration, ID lookup, detail rows, owner refresh. Each step needs a value produced by
    ''' an earlier one. The document type comes from the intTipoDocumento field;
    ''' collectionArtSelezionati and intIDFornitoreRif are passed on unchanged to the detail
    ''' writer and the master-data lookup.
    ''' </summary>
    Public Sub RegistraNuovoDoc_Form_SituazioniScorte(ByVal collectionArtSelezionati As Collection,
                                                      intIDFornitoreRif As Integer,
                                                      intIDtipoDoc As Integer) 'Registra nuovo Ordine a Fornitore 
        Dim strDescAliquotaIVA As String
        Dim datadocumento As Date
        Dim strDatadocumento As String
        Dim strTemp2 As String
        Dim strDataConsegna As String
        Dim strCodNumSecondaria As String
        Dim strProgressivo As String
        Dim strProtocolloDocumento As String
        Dim strTestoScadenze As String
        Dim dblTotaleIva As Decimal
        Dim intNumColliDoc As Integer
        Dim intCodSede As Integer
        Dim dblPercMaggiorazione As Single
        Dim dblPercentualeSconto1 As Decimal
        Dim dblPercentualeSconto2 As Decimal
        Dim dblPercSpeseTrasporto As Single
        Dim dblPercImponibileSpese As Single
        Dim dblAcconto As Decimal
        Dim dblTotaleImponibile As Decimal
        Dim intTipoMetodoConferma As Integer
        Dim dblSpeseTrasportoCliente As Decimal
        Dim dblSpeseIncassoCliente As Decimal
        Dim dblSpeseCassaPrevidenziale As Decimal
        Dim dblSpeseAltroCliente As Decimal
        Dim dblTotaleScontoMerce As Decimal
        Dim dblTotaleScontoMerceReale As Decimal
        Dim dblPercSpeseCassaPrevidenziale As Single
        Dim dblPercSpeseAltro As Single
        Dim dblPercSpeseIncasso As Single
        Dim blnNoAcconto As Boolean
        Dim intIDTipologia As Integer
        Dim intTipoContatto As Integer
        Dim intIDZonaCliente As Integer
        Dim strDescrNominativoOrdinante As String
        Dim strIndirizzoOrdinante As String
        Dim strCittaOrdinante As String
        Dim strProvinciaOrdinante As String
        Dim strCapOrdinante As String
        Dim strNazioneOrdinante As String
        Dim rs As Data.DataSet
        Dim dtDataGenerazione As DateTime
        Dim strTesto As String
        Dim intOraGenerazione As String
        Dim intMinutiGenerazione As String
        Dim intSecondiGenerazione As String

        Dim strHashCassa As String
        Dim strTimeZoneCassa As String
        Dim intCategoriaCliente As Integer
        Dim blnCliFornAbbOpzionatoDalServer As Boolean
        Dim blnPrezziIvatiOpzionatoDalServer As Boolean
        Dim intEntePubblico As Integer

        Dim Prog As Integer

        Dim strRagSociale As String
        Dim strind As String
        Dim strCittaCliente As String
        Dim strProvCliente As String
        Dim strCapCliente As String
        Dim strNazCliente As String
        Dim strPivaCliente As String
        Dim strCodFisc As String

        Dim dblPercRitenutaAcconto As Decimal
        Dim strDatiDocOrigine As String

        Dim intIDCommessa As Integer

        Dim intIDTipoPagamento As Integer
        Dim strCodCliFornAmpl As String
        Dim strRiferimentoOrdine As String

        Dim strRifDocFornit As String

        ' When the limit is exceeded nothing is written, no number is consumed and the owner
        ' form is not refreshed; only the warning is shown.
        If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbNewLine &
                            "Per acquistare la versione completa contattare Altavia Srl " & vbNewLine &
                            "email: info@altavia.example sito web: http://www.altavia.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' A failure to launch the browser is swallowed, so the method still returns
            ' normally after the warning.
            Try
                System.Diagnostics.Process.Start("http://www.altavia.example")
            Catch ex As Exception

            End Try
        Else
            strDescAliquotaIVA = ""

            ' Only the date part of DataNow() is kept, so the document carries no time of day.
            datadocumento = DataNow().Date

            ' The short-date string follows the current culture; it is parsed back with CDate
            ' for registration, so both conversions must use the same culture.
            strDatadocumento = datadocumento.ToShortDateString

            strDataConsegna = ""
            ' The year from the owner form is overwritten here, so numbering always uses the
            ' year of the document date.
            intAnnoDocumento = Convert.ToInt32(datadocumento.Year)

            'controllare se c'è una numerazione secondaria associata
            strCodNumSecondaria = ModSQL_NumSecondariaDoc.SQL_NumerazionePredef(intTipoDocumento)
            ' A secondary code of zero length is turned into Nothing, so the numbering query
            ' and the protocol both treat it as absent rather than as an empty code.
            If VerificaLunghezzaNulla.Len2(strCodNumSecondaria) = 0 Then
                strCodNumSecondaria = Nothing
            End If

            ' Holds the separator and year suffix that go between the progressive number and
            ' any secondary code.
            strTemp2 = Trim("/" & Convert.ToString(intAnnoDocumento))

            ' The progressive is returned as a string and later converted with Convert.ToInt32
            ' for registration, so it must hold only digits.
            strProgressivo = SQL_NuovoNumeroDoc(intAnnoDocumento, strCodNumSecondaria, intTipoDocumento)

            ' Example: progressive 15 with secondary code B gives 15/ plus the year plus B.
            ' With no secondary code, Nothing concatenates as empty text, so the result ends
            ' at the year.
            strProtocolloDocumento = Trim(strProgressivo) & strTemp2 & Trim(strCodNumSecondaria)

            strTestoScadenze = ""

            dblTotaleIva = 0
            intNumColliDoc = 0
            intCodSede = 0
            dblPercMaggiorazione = 0
            dblPercentualeSconto1 = 0
            dblPercentualeSconto2 = 0
            dblPercSpeseTrasporto = 0
            ' The order header starts with every charge, discount, percentage and total at
            ' zero except this one, which is set to 100. The header therefore carries no
            ' amounts of its own when registered.
            dblPercImponibileSpese = 100
            dblAcconto = 0
            dblTotaleImponibile = Convert.ToDecimal(0)
            intTipoMetodoConferma = 0

            dblSpeseTrasportoCliente = 0
            dblSpeseIncassoCliente = 0
            dblSpeseCassaPrevidenziale = 0
            dblSpeseAltroCliente = 0
            dblTotaleScontoMerce = 0
            dblTotaleScontoMerceReale = 0
            dblPercSpeseCassaPrevidenziale = 0
            dblPercSpeseAltro = 0
            dblPercSpeseIncasso = 0

            ' dblAcconto was just set to 0, so this branch always sets blnNoAcconto to True.
            If dblAcconto <= 0 Then
                blnNoAcconto = True
            Else
                blnNoAcconto = False
            End If

            strRagSociale = ""
            strind = ""
            strCittaCliente = ""
            strProvCliente = ""
            strCapCliente = ""
            strNazCliente = ""
            strPivaCliente = ""
            strCodFisc = ""
            strDescrNominativoOrdinante = ""
            strIndirizzoOrdinante = ""
            strCittaOrdinante = ""
            strProvinciaOrdinante = ""
            strCapOrdinante = ""
            strNazioneOrdinante = ""

            ' The public intIDCliente field now holds the supplier's ID. The category lookup,
            ' the registration and the detail rows all read it from here.
            intIDCliente = intIDFornitoreRif

            ' If the query returns no row, every name and address field stays empty and the
            ' type and contact values keep their default of 0. If it returns several rows, the
            ' last row wins.
            rs = SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitoreRif & "'")
            For Prog = 0 To rs.Tables(0).Rows.Count - 1
                intIDTipologia = rs.Tables(0).Rows(Prog).Item("IDTipologia")
                intTipoContatto = rs.Tables(0).Rows(Prog).Item("TipoContatto").ToString
                strRagSociale = rs.Tables(0).Rows(Prog).Item("DescrizioneNominativo").ToString

                strind = rs.Tables(0).Rows(Prog).Item("Indirizzo").ToString
                strCittaCliente = rs.Tables(0).Rows(Prog).Item("Città").ToString
                strProvCliente = rs.Tables(0).Rows(Prog).Item("Provincia").ToString
                strCapCliente = rs.Tables(0).Rows(Prog).Item("Cap").ToString
                strNazCliente = rs.Tables(0).Rows(Prog).Item("Nazione").ToString

                strPivaCliente = rs.Tables(0).Rows(Prog).Item("Piva").ToString
                strCodFisc = rs.Tables(0).Rows(Prog).Item("CodiceFiscale").ToString

                ' The ordering party is the supplier itself, so its block duplicates the
                ' supplier's name and address.
                strDescrNominativoOrdinante = strRagSociale
                strIndirizzoOrdinante = strind
                strCittaOrdinante = strCittaCliente
                strProvinciaOrdinante = strProvCliente
                strCapOrdinante = strCapCliente
                strNazioneOrdinante = strNazCliente
            Next

            strTesto = strNomeDocumento & " N° " & strProtocolloDocumento & " (" & strRagSociale & ")  - del " & strDatadocumento

            dtDataGenerazione = Now

            intOraGenerazione = dtDataGenerazione.Hour.ToString()
            intMinutiGenerazione = dtDataGenerazione.Minute.ToString()
            intSecondiGenerazione = dtDataGenerazione.Second.ToString()

            strHashCassa = ""
            ' The value stored in strTimeZoneCassa is the terminal identifier. It is stored
            ' with the document and later used to find the document just registered.
            strTimeZoneCassa = Trim(_IdentificativoCASSA())

            ' The category is read for the supplier ID assigned above, not for any customer.
            intCategoriaCliente = SQL_RecuperaIDCategoriaCliente(intIDCliente)
            blnCliFornAbbOpzionatoDalServer = False
            blnPrezziIvatiOpzionatoDalServer = False

            intEntePubblico = 0
            intIDCommessa = 0

            strDatiDocOrigine = ""
            dblPercRitenutaAcconto = 0
            strRiferimentoOrdine = ""
            strCodCliFornAmpl = ""
            strRifDocFornit = ""
            intIDTipoPagamento = 0

            ' Arguments are positional and must match the registration routine's parameter
            ' order exactly. The delivery date is empty here, so it passes as a null Date?
            ' rather than failing in CDate.
            ModSQL_AggDocumenti.SQL_RegistraNuovoDoc(intTipoDocumento,
                                 strDescAliquotaIVA,
                                 intIDCliente,
                                 intTipoContatto,
                                 intIDTipologia,
                                 strRagSociale,
                                 strind,
                                 strCittaCliente,
                                 strProvCliente,
                                 strCapCliente,
                                 strNazCliente,
                                 strPivaCliente,
                                 strCodFisc,
                                 strDescrNominativoOrdinante,
                                 strIndirizzoOrdinante,
                                 strCittaOrdinante,
                                 strProvinciaOrdinante,
                                 strCapOrdinante,
                                 strNazioneOrdinante,
                                 intIDZonaCliente,
                                 Convert.ToInt32(strProgressivo),
                                 strCodNumSecondaria,
                                 strProtocolloDocumento,
                                 intAnnoDocumento,
                                 CDate(strDatadocumento),
                                 "",
                                 "",
                                 strDatiDocOrigine,
                                 "",
                                 "",
                                 "",
                                 "",
                                 dblPercMaggiorazione,
                                 dblSpeseTrasportoCliente,
                                 dblSpeseIncassoCliente,
                                 dblSpeseCassaPrevidenziale,
                                 dblSpeseAltroCliente,
                                 "",
                                 "",
                                 If(strDataConsegna = "", CType(Nothing, Date?), CDate(strDataConsegna)),
                                 "",
                                 intNumColliDoc,
                                 intIDUtenteConnesso,
                                 intCodSede,
                                 "",
                                 dblPercentualeSconto1,
                                 dblPercentualeSconto2,
                                 "",
                                 dblTotaleScontoMerce,
                                 dblTotaleScontoMerceReale,
                                 dblPercSpeseTrasporto,
                                 dblPercImponibileSpese,
                                 dblPercSpeseIncasso,
                                 dblPercSpeseCassaPrevidenziale,
                                 dblPercSpeseAltro,
                                 dblTotaleImponibile,
                                 dblAcconto,
                                 dblTotaleIva,
                                 blnNoAcconto,
                                 "",
                                 Nothing,
                                 "",
                                 Nothing,
                                 strTimeZoneCassa,
                                 strHashCassa,
                                 False,
                                 intCategoriaCliente,
                                 blnCliFornAbbOpzionatoDalServer,
                                 blnPrezziIvatiOpzionatoDalServer,
                                 intEntePubblico,
                                 strTestoScadenze,
                                 intTipoMetodoConferma,
                                 intIDCommessa,
                                 0,
                                 dblPercRitenutaAcconto,
                                 0D,
                                 False,
                                 strRiferimentoOrdine,
                                 strCodCliFornAmpl,
                                 strRifDocFornit,
                                 intIDTipoPagamento,
                                 "")
            ' This lookup depends on the registration just done. It uses the same document
            ' type and terminal identifier to pick out the newest document from this terminal.
            intIDDocumentoOrdine = SQL_UltimoIDDocRegistrato(intTipoDocumento, strTimeZoneCassa)

            'Richiamo la Sub per inserire i Nuovi Articoli nella tabella 
            ScriviNeiDettagli(intIDDocumentoOrdine, collectionArtSelezionati, intIDCliente)

            ' Throws if Owner is Nothing or is not a Form_SituazioniScorte. The refresh runs
            ' only after the order and its rows are written, so the stock overview reflects
            ' the new order.
            CType(Me.Owner, Form_SituazioniScorte).FiltraSituazioneScorte()
        End If

    End Sub

End Class
