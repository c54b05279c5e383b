Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Fills in the price, VAT-inclusive price, VAT code, up to five discounts and sometimes the
''' description for one article on a document line. The caller first sets the input properties
''' (document type, supplier or customer, article, price list, default-VAT flag, typology, colour
''' and size), then calls ValorizzaPrezzi with a data reader positioned on the article's row, and
''' reads the results back through the same properties. The document type picks the path: 4, 10, 11,
''' 14 and 15 follow the configured purchase option, 21 goes straight to the price list, and any
''' other value follows the configured sales option. Paths that find no history jump to the labels
''' caricaDatiDaArticolo or caricaDatiDaListino. RecuperaValoreIdCodIvaDaOpzDocumenti walks the same
''' decision tree but sets only the VAT code. No field is reset between calls, so any value a path
''' does not assign keeps whatever it held before.
''' </summary>
Public Class ClassUltimoPrezzo

    ''' <summary>
    ''' Document type code that selects the pricing path: 4, 10, 11, 14 and 15 are handled as
    ''' purchases, 21 as price list only, and every other value as a sale to _intIDCliente.
    ''' </summary>
    Private _intTipoDocumento As Integer
    ''' <summary>
    ''' Supplier whose invoices and master-data discounts the purchase paths read; the sales paths
    ''' never use it.
    ''' </summary>
    Private _intIDFornitore As Integer
    ''' <summary>
    ''' Customer whose past sales, customer-specific article and master-data discounts the sales and
    ''' price-list paths read.
    ''' </summary>
    Private _intIDCliente As Integer
    Private _intIDArticolo As Integer
    ''' <summary>
    ''' When True, most paths leave _intIDCIva as the caller set it. The generic purchase paths that
    ''' find a loading row overwrite it regardless of this flag.
    ''' </summary>
    Private _bitIVAPredefinita As Boolean
    ''' <summary>
    ''' VAT code ID. It is an input when BitIVAPredefinita is True and is otherwise filled in from
    ''' the chosen source.
    ''' </summary>
    Private _intIDCIva As Integer
    ''' <summary>
    ''' Price list passed to SQL_TabListiniPrezzi on the price-list paths.
    ''' </summary>
    Private _intIDListino As Integer
    ''' <summary>
    ''' Net and VAT-inclusive unit prices produced by ValorizzaPrezzi. A DBNull source stores 0,
    ''' because Nothing assigned to a Decimal is zero.
    ''' </summary>
    Private _valprzUnit As Decimal
    Private _valprzUnitIvato As Decimal
    ''' <summary>
    ''' Five discount slots. Sources that hold only three discounts (party master data, customer
    ''' article, article row) fill slots 1–3 and leave 4 and 5 with their earlier values.
    ''' </summary>
    Private _valsconto1 As Decimal
    Private _valsconto2 As Decimal
    Private _valsconto3 As Decimal
    Private _valsconto4 As Decimal
    Private _valsconto5 As Decimal
    ''' <summary>
    ''' Set only when a customer-specific article row exists for _intIDCliente and _intIDArticolo;
    ''' otherwise it keeps the caller's value.
    ''' </summary>
    Private _strDescrizione As String
    ''' <summary>
    ''' Typology value 4 makes the price-list path look up a colour and size variant price in
    ''' BARCODE_VARIANTI before using the price list.
    ''' </summary>
    Private _intIDTipologiaArticolo As Integer
    ''' <summary>
    ''' Colour and size matched exactly against BARCODE_VARIANTI; apostrophes are doubled before the
    ''' values are placed in the query text.
    ''' </summary>
    Private _strColore As String
    Private _strTaglia As String

    Property strColore As String
        Get
            Return _strColore
        End Get
        Set(value As String)
            _strColore = value
        End Set
    End Property

    Property strTaglia As String
        Get
            Return _strTaglia
        End Get
        Set(value As String)
            _strTaglia = value
        End Set
    End Property
    Property intIDTipologiaArticolo() As Integer
        Get
            Return _intIDTipologiaArticolo
        End Get
        Set(ByVal value As Integer)
            _intIDTipologiaArticolo = value
        End Set
    End Property
    Property IntTipoDocumento() As Integer
        Get
            Return _intTipoDocumento
        End Get
        Set(ByVal value As Integer)
            _intTipoDocumento = value
        End Set
    End Property

    Property IntIDFornitore() As Integer
        Get
            Return _intIDFornitore
        End Get
        Set(ByVal value As Integer)
            _intIDFornitore = value
        End Set
    End Property
    Property IntIDCliente() As Integer
        Get
            Return _intIDCliente
        End Get
        Set(ByVal value As Integer)
            _intIDCliente = value
        End Set
    End Property
    Property IntIDArticolo() As Integer
        Get
            Return _intIDArticolo
        End Get
        Set(ByVal value As Integer)
            _intIDArticolo = value
        End Set
    End Property

    Property BitIVAPredefinita() As Boolean
        Get
            Return _bitIVAPredefinita
        End Get
        Set(ByVal value As Boolean)
            _bitIVAPredefinita = value
        End Set
    End Property

    Property IntIDCIva() As Integer
        Get
            Return _intIDCIva
        End Get
        Set(ByVal value As Integer)
            _intIDCIva = value
        End Set
    End Property

    Property IntIDListino() As Integer
        Get
            Return _intIDListino
        End Get
        Set(ByVal value As Integer)
            _intIDListino = value
        End Set
    End Property

    Property ValprzUnit() As Decimal
        Get
            Return _valprzUnit
        End Get
        Set(ByVal value As Decimal)
            _valprzUnit = value
        End Set
    End Property

    Property ValprzUnitIvato() As Decimal
        Get
            Return _valprzUnitIvato
        End Get
        Set(ByVal value As Decimal)
            _valprzUnitIvato = value
        End Set
    End Property

    Property Valsconto1() As Decimal
        Get
            Return _valsconto1
        End Get
        Set(ByVal value As Decimal)
            _valsconto1 = value
        End Set
    End Property
    Property Valsconto2() As Decimal
        Get
            Return _valsconto2
        End Get
        Set(ByVal value As Decimal)
            _valsconto2 = value
        End Set
    End Property
    Property Valsconto3() As Decimal
        Get
            Return _valsconto3
        End Get
        Set(ByVal value As Decimal)
            _valsconto3 = value
        End Set
    End Property
    Property Valsconto4() As Decimal
        Get
            Return _valsconto4
        End Get
        Set(ByVal value As Decimal)
            _valsconto4 = value
        End Set
    End Property
    Property Valsconto5() As Decimal
        Get
            Return _valsconto5
        End Get
        Set(ByVal value As Decimal)
            _valsconto5 = value
        End Set
    End Property

    Property StrDescrizione() As String
        Get
            Return _strDescrizione
        End Get
        Set(ByVal value As String)
            _strDescrizione = value
        End Set
    End Property


    ''' <summary>
    ''' The reader must already be on the article row. Depending on the path, it reads
    ''' PrezzoFornitore, PrezzoFornitoreIvato, Sc1Art–Sc3Art, SoggDetrFiscale and PercDetrFiscale. A
    ''' configuration value that matches none of the listed options assigns nothing and falls
    ''' through to Exit Sub.
    ''' </summary>
    Public Sub ValorizzaPrezzi(ByVal reader As SqlDataReader)

        Select Case _intTipoDocumento
            Case 4, 10, 11, 14, 15
                ' The purchase option is read from the configuration each time; a blank or unknown
                ' value sets nothing for purchase documents.
                Select Case Mod_CreaFileConfig._VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "")
                    Case "opzPrezziEScontiAcqDaAnagrafica"
                        ' Takes the highest IDRiga among loading rows (Carica = True) for the
                        ' article from any supplier and treats it as the most recent purchase
                        ' line. A result of 0 means no purchase row exists.
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True')", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            ' Price and VAT code both come from that one row, and the VAT code is
                            ' replaced even when BitIVAPredefinita is True.
                            _valprzUnit = SQL_UltimoPrezzo_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)
                            _intIDCIva = SQL_UltimaAliquota_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)
                            _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                        Else
                            ' With no purchase history, the supplier prices stored on the article
                            ' row in the reader are used; DBNull becomes 0.
                            If reader.Item("PrezzoFornitore") Is DBNull.Value Then
                                _valprzUnit = Nothing
                            Else
                                _valprzUnit = reader.Item("PrezzoFornitore")
                            End If
                            If reader.Item("PrezzoFornitoreIvato") Is DBNull.Value Then
                                _valprzUnitIvato = Nothing
                            Else
                                _valprzUnitIvato = reader.Item("PrezzoFornitoreIvato")
                            End If
                            ' The empty Then branch keeps the caller's VAT code; only when the
                            ' flag is False is the article's own code read.
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & _intIDArticolo, Nothing)
                            End If
                        End If
                        ' Discounts 1–3 always come from the supplier's master record, whether or
                        ' not a purchase row was found; slots 4 and 5 are not touched on this
                        ' path.
                        _valsconto1 = cl._sqlScalar_int("SELECT Sconto1 FROM ANAGRAFICA WHERE IDAnagrafica = " & _intIDFornitore, Nothing)
                        _valsconto2 = cl._sqlScalar_int("SELECT Sconto2 FROM ANAGRAFICA WHERE IDAnagrafica = " & _intIDFornitore, Nothing)
                        _valsconto3 = cl._sqlScalar_int("SELECT Sconto3 FROM ANAGRAFICA WHERE IDAnagrafica = " & _intIDFornitore, Nothing)
                    Case "opzPrezziEScontiAcqDaFattura"
                        ' Same lookup as the generic option, but limited to rows whose
                        ' IDAnagrafica is this supplier, so only purchases from this supplier
                        ' count.
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True') AND IDAnagrafica = '" & _intIDFornitore & "'", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            ' The last invoice date, and then the invoice number on that date,
                            ' together identify the supplier invoice. The price, VAT code and
                            ' discounts below are all read from that invoice.
                            Dim UltimaDataFatt As Date = SQL_UltimaDataFattArticoloAcquistato(_intIDFornitore, _intIDArticolo)

                            Dim strUltimoNumFatt As String = Trim(SQL_UltimoNumFattArticoloFOrnitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt))

                            _valprzUnit = SQL_UltimoPrezzoUnitario_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt)
                            If _bitIVAPredefinita = True Then
                            Else
                                _intIDCIva = SQL_UltimaAliquota_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt)
                            End If
                            ' Recalculated with the VAT code in effect after the branch above,
                            ' which may be either the caller's code or the invoice's code.
                            _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                            ' All five discounts come from the movement row of that invoice;
                            ' SQL_UltimoScontoGeneric_FatturaFornitore builds the column name from
                            ' the index string.
                            _valsconto1 = SQL_UltimoScontoGeneric_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt, "1")
                            _valsconto2 = SQL_UltimoScontoGeneric_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt, "2")
                            _valsconto3 = SQL_UltimoScontoGeneric_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt, "3")
                            _valsconto4 = SQL_UltimoScontoGeneric_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt, "4")
                            _valsconto5 = SQL_UltimoScontoGeneric_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt, "5")
                        Else
                            ' If this supplier has never delivered the article, the article row's
                            ' supplier prices and discounts are used instead.
                            GoTo caricaDatiDaArticolo
                        End If
                    Case "opzPrezziEScontiAcqDaMovimenti"
                        ' Same row choice as the master-data option, but the discounts also come
                        ' from that last loading row instead of the supplier record.
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True')", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            _valprzUnit = SQL_UltimoPrezzo_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)
                            _intIDCIva = SQL_UltimaAliquota_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)
                            _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                            _valsconto1 = SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(_intIDArticolo, "1", IDRiga_UltimoPrezzoAlForn)
                            _valsconto2 = SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(_intIDArticolo, "2", IDRiga_UltimoPrezzoAlForn)
                            _valsconto3 = SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(_intIDArticolo, "3", IDRiga_UltimoPrezzoAlForn)
                            _valsconto4 = SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(_intIDArticolo, "4", IDRiga_UltimoPrezzoAlForn)
                            _valsconto5 = SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(_intIDArticolo, "5", IDRiga_UltimoPrezzoAlForn)
                        Else
                            GoTo caricaDatiDaArticolo
                        End If
                End Select

            Case 21
                ' Document type 21 skips customer history and customer articles and goes to the
                ' customer discounts plus price list.
                GoTo caricaDatiDaListino

            Case Else
                ' A nonzero ID means a customer-specific article row exists. Its description
                ' replaces StrDescrizione under every sales option, before the option is examined.
                Dim ArticoloPersonalizzato As Integer = cl._sqlScalar_int("SELECT ID FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                If ArticoloPersonalizzato <> 0 Then
                    _strDescrizione = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                End If
                Select Case Mod_CreaFileConfig._VisStatoCampoTesto("PrezzoArticoloInDoc", "")
                    Case "opzUltimoPrezzoCliente"
                        ' Last sale of this article to this customer; 0 means none is found and
                        ' the customer article or price list is tried next.
                        Dim IDRiga_UltimoPrezzoAlCliente As Integer = SQL_IDRiga_UltimoPrezzoAlCliente(_intIDCliente, _intIDArticolo)
                        If IDRiga_UltimoPrezzoAlCliente <> 0 Then
                            ' Discounts, price and VAT code are all copied from that single
                            ' earlier sale line, so the new line repeats the last terms given to
                            ' the customer.
                            _valsconto1 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "1")
                            _valsconto2 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "2")
                            _valsconto3 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "3")
                            _valsconto4 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "4")
                            _valsconto5 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "5")
                            _valprzUnit = SQL_UltimoPrezzo_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = SQL_UltimaAliquota_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                            End If
                            _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                        Else
                            ' Without a past sale, the customer-specific article supplies the
                            ' price and three discounts; if that is missing too, the price list is
                            ' used.
                            If ArticoloPersonalizzato <> 0 Then

                                _valprzUnit = cl._sqlScalar_dbl("SELECT Prezzo FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")

                                If _bitIVAPredefinita Then
                                Else
                                    _intIDCIva = cl._sqlScalar_dbl("SELECT IDCodiceIVA FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                                End If

                                _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                                ' The customer article stores three discounts in the
                                ' Sconto1ASS–Sconto3ASS columns; slots 4 and 5 keep their previous
                                ' values.
                                _valsconto1 = cl._sqlScalar_int("SELECT Sconto1ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                                _valsconto2 = cl._sqlScalar_int("SELECT Sconto2ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                                _valsconto3 = cl._sqlScalar_int("SELECT Sconto3ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)

                            Else
                                GoTo caricaDatiDaListino
                            End If

                        End If

                    Case "opzPrzListinoEScNominativo"
                        ' This option never looks at history: customer master discounts plus the
                        ' price list price.
                        GoTo caricaDatiDaListino

                    Case "opzPrzEScAssociati"
                        ' In this option the customer-specific article takes priority over the
                        ' last sale, which is the reverse of the last-price option above.
                        Dim IDRiga_UltimoPrezzoAlCliente As Integer = SQL_IDRiga_UltimoPrezzoAlCliente(_intIDCliente, _intIDArticolo)
                        ' The activation code is compared with the listed codes. On a match the
                        ' last-sale row is cleared, so without a customer article the price list
                        ' is used.
                        Dim LicenzaSymerel As String = ModuloAttivaLicenza._LeggiCodAttivazLicenza()

                        Dim ArrayLicenzeSymerel As New ArrayList
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_1>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_2>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_3>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_4>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_5>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_6>")

                        For Each LicenzaAmmessa In ArrayLicenzeSymerel
                            If LicenzaAmmessa = LicenzaSymerel Then
                                IDRiga_UltimoPrezzoAlCliente = 0
                            End If
                        Next

                        ' The customer article wins whenever it exists, regardless of the licence
                        ' check above.
                        If ArticoloPersonalizzato <> 0 Then
                            _valprzUnit = cl._sqlScalar_dbl("SELECT Prezzo FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = cl._sqlScalar_dbl("SELECT IDCodiceIVA FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                            End If
                            _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                            _valsconto1 = cl._sqlScalar_int("SELECT Sconto1ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                            _valsconto2 = cl._sqlScalar_int("SELECT Sconto2ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                            _valsconto3 = cl._sqlScalar_int("SELECT Sconto3ASS FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                        Else
                            If IDRiga_UltimoPrezzoAlCliente <> 0 Then
                                _valsconto1 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "1")
                                _valsconto2 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "2")
                                _valsconto3 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "3")
                                _valsconto4 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "4")
                                _valsconto5 = SQL_UltimoScontoGeneric_FatturaCliente(IDRiga_UltimoPrezzoAlCliente, "5")
                                _valprzUnit = SQL_UltimoPrezzo_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                                If _bitIVAPredefinita Then
                                Else
                                    _intIDCIva = SQL_UltimaAliquota_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                                End If
                                _valprzUnitIvato = CalcoloIVA(_valprzUnit, _intIDCIva)
                            Else
                                GoTo caricaDatiDaListino
                            End If
                        End If
                End Select

        End Select
        ' Stops the normal paths from running into the fallback blocks that follow, which would
        ' overwrite the values already set.
        Exit Sub

' Reached only from the invoice and movements purchase options when no loading row is found.
' Prices and discounts 1–3 come from the reader's article columns, and the VAT code from ARTICOLI
' unless BitIVAPredefinita is True.
caricaDatiDaArticolo:
        If reader.Item("PrezzoFornitore") Is DBNull.Value Then
            _valprzUnit = Nothing
        Else
            _valprzUnit = reader.Item("PrezzoFornitore")
        End If
        If reader.Item("PrezzoFornitoreIvato") Is DBNull.Value Then
            _valprzUnitIvato = Nothing
        Else
            _valprzUnitIvato = reader.Item("PrezzoFornitoreIvato")
        End If
        If reader.Item("Sc1Art") Is DBNull.Value Then
            _valsconto1 = Nothing
        Else
            _valsconto1 = reader.Item("Sc1Art")
        End If
        If reader.Item("Sc2Art") Is DBNull.Value Then
            _valsconto2 = Nothing
        Else
            _valsconto2 = reader.Item("Sc2Art")
        End If
        If reader.Item("Sc3Art") Is DBNull.Value Then
            _valsconto3 = Nothing
        Else
            _valsconto3 = reader.Item("Sc3Art")
        End If
        If _bitIVAPredefinita Then
        Else
            _intIDCIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & _intIDArticolo & "' ", Nothing)
        End If
        ' Without this exit the purchase fallback would continue into the price-list block and
        ' replace its discounts with the customer's master discounts.
        Exit Sub

' Reached from document type 21 and from sales paths with no usable history. Discounts 1–3 are
' always taken from _intIDCliente's master record first.
caricaDatiDaListino:
        _valsconto1 = cl._sqlScalar_int("SELECT Sconto1 FROM ANAGRAFICA WHERE IDAnagrafica = '" & _intIDCliente & "'", Nothing)
        _valsconto2 = cl._sqlScalar_int("SELECT Sconto2 FROM ANAGRAFICA WHERE IDAnagrafica = '" & _intIDCliente & "'", Nothing)
        _valsconto3 = cl._sqlScalar_int("SELECT Sconto3 FROM ANAGRAFICA WHERE IDAnagrafica = '" & _intIDCliente & "'", Nothing)

        Dim Detrazionefiscale As Boolean

        ' A DBNull flag becomes False, so the article is treated as not subject to the deduction.
        If reader.Item("SoggDetrFiscale") Is DBNull.Value Then
            Detrazionefiscale = Nothing
        Else
            Detrazionefiscale = reader.Item("SoggDetrFiscale")
        End If

        Dim PercDetrFiscale As Decimal
        ' When the deduction applies, the price list is read first and the reduction is then
        ' applied to the prices it sets in ValprzUnit and ValprzUnitIvato.
        If Detrazionefiscale = True Then
            CaricaPrezziDaListino()

            PercDetrFiscale = reader.Item("PercDetrFiscale")
            ' Reduces by a percentage. For example, a price of 100 with PercDetrFiscale 50 gives
            ' 100 − 50 = 50, and a VAT-inclusive price of 122 gives 61.
            ValprzUnit = ValprzUnit - ((ValprzUnit * PercDetrFiscale) / 100)
            ValprzUnitIvato = ValprzUnitIvato - ((ValprzUnitIvato * PercDetrFiscale) / 100)
        Else
            ' Typology 4 tries the variant price for the chosen colour and size before falling
            ' back to the price list.
            If intIDTipologiaArticolo = 4 Then
                System.Console.WriteLine("Articolo con varianti Taglie e colori")
                ' Net and VAT-inclusive prices are read by two separate queries using the same
                ' article, colour and size filter.
                Dim CampoPrz As Decimal = cl._sqlScalar_dec($"SELECT PrzVendita FROM BARCODE_VARIANTI WHERE IDArticolo = '{_intIDArticolo}' AND Colore = '{Replace(strColore, "'", "''")}' AND Taglia = '{Replace(strTaglia, "'", "''")}'")
                Dim CampoPrzIvato As Decimal = cl._sqlScalar_dec($"SELECT PrzVenditaIvato FROM BARCODE_VARIANTI WHERE IDArticolo = '{_intIDArticolo}' AND Colore = '{Replace(strColore, "'", "''")}' AND Taglia = '{Replace(strTaglia, "'", "''")}'")


                ' A zero variant price is treated as "no variant price", and the article's price
                ' list is used instead. The VAT code is not changed when the variant price is
                ' used.
                If CampoPrz <> 0 Then
                    _valprzUnit = CampoPrz
                    _valprzUnitIvato = CampoPrzIvato
                Else
                    CaricaPrezziDaListino()
                End If
            Else
                ' Same price list for articles without variants.
                CaricaPrezziDaListino()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the article's price list into the net and VAT-inclusive prices and, unless the
    ''' default VAT is kept, the VAT code. Each row overwrites the fields, so the last row returned
    ''' wins; with no rows, the prices and VAT code keep their previous values.
    ''' </summary>
    Private Sub CaricaPrezziDaListino()
        Dim redati As DataSet = SQL_TabListiniPrezzi(_intIDArticolo, _intIDListino)
        For Index As Integer = 0 To redati.Tables(0).Rows.Count - 1
            _valprzUnit = redati.Tables(0).Rows(Index)("Prezzo")
            If _bitIVAPredefinita Then
            Else
                _intIDCIva = redati.Tables(0).Rows(Index)("IDCodiceIva")
            End If
            _valprzUnitIvato = redati.Tables(0).Rows(Index)("PrezzoIvato")
        Next
    End Sub

    ''' <summary>
    ''' Joins movements to document lines on IDDocumento and filters on article, supplier, invoice
    ''' date and invoice number. It returns the unit price from the line with the highest
    ''' IDDocumento. The date arrives as a String converted implicitly from the caller's Date, and
    ''' FormattaDataISO formats it for the query.
    ''' </summary>
    Private Function SQL_UltimoPrezzoUnitario_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, ByVal UltimaDataFatt As String, ByVal strUltimoNumFatt As String) As Decimal



        Dim strSQL = " SELECT TOP (1)TabDocumenti_Dettaglio.PrezzoUnitario  " &
