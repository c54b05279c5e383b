Imports System.Data.SqlClient

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


#Region "Variabili form"
    Public Registra As Boolean
    Dim intIDArticolo As Integer
    Dim strNomeDocumento As String

#End Region
    Function FindCodeArt() As Boolean
        Dim strCodArt As String
        Dim lngID As Integer

        strCodArt = Trim(txtBarcode.Text)

        lngID = Convert.ToInt32(cmbListino.SelectedValue)

        If SQL_VerEsistenzaCodArt(Trim(strCodArt), Nothing) = False Then
            If SQL_VerEsistenzaCodArtCheIniziaPer(Trim(strCodArt)) = True Then
                Dim intIDCliente As Integer
                If Len2(txtIDCliente.Text) = 0 Then
                    intIDCliente = 0
                Else
                    intIDCliente = Convert.ToInt32(txtIDCliente.Text)
                End If
                'apre la shell con gli articoli che iniziano per questo codice 
                AperturaForm.visArtInSelArt(Me, intTipoDocumento,
                                           opzInsPrzIvato.Checked, lngID,
                                           strCodArt, Nothing,
                                           intIDCliente)

            End If
        Else
            intIDArticolo = SQL_RicavaIDDaCodArt(Trim(strCodArt))
            Dim myPezzi As Single
            Dim MyMagazzino As Integer
            myPezzi = 1
            MyMagazzino = cmbMagazzino.SelectedValue
            VerificaTipologiaArt(intIDArticolo, MyMagazzino, myPezzi, False, 0)

            Return True
        End If
        Return False
    End Function
    'Verifica codice a barre, se c'è e ha associato un IDArticolo fa lo stesso procedimento dell'm-storage
    'e inserisce l'articolo nella riga
    Public Function FindCodeBar() As Boolean
        Try
            VerificaInserimentoCliente(txtIDCliente.Text)

            If Len2(txtBarcode.Text) = 0 Then Return False

            Dim strCodUnico = Trim(txtBarcode.Text)
            Dim dtParam As Date? = Nothing
            Dim dtParam2 As Date? = Nothing
            Dim Refresh As Action = Sub() Application.DoEvents()
            Dim ToInt As Func(Of Object, Integer) =
                  Function(valore) As Integer
                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                      Try
                          Return Convert.ToInt32(valore)
                      Catch
                          Return 0
                      End Try
                  End Function

            Dim ToSng As Func(Of Object, Single) =
                  Function(valore) As Single
                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                      Try
                          Return Convert.ToSingle(valore)
                      Catch
                          Return 0.0F
                      End Try
                  End Function

            Dim ToTrim As Func(Of Object, String) =
                  Function(valore) As String
                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                      Return Convert.ToString(valore).Trim()
                  End Function

            Dim ToNDat As Func(Of String, Date?) =
                  Function(valore As String) As Date?
                      Return ModuloFunzioniVarie2.JulianToDate(valore)
                  End Function

            If SQL_verEsistenzaBarcode(txtBarcode.Text, Nothing) = True Then

                Dim lngIDArticolo As Integer
                Dim strTipologia As String
                Dim Pezzi As Single
                Dim Magazzino As Integer
                Dim strColore As String
                Dim strTaglia As String
                Dim lngIDCol As Integer
                Dim lngIDTag As Integer
                Dim PezziLetti As Single

                txtDisplayDescr.Text = ""
                Magazzino = ToInt(cmbMagazzino.SelectedValue)
                Pezzi = 1
                strTipologia = ""
                lngIDCol = 0
                lngIDTag = 0
                lngIDArticolo = 0
                strColore = ""
                strTaglia = ""
                PezziLetti = 0
                Dim rowLetta As DataSet
                rowLetta = DsQueryUnioneBarcode(strCodUnico, Nothing)

                If rowLetta IsNot Nothing Then
                    If rowLetta.Tables.Count > 0 Then
                        For BarCodeLetti As Integer = 0 To rowLetta.Tables(0).Rows.Count - 1
                            strTipologia = ToTrim(rowLetta.Tables(0).Rows(BarCodeLetti)("Tipologia"))
                            lngIDArticolo = ToInt(rowLetta.Tables(0).Rows(BarCodeLetti)("IDArticolo"))
                            lngIDCol = ToInt(rowLetta.Tables(0).Rows(BarCodeLetti)("IDColore"))
                            lngIDTag = ToInt(rowLetta.Tables(0).Rows(BarCodeLetti)("IDTaglia"))
                            strColore = ToTrim(rowLetta.Tables(0).Rows(BarCodeLetti)("Colore"))
                            strTaglia = ToTrim(rowLetta.Tables(0).Rows(BarCodeLetti)("Taglia"))
                            PezziLetti = ToSng(rowLetta.Tables(0).Rows(BarCodeLetti)("NPezzi"))
                            If PezziLetti <> 0 Then
                                Pezzi = PezziLetti
                            End If
                        Next
                    End If
                End If
                If String.Compare(strTipologia, "Buono", True) = 0 Then
                    InserisciBuonoInRiga(strCodUnico)
                    Refresh()
                    Return True
                Else
                    If lngIDArticolo = 0 Then
                        Return False
                    End If

                    If lngIDCol <> 0 Then
                        dtParam = Nothing
                        dtParam2 = Nothing
                        InserisciArticoloInRiga(Pezzi, Magazzino, lngIDArticolo, False, 0, Nothing, dtParam, lngIDTag, lngIDCol, strColore, strTaglia, 0, "", dtParam2, 0)

                    Else
                        VerificaTipologiaArt(lngIDArticolo, Magazzino, Pezzi, False, 0)
                    End If

                End If
                Refresh()
                Return True
            Else
                If Mod_CreaFileConfig._CaricoScaricoRapidoArtSeriale = False Then

                    Exit Function
                End If
                '''''''''''''''''''''Gestione dei numeri seriali lotti dell'articolo''''''''''''''''''''''''''''''''''

