''' <summary>
''' Looks up an item's unit price, discounts Sconto1 to Sconto5 and VAT code IDCodiceIva from one of
''' three sources, each through its own function that builds one SQL string and runs it through cl.
''' Supplier-invoice functions match a movement by supplier, item, invoice date and invoice number.
''' Their price and VAT come from the joined document detail row, while their discounts come from
''' MovimentazioneArticoli itself. Customer functions work in two steps:
''' SQL_IDRiga_UltimoPrezzoAlCliente finds the detail row, and its IDRiga is then passed to each
''' field reader. Generic-receipt functions redo both steps inside every call, taking the highest
''' IDRiga among rows with Carica set, and no function shares state with another.
''' </summary>
Module Funzioni_UltimoPrezzo

#Region "ULTIMO PREZZO FATTURA FORNITORE"

    'ULTIMO PREZZO FATTURA FORNITORE
    Public Function SQL_UltimoPrezzoUnitario_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        ' Takes the price from the detail row of the movement matching this supplier invoice. When
        ' several documents match, TOP (1) with ORDER BY IDDocumento DESC returns the highest
        ' document ID, so documents 100 and 104 both matching gives the price from 104. The
        ' invoice date goes through FormattaDataISO before being quoted. Single quotes in the
        ' invoice number are doubled, so a number like A'7 stays inside its literal as 'A''7'.
        MyQueryPrezzo = " SELECT TOP (1)TabDocumenti_Dettaglio.PrezzoUnitario  " & _
            " FROM MovimentazioneArticoli INNER JOIN  " & _
            " TabDocumenti_Dettaglio ON MovimentazioneArticoli.IDDocumento = TabDocumenti_Dettaglio.IDDocumento  " & _
           " WHERE (TabDocumenti_Dettaglio.IDarticolo = '" & intIDArticolo & "') AND (MovimentazioneArticoli.DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (MovimentazioneArticoli.NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') AND " & _
           "   (TabDocumenti_Dettaglio.IDAnagrafica = '" & intIDFornitore & "') ORDER BY TabDocumenti_Dettaglio.IDDocumento DESC"

        SQL_UltimoPrezzoUnitario_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    ''' <summary>
    ''' Uses the same join, filter and ordering as the price lookup above, so both pick from the
    ''' same document, but reads IDCodiceIva and returns it as Integer through cl._sqlScalar_int,
    ''' unlike the customer and generic VAT readers, which return Decimal.
    ''' </summary>
    Public Function SQL_UltimaAliquota_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Integer

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = " SELECT TOP (1)TabDocumenti_Dettaglio.IDCodiceIva  " & _
            " FROM MovimentazioneArticoli INNER JOIN  " & _
            " TabDocumenti_Dettaglio ON MovimentazioneArticoli.IDDocumento = TabDocumenti_Dettaglio.IDDocumento  " & _
           " WHERE (TabDocumenti_Dettaglio.IDarticolo = '" & intIDArticolo & "') AND (MovimentazioneArticoli.DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (MovimentazioneArticoli.NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') AND " & _
           "   (TabDocumenti_Dettaglio.IDAnagrafica = '" & intIDFornitore & "') ORDER BY TabDocumenti_Dettaglio.IDDocumento DESC"

        SQL_UltimaAliquota_FatturaFornitore = cl._sqlScalar_int(MyQueryPrezzo, Nothing)

    End Function

    ''' <summary>
    ''' Unlike the price and VAT lookups, the discount is read from MovimentazioneArticoli alone,
    ''' filtered by that table's own IDAnagrafica and IDArticolo, taking the highest IDDocumento,
    ''' so it does not go through the detail row the price came from.
    ''' </summary>
    Public Function SQL_UltimoSconto1_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TOP (1) Sconto1 " &
          "FROM  MovimentazioneArticoli " &
          "WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') ORDER BY IDDocumento DESC"
        SQL_UltimoSconto1_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    ''' <summary>
    ''' Same query as Sconto1 with only the selected column changed; the WHERE clauses of the
    ''' Sconto1 to Sconto5 readers have to stay identical so that all five discounts describe the
    ''' same movement.
    ''' </summary>
    Public Function SQL_UltimoSconto2_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TOP (1) Sconto2 " &
          "FROM  MovimentazioneArticoli " &
          "WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') ORDER BY IDDocumento DESC"
        SQL_UltimoSconto2_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto3_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TOP (1) Sconto3 " &
          "FROM  MovimentazioneArticoli " &
          "WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') ORDER BY IDDocumento DESC"
        SQL_UltimoSconto3_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto4_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TOP (1) Sconto4 " &
          "FROM  MovimentazioneArticoli " &
          "WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') ORDER BY IDDocumento DESC"
        SQL_UltimoSconto4_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function


    ''' <summary>
    ''' Last of the supplier-invoice readers; a caller wanting the full set runs seven separate
    ''' queries, one per field, each repeating the four-value match on supplier, item, date and
    ''' number.
    ''' </summary>
    Public Function SQL_UltimoSconto5_FatturaFornitore(ByVal intIDFornitore As Integer, ByVal intIDArticolo As Integer, UltimaDataFatt As String, strUltimoNumFatt As String) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TOP (1) Sconto5 " &
          "FROM  MovimentazioneArticoli " &
          "WHERE (IDAnagrafica = '" & intIDFornitore & "') AND (IDArticolo = '" & intIDArticolo & "') AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') AND (NumFattFornitore = '" & Replace(strUltimoNumFatt, "'", "''") & "') ORDER BY IDDocumento DESC"
        SQL_UltimoSconto5_FatturaFornitore = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