" FROM MovimentazioneArticoli INNER JOIN  " &
" TabDocumenti_Dettaglio ON MovimentazioneArticoli.IDDocumento = TabDocumenti_Dettaglio.IDDocumento  " &
" WHERE (TabDocumenti_Dettaglio.IDarticolo = '" & intIDArticolo & "') AND (MovimentazioneArticoli.DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (MovimentazioneArticoli.NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') AND   " &
" (TabDocumenti_Dettaglio.IDAnagrafica = '" & intIDFornitore & "') ORDER BY TabDocumenti_Dettaglio.IDDocumento DESC"

        Dim strPrezzoUnitario As Decimal = cl._sqlScalar_dbl(strSQL)


        Return strPrezzoUnitario


    End Function

    ''' <summary>
    ''' Same join and filters as SQL_UltimoPrezzoUnitario_FatturaFornitore, but returns the line's
    ''' VAT code ID.
    ''' </summary>
    Private Function SQL_UltimaAliquota_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, ByVal UltimaDataFatt As String, ByVal strUltimoNumFatt As String) As Integer

        Dim strSQL = " SELECT TOP (1)TabDocumenti_Dettaglio.IDCodiceIva  " &
" FROM MovimentazioneArticoli INNER JOIN  " &
" TabDocumenti_Dettaglio ON MovimentazioneArticoli.IDDocumento = TabDocumenti_Dettaglio.IDDocumento  " &
" WHERE (TabDocumenti_Dettaglio.IDarticolo = '" & intIDArticolo & "') AND (MovimentazioneArticoli.DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (MovimentazioneArticoli.NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') AND   " &
" (TabDocumenti_Dettaglio.IDAnagrafica = '" & intIDFornitore & "') ORDER BY TabDocumenti_Dettaglio.IDDocumento DESC"

        Dim strPrezzoUnitario As Integer = cl._sqlScalar_int(strSQL, Nothing)

        Return strPrezzoUnitario


    End Function

    ''' <summary>
    ''' The discount column is chosen by appending the index string, so "3" reads Sconto3. It
    ''' queries MovimentazioneArticoli directly by supplier, article, invoice date and invoice
    ''' number.
    ''' </summary>
    Private Function SQL_UltimoScontoGeneric_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, ByVal UltimaDataFatt As String, ByVal strUltimoNumFatt As String, ByVal strIndiceSconto As String) As Decimal
        Dim strSQL As String = "SELECT Sconto" & strIndiceSconto & " FROM  MovimentazioneArticoli WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "')"
        Dim strSconto1 As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strSconto1
    End Function

    ''' <summary>
    ''' Reads discount column Sconto plus the index from one sale row identified by IDRiga.
    ''' </summary>
    Private Function SQL_UltimoScontoGeneric_FatturaCliente(ByVal IDRiga_UltimoPrezzoAlCliente As Integer, ByVal strIndiceSconto As String) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.Sconto" & strIndiceSconto & " FROM TabDocumenti_Dettaglio " &
        "WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        Dim strSconto1 As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strSconto1
    End Function

    ''' <summary>
    ''' Reads the indexed discount from the given row only if it is a loading row (Carica = True).
    ''' </summary>
    Private Function SQL_UltimoScontoGeneric_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer, ByVal strIndiceSconto As String,
                                                                      ByVal MaxIDRigaDocFattGenerico As Integer) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.Sconto" & strIndiceSconto & " FROM TabDocumenti_Dettaglio WHERE (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & MaxIDRigaDocFattGenerico & "')  "
        Dim strSconto1 As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strSconto1
    End Function

    ''' <summary>
    ''' Returns the sale row (Scarica = True) for this customer and article from the document with
    ''' the highest IDDocumento. Rows with a zero unit price are excluded, so a free line is never
    ''' taken as the last price.
    ''' </summary>
    Private Function SQL_IDRiga_UltimoPrezzoAlCliente(ByVal intIDCliente As Integer, ByVal intIDArticolo As Integer) As Integer

        Dim strSQL = " SELECT TOP (1) IDRiga  FROM TabDocumenti_Dettaglio " &