#Region "Lotto seriale nel testo del barcode"

                If Not (strCodUnico.Contains("(21)") AndAlso strCodUnico.Contains("(17)")) Then
                    Return False
                End If

                Dim startRifConf As Integer
                Dim startScad As Integer
                Dim lngSerialeLotto As Integer
                Dim strSerialeLotto As String

                txtDisplayDescr.Text = ""

                '' Trova gli indici di inizio per SerialeLotto (21) e Scadenza (17)
                startRifConf = strCodUnico.IndexOf("(21)")
                startScad = strCodUnico.IndexOf("(17)")

                If startRifConf < 0 OrElse startScad < 0 Then
                    Return False
                End If

                Dim fineSerialeLotto As Integer = If(startScad > startRifConf, startScad, strCodUnico.Length)
                If fineSerialeLotto <= (startRifConf + 4) Then
                    Return False
                End If

                lngSerialeLotto = fineSerialeLotto - (startRifConf + 4)
                If lngSerialeLotto <= 0 Then
                    Return False
                End If

                strSerialeLotto = strCodUnico.Substring(startRifConf + 4, lngSerialeLotto).Trim()

                If Len2(strSerialeLotto) = 0 Then
                    Return False
                End If

                If strCodUnico.Length < (startScad + 4 + 6) Then
                    Return False
                End If

                Dim strDataScadenza = strCodUnico.Substring(startScad + 4, 6)
                ' Verifica che la data estratta sia valida
                dtParam = ToNDat(strDataScadenza)
                dtParam2 = Nothing

                If dtParam Is Nothing Then
                    Return False
                End If
#End Region 'read Lotto seriale nel testo del barcode
                'Stessa data scadenza e articolo nello stesso documento
