Imports System.Data.SqlClient

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    '********Imposta ARRAY*****************'
    Private intTipoDocumento As Integer
    Private intIDFornitore As Integer
    Public Registra As Boolean                      'Se vere -> Il contenuto del RichText è diverso dal testo nel database. Utilizzato per il salvataggio prima della chiusura del rich
    '***Colonne DataGrid Dettagli Articoli**'
    Dim nCol_IDarticolo As Integer
    Dim nCol_Magazzino As Integer
    Dim nCol_IDTipoConto As Integer
    Dim ncol_TipoConto As Integer
    Dim nCol_SerialeLotto As Integer
    Dim ncol_DataScadLotto As Integer
    Dim nCol_IDTipologiaArt As Integer
    Dim ncol_Giacenza As Integer
    Dim ncol_Taglia As Integer
    Dim ncol_Colore As Integer
    Dim nCol_DataProdLotto As Integer

    Friend WithEvents lblNumRighe As System.Windows.Forms.Label
    Friend WithEvents CodArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taglia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantità As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzUnit4dec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDarticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Magazzino As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents IDTaglia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDColore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDMagazzino As System.Windows.Forms.DataGridViewTextBoxColumn


    Public Sub LeggiFileAllegatiInDgERegistra()
        'Inserisce i file allegati (raccolti in dgFileAllegati) dal nuovo documento
        If dgFileAllegati.Rows.Count = 0 Then Return

        Dim strCartellaFileAllegatiDB As String = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
        Dim strPercorso, strNomeFile, strNomeTabella As String
        Dim bitRxpInFattPA As Boolean
        Dim intIDDDT As Integer = CInt(txtIDBolla.Text)

        For N As Integer = 0 To dgFileAllegati.RowCount - 1
            strPercorso = dgFileAllegati.Item("col_Percorso", N).Value.ToString
            strNomeFile = dgFileAllegati.Item("col_NomeFile", N).Value.ToString
            strNomeTabella = dgFileAllegati.Item("col_NomeTabella", N).Value.ToString
            bitRxpInFattPA = dgFileAllegati.Item("col_ExpInFattPA", N).Value  'Se TRUE vuol dire che debe esportare in FattPA

            'VERIFICA N.1 - LEGGE IL TIPO DI COPIA DEI FILE AGGIUNTI LI SALVA NEL DATABASE CON IL PERCORSO RELATIVO ALLA TAB_PARAMETRI
            Select Case Mod_CreaFileConfig._tipologiaPathDocumenti

                Case "NoCopia"  'I DOCUMENTI RESTANO NELLA CARTELLA DI PROVENIENZA
                    Sql_RegistraFileAllegato(strPercorso, strNomeFile, strNomeTabella, intIDDDT, bitRxpInFattPA)

                Case "Locale"   'COPIA I DOCUMENTI NELLA CARTELLA D'INSTALLAZIONE PROGRAMMA/ArchivioG2020\AllegatiDoc
                    Dim strPathCartella_AllegatiDoc As String
                    strPathCartella_AllegatiDoc = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                    If IO.Directory.Exists(strPathCartella_AllegatiDoc) = False Then
                        IO.Directory.CreateDirectory(strPathCartella_AllegatiDoc)
                    End If

                    If Len2(strPercorso) Then
                        strNomeFile = CopiaAllegatoInCartella(strPercorso, strPathCartella_AllegatiDoc, strNomeFile)
                    End If
                    Sql_RegistraFileAllegato(strPathCartella_AllegatiDoc, strNomeFile, strNomeTabella, intIDDDT, bitRxpInFattPA)

                Case "Personalizzato"
                    Dim strPathCartella_AllegatiDoc As String = Mod_CreaFileConfig._pathAllegatoDocumenti
                    If IO.Directory.Exists(strPathCartella_AllegatiDoc) = False Then
                        IO.Directory.CreateDirectory(strPathCartella_AllegatiDoc)
                    End If

                    'Se la stringa 'strPercorso è vuota vuol dire che il file è stato inserito durante l'inserimento del nuovo documento e non è stato salvato nel Database
                    If Len2(strPercorso) Then
                        strNomeFile = CopiaAllegatoInCartella(strPercorso, strPathCartella_AllegatiDoc, strNomeFile)
                    End If
                    Sql_RegistraFileAllegato(strPathCartella_AllegatiDoc, strNomeFile, strNomeTabella, intIDDDT, bitRxpInFattPA)

            End Select
        Next
        'REGISTRA LA LISTA DEI FILE ALLEGATI NEL DB
        Tab_FileAllegati()
    End Sub
    Public Sub Sql_RegistraFileAllegato(ByVal strPercorso As String, ByVal strNomeFileOrigine As String, ByVal NomeTabella As String, intIDDoc As Integer, bitRxpInFattPA As Boolean)
        Dim sqlIst As String = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        '***** SQL INSERIMENTO *****

        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlCommand(sqlIst, cn)
            cmd.Parameters.AddWithValue("@Percorso", strPercorso)
            cmd.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            cmd.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            cmd.Parameters.AddWithValue("@IDTabella", intIDDoc)
            cmd.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)

            cn.Open()
            Dim RowsAffected As Integer = cmd.ExecuteNonQuery
            Console.WriteLine("RowsAffected: {0}", RowsAffected)
            cn.Close()
        End Using
    End Sub
    Private Sub lnk_visPathPredefinito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnk_visPathPredefinito.Click
        Dim fAggPath As New FormAggPath
        fAggPath.Owner = Me
        fAggPath.NomeCartella = "AllegatiDoc"
        fAggPath.ShowDialog()
    End Sub
    Private Sub lnk_ApriCartellaPredef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnk_ApriCartellaPredef.Click
        Dim strPathCartella As String

        Try
            'VERIFICA N.1 - LEGGE IL TIPO DI COPIA DEI FILE AGGIUNTI LI SALVA NEL DATABASE CON IL PERCORSO RELATIVO ALLA TAB_PARAMETRI
            Select Case Mod_CreaFileConfig._tipologiaPathDocumenti

                Case "Locale"   'COPIA I DOCUMENTI NELLA CARTELLA D'INSTALLAZIONE PROGRAMMA/ArchivioG2020\AllegatiDoc
                    strPathCartella = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"

                Case "Personalizzato"
                    strPathCartella = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString

            End Select

            If IO.Directory.Exists(strPathCartella) = False Then
                IO.Directory.CreateDirectory(strPathCartella)
            End If

            Process.Start(strPathCartella)

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    Public Sub ModificaMagazzinoInDg(ByVal intIDMag As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        Try
            '***** VERIFICA VALIDITA' INDICE DI RIGA PASSATO *****
            If numRiga < 0 OrElse numRiga >= dgDettagli.Rows.Count Then Return

            '***** PROTEZIONE PER RIGHE NUOVE (RigaNuova? / DefaultNewRow?) *****
            If dgDettagli.Rows(numRiga).IsNewRow Then Return

            '***** 1) Valori predefiniti *****
            Dim intCodTipologiaArt As Integer = 0
            Dim intCodStatoOrdine As Integer = 0
            Dim intIDArticolo As Integer = 0
            Dim strTaglia As String = ""
            Dim strColore As String = ""
            Dim strSerLotto As String = ""
            Dim datScadLotto As Date? = Nothing
            Dim datProdLotto As Date? = Nothing

            '***** 2) Valori da rileggere dalla riga di dettaglio *****
            '<Previene l'errore di conversione quando il campo scorre prevede un valore numerico e il valore discorre è nullo>
            '<Previene l'errore di conversione della data (Conversione di un valore nullo)>

            'HelperLocali: conversioni sicure con inferenza del tipo di ritorno
            Dim ConvInt =
        Function(valore As Object) As Integer
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
            Try
                Return Convert.ToInt32(valore)
            Catch
                Return 0
            End Try
        End Function

            Dim ConvStr =
        Function(valore As Object) As String
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
            Return Convert.ToString(valore).Trim
        End Function

            Dim ConvDate =
        Function(valore As Object) As Date?
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

            If TypeOf valore Is DateTime Then
                Dim dt As DateTime = CType(valore, DateTime)
                Return If(dt.Year < 1753, CType(Nothing, Date?), dt.Date)
            End If

            Dim s As String = Convert.ToString(valore).Trim
            If (s = "" OrElse s = "  /  /" OrElse s = "/  /") Then Return Nothing

            Dim parsed As DateTime
            If DateTime.TryParseExact(s, {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"},
                                      Globalization.CultureInfo.GetCultureInfo("it-IT"),
                                      Globalization.DateTimeStyles.None, parsed) Then
                Return If(parsed.Year < 1753, CType(Nothing, Date?), parsed.Date)
            End If

            If DateTime.TryParse(s, parsed) Then
                Return If(parsed.Year < 1753, CType(Nothing, Date?), parsed.Date)
            End If

            Return Nothing
        End Function


            '***** 3) Letture/scrittura griglia e calcolo giacenza *****
            If intIDMag = 0 Then
                dgDettagli(nCol_Magazzino, numRiga).Value = "Magazzino  (Apri...)"
            Else
                dgDettagli(nCol_Magazzino, numRiga).Value = Descriz & "  (Apri...)"
            End If
            'Aggiorna la colonna IDMagazzino associata
            dgDettagli("colIDMagazzino", numRiga).Value = intIDMag

            intCodTipologiaArt = ConvInt(dgDettagli(nCol_IDTipologiaArt, numRiga).Value)
            intCodStatoOrdine = 0
            intIDArticolo = ConvInt(dgDettagli(nCol_IDarticolo, numRiga).Value)
            strTaglia = ConvStr(dgDettagli(ncol_Taglia, numRiga).Value)
            strColore = ConvStr(dgDettagli(ncol_Colore, numRiga).Value)
            strSerLotto = ConvStr(dgDettagli(nCol_SerialeLotto, numRiga).Value)
            datScadLotto = ConvDate(dgDettagli(ncol_DataScadLotto, numRiga).Value)
            datProdLotto = ConvDate(dgDettagli(nCol_DataProdLotto, numRiga).Value)

            dgDettagli(ncol_Giacenza, numRiga).Value =
            ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArticolo, intIDMag, intCodTipologiaArt, strTaglia, strColore,
                                                                            strSerLotto, datScadLotto, datProdLotto, intCodStatoOrdine, 0)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    Public Sub ModificaTipoContoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        If intID = 0 Then
            dgDettagli(ncol_TipoConto, numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli(ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli(nCol_IDTipoConto, numRiga).Value = intID
    End Sub
    Private Sub btnSpostaRigaSu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpostaRigaSu.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If

        Dim nRowInd As Integer = dgDettagli.CurrentCell.RowIndex
        Dim nRowDest As DataGridViewRow
        If nRowInd > 0 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            nRowDest = dgDettagli.Rows(nRowInd)  'Prende la riga selezionata
            dgDettagli.Rows.Remove(dgDettagli.Rows(nRowInd)) 'Rimuove la riga selezionata
            dgDettagli.Rows.Insert(nRowInd - 1, nRowDest)
            dgDettagli.Rows(nRowInd - 1).Selected = True
            dgDettagli(dgDettagli.Columns("Descrizione").Index, nRowInd - 1).Selected = True  'Seleziona  la cella nella riga selezionata
            dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, nRowInd - 1)
            nRowInd = nRowInd - 1

            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If
    End Sub
    Private Sub btnSpostaRigaGiù_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpostaRigaGiù.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If

        Dim nRowInd As Integer = dgDettagli.CurrentCell.RowIndex
        Dim nRowDest As DataGridViewRow
        If nRowInd < dgDettagli.Rows.Count - 1 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            nRowDest = dgDettagli.Rows(nRowInd)  'Prende la riga selezionata
            dgDettagli.Rows.Remove(dgDettagli.Rows(nRowInd)) 'Rimuove la riga selezionata
            dgDettagli.Rows.Insert(nRowInd + 1, nRowDest)
            dgDettagli.Rows(nRowInd + 1).Selected = True
            dgDettagli(dgDettagli.Columns("Descrizione").Index, nRowInd + 1).Selected = True  'Seleziona  la cella nella riga selezionata
            dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, nRowInd + 1)
            nRowInd = nRowInd + 1

            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If
    End Sub
    Private Sub btnInsRigaVuota_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsRigaVuota.Click
        Dim nRowIns As Integer
        If VerificaInserimentoFornitore() = False Then Exit Sub

        If dgDettagli.Rows.Count = 0 Then
            dgDettagli.Rows.Insert(0)
            dgDettagli.Item(nCol_IDTipologiaArt, 0).Value = 99
            Exit Sub
        End If

        If dgDettagli.SelectedCells.Count = 0 Then
            nRowIns = dgDettagli.RowCount - 1
            dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", nRowIns)     'Seleziona l'ultima riga e la prima colonna visibile in griglia
        End If

        'Inserisce la riga
        nRowIns = CInt(dgDettagli.CurrentRow.Index)
        dgDettagli.Rows.Insert(nRowIns + 1)
        dgDettagli.Item(nCol_IDTipologiaArt, nRowIns + 1).Value = 99
        dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", nRowIns + 1)    'Seleziona la cella nella RIGA INSERITA
        dgDettagli.Rows(nRowIns + 1).Selected = True       'Seleziona la riga inserita
    End Sub
    Private Sub btnEtichette_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEtichette.Click
        Dim nPuntoX As Integer

        If Registra = True Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        End If

        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Nessun articolo inserito", "Attenzione")
            Exit Sub
        End If

        nPuntoX = Me.btnEtichette.Location.X
        Dim nPuntoY As Integer = Me.Panel3.Location.Y
        Dim ButtonHeight As Integer = Me.btnEtichette.Height

        nPuntoY = nPuntoY + ButtonHeight
        Me.ContextMenuStampaEtichette.Show(Me, nPuntoX, nPuntoY)
    End Sub
    Private Sub MnuStampA4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStampA4.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            'Istanzia la classe per l'inserimento degli articoli da stampare in Etichetta A4
            Dim fStampaEtichette As New StampaEtichettePOS
            fStampaEtichette.Owner = Me
            fStampaEtichette.InizializzaParametriStampa()

            For N As Integer = 0 To dgDettagli.RowCount - 1
                Dim intIDArticolo As Integer = CInt(dgDettagli.Item("IDarticolo", N).Value)
                Dim intNumEtichette As Integer = CInt(dgDettagli.Item("Quantità", N).Value)
                Dim strTaglia As String = CStr(dgDettagli.Item("Taglia", N).Value)
                Dim strColore As String = CStr(dgDettagli.Item("Colore", N).Value)

                Dim strIDTaglia As String = CStr(dgDettagli.Item("IDTaglia", N).Value)
                Dim strIDColore As String = CStr(dgDettagli.Item("IDColore", N).Value)
                Dim strIDTipologiaArt As String = CStr(dgDettagli.Item("IDTipologiaArt", N).Value)

                If intIDArticolo <> Nothing Then
                    fStampaEtichette.AggiungiEtichetta(intIDArticolo, Nothing, intNumEtichette, strTaglia, strColore, strIDTaglia, strIDColore, strIDTipologiaArt)
                End If
            Next

            Me.Cursor = Cursors.Default
            fStampaEtichette.ShowDialog()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    Private Sub MnuStampPerEtichette_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStampPerEtichette.Click
        Me.Cursor = Cursors.WaitCursor
        Dim DsEtichette As New DataSet
        Dim dtt_ArticoliDaStampare As New DataTable
        Dim NewCol As DataColumn

        '***** CREAZIONE DELLA TABELLA PER ETICHETTE *****
        NewCol = dtt_ArticoliDaStampare.Columns.Add("ID", Type.GetType("System.Int32"))
        NewCol.AllowDBNull = False
        NewCol.Unique = True
        NewCol.AutoIncrement = True

        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("IDArticolo", GetType(Integer)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("SelezionatoPerStampa", GetType(Boolean)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("nEticDaStampare", GetType(Integer)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("Barcode", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("PrezzoUnitario", GetType(Decimal)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("Taglia", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("Colore", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("IDTaglia", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("IDColore", GetType(String)))
        dtt_ArticoliDaStampare.Columns.Add(New DataColumn("PrezzoAcquisto", GetType(Decimal)))

        Dim intIDListino As Integer = 1
        _ArrayBarcode.Clear()

        For N As Integer = 0 To dgDettagli.RowCount - 1
            Dim intIDArticolo As Integer = CInt(dgDettagli.Item("IDarticolo", N).Value)
            Dim intNumEtichette As Integer = CInt(dgDettagli.Item("Quantità", N).Value)

            If intIDArticolo <> Nothing Then
                Dim intIDTipoArticolo As Integer = CInt(dgDettagli.Item("IDTipologiaArt", N).Value)
                Dim strCodiceArticolo As String = dgDettagli.Item("CodArticolo", N).Value
                Dim strDescrizArticolo As String = dgDettagli.Item("Descrizione", N).Value
                Dim decPrezzoVendita As Decimal = SQL_RicavaPrzListinoIvato(intIDArticolo, intIDListino)
                Dim dectPrezzoAcquisto As Decimal = dgDettagli.Item("PrzUnit4dec", N).Value

                Dim bolStampaEtichettaPerVariante As Boolean
                Dim strBarCode As String = "", strTaglia As String = "", strColore As String = ""
                Dim strIDTaglia As Integer = 0, strIDColore As Integer = 0

                Dim strSql1 As String = "SELECT IDArticolo, Barcode,'' AS Taglia, '' AS Colore, Descrizione, '' AS IDTaglia, '' AS IDColore " &
                                        "FROM ARTICOLI " &
                                        "WHERE IDArticolo = '" & intIDArticolo & "'"

                Dim ds1 As New DataSet
                ds1 = cl._DataSet(strSql1, "ARTICOLI")


                For N1 As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                    strBarCode = CStr(ds1.Tables(0).Rows(N1).Item("Barcode"))

                    bolStampaEtichettaPerVariante = VerificaBarcodeInserito(strBarCode)
                    If Len2(strBarCode) And bolStampaEtichettaPerVariante = False Then
                        Dim NewRow As DataRow = dtt_ArticoliDaStampare.NewRow
                        NewRow("IDArticolo") = intIDArticolo
                        NewRow("SelezionatoPerStampa") = True
                        NewRow("nEticDaStampare") = intNumEtichette
                        NewRow("CodiceArticolo") = strCodiceArticolo
                        NewRow("Descrizione") = strDescrizArticolo
                        NewRow("Barcode") = strBarCode
                        NewRow("PrezzoUnitario") = decPrezzoVendita
                        NewRow("Taglia") = strTaglia
                        NewRow("Colore") = strColore
                        NewRow("IDTaglia") = strIDTaglia
                        NewRow("IDColore") = strIDColore
                        NewRow("PrezzoAcquisto") = dectPrezzoAcquisto

                        _ArrayBarcode.Add(strBarCode)
                        dtt_ArticoliDaStampare.Rows.Add(NewRow)
                    End If
                Next

                '***** INSERIMENTO DEI BARCODE ASSOCIATI ALLE VARIANTI *****
                If intIDTipoArticolo = 4 Then
                    strTaglia = CStr(dgDettagli.Item("Taglia", N).Value)
                    strColore = CStr(dgDettagli.Item("Colore", N).Value)
                    strIDTaglia = CInt(dgDettagli.Item("IDTaglia", N).Value)
                    strIDColore = CInt(dgDettagli.Item("IDColore", N).Value)

                    strBarCode = Trim(cl.sqlScalar_str("SELECT Barcode FROM BARCODE_VARIANTI " &
                                                    "WHERE IDArticolo = '" & intIDArticolo & "' " &
                                                    "AND Taglia ='" & Apici(strTaglia) & "' " &
                                                    "AND Colore= '" & Apici(strColore) & "' " &
                                                    "AND IDTaglia ='" & strIDTaglia & "'"))

                    bolStampaEtichettaPerVariante = VerificaBarcodeInserito(strBarCode)

                    If Len2(strBarCode) And bolStampaEtichettaPerVariante = False Then
                        Dim NewRow As DataRow = dtt_ArticoliDaStampare.NewRow
                        NewRow("IDArticolo") = intIDArticolo
                        NewRow("SelezionatoPerStampa") = True
                        NewRow("nEticDaStampare") = intNumEtichette
                        NewRow("CodiceArticolo") = strCodiceArticolo
                        NewRow("Descrizione") = strDescrizArticolo
                        NewRow("Barcode") = strBarCode
                        NewRow("PrezzoUnitario") = decPrezzoVendita
                        NewRow("Taglia") = strTaglia
                        NewRow("Colore") = strColore
                        NewRow("IDTaglia") = strIDTaglia
                        NewRow("IDColore") = strIDColore
                        NewRow("PrezzoAcquisto") = dectPrezzoAcquisto

                        dtt_ArticoliDaStampare.Rows.Add(NewRow)
                        _ArrayBarcode.Add(strBarCode)
                    End If
                End If
            End If
        Next

        DsEtichette.Tables.Add(dtt_ArticoliDaStampare)
        Me.Cursor = Cursors.Default

        If DsEtichette.Tables(0).Rows.Count = 0 Then
            MessageBoxAutoClose.Show("Nessun Barcode associato all'articolo", "Attenzione")
            Exit Sub
        End If

        '***** CHIAMA LA FUNZIONE PER L'APERTURA DELLA FORM STAMPA DA FORM CARICO *****
        Dim DataDDT As Date = CDate(dteDataDDT.Text)

        If Len2(txtIDBolla.Text) Then
            intIDBollaAcq = CInt(txtIDBolla.Text)
        Else
            intIDBollaAcq = 0
        End If

        visCreaEtichetteDaCaricoMag_CodAcquisto(Me, DsEtichette, dtt_ArticoliDaStampare, DataDDT, intIDFornitore, intIDBollaAcq)
    End Sub
    Function VerificaBarcodeInserito(ByVal strCOdiceABarre As String) As Boolean
        VerificaBarcodeInserito = False
        Dim strBarcodeinserito As String

        For Each strBarcodeinserito In _ArrayBarcode
            If strCOdiceABarre = strBarcodeinserito Then VerificaBarcodeInserito = True
        Next

    End Function
    Sub TotRigheInDatagrid()
        lblNumRighe.Text = "N.voci: " & CStr(dgDettagli.RowCount)
    End Sub
    Private Sub dgDettagli_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        TotRigheInDatagrid()
    End Sub
    Private Sub dgDettagli_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        TotRigheInDatagrid()
    End Sub
    Private Sub txtNumDDT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDDT.TextChanged
        If bitAvviaFiltro = False Then Exit Sub
        If intTipoDocumento = TDocumento.DDT_VENDITA Then Exit Sub

        If SQL_VerifEsistNUmerazDDTFornitore(False) = True Then
            Me.lblNumDDT.Text = "N° D.D.T. Esistente!"
        Else
            Me.lblNumDDT.Text = "Num.D.D.T."
        End If
    End Sub
    Private Sub dteDataDDT_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataDDT.ValueChanged
        If intTipoDocumento = TDocumento.DDT_VENDITA Then Exit Sub

        If SQL_VerifEsistNUmerazDDTFornitore(False) = True Then
            Me.lblNumDDT.Text = "N° D.D.T. Esistente!"
        Else
            Me.lblNumDDT.Text = "Num.D.D.T."
        End If
    End Sub
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Dim strNomeTabPage As String = TabControl1.SelectedTab.Name
        Select Case strNomeTabPage
            Case "TabDettagliDocumento"
                btnColonne.Visible = True
                btnSpostaRigaSu.Visible = True
                btnSpostaRigaGiù.Visible = True
                btnInsRigaVuota.Visible = True
                btnEtichette.Visible = True
                btnElimina.Visible = True

            Case Else
                btnColonne.Visible = False
                btnSpostaRigaSu.Visible = False
                btnSpostaRigaGiù.Visible = False
                btnInsRigaVuota.Visible = False
                btnEtichette.Visible = False
                btnElimina.Visible = False
        End Select
    End Sub
    Private Sub btnOraAttuale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOraAttuale.Click
        dteInizioTrasporto.Value = Now
        Dim strValOraAttuale As Date = Hour(CDate(TimeOfDay.ToString)) & ":" & Minute(CDate(TimeOfDay.ToString)) & ":" & Second(CDate(TimeOfDay.ToString))
        txtOraTrasporto.Text = strValOraAttuale
    End Sub

End Class
