Imports System.Runtime.InteropServices.ComTypes
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


#Region "   - Salva Documento"

    ''' <summary>
    ''' Walks every row of dgDettagli and, for each row, writes one detail record through
    ''' SQL_RegistraDettagliDoc. When the USB backup service is active and its drive is gone, it
    ''' also inserts a stock movement directly. After the loop, if that service is not active, it
    ''' hands the document to procedAggMovimenti and then recalculates stock. The stock
    ''' recalculation covers only the collected articles when the PrestaShop service is on, and all
    ''' articles otherwise. intTipoDocumento and strDescrizioneDoc must be set before the call.
    ''' </summary>
    Public Sub ScriviNeiDettagli_23_04_2024(intIDDoc As Integer, intIDTipoDoc As Integer)

        ' The CL_USB_BACKUP instance is read both inside the loop and after it. Its
        ' USB_Serv_Backup_Active flag decides which of the two stock-update paths runs.
        Dim CLBackupUSB As New CL_USB_BACKUP

        ' Collects the non-zero article IDs of the saved rows, in grid order. Duplicates are kept
        ' when an article appears on several rows. The list is passed to the per-article stock
        ' update after the loop.
        Dim aIDsPrstShp As New ArrayList

        ' The picker text is converted with CDate under the current culture. The resulting Date is
        ' passed as the movement date and to procedAggMovimenti.
        Dim strDataDoc As Date = CDate(DataDoc.Text)
        Dim strNomeCliente As String = Trim(txtCliente.Text)
        ' Movement description built from the document label and the three numbering parts, which
        ' are joined without separators. For example, label "Vendita", number "15", "/A" and an
        ' empty third part give "Vendita N° 15/A del " followed by the picker text.
        Dim strDesc As String = strDescrizioneDoc & " N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text
        Dim strCodOpe As Integer = intIDUtenteConnesso

        Dim idCliente As Integer
        ' An empty field or the literal "0" both mean no customer. Any other text must be a valid
        ' integer, because Convert.ToInt32 throws on non-numeric input.
        If Len2(txtIDCliente.Text) = 0 Or txtIDCliente.Text = "0" Then
            idCliente = 0
        Else
            idCliente = Convert.ToInt32(txtIDCliente.Text)
        End If
        Dim idContatto As Integer
        ' The contact type is looked up only for a real customer. Without a customer, idContatto
        ' stays 0 and no query is made.
        If idCliente = 0 Then
            idContatto = 0
        Else
            idContatto = SQL_RicavaTipoContatto(idCliente)
        End If


        ' The document reference number is the same concatenation used in strDesc, without the
        ' label or the date. For example, "15" & "/A" & "" gives "15/A".
        Dim txtNumRifDOC As String = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

        Dim Causale As String
        Dim Exps_BUONI As Boolean


        ' These two variables are declared outside the loop and overwritten on every row from the
        ' IDRiga and Col_nPos cells.
        Dim IDRiga As Integer
        Dim nPosRiga As Integer
        ' Set to "CARICO" or "SCARICO" per row by the return check further down, before any
        ' movement is written.
        Dim strMovimento As String = ""
        Dim intPos As Integer = 0

        ' One pass per grid row, indexed by intPos. An empty grid skips the loop, but the
        ' post-loop stock update still runs.
        Do While intPos <> dgDettagli.RowCount

            Dim strCodArt As String
            ' Each cell follows the same pattern: when Len2 returns 0, a neutral default is used;
            ' otherwise the value is converted. Text cells fall back to an empty string and
            ' numeric cells to 0.
            If Len2(dgDettagli(nCol_CodArticolo, intPos).Value) = 0 Then
                strCodArt = ""
            Else
                strCodArt = dgDettagli(nCol_CodArticolo, intPos).Value
            End If
            Dim strSottoCat As String
            If Len2(dgDettagli("col_SottoCategoria", intPos).Value) = 0 Then
                strSottoCat = ""
            Else
                strSottoCat = dgDettagli.Item("col_SottoCategoria", intPos).Value
            End If
            Dim strMarca As String
            If Len2(dgDettagli("col_Marca", intPos).Value) = 0 Then
                strMarca = ""
            Else
                strMarca = dgDettagli.Item("col_Marca", intPos).Value
            End If
            Dim strDesc2Art As String
            If Len2(dgDettagli(nCol_Descrizione, intPos).Value) = 0 Then
                strDesc2Art = ""
            Else
                strDesc2Art = dgDettagli(nCol_Descrizione, intPos).Value
            End If
            Dim TipoArticolo As String
            If Len2(dgDettagli(nCol_categoria, intPos).Value) = 0 Then
                TipoArticolo = ""
            Else
                TipoArticolo = dgDettagli(nCol_categoria, intPos).Value
            End If
            Dim strUM As String
            If Len2(dgDettagli(nCol_UnitàM, intPos).Value) = 0 Then
                strUM = ""
            Else
                strUM = dgDettagli(nCol_UnitàM, intPos).Value
            End If
            Dim dblQta As Decimal
            If Len2(dgDettagli(nCol_Quantità, intPos).Value) = 0 Then
                dblQta = 0
            Else
                dblQta = CDec(dgDettagli(nCol_Quantità, intPos).Value)
            End If
            ' A blank price-list cell defaults to list 1, not 0.
            Dim strListino As Integer
            If Len2(dgDettagli(nCol_Listino, intPos).Value) = 0 Then
                strListino = 1
            Else
                strListino = CInt(dgDettagli(nCol_Listino, intPos).Value)
            End If
            Dim dblPrzUPre4dec As Decimal
            If Len2(dgDettagli(nCol_PrzUnit4dec, intPos).Value) = 0 Then
                dblPrzUPre4dec = 0
            Else
                dblPrzUPre4dec = CDec(dgDettagli(nCol_PrzUnit4dec, intPos).Value)
            End If
            Dim dblSconto1 As Decimal
            If Len2(dgDettagli(nCol_Sconto1, intPos).Value) = 0 Then
                dblSconto1 = 0
            Else
                dblSconto1 = CDec(dgDettagli(nCol_Sconto1, intPos).Value)
            End If
            Dim dblSconto2 As Decimal
            If Len2(dgDettagli(nCol_Sconto2, intPos).Value) = 0 Then
                dblSconto2 = 0
            Else
                dblSconto2 = CDec(dgDettagli(nCol_Sconto2, intPos).Value)
            End If
            Dim dblSconto3 As Decimal
            If Len2(dgDettagli(nCol_Sconto3, intPos).Value) = 0 Then
                dblSconto3 = 0
            Else
                dblSconto3 = CDec(dgDettagli(nCol_Sconto3, intPos).Value)
            End If

            Dim dblSconto4 As Decimal
            If Len2(dgDettagli("Sconto4", intPos).Value) = 0 Then
                dblSconto4 = 0
            Else
                dblSconto4 = CDec(dgDettagli("Sconto4", intPos).Value)
            End If

            Dim dblSconto5 As Decimal
            If Len2(dgDettagli("Sconto5", intPos).Value) = 0 Then
                dblSconto5 = 0
            Else
                dblSconto5 = CDec(dgDettagli("Sconto5", intPos).Value)
            End If

            Dim dblImponibileLinea As Decimal
            If Len2(dgDettagli(nCol_TotImponibile, intPos).Value) = 0 Then
                dblImponibileLinea = 0
            Else
                dblImponibileLinea = CDec(dgDettagli(nCol_TotImponibile, intPos).Value)
            End If
            Dim dblImpostaLinea As Decimal
            If Len2(dgDettagli(nCol_TotImposta, intPos).Value) = 0 Then
                dblImpostaLinea = 0
            Else
                dblImpostaLinea = CDec(dgDettagli(nCol_TotImposta, intPos).Value)
            End If
            Dim lngID_Articolo As Integer
            If Len2(dgDettagli(nCol_IDarticolo, intPos).Value) = 0 Then
                lngID_Articolo = 0
            Else
                lngID_Articolo = CInt(dgDettagli(nCol_IDarticolo, intPos).Value)
            End If
            ' Unlike most cells, the year has no blank check. It must hold a number, because CInt
            ' on DBNull raises InvalidCastException.
            Dim numAnno As Integer = CInt(dgDettagli(nCol_Anno, intPos).Value)

            Dim numCatID As Integer
            If Len2(dgDettagli(nCol_IDCategorie, intPos).Value) = 0 Then
                numCatID = 0
            Else
                numCatID = CInt(dgDettagli(nCol_IDCategorie, intPos).Value)
            End If
            ' The VAT code ID is also read without a blank check. Its rate is then fetched by ID,
            ' and that rate is passed to both writes in place of a code string.
            Dim lngCodIvaID As Integer = CInt(dgDettagli(nCol_IDCodIva, intPos).Value)

            Dim strCodIva As Decimal = SQL_RicavaAliqIva(lngCodIvaID)

            Dim snglPercProvvig As Decimal
            If Len2(dgDettagli(nCol_Provv, intPos).Value) = 0 Then
                snglPercProvvig = 0
            Else
                snglPercProvvig = CDec(dgDettagli(nCol_Provv, intPos).Value)
            End If

            '===ID: 0008
            Dim snglPercRicarico As Decimal
            If Len2(dgDettagli(nCol_percentRic, intPos).Value) = 0 Then
                snglPercRicarico = 0
            Else
                snglPercRicarico = CDec(dgDettagli(nCol_percentRic, intPos).Value)
            End If

            Dim dblPrezzoAcquisto As Decimal
            If Len2(dgDettagli(nCol_prezzoAcquisto, intPos).Value) = 0 Then
                dblPrezzoAcquisto = 0
            Else
                dblPrezzoAcquisto = CDec(dgDettagli(nCol_prezzoAcquisto, intPos).Value)
            End If

            Dim CalcRiaAcconto As Boolean
            If Len2(dgDettagli(nCol_CalcRitAcconto, intPos).Value) = 0 Then
                CalcRiaAcconto = False
            Else
                CalcRiaAcconto = CBool(dgDettagli(nCol_CalcRitAcconto, intPos).Value)
            End If

            Dim lngIDMagazzino As Integer
            If Len2(dgDettagli("colIDMagazzino", intPos).Value) = 0 Then
                lngIDMagazzino = 0
            Else
                lngIDMagazzino = CInt(dgDettagli("colIDMagazzino", intPos).Value)
            End If
            Dim lngIDTipoConto As Integer
            If Len2(dgDettagli(nCol_IDTipoConto, intPos).Value) = 0 Then
                lngIDTipoConto = 0
            Else
                lngIDTipoConto = CInt(dgDettagli(nCol_IDTipoConto, intPos).Value)
            End If


            Dim nIDDocIncluso As Integer
            If Len2(dgDettagli(nCol_IDDocIncluso, intPos).Value) = 0 Then
                nIDDocIncluso = 0
            Else
                nIDDocIncluso = CInt(dgDettagli(nCol_IDDocIncluso, intPos).Value)
            End If

            Dim nIDTipoDocIncluso As Integer
            If Len2(dgDettagli(nCol_IDTipoDocIncluso, intPos).Value) = 0 Then
                nIDTipoDocIncluso = 0
            Else
                nIDTipoDocIncluso = CInt(dgDettagli(nCol_IDTipoDocIncluso, intPos).Value)
            End If

            ' This value read from the grid is always replaced by the return/sale branch below.
            ' Returns set it to False and sales to True.
            Dim ScaricaDaMag As Boolean
            If Len2(dgDettagli(nCol_ScaricaMagazzino, intPos).Value) = 0 Then
                ScaricaDaMag = False
            Else
                ScaricaDaMag = CBool(dgDettagli(nCol_ScaricaMagazzino, intPos).Value)
            End If


            ' The article kind is resolved from the category ID only when the grid cell is blank.
            ' numCatID must therefore be read before this line.
            If Len2(TipoArticolo) = 0 Then TipoArticolo = SQL_RicavacategoriaXID(numCatID)

            Dim strSeriale As String
            ' This group checks only for DBNull, not Len2. A cell holding an empty string passes
            ' through unchanged.
            If Not IsDBNull(dgDettagli(ncol_SerialeLotto, intPos).Value) Then
                strSeriale = CStr(dgDettagli(ncol_SerialeLotto, intPos).Value)
            Else
                strSeriale = ""
            End If

            Dim dataScadLotto As String
            If Not IsDBNull(dgDettagli(ncol_DataScadLotto, intPos).Value) Then
                dataScadLotto = CStr(dgDettagli(ncol_DataScadLotto, intPos).Value)
            Else
                dataScadLotto = ""
            End If

            ' A missing production date becomes Nothing rather than an empty string. It is later
            ' passed through ToNullableDate, so both writes get no date.
            Dim DataProdLotto As String
            If Not IsDBNull(dgDettagli(nCol_DataProdLotto, intPos).Value) Then
                DataProdLotto = CStr(dgDettagli(nCol_DataProdLotto, intPos).Value)
            Else
                DataProdLotto = Nothing
            End If

            Dim lng_IDFornRif As Integer
            If Len2(dgDettagli(ncol_IdFornRif, intPos).Value) <> 0 Then
                lng_IDFornRif = CInt(dgDettagli(ncol_IdFornRif, intPos).Value)

            Else
                lng_IDFornRif = 0
            End If

            ' The supplier name is taken from the cell value; a DBNull cell gives an empty string.
            Dim str_NomeFornRif As String = If(IsDBNull(dgDettagli(ncol_NomeFornRif, intPos).Value), "", CStr(dgDettagli(ncol_NomeFornRif, intPos).Value))

            Dim lng_CodProd As Integer
            If Len2(dgDettagli("colCodProduzione", intPos).Value) <> 0 Then
                lng_CodProd = CInt(dgDettagli("colCodProduzione", intPos).Value)
            Else
                lng_CodProd = 0
            End If

            Dim lngIDTipologiaArt As Integer
            If Len2(dgDettagli(ncol_IDTipologiaArt, intPos).Value) = 0 Then
                lngIDTipologiaArt = 0
            Else
                lngIDTipologiaArt = CInt(dgDettagli(ncol_IDTipologiaArt, intPos).Value)
            End If

            Dim intNumReparto As Integer
            If Not IsDBNull(dgDettagli(ncol_NumReparto, intPos).Value) Then
                intNumReparto = CInt(dgDettagli(ncol_NumReparto, intPos).Value)
            Else
                intNumReparto = 0
            End If

            Dim strTaglia As String
            If Not IsDBNull(dgDettagli(ncol_Taglia, intPos).Value) Then
                strTaglia = CStr(dgDettagli(ncol_Taglia, intPos).Value)
            Else
                strTaglia = ""
            End If

            Dim strColore As String
            If Not IsDBNull(dgDettagli(ncol_Colore, intPos).Value) Then
                strColore = CStr(dgDettagli(ncol_Colore, intPos).Value)
            Else
                strColore = ""
            End If

            Dim strIdTaglia As Integer
            If Len2(dgDettagli(ncol_IDTaglia, intPos).Value) = 0 Then
                strIdTaglia = 0
            Else
                strIdTaglia = CInt(dgDettagli(ncol_IDTaglia, intPos).Value)
            End If

            Dim strIdColore As Integer
            If Len2(dgDettagli(ncol_IDColore, intPos).Value) = 0 Then
                strIdColore = 0
            Else
                strIdColore = CInt(dgDettagli(ncol_IDColore, intPos).Value)
            End If

            ' Captured before the return branch flips the sign. For a return row with quantity -2,
            ' this keeps -2, while dblQta becomes 2 and is written as the detail quantity.
            Dim nRifNumericoRiga As Decimal = dblQta
            Dim nOrdinamento As Decimal = 0
            Dim intFlag As Integer = 0

            ' Assigning Nothing to an Integer gives 0. The two strings stay Nothing; the number is
            ' passed unchanged to the detail write and the date reaches it as no date.
            Dim nIDFattura As Integer = Nothing
            Dim nNumeroDocumento As String = Nothing
            Dim strDataDocumento As String = Nothing
            Dim b_resoDocumento As Boolean

            ' Integer quantities for the movement. CInt rounds fractional quantities to even: 2.5
            ' becomes 2 and 3.5 becomes 4.
            Dim qtaCarico As Integer
            Dim qtaScarico As Integer

            Dim intIDBuono As Integer
            If Not IsDBNull(dgDettagli("colIDBuono", intPos).Value) Then
                intIDBuono = CInt(dgDettagli("colIDBuono", intPos).Value)
            Else
                intIDBuono = 0
            End If

            Dim intIDFormato As Integer
            If Not IsDBNull(dgDettagli("colIDFormato", intPos).Value) Then
                intIDFormato = CInt(dgDettagli("colIDFormato", intPos).Value)
            Else
                intIDFormato = 0
            End If

            If Not IsDBNull(dgDettagli("IDRiga", intPos).Value) Then
                IDRiga = CInt(dgDettagli("IDRiga", intPos).Value)
            Else
                IDRiga = 0
            End If

            If Not IsDBNull(dgDettagli("Col_nPos", intPos).Value) Then
                nPosRiga = CInt(dgDettagli("Col_nPos", intPos).Value)
            Else
                nPosRiga = 0
            End If

            ' For a return row, the sign of the quantity is flipped so the stock is loaded. For
            ' example, -2 becomes qtaCarico 2 with qtaScarico 0. For a sale row, quantity 3 gives
            ' qtaScarico 3 with qtaCarico 0.
            If dgDettagli(ncol_reso, intPos).Value = True Then '=== se la linea del documento è un RESO
                b_resoDocumento = True

                ' Returns never unload stock, whatever the grid's ScaricaMagazzino column holds.
                ScaricaDaMag = False

                dblQta = dblQta * (-1) '=== agg positivo la qta, se la riga è resa, al fine di farla reinserire in magazzino(altrimenti negativa)
                qtaCarico = CInt(dblQta)

                qtaScarico = 0

                Mod_FunzioniSQL.SQL_RicavaNomeMagazzino(lngIDMagazzino)

                ' The reason text comes from the row's account type. It is recomputed before the
                ' backup-path movement insert as well.
                Causale = SQL_RicavaTipologiaConto(lngIDTipoConto)

                ' Exps_BUONI is True only on return rows. It is passed unchanged to
                ' SQL_RegistraDettagliDoc.
                Exps_BUONI = True
                strMovimento = "CARICO"

                IDRiga = 0 '=== messo a zero per non far agganciare da Aggiorna Movimenti questo carico in magazzino inserito al movimento di ritorno
                ' strDesc is declared outside the loop; this return-specific text is restored to
                ' the document text after this row's movement insert.
                strDesc = strDescrizioneDoc & " (RESO) " & " N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text
            Else
                b_resoDocumento = False
                ScaricaDaMag = True
                Exps_BUONI = False
                strMovimento = "SCARICO"
                qtaCarico = 0
                qtaScarico = CInt(dblQta)
            End If

            ' The article's colBACK bit chooses which routine inserts the movement on the backup
            ' path. When it is set, CL_USB_BACKUP inserts the movement and then recalculates that
            ' article's stock. Otherwise Modulo_AggQtaDisp inserts it.
            Dim gestQtaDisp As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & lngID_Articolo & "'")

            ' The user ID argument of the movement insert is always 0 here. The connected user is
            ' passed separately as strCodOpe.
            Dim intUserID As Integer = 0
            ' A movement is inserted directly only when the backup service is active and its drive
            ' is gone. When the service is not active, movements are handled after the loop by
            ' procedAggMovimenti.
            If CLBackupUSB.USB_Serv_Backup_Active Then
                If CLBackupUSB.USB_Drive_Backup_IsGone Then
                    ' The warehouse name comes from the nCol_Magazzino cell, while the warehouse
                    ' ID comes from the colIDMagazzino cell read earlier.
                    Dim strMagDaAgg As String = dgDettagli(nCol_Magazzino, intPos).Value
                    Causale = SQL_RicavaTipologiaConto(lngIDTipoConto)
                    If gestQtaDisp Then
                        CLBackupUSB.SQL_InserisciMovimentiInMagazzino(strDataDoc, numCatID, TipoArticolo, lngID_Articolo, strCodArt, strDesc2Art, idCliente, strNomeCliente, qtaCarico, qtaScarico, dblPrezzoAcquisto, strDesc, numAnno, CSng(snglPercRicarico), strListino, intIDDoc, intTipoDocumento, intUserID, lngIDMagazzino, strCodOpe, lngCodIvaID, strCodIva, lngIDTipoConto, strMovimento, strSeriale, ToNullableDate(dataScadLotto), lngIDTipologiaArt, CSng(dblSconto1), CSng(dblSconto2), CSng(dblSconto3), 0, Nothing, Nothing, 0, strMagDaAgg, idContatto, Causale, 0, strIdTaglia, strIdColore, strTaglia, strColore, lng_IDFornRif, str_NomeFornRif, ToNullableDate(DataProdLotto), False, "", intIDFormato)
                        CLBackupUSB.SQL_AggiornaGiacenzaPerIDArticolo(lngID_Articolo)
                    Else
                        Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(strDataDoc, numCatID, TipoArticolo, lngID_Articolo, strCodArt, strDesc2Art, idCliente, strNomeCliente, qtaCarico, qtaScarico, dblPrezzoAcquisto, strDesc, numAnno, CSng(snglPercRicarico), strListino, intIDDoc, intTipoDocumento, intUserID, lngIDMagazzino, strCodOpe, lngCodIvaID, strCodIva, lngIDTipoConto, strMovimento, strSeriale, ToNullableDate(dataScadLotto), lngIDTipologiaArt, CSng(dblSconto1), CSng(dblSconto2), CSng(dblSconto3), 0, Nothing, Nothing, 0, strMagDaAgg, idContatto, Causale, 0, strIdTaglia, strIdColore, strTaglia, strColore, lng_IDFornRif, str_NomeFornRif, ToNullableDate(DataProdLotto), False, "", intIDFormato)
                    End If
                End If
            End If
            strDesc = strDescrizioneDoc & " N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text


            ' The revenue-based line total falls back to 0 when blank and is passed to the detail
            ' write next to the normal taxable amount.
            Dim dblTotalelineaRic As Decimal
            If Len2(dgDettagli("TotImponibileRicavo", intPos).Value) = 0 Then
                dblTotalelineaRic = 0
            Else
                dblTotalelineaRic = CDec(dgDettagli("TotImponibileRicavo", intPos).Value)
            End If

            ' Runs for every row, whatever the movement branch. Return rows pass the positive
            ' quantity together with b_resoDocumento True and the signed nRifNumericoRiga. The
            ' fixed zeros, False flags and Nothing values fill parameters this form does not set.
            SQL_RegistraDettagliDoc(intIDDoc,
                                     intTipoDocumento,
                                     txtNumRifDOC,
                                     strCodArt,
                                     strDesc2Art,
                                     TipoArticolo,
                                     strUM,
                                     strCodIva,
                                     CSng(dblQta),
                                     strListino,
                                     dblPrzUPre4dec,
                                     0,
                                     CSng(dblSconto1),
                                     CSng(dblSconto2),
                                     CSng(dblSconto3),
                                     dblImpostaLinea,
                                     dblImponibileLinea,
                                     lngID_Articolo,
                                     lngCodIvaID,
                                     numAnno,
                                     numCatID,
                                     CSng(snglPercRicarico),
                                     dblPrezzoAcquisto,
                                     CSng(snglPercProvvig),
                                     CalcRiaAcconto,
                                     lngIDMagazzino,
                                     lngIDTipoConto,
                                     nIDDocIncluso,
                                     nIDTipoDocIncluso,
                                     ScaricaDaMag, b_resoDocumento,
                                     strSeriale,
                                     ToNullableDate(dataScadLotto),
                                     lngIDTipologiaArt,
                                     intNumReparto,
                                     strIdTaglia,
                                     strIdColore,
                                     strTaglia,
                                     strColore,
                                     lng_IDFornRif,
                                     str_NomeFornRif,
                                         ToNullableDate(DataProdLotto),
                                                   CSng(nRifNumericoRiga),
                                                   CSng(nOrdinamento),
                                                   intFlag,
                                                   Exps_BUONI,
                                                   0,
                                                   0,
                                                   0,
                                                   False,
                                                   False,
                                                   dblTotalelineaRic,
                                                   CSng(dblSconto4),
                                                   CSng(dblSconto5),
                                                   idCliente, strMarca, strSottoCat,
                                                   nIDFattura, nNumeroDocumento, ToNullableDate(strDataDocumento),
                                                   intIDBuono, lng_CodProd, 0, 0,
                                                   IDRiga, nPosRiga, intIDFormato)

            ' The index advances before the PrestaShop block, which still uses lngID_Articolo from
            ' the row just saved.
            intPos = intPos + 1

            ' Every saved row has its shop sync state reset, even when the article ID is 0. Only
            ' non-zero IDs are added to the list for the later per-article stock update.
            If _ServAttivoPrestaShop = 1 Then '=== modifica x ServClient
                Call ReimpStatoSincrPrestaShop(lngID_Articolo)
                If lngID_Articolo <> 0 Then aIDsPrstShp.Add(lngID_Articolo)
            End If
        Loop

        'Procedi all'aggiornamento dei movimenti
        If CLBackupUSB.USB_Serv_Backup_Active = False Then
            ' Movements for the whole document are processed once, after all detail rows exist.
            ' The description passed is the document's own text, which strDesc holds again after
            ' every row.
            Call procedAggMovimenti(intIDDoc, idCliente, strNomeCliente, strDesc, strCodOpe, idContatto, strDataDoc)
            If _ServAttivoPrestaShop = 1 Then '=== modifica x ServClient
                ' Runs after procedAggMovimenti, so stock is recalculated after this document's
                ' movements are processed. With the shop service on, only the collected article
                ' IDs are updated. Otherwise the total recalculation runs.
                Call Mod_FunzioniSQL.SQL_AggiornaGiacenzaArticolo(aIDsPrstShp, False) '=== modifica x ServClient
            Else
                Call Mod_FunzioniSQL.SQL_AggiornaGiacenzaTotale()
            End If
            ' Always follows the stock recalculation on this path.
            Mod_FunzioniSQL.SQL_AggiornaaZeroArticoliConQtaNegativa()
        Else
            ' On the backup path, only the per-article update of the collected IDs runs, and only
            ' when the shop service is on.
            If _ServAttivoPrestaShop = 1 Then CLBackupUSB.SQL_AggiornaGiacenzaArticolo(aIDsPrstShp) '=== modifica x ServClient
        End If

    End Sub

#End Region
End Class