#Region "Articolo-data scadenza del barcode con più numeri seriali"

                lngSerialeLotto = 0
                lngSerialeLotto = Mod_FunzioniSQL.ContaNumLottiSeriali(strSerialeLotto, 3, 0, CDate(dtParam), intIDFattura)
                If intTipoDocumento = 2 Then
                    lngSerialeLotto = 1
                End If
                If lngSerialeLotto <= 0 Then
                    Return False
                End If

                Dim LngIDArt As Integer
                Dim LngIDFornArt As Integer
                Dim NomeFornitore As String

                LngIDArt = 0
                LngIDFornArt = 0
                NomeFornitore = ""
                Dim ds As DataSet

                ds = New DataSet
                Dim dr As String

                dr = "SELECT MAX(IDArticolo) AS PrimoID, IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo FROM MovimentazioneArticoli WHERE SerialeLotto = '" & Trim(Apici(strSerialeLotto)) & "' GROUP BY IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo"
                ds = cl._DataSet(dr, "MovimentazioneArticoli")

                If ds IsNot Nothing Then
                    If ds.Tables.Count > 0 Then
                        For BarCodeLetti As Integer = 0 To ds.Tables(0).Rows.Count - 1
                            LngIDArt = ToInt(ds.Tables(0).Rows(BarCodeLetti)("IDArticolo"))
                            LngIDFornArt = ToInt(ds.Tables(0).Rows(BarCodeLetti)("IdFornitoreRiferimento"))
                            NomeFornitore = ToTrim(ds.Tables(0).Rows(BarCodeLetti)("NomeFornitoreRiferimento"))
                        Next
                    End If
                End If

                If LngIDArt = 0 Then
                    Return False
                End If

                Dim Pezzi As Single
                Dim Magazzino As Integer
                Magazzino = ToInt(cmbMagazzino.SelectedValue)
                Pezzi = 1

                If dgDettagli.RowCount = 0 Then
                    InserisciArticoloInRiga(Pezzi, Magazzino, LngIDArt, False, 0, strSerialeLotto, dtParam, 0, 0, Nothing, Nothing, LngIDFornArt, NomeFornitore, dtParam2, 0)
                Else
                    VerificaArticoloSerialeLottoInDatagrid(LngIDArt, 1, Magazzino, strSerialeLotto, dtParam, 3, intTipoDocumento, LngIDFornArt, NomeFornitore, dtParam2, 0)
                End If

                Refresh()
                Return True
