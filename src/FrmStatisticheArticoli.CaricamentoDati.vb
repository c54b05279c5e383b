Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    Private Async Function LoadData(StrPeriodo As String, strCLiente As String, strDescrizionaArt As String, strIDCategoria As String, dataOggi As Date, Data_Inizio As Date, Data_fine As Date, strTopNumRec As String, cercaArtPerPrimaLettera As Boolean, bitRaggruppaDati As Boolean,
                             strCodArt As String, cercaArtPerPrimaLetteraCodArt As Boolean, intIDMag As Integer, strOrdinamento As String, strFornitoreRiferimento As String, strTipoMovimento As String, strLottoSeriale As String, strTaglia As String, strColore As String, cercaLottoSerialeCheIniziaPer As Boolean,
                             strCodArtSost As String, strIDTipoCOnto As String, strIDAgente As String) As Task
        '20230628
        Dim SqlSelect As String

        Dim SbFiltri As New System.Text.StringBuilder
        Dim SbSelect As New System.Text.StringBuilder

        Dim DatCorrGiorno, DatCorrMese, DatCorrAnno As Integer
        DatCorrGiorno = Convert.ToInt32(VariabiliGlobali.DataNow.Day)
        DatCorrMese = VariabiliGlobali.DataNow.Month
        DatCorrAnno = VariabiliGlobali.DataNow.Year

        If intIDMag <> 0 Then SbFiltri.Append(String.Format(" AND (MovimentazioneArticoli.IDMagazzino = {0})", intIDMag))

        Dim JoinAgente As String

        If strIDAgente <> Nothing Then
            Dim intIdagente As Integer
            intIdagente = Convert.ToInt32(strIDAgente)
            SbFiltri.Append(String.Format(" AND (TabDocumenti.IDAgente = {0})", intIdagente))

            JoinAgente = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento  = TabDocumenti.IDDocumento "

            SbSelect.Append(" , TabDocumenti.IDAgente ")

        End If


        '20190108 gestione pericodi
        Select Case StrPeriodo
            Case "GiornoCorr"
                Dim giornoCorr As New DateTime(DatCorrAnno, DatCorrMese, DatCorrGiorno)

                SbFiltri.Append(String.Format(" AND MovimentazioneArticoli.DataOperazione >= '{0}' AND MovimentazioneArticoli.DataOperazione < '{1}'", FormattaDataISO(giornoCorr), FormattaDataISO(giornoCorr.AddDays(1))))

            Case "MeseCorr"
                Dim dtOggi As New DateTime(DatCorrAnno, DatCorrMese, 1)
                SbFiltri.Append(String.Format(" AND MovimentazioneArticoli.DataOperazione >= '{0}' AND MovimentazioneArticoli.DataOperazione < '{1}'", FormattaDataISO(dtOggi), FormattaDataISO(dtOggi.AddMonths(1))))

            Case "PerAnno"

            Case "PerDate"
                SbFiltri.Append(String.Format(" AND MovimentazioneArticoli.DataOperazione >= '{0}' AND MovimentazioneArticoli.DataOperazione < '{1}'", FormattaDataISO(Data_Inizio.Date), FormattaDataISO(Data_fine.Date.AddDays(1))))

        End Select


        If Not String.IsNullOrEmpty(strTaglia) Then
            SbFiltri.Append(" AND MovimentazioneArticoli.Taglia LIKE '" & Apici(strTaglia) & "%'")
            SbSelect.Append(", MovimentazioneArticoli.Taglia ")
        End If

        If Not String.IsNullOrEmpty(strColore) Then
            SbFiltri.Append(" AND MovimentazioneArticoli.Colore LIKE '" & Apici(strColore) & "%'")
            SbSelect.Append(", MovimentazioneArticoli.Colore ")
        End If

        If Not String.IsNullOrEmpty(strLottoSeriale) Then
            If cercaLottoSerialeCheIniziaPer = True Then
                SbFiltri.Append(" AND MovimentazioneArticoli.SerialeLotto LIKE '" & Apici(strLottoSeriale) & "%'")
            Else
                SbFiltri.Append(" AND MovimentazioneArticoli.SerialeLotto = '" & Apici(strLottoSeriale) & "'")
            End If

            SbSelect.Append(", MovimentazioneArticoli.SerialeLotto")
        End If


        If Trim(strCodArt) <> Nothing Then
            If cercaArtPerPrimaLetteraCodArt = True Then
                SbFiltri.Append(" AND (ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(strCodArt)) & "%')")
                SbSelect.Append(" , ARTICOLI.CodiceArticolo ")

            Else
                SbFiltri.Append(" AND (ARTICOLI.CodiceArticolo LIKE '%" & Trim(Apici(strCodArt)) & "%')")
                SbSelect.Append(" , ARTICOLI.CodiceArticolo ")

            End If
        End If

        If Trim(strCodArtSost) <> Nothing Then
            If cercaArtPerPrimaLetteraCodArt = True Then
                SbFiltri.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE '" & Trim(Apici(strCodArtSost)) & "%')")
                SbSelect.Append(" , ARTICOLI.CodiceArtSostituito ")

            Else
                SbFiltri.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE '%" & Trim(Apici(strCodArtSost)) & "%')")
                SbSelect.Append(" , ARTICOLI.CodiceArtSostituito ")

            End If
        End If


        If Trim(strDescrizionaArt) <> Nothing Then
            If cercaArtPerPrimaLettera = True Then
                SbFiltri.Append(" AND (ARTICOLI.Descrizione LIKE '" & Trim(Apici(strDescrizionaArt)) & "%')")
            Else
                SbFiltri.Append(" AND (ARTICOLI.Descrizione LIKE '%" & Trim(Apici(strDescrizionaArt)) & "%')")
            End If
        End If

        If strIDCategoria <> Nothing Then
            Dim intIDCategoria As Integer
            intIDCategoria = CInt(strIDCategoria)
            SbFiltri.Append(String.Format(" AND (ARTICOLI.IDcategorie = {0})", intIDCategoria))
            SbSelect.Append(" , ARTICOLI.IDcategorie ")

        End If

        If strIDTipoCOnto <> Nothing Then
            Dim intIDTipoconto As Integer
            intIDTipoconto = CInt(strIDTipoCOnto)
            SbFiltri.Append(String.Format(" AND (MovimentazioneArticoli.IDTipoConto = {0})", intIDTipoconto))
            SbSelect.Append(" , MovimentazioneArticoli.IDTipoConto ")

        End If

        If Not String.IsNullOrEmpty(strCLiente) Then
            SbFiltri.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo LIKE '" & Apici(strCLiente) & "%'")
            SbSelect.Append(", MovimentazioneArticoli.RagSociale_DescNominativo ")
        End If
        If Not String.IsNullOrEmpty(strFornitoreRiferimento) Then
            SbFiltri.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento LIKE '" & Apici(strFornitoreRiferimento) & "%'")
            SbSelect.Append(", MovimentazioneArticoli.NomeFornitoreRiferimento ")
        End If

        If bitRaggruppaDati = True Then


            If strTipoMovimento <> "Venduto" AndAlso strTipoMovimento <> "Acquistato" AndAlso strTipoMovimento = "VendutoAcquistato" Then

            End If



        Else
            If strTipoMovimento <> "Venduto" AndAlso strTipoMovimento <> "Acquistato" AndAlso strTipoMovimento <> "VendutoAcquistato" Then


            End If

        End If


        Dim vstr As New List(Of String)()


        If strTipoMovimento = "Venduto" Or strTipoMovimento = "VendutoAcquistato" Then
            If Me.chkDDT.Checked Then
                vstr.Add("1")
            End If
            If Me.chkFattVendita.Checked = True Then
                vstr.Add("2")
            End If
            If Me.chkScaricoNonfiscale.Checked = True Then
                vstr.Add("21")
                vstr.Add("0") 'ques e aggiuntola 0 della fattura 20220117 per vedere gli scarichi senza fattura
            End If
            If Me.chkResoAlFornitore.Checked = True Then
                vstr.Add("14")
            End If
            If Me.chkNotaDiCredito.Checked = True Then
                vstr.Add("12")
            End If
            If Me.chkVenditaBanco.Checked = True Then
                vstr.Add("8")
            End If

        End If

        If strTipoMovimento = "Acquistato" Or strTipoMovimento = "VendutoAcquistato" Then
            If Me.chkDDTAcquisto.Checked = True Then
                vstr.Add("11")
            End If
            If Me.chkFattCarico.Checked = True Then
                vstr.Add("10")
            End If
            If Me.chkCaricoNonFiscale.Checked = True Then
                vstr.Add("15")
                vstr.Add("0") 'ques e aggiuntola 0 della fattura 20220201
            End If
            If Me.chkresoDaCliente.Checked = True Then
                vstr.Add("16")
            End If
        End If

        Dim strTiDoc As String

        If vstr.Count = 0 Then
            strTiDoc = " WHERE 1 = 0 "
        Else
            strTiDoc = String.Format(" WHERE MovimentazioneArticoli.IDTipoDoc IN ({0})", String.Join(",", vstr.Distinct().
                                            Select(Function(x) String.Format("'{0}'", x))))
        End If


        If strTipoMovimento = "Venduto" Then
            strTiDoc = strTiDoc & " AND MovimentazioneArticoli.TipoMovimento = 'SCARICO'"

        ElseIf strTipoMovimento = "Acquistato" Then
            strTiDoc = strTiDoc & " AND MovimentazioneArticoli.TipoMovimento = 'CARICO'"
        End If

        Select Case strOrdinamento
            Case "Descrizione"
                strOrdinamento = " ORDER BY ARTICOLI.Descrizione"
            Case "Codice Articolo"
                strOrdinamento = " ORDER BY ARTICOLI.CodiceArticolo"
            Case "Data Operazione"
                If bitRaggruppaDati = False Then
                    strOrdinamento = " ORDER BY MovimentazioneArticoli.DataOperazione"
                Else
                    strOrdinamento = Nothing
                End If
            Case "Fornitore di riferimento"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)"
            Case "Rag.Sociale"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)"
        End Select


        Dim CampoTipoConto As String = ", MAX(DISTINCT Tab_TipoConto.Descrizione) AS TipoConto "
        Dim strQuery As String = String.Empty
        Dim strQuery2 As String = String.Empty


        strQuery = " SELECT " & Apici(strTopNumRec) & "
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
                    SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale,
                    SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoMedio,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrezzoMedioIvato,
                    SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitario,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrzUnitarioIvato,
                    MAX(Tab_TipoConto.CodContropartita) AS CodContropartita
                    " & CampoTipoConto & "

                 FROM MovimentazioneArticoli
                 INNER JOIN ARTICOLI 
                    ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo
                 INNER JOIN Tab_TipoConto 
                    ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto
                 " & JoinAgente & "
                 " & strTiDoc & SbFiltri.ToString & "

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


        strQuery2 = "SELECT " & Apici(strTopNumRec) & " ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo, MovimentazioneArticoli.DataOperazione, " &
                 " SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie, " &
                 " MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, " &
                 " SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, " &
                 "MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto ,MovimentazioneArticoli.TipoMovimento, " &
                 "Tab_TipoConto.CodContropartita, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, " &
                 "MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato AS Giacenza,MovimentazioneArticoli.IDDocumento " & CampoTipoConto &
                 "FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " & JoinAgente & " INNER JOIN " &
                 "Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto " & strTiDoc & SbFiltri.ToString & " GROUP BY " &
                 "ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,ARTICOLI.Barcode,  ARTICOLI.IDcategorie, MovimentazioneArticoli.DataOperazione, " &
                 "MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, " &
                 "MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, " &
                 "MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, " &
                 "MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.TipoMovimento, " &
                 "Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato, MovimentazioneArticoli.IDDocumento " & strOrdinamento


        Try

            Me.dgStatistiche.AutoGenerateColumns = False
            If DTStatistiche IsNot Nothing Then
                Me.DTStatistiche.Dispose()
            End If


            DTStatistiche = New DataTable

            If bitRaggruppaDati = True Then
                SqlSelect = strQuery
            Else
                SqlSelect = strQuery2
            End If
            Me.DTStatistiche = Await Task.Run(Function() BaseDB.GetDatatablefromQuerystring(SqlSelect, 2000))

            Me.dgStatistiche.DataSource = Me.DTStatistiche



            If bitRaggruppaDati = True Then
                Dim dt As DataTable
                dt = Await Task.Run(Function() BaseDB.GetDatatablefromQuerystring(strQuery2, 2000))
                SumTotali(dt)
                dt.Dispose()

            Else
                SumTotali(Me.DTStatistiche)
            End If


        Catch ex As Exception
            Throw New ApplicationException("Impossibile estrarre i dati statistici.", ex)


        End Try
    End Function


End Class
