Imports System.Data.SqlClient
''' <summary>
''' Gathers every value an electronic invoice to a public body needs and exposes each one as a
''' property over a private field. DatiFattura is the entry point. It reads the document header by
''' ID, then calls the loaders for detail lines, customer, VAT summary, payments and issuing
''' company, and each loader caches its DataSet in a field. NuovoNumProgressivo and NOmeFIleXML
''' produce the file number and name. The Registra and Modifica methods write the register tables
''' with parameterized commands. Most values are only filled after DatiFattura has run on the same
''' instance.
''' </summary>
Public Class ClDatiDocumento
    Private _NomeFileXML As String
    ''' <summary>
    ''' Progressive number of the XML file. NuovoNumProgressivo writes it when its query succeeds,
    ''' or it is set through NumProgressivoFileXML. The NOmeFIleXML getter reads it.
    ''' </summary>
    Private _NumProgressivoFile As Integer

    ''' <summary>
    ''' Each DataSet field caches the last result of its loader: funcDSTabDocumenti,
    ''' funcDSTabDettDocumenti, DSTabCodificaFattPA, SQL_DSAnagrafica, SQL_DSAZIENDA, _RiepilogoIva
    ''' or _TabPagamenti. Every reload replaces it, so it holds only the most recent call's rows.
    ''' </summary>
    Private _DsDocumenti As DataSet
    Private _DsDettDocumenti As DataSet
    Private _DsTabCodificaFattPA As DataSet
    Private _DsTabAnagrafica As DataSet
    Private _DSTabAzienda As DataSet
    Private _DSRiepilogoIva As DataSet
    Private _DSTabPagamenti As DataSet
    Private _IDDocumento As Integer
    Private _IDTipoDocumento As Integer
    Private _Numerazione As String
    Private _NumSec As String
    Private _NumeroDocumento As String
    ''' <summary>
    ''' Expense amount. A null column, or one whose Len2 test equals Nothing, leaves Nothing here,
    ''' which for Decimal is 0. No expense and a zero expense therefore look the same to readers of
    ''' valPrezzoSpesa.
    ''' </summary>
    Private _PrezzoSpesa As Decimal
    Private _AliqIVASpese As Decimal
    Private _DescrizioneSpesa As String
    Private _IDSpesaDoc As Integer
    Private _CodDocumento As String
    Private _DescrizioneDocumento As String
    Private _DataDocumento As DateTime
    Private _ImportoTotDoc As Decimal
    Private _TotaleImponibile As Decimal
    Private _TotaleIva As Decimal
    ''' <summary>
    ''' Filled from the document's IDAnagrafica column and held as text. The Integer property and
    ''' the call to DatiAnagrafica depend on VB's implicit conversion between String and Integer.
    ''' </summary>
    Private _IDAnagrafica As String
    ''' <summary>
    ''' Withholding amount and percentage are stored as Single, which keeps about seven significant
    ''' digits of the database value.
    ''' </summary>
    Private _valRitAcconto As Single
    Private _percRitAcconto As Single
    Private _IDModPagamento As Integer
    Private _CodificaPA As String
    Private _IvaSospesa As Boolean
    Private _NettoAPagare As Decimal
    Private _IDBanca As Integer
    ''' <summary>
    ''' Customer subject type, set from the IDTipologia column through DbInteger and kept as text.
    ''' The Integer property intIDTipologiaSoggetto converts it in both directions.
    ''' </summary>
    Private _IDTipologiaSoggetto As String
    Private _Denominazione As String
    Private _Cognome As String
    Private _Nome As String
    Private _PartitaIva As String
    Private _CodFiscale As String
    ''' <summary>
    ''' Recipient fields from _Denominazione to _CodUfficioPA below are all filled by DatiAnagrafica
    ''' from the first ANAGRAFICA row for the customer.
    ''' </summary>
    Private _PECDestinatario As String
    Private _Indirizzo As String
    Private _Città As String
    Private _provincia As String
    Private _cap As String
    Private _nazione As String
    Private _IBAN As String
    Private _Banca As String
    Private _CodUfficioPA As String
    ''' <summary>
    ''' Fields named Cedente describe the issuing company. DatiAzienda overwrites all of them from
    ''' the AZIENDA row each time it runs.
    ''' </summary>
    Private _PartitaIvaCedente As String
    Private _DenominazioneCedente As String
    Private _IndirizzoCedente As String
    Private _ComuneCedente As String
    Private _CapCedente As String
    Private _ProvCedente As String
    Private _NazCedente As String
    Private _CodiceNazCedente As String
    Private _CodRegimeFiscaleCedente As String
    Private _DescrRegimeFiscaleCedente As String
    Private _CapSocialeCedente As String
    Private _SocioUnicoCedente As Boolean
    Private _REACedente As String
    Private _InLiquidazioneCedente As Boolean
    Private _ProvUfficioREA As String
    Private _CodiceIdentificativoFiscCedente As String
    Private _CodiceFiscaleCedente As String
    ''' <summary>
    ''' Trasmittente fields come from the same company row: its CodiceFiscale, Telefono1 and Email
    ''' columns.
    ''' </summary>
    Private _CodIDFIscaleTrasmittente As String
    Private _NumTelefonoTrasmittente As String
    Private _IndirizzoEmailTrasmittente As String
    Private _CodiceIdentificativoFiscTrasmittente As String
    Private _PACodiceDoc As String
    Private _PANomeDoc As String
    Private _PACodRegimeFiscalec As String
    Private _ID As String


    ''' <summary>
    ''' Customer ID from the last document loaded by DatiFattura, which then passes it to
    ''' DatiAnagrafica to fill the recipient fields.
    ''' </summary>
    Property IDAnagrafica() As Integer
        Get
            Return _IDAnagrafica
        End Get
        Set(ByVal value As Integer)
            _IDAnagrafica = value
        End Set
    End Property


    ''' <summary>
    ''' Bank linked to the document. It is 0 when the document row has a null IDBanca, and it is the
    ''' key used to look up strIBAN and strBanca.
    ''' </summary>
    Property IDBancaBeneficiarioDoc() As Integer
        Get
            Return _IDBanca
        End Get
        Set(ByVal value As Integer)
            _IDBanca = value
        End Set
    End Property

    ''' <summary>
    ''' Payment method ID from the document row. DatiFattura turns it into strCodificaPA by first
    ''' looking up the method's TipoPagamento text, then matching that text in TabCodificaFattPA.
    ''' </summary>
    Property IDModPagamento() As Integer
        Get
            Return _IDModPagamento
        End Get
        Set(ByVal value As Integer)
            _IDModPagamento = value
        End Set
    End Property
    ''' <summary>
    ''' Code from the TabCodificaFattPA row with TipoCodifica 'MP' whose Descrizione equals the
    ''' payment method's TipoPagamento text. The match is on exact text, so renaming a payment type
    ''' changes which code is found.
    ''' </summary>
    Property strCodificaPA() As String
        Get
            Return _CodificaPA
        End Get
        Set(ByVal value As String)
            _CodificaPA = value
        End Set
    End Property


    ''' <summary>
    ''' Call NuovoNumProgressivo before reading NOmeFIleXML. Until then this value is 0, and the
    ''' file name ends in _00000.xml.
    ''' </summary>
    Property NumProgressivoFileXML() As Integer
        Get
            Return _NumProgressivoFile
        End Get
        Set(ByVal value As Integer)
            _NumProgressivoFile = value
        End Set
    End Property
    ''' <summary>
    ''' Built fresh on every read from the company's country code, its VAT number and the
    ''' progressive number. The getter ignores whatever was last assigned through the setter.
    ''' </summary>
    Property NOmeFIleXML() As String
        Get

            Dim valProgressivo As String = "00000.##"
            Dim Progr As Integer = NumProgressivoFileXML
            ' Reloads the company data so that strCodiceNazCedente and strPivaCedente are filled
            ' before they are joined. Without this call both are Nothing, and the concatenation
            ' yields a name that starts with the underscore, such as _00042.xml.
            DatiAzienda()
            ' With country code IT, VAT number 01234567890 and progressive 42, the format 00000.##
            ' pads to five digits and drops the unused decimal part. The result is
            ' IT01234567890_00042.xml. A number above 99999 keeps all its digits, so 123456 gives
            ' _123456.xml.
            Dim Nomefile As String = strCodiceNazCedente & strPivaCedente & "_" & Progr.ToString(valProgressivo) & ".xml"


            Return Nomefile
        End Get
        Set(ByVal value As String)
            _NomeFileXML = value
        End Set
    End Property

    Property IDDocumento() As Integer
        Get
            Return _IDDocumento
        End Get
        Set(ByVal value As Integer)
            _IDDocumento = value
        End Set
    End Property

    ''' <summary>
    ''' Taken from the TipoDocumento column of the document row, not from a column of the same name.
    ''' </summary>
    Property IDTipoDocumento() As Integer
        Get
            Return _IDTipoDocumento
        End Get
        Set(ByVal value As Integer)
            _IDTipoDocumento = value
        End Set
    End Property

    Property DS_Azienda() As DataSet
        Get
            Return _DSTabAzienda
        End Get
        Set(ByVal value As DataSet)
            _DSTabAzienda = value
        End Set
    End Property

    Property DS_TabAnagrafica() As DataSet
        Get
            Return _DsTabAnagrafica
        End Get
        Set(ByVal value As DataSet)
            _DsTabAnagrafica = value
        End Set
    End Property

    Property DS_TabCodificaFattPA() As DataSet
        Get
            Return _DsTabCodificaFattPA
        End Get
        Set(ByVal value As DataSet)
            _DsTabCodificaFattPA = value
        End Set
    End Property
    ''' <summary>
    ''' From the document's TotaleIvato column. valTotaleImponibile and valTotaleIva come from
    ''' TotaleImponibile and TotaleIVA in the same row.
    ''' </summary>
    Property valImportoTotDoc() As Decimal
        Get
            Return _ImportoTotDoc
        End Get
        Set(ByVal value As Decimal)
            _ImportoTotDoc = value
        End Set
    End Property

    Property valTotaleImponibile() As Decimal
        Get
            Return _TotaleImponibile
        End Get
        Set(ByVal value As Decimal)
            _TotaleImponibile = value
        End Set
    End Property

    Property valTotaleIva() As Decimal
        Get
            Return _TotaleIva
        End Get
        Set(ByVal value As Decimal)
            _TotaleIva = value
        End Set
    End Property

    ''' <summary>
    ''' From the NettoAPagare column. It is read without a null check, like the other totals.
    ''' </summary>
    Property valNettoAPagare() As Decimal
        Get
            Return _NettoAPagare
        End Get
        Set(ByVal value As Decimal)
            _NettoAPagare = value
        End Set
    End Property

    Property valPrezzoSpesa() As Decimal
        Get
            Return _PrezzoSpesa
        End Get
        Set(ByVal value As Decimal)
            _PrezzoSpesa = value
        End Set
    End Property

    Property valAliqIVASpese() As Decimal
        Get
            Return _AliqIVASpese
        End Get
        Set(ByVal value As Decimal)
            _AliqIVASpese = value
        End Set
    End Property
    Property strDescrizioneSpesa() As String
        Get
            Return _DescrizioneSpesa
        End Get
        Set(ByVal value As String)
            _DescrizioneSpesa = value
        End Set
    End Property

    Property intIDSpesaDoc() As Integer
        Get
            Return _IDSpesaDoc
        End Get
        Set(ByVal value As Integer)
            _IDSpesaDoc = value
        End Set
    End Property
    ''' <summary>
    ''' Withholding amount from the RitAcconto column, returned as Single.
    ''' </summary>
    Property valRitAcconto() As Single
        Get
            Return _valRitAcconto
        End Get
        Set(ByVal value As Single)
            _valRitAcconto = value
        End Set
    End Property
    Property valpercRitAcconto() As Single
        Get
            Return _percRitAcconto
        End Get
        Set(ByVal value As Single)
            _percRitAcconto = value
        End Set
    End Property

    Property bitIvaSospesa() As Boolean
        Get
            Return _IvaSospesa
        End Get
        Set(ByVal value As Boolean)
            _IvaSospesa = value
        End Set
    End Property
    ''' <summary>
    ''' Empty string, not Nothing, when the document's CodDocumento is null.
    ''' </summary>
    Property strCodDocumento() As String
        Get
            Return _CodDocumento
        End Get
        Set(ByVal value As String)
            _CodDocumento = value
        End Set
    End Property

    Property strDescrizioneDoc() As String
        Get
            Return _DescrizioneDocumento
        End Get
        Set(ByVal value As String)
            _DescrizioneDocumento = value
        End Set
    End Property
    Property strNumerazione As String
        Get
            Return _Numerazione
        End Get
        Set(value As String)
            _Numerazione = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing, not an empty string, when NumSec is null, so callers must test for Nothing before
    ''' using it as text.
    ''' </summary>
    Property strNumSec As String
        Get
            Return _NumSec
        End Get
        Set(value As String)
            _NumSec = value
        End Set
    End Property


    Property strNumeroDocumento As String
        Get
            Return _NumeroDocumento
        End Get
        Set(value As String)
            _NumeroDocumento = value
        End Set
    End Property
    ''' <summary>
    ''' Holds a date with no time part. DatiFattura sets it to today when the stored date is missing
    ''' or cannot be read.
    ''' </summary>
    Property strDataDOc As DateTime
        Get
            Return _DataDocumento
        End Get
        Set(ByVal value As DateTime)
            _DataDocumento = value
        End Set
    End Property
    ''' <summary>
    ''' Converts the text held in _IDTipologiaSoggetto to Integer on read, and stores the Integer as
    ''' text on write.
    ''' </summary>
    Property intIDTipologiaSoggetto() As Integer
        Get
            Return _IDTipologiaSoggetto
        End Get
        Set(ByVal value As Integer)
            _IDTipologiaSoggetto = value
        End Set
    End Property

    Property strDenominazione() As String
        Get
            Return _Denominazione
        End Get
        Set(ByVal value As String)
            _Denominazione = value
        End Set
    End Property

    Property strCognome() As String
        Get
            Return _Cognome
        End Get
        Set(ByVal value As String)
            _Cognome = value
        End Set
    End Property

    Property strNome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            _Nome = value
        End Set
    End Property

    Property strPartitaIva() As String
        Get
            Return _PartitaIva
        End Get
        Set(ByVal value As String)
            _PartitaIva = value
        End Set
    End Property

    Property strCodFIscale() As String
        Get
            Return _CodFiscale
        End Get
        Set(ByVal value As String)
            _CodFiscale = value
        End Set
    End Property

    Property strPECDestinatario() As String
        Get
            Return _PECDestinatario
        End Get
        Set(ByVal value As String)
            _PECDestinatario = value
        End Set
    End Property
    Property strCittà() As String
        Get
            Return _Città
        End Get
        Set(ByVal value As String)
            _Città = value
        End Set
    End Property

    ''' <summary>
    ''' Upper-cased by DatiAnagrafica. strProvCedente gets the same treatment in DatiAzienda.
    ''' </summary>
    Property strProvincia() As String
        Get
            Return _provincia
        End Get
        Set(ByVal value As String)
            _provincia = value
        End Set
    End Property

    Property strCap() As String
        Get
            Return _cap
        End Get
        Set(ByVal value As String)
            _cap = value
        End Set
    End Property

    Property strNazione() As String
        Get
            Return _nazione
        End Get
        Set(ByVal value As String)
            _nazione = value
        End Set
    End Property
    Property strIndirizzo() As String
        Get
            Return _Indirizzo
        End Get
        Set(ByVal value As String)
            _Indirizzo = value
        End Set
    End Property

    ''' <summary>
    ''' Looked up in TabBanche by the document's IDBanca each time DatiFattura processes a header
    ''' row.
    ''' </summary>
    Property strIBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            _IBAN = value
        End Set
    End Property
    Property strCodUfficioPA() As String
        Get
            Return _CodUfficioPA
        End Get
        Set(ByVal value As String)
            _CodUfficioPA = value
        End Set
    End Property
    Property strBanca() As String
        Get
            Return _Banca
        End Get
        Set(ByVal value As String)
            _Banca = value
        End Set
    End Property

    ''' <summary>
    ''' Header rows of the last document loaded by funcDSTabDocumenti. The query filters by
    ''' IDDocumento, so it normally holds a single row.
    ''' </summary>
    Property DS_Documenti() As DataSet
        Get
            Return _DsDocumenti
        End Get
        Set(ByVal value As DataSet)
            _DsDocumenti = value
        End Set
    End Property

    ''' <summary>
    ''' Detail lines of the document in nPos order, each with the VAT code description joined in as
    ''' DescrizioneIva.
    ''' </summary>
    Property DS_DettDocumenti() As DataSet
        Get
            Return _DsDettDocumenti
        End Get
        Set(ByVal value As DataSet)
            _DsDettDocumenti = value
        End Set
    End Property

    ''' <summary>
    ''' One row per VAT code and rate of the document, with summed taxable amount and tax, built by
    ''' _RiepilogoIva.
    ''' </summary>
    Property DS_RiepilogoIva() As DataSet
        Get
            Return _DSRiepilogoIva
        End Get
        Set(ByVal value As DataSet)
            _DSRiepilogoIva = value
        End Set
    End Property

    ''' <summary>
    ''' Payment rows of the document from TabPagamenti, loaded by _TabPagamenti.
    ''' </summary>
    Property DS_TabPagamenti() As DataSet
        Get
            Return _DSTabPagamenti
        End Get
        Set(ByVal value As DataSet)
            _DSTabPagamenti = value
        End Set
    End Property
    Property strPivaCedente() As String
        Get
            Return _PartitaIvaCedente
        End Get
        Set(ByVal value As String)
            _PartitaIvaCedente = value
        End Set
    End Property

    Property strCodIDFIscaleTrasmittente() As String
        Get
            Return _CodIDFIscaleTrasmittente
        End Get
        Set(ByVal value As String)
            _CodIDFIscaleTrasmittente = value
        End Set
    End Property

    Property strIndirizzoEmailTrasmittente() As String
        Get
            Return _IndirizzoEmailTrasmittente
        End Get
        Set(ByVal value As String)
            _IndirizzoEmailTrasmittente = value
        End Set
    End Property

    Property strNumTelefonoTrasmittente() As String
        Get
            Return _NumTelefonoTrasmittente
        End Get
        Set(ByVal value As String)
            _NumTelefonoTrasmittente = value
        End Set
    End Property

    Property strDenominazioneCedente() As String
        Get
            Return _DenominazioneCedente
        End Get
        Set(ByVal value As String)
            _DenominazioneCedente = value
        End Set
    End Property

    Property strCodRegimeFiscaleCedente() As String
        Get
            Return _CodRegimeFiscaleCedente
        End Get
        Set(ByVal value As String)
            _CodRegimeFiscaleCedente = value
        End Set
    End Property
    Property strDescrRegimeFiscaleCedente() As String
        Get
            Return _DescrRegimeFiscaleCedente
        End Get
        Set(ByVal value As String)
            _DescrRegimeFiscaleCedente = value
        End Set
    End Property
    Property strIndirizzoCedente() As String
        Get
            Return _IndirizzoCedente
        End Get
        Set(ByVal value As String)
            _IndirizzoCedente = value
        End Set
    End Property
    Property strComuneCedente() As String
        Get
            Return _ComuneCedente
        End Get
        Set(ByVal value As String)
            _ComuneCedente = value
        End Set
    End Property

    Property strCapCedente() As String
        Get
            Return _CapCedente
        End Get
        Set(ByVal value As String)
            _CapCedente = value
        End Set
    End Property

    Property strProvCedente() As String
        Get
            Return _ProvCedente
        End Get
        Set(ByVal value As String)
            _ProvCedente = value
        End Set
    End Property


    ''' <summary>
    ''' From the company's CodStato column. It forms the first part of the XML file name.
    ''' </summary>
    Property strCodiceNazCedente() As String
        Get
            Return _CodiceNazCedente
        End Get
        Set(ByVal value As String)
            _CodiceNazCedente = value
        End Set
    End Property


    Property strNazCedente() As String
        Get
            Return _NazCedente
        End Get
        Set(ByVal value As String)
            _NazCedente = value
        End Set
    End Property
    Property strREACedente() As String
        Get
            Return _REACedente
        End Get
        Set(ByVal value As String)
            _REACedente = value
        End Set
    End Property

    Property strCodiceIdentificativoFiscTrasmittente() As String
        Get
            Return _CodiceIdentificativoFiscTrasmittente
        End Get
        Set(ByVal value As String)
            _CodiceIdentificativoFiscTrasmittente = value
        End Set
    End Property


    Property strCodiceIdentificativoFiscCedente() As String
        Get
            Return _CodiceIdentificativoFiscCedente
        End Get
        Set(ByVal value As String)
            _CodiceIdentificativoFiscCedente = value
        End Set
    End Property

    Property strCodiceFiscaleCedente() As String
        Get
            Return _CodiceFiscaleCedente
        End Get
        Set(ByVal value As String)
            _CodiceFiscaleCedente = value
        End Set
    End Property
    Property strProvUfficioREA() As String
        Get
            Return _ProvUfficioREA
        End Get
        Set(ByVal value As String)
            _ProvUfficioREA = value
        End Set
    End Property
    Property strCapSocialeCedente() As String
        Get
            Return _CapSocialeCedente
        End Get
        Set(ByVal value As String)
            _CapSocialeCedente = value
        End Set
    End Property
    ''' <summary>
    ''' False both when the company's SocioUnico column is null and when it holds false.
    ''' bitLiquidazioneCedente follows the same rule for InLiquidazione.
    ''' </summary>
    Property bitSocioUnicoCedente() As Boolean
        Get
            Return _SocioUnicoCedente
        End Get
        Set(ByVal value As Boolean)
            _SocioUnicoCedente = value
        End Set
    End Property
    Property bitLiquidazioneCedente() As Boolean
        Get
            Return _InLiquidazioneCedente
        End Get
        Set(ByVal value As Boolean)
            _InLiquidazioneCedente = value
        End Set
    End Property


    ''' <summary>
    ''' Loads the whole invoice for document intID, in an order that matters. The header loop sets
    ''' _IDAnagrafica and _IDModPagamento, which the later customer and payment-code lookups need.
    ''' The loaders for detail lines, VAT summary, payments and company follow, and each fills its
    ''' own DataSet field.
    ''' </summary>
    Public Sub DatiFattura(intID As Integer)
        Dim dsDoc As DataSet
        dsDoc = funcDSTabDocumenti(intID) 'Carichiamo DsDocumenti

        ' Each row overwrites the same fields, so the last row wins. With no rows the fields keep
        ' their previous values, and the bank lookups are skipped.
        For I As Integer = 0 To dsDoc.Tables(0).Rows.Count - 1
            ' Assigned without null checks. A DBNull in IDDocumento, TipoDocumento or IDAnagrafica
            ' raises an InvalidCastException and stops the load before any other loader runs.
            _IDDocumento = dsDoc.Tables(0).Rows(I).Item("IDDocumento")
            _IDTipoDocumento = dsDoc.Tables(0).Rows(I).Item("TipoDocumento")

            If dsDoc.Tables(0).Rows(I).Item("CodDocumento") Is DBNull.Value Then
                _CodDocumento = ""
            Else
                _CodDocumento = dsDoc.Tables(0).Rows(I).Item("CodDocumento") 'per Elenco Fatture PA
            End If

            _IDAnagrafica = dsDoc.Tables(0).Rows(I).Item("IDAnagrafica")
            _DescrizioneDocumento = dsDoc.Tables(0).Rows(I).Item("DescrizioneDoc").ToString
            _Numerazione = dsDoc.Tables(0).Rows(I).Item("Numerazione").ToString
            'Gestione data documento FATTURA ELETTRONICA
            Dim rawDataDoc = dsDoc.Tables(0).Rows(I).Item("DataDocumento")
            ' When the helper yields no value, the user sees an error box and loading carries on
            ' with today's date instead of stopping.
            Dim dataDoc = Mod_SqlDataHelper.ToNullableDate(rawDataDoc)
            If dataDoc.HasValue Then
                ' Date drops the time of day, so a stored value at 14:30 keeps its day and gets
                ' midnight.
                _DataDocumento = dataDoc.Value.Date
            Else
                MessageBox.Show("La data del documento non è valida o non è presente.",
                               "Dati fattura elettronica",
                               MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
                _DataDocumento = Date.Today
            End If
            ' Totals, withholding and payment fields are copied straight from the row. A DBNull in
            ' any of them raises an InvalidCastException, and nothing after this point is loaded.
            _ImportoTotDoc = dsDoc.Tables(0).Rows(I).Item("TotaleIvato")
            _TotaleImponibile = dsDoc.Tables(0).Rows(I).Item("TotaleImponibile")
            _TotaleIva = dsDoc.Tables(0).Rows(I).Item("TotaleIVA")
            _valRitAcconto = dsDoc.Tables(0).Rows(I).Item("RitAcconto")
            _percRitAcconto = dsDoc.Tables(0).Rows(I).Item("percRitAcconto")
            _IDModPagamento = dsDoc.Tables(0).Rows(I).Item("IDModPagamento")
            _IvaSospesa = dsDoc.Tables(0).Rows(I).Item("IvaSospesa")
            _NettoAPagare = dsDoc.Tables(0).Rows(I).Item("NettoAPagare")

            ' Unlike CodDocumento, a null NumSec becomes Nothing rather than an empty string.
            If dsDoc.Tables(0).Rows(I).Item("NumSec") Is DBNull.Value Then
                _NumSec = Nothing
            Else
                _NumSec = dsDoc.Tables(0).Rows(I).Item("NumSec") 'per Elenco Fatture PA
            End If
            _NumeroDocumento = dsDoc.Tables(0).Rows(I).Item("NumeroDocumento")

            'ho dovuto fare due IF perchè se lo facessi con uan sola if mi darebbe errore nel caso di campi nulli
            If dsDoc.Tables(0).Rows(I).Item("PrezzoSpesa") Is DBNull.Value OrElse VerificaLunghezzaNulla.Len2(dsDoc.Tables(0).Rows(I).Item("PrezzoSpesa")) = Nothing Then
                _PrezzoSpesa = Nothing
            Else
                _PrezzoSpesa = dsDoc.Tables(0).Rows(I).Item("PrezzoSpesa")
            End If

            ' Same rule as the expense price. A null or empty rate becomes 0, the same as an
            ' explicit 0% rate.
            If dsDoc.Tables(0).Rows(I).Item("AliqIVASpesa") Is DBNull.Value OrElse VerificaLunghezzaNulla.Len2(dsDoc.Tables(0).Rows(I).Item("AliqIVASpesa")) = Nothing Then
                _AliqIVASpese = Nothing
            Else
                _AliqIVASpese = dsDoc.Tables(0).Rows(I).Item("AliqIVASpesa")
            End If

            If dsDoc.Tables(0).Rows(I).Item("DescrizioneSpesa") Is DBNull.Value Then
                _DescrizioneSpesa = ""
            Else
                _DescrizioneSpesa = dsDoc.Tables(0).Rows(I).Item("DescrizioneSpesa")
            End If


            ' 0 stands for no linked expense.
            If dsDoc.Tables(0).Rows(I).Item("IDSpesaDoc") Is DBNull.Value Then
                _IDSpesaDoc = 0
            Else
                _IDSpesaDoc = dsDoc.Tables(0).Rows(I).Item("IDSpesaDoc")
            End If

            ' 0 stands for no bank. The two lookups below still run with IDBanca 0.
            If dsDoc.Tables(0).Rows(I).Item("IDBanca") Is DBNull.Value Then
                _IDBanca = 0
            Else
                _IDBanca = dsDoc.Tables(0).Rows(I).Item("IDBanca")
            End If
            ' Two separate scalar queries per header row, one for the IBAN and one for the bank
            ' name, both keyed on the same IDBanca.
            _IBAN = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca ='" & _IDBanca & "'")
            _Banca = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca ='" & _IDBanca & "'")


        Next

        ' The return value is discarded. The call only refreshes _DsDettDocumenti for
        ' DS_DettDocumenti.
        funcDSTabDettDocumenti(intID)

        ' Must follow the loop, because _IDAnagrafica is only set there. DatiAnagrafica shows its
        ' own messages and returns on failure, so DatiFattura continues either way.
        DatiAnagrafica(_IDAnagrafica)

        ' Both results are returned, but only the cached DataSet fields are used afterwards.
        _RiepilogoIva(intID)
        _TabPagamenti(intID)
        ' Runs again here so the issuing company fields match the current company even if
        ' NOmeFIleXML was never read.
        DatiAzienda()
        Dim strDescrizionePagamento As String
        ' First lookup of the payment code: IDModPagamento to its TipoPagamento text.
        strDescrizionePagamento = cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento =  '" & _IDModPagamento & "'") 'per Elenco Fatture PA

        ' Second lookup: TipoPagamento text to the 'MP' code in TabCodificaFattPA. It depends on
        ' both tables holding identical description text.
        _CodificaPA = cl.sqlScalar_str("SELECT Codifica FROM TabCodificaFattPA WHERE TipoCodifica = 'MP' AND Descrizione = '" & Apici(strDescrizionePagamento) & "'")

    End Sub




    ''' <summary>
    ''' Fills the recipient fields from the customer's ANAGRAFICA row. On a missing row or an
    ''' exception, the user sees a message and the fields keep whatever values they had before.
    ''' </summary>
    Sub DatiAnagrafica(intIDAnagrafica As Integer)
        Try
            Dim dsAnag As DataSet = SQL_DSAnagrafica(intIDAnagrafica)

            ' Controllo che ci siano risultati
            If dsAnag Is Nothing OrElse dsAnag.Tables.Count = 0 OrElse dsAnag.Tables(0).Rows.Count = 0 Then
                MessageBox.Show(
                "Impossibile recuperare i dati anagrafici del cliente per la fattura elettronica." & vbCrLf &
                "ID Anagrafica: " & intIDAnagrafica.ToString(),
                "Fatturazione elettronica",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
            )
                Exit Sub
            End If

            ' Only the first row is used. The query filters by ID, so other rows are not expected.
            Dim dr As DataRow = dsAnag.Tables(0).Rows(0)

            ' Leggo i dati in modalità sicura
            _IDTipologiaSoggetto = Mod_SqlDataHelper.DbInteger(dr("IDTipologia"))
            _Denominazione = Mod_SqlDataHelper.SafeXmlText(dr("DescrizioneNominativo"), True)
            _Cognome = Mod_SqlDataHelper.SafeXmlText(dr("Cognome"), True)
            _Nome = Mod_SqlDataHelper.SafeXmlText(dr("Nome"), True)
            _PartitaIva = Mod_SqlDataHelper.SafeXmlText(dr("Piva"), True)
            _CodFiscale = Mod_SqlDataHelper.SafeXmlText(dr("CodiceFiscale"), True)
            _Indirizzo = Mod_SqlDataHelper.SafeXmlText(dr("Indirizzo"), True)
            _Città = Mod_SqlDataHelper.SafeXmlText(dr("Città"), True)
            ' Upper-casing keeps the province code in capitals whatever case it was typed in.
            _provincia = Mod_SqlDataHelper.SafeXmlText(dr("Provincia"), True).ToUpper()
            _cap = Mod_SqlDataHelper.SafeXmlText(dr("Cap"), True)
            _nazione = Mod_SqlDataHelper.SafeXmlText(dr("Nazione"), True)
            _CodUfficioPA = Mod_SqlDataHelper.SafeXmlText(dr("CodUfficioPA"), True)
            _PECDestinatario = Mod_SqlDataHelper.SafeXmlText(dr("PEC"), True)

        Catch ex As Exception
            MessageBox.Show(
            "Errore durante la lettura dei dati anagrafici per la fattura elettronica." & vbCrLf & ex.Message,
            "Errore fatturazione elettronica",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
        )
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes all issuing company and transmitter fields from the AZIENDA row of the current
    ''' company. NOmeFIleXML and DatiFattura both call it, so each call costs one query.
    ''' </summary>
    Sub DatiAzienda()

        Dim dsAZienda As DataSet = SQL_DSAZIENDA()

        ' The last row wins. With no rows every company field keeps its previous value.
        For I As Integer = 0 To dsAZienda.Tables(0).Rows.Count - 1
            ' DBNull.ToString gives an empty string, so a null column here becomes "" rather than
            ' raising an error.
            _PartitaIvaCedente = dsAZienda.Tables(0).Rows(I).Item("PartitaIVA").ToString
            _DenominazioneCedente = Mod_SqlDataHelper.SafeXmlText(dsAZienda.Tables(0).Rows(I).Item("Denominazione"), True)
            _IndirizzoCedente = Mod_SqlDataHelper.SafeXmlText(dsAZienda.Tables(0).Rows(I).Item("Indirizzo"), True)
            _ComuneCedente = Mod_SqlDataHelper.SafeXmlText(dsAZienda.Tables(0).Rows(I).Item("Città"), True)
            _CapCedente = Mod_SqlDataHelper.SafeXmlText(dsAZienda.Tables(0).Rows(I).Item("Cap"), True)
            ' Province is passed through SafeXmlText and upper-cased, the same handling as the
            ' customer's province.
            _ProvCedente = Mod_SqlDataHelper.SafeXmlText(dsAZienda.Tables(0).Rows(I).Item("Provincia"), True).ToUpper()
            _CodIDFIscaleTrasmittente = dsAZienda.Tables(0).Rows(I).Item("CodiceFiscale").ToString
            _NumTelefonoTrasmittente = dsAZienda.Tables(0).Rows(I).Item("Telefono1").ToString
            _IndirizzoEmailTrasmittente = dsAZienda.Tables(0).Rows(I).Item("Email").ToString
            _NazCedente = dsAZienda.Tables(0).Rows(I).Item("Nazione").ToString
            _CodiceNazCedente = dsAZienda.Tables(0).Rows(I).Item("CodStato").ToString
            If dsAZienda.Tables(0).Rows(I).Item("CodRegimeFiscale") Is DBNull.Value Then
                _CodRegimeFiscaleCedente = ""
            Else
                _CodRegimeFiscaleCedente = dsAZienda.Tables(0).Rows(I).Item("CodRegimeFiscale").ToString
            End If

            If dsAZienda.Tables(0).Rows(I).Item("DescrRegimeFiscale") Is DBNull.Value Then
                _DescrRegimeFiscaleCedente = ""
            Else
                _DescrRegimeFiscaleCedente = dsAZienda.Tables(0).Rows(I).Item("DescrRegimeFiscale").ToString
            End If
            If dsAZienda.Tables(0).Rows(I).Item("CapitaleSociale") Is DBNull.Value Then
                _CapSocialeCedente = ""
            Else
                _CapSocialeCedente = dsAZienda.Tables(0).Rows(I).Item("CapitaleSociale").ToString
            End If
            If dsAZienda.Tables(0).Rows(I).Item("SocioUnico") Is DBNull.Value Then
                _SocioUnicoCedente = Nothing
            Else
                ' The column text is converted to Boolean implicitly. "True" and "False" convert,
                ' while other text raises an InvalidCastException.
                _SocioUnicoCedente = dsAZienda.Tables(0).Rows(I).Item("SocioUnico").ToString
            End If
            If dsAZienda.Tables(0).Rows(I).Item("InLiquidazione") Is DBNull.Value Then
                _InLiquidazioneCedente = Nothing
            Else
                ' Assigned directly. A non-null value must convert to Boolean.
                _InLiquidazioneCedente = dsAZienda.Tables(0).Rows(I).Item("InLiquidazione")
            End If
            If dsAZienda.Tables(0).Rows(I).Item("NumCCIAA") Is DBNull.Value Then
                _REACedente = ""
            Else
                _REACedente = dsAZienda.Tables(0).Rows(I).Item("NumCCIAA").ToString
            End If
            If dsAZienda.Tables(0).Rows(I).Item("ProvUfficioREA") Is DBNull.Value Then
                _ProvUfficioREA = ""
            Else
                _ProvUfficioREA = dsAZienda.Tables(0).Rows(I).Item("ProvUfficioREA").ToString.ToUpper
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the header rows of one document and caches them in _DsDocumenti. The parameter is
    ''' text: an empty value drops the WHERE clause and returns every document. Non-numeric text
    ''' raises a FormatException in Convert.ToInt32.
    ''' </summary>
    Private Function funcDSTabDocumenti(strIntIDDocumento As String) As DataSet
        Dim strCondiz As New Text.StringBuilder
        Dim StrSQL As String
        Dim StrIntIDPadre As Integer
        Dim dsDoc As DataSet

        ' In VB an empty string equals Nothing, so both skip the filter. An integer argument such
        ' as 0 arrives as "0" and is still filtered.
        If strIntIDDocumento <> Nothing Then
            StrIntIDPadre = System.Convert.ToInt32(strIntIDDocumento)
            strCondiz.Append("WHERE IDDocumento = '" & StrIntIDPadre & "'")
        End If

        StrSQL = "SELECT * FROM TabDocumenti " & strCondiz.ToString.Substring(0)

        dsDoc = New DataSet

        dsDoc = cl._DataSet(StrSQL, "TabDocumenti")
        _DsDocumenti = dsDoc
        Return dsDoc
    End Function


    ''' <summary>
    ''' Returns the detail lines of one document and caches them in _DsDettDocumenti. Empty text
    ''' drops the filter, and the lines of all documents are returned.
    ''' </summary>
    Private Function funcDSTabDettDocumenti(strIntIDDocumento As String) As DataSet
        Dim strCondiz As New Text.StringBuilder
        Dim StrSQL As String
        Dim StrIntIDPadre As Integer
        Dim dsDettDoc As DataSet

        If strIntIDDocumento <> Nothing Then
            StrIntIDPadre = System.Convert.ToInt32(strIntIDDocumento)
            strCondiz.Append("WHERE IDDocumento = '" & StrIntIDPadre & "'")

        End If

        ' LEFT OUTER JOIN keeps lines with no matching VAT code, whose DescrizioneIva is then
        ' null. Ordering by nPos returns the lines in their position order.
        StrSQL = "SELECT TabellaCodiciIva.Descrizione AS DescrizioneIva, TabDocumenti_Dettaglio.* " _
                  & "FROM  TabDocumenti_Dettaglio LEFT OUTER JOIN TabellaCodiciIva ON TabDocumenti_Dettaglio.IDCodiceIva = TabellaCodiciIva.IDCodiceIva " & strCondiz.ToString.Substring(0) & " ORDER BY TabDocumenti_Dettaglio.nPos"
        dsDettDoc = New DataSet

        dsDettDoc = cl._DataSet(StrSQL, "TabDocumenti_Dettaglio")
        _DsDettDocumenti = dsDettDoc
        Return dsDettDoc
    End Function
    ''' <summary>
    ''' Loads TabCodificaFattPA ordered by Codifica into _DsTabCodificaFattPA. strCondiz is appended
    ''' right after the table name, so it must carry its own WHERE, for example WHERE TipoCodifica =
    ''' 'MP'.
    ''' </summary>
    Sub DSTabCodificaFattPA(strCondiz As String)
        Dim sbCondiz As New Text.StringBuilder
        Dim StrSQL As String
        If strCondiz <> Nothing Then
            sbCondiz.Append(strCondiz)

        End If

        StrSQL = "SELECT * FROM TabCodificaFattPA " & sbCondiz.ToString.Substring(0) & " ORDER BY Codifica"

        Dim dsTabRegimeFiscalePA As DataSet = New DataSet

        dsTabRegimeFiscalePA = cl._DataSet(StrSQL, "TabCodificaFattPA")
        _DsTabCodificaFattPA = dsTabRegimeFiscalePA
    End Sub
    ''' <summary>
    ''' Returns one more than the highest NumProgressivo in TabElencoFatturePA for the current year,
    ''' and stores it in _NumProgressivoFile. The number is not reserved here. It only counts as
    ''' used once RegistrafatturaPA stores a row with it.
    ''' </summary>
    Function NuovoNumProgressivo(strCondiz As String) As Integer
        Dim sbCondiz As New Text.StringBuilder
        Dim StrSQL As String
        If strCondiz <> Nothing Then
            sbCondiz.Append(strCondiz)
        End If
        Dim valNum As Integer

        ' The year comes from DataNow, not from the document date, so numbering restarts with each
        ' calendar year of the machine running the code.
        Dim Anno As Integer = DataNow.Year
        ' strCondiz is appended after the year filter, so it must begin with AND, for example AND
        ' CodTipoDocumento = 'x'.
        StrSQL = "SELECT MAX(NumProgressivo) AS LastID FROM TabElencoFatturePA WHERE Anno ='" & Anno & "'" & sbCondiz.ToString.Substring(0)


        Dim myCommandMAX As SqlCommand = cl._command_for_SqlCommand(StrSQL)

        Try
            myCommandMAX.Connection.Open()

            ' MAX over no matching rows returns a single NULL, which ExecuteScalar yields as
            ' DBNull.Value. The series then starts at 1. Each ExecuteScalar call below runs the
            ' query again.
            If myCommandMAX.ExecuteScalar Is DBNull.Value Then   'se righe vuote
                valNum = 1
            Else
                ' A stored maximum of 0 also starts the series at 1.
                If myCommandMAX.ExecuteScalar = 0 Then
                    valNum = 1
                Else


                    ' For example, a maximum of 41 gives 42.
                    valNum = System.Convert.ToInt32(myCommandMAX.ExecuteScalar)
                    valNum = valNum + 1
                End If
            End If
            myCommandMAX.Connection.Close()

            ' Only reached on success. An exception goes on to the caller and leaves
            ' _NumProgressivoFile unchanged, so no number that may be in use is returned.
            _NumProgressivoFile = valNum
            NuovoNumProgressivo = valNum
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads the AZIENDA row whose IDAzienda equals intIDAziendaCorrente and caches it in
    ''' _DSTabAzienda.
    ''' </summary>
    Private Function SQL_DSAZIENDA() As DataSet


        Dim StrSQL As String

        StrSQL = "SELECT * FROM AZIENDA  WHERE IDAzienda = '" & intIDAziendaCorrente & "' "

        Dim dsAzienda As DataSet = New DataSet

        dsAzienda = cl._DataSet(StrSQL, "AZIENDA")
        _DSTabAzienda = dsAzienda
        Return dsAzienda

    End Function


    ''' <summary>
    ''' Loads the customer's ANAGRAFICA rows and caches them in _DsTabAnagrafica. The ORDER BY only
    ''' matters if more than one row shares the ID.
    ''' </summary>
    Function SQL_DSAnagrafica(intIDAnagrafica As Integer) As DataSet

        Dim strSQL As String
        strSQL = "SELECT * FROM ANAGRAFICA  WHERE IDAnagrafica = '" & intIDAnagrafica & "' " & " ORDER BY DescrizioneNominativo"

        Dim dsAnagraf As New DataSet

        dsAnagraf = cl._DataSet(strSQL, "ANAGRAFICA")

        _DsTabAnagrafica = dsAnagraf

        Return dsAnagraf

    End Function
    ''' <summary>
    ''' Looks up the ISO code for a country description in Tab_CodiciISOStati. There is no declared
    ''' return type, so the result is an Object holding the trimmed string.
    ''' </summary>
    Public Function CodStato(strNazione As String)
        Dim strSQL As String = "SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione='" & Apici(strNazione) & "'"
        CodStato = Trim(cl.sqlScalar_str(strSQL))
    End Function
    ''' <summary>
    ''' Formats CalcTotale with leading zeros. The single-element array and the Exit For mean the
    ''' loop body runs exactly once, on that value.
    ''' </summary>
    Public Function AggiungiZeriIniziali(ByVal CalcTotale As Decimal, ByVal TotMancanti As Integer) As String

        Dim num(0) As Double
        num(0) = CDbl(CalcTotale)


        Dim outputString As String
        For Each v As Double In num
            Dim str As String = v.ToString

            Dim resultString As String
            ' The decimal separator of the current culture decides which branch applies, because
            ' Double.ToString also uses that culture.
            Dim dec As String = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
            If str.ToString.Contains(dec) Then
                Dim posDecimali As Integer = str.ToString.IndexOf(dec)
                ' The minimum number of integer digits becomes TotMancanti plus the digits before
                ' the separator. The '.' in the pattern prints as the culture's separator. For
                ' example, 12.5 with TotMancanti 3 gives 000##.## and the output 00012,5 under a
                ' comma culture, or 00012.5 under a dot culture.
                resultString = New String("0"c, TotMancanti) & New String("#"c, posDecimali) & ".##"
            Else
                ' Whole numbers get TotMancanti zeros before their own digits, the sign not counted:
                ' 150 with TotMancanti 3 gives the pattern 000000 and the output 000150, -150 gives
                ' -000150.
                resultString = New String("0"c, TotMancanti + str.TrimStart("-"c).Length)
            End If

            Dim fmt As String = "{0,20:" & resultString & "}"

            outputString = v.ToString(resultString)
            Exit For

        Next

        Return outputString
    End Function
    Function FormattaData(x As DateTime) As String
        ' The '/' in the pattern prints the culture's date separator. Where that separator is '/',
        ' Replace turns the result into the yyyy-MM-dd form with hyphens.
        FormattaData = String.Format("{0:yyyy/MM/dd}", x).Replace("/", "-").ToString
    End Function


    ''' <summary>
    ''' Builds the VAT summary of one document, caches it in _DSRiepilogoIva and returns it.
    ''' </summary>
    Private Function _RiepilogoIva(intIDDocumento As Integer) As DataSet


        Dim strCond As New Text.StringBuilder

        ' Lines are grouped by VAT code and rate, and HAVING keeps only this document, excluding
        ' IDCodiceIva 0. Example: imposta 22 and 11 at rate 22 plus 3 at rate 10 give two rows,
        ' rate 22 with TotImposta 33 first, then rate 10 with 3, since rates are sorted
        ' descending.
        Dim StrSQL As String = "SELECT IDDocumento, IDCodiceIva, AliquotaIVA, SUM(TotaleImponibile) AS TotImponibile, SUM(TotaleImposta) AS TotImposta FROM TabDocumenti_Dettaglio GROUP BY IDDocumento, IDCodiceIva, AliquotaIVA HAVING  (IDDocumento = '" & intIDDocumento & "') AND (IDCodiceIva <> 0) ORDER BY AliquotaIVA DESC"

        Dim ds As New DataSet


        ds = cl._DataSet(StrSQL, "TabDocumenti_Dettaglio")
        _DSRiepilogoIva = ds
        _RiepilogoIva = ds

    End Function


    ''' <summary>
    ''' Checks a date typed in dd/MM/yyyy form. An unfilled mask counts as valid. Otherwise the text
    ''' must parse as a date, be long enough to hold a four-digit year at position 6, and have a
    ''' year from 1902 to 2077.
    ''' </summary>
    Function VerInsData(ByVal strDataInserita As String) As Boolean
        Dim Anno As Integer

        ' Exactly this blank mask text returns True, so an empty field passes the check.
        If strDataInserita = "  /  /" Then

            VerInsData = True
            Exit Function
        Else

            If IsDate(Trim(strDataInserita)) Then

                ' Needs Len2 of at least 10, the length of dd/MM/yyyy, before the year is cut out.
                If CInt(Len2(strDataInserita)) - 6 < 4 Then
                    VerInsData = False
                    Exit Function
                Else
                    ' Characters 7 to 10 are taken as the year, converting the text to Integer
                    ' implicitly.
                    Anno = strDataInserita.Substring(6, 4)

                    ' Years 1901 and earlier, and 2078 and later, are rejected.
                    If Anno <= 1901 Then
                        VerInsData = False
                        Exit Function
                    End If
                    If Anno >= 2078 Then
                        VerInsData = False
                        Exit Function
                    End If
                    VerInsData = True
                End If

            Else
                VerInsData = False
                Exit Function
            End If

        End If

    End Function

    ''' <summary>
    ''' Loads the payment rows of one document from TabPagamenti, caches them in _DSTabPagamenti and
    ''' returns them.
    ''' </summary>
    Function _TabPagamenti(intIDDocumento As Integer) As DataSet


        Dim strCond As New Text.StringBuilder

        Dim StrSQL As String = "SELECT * FROM TabPagamenti  WHERE IDDocumento = '" & intIDDocumento & "'"


        Dim ds As New DataSet


        ds = cl._DataSet(StrSQL, "TabPagamenti")
        _DSTabPagamenti = ds
        _TabPagamenti = ds

    End Function



    ''' <summary>
    ''' Inserts one register row into TabElencoFatturePA and returns an ID. Anno is not among the
    ''' inserted columns; ModificafatturaPA writes it from DataDoc.Year, and NuovoNumProgressivo
    ''' counts by it. Natura is not sent to the database. Errors propagate to the caller, because
    ''' there is no Try here.
    ''' </summary>
    Function RegistrafatturaPA(intIDDocumento As Integer, strDescrizioneDoc As String, DataDoc As Date, strNumDoc As String, XMLGenerato As Boolean, XMLInviato As Boolean,
                               DataCreazioneXML As Date, DataInvioXML As Date, NumProgressivo As Integer, strNote As String, CausaleFatturaPA As String, CIG As String, CUP As String,
                               CondizioniPagamento As String, DocDiRiferimento As String, EsigibilitàIVA As String, Natura As String, CausalePagamRitenuta As String, TipoRitenuta As String,
                               strNumDOcRIfer As String, strDataDOcRIferim As String, strFormatoTrasmissione As String, strCodiceValuta As String, strBolloVirtuale As String, valImportoBollo As Decimal, strTipoCassa As String, valAlCassa As Decimal, valImportoContributoCassa As Decimal, valImponibileCassa As Decimal, valAliquotaIVA As Decimal, strRitenutaCassa As String, strNaturaCassa As String, strRifAmministrazioneCassa As String, strCodRifAmministrtivoCedente As String, strCodTipoDocumento As String) As Integer
        Dim str As String
        str = "INSERT INTO TabElencoFatturePA ([IDDocumento],[DescrizioneDoc],[CodTipoDocumento],[DataDoc] ,[NumDoc] ,[XMLGenerato],[XMLInviato] ,[DataCreazioneXML],[DataInvioXML],[NumProgressivo] ,[Note] ,[CausaleFatturaPA] ,[CIG] ,[CUP],[CondizioniPagamento] ,[DocDiRiferimento],[EsigibilitàIVA],[CausalePagamRitenuta] ,[TipoRitenuta],[NumDocRiferim] ,[DataDocRiferim] ,[FormatoTrasmissione]  ,[CodiceValuta],[BolloVirtuale],[ImportoBollo]  ,[TipoCassa],[AlCassa] ,[ImportoContributoCassa],[ImponibileCassa] ,[AliquotaIVA],[RitenutaCassa] ,[NaturaCassa],[RifAmministrazioneCassa], [CodRifAmministrativoCedente]) VALUES (@IDDocumento, @DescrizioneDoc, @CodTipoDocumento, @DataDoc, @NumDoc, @XMLGenerato, @XMLInviato, @DataCreazioneXML, @DataInvioXML, @NumProgressivo, @Note, @CausaleFatturaPA, @CIG , @CUP, @CondizioniPagamento, @DocDiRiferimento,@EsigibilitàIVA,@CausalePagamRitenuta, @TipoRitenuta,@NumDocRiferim, @DataDocRiferim, @FormatoTrasmissione, @CodiceValuta, @BolloVirtuale, @ImportoBollo , @TipoCassa, @AlCassa, @ImportoContributoCassa, @ImponibileCassa, @AliquotaIVA ,@RitenutaCassa, @NaturaCassa, @RifAmministrazioneCassa, @CodRifAmministrativoCedente)"

        Dim myCommandINSERT As SqlCommand = cl._command_for_SqlCommand(str & "; SELECT SCOPE_IDENTITY()")

        myCommandINSERT.Parameters.AddWithValue("@IDDocumento", intIDDocumento)
        myCommandINSERT.Parameters.AddWithValue("@DescrizioneDoc", strDescrizioneDoc)
        myCommandINSERT.Parameters.AddWithValue("@CodTipoDocumento", strCodTipoDocumento)
        myCommandINSERT.Parameters.AddWithValue("@DataDoc", DataDoc)
        myCommandINSERT.Parameters.AddWithValue("@NumDoc", strNumDoc)
        myCommandINSERT.Parameters.AddWithValue("@XMLGenerato", XMLGenerato)
        myCommandINSERT.Parameters.AddWithValue("@XMLInviato", XMLInviato)

        ' Creation and sending dates are stored only when their flag is True. Otherwise the column
        ' gets NULL, whatever date was passed.
        If XMLGenerato = True Then
            myCommandINSERT.Parameters.AddWithValue("@DataCreazioneXML", DataCreazioneXML)
        Else
            myCommandINSERT.Parameters.AddWithValue("@DataCreazioneXML", DBNull.Value)
        End If
        If XMLInviato = True Then
            myCommandINSERT.Parameters.AddWithValue("@DataInvioXML", DataInvioXML)
        Else
            myCommandINSERT.Parameters.AddWithValue("@DataInvioXML", DBNull.Value)
        End If


        myCommandINSERT.Parameters.AddWithValue("@NumProgressivo", NumProgressivo)
        myCommandINSERT.Parameters.AddWithValue("@Note", strNote)
        myCommandINSERT.Parameters.AddWithValue("@CausaleFatturaPA", CausaleFatturaPA)
        myCommandINSERT.Parameters.AddWithValue("@CIG", CIG)
        myCommandINSERT.Parameters.AddWithValue("@CUP", CUP)
        myCommandINSERT.Parameters.AddWithValue("@CondizioniPagamento", CondizioniPagamento)
        myCommandINSERT.Parameters.AddWithValue("@DocDiRiferimento", DocDiRiferimento)
        myCommandINSERT.Parameters.AddWithValue("@EsigibilitàIVA", EsigibilitàIVA)
        myCommandINSERT.Parameters.AddWithValue("@CausalePagamRitenuta", CausalePagamRitenuta)
        myCommandINSERT.Parameters.AddWithValue("@TipoRitenuta", TipoRitenuta)
        myCommandINSERT.Parameters.AddWithValue("@NumDocRiferim", strNumDOcRIfer)
        myCommandINSERT.Parameters.AddWithValue("@DataDocRiferim", strDataDOcRIferim)
        myCommandINSERT.Parameters.AddWithValue("@FormatoTrasmissione", strFormatoTrasmissione)
        myCommandINSERT.Parameters.AddWithValue("@CodiceValuta", strCodiceValuta)
        myCommandINSERT.Parameters.AddWithValue("@BolloVirtuale", strBolloVirtuale)
        myCommandINSERT.Parameters.AddWithValue("@ImportoBollo", valImportoBollo)

        myCommandINSERT.Parameters.AddWithValue("@TipoCassa", strTipoCassa)
        myCommandINSERT.Parameters.AddWithValue("@AlCassa", valAlCassa)
        myCommandINSERT.Parameters.AddWithValue("@ImportoContributoCassa", valImportoContributoCassa)
        myCommandINSERT.Parameters.AddWithValue("@ImponibileCassa", valImponibileCassa)
        myCommandINSERT.Parameters.AddWithValue("@AliquotaIVA", valAliquotaIVA)

        myCommandINSERT.Parameters.AddWithValue("@RitenutaCassa", strRitenutaCassa)
        myCommandINSERT.Parameters.AddWithValue("@NaturaCassa", strNaturaCassa)
        myCommandINSERT.Parameters.AddWithValue("@RifAmministrazioneCassa", strRifAmministrazioneCassa)
        myCommandINSERT.Parameters.AddWithValue("@CodRifAmministrativoCedente", strCodRifAmministrtivoCedente)



        ' The connection is opened only for the insert and closed right after it.
        myCommandINSERT.Connection.Open()

        '---------Recupero id: SCOPE_IDENTITY() runs in the insert's own batch, so the returned
        ' ID is this row's even if another workstation adds a register row meanwhile.
        RegistrafatturaPA = Convert.ToInt32(myCommandINSERT.ExecuteScalar())
        myCommandINSERT.Connection.Close()

    End Function


    ''' <summary>
    ''' Rewrites the register data of every TabElencoFatturePA row with this IDDocumento. XML flags,
    ''' send dates and NumProgressivo are left untouched. Returns the number of rows changed, or 0
    ''' after showing an error, so 0 can mean either no matching row or a failure.
    ''' </summary>
    Function ModificafatturaPA(intIDDocumento As Integer, strDescrizioneDoc As String, DataDoc As Date, strNumDoc As String, strNote As String, CausaleFatturaPA As String, CIG As String, CUP As String,
                               CondizioniPagamento As String, DocDiRiferimento As String, EsigibilitàIVA As String, Natura As String, CausalePagamRitenuta As String, TipoRitenuta As String,
                               strNumDOcRIfer As String, strDataDOcRIferim As String, strFormatoTrasmissione As String, strCodiceValuta As String, strBolloVirtuale As String, valImportoBollo As Decimal, strTipoCassa As String, valAlCassa As Decimal, valImportoContributoCassa As Decimal, valImponibileCassa As Decimal, valAliquotaIVA As Decimal, strRitenutaCassa As String, strNaturaCassa As String, strRifAmministrazioneCassa As String, strCodRifAmministrtivoCedente As String, strCodTipoDocumento As String) As Integer

        Dim str As String
        Dim myCommandUPDATE As SqlCommand = Nothing

        ' Anno is set here from the document date, which keeps the yearly filter of
        ' NuovoNumProgressivo in line with the stored date.
        str = "UPDATE TabElencoFatturePA SET[DescrizioneDoc] = @DescrizioneDoc ,[CodTipoDocumento] = @CodTipoDocumento ,[DataDoc] = @DataDoc ,[Anno] = @Anno ,[NumDoc] = @NumDoc ,[Note] = @Note ,[CausaleFatturaPA] = @CausaleFatturaPA ,[CIG] = @CIG ,[CUP] = @CUP ,[CondizioniPagamento] = @CondizioniPagamento ,[DocDiRiferimento] = @DocDiRiferimento ,[NumDocRiferim] = @NumDocRiferim ,[DataDocRiferim] = @DataDocRiferim ,[EsigibilitàIVA] = @EsigibilitàIVA ,[CausalePagamRitenuta] = @CausalePagamRitenuta ,[TipoRitenuta] = @TipoRitenuta ,[FormatoTrasmissione] = @FormatoTrasmissione ,[CodiceValuta] = @CodiceValuta ,[BolloVirtuale] = @BolloVirtuale ,[ImportoBollo] = @ImportoBollo ,[TipoCassa] = @TipoCassa ,[AlCassa] = @AlCassa ,[ImportoContributoCassa] = @ImportoContributoCassa ,[ImponibileCassa] = @ImponibileCassa ,[AliquotaIVA] = @AliquotaIVA ,[RitenutaCassa] = @RitenutaCassa ,[NaturaCassa] = @NaturaCassa ,[RifAmministrazioneCassa] = @RifAmministrazioneCassa ,[CodRifAmministrativoCedente] = @CodRifAmministrativoCedente WHERE IDDocumento = @IDDocumento"

        Try
            myCommandUPDATE = cl._command_for_SqlCommand(str)

            myCommandUPDATE.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDocumento
            myCommandUPDATE.Parameters.AddWithValue("@DescrizioneDoc", strDescrizioneDoc)
            myCommandUPDATE.Parameters.AddWithValue("@CodTipoDocumento", strCodTipoDocumento)
            ' Date strips the time, and Year fills Anno, so a changed document date moves the row
            ' to that date's year.
            myCommandUPDATE.Parameters.Add("@DataDoc", SqlDbType.DateTime).Value = DataDoc.Date
            myCommandUPDATE.Parameters.Add("@Anno", SqlDbType.Int).Value = DataDoc.Year
            myCommandUPDATE.Parameters.AddWithValue("@NumDoc", strNumDoc)

            myCommandUPDATE.Parameters.AddWithValue("@Note", strNote)
            myCommandUPDATE.Parameters.AddWithValue("@CausaleFatturaPA", CausaleFatturaPA)
            myCommandUPDATE.Parameters.AddWithValue("@CIG", CIG)
            myCommandUPDATE.Parameters.AddWithValue("@CUP", CUP)
            myCommandUPDATE.Parameters.AddWithValue("@CondizioniPagamento", CondizioniPagamento)
            myCommandUPDATE.Parameters.AddWithValue("@DocDiRiferimento", DocDiRiferimento)
            myCommandUPDATE.Parameters.AddWithValue("@EsigibilitàIVA", EsigibilitàIVA)
            myCommandUPDATE.Parameters.AddWithValue("@CausalePagamRitenuta", CausalePagamRitenuta)
            myCommandUPDATE.Parameters.AddWithValue("@TipoRitenuta", TipoRitenuta)

            myCommandUPDATE.Parameters.AddWithValue("@NumDocRiferim", strNumDOcRIfer)
            myCommandUPDATE.Parameters.AddWithValue("@DataDocRiferim", strDataDOcRIferim)
            myCommandUPDATE.Parameters.AddWithValue("@FormatoTrasmissione", strFormatoTrasmissione)
            myCommandUPDATE.Parameters.AddWithValue("@CodiceValuta", strCodiceValuta)
            myCommandUPDATE.Parameters.AddWithValue("@BolloVirtuale", strBolloVirtuale)
            myCommandUPDATE.Parameters.AddWithValue("@ImportoBollo", valImportoBollo)

            myCommandUPDATE.Parameters.AddWithValue("@TipoCassa", strTipoCassa)
            myCommandUPDATE.Parameters.AddWithValue("@AlCassa", valAlCassa)
            myCommandUPDATE.Parameters.AddWithValue("@ImportoContributoCassa", valImportoContributoCassa)
            myCommandUPDATE.Parameters.AddWithValue("@ImponibileCassa", valImponibileCassa)
            myCommandUPDATE.Parameters.AddWithValue("@AliquotaIVA", valAliquotaIVA)

            myCommandUPDATE.Parameters.AddWithValue("@RitenutaCassa", strRitenutaCassa)
            myCommandUPDATE.Parameters.AddWithValue("@NaturaCassa", strNaturaCassa)
            myCommandUPDATE.Parameters.AddWithValue("@RifAmministrazioneCassa", strRifAmministrazioneCassa)
            myCommandUPDATE.Parameters.AddWithValue("@CodRifAmministrativoCedente", strCodRifAmministrtivoCedente)

            myCommandUPDATE.Connection.Open()
            ' ExecuteNonQuery gives the count of updated rows, which becomes the function result.
            ModificafatturaPA = myCommandUPDATE.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(
            "Errore durante l'aggiornamento dei dati della fattura elettronica." & vbCrLf & ex.Message,
            "ModificafatturaPA",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
        )

            ' Return 0 still runs the Finally block below, so the connection is closed on this
            ' path too.
            Return 0

        Finally
            ' Checks every link before closing, because the command may not exist if the error
            ' came from creating it.
            If myCommandUPDATE IsNot Nothing AndAlso myCommandUPDATE.Connection IsNot Nothing AndAlso myCommandUPDATE.Connection.State <> ConnectionState.Closed Then
                myCommandUPDATE.Connection.Close()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Inserts one linked document row into TabDocInclusiFatturePA and returns its new ID. Empty
    ''' optional texts are stored as empty strings, not NULL.
    ''' </summary>
    Function Registra_DettagliFatturaPA(intIDDocumento As Integer, intIDDocIncluso As Integer, intIDTipoDoc As Integer, strDescrizioneDoc As String, strNumDoc As String, DataDoc As Date, strNumItem As String, strCodCommessa As String, strCodiceCup As String, strCodiceCIG As String) As Integer
        Dim strREG As String
        ' SET @ID = SCOPE_IDENTITY() runs in the same batch, so the output parameter holds the
        ' identity of this insert even if other rows are added at the same time.
        strREG = "INSERT INTO TabDocInclusiFatturePA " _
                    & "([IDDocumento],[IDDocIncluso],[IDTipoDoc],[DescrizioneDoc],[NumDoc],[DataDoc]," _
                    & "[NumItem],[CodCommessa],[CodiceCup],[CodiceCIG]) " _
                    & "VALUES (@IDDocumento, @IDDocIncluso, @IDTipoDoc, @DescrizioneDoc, @NumDoc, @DataDoc, " _
                    & "@NumItem, @CodCommessa, @CodiceCup, @CodiceCIG) SET @ID=SCOPE_IDENTITY()"
        Using connection As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            Dim Cmd As SqlCommand = New SqlCommand(strREG, connection)

            Cmd.Parameters.AddWithValue("@IDDocumento", intIDDocumento)
            Cmd.Parameters.AddWithValue("@IDDocIncluso", intIDDocIncluso)
            Cmd.Parameters.AddWithValue("@IDTipoDoc", intIDTipoDoc)
            ' Any text that Len2 reports as empty or Nothing is replaced by "". The same rule
            ' applies to NumItem, CodCommessa, CodiceCup and CodiceCIG.
            If Len2(strDescrizioneDoc) <> Nothing Then
                Cmd.Parameters.AddWithValue("@DescrizioneDoc", strDescrizioneDoc)
            Else
                Cmd.Parameters.AddWithValue("@DescrizioneDoc", "")
            End If
            Cmd.Parameters.AddWithValue("@NumDoc", strNumDoc)
            Cmd.Parameters.AddWithValue("@DataDoc", DataDoc)
            If Len2(strNumItem) <> Nothing Then
                Cmd.Parameters.AddWithValue("@NumItem", strNumItem.ToString)
            Else
                Cmd.Parameters.AddWithValue("@NumItem", "")
            End If
            If Len2(strCodCommessa) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodCommessa", strCodCommessa.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodCommessa", "")
            End If
            If Len2(strCodiceCup) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceCup", strCodiceCup.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodiceCup", "")
            End If
            If Len2(strCodiceCIG) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceCIG", strCodiceCIG.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodiceCIG", "")
            End If

            ' Must be declared as Output so the value set in the batch can be read after
            ' execution.
            Cmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Output


            Cmd.Connection.Open()

            Cmd.ExecuteNonQuery()

            ' The identity is read as text and converted implicitly to the Integer result. The
            ' Using block then disposes the connection.
            Registra_DettagliFatturaPA = Cmd.Parameters("@ID").Value.ToString

        End Using
    End Function

    ''' <summary>
    ''' Overwrites every column of the linked document row with the given ID. The blank-text rules
    ''' match those of Registra_DettagliFatturaPA.
    ''' </summary>
    Sub Modifica_DettagliFatturaPA(intIDDocumento As Integer, intIDDocIncluso As Integer, intIDTipoDoc As Integer, strDescrizioneDoc As String, strNumDoc As String, DataDoc As Date, strNumItem As String, strCodCommessa As String, strCodiceCup As String, strCodiceCIG As String, intID As Integer)

        Dim strMOD As String
        strMOD = " UPDATE TabDocInclusiFatturePA " _
                    & "SET [IDDocumento] = @IDDocumento ,[IDDocIncluso] = @IDDocIncluso ,[IDTipoDoc] = @IDTipoDoc " _
                    & ",[DescrizioneDoc] = @DescrizioneDoc ,[NumDoc] = @NumDoc ,[DataDoc] = @DataDoc " _
                    & ",[NumItem] = @NumItem ,[CodCommessa] = @CodCommessa ,[CodiceCup] = @CodiceCup " _
                    & ",[CodiceCIG] = @CodiceCIG WHERE ID = @ID "
        Using connection As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            Dim Cmd As SqlCommand = New SqlCommand(strMOD, connection)
            Cmd.Parameters.AddWithValue("@ID", intID)
            Cmd.Parameters.AddWithValue("@IDDocumento", intIDDocumento)
            Cmd.Parameters.AddWithValue("@IDDocIncluso", intIDDocIncluso)
            Cmd.Parameters.AddWithValue("@IDTipoDoc", intIDTipoDoc)
            If Len2(strDescrizioneDoc) <> Nothing Then
                Cmd.Parameters.AddWithValue("@DescrizioneDoc", strDescrizioneDoc)
            Else
                Cmd.Parameters.AddWithValue("@DescrizioneDoc", "")
            End If
            ' Calling ToString on a Nothing strNumDoc raises a NullReferenceException, so callers
            ' must pass a string here.
            Cmd.Parameters.AddWithValue("@NumDoc", strNumDoc.ToString)
            Cmd.Parameters.AddWithValue("@DataDoc", DataDoc)
            If Len2(strNumItem) <> Nothing Then
                Cmd.Parameters.AddWithValue("@NumItem", strNumItem.ToString)
            Else
                Cmd.Parameters.AddWithValue("@NumItem", "")
            End If
            If Len2(strCodCommessa) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodCommessa", strCodCommessa.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodCommessa", "")
            End If
            If Len2(strCodiceCup) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceCup", strCodiceCup.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodiceCup", "")
            End If
            If Len2(strCodiceCIG) <> Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceCIG", strCodiceCIG.ToString)
            Else
                Cmd.Parameters.AddWithValue("@CodiceCIG", "")
            End If
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Inserts one extra data row for invoice line NRiga of a document into
    ''' TabAltriDatiLineeFattPA. Text arguments that are Nothing are stored as NULL, while empty
    ''' strings are stored as empty strings.
    ''' </summary>
    Sub RegistraIn_TabAltriDatiLineeFattPA(intIDDocumento As Integer, intNRiga As Integer, strCodiceTipo As String, strCodiceValore As String, strTipoDato As String, strRiferimentoTesto As String, intRiferimentoNumero As Integer, strRiferimentoData As String, strTipoDettaglio As String)
        Dim strREG As String
        strREG = "INSERT INTO TabAltriDatiLineeFattPA  " _
                    & "([IDDocumento],[NRiga],[TipoDettaglio],[CodiceTipo],[CodiceValore],[TipoDato],[RiferimentoTesto]," _
                    & "[RiferimentoNumero],[RiferimentoData])  " _
                    & "VALUES  (@IDDocumento,@NRiga,@TipoDettaglio,@CodiceTipo,@CodiceValore,@TipoDato,@RiferimentoTesto," _
                    & "@RiferimentoNumero,@RiferimentoData)"


        Using connection As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            Dim Cmd As SqlCommand = New SqlCommand(strREG, connection)

            Cmd.Parameters.AddWithValue("@IDDocumento", intIDDocumento)
            Cmd.Parameters.AddWithValue("@NRiga", intNRiga)
            Cmd.Parameters.AddWithValue("@TipoDettaglio", strTipoDettaglio)
            ' Only Nothing becomes NULL. An empty CodiceTipo is written as "", which is a
            ' different stored value.
            If strCodiceTipo Is Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceTipo", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@CodiceTipo", strCodiceTipo)
            End If
            If strCodiceValore Is Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceValore", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@CodiceValore", strCodiceValore)
            End If
            If strTipoDato Is Nothing Then
                Cmd.Parameters.AddWithValue("@TipoDato", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@TipoDato", strTipoDato)
            End If
            If strRiferimentoTesto Is Nothing Then
                Cmd.Parameters.AddWithValue("@RiferimentoTesto", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@RiferimentoTesto", strRiferimentoTesto)
            End If

            ' RiferimentoNumero is an Integer and is always written, so 0 is stored when there is
            ' no reference number.
            Cmd.Parameters.AddWithValue("@RiferimentoNumero", intRiferimentoNumero)

            ' Both Nothing and "" store NULL. Any other text is converted by FormattaDataISO
            ' before it is written.
            If strRiferimentoData Is Nothing Or strRiferimentoData = "" Then
                Cmd.Parameters.AddWithValue("@RiferimentoData", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@RiferimentoData", FormattaDataISO(strRiferimentoData))
            End If

            connection.Open()
            Cmd.ExecuteNonQuery()
            connection.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Overwrites the extra data row with the given ID, including its IDDocumento and NRiga. The
    ''' same NULL rules apply as in RegistraIn_TabAltriDatiLineeFattPA.
    ''' </summary>
    Sub UpdateIn_TabAltriDatiLineeFattPA(intIDDocumento As Integer, intNRiga As Integer, strCodiceTipo As String, strCodiceValore As String, strTipoDato As String, strRiferimentoTesto As String, intRiferimentoNumero As Integer, strRiferimentoData As String, strTipoDettaglio As String, intID As Integer)
        Dim strMOD As String
        strMOD = "UPDATE TabAltriDatiLineeFattPA SET [IDDocumento] = @IDDocumento ,[NRiga] = @NRiga " _
                  & " ,[TipoDettaglio] = @TipoDettaglio " _
                  & " ,[CodiceTipo] = @CodiceTipo " _
                  & " ,[CodiceValore] = @CodiceValore " _
                  & " ,[TipoDato] = @TipoDato " _
                  & ",[RiferimentoTesto] = @RiferimentoTesto " _
                  & " ,[RiferimentoNumero] = @RiferimentoNumero " _
                  & " ,[RiferimentoData] = @RiferimentoData" _
                  & " WHERE ID = @ID "

        Using connection As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            Dim Cmd As SqlCommand = New SqlCommand(strMOD, connection)

            Cmd.Parameters.AddWithValue("@ID", intID)
            Cmd.Parameters.AddWithValue("@IDDocumento", intIDDocumento)
            Cmd.Parameters.AddWithValue("@NRiga", intNRiga)
            Cmd.Parameters.AddWithValue("@TipoDettaglio", strTipoDettaglio)

            If strCodiceTipo Is Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceTipo", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@CodiceTipo", strCodiceTipo)
            End If

            If strCodiceValore Is Nothing Then
                Cmd.Parameters.AddWithValue("@CodiceValore", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@CodiceValore", strCodiceValore)
            End If

            If strTipoDato Is Nothing Then
                Cmd.Parameters.AddWithValue("@TipoDato", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@TipoDato", strTipoDato)
            End If

            If strRiferimentoTesto Is Nothing Then
                Cmd.Parameters.AddWithValue("@RiferimentoTesto", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@RiferimentoTesto", strRiferimentoTesto)
            End If

            Cmd.Parameters.AddWithValue("@RiferimentoNumero", intRiferimentoNumero)
            ' As in the insert, a missing or empty reference date clears the stored date to NULL.
            If strRiferimentoData Is Nothing Or strRiferimentoData = "" Then
                Cmd.Parameters.AddWithValue("@RiferimentoData", DBNull.Value)
            Else
                Cmd.Parameters.AddWithValue("@RiferimentoData", FormattaDataISO(strRiferimentoData))
            End If

            connection.Open()
            Cmd.ExecuteNonQuery()
            connection.Close()
        End Using
    End Sub

End Class