#End Region 'read Stessa data scadenza e articolo nello stesso documento
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante la ricerca del codice a barre." & vbCrLf & ex.Message,
                            "Codice a barre", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)
        Dim TEMP() As Object, TMP As Object
        Dim I As Integer, j As Integer
        ReDim TEMP(COLLDAORDINARE.Count)
        For I = 1 To COLLDAORDINARE.Count
            TEMP(I) = COLLDAORDINARE.Item(I)
        Next I
        For I = 1 To UBound(TEMP) - 1
            For j = I + 1 To UBound(TEMP)
                If TEMP(j) < TEMP(I) Then
                    TMP = TEMP(I)
                    TEMP(I) = TEMP(j)
                    TEMP(j) = TMP
                End If
            Next j
        Next I
        For I = 1 To UBound(TEMP)
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(TEMP(I))
        Next
    End Sub

    Private Sub dgRatePagamenti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgRatePagamenti.DataError

    End Sub

    Private Sub btnInsModPagDaElenco_Click(sender As Object, e As EventArgs) Handles btnInsModPagDaElenco.Click
        txtBarcode.Focus()
        If Len2(cmbPagamento.Text) = 0 Then
            Exit Sub
        End If
        If dgDettagli.RowCount = 0 Then Exit Sub

        If dgRatePagamenti.RowCount <> 0 Then
            Dim msgRate As DialogResult
            msgRate = MessageBox.Show("Vuoi cancellare gli acconti e le rate saldate? " & vbNewLine & vbNewLine _
                                      & "Si -> Cancella tutto" & vbNewLine & "No -> Lascia le rate saldate",
                                      "Attenzione",
                                      MessageBoxButtons.YesNo,
                                      MessageBoxIcon.Question)
            If msgRate = DialogResult.Yes Then
                InserisciRateInCollection(True, True)
            ElseIf msgRate = DialogResult.No Then
                InserisciRateInCollection(False, True)
            End If
        Else
            InserisciRateInCollection(True, True)
        End If
        txtBarcode.Focus()
    End Sub
    Public Sub InserisciRateInCollection(ByVal scelta As Boolean, ByVal insDaPulsante As Boolean)
        Try
            Select Case intTipoDocumento
                Case 2, 7, 8, 9, 12
                    If cmbPagamento.SelectedValue Is Nothing OrElse DbInteger(cmbPagamento.SelectedValue) = 0 Then
                        Exit Sub
                    End If

                    Dim intModPag As Integer = DbInteger(cmbPagamento.SelectedValue)
                    Dim strAccreditoIn As String = ""
                    Dim strDescrDescrRata As String = ""
                    Dim strNomeDocument As String = ""
                    Dim intNRate As Integer = 0
                    Dim lngIDContoPerModPag As Integer = 0

                    Dim CurrImportoRata As Decimal
                    CurrImportoRata = 0
                    Dim CurrImportoSaldato As Decimal
                    CurrImportoSaldato = 0
                    Dim CurrImportoTotale As Decimal
                    CurrImportoTotale = 0

                    Dim idx As Integer

                    If insDaPulsante Then

                        If scelta Then
                            dgRatePagamenti.Rows.Clear()
                        Else

                            For idx = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                                Dim r As DataGridViewRow = dgRatePagamenti.Rows(idx)

                                If Not r.IsNewRow AndAlso
                        Not DbBoolean(GetGridCellValue(r, "dgSaldato")) Then
                                    dgRatePagamenti.Rows.Remove(r)
                                End If
                            Next
                        End If

                        ' Ricava il valore dell'importo residuo
                        CurrImportoTotale = DbDecimal(txtTotImportoPagamento.Text)

                        If scelta Then
                            CurrImportoSaldato = 0
                        Else
                            CurrImportoSaldato = DbDecimal(txtSaldato.Text)
                        End If
                        CurrImportoTotale -= CurrImportoSaldato
                        If CurrImportoTotale <= 0 Then
                            RicalcolaSaldoPagamenti()
                            Exit Sub
                        End If

                    Else

                        If Registra = False OrElse Len2(cmbPagamento.Text) = 0 Then
                            Exit Sub
                        End If


                        For idx = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                            Dim r As DataGridViewRow = dgRatePagamenti.Rows(idx)

                            If Not r.IsNewRow AndAlso
                        Not DbBoolean(GetGridCellValue(r, "dgAcconto")) Then
                                dgRatePagamenti.Rows.Remove(r)
                            End If
                        Next

                        ' Ricava il valore dell'importo residuo
                        CurrImportoTotale = DbDecimal(txtTotImportoPagamento.Text)
                        CurrImportoRata = DbDecimal(txtAcconto.Text)
                        CurrImportoTotale -= CurrImportoRata
                        If CurrImportoTotale <= 0 Then
                            RicalcolaSaldoPagamenti()
                            Exit Sub
                        End If
                    End If
                    ScadenzePagamenti.Clear()

                    Dim nGiorniAdd As Integer = 0
                    Dim opzNGGAggiuntivi As Boolean = False
                    Dim dsModPag As DataSet
                    dsModPag = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = " & CStr(intModPag))
                    If dsModPag Is Nothing OrElse dsModPag.Tables.Count = 0 OrElse dsModPag.Tables(0).Rows.Count = 0 Then
                        MessageBox.Show("Modalità di pagamento non trovata.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Dim rowModPag As DataRow
                    rowModPag = dsModPag.Tables(0).Rows(0)
                    strAccreditoIn = SafeText(rowModPag("AccreditoIn")).Trim
                    strDescrDescrRata = SafeText(rowModPag("descrizione")).Trim
                    opzNGGAggiuntivi = DbBoolean(rowModPag("opzGiorniAdd"))
                    nGiorniAdd = DbInteger(rowModPag("nGiorniAdd"))
                    Dim dataRata As Date? = ToNullableDate(DataDoc.Value)
                    If dataRata Is Nothing Then
                        MessageBox.Show("La data del documento non è valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    DataDocumento = dataRata.Value.Date
                    Dim intIDBanca As Integer

                    intIDBanca = DbInteger(txtIDBancaNs.Text)
                    lngIDContoPerModPag = CL.IDContoPerModalitàPag(intModPag, CStr(intIDBanca))
                    intIDCliente = DBInteger(txtIDCliente.Text)
                    Dim strNomeDocumen As String
                    strNomeDocumen = SafeText(txtNumDoc.Text).Trim & SafeText(txtNumerazAnno.Text).Trim & SafeText(cmbNr2.Text).Trim

                    strNomeDocument = SafeText(strNomeDocumento).Trim & " N° " & strNomeDocumen _
                                & " (" & SafeText(txtCliente.Text).Trim & ")" _
                                & "  - del " & dataRata.Value.ToString("dd/MM/yyyy")


                    Dim intMod As Integer
                    intMod = CL._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = " & CStr(intModPag), Nothing)
                    If intMod = 0 Then

                        intNRate = 1
                        InserisciRateInDataGrid(dgRatePagamenti.Rows.Add, intModPag, dataRata.Value.Date, CurrImportoTotale, strDescrDescrRata, strNomeDocument, CurrImportoTotale, strAccreditoIn, lngIDContoPerModPag)

                    Else

                        intNRate = intMod
                        Dim CurrImportoRataCopia As Decimal
                        CurrImportoRataCopia = CurrImportoTotale / intNRate
                        Dim PrendiRow As Integer
                        PrendiRow = 0
                        Dim strSql As String
                        strSql = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = " & CStr(intModPag) & " ORDER BY nGiorniScad"

                        Using objCmd As SqlCommand = cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0)

                            Using objDataReader As SqlDataReader = objCmd.ExecuteReader(CommandBehavior.CloseConnection)


                                While objDataReader.Read

                                    PrendiRow = PrendiRow + 1
                                    Dim PagamMesiCorr As Boolean
                                    PagamMesiCorr = DbBoolean(objDataReader("PagFineMese"))
                                    Dim nGG As Integer
                                    nGG = DbInteger(objDataReader("nGiorniScad"))
                                    Dim mDataRata As Date
                                    mDataRata = dataRata.Value.Date
                                    If nGG <> 0 AndAlso (nGG Mod 30 = 0) Then
                                        mDataRata = dataRata.Value.Date.AddMonths(nGG \ 30)
                                    Else
                                        mDataRata = dataRata.Value.Date.AddDays(nGG)
                                    End If
                                    Dim ultimoGiorno As Integer
                                    Dim CurrImportoRataCopia2 As Decimal
                                    Dim PrendiRow2 As Integer
                                    If PagamMesiCorr = True Then
                                        ultimoGiorno = System.DateTime.DaysInMonth(mDataRata.Year, mDataRata.Month)
                                        mDataRata = New Date(mDataRata.Year, mDataRata.Month, ultimoGiorno)
                                        If opzNGGAggiuntivi = True Then
                                            mDataRata = mDataRata.AddDays(nGiorniAdd)
                                        End If

                                    End If
                                    CurrImportoRataCopia2 = CalcolaUltimaRata(intNRate, PrendiRow, CurrImportoRataCopia, CurrImportoTotale)

                                    PrendiRow2 = dgRatePagamenti.Rows.Add()
                                    InserisciRateInDataGrid(PrendiRow2, intModPag, mDataRata.Date, CurrImportoRataCopia2, strDescrDescrRata, strNomeDocument, CurrImportoTotale, strAccreditoIn, lngIDContoPerModPag)
                                End While

                            End Using
                        End Using
                    End If

                    RicalcolaSaldoPagamenti()

            End Select
        Catch ex As Exception
            MessageBox.Show("Errore durante la generazione delle rate di pagamento." & vbCrLf & ex.Message,
                            "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Function Somma_ImportiRate()
        Dim ImportoRata As Decimal
        Dim i As Integer = 0
        Do Until i = dgRatePagamenti.RowCount
            ImportoRata += dgRatePagamenti("dgImportoRata", i).Value
            i += 1
        Loop

        Return ImportoRata
    End Function

End Class
