Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.Net.Mail
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports Newtonsoft.Json.Linq

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Friend WithEvents Magazzino As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents Giacenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdFornRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeFornitoreRif As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colIDMagazzino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodProduzione As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim intTipoDocumento As Integer

    Dim nCol_Quantità As Integer
    Dim nCol_Magazzino As Integer
    Dim ncol_Giacenza As Integer
    Dim ncol_IDTipologiaArt As Integer
    Dim ncol_SerialeLotto As Integer
    Dim ncol_DataScadLotto As Integer
    Public Sub InserisciLottiConScadImmediata(intIDArt As Integer, intIDTipologiaArt As Integer, QtaInsDaUtente As Single, intIDMagazzino As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSerialeEstratto As String = ""
            Dim strNomeFornRif As String = ""
            Dim intIDFornitoreRif As Integer = 0

            Dim intCodProdEstratto As Integer = 0
            Dim decGiacenzaSerialeTrovato As Decimal = 0
            Dim decQtaGiàInserita As Decimal = 0
            Dim decQtaResidua As Decimal = 0
            Dim decQtaInsDaUtente As Decimal = QtaInsDaUtente
            Dim dteDataScadLotto As Date? = Nothing
            Dim dteDataProduzLotto As Date? = Nothing
            Dim intIDFornRifSeriale As Integer = 1 ' determino che faccio riferimento a un tipo di movimento positivo di carico. Se è in vendita cerco il lotto caricandolo
            Dim getStringSeguro As Func(Of Object, String) = Function(valore As Object) As String
                                                                 If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                     Return ""
                                                                 End If
                                                                 Return Convert.ToString(valore).Trim()
                                                             End Function

            Dim getIntSeguro As Func(Of Object, Integer) = Function(valore As Object) As Integer
                                                               If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                   Return 0
                                                               End If
                                                               Try
                                                                   Return Convert.ToInt32(valore)
                                                               Catch
                                                                   Return 0
                                                               End Try
                                                           End Function

            Dim getDecimalSeguro As Func(Of Object, Decimal) = Function(valore As Object) As Decimal
                                                                   If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                       Return 0D
                                                                   End If
                                                                   Try
                                                                       Return Convert.ToDecimal(valore, CultureInfo.CurrentCulture)
                                                                   Catch
                                                                       Return 0D
                                                                   End Try
                                                               End Function

            Dim getDateSeguro As Func(Of Object, Date?) = Function(valore As Object) As Date?
                                                              If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                  Return Nothing
                                                              End If

                                                              If TypeOf valore Is Date Then
                                                                  Dim dataOriginale As Date = CDate(valore)
                                                                  If dataOriginale.Year < 1753 Then
                                                                      Return Nothing
                                                                  End If
                                                                  Return dataOriginale.Date
                                                              Else
                                                                  Dim testoData As String = Convert.ToString(valore).Trim()
                                                                  If testoData = "" OrElse testoData = "  /  /" OrElse testoData = "/  /" Then
                                                                      Return Nothing
                                                                  End If

                                                                  Dim dataConvertita As Date
                                                                  If Date.TryParseExact(testoData, {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}, CultureInfo.GetCultureInfo("it-IT"), DateTimeStyles.None, dataConvertita) Then
                                                                      If dataConvertita.Year < 1753 Then
                                                                          Return Nothing
                                                                      End If
                                                                      Return dataConvertita.Date
                                                                  ElseIf Date.TryParse(testoData, dataConvertita) Then
                                                                      If dataConvertita.Year < 1753 Then
                                                                          Return Nothing
                                                                      End If
                                                                      Return dataConvertita.Date
                                                                  End If
                                                              End If

                                                              Return Nothing
                                                          End Function

            If intIDArt <= 0 Then Exit Sub
            If decQtaInsDaUtente <= 0D Then Exit Sub

            'Estraggo lista lotti o seriali se disponibile
            Dim dtsSerialiLottiGiacenti As DataSet = Mod_FunzioniSQL.DSLOttiSerialiRaggr(intIDArt, "", False, "", "", Nothing, 2, 0, False, intIDFornRifSeriale)
            If dtsSerialiLottiGiacenti Is Nothing OrElse
               dtsSerialiLottiGiacenti.Tables.Count = 0 OrElse
               dtsSerialiLottiGiacenti.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            For idx = 0 To dtsSerialiLottiGiacenti.Tables(0).Rows.Count - 1
                strSerialeEstratto = getStringSeguro(dtsSerialiLottiGiacenti.Tables(0).Rows(idx)("SerialeLotto"))

                If strSerialeEstratto = "" Then Continue For

                If decQtaGiàInserita >= decQtaInsDaUtente Then Exit Sub

                'Estraggo il seriale o lotto senza filtri per vedere quanto ce n'è e il suo costo ed eventualmente il fornitore di riferimento
                decQtaResidua = decQtaInsDaUtente - decQtaGiàInserita

                Dim dtsSerialeConCosto As DataSet = Mod_FunzioniSQL.DSLOttiSeriali(intIDArt, "", False, strSerialeEstratto, "", Nothing, 2, 0, False, 0, False)
                If dtsSerialeConCosto Is Nothing OrElse
                   dtsSerialeConCosto.Tables.Count = 0 OrElse
                   dtsSerialeConCosto.Tables(0).Rows.Count = 0 Then
                    Continue For
                End If

                For i = 0 To dtsSerialeConCosto.Tables(0).Rows.Count - 1
                    If decQtaGiàInserita >= decQtaInsDaUtente Then Exit Sub

                    strSerialeEstratto = getStringSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("SerialeLotto"))

                    dteDataProduzLotto = getDateSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("DataProduzioneLotto"))
                    dteDataScadLotto = getDateSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("Scadenza"))
                    intIDFornitoreRif = getIntSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("IdFornitoreRiferimento"))
                    strNomeFornRif = getStringSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("NomeFornitoreRiferimento"))
                    decGiacenzaSerialeTrovato = getDecimalSeguro(dtsSerialeConCosto.Tables(0).Rows(i)("Giacenza"))
                    intCodProdEstratto = 0

                    If strSerialeEstratto = "" OrElse decGiacenzaSerialeTrovato <= 0 Then
                        Continue For
                    End If

                    decQtaResidua = decQtaInsDaUtente - decQtaGiàInserita
                    If decQtaResidua <= 0D Then
                        Exit Sub
                    End If

                    If decQtaResidua > decGiacenzaSerialeTrovato Then
                        decQtaResidua = decGiacenzaSerialeTrovato
                    End If

                    If dgDettagli.RowCount = 0 Then
                        'Inserisco in nuova riga l'articolo a scarico - se rimane per appezzamento inserirà in riga
                        InserisciArticoloInRiga(decQtaResidua, intIDMagazzino, intIDArt, False, 0, strSerialeEstratto, dteDataScadLotto, 0, 0, Nothing, Nothing, intIDFornitoreRif, strNomeFornRif, dteDataProduzLotto, intCodProdEstratto)
                    Else
                        If verificaIncremQtaNeiDoc() = True Then
                            VerificaArticoloSerialeLottoInDatagrid(intIDArt, decQtaResidua, intIDMagazzino, strSerialeEstratto, dteDataScadLotto, intIDTipologiaArt, intTipoDocumento, intIDFornitoreRif, strNomeFornRif, dteDataProduzLotto, intCodProdEstratto)
                        Else
                            'Inserisco in nuova riga l'articolo a scarico - se rimane per appezzamento inserirà in riga
                            InserisciArticoloInRiga(decQtaResidua, intIDMagazzino, intIDArt, False, 0, strSerialeEstratto, dteDataScadLotto, 0, 0, Nothing, Nothing, intIDFornitoreRif, strNomeFornRif, dteDataProduzLotto, intCodProdEstratto)
                        End If
                    End If
                    decQtaGiàInserita += decQtaResidua
                    If decQtaGiàInserita >= decQtaInsDaUtente Then Exit Sub
                Next
            Next

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub InserisciArticoloSerialeInRiga(QtaInsArticolo As Single, intIDMagazzino As Integer, intIDArt As Integer, strSerialeLotto As String, DataScadenzaLotto As Date?, ValintIDFornRif As Integer, ValstrFornRif As String, DataProduzioneLotto As Date?, intRiga As Integer, intCodProduzione As Integer)
        Dim strNomeMagazzino As String
        Dim intIDTipoArticolo As Integer
        Try

            If intIDArt <= 0 Then Exit Sub
            If intRiga < 0 OrElse intRiga >= dgDettagli.Rows.Count Then Exit Sub
            If dgDettagli.Rows(intRiga).IsNewRow Then Exit Sub

            If strSerialeLotto Is Nothing Then strSerialeLotto = ""
            If ValstrFornRif Is Nothing Then ValstrFornRif = ""

            Dim normalizzaDataLotto As Func(Of Date?, Date?) = Function(dataValore As Date?) As Date?
                                                                   If Not dataValore.HasValue Then
                                                                       Return Nothing
                                                                   End If
                                                                   If dataValore.Value.Year < 1753 Then
                                                                       Return Nothing
                                                                   End If
                                                                   Return dataValore.Value.Date
                                                               End Function

            DataScadenzaLotto = normalizzaDataLotto(DataScadenzaLotto)
            DataProduzioneLotto = normalizzaDataLotto(DataProduzioneLotto)

            'Ricavo id Tipologia articolo
            intIDTipoArticolo = 0
            intIDTipoArticolo = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

            dgDettagli(nCol_Quantità, intRiga).Value = QtaInsArticolo

            If intIDMagazzino = 0 Then
                Dim intIDMAgPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If intIDMAgPred <> 0 Then
                    intIDMagazzino = intIDMAgPred
                Else
                    intIDMagazzino = 1
                End If
            End If

            strNomeMagazzino = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
            dgDettagli(nCol_Magazzino, intRiga).Value = strNomeMagazzino & "  (Apri...)"
            dgDettagli("colIDMagazzino", intRiga).Value = intIDMagazzino

            FormattaCellaLottiEScadenze(intRiga, intIDTipoArticolo)
            FormattaCellaPrezziEImporti(intRiga)

            dgDettagli(ncol_SerialeLotto, intRiga).Value = strSerialeLotto

            If DataScadenzaLotto.HasValue Then
                dgDettagli(ncol_DataScadLotto, intRiga).Value = DataScadenzaLotto.Value.Date
            Else
                dgDettagli(ncol_DataScadLotto, intRiga).Value = Nothing
            End If

            dgDettagli(ncol_IDTipologiaArt, intRiga).Value = intIDTipoArticolo

            dgDettagli("IdFornRiferimento", intRiga).Value = ValintIDFornRif
            dgDettagli("NomeFornitoreRif", intRiga).Value = ValstrFornRif

            If DataProduzioneLotto.HasValue Then
                dgDettagli("DataProdLotto", intRiga).Value = DataProduzioneLotto.Value.Date
            Else
                dgDettagli("DataProdLotto", intRiga).Value = Nothing
            End If

            dgDettagli("colCodProduzione", intRiga).Value = intCodProduzione

            dgDettagli(ncol_Giacenza, intRiga).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipoArticolo, Nothing, Nothing, strSerialeLotto, DataScadenzaLotto, DataProduzioneLotto, ValintIDFornRif, 0)

            CalcoliInDettagli(intRiga)
            SelezionaRigaInserita(intRiga)

            If CollectionArtInDoc.Count > 0 Then
                intRiga = intRiga + 1
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento del seriale/lotto in riga." & vbCrLf & ex.Message, "Inserimento seriale/lotto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
