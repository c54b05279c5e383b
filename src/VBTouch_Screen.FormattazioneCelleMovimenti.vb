Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.Windows

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Friend WithEvents TotImponibileRicavo As DataGridViewTextBoxColumn
    Friend WithEvents IDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents IDColore As DataGridViewTextBoxColumn
    Friend WithEvents Reso As DataGridViewCheckBoxColumn

    Dim strDescrizioneDoc As String

    Dim nCol_TotImponibile As Integer
    Dim nCol_TotImposta As Integer
    Dim nCol_Importo As Integer
    Dim ncol_ImportoIvato As Integer


    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If dgDettagli.Rows.Count = 0 Then Exit Sub

            Dim nCol As Integer = e.ColumnIndex
            Dim nRiga As Integer = e.RowIndex
            If nRiga < 0 OrElse nRiga >= dgDettagli.Rows.Count Then Exit Sub
            If dgDettagli.Rows(nRiga).IsNewRow Then Exit Sub

            Dim SafeInt = Function(valore As Object) As Integer
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                              Try
                                  Return Convert.ToInt32(valore)
                              Catch
                                  Return 0
                              End Try
                          End Function

            Dim SafeSng = Function(valore As Object) As Single
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0.0F
                              Try
                                  Return Convert.ToSingle(valore)
                              Catch
                                  Return 0.0F
                              End Try
                          End Function

            Dim SafeStr = Function(valore As Object) As String
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                              Return Convert.ToString(valore).Trim()
                          End Function

            Dim SafeNullableDateTime = Function(valore As Object) As Date?
                                           If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

                                           If TypeOf valore Is Date Then
                                               Dim d As Date = CType(valore, Date)
                                               If d.Year < 1753 Then Return Nothing
                                               Return d.Date
                                           End If

                                           Dim sValue As String = Convert.ToString(valore).Trim()
                                           If sValue = "" OrElse sValue = "  /  /" OrElse sValue = "/  /" Then
                                               Return Nothing
                                           End If

                                           Dim dataParsata As Date
                                           If Date.TryParseExact(
                sValue,
                New String() {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"},
                Globalization.CultureInfo.GetCultureInfo("it-IT"),
                Globalization.DateTimeStyles.None,
                dataParsata) Then

                                               If dataParsata.Year < 1753 Then Return Nothing
                                               Return dataParsata.Date
                                           End If

                                           If Date.TryParse(sValue, dataParsata) Then
                                               If dataParsata.Year < 1753 Then Return Nothing
                                               Return dataParsata.Date
                                           End If

                                           Return Nothing
                                       End Function

            '************************ DOPPIO CLICK SU 'MODIFICA LISTINO' ****************************
            If nCol = ncol_ModListino Then

                Dim IDArticolo As Integer = SafeInt(dgDettagli(nCol_IDarticolo, nRiga).Value)
                Dim IDIVAArt As Integer = SafeInt(dgDettagli(nCol_IDCodIva, nRiga).Value)

                dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White

                If IDArticolo = 0 Then Exit Sub

                Dim nuovoForm As New frmModListini
                nuovoForm.Owner = Me
                nuovoForm.dgListini.RowTemplate.Height = 30
                nuovoForm.Inizializza(Me, IDArticolo, IDIVAArt, nRiga)

                nuovoForm.StartPosition = FormStartPosition.Manual

                Dim posX As Integer = Me.Location.X + Me.PanelTastierino.Location.X + Me.dgDettagli.Location.X + 5
                Dim posY As Integer = Me.Location.Y + Me.PanelTastierino.Location.Y + Me.panelNominativo.Height + Me.dgDettagli.Location.Y - 10

                nuovoForm.Location = New System.Drawing.Point(posX, posY)

                nuovoForm.ShowDialog()
                Exit Sub
            End If

            '************************ DOPPIO CLICK SU 'SERIALE LOTTO' ****************************
            If nCol = ncol_SerialeLotto Then

                Dim IDArticolo As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                Dim IDtipologiaArt As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(ncol_IDTipologiaArt).Value)
                Dim intIDTipoDoc As Integer = Me.intTipoDocumento

                Dim IdMagazzinoOrigine As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells("colIDMagazzino").Value)
                Dim QuantitaRiga As Single = SafeSng(dgDettagli.Rows(nRiga).Cells("Quantità").Value)

                If IDtipologiaArt = 2 OrElse IDtipologiaArt = 3 Then
                    Dim nuovoForm As New Form_CaricaSerialiLotti
                    nuovoForm.Owner = Me
                    nuovoForm.intID_Art = IDArticolo
                    nuovoForm.intID_TipoDoc = intIDTipoDoc
                    nuovoForm.intID_TipologiaArt = IDtipologiaArt

                    'Glielo diamo in ingresso perchè lo dobbiamo usare come ID Magazzino in ottica di 'seriali/lotti gestiti a giacenza'
                    nuovoForm.InizializzaForm(IdMagazzinoOrigine, QuantitaRiga, Me, Me.intIDFattura)

                    nuovoForm.IdentificaRigaDatagrid(nRiga)
                    nuovoForm.ShowDialog()
                End If
                Exit Sub
            End If


            '************************ DOPPIO CLICK SU 'MAGAZZINO' ****************************
            If nCol = nCol_Magazzino Then

                Dim IDMagazzino As Integer = SafeInt(dgDettagli("colIDMagazzino", nRiga).Value)
                Dim intIDArticolo As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)

                dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White

                If intIDArticolo = 0 Then Exit Sub

                Dim nuovoForm As New frmModMagazzini
                nuovoForm.Owner = Me
                nuovoForm.dgMagazzini.RowTemplate.Height = 30
                nuovoForm.Inizializza(Me, IDMagazzino, nRiga)

                nuovoForm.StartPosition = FormStartPosition.Manual
                Dim posX As Integer = Me.Location.X + Me.PanelTastierino.Location.X + Me.dgDettagli.Location.X + 5
                Dim posY As Integer = Me.Location.Y + Me.PanelTastierino.Location.Y + Me.panelNominativo.Height + Me.dgDettagli.Location.Y - 10

                nuovoForm.Location = New System.Drawing.Point(posX, posY)

                nuovoForm.ShowDialog()

                'Riempiamo la Giacenza Associata al MAGAZZINO scelto
                IDMagazzino = SafeInt(dgDettagli("colIDMagazzino", nRiga).Value)
                intIDArticolo = SafeInt(dgDettagli(nCol_IDarticolo, nRiga).Value)
                Dim ncol_IDTipologiaArt As Integer = SafeInt(dgDettagli(Me.ncol_IDTipologiaArt, nRiga).Value)

                Dim nCol_IdFornitoreRiferimento As Integer = SafeInt(dgDettagli(Me.ncol_IdFornRif, nRiga).Value)

                Dim NomeTaglia As String = SafeStr(dgDettagli(Me.ncol_Taglia, nRiga).Value)
                Dim NomeColore As String = SafeStr(dgDettagli(Me.ncol_Colore, nRiga).Value)
                Dim SerialeLotto As String = SafeStr(dgDettagli(Me.ncol_SerialeLotto, nRiga).Value)
                Dim DataScadenzaLotto As Date? = SafeNullableDateTime(dgDettagli(Me.ncol_DataScadLotto, nRiga).Value)
                Dim DataProduzioneLotto As Date? = SafeNullableDateTime(dgDettagli(Me.nCol_DataProdLotto, nRiga).Value)

                dgDettagli("colIDMagazzino", nRiga).Value = IDMagazzino
                dgDettagli(ncol_Giacenza, nRiga).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt _
            (intIDArticolo, IDMagazzino, ncol_IDTipologiaArt, NomeTaglia, NomeColore, SerialeLotto, DataScadenzaLotto,
             DataProduzioneLotto, nCol_IdFornitoreRiferimento, 0)

                Exit Sub
            End If


            '************************ DOPPIO CLICK SU 'ALIQUOTA IVA' ****************************
            If nCol = nCol_AliquotaIVA Then

                Dim IDIVA As Integer = SafeInt(dgDettagli(nCol_IDCodIva, nRiga).Value)

                dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White

                Dim nuovoForm As New frmModAliquote
                nuovoForm.Owner = Me
                nuovoForm.Inizializza(Me, IDIVA, nRiga)
                nuovoForm.ShowDialog()
                Exit Sub
            End If

            '****************** DOPPIO CLICK SU 'TIPO CONTO' ************************************************************
            If nCol = ncol_TipoConto Then
                Dim NumTipoConto As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(nCol_IDTipoConto).Value)

                dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White

                If NumTipoConto <> 0 Then
                    Dim frmNuovoTipoConto As New DlgTipoConto
                    frmNuovoTipoConto.Owner = Me
                    frmNuovoTipoConto.VisualizzaDati(Nothing)
                    frmNuovoTipoConto.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                    frmNuovoTipoConto.btnScegli.Visible = True
                    frmNuovoTipoConto.FormChiamante = Me
                    frmNuovoTipoConto.numRIgaDgFormChiamante = nRiga
                    frmNuovoTipoConto.cmbTipologia.Text = "Ricavo"
                    frmNuovoTipoConto.ShowDialog()
                End If
                Exit Sub
            End If


            '****************** DOPPIO CLICK SU 'FORNITORE RIFERIMENTO' ************************************************************
            If nCol = Me.ncol_NomeFornRif Then
                Dim IdArt As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                Dim idTipologiaArt As Integer = SafeInt(dgDettagli.Rows(nRiga).Cells(ncol_IDTipologiaArt).Value)

                dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White
                If IdArt = 0 Then Exit Sub

                'Se tipologia = PRODOTTO oppure = CONSIGNA
                If idTipologiaArt = 0 OrElse idTipologiaArt = 4 Then
                    Dim nuovoForm As New frmModFornRif
                    nuovoForm.Owner = Me : nuovoForm.Inizializza(Me, IdArt, nRiga) : nuovoForm.ShowDialog()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante il doppio click nella griglia dettaglio." & vbCrLf & ex.Message, "Dettaglio documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#Region " FUNZIONI FORMATTAZIONE CELLE "

    Public Sub FormattaDGCelleLottiEScadenze()
        '#### FORMATTIAMO LE CELLE SERIALE LOTTO E DATA SCADENZA LOTTO ####
        Dim keyTipoArt As Integer

        Dim riga As Integer = 0
        Do Until riga = dgDettagli.RowCount
            keyTipoArt = dgDettagli(ncol_IDTipologiaArt, riga).Value
            If keyTipoArt = 2 Then
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).ReadOnly = False

                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).ReadOnly = False
            ElseIf keyTipoArt = 3 Then
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).ReadOnly = False

                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).ReadOnly = True
            Else
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(riga).Cells(ncol_SerialeLotto).ReadOnly = True

                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(riga).Cells(ncol_DataScadLotto).ReadOnly = True

            End If

            riga += 1
        Loop
        '######################################################################
    End Sub

    Public Sub FormattaDGCelleImporto()
        'Qui si formattano le celle Prezzo unitario, TOT imponibile e TOT imposta, perchè
        'abbiamo dei tasti del tastierino per 'arrotondare' proprio questi campi.
        For riga = 0 To dgDettagli.RowCount - 1
            dgDettagli.Rows(riga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(nCol_Importo).ReadOnly = True

            dgDettagli.Rows(riga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(ncol_ImportoIvato).ReadOnly = True

            dgDettagli.Rows(riga).Cells(nCol_prezzoAcquisto).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(nCol_prezzoAcquisto).ReadOnly = True

            dgDettagli.Rows(riga).Cells(ncol_przAcquistoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(ncol_przAcquistoIvato).ReadOnly = True

            dgDettagli.Rows(riga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(nCol_TotImponibile).ReadOnly = True

            dgDettagli.Rows(riga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(riga).Cells(nCol_TotImposta).ReadOnly = True

        Next

    End Sub

    Public Sub FormattaCellaPrezziEImporti(numRiga As Integer)
        'Qui si formattano le celle Listino, Prezzo unitario, TOT imponibile e TOT imposta, perchè
        'abbiamo dei tasti del tastierino per 'arrotondare' proprio questi campi.

        dgDettagli.Rows(numRiga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(nCol_prezzoAcquisto).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_prezzoAcquisto).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(ncol_przAcquistoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_przAcquistoIvato).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).ReadOnly = True

        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).ReadOnly = True

    End Sub

    Public Sub FormattaCellaLottiEScadenze(numRiga As Integer, intIDTipologiaArt As Integer)
        '#### FORMATTIAMO LE CELLE SERIALE LOTTO E DATA SCADENZA LOTTO ####
        If intIDTipologiaArt = 2 Then
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = False

            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = False

        ElseIf intIDTipologiaArt = 3 Then
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = False

            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True

        Else
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = True

            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
        End If
    End Sub

#End Region


#Region " FUNZIONI AGGIUNTA MOVIMENTI (CARICHI E/O SCARICHI) "
    Public Sub procedAggMovimenti(intIDDOc As Integer, intIDAnagrafica As Integer, strRagSocCL As String, strDescrizioneDoc As String,
                                  intIDUtenteCorrente As Integer, intIDTipoContatto As Integer, dteDataOperazione As Date)

        Dim strSQLAggiuntaCarico As String = ""

        Try
            Dim bytScaricato As Boolean = True
            Dim strTipoMovimento As String = "SCARICO"

            Dim usaScaricoConversione As Boolean = DocumentoAbilitaConversioneScaricoMagazzino()
            Dim quantitaMovimentataSql As String = "D.Quantità"
            Dim joinArticoloConversione As String = ""
            If usaScaricoConversione Then
                VerificaCampiConversioneScaricoMagazzino()
                quantitaMovimentataSql =
                    "CASE WHEN ISNULL(A.ScaricoMagazzinoConConversioneUM, 0) = 1 AND ISNULL(A.FattoreConversioneScarico, 0) > 0 THEN D.Quantità * A.FattoreConversioneScarico ELSE D.Quantità END"
                joinArticoloConversione = "INNER JOIN ARTICOLI A ON A.IDArticolo = D.IDArticolo "
            End If

            Dim prezzoUnitarioMovimentSql As String =
                "(((((D.PrezzoUnitario * (1 - (D.Sconto1 / 100.0))) * (1 - (D.Sconto2 / 100.0))) * (1 - (D.Sconto3 / 100.0))) * (1 - (D.Sconto4 / 100.0))) * (1 - (D.Sconto5 / 100.0)))"
            Dim prezzoIvatoMovimentSql As String =
                "(" & prezzoUnitarioMovimentSql & " + ((" & prezzoUnitarioMovimentSql & " * D.AliquotaIva) / 100.0))"
            Dim scadenzaMovimentSql As String =
                "CASE WHEN D.Scadenza IS NULL THEN NULL WHEN CONVERT(char(8), D.Scadenza, 112) < '17530101' THEN NULL ELSE CONVERT(datetime, CONVERT(char(8), D.Scadenza, 112), 112) END"
            Dim dataProduzioneLottoMovimentSql As String =
                "CASE WHEN D.DataProduzioneLotto IS NULL THEN NULL WHEN CONVERT(char(8), D.DataProduzioneLotto, 112) < '17530101' THEN NULL ELSE CONVERT(datetime, CONVERT(char(8), D.DataProduzioneLotto, 112), 112) END"

            strSQLAggiuntaCarico = "INSERT INTO MovimentazioneArticoli " &
                "([DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica],[RagSociale_DescNominativo],[Caricato],[Scaricato]," &
                "[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico],[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino],[IDArtAssemblato]," &
                "[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale],[ImportoTotIvato],[EcoContributo]," &
                "[Sconto1],[Sconto2],[Sconto3],[Sconto4],[Sconto5]," &
                "[IDDettDoc],[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento]," &
                "[SerialeLotto],[Scadenza],[IDTipologiaArticolo],[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento]," &
                "[NomeFornitoreRiferimento],[DataProduzioneLotto],[CodProduzione],[Reso],[InVisione],[OperazioneArtInVisione],[TotImponibileRicavo],[IDFormato]) " &
                "SELECT @DataOperazione, D.IDcategorie, D.categoria, D.IDArticolo, D.CodiceArticolo, D.Descrizione, @IDAnagrafica, @RagSocCL, 0, " & quantitaMovimentataSql & ", " &
                prezzoUnitarioMovimentSql & ", 0, @Causale, D.AnnoDocumento, D.percRicarico, D.Listino, D.IDDocumento, D.IDTipoDocumento, D.IDMagazzino, 0, " &
                "@IDUtente, D.IDCodiceIva, D.AliquotaIVA, @IDAzienda, @TipoContatto, 0, " & prezzoIvatoMovimentSql & ", D.TotaleImponibile, D.TotaleImponibile + D.TotaleImposta, " &
                "D.EcoContributo, D.Sconto1, D.Sconto2, D.Sconto3, D.Sconto4, D.Sconto5, D.IDRiga, " &
                "(SELECT M.Magazzino FROM TabMagazzini M WHERE M.IDMagazzino = D.IDMagazzino), D.IDTipoConto, " &
                "(SELECT TC.Tipologia FROM Tab_TipoConto TC WHERE TC.IDTipoConto = D.IDTipoConto), @TipoMovimento, " &
                "D.SerialeLotto, " & scadenzaMovimentSql & ", D.IDTipologiaArticolo, D.IDTaglia, D.Taglia, D.IDColore, D.Colore, D.IdFornitoreRiferimento, " &
                "D.NomeFornitoreRiferimento, " & dataProduzioneLottoMovimentSql & ", D.CodProduzione, D.Reso, D.InVisione, D.OperazioneArtInVisione, D.TotImponibileRicavo, D.IDFormato " &
                "FROM TabDocumenti_Dettaglio D " & joinArticoloConversione &
                "WHERE D.IDDocumento = @IDDocumento AND D.Scarica = @Scarica " &
                "AND D.IDArticolo <> 0 AND D.IDTipologiaArticolo <> 5"

            Using cn As New SqlConnection(DB_connessione.GetConnectionString)
                Using cmd As New SqlCommand(strSQLAggiuntaCarico, cn)
                    cmd.Parameters.Add("@DataOperazione", SqlDbType.DateTime).Value = dteDataOperazione.Date
                    cmd.Parameters.Add("@IDAnagrafica", SqlDbType.Int).Value = intIDAnagrafica
                    cmd.Parameters.Add("@RagSocCL", SqlDbType.NVarChar).Value = If(strRagSocCL Is Nothing, "", strRagSocCL)
                    cmd.Parameters.Add("@Causale", SqlDbType.NVarChar).Value = If(strDescrizioneDoc Is Nothing, "", strDescrizioneDoc)
                    cmd.Parameters.Add("@IDUtente", SqlDbType.Int).Value = intIDUtenteCorrente
                    cmd.Parameters.Add("@IDAzienda", SqlDbType.Int).Value = VariabiliGlobali.intIDAziendaCorrente
                    cmd.Parameters.Add("@TipoContatto", SqlDbType.Int).Value = intIDTipoContatto
                    cmd.Parameters.Add("@TipoMovimento", SqlDbType.NVarChar).Value = strTipoMovimento
                    cmd.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDOc
                    cmd.Parameters.Add("@Scarica", SqlDbType.Bit).Value = bytScaricato

                    cn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Errore in _procedAggMovimenti:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSQLAggiuntaCarico)
        End Try

    End Sub

#End Region

End Class