" WHERE (IDarticolo = '" & intIDArticolo & "') AND (Scarica = 'True') AND (IDAnagrafica = '" & intIDCliente & "') AND (PrezzoUnitario <> 0)  ORDER BY IDDocumento DESC"

        Dim IDRiga_UltimoPrezzoAlCliente As Integer = cl._sqlScalar_int(strSQL, Nothing)


        Return IDRiga_UltimoPrezzoAlCliente

    End Function

    ''' <summary>
    ''' Unit price of the sale row found by SQL_IDRiga_UltimoPrezzoAlCliente.
    ''' </summary>
    Private Function SQL_UltimoPrezzo_FatturaCliente(ByVal IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.PrezzoUnitario FROM TabDocumenti_Dettaglio " &
        "WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        Dim strPrezzoUnitario As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strPrezzoUnitario
    End Function

    ''' <summary>
    ''' VAT code of that sale row; it is returned as Decimal and stored by callers in the Integer
    ''' VAT field.
    ''' </summary>
    Private Function SQL_UltimaAliquota_FatturaCliente(ByVal IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.IDCodiceIva FROM TabDocumenti_Dettaglio " &
        "WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        Dim strPrezzoUnitario As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strPrezzoUnitario
    End Function

    ''' <summary>
    ''' Unit price of the given row, required to be a loading row.
    ''' </summary>
    Private Function SQL_UltimoPrezzo_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer, ByVal MaxIDRigaDocFattGenerico As Integer) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.PrezzoUnitario FROM TabDocumenti_Dettaglio WHERE  (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & MaxIDRigaDocFattGenerico & "')  "

        Dim strPrezzoUnitario As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strPrezzoUnitario
    End Function

    ''' <summary>
    ''' VAT code of the given row, required to be a loading row.
    ''' </summary>
    Private Function SQL_UltimaAliquota_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer, ByVal MaxIDRigaDocFattGenerico As Integer) As Decimal

        Dim strSQL As String = "SELECT TabDocumenti_Dettaglio.IDCodiceIva FROM TabDocumenti_Dettaglio WHERE  (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & MaxIDRigaDocFattGenerico & "')  "

        Dim strPrezzoUnitario As Decimal = cl._sqlScalar_dbl(strSQL)
        Return strPrezzoUnitario
    End Function

    ''' <summary>
    ''' Sets only _intIDCIva, following the same options and fallbacks as ValorizzaPrezzi. The
    ''' parameter shadows the field of the same name, so the document type tested is the argument,
    ''' while article, parties, price list and default flag come from the fields.
    ''' </summary>
    Public Sub RecuperaValoreIdCodIvaDaOpzDocumenti(_intTipoDocumento)
        'RICERCA DELL'ALIQUOTA DA APPLICARE
        Select Case _intTipoDocumento
            Case 21
                GoTo caricaIvaDaListino
            Case 4, 11, 10, 15, 14
                Select Case Mod_CreaFileConfig._VisStatoCampoTesto("PrezzoArticoloInDocAcquisto", "")
                    Case "opzPrezziEScontiAcqDaAnagrafica"
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True')", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            ' As in ValorizzaPrezzi, the last loading row's VAT code replaces the
                            ' current one even when BitIVAPredefinita is True.
                            _intIDCIva = SQL_UltimaAliquota_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)

                        Else
                            ' No purchase row: the article's own VAT code, unless the caller's
                            ' default is kept.
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & _intIDArticolo & "' ", Nothing)
                            End If
                        End If
                    Case "opzPrezziEScontiAcqDaFattura"
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True') AND IDAnagrafica = '" & _intIDFornitore & "'", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            ' The invoice date and number are computed here only to locate the VAT
                            ' code on that supplier invoice.
                            Dim UltimaDataFatt As Date = SQL_UltimaDataFattArticoloAcquistato(_intIDFornitore, _intIDArticolo)
                            Dim strUltimoNumFatt As String = Trim(SQL_UltimoNumFattArticoloFOrnitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt))
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = SQL_UltimaAliquota_FatturaFornitore(_intIDFornitore, _intIDArticolo, UltimaDataFatt, strUltimoNumFatt)
                            End If
                        Else
                            GoTo caricaIvaDaArticoli
                        End If
                    Case "opzPrezziEScontiAcqDaMovimenti"
                        Dim IDRiga_UltimoPrezzoAlForn As Integer = cl._sqlScalar_int("SELECT MAX(IDRiga) AS Riga FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 WHERE (IDarticolo = '" & _intIDArticolo & "') AND (Carica = 'True')", Nothing)
                        If IDRiga_UltimoPrezzoAlForn <> 0 Then
                            ' Takes the VAT code from the last loading row of any supplier, with
                            ' no check of the default flag.
                            _intIDCIva = SQL_UltimaAliquota_FatturaFornitoreGenerica(_intIDArticolo, IDRiga_UltimoPrezzoAlForn)
                        Else
                            GoTo caricaIvaDaArticoli
                        End If
                End Select
            Case Else
                ' Customer-specific article lookup; a nonzero ID lets it supply the VAT code when
                ' there is no usable sale.
                Dim ArticoloPersonalizzato As Integer = cl._sqlScalar_int("SELECT ID FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'", Nothing)
                Select Case Mod_CreaFileConfig._VisStatoCampoTesto("PrezzoArticoloInDoc", "")
                    Case "opzUltimoPrezzoCliente"
                        Dim IDRiga_UltimoPrezzoAlCliente As Integer = SQL_IDRiga_UltimoPrezzoAlCliente(_intIDCliente, _intIDArticolo)
                        If IDRiga_UltimoPrezzoAlCliente <> 0 Then
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = SQL_UltimaAliquota_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                            End If
                        Else
                            If ArticoloPersonalizzato <> 0 Then
                                If _bitIVAPredefinita Then

                                Else
                                    _intIDCIva = cl._sqlScalar_dbl("SELECT IDCodiceIVA FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                                End If
                            Else
                                ' Neither a past sale nor a customer article: the VAT code comes
                                ' from the price list.
                                GoTo caricaIvaDaListino
                            End If

                        End If
                    Case "opzPrzListinoEScNominativo"
                        GoTo caricaIvaDaListino
                    Case "opzPrzEScAssociati"
                        Dim IDRiga_UltimoPrezzoAlCliente As Integer = SQL_IDRiga_UltimoPrezzoAlCliente(_intIDCliente, _intIDArticolo)
                        ' Same licence comparison as in ValorizzaPrezzi: on a match the last sale
                        ' is ignored.
                        Dim LicenzaSymerel As String = ModuloAttivaLicenza._LeggiCodAttivazLicenza()

                        Dim ArrayLicenzeSymerel As New ArrayList
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_1>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_2>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_3>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_4>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_5>")
                        ArrayLicenzeSymerel.Add("<LICENSE_CODE_6>")

                        For Each LicenzaAmmessa In ArrayLicenzeSymerel
                            If LicenzaAmmessa = LicenzaSymerel Then
                                IDRiga_UltimoPrezzoAlCliente = 0
                            End If
                        Next

                        ' The customer article has priority here too, mirroring the price logic of
                        ' the associated option.
                        If ArticoloPersonalizzato <> 0 Then
                            If _bitIVAPredefinita Then
                            Else
                                _intIDCIva = cl._sqlScalar_dbl("SELECT IDCodiceIVA FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & _intIDCliente & "' AND IDArticolo = '" & _intIDArticolo & "'")
                            End If

                        Else
                            If IDRiga_UltimoPrezzoAlCliente <> 0 Then
                                If _bitIVAPredefinita Then
                                Else
                                    _intIDCIva = SQL_UltimaAliquota_FatturaCliente(IDRiga_UltimoPrezzoAlCliente)
                                End If
                            Else
                                GoTo caricaIvaDaListino
                            End If
                        End If
                End Select
        End Select
        ' Keeps the normal paths out of the fallback blocks below.
        Exit Sub

' Purchase fallback: the article's VAT code from ARTICOLI unless the caller's default is kept.
caricaIvaDaArticoli:
        If _bitIVAPredefinita Then
        Else
            _intIDCIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & _intIDArticolo & "' ", Nothing)
        End If
        ' Prevents the purchase fallback from continuing into the price-list VAT lookup.
        Exit Sub

' VAT code from the price list rows. As in ValorizzaPrezzi, the last row wins and an empty list
' leaves the code unchanged. Variants and tax deduction play no part here.
caricaIvaDaListino:
        Dim redati As DataSet
        redati = SQL_TabListiniPrezzi(_intIDArticolo, _intIDListino)
        For Index As Integer = 0 To redati.Tables(0).Rows.Count - 1
            If _bitIVAPredefinita Then
            Else
                _intIDCIva = redati.Tables(0).Rows(Index)("IDCodiceIva")
            End If
        Next

    End Sub

End Class
