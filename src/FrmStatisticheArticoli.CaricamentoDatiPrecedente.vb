Imports System.Drawing.Printing
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports Newtonsoft.Json


Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form


#Region "caricamento"


    Private Async Sub _LoadData(StrPeriodo As String, strCLiente As String, strDescrizionaArt As String, strIDCategoria As String, strData As String, Data_Inizio As Date, Data_fine As Date, strTopNumRec As String,
                                cercaArtPerPrimaLettera As Boolean, bitRaggruppaDati As Boolean, strCodArt As String, cercaArtPerPrimaLetteraCodArt As Boolean, intIDMag As Integer, strOrdinamento As String, strFornitoreRiferimento As String,
                                strTipoMovimento As String, strLottoSeriale As String, strTaglia As String, strColore As String, cercaLottoSerialeCheIniziaPer As Boolean, strCodArtSost As String, strIDTipoCOnto As String, strIDAgente As String)


        Dim strHaving As String = ""

        Dim strFiltro As New StringBuilder
        Dim strFiltro_RaggruppaDati As New StringBuilder

        Dim strDDT As String
        Dim StrFattVendita As String
        Dim strNoteDiCredito As String
        Dim strVenditaBanco As String
        Dim strScaricoNonfiscale As String
        Dim strResoAlFornitore As String
        Dim strDDTAcquisto As String
        Dim strFattureCarico As String
        Dim strCaricoNonFiscale As String
        Dim strresoDaCliente As String
        Dim strArticoloImperNC As String

        Dim daydata As Integer
        Dim monthdata As Integer
        Dim yeardata As Integer
        daydata = Convert.ToInt32(VariabiliGlobali.DataNow.Day)
        monthdata = VariabiliGlobali.DataNow.Month
        yeardata = VariabiliGlobali.DataNow.Year

        strData = Convert.ToString(yeardata & "/" & monthdata & "/" & daydata)
        strData = Convert.ToDateTime(strData)

        If intIDMag <> 0 Then

            strFiltro.Append(String.Format(" AND (MovimentazioneArticoli.IDMagazzino = {0})", intIDMag))


        End If

        Dim sqlRicercaJoin As String
        If strIDAgente <> Nothing Then


            Dim ShowID_Agente = Convert.ToInt32(strIDAgente)
            strFiltro.Append(" AND (TabDocumenti.IDAgente = '" & ShowID_Agente & "')")
            sqlRicercaJoin = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento  = TabDocumenti.IDDocumento "
            strFiltro_RaggruppaDati.Append(" , TabDocumenti.IDAgente ")
        End If

        Select Case StrPeriodo


            Case "GiornoCorr"


                strFiltro.Append(" AND (DATEPART(DAY, MovimentazioneArticoli.DataOperazione) = '" & daydata & "') AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & monthdata & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & yeardata & "')")

                strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.DataOperazione ")

            Case "MeseCorr"
                strFiltro.Append(" AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & monthdata & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & yeardata & "')")
                strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.DataOperazione ")

            Case "PerAnno"

            Case "PerDate"


                strFiltro.Append("AND (MovimentazioneArticoli.DataOperazione >= '" & FormattaDataISO(Data_Inizio) & "') AND (MovimentazioneArticoli.DataOperazione <= '" & FormattaDataISO(Data_fine) & "')")

                strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.DataOperazione ")

        End Select

        '1------------------------ taglia ------------------------
        If Trim(strTaglia) <> Nothing Then


            strFiltro.Append(" AND (MovimentazioneArticoli.Taglia LIKE '" & Trim(Apici(strTaglia)) & "%')")
            strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.Taglia ")
        End If
        '-----------------------------------------------------

        '2-------------------------- colore ---------------------
        If Trim(strColore) <> Nothing Then


            strFiltro.Append(" AND (MovimentazioneArticoli.Colore LIKE '" & Trim(Apici(strColore)) & "%')")
            strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.Colore ")
        End If
        '----------------------------------------------------------

        '3--------------------------- LOTTO/SERIALE ---------------------
        If Trim(strLottoSeriale) <> Nothing Then




            If cercaLottoSerialeCheIniziaPer = True Then

                strFiltro.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE '" & Trim(Apici(strLottoSeriale)) & "%')")
                strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.SerialeLotto ")
            Else

                strFiltro.Append(" AND (MovimentazioneArticoli.SerialeLotto = '" & Trim(Apici(strLottoSeriale)) & "')")
                strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.SerialeLotto ")
            End If

        End If
        '-------------------------------------------------------------
        '4--------------------------- CODICE ARTICOLO ----------------
        If Trim(strCodArt) <> Nothing Then


            If cercaArtPerPrimaLetteraCodArt = True Then


                strFiltro.Append(" AND (ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(strCodArt)) & "%')")
                strFiltro_RaggruppaDati.Append(" , ARTICOLI.CodiceArticolo ")
            Else

                strFiltro.Append(" AND (ARTICOLI.CodiceArticolo LIKE '%" & Trim(Apici(strCodArt)) & "%')")
                strFiltro_RaggruppaDati.Append(" , ARTICOLI.CodiceArticolo ")
            End If

        End If
        '------------------------------------------------------------

        '5---------------------- CODICE ARTICOLO SOSTITUITO ----------
        If Trim(strCodArtSost) <> Nothing Then


            If cercaArtPerPrimaLetteraCodArt = True Then


                strFiltro.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE '" & Trim(Apici(strCodArtSost)) & "%')")
                strFiltro_RaggruppaDati.Append(" , ARTICOLI.CodiceArtSostituito ")
            Else

                strFiltro.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE '%" & Trim(Apici(strCodArtSost)) & "%')")
                strFiltro_RaggruppaDati.Append(" , ARTICOLI.CodiceArtSostituito ")
            End If

        End If
        '------------------------------------------------------------

        '6-------------------------- ARTICOLO --------------------------
        If Trim(strDescrizionaArt) <> Nothing Then


            If cercaArtPerPrimaLettera = True Then


                strFiltro.Append(" AND (ARTICOLI.Descrizione LIKE '" & Trim(Apici(strDescrizionaArt)) & "%')")

            Else

                strFiltro.Append(" AND (ARTICOLI.Descrizione LIKE '%" & Trim(Apici(strDescrizionaArt)) & "%')")

            End If

        End If
        '----------------------------------------------------------------

        '7---------------------------- CATEGORIA -----------------------
        If strIDCategoria <> Nothing Then

            Dim strTmpConv = Convert.ToInt32(strIDCategoria)

            strFiltro.Append(" AND (ARTICOLI.IDcategorie = '" & strTmpConv & "')")
            strFiltro_RaggruppaDati.Append(" , ARTICOLI.IDcategorie ")
        End If
        '---------------------------------------------------------------
        Dim int_IDTipoConto As Integer

        '7-----------------------------tipo conto----------------------------------------------
        If strIDTipoCOnto <> Nothing Then
            int_IDTipoConto = Convert.ToInt32(strIDTipoCOnto)
            strFiltro.Append(" AND (MovimentazioneArticoli.IDTipoConto = '" & int_IDTipoConto & "')")
            strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.IDTipoConto ")
        End If
        '---------------------------------------------------------------
        '8---------------------------- RAG SOCIALE O DESCRIZIONE CONTO -----------------------
        If strCLiente <> Nothing Then


            strFiltro.Append(" AND (MovimentazioneArticoli.RagSociale_DescNominativo LIKE '" & Trim(Apici(strCLiente)) & "%')")
            strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.RagSociale_DescNominativo ")
        End If
        '---------------------------------------------------------------

        '9--------------------------- FORNITORE DI RIFERIMENTO -------
        If strFornitoreRiferimento <> Nothing Then


            strFiltro.Append(" AND (MovimentazioneArticoli.NomeFornitoreRiferimento LIKE '" & Trim(Apici(strFornitoreRiferimento)) & "%')")
            strFiltro_RaggruppaDati.Append(" , MovimentazioneArticoli.NomeFornitoreRiferimento ")
        End If
        '------------------------------------------------------------

        '*************************************************************************************************************************************

        'FILTRO CriterioRaggruppaDati

        If bitRaggruppaDati = True Then

            Select Case strTipoMovimento

                Case "Venduto"


                Case "Acquistato"

                Case "VendutoAcquistato" 'non fare nulla perkè tutti i criteri devono comparire
            End Select


        Else

            Select Case strTipoMovimento

                Case "Venduto"


                Case "Acquistato"


                Case "VendutoAcquistato" 'non fare nulla perkè tutti i criteri devono comparire

            End Select

        End If


        Select Case strTipoMovimento


            '---------------------------------------------------FAttture di VENDITa----------------------------------------------------------------------
            Case "Venduto"
                If chkDDT.Checked = True Then

                    strDDT = " OR (MovimentazioneArticoli.IDTipoDoc = 1) " & strFiltro.ToString.Substring(0)

                End If
                If chkFattVendita.Checked = True Then

                    StrFattVendita = " OR (MovimentazioneArticoli.IDTipoDoc = 2) " & strFiltro.ToString.Substring(0)
                End If

                If chkScaricoNonfiscale.Checked = True Then

                    strScaricoNonfiscale = " OR (MovimentazioneArticoli.IDTipoDoc = 21) " & strFiltro.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = 0 " & strFiltro.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'SCARICO' "
                End If
                If chkResoAlFornitore.Checked = True Then

                    strResoAlFornitore = " OR (MovimentazioneArticoli.IDTipoDoc = 14) " & strFiltro.ToString.Substring(0)
                End If
                If chkNotaDiCredito.Checked = True Then

                    strNoteDiCredito = " OR (MovimentazioneArticoli.IDTipoDoc = 12) " & strFiltro.ToString.Substring(0)
                End If
                If chkVenditaBanco.Checked = True Then

                    strVenditaBanco = " OR (MovimentazioneArticoli.IDTipoDoc = 8) " & strFiltro.ToString.Substring(0)

                End If

                strArticoloImperNC = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDT & StrFattVendita & strScaricoNonfiscale & strResoAlFornitore & strNoteDiCredito & strVenditaBanco

                strHaving = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDT & StrFattVendita & strScaricoNonfiscale & strResoAlFornitore & strNoteDiCredito & strVenditaBanco
                '---------------------------------------------------FAttture di ACQUISTO----------------------------------------------------------------------
            Case "Acquistato"
                If chkDDTAcquisto.Checked = True Then

                    strDDTAcquisto = " OR (MovimentazioneArticoli.IDTipoDoc = 11) " & strFiltro.ToString.Substring(0)

                End If
                If chkFattCarico.Checked = True Then

                    strFattureCarico = " OR (MovimentazioneArticoli.IDTipoDoc = 10) " & strFiltro.ToString.Substring(0)
                End If
                If chkCaricoNonFiscale.Checked = True Then

                    strCaricoNonFiscale = " OR (MovimentazioneArticoli.IDTipoDoc = 15) " & strFiltro.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = 0 " & strFiltro.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'CARICO' "
                End If
                If chkresoDaCliente.Checked = True Then

                    strresoDaCliente = " OR (MovimentazioneArticoli.IDTipoDoc = 16) " & strFiltro.ToString.Substring(0)
                End If


                strArticoloImperNC = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDTAcquisto & strFattureCarico & strCaricoNonFiscale & strresoDaCliente
                strHaving = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDTAcquisto & strFattureCarico & strCaricoNonFiscale & strresoDaCliente


                '-----------------------------------------------------------TUTTI CARICATI (FATTURE DI VENDITA)---------------------------------------------------------------------------------------------
            Case "VendutoAcquistato"
                If chkDDT.Checked = True Then

                    strDDT = " OR (MovimentazioneArticoli.IDTipoDoc = 1) " & strFiltro.ToString.Substring(0)

                End If
                If chkFattVendita.Checked = True Then

                    StrFattVendita = " OR (MovimentazioneArticoli.IDTipoDoc = 2) " & strFiltro.ToString.Substring(0)
                End If

                If chkScaricoNonfiscale.Checked = True Then

                    strScaricoNonfiscale = " OR (MovimentazioneArticoli.IDTipoDoc = 21) " & strFiltro.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = 0) " & strFiltro.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'SCARICO') "
                End If
                If chkResoAlFornitore.Checked = True Then

                    strResoAlFornitore = " OR (MovimentazioneArticoli.IDTipoDoc = 14) " & strFiltro.ToString.Substring(0)
                End If
                If chkNotaDiCredito.Checked = True Then

                    strNoteDiCredito = " OR (MovimentazioneArticoli.IDTipoDoc = 12) " & strFiltro.ToString.Substring(0)
                End If
                If chkVenditaBanco.Checked = True Then

                    strVenditaBanco = " OR (MovimentazioneArticoli.IDTipoDoc = 8) " & strFiltro.ToString.Substring(0)


                End If

                If chkDDTAcquisto.Checked = True Then

                    strDDTAcquisto = " OR (MovimentazioneArticoli.IDTipoDoc = 11) " & strFiltro.ToString.Substring(0)

                End If
                If chkFattCarico.Checked = True Then

                    strFattureCarico = " OR (MovimentazioneArticoli.IDTipoDoc = 10) " & strFiltro.ToString.Substring(0)
                End If
                If chkCaricoNonFiscale.Checked = True Then

                    strCaricoNonFiscale = " OR (MovimentazioneArticoli.IDTipoDoc = 15) " & strFiltro.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = 0) " & strFiltro.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'CARICO') "
                End If
                If chkresoDaCliente.Checked = True Then

                    strresoDaCliente = " OR (MovimentazioneArticoli.IDTipoDoc = 16) " & strFiltro.ToString.Substring(0)
                End If

                strArticoloImperNC = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDT & StrFattVendita & strScaricoNonfiscale & strResoAlFornitore & strNoteDiCredito & strVenditaBanco & strDDTAcquisto & strFattureCarico & strCaricoNonFiscale & strresoDaCliente

                strHaving = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strFiltro.ToString.Substring(0) & strDDT & StrFattVendita & strScaricoNonfiscale & strResoAlFornitore & strNoteDiCredito & strVenditaBanco & strDDTAcquisto & strFattureCarico & strCaricoNonFiscale & strresoDaCliente

        End Select

        If Len2(strArticoloImperNC) = 0 Then

            strArticoloImperNC = " WHERE (MovimentazioneArticoli.IDMovArticoli > 0) " & strFiltro.ToString.Substring(0)

        End If


        'ordinamento----------------------------------------------------------------------------------
        Select Case strOrdinamento

            Case "Descrizione"
                strOrdinamento = " ORDER BY ARTICOLI.Descrizione"

            Case "Codice Articolo"
                strOrdinamento = " ORDER BY ARTICOLI.CodiceArticolo"

            Case "Data Operazione"
                If bitRaggruppaDati = False Then
                    strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.DataOperazione)"

                Else
                    strOrdinamento = Nothing
                End If


            Case "Fornitore di riferimento"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)"


            Case "Rag.Sociale"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)"



        End Select


        '---------------------------------------------------------------------------------------------

        Dim strSelectTemp As String

        strSelectTemp = ", MAX(DISTINCT Tab_TipoConto.Descrizione) AS TipoConto "


        '*****************************************************************************************


        Dim strSql As String = String.Empty

        Dim strSql3 As String = String.Empty

        strSql = " SELECT " & Apici(strTopNumRec) & "
                    MovimentazioneArticoli.IDArticolo,
                    ARTICOLI.Barcode,
                    ARTICOLI.CodiceArticolo,
                    ARTICOLI.Descrizione,
                    ARTICOLI.UM,
                    ARTICOLI.IDcategorie,
                    ARTICOLI.IDTipologiaArticolo,

                    MovimentazioneArticoli.Magazzino,
                    SUM(MovimentazioneArticoli.Caricato) AS Caricato,
                    SUM(MovimentazioneArticoli.Scaricato) AS Scaricato,
                    SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza,
                    SUM(MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato) AS Qta,
                    SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale,
                    SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoMedio,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrezzoMedioIvato,
                    SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitario,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrzUnitarioIvato,
                    MAX(Tab_TipoConto.CodContropartita) AS CodContropartita
                    " & strSelectTemp & "

                 FROM MovimentazioneArticoli
                 INNER JOIN ARTICOLI 
                    ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo
                 INNER JOIN Tab_TipoConto 
                    ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto
                 " & sqlRicercaJoin & "
                 " & strArticoloImperNC & "

                 GROUP BY
                    MovimentazioneArticoli.IDArticolo,
                    ARTICOLI.Barcode,
                    ARTICOLI.CodiceArticolo,
                    ARTICOLI.Descrizione,
                    ARTICOLI.UM,
                    ARTICOLI.IDcategorie,
                    ARTICOLI.IDTipologiaArticolo,
                    MovimentazioneArticoli.Magazzino
                    
                 " & strOrdinamento

        strSql3 = "SELECT " & Apici(strTopNumRec) & " ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,  SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, " &
            "ARTICOLI.IDcategorie,  MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, " &
            "MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc,  SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, " &
            "SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, " &
            "MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto ," &
            "MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, " &
            "MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato AS Qta, MovimentazioneArticoli.IDDocumento " & strSelectTemp &
            "FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " & sqlRicercaJoin &
            " INNER JOIN " & "Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto" &
            " " & strArticoloImperNC &
            " GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,ARTICOLI.Barcode, " &
            " ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, " &
            "MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, " &
            "MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.TipoMovimento, " &
            "Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato,  MovimentazioneArticoli.IDDocumento " & strOrdinamento

        Try

            dgStatistiche.AutoGenerateColumns = False

            If Not DTStatistiche Is Nothing Then
                DTStatistiche.Dispose()
            End If

            DTStatistiche = New DataTable

            Dim Query_Selezionata As String
            If bitRaggruppaDati = True Then
                Query_Selezionata = strSql
            Else
                Query_Selezionata = strSql3
            End If
            DTStatistiche = Await Task.Run(Function() VariabiliGlobali.cl._DataTable(Query_Selezionata, DB_connessione.GetConnectionString))

            dgStatistiche.DataSource = DTStatistiche

            '-----------------------------------------------------------------------------------------

            Dim _dt As New DataTable

            Using _CONNECtiONPickupFromDB As New SqlConnection(DB_connessione.GetConnectionString)

                Using _comandPickupFromDB As New SqlCommand(strSql3, _CONNECtiONPickupFromDB)

                    _CONNECtiONPickupFromDB.Open()

                    _dt.Load(_comandPickupFromDB.ExecuteReader)

                End Using

            End Using


            SumTotali(_dt)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try


    End Sub


#End Region


End Class
