Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports GalsaNor.VariabiliGlobali
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb
Imports Microsoft.Reporting.Map.WebForms.BingMaps
Imports System.Security.Cryptography
Imports System.Runtime.Remoting.Channels
Imports System.Management
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports System.ServiceProcess
Imports System.IO.Ports
Imports System.Globalization.CultureInfo
Imports Saraff.Twain
Imports ClosedXML.Excel
Imports System.Web
Partial Public Class Form_Documenti
    Inherits Form

    ''' <summary>
    ''' Reads every saved detail row of one document from TabDocumenti_Dettaglio in nPos order and
    ''' appends each one to dgDettagli, turning nullable columns into 0, empty-string or Nothing
    ''' defaults. Each grid row also gets looked-up labels for VAT code, cost centre, account type,
    ''' price list and warehouse, plus a VAT-inclusive price, a per-unit discounted price and the
    ''' stock on hand, each from its own helper or scalar query. While looping it adds up cost,
    ''' sales and quantity. After the loop it adds the expense amount from txtImportoSpese, fills
    ''' the sales, cost, margin and margin-percentage boxes, then refreshes withholding tax and the
    ''' payment balance. It reads the form fields intTipoDocumento and intAnnoDocumento and the
    ''' withholding option, so these must be set before the call.
    ''' </summary>
    Sub SQLvisDettDocCaricato(ByVal intIDDoc As Integer)

        Dim i As Integer

        Dim cmd As SqlClient.SqlCommand
        Dim dtr As SqlClient.SqlDataReader

        Dim strSQL As String

        Dim intIDRiga As Integer
        Dim intRifRigaServiziDiversi As Integer
        Dim bolInVisione As Boolean
        Dim intIDDocumento As Integer
        Dim strNumDoc As String
        Dim intIDarticolo As Integer
        Dim strCodArticolo As String
        Dim strDescrizione As String
        Dim strMarca As String
        Dim strSottoCAt As String
        Dim auxUnitaMisura As String
        Dim intIDCodIva As Integer
        Dim intListino As Integer
        Dim decAliquotaIVA As Decimal
        Dim decQuantità As Decimal
        Dim decQtaConsegnata As Decimal
        Dim decQtaDaConsegnare As Decimal
        Dim decNumColli As Decimal
        Dim decPrezzoUnitario As Decimal
        Dim decImporto4dec As Decimal
        Dim decPrzunitScont1 As Decimal
        Dim decSconto1 As Decimal
        Dim decSconto2 As Decimal
        Dim decSconto3 As Decimal
        Dim decSconto4 As Decimal
        Dim decSconto5 As Decimal
        Dim decScontoRiga As Decimal
        Dim decTotImponibile As Decimal
        Dim decTotImposta As Decimal
        Dim intIDMagazzino As Integer
        Dim strCategoria As String
        Dim intIDCategorie As Integer
        Dim decPrezzoAcquisto As Decimal
        Dim decProvv As Decimal
        Dim decImportoProvvFissaArt As Decimal
        Dim bolCalcRitAcconto As Boolean
        Dim bolScarica As Boolean
        Dim decGiacenzaArticolo As Decimal
        Dim intTipoConto As Integer
        Dim intIDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        Dim intIDTipologiaArt As Integer
        Dim strSerialeLotto As String
        Dim datScadenzaLotto As Nullable(Of DateTime)
        Dim intIDTaglia As Integer
        Dim intIDColore As Integer
        Dim strColore As String
        Dim strTaglia As String
        Dim datDataProdLotto As Nullable(Of DateTime)
        Dim intIDFornitoreRif As Integer
        Dim strNomeFornitoreRif As String
        Dim intCodProduzione As Integer
        Dim intIDCentroDicosto As Integer
        Dim decImportoCompenso As Decimal
        Dim bolCompensoServizioSaldato As Boolean

        Dim strOrdineLavorazione As String
        Dim strOrdineVerniciatura As String

        Dim decPrzUnitScontEsclIVA As Decimal
        Dim decPrzUnitScontInclIVA As Decimal
        Dim decPrzIvato4dec As Decimal
        Dim decImportiTot As Decimal
        Dim decTotImpProdotto As Decimal
        Dim decTotIvaProdotto As Decimal
        Dim decTotIvatoProdotto As Decimal
        Dim intPercRicavo As Decimal
        Dim decTotImponibileRicavo As Decimal
        Dim decImpTotCalcolato As Decimal
        Dim decTotCosto As Decimal
        Dim decTotRicavo As Decimal
        Dim decTotVenduto As Decimal
        Dim decPercRicavo As Decimal
        Dim decTotPercRIcavo As Decimal
        ' addQta and decTotQta are Single, so each Decimal quantity is narrowed to Single before
        ' it is added to the quantity total.
        Dim addQta As Single
        Dim decTotQta As Single
        Dim decImportoSpese As Decimal
        Dim intIDDicIntento As Integer
        Dim strNumProtocollo As String
        Dim datDataRicevuta As Nullable(Of DateTime)
        Dim intIDBuono As Integer
        Dim intIDOrigineDDT As Integer
        Dim intIDOrigineOrdine As Integer
        Dim intIDFormato As Integer

        Try
            i = 0

            ' Ordering by nPos keeps the grid rows in their saved position sequence; in SQL
            ' Server, rows with a null nPos sort first in ascending order.
            strSQL = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & intIDDoc & " ORDER BY nPos"
            cmd = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0)
            ' CloseConnection ties the command's connection to the reader, so closing dtr also
            ' closes that connection.
            dtr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dtr.Read
                ' IDRiga is read without the DBNull guard that most columns below get, so every
                ' stored row is assumed to carry its own key.
                intIDRiga = DbInteger(dtr.Item("IDRiga"))

                ' A null nPos is shown as 0 in Col_nPos; the stored order from the query is not
                ' changed by this default.
                If dtr.Item("nPos") Is DBNull.Value Then
                    intRifRigaServiziDiversi = 0
                Else
                    intRifRigaServiziDiversi = DbInteger(dtr.Item("nPos"))
                End If

                ' This overwrites the parameter intIDDoc with each row's own IDDocumento. Because
                ' the query filters on that ID, the value normally stays the same. It is the value
                ' later passed to the stock lookup and written to nCol_IDDocumento.
                If dtr.Item("IDDocumento") Is DBNull.Value Then
                    intIDDoc = 0
                Else
                    intIDDoc = DbInteger(dtr.Item("IDDocumento"))
                End If

                If dtr.Item("InVIsione") Is DBNull.Value Then
                    bolInVisione = False
                Else
                    bolInVisione = DbBoolean(dtr.Item("InVIsione"))
                End If

                If dtr.Item("NumeroDocumento") Is DBNull.Value Then
                    strNumDoc = ""
                Else
                    strNumDoc = SafeText(dtr.Item("NumeroDocumento"))
                End If

                ' CodiceArticolo, Descrizione and UnitàMisura go straight to SafeText without the
                ' DBNull branch used for the other text columns.
                strCodArticolo = SafeText(dtr.Item("CodiceArticolo"))

                strDescrizione = SafeText(dtr.Item("Descrizione"))

                If dtr.Item("Marca") Is DBNull.Value Then
                    strMarca = ""
                Else
                    strMarca = SafeText(dtr.Item("Marca"))
                End If

                If dtr.Item("SottoCategoria") Is DBNull.Value Then
                    strSottoCAt = ""
                Else
                    strSottoCAt = SafeText(dtr.Item("SottoCategoria"))
                End If


                If dtr.Item("IDarticolo") Is DBNull.Value Then
                    intIDarticolo = 0
                Else
                    intIDarticolo = DbInteger(dtr.Item("IDarticolo"))
                End If

                auxUnitaMisura = SafeText(dtr.Item("UnitàMisura"))

                If dtr.Item("IDCodiceIva") Is DBNull.Value Then
                    intIDCodIva = 0
                Else
                    intIDCodIva = DbInteger(dtr.Item("IDCodiceIva"))
                End If

                If dtr.Item("Listino") Is DBNull.Value Then
                    intListino = 0
                Else
                    intListino = DbInteger(dtr.Item("Listino"))
                End If

                decAliquotaIVA = DbDecimal(dtr.Item("AliquotaIVA"))

                decQuantità = DbDecimal(dtr.Item("Quantità"))

                If dtr.Item("QtaConsegnata") Is DBNull.Value Then
                    decQtaConsegnata = 0
                Else
                    decQtaConsegnata = DbDecimal(dtr.Item("QtaConsegnata"))
                End If

                If dtr.Item("QtaDaConsegnare") Is DBNull.Value Then
                    decQtaDaConsegnare = 0
                Else
                    decQtaDaConsegnare = DbDecimal(dtr.Item("QtaDaConsegnare"))
                End If

                If dtr.Item("NumColli") Is DBNull.Value Then
                    decNumColli = 0
                Else
                    decNumColli = DbDecimal(dtr.Item("NumColli"))
                End If

                If dtr.Item("Categoria") Is DBNull.Value Then
                    strCategoria = ""
                Else
                    strCategoria = SafeText(dtr.Item("Categoria"))
                End If

                If dtr.Item("Listino") Is DBNull.Value Then
                    intListino = 0
                Else
                    intListino = DbInteger(dtr.Item("Listino"))
                End If

                decPrezzoUnitario = DbDecimal(dtr.Item("PrezzoUnitario"))

                If dtr.Item("Sconto1") Is DBNull.Value Then
                    decSconto1 = 0
                Else
                    decSconto1 = DbDecimal(dtr.Item("Sconto1"))
                End If

                If dtr.Item("Sconto2") Is DBNull.Value Then
                    decSconto2 = 0
                Else
                    decSconto2 = DbDecimal(dtr.Item("Sconto2"))
                End If

                If dtr.Item("Sconto3") Is DBNull.Value Then
                    decSconto3 = 0
                Else
                    decSconto3 = DbDecimal(dtr.Item("Sconto3"))
                End If

                If dtr.Item("Sconto4") Is DBNull.Value Then
                    decSconto4 = 0
                Else
                    decSconto4 = DbDecimal(dtr.Item("Sconto4"))
                End If

                If dtr.Item("Sconto5") Is DBNull.Value Then
                    decSconto5 = 0
                Else
                    decSconto5 = DbDecimal(dtr.Item("Sconto5"))
                End If

                decTotImponibile = DbDecimal(dtr.Item("TotaleImponibile"))

                decTotImposta = DbDecimal(dtr.Item("TotaleImposta"))


                If dtr.Item("IDMagazzino") Is DBNull.Value Then
                    intIDMagazzino = 0
                Else
                    intIDMagazzino = DbInteger(dtr.Item("IDMagazzino"))
                End If

                decPrezzoAcquisto = DbDecimal(dtr.Item("PrezzoAcquisto"))

                decProvv = DbDecimal(dtr.Item("Provvigione"))

                If dtr.Item("ImportoProvvFissaArt") Is DBNull.Value Then
                    decImportoProvvFissaArt = 0
                Else
                    decImportoProvvFissaArt = DbDecimal(dtr.Item("ImportoProvvFissaArt"))
                End If

                If dtr.Item("CalcRitAcconto") Is DBNull.Value Then
                    bolCalcRitAcconto = False
                Else
                    bolCalcRitAcconto = DbBoolean(dtr.Item("CalcRitAcconto"))
                End If

                ' bolScarica is reset for every row, and only document types 1, 2, 7, 8, 12 and 14
                ' read the Scarica column. For any other type the unload-stock cell is always
                ' False.
                bolScarica = False

                Select Case intTipoDocumento

                Case eTipoDoc.Ddt, eTipoDoc.Fatture, eTipoDoc.FatturaProforma, eTipoDoc.VenditaDiretta, eTipoDoc.notediAccredito, eTipoDoc.DocumentoDiTrasportoFornitore
                    bolScarica = DbBoolean(dtr.Item("Scarica"))

                End Select

                If dtr.Item("IDTipologiaArticolo") Is DBNull.Value Then
                    intIDTipologiaArt = 0
                Else
                    intIDTipologiaArt = DbInteger(dtr.Item("IDTipologiaArticolo"))
                End If


                If dtr.Item("SerialeLotto") Is DBNull.Value Then
                    strSerialeLotto = ""
                Else
                    strSerialeLotto = SafeText(dtr.Item("SerialeLotto"))
                End If

                ' Null dates stay Nothing, and other values go through ToNullableDate; only the
                ' date part is later written to the grid.
                If dtr.Item("Scadenza") Is DBNull.Value Then
                    datScadenzaLotto = Nothing
                Else
                    datScadenzaLotto = ToNullableDate(dtr.Item("Scadenza"))
                End If

                If dtr.Item("IDCategorie") Is DBNull.Value Then
                    intIDCategorie = 0
                Else
                    intIDCategorie = DbInteger(dtr.Item("IDCategorie"))
                End If

                If dtr.Item("IDTipoConto") Is DBNull.Value Then
                    intTipoConto = 0
                Else
                    intTipoConto = DbInteger(dtr.Item("IDTipoConto"))
                End If

                If dtr.Item("IDDocIncluso") Is DBNull.Value Then
                    intIDDocIncluso = 0
                Else
                    intIDDocIncluso = DbInteger(dtr.Item("IDDocIncluso"))
                End If

                If dtr.Item("IDTipoDocIncluso") Is DBNull.Value Then
                    intIDTipoDocIncluso = 0
                Else
                    intIDTipoDocIncluso = DbInteger(dtr.Item("IDTipoDocIncluso"))
                End If

                If dtr.Item("IDTaglia") Is DBNull.Value Then
                    intIDTaglia = 0
                Else
                    intIDTaglia = DbInteger(dtr.Item("IDTaglia"))
                End If

                If dtr.Item("IDColore") Is DBNull.Value Then
                    intIDColore = 0
                Else
                    intIDColore = DbInteger(dtr.Item("IDColore"))
                End If


                strTaglia = SafeText(dtr.Item("Taglia"))

                strColore = SafeText(dtr.Item("Colore"))

                If dtr.Item("DataProduzioneLotto") Is DBNull.Value Then
                    datDataProdLotto = Nothing
                Else
                    datDataProdLotto = ToNullableDate(dtr.Item("DataProduzioneLotto"))
                End If

                If dtr.Item("IdFornitoreRiferimento") Is DBNull.Value Then
                    intIDFornitoreRif = 0
                Else
                    intIDFornitoreRif = DbInteger(dtr.Item("IdFornitoreRiferimento"))
                End If

                If dtr.Item("NomeFornitoreRiferimento") Is DBNull.Value Then
                    strNomeFornitoreRif = ""
                Else
                    strNomeFornitoreRif = SafeText(dtr.Item("NomeFornitoreRiferimento"))
                End If

                If dtr.Item("CodProduzione") Is DBNull.Value Then
                    intCodProduzione = 0
                Else
                    intCodProduzione = DbInteger(dtr.Item("CodProduzione"))
                End If


                If dtr.Item("IDCentroDicosto") Is DBNull.Value Then
                    intIDCentroDicosto = 0
                Else
                    intIDCentroDicosto = DbInteger(dtr.Item("IDCentroDicosto"))
                End If


                If dtr.Item("ImportoCompenso") Is DBNull.Value Then
                    decImportoCompenso = 0
                Else
                    decImportoCompenso = DbDecimal(dtr.Item("ImportoCompenso"))
                End If

                If dtr.Item("CompensoServizioSaldato") Is DBNull.Value Then
                    bolCompensoServizioSaldato = False
                Else
                    bolCompensoServizioSaldato = DbBoolean(dtr.Item("CompensoServizioSaldato"))
                End If

                If dtr.Item("TotImponibileRicavo") Is DBNull.Value Then
                    decTotImponibileRicavo = 0
                Else
                    decTotImponibileRicavo = DbDecimal(dtr.Item("TotImponibileRicavo"))
                End If

                ' The margin percentage is fetched per row from the article ID and price list, one
                ' query per row; a free-text row passes article ID 0.
                intPercRicavo = SQL_ricavaPercRic(intIDarticolo, intListino)

                If dtr.Item("IDDicIntento") Is DBNull.Value Then
                    intIDDicIntento = 0
                Else
                    intIDDicIntento = DbInteger(dtr.Item("IDDicIntento"))
                End If

                If dtr.Item("NumProtocollo") Is DBNull.Value Then
                    ' A null NumProtocollo becomes Nothing rather than "", so colNumProtocollo
                    ' holds Nothing for such rows.
                    strNumProtocollo = Nothing
                Else
                    strNumProtocollo = SafeText(dtr.Item("NumProtocollo"))
                End If

                If dtr.Item("DataRicevuta") Is DBNull.Value Then
                    datDataRicevuta = Nothing
                Else
                    datDataRicevuta = ToNullableDate(dtr.Item("DataRicevuta"))
                End If

                If dtr.Item("IDBuono") Is DBNull.Value Then
                    intIDBuono = 0
                Else
                    intIDBuono = DbInteger(dtr.Item("IDBuono"))
                End If

                If dtr.Item("IDOrigineDDT") Is DBNull.Value Then
                    intIDOrigineDDT = 0
                Else
                    intIDOrigineDDT = DbInteger(dtr.Item("IDOrigineDDT"))
                End If

                If dtr.Item("IDOrigineOrdine") Is DBNull.Value Then
                    intIDOrigineOrdine = 0
                Else
                    intIDOrigineOrdine = DbInteger(dtr.Item("IDOrigineOrdine"))
                End If

                If dtr.Item("IDFormato") Is DBNull.Value Then
                    intIDFormato = 0
                Else
                    intIDFormato = DbInteger(dtr.Item("IDFormato"))
                End If

                ' i is taken from RowCount before Add, so loaded rows are appended after whatever
                ' the grid already holds. This method never clears dgDettagli, so a caller that
                ' reloads a document must clear it first or the rows will be duplicated.
                i = dgDettagli.RowCount

                dgDettagli.Rows.Add()
                dgDettagli("colIDFormato", i).Value = intIDFormato
                dgDettagli("IDOrigineDDT", i).Value = intIDOrigineDDT
                dgDettagli("IDOrigineOrdine", i).Value = intIDOrigineOrdine
                dgDettagli(nCol_IDRiga, i).Value = intIDRiga
                dgDettagli("Col_nPos", i).Value = intRifRigaServiziDiversi
                dgDettagli(nCol_IDDocumento, i).Value = intIDDoc
                dgDettagli(nCol_NumDoc, i).Value = strNumDoc

                dgDettagli("Col_InVisione", i).Value = bolInVisione

                dgDettagli(nCol_CodArticolo, i).Value = strCodArticolo

                dgDettagli(nCol_categoria, i).Value = strCategoria

                dgDettagli("col_SottoCategoria", i).Value = strSottoCAt
                dgDettagli("col_Marca", i).Value = strMarca

                dgDettagli(nCol_Descrizione, i).Value = strDescrizione
                dgDettagli(nCol_UnitàM, i).Value = auxUnitaMisura
                dgDettagli(nCol_Quantità, i).Value = decQuantità
                dgDettagli(ncol_QtaConsegnata, i).Value = decQtaConsegnata
                dgDettagli(ncol_QtaDaConsegnare, i).Value = decQtaDaConsegnare
                dgDettagli(nCol_Listino, i).Value = intListino

                dgDettagli(nCol_IDTipoConto, i).Value = intTipoConto

                ' NumColli is written only when nonzero, so a zero or null package count leaves
                ' the cell empty instead of showing 0.
                If decNumColli <> 0 Then
                    dgDettagli(ncol_NumColli, i).Value = decNumColli
                End If

                ' Picks the edit icon. Rows with no article ID and typology 99 or 0 get the
                ' disabled icon; every other row gets the enabled one. For example, IDarticolo 0
                ' with typology 5 gives edita_InRiga, and IDarticolo 0 with typology 0 gives
                ' edita_InRigaDIsabled.
                If intIDarticolo = 0 And intIDTipologiaArt = 5 Then
                    dgDettagli("col_ModArticolo", i).Value = My.Resources.edita_InRiga

                ElseIf intIDarticolo = 0 And intIDTipologiaArt = 99 Then
                    dgDettagli("col_ModArticolo", i).Value = My.Resources.edita_InRigaDIsabled
                ElseIf intIDarticolo = 0 And intIDTipologiaArt = 0 Then
                    dgDettagli("col_ModArticolo", i).Value = My.Resources.edita_InRigaDIsabled
                Else
                    dgDettagli("col_ModArticolo", i).Value = My.Resources.edita_InRiga
                End If


                ' Typology 99 rows get empty VAT, cost-centre and account-type cells. Other rows
                ' show a prompt when the ID is 0, or else the looked-up description followed by
                ' "(Apri...)".
                If intIDTipologiaArt <> 99 Then
                    If intIDCodIva = 0 Then
                        dgDettagli(nCol_AliquotaIVA, i).Value = "Selezionare Aliquota"
                    Else
                        dgDettagli(nCol_AliquotaIVA, i).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(intIDCodIva).ToString & "  (Apri...)"

                    End If

                    If intIDCentroDicosto = 0 Then
                        dgDettagli(ncol_CentroDiCosto, i).Value = "Centri di Costo  (Apri...)"
                    Else
                        ' Each nonzero cost centre, account type or warehouse costs one scalar
                        ' query per row; Trim removes padding from the stored description.
                        Dim auxDescCentroCosto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroDicosto))
                        dgDettagli(ncol_CentroDiCosto, i).Value = auxDescCentroCosto & "  (Apri...)"

                    End If

                    If intTipoConto = 0 Then
                        dgDettagli(ncol_TipoConto, i).Value = "Tipo di Conto  (Apri...)"
                    Else
                        Dim auxDescTipoConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intTipoConto))
                        dgDettagli(ncol_TipoConto, i).Value = auxDescTipoConto & "  (Apri...)"
                    End If
                Else
                    dgDettagli(nCol_AliquotaIVA, i).Value = ""
                    dgDettagli(ncol_CentroDiCosto, i).Value = ""
                    dgDettagli(ncol_TipoConto, i).Value = ""
                End If


                ' Price-list, warehouse and price-history labels appear only on rows linked to an
                ' article; free-text rows get empty cells there.
                If intIDarticolo <> 0 Then


                    If intListino = 0 Then
                        dgDettagli(ncol_ModListino, i).Value = "Nessun Listino"
                    Else
                        dgDettagli(ncol_ModListino, i).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(intListino) & "  (Apri...)"
                    End If

                    If intIDMagazzino = 0 Then
                        dgDettagli(nCol_Magazzino, i).Value = "Magazzino  (Apri...)"
                    Else
                        Dim auxNomeMagaz = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
                        dgDettagli(nCol_Magazzino, i).Value = auxNomeMagaz & "  (Apri...)"
                    End If

                    dgDettagli(nCol_StoricoPrz, i).Value = "Storico Prezzi"

                Else
                    dgDettagli(ncol_ModListino, i).Value = ""
                    dgDettagli(nCol_StoricoPrz, i).Value = ""
                    dgDettagli(nCol_Magazzino, i).Value = ""
                End If

                ' The IDs behind the label cells are kept in their own columns, separate from the
                ' display text written above.
                dgDettagli(ncol_IDCentroDiCosto, i).Value = intIDCentroDicosto

                dgDettagli("colIDMagazzino", i).Value = intIDMagazzino

                dgDettagli(nCol_IDTipoConto, i).Value = intTipoConto
                dgDettagli("TotImponibileRicavo", i).Value = decTotImponibileRicavo

                ' The stored unit price fills both the four-decimal and VAT-exclusive columns. The
                ' VAT-inclusive column is derived from it with CalcoloIVA and the row's VAT code
                ' ID, as is the VAT-inclusive purchase price below.
                dgDettagli(nCol_PrzUnit4dec, i).Value = decPrezzoUnitario

                dgDettagli(nCol_PrzIvaEscl, i).Value = decPrezzoUnitario

                dgDettagli(ncol_PrzIvaIncl, i).Value = Modulo_IvaPredefinita.CalcoloIVA(decPrezzoUnitario, intIDCodIva)

                dgDettagli(nCol_Sconto1, i).Value = decSconto1
                dgDettagli(nCol_Sconto2, i).Value = decSconto2
                dgDettagli(nCol_Sconto3, i).Value = decSconto3
                dgDettagli(nCol_Sconto4, i).Value = decSconto4
                dgDettagli(nCol_Sconto5, i).Value = decSconto5

                dgDettagli(nCol_TotImponibile, i).Value = decTotImponibile

                dgDettagli(nCol_TotImposta, i).Value = decTotImposta

                dgDettagli(nCol_IDarticolo, i).Value = intIDarticolo

                dgDettagli(nCol_IDCodIva, i).Value = intIDCodIva

                dgDettagli(nCol_Anno, i).Value = intAnnoDocumento

                dgDettagli(nCol_IDCategorie, i).Value = intIDCategorie

                dgDettagli(nCol_Provv, i).Value = decProvv
                dgDettagli(ncol_ProvvigioneFissa, i).Value = decImportoProvvFissaArt

                dgDettagli(nCol_percentRic, i).Value = intPercRicavo
                dgDettagli(nCol_prezzoAcquisto, i).Value = decPrezzoAcquisto

                dgDettagli(ncol_przAcquistoIvato, i).Value = Modulo_IvaPredefinita.CalcoloIVA(decPrezzoAcquisto, intIDCodIva)

                dgDettagli(nCol_CalcRitAcconto, i).Value = bolCalcRitAcconto

                dgDettagli("colIDMagazzino", i).Value = intIDMagazzino

                dgDettagli(nCol_IDDocIncluso, i).Value = intIDDocIncluso
                dgDettagli(nCol_IDTipoDocIncluso, i).Value = intIDTipoDocIncluso

                dgDettagli(nCol_ScaricaMagazzino, i).Value = bolScarica

                dgDettagli(ncol_SerialeLotto, i).Value = strSerialeLotto
                ' Only the date part is stored, or Nothing when absent, so lot expiry, production
                ' and receipt cells never carry a time of day.
                dgDettagli(ncol_DataScadLotto, i).Value = If(datScadenzaLotto.HasValue, CObj(datScadenzaLotto.Value.Date), Nothing)
                dgDettagli(ncol_IDTipologiaArt, i).Value = intIDTipologiaArt

                dgDettagli(ncol_IDTaglia, i).Value = intIDTaglia
                dgDettagli(ncol_IDColore, i).Value = intIDColore
                dgDettagli(ncol_Colore, i).Value = strColore
                dgDettagli(ncol_Taglia, i).Value = strTaglia

                dgDettagli(ncol_IdFornRif, i).Value = intIDFornitoreRif
                dgDettagli(ncol_NomeFornRif, i).Value = strNomeFornitoreRif

                dgDettagli(nCol_DataProdLotto, i).Value = If(datDataProdLotto.HasValue, CObj(datDataProdLotto.Value.Date), Nothing)
                dgDettagli(nCol_DataProdLotto, i).Value = If(datDataProdLotto.HasValue, CObj(datDataProdLotto.Value.Date), Nothing)

                dgDettagli("col_ImportoCompenso", i).Value = decImportoCompenso
                dgDettagli("col_CompSaldato", i).Value = bolCompensoServizioSaldato

                dgDettagli("colCodProduzione", i).Value = intCodProduzione

                ' Stock is computed per row from the article, warehouse, typology and every
                ' variant key (size, colour, lot serial, expiry, production date, reference
                ' supplier) plus the document ID. Rows of the same article with different variants
                ' can therefore show different stock.
                decGiacenzaArticolo = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDarticolo, intIDMagazzino, intIDTipologiaArt, strTaglia, strColore, strSerialeLotto, datScadenzaLotto, datDataProdLotto, intIDFornitoreRif, intIDDoc)
                dgDettagli(ncol_Giacenza, i).Value = decGiacenzaArticolo


                ' Cell formats take their decimal count from the parameters; for example,
                ' SQL_intNumDecPrz returning 2 gives "N2", which shows 12.5 as 12.50 in the
                ' current culture. Totals use SQL_intNumDecTotDoc instead.
                dgDettagli(nCol_PrzIvaEscl, i).Style.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
                dgDettagli(ncol_PrzIvaIncl, i).Style.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
                dgDettagli(nCol_TotImponibile, i).Style.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecTotDoc())

                ' nCol_Importo and ncol_ImportoIvato receive already-formatted text, while
                ' nCol_TotImponibile keeps the raw decimal. The VAT-inclusive amount combines the
                ' stored taxable amount and tax through CalcImportoTotaleRiga.
                dgDettagli(nCol_Importo, i).Value = FormatNumber(decTotImponibile, ModSQL_TabParametri.SQL_intNumDecTotDoc())

                dgDettagli(ncol_ImportoIvato, i).Value = FormatNumber(CalcImportoTotaleRiga(decTotImponibile, decTotImposta), ModSQL_TabParametri.SQL_intNumDecTotDoc())

                ' Only rows with a nonzero account type feed the cost and sales totals. Cost adds
                ' purchase price times the Quantità column, and sales adds the row's taxable
                ' total, both read back from the cells just written. For example, price 4.00,
                ' quantity 10 and taxable 60.00 add 40.00 to cost and 60.00 to sales.
                If intTipoConto <> 0 Then

                    If IsDBNull(dgDettagli(nCol_prezzoAcquisto, i).Value) Then
                        decPrezzoAcquisto = 0
                    Else
                        decPrezzoAcquisto = DbDecimal(dgDettagli(nCol_prezzoAcquisto, i).Value)
                    End If

                    Dim auxQtaConsegnata As Decimal

                    If IsDBNull(dgDettagli("Quantità", i).Value) Then
                        auxQtaConsegnata = 0
                    Else
                        auxQtaConsegnata = DbDecimal(dgDettagli("Quantità", i).Value)
                    End If

                    decTotCosto += decPrezzoAcquisto * auxQtaConsegnata

                    decTotVenduto = decTotVenduto + DbDecimal(dgDettagli(nCol_TotImponibile, i).Value)

                End If

                ' Typology 5 and 99 rows add nothing to the quantity total and all others add
                ' their Quantità. Rows of quantity 3 (typology 1), 1 (typology 5) and 2 (typology
                ' 1) give a total of 5.
                If intIDTipologiaArt <> 5 And intIDTipologiaArt <> 99 Then
                    addQta = DbDecimal(dgDettagli("Quantità", i).Value)

                Else
                    addQta = 0
                End If

                decTotQta = decTotQta + addQta

                Dim auxPrezzo As Decimal
                Dim auxSconto1 As Decimal
                Dim auxSconto2 As Decimal
                Dim auxSconto3 As Decimal
                Dim auxSconto4 As Decimal
                Dim auxSconto5 As Decimal
                Dim auxScontoRiga As Decimal
                Dim auxAliquotaIva As Decimal
                Dim decImpostaRiga As Decimal
                Dim decTotRiga As Decimal
                Dim decPrzunitScont As Decimal
                Dim arrotQta As Decimal
                Dim dblPrzIvaESCL As Decimal
                Dim dblPrzIvaINCL As Decimal
                Dim auxDecImpostaRiga As Decimal
                Dim auxDecTotRiga As Decimal
                Dim auxTipoIvato As Boolean
                Dim auxUnitàMisura As String

                ' arrotQta is fixed at 1 and passed with the VAT-exclusive price and the five
                ' discounts to CalcImportXQtaESconti. PrzUnitScontato is therefore computed for
                ' one unit, not for the row quantity.
                arrotQta = 1

                auxPrezzo = DbDecimal(dgDettagli(nCol_PrzIvaEscl, i).Value)
                dblPrzIvaESCL = auxPrezzo

                dblPrzIvaINCL = DbDecimal(dgDettagli(ncol_PrzIvaIncl, i).Value)


                auxSconto1 = DbDecimal(dgDettagli(nCol_Sconto1, i).Value)
                auxSconto2 = DbDecimal(dgDettagli(nCol_Sconto2, i).Value)

                auxSconto3 = DbDecimal(dgDettagli(nCol_Sconto3, i).Value)

                auxSconto4 = DbDecimal(dgDettagli("Sconto4", i).Value)
                auxSconto5 = DbDecimal(dgDettagli("Sconto5", i).Value)

                ' The value taken here comes from the IDCodIva column and is passed as an Integer
                ' to CalcImpostaRiga. The resulting tax on one discounted unit is combined with
                ' that unit price by CalcImportoTotaleRiga to give PrzUnitScontatoIvato.
                auxAliquotaIva = DbDecimal(dgDettagli("IDCodIva", i).Value)

                decPrzunitScont = CalcImportXQtaESconti(dblPrzIvaESCL, arrotQta, auxSconto1, auxSconto2, auxSconto3, auxSconto4, auxSconto5)

                decImpostaRiga = CalcImpostaRiga(CInt(auxAliquotaIva), decPrzunitScont)

                decTotRiga = CalcImportoTotaleRiga(decPrzunitScont, decImpostaRiga)

                dgDettagli("PrzUnitScontato", i).Value = decPrzunitScont
                dgDettagli("PrzUnitScontatoIvato", i).Value = decTotRiga

                dgDettagli("colIDDicIntento", i).Value = intIDDicIntento
                dgDettagli("colNumProtocollo", i).Value = strNumProtocollo
                dgDettagli("colDataRicevuta", i).Value = If(datDataRicevuta.HasValue, CObj(datDataRicevuta.Value.Date), Nothing)
                dgDettagli("colIDBuono", i).Value = intIDBuono

                i += 1

            Loop

            ' Expenses are added to sales before the margin is worked out, so they raise both
            ' sales and margin but never cost.
            decImportoSpese = DbDecimal(txtImportoSpese.Text)

            decTotVenduto = decTotVenduto + decImportoSpese

            decTotRicavo = decTotVenduto - decTotCosto

            ' The margin percentage is margin over sales, and zero sales gives 0 instead of
            ' dividing. For example, sales 1000 plus expenses 50 gives 1050, and cost 700 leaves
            ' margin 350. Then 350 / 1050 × 100 = 33.33, always shown with two decimals as
            ' "33.33%".
            If decTotVenduto <> 0 Then

                decTotPercRIcavo = (decTotRicavo / decTotVenduto) * 100
            Else
                decTotPercRIcavo = 0
            End If

            txtTotVenduto.Text = FormatNumber(decTotVenduto, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            txtTotCosto.Text = FormatNumber(decTotCosto, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            txtTotRicavo.Text = FormatNumber(decTotRicavo, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            txtTotPercRIcavo.Text = FormatNumber(decTotPercRIcavo, 2) & "%"

            ' The quantity label uses the quantity decimal count from SQL_intNumDecQta, not the
            ' document-total one.
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(decTotQta, ModSQL_TabParametri.SQL_intNumDecQta())

            ' With withholding tax enabled, it is recalculated from the current text of
            ' txtTotImponibile and txtTotIvato before the payment balance. Otherwise only the
            ' balance is refreshed. This method never writes those two boxes, so they must already
            ' hold the document totals.
            If opzRitenutaAcconto.Checked = True Then
                CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
                RicalcolaSaldoPagamenti()
            Else
                RicalcolaSaldoPagamenti()
            End If

        Catch ex As Exception
            ' Any exception, whether from the query, a lookup or a conversion, stops loading at
            ' the failing row. Rows already added stay in the grid, and the total boxes keep their
            ' earlier values.
            MessageBox.Show("Errore durante il caricamento del dettaglio documento." & vbCrLf & ex.Message, "Caricamento documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If dtr IsNot Nothing Then dtr.Close()
        End Try

    End Sub

End Class