#End Region

#Region "ULTIMO PREZZO FATTURA CLIENTE"

    ''' <summary>
    ''' First step of the customer lookup: returns the IDRiga of the item's detail row for this
    ''' customer with Scarica true, taken from the highest IDDocumento, so matching rows in
    ''' documents 50 and 58 give the row in 58. Every customer reader below takes this value, so
    ''' call this first and pass its result on.
    ''' </summary>
    Public Function SQL_IDRiga_UltimoPrezzoAlCliente(ByVal intIDCliente As Integer, ByVal intIDArticolo As Integer) As Integer

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = " SELECT TOP (1) IDRiga  FROM TabDocumenti_Dettaglio " &
          " WHERE (IDarticolo = '" & intIDArticolo & "') AND (Scarica = 'True') AND (IDAnagrafica = '" & intIDCliente & "')" &
          "  ORDER BY IDDocumento DESC"

        SQL_IDRiga_UltimoPrezzoAlCliente = cl._sqlScalar_int(MyQueryPrezzo, Nothing)

    End Function

    ''' <summary>
    ''' Reads Sconto1 from exactly the row chosen by SQL_IDRiga_UltimoPrezzoAlCliente; because
    ''' IDRiga names a single row, no ordering is needed, and passing the same ID to all seven
    ''' readers keeps price, discounts and VAT from one sale.
    ''' </summary>
    Public Function SQL_UltimoSconto1_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto1 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        ' The scalar is assigned without CDec, so Visual Basic converts it implicitly to the
        ' Decimal return type, whereas the supplier and generic readers call CDec explicitly.
        SQL_UltimoSconto1_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function


    Public Function SQL_UltimoSconto2_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto2 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimoSconto2_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

    Public Function SQL_UltimoSconto3_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto3 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimoSconto3_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

    Public Function SQL_UltimoSconto4_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto4 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimoSconto4_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

    Public Function SQL_UltimoSconto5_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto5 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimoSconto5_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

    ''' <summary>
    ''' The row is not checked again for customer, item or Scarica, so the caller must pass an ID
    ''' obtained from SQL_IDRiga_UltimoPrezzoAlCliente for the price to belong to that customer's
    ''' sale.
    ''' </summary>
    Public Function SQL_UltimoPrezzo_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.PrezzoUnitario FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimoPrezzo_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

    ''' <summary>
    ''' IDCodiceIva is read through cl._sqlScalar_dbl and returned as Decimal, while the
    ''' supplier-invoice VAT reader returns Integer via cl._sqlScalar_int, so callers mixing the two
    ''' sources receive different types.
    ''' </summary>
    Public Function SQL_UltimaAliquota_FatturaCliente(IDRiga_UltimoPrezzoAlCliente As Integer) As Decimal

        Dim MyQueryPrezzo As String

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.IDCodiceIva FROM TabDocumenti_Dettaglio" &
         " WHERE (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga_UltimoPrezzoAlCliente & "') "

        SQL_UltimaAliquota_FatturaCliente = cl._sqlScalar_dbl(MyQueryPrezzo)

    End Function

#End Region

#Region "ULTIMO PREZZO ARTICOLO IN CARICO GENERICO"

    ''' <summary>
    ''' Finds the item's most recent receipt row from any supplier, taken as the highest IDRiga with
    ''' Carica true, then reads Sconto1 from that row; recency here follows row ID, not document ID
    ''' as in the customer lookup.
    ''' </summary>
    Public Function SQL_UltimoSconto1_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
          "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
          "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        ' The row number is not kept between calls: each generic reader reruns this MAX query, so
        ' the seven generic readers together run fourteen queries. Values read in separate calls
        ' come from one row only if no newer receipt row for the item is saved between them.
        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        ' Carica is tested again here although the chosen row already satisfied it; for example,
        ' MAX over receipt rows 210 and 233 gives 233, and Sconto1 of row 233 is returned.
        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto1 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoSconto1_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto2_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
          "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
          "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto2 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoSconto2_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto3_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
          "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
          "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto3 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoSconto3_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto4_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
          "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
          "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto4 FROM TabDocumenti_Dettaglio" &
          " WHERE (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoSconto4_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    Public Function SQL_UltimoSconto5_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
         "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
         "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.Sconto5 FROM TabDocumenti_Dettaglio" &
          " WHERE  (TabDocumenti_Dettaglio.Carica = 'True')  AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoSconto5_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    ''' <summary>
    ''' Price reader of the generic group; it repeats the same two-step lookup, so its price and the
    ''' sibling discounts refer to the same receipt row under the condition noted for Sconto1.
    ''' </summary>
    Public Function SQL_UltimoPrezzo_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
         "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
         "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.PrezzoUnitario FROM TabDocumenti_Dettaglio" &
          " WHERE  (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimoPrezzo_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

    ''' <summary>
    ''' Returns the VAT code of the generic receipt row, read through cl._sqlScalar_dbl and passed
    ''' through CDec, so it comes back as a Decimal like the customer VAT reader rather than an
    ''' Integer like the supplier-invoice one.
    ''' </summary>
    Public Function SQL_UltimaAliquota_FatturaFornitoreGenerica(ByVal intIDArticolo As Integer) As Decimal

        Dim MyQueryPrezzo As String
        Dim MySql_UltimaRiga As String
        Dim IDRiga As Integer

        MySql_UltimaRiga = "SELECT MAX(IDRiga) AS Riga " &
         "FROM TabDocumenti_Dettaglio AS TabDocumenti_Dettaglio_1 " &
         "WHERE (IDarticolo = '" & intIDArticolo & "') AND (Carica = 'True')"

        IDRiga = CInt(cl._sqlScalar_int(MySql_UltimaRiga, Nothing))

        MyQueryPrezzo = "SELECT TabDocumenti_Dettaglio.IDCodiceIva FROM TabDocumenti_Dettaglio" &
          " WHERE  (TabDocumenti_Dettaglio.Carica = 'True') AND (TabDocumenti_Dettaglio.IDRiga = '" & IDRiga & "')  "

        SQL_UltimaAliquota_FatturaFornitoreGenerica = CDec(cl._sqlScalar_dbl(MyQueryPrezzo))

    End Function

#End Region
End Module
