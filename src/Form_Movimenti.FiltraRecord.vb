Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form


#Region " Codice per sincronizzazione backup"
    ' utilizzo questa variabile per avviare immediatamente il backup, solo se non son o gia stai aggiunto piu ejventi
#End Region ' Codice per sincronizzazione backups

#Region "Filtra I record"

    ''' <summary>
    '''FILTRA I RECORD
    ''' </summary>
    Public Sub FiltraRecord()

        Try
            Cursor = Cursors.WaitCursor
            Dim sqlWhere As New Text.StringBuilder

            ' STABILISCE IL FILTRO PER I MOVIMENTI DI CARICO
            Dim TipoMovimento As String

            ' STABILISCE IL FILTRO SUL MAGAZZINO
            Dim IDMagazzino As Integer
            IDMagazzino = Len2(cmbMagazzino.Text)
            If IDMagazzino = 0 Then
                ' faccio  nulla
            Else
                ' filtro sul nome del magazzino
                IDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedIndex)
            End If

            Dim _IDMagazzino As Integer
            If IDMagazzino Then
                _IDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
            Else
                _IDMagazzino = 0
            End If

            ' STABILISCE IL FILTRO PER ORDINAMENTO
            Dim ordinaPer As Integer
            Dim _connString As String


            ' STABILISCE IL FILTRO ID TIPO CONTO
            Dim IDTipoConto As Integer
            IDTipoConto = Len2(txtIDConto.Text)
            If IDTipoConto = 0 Then
            Else
                IDTipoConto = CType(txtIDConto.Text, Integer)

            End If

            If IDTipoConto Then
                sqlWhere.Append(String.Format(" AND (MovimentazioneArticoli.IDTipoConto = {0})", IDTipoConto))
            End If

            ' Dichiaraiamo le variabili che tratterranno i parametri di filtro in input
            Dim _meseCorrente As Integer = DataNow.Month
            Dim _annoCorrente As Integer = DataNow.Year
            Dim _giornoCorrente As String = FormattaDataISO(Date.Today)

            ' Dichiaraiamo le variabili che tratterranno i parametri di filtro arricchite
            Dim _annoSelezionato As Integer
            Dim _CodiceArticolo As String
            Dim _Descrizione As String
            Dim _SerialeLotto As String

            ' STABILISCE IL FILTRO PER COLORE E MISURA
            Dim _Taglia As String
            Dim _Colore As String


            Dim _IDArticolo As Integer
            Dim _BarcodeArt As String

            _annoSelezionato = If(Len2(cmbAnno1.Text) <> 0, Convert.ToInt32(cmbAnno1.Text), 0)

            ' TROVA IDARTICOLO DAL BARCODE
            If Len2(txtBarcode.Text) <> 0 Then
                _BarcodeArt = Trim(txtBarcode.Text)
                If _CaricoScaricoRapidoArtSeriale() = False Then

                    _IDArticolo = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))
                    sqlWhere.Append(String.Format(" AND MovimentazioneArticoli.IDArticolo = {0}", _IDArticolo))
                Else
                    ' devo filtrare dettaglio seriale 
                    ' composto da 50 caratteri
                    If _BarcodeArt.Contains("(21)") Then

                        ' recupera la prima pos dopo il 21 sino al prossimo simbolo 
                        Dim pos_start As Integer = _BarcodeArt.IndexOf("(21)")
                        Dim pos_end As Integer = If(_BarcodeArt.IndexOf("(17)") > pos_start, _BarcodeArt.IndexOf("(17)"), _BarcodeArt.Length) - (pos_start + 4)

                        Dim substr As String = _BarcodeArt.Substring(pos_start + 4, pos_end)


                        txtLottoSeriale.Text = Trim(substr)
                        txtBarcode.Text = Nothing
                        txtLottoSeriale.Focus()
                        txtLottoSeriale.Select(txtLottoSeriale.Text.Length, 0)

                    End If
                End If
            End If

            If Trim(txtDescrizione.Text) <> String.Empty Then

                _Descrizione = Trim(Apici(txtDescrizione.Text))
                If opzCheiniziaPerDescr.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '" & _Descrizione & "%'")
                ElseIf opzCheContieneDescr.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & _Descrizione & "%'")
                ElseIf opzUgualeDescr.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione = '" & _Descrizione & "'")


                End If
            End If


            If Trim(txtCodArticolo.Text) <> String.Empty Then
                _CodiceArticolo = Trim(Apici(txtCodArticolo.Text))
                If opzCheIniziaPerCodArt.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.CodiceArticolo LIKE '" & _CodiceArticolo & "%'")

                ElseIf opzCheContieneCodArt.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.CodiceArticolo LIKE '%" & _CodiceArticolo & "%'")

                ElseIf opzUgualeACodArt.Checked = True Then

                    sqlWhere.Append(" AND MovimentazioneArticoli.CodiceArticolo = '" & _CodiceArticolo & "'")

                End If
            End If

            If Trim(txtCausale.Text) <> String.Empty Then
                Dim _filtroCausale = Trim(Apici(txtCausale.Text))
                sqlWhere.Append(" AND MovimentazioneArticoli.Causale LIKE '%" & _filtroCausale & "%'")
            End If


            'aggiunto filtro per LottoSeriale

            If Trim(txtLottoSeriale.Text) <> String.Empty Then

                _SerialeLotto = Trim(Apici(txtLottoSeriale.Text))
                If opzCheiniziaPer_SerialeLotto.Checked = True Then

                    sqlWhere.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE '" & _SerialeLotto & "%'")

                ElseIf opzUgualeA_SerialeLotto.Checked = True Then

                    sqlWhere.Append(" AND (MovimentazioneArticoli.SerialeLotto = '" & _SerialeLotto & "'")

                End If

                If opzMostraComponProdottoFinito.Checked = True Then

                    If opzCheiniziaPer_SerialeLotto.Checked = True Then

                        sqlWhere.Append(" OR MovimentazioneArticoli.SerialeLottoPadre LIKE '" & _SerialeLotto & "%'")

                    ElseIf opzUgualeA_SerialeLotto.Checked = True Then

                        sqlWhere.Append(" OR MovimentazioneArticoli.SerialeLottoPadre = '" & _SerialeLotto & "'")

                    End If

                End If

                If opzCheiniziaPer_SerialeLotto.Checked = True Or opzUgualeA_SerialeLotto.Checked = True Then
                    sqlWhere.Append(")")
                End If


            End If
            ' FINE --- aggiunto filtro per LottoSeriale

            If Len2(txtTaglia.Text) <> 0 Then
                _Taglia = Trim(txtTaglia.Text)
            Else
                _Taglia = Nothing
            End If

            If Len2(txtColore.Text) <> 0 Then
                _Colore = Trim(txtColore.Text)
            Else
                _Colore = Nothing
            End If

            If Trim(_Taglia) <> Nothing Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Taglia LIKE '" & Trim(Apici(_Taglia)) & "%'")
            End If

            If Trim(_Colore) <> Nothing Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Colore LIKE '" & Trim(Apici(_Colore)) & "%'")
            End If

            If Trim(cmbCategoria.Text) <> String.Empty Then
                sqlWhere.Append(" AND MovimentazioneArticoli.categoria LIKE '" & Trim(Apici(cmbCategoria.Text)) & "%'")
            End If


            ' FINE --- stabilisce il filtro per categoria e taglia



            If opzGiornoCorr.Checked Then
                sqlWhere.Append(FiltroDataGiorno("MovimentazioneArticoli.DataOperazione", Date.Today))
            End If

            If opzMeseCorrente.Checked Then
                sqlWhere.Append(FiltroDataMese("MovimentazioneArticoli.DataOperazione", _annoCorrente, _meseCorrente))
            End If

            If opzAnno.Checked Then
                sqlWhere.Append(String.Format(" AND DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = {0}", _annoSelezionato))
            End If

            ' 3 filtri per data impostata dall'utente
            If opzDate.Checked Then
                '/* ricava le date filtro da utilizzare nella ricerca apposta */ 
                DataInizio = Me.dteDataInizio.Value.Date
                DataFine = Me.dteDataFine.Value.Date.AddDays(1)
                sqlWhere.Append(FiltroDataDaA("MovimentazioneArticoli.DataOperazione", dteDataInizio.Value, dteDataFine.Value))

            End If

            'aggiunto filtro per data conclusione

            If opzFinoAllaData.Checked Then


                Dim _dt = dteDataFine.Value.Date
                sqlWhere.Append(FiltroDataFinoA("MovimentazioneArticoli.DataOperazione", _dt))

            End If
            '  FINE--- ggiunto filtro per data conclusione

            If IDMagazzino Then
                _IDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
                sqlWhere.Append(String.Format(" AND MovimentazioneArticoli.IDMagazzino = {0}", _IDMagazzino))
            End If

            If opzSoloCarico.Checked = True Then
                TipoMovimento = "CARICO"
                sqlWhere.Append(" AND MovimentazioneArticoli.TipoMovimento = '" & TipoMovimento & "'")
            ElseIf opzSoloScarico.Checked = True Then
                TipoMovimento = "SCARICO"
                sqlWhere.Append(" AND MovimentazioneArticoli.TipoMovimento = '" & TipoMovimento & "'")
            End If


            If chkSpostamentoMerce.Checked Then
                sqlWhere.Append(" AND MovimentazioneArticoli.TipologiaConto = 'Spostamento Merce' ")
            End If

            If Trim(txtNOteMovimento.Text) <> String.Empty Then
                Dim _filtroNote As String
                _filtroNote = Trim(Apici(txtNOteMovimento.Text))
                sqlWhere.Append(" AND MovimentazioneArticoli.Note LIKE '%" & _filtroNote & "%'")
            End If


            If Trim(txtLunghezza.Text) <> String.Empty Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Apici("L: " & txtLunghezza.Text)) & "%'")
            End If

            If Trim(txtProfondità.Text) <> String.Empty Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Apici("I: " & txtProfondità.Text)) & "%'")
            End If

            If Trim(txtAltezza.Text) <> String.Empty Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Apici("H: " & txtAltezza.Text)) & "%'")
            End If

            If Trim(txtDiametro.Text) <> String.Empty Then
                sqlWhere.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Apici("Ø: " & txtDiametro.Text)) & "%'")
            End If

            If chkMovimContrassegnati.Checked = True Then
                Dim _filterMovimenti As Boolean = True
                sqlWhere.Append(" AND MovimentazioneArticoli.Contrassegna = '" & _filterMovimenti & "'")
            End If

            Dim _IDAnagr As Integer
            If Len2(txtIDAnagr.Text) = 0 Then
                _IDAnagr = 0
            Else
                _IDAnagr = CType(txtIDAnagr.Text, Integer)
            End If

            ordinaPer = Convert.ToInt32(cmbOrdinaPer.SelectedIndex)

            If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True And chkArtBackup.Checked = True Then
                Dim _paramFilterBackup1 As String = _paramFilterBackup

                Dim sqlWhere_Italy As String

                Dim _nominativo As String


                If _IDAnagr <> 0 And Len2(txtCercaXNominativo.Text) <> 0 Then
                    _nominativo = Trim(Apici(txtCercaXNominativo.Text))
                    If chkFornitoreRiferimento.Checked = True Then
                        sqlWhere.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento = '" & _nominativo & "'")
                    Else
                        sqlWhere.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo = '" & _nominativo & "'")
                    End If
                End If


                Select Case ordinaPer

                    Case 0
                        _connString = " ORDER BY MovimentazioneArticoli.DataOperazione"
                    Case 1
                        _connString = " ORDER BY MovimentazioneArticoli.DataOperazione DESC"
                    Case 4
                        _connString = " ORDER BY MovimentazioneArticoli.RagSociale_DescNominativo"
                    Case Else
                        _connString = Nothing

                End Select

                If chkAttivaPaginazione.Checked = True Then
                    Dim rowBegin As Integer = (CType(lblPageStart.Text, Double) * 100 - 100 + 1)
                    Dim rowEnd As Integer = (CType(lblPageStart.Text, Double) * 100)

                    sqlWhere_Italy = "WITH Results_CTE AS
                 (
                SELECT MovimentazioneArticoli.*,  ROW_NUMBER() OVER (" & _connString & ") AS RowNum
                FROM MovimentazioneArticoli    
                WHERE MovimentazioneArticoli.IDMovArticoli > 0 " & sqlWhere.ToString().Substring(0) & " )
            
                SELECT *
                FROM Results_CTE
                 WHERE RowNum BETWEEN " & rowBegin & " AND " & rowEnd & " 
                ORDER BY RowNum
                "
                Else
                    sqlWhere_Italy = "SELECT MovimentazioneArticoli.IDMovArticoli, MovimentazioneArticoli.DataOperazione, MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.CodiceArticolo, MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.Caricato, MovimentazioneArticoli.Scaricato, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.Sconto1, MovimentazioneArticoli.Sconto2, MovimentazioneArticoli.Sconto3, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.Causale, MovimentazioneArticoli.ImportoTotale, MovimentazioneArticoli.ImportoTotIvato, MovimentazioneArticoli.IDDocumento, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IDDettDoc, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.IDArtAssemblato, MovimentazioneArticoli.IDUtente, MovimentazioneArticoli.IDAliqIva, MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipoMovimento, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza, MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.SerialeLottoPadre, MovimentazioneArticoli. NomeFornitoreRiferimento, MovimentazioneArticoli.IDTipologiaArticolo, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.DataFattFornitore, MovimentazioneArticoli.NumFattFornitore, MovimentazioneArticoli.Note, MovimentazioneArticoli.colBACK FROM MovimentazioneArticoli  WHERE MovimentazioneArticoli.IDMovArticoli > 0 " & sqlWhere.ToString().Substring(0) & _connString

                End If

                Dim variabile = sqlWhere.ToString().Substring(0)

                ' se selX nominativo è vuota allora non filtro per utente.
                LoadData(sqlWhere_Italy, _USB_ConnStringDb, variabile)
            Else
                Dim strSQL_Italy As String

                Dim _nominativo As String


                If _IDAnagr <> 0 And Len2(txtCercaXNominativo.Text) <> 0 Then
                    _nominativo = Trim(Apici(txtCercaXNominativo.Text))
                    If chkFornitoreRiferimento.Checked = True Then
                        sqlWhere.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento = '" & _nominativo & "'")
                    Else
                        sqlWhere.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo = '" & _nominativo & "'")
                    End If
                End If


                Select Case ordinaPer

                    Case 0
                        _connString = " ORDER BY MovimentazioneArticoli.DataOperazione"
                    Case 1
                        _connString = " ORDER BY MovimentazioneArticoli.DataOperazione DESC"
                    Case 2
                        _connString = " ORDER BY (SELECT TabDocumenti.NumeroDocumento FROM TabDocumenti WHERE TabDocumenti.IDDocumento = MovimentazioneArticoli.IDDocumento)"

                    Case 3
                        _connString = " ORDER BY (SELECT TabDocumenti.NumeroDocumento FROM TabDocumenti WHERE TabDocumenti.IDDocumento = MovimentazioneArticoli.IDDocumento) DESC "

                    Case 4
                        _connString = " ORDER BY MovimentazioneArticoli.RagSociale_DescNominativo"

                    Case Else
                        _connString = Nothing

                End Select

                If chkAttivaPaginazione.Checked = True Then
                    Dim rowBegin As Integer = (CType(lblPageStart.Text, Double) * 100 - 100 + 1)
                    Dim rowEnd As Integer = (CType(lblPageStart.Text, Double) * 100)

                    strSQL_Italy = "WITH Results_CTE AS
            (
                SELECT MovimentazioneArticoli.*,  ROW_NUMBER() OVER (" & _connString & ") AS RowNum
                FROM MovimentazioneArticoli
                WHERE IDMovArticoli > 0 " & sqlWhere.ToString().Substring(0) & " )
            
                SELECT *
                FROM Results_CTE
                 WHERE RowNum BETWEEN " & rowBegin & " AND " & rowEnd & " 
                ORDER BY RowNum
                "
                Else
                    strSQL_Italy = "SELECT MovimentazioneArticoli.IDMovArticoli, MovimentazioneArticoli.DataOperazione, MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.CodiceArticolo, MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.Caricato, MovimentazioneArticoli.Scaricato, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.Sconto1, MovimentazioneArticoli.Sconto2, MovimentazioneArticoli.Sconto3, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.Causale, MovimentazioneArticoli.ImportoTotale, MovimentazioneArticoli.ImportoTotIvato, MovimentazioneArticoli.IDDocumento, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IDDettDoc, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.IDArtAssemblato, MovimentazioneArticoli.IDUtente, MovimentazioneArticoli.IDAliqIva, MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipoMovimento, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza, MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.SerialeLottoPadre, MovimentazioneArticoli. NomeFornitoreRiferimento, MovimentazioneArticoli.IDTipologiaArticolo, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.DataFattFornitore, MovimentazioneArticoli.NumFattFornitore, MovimentazioneArticoli.Note, MovimentazioneArticoli.colBACK FROM MovimentazioneArticoli  WHERE MovimentazioneArticoli.IDMovArticoli > 0 " & sqlWhere.ToString().Substring(0) & _connString

                End If

                Dim variabile = sqlWhere.ToString().Substring(0)

                '' se selX nominativo è vuota allora non filtro per utente.
                Dim mCon As String = Nothing
                mCon = GetConnectionString()
                LoadData(strSQL_Italy, GetConnectionString(), variabile)
            End If

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Movimenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try


    End Sub

    Private Sub CountRows(TotRecord As Integer)
        Dim _pageRows As Integer = Math.Ceiling(TotRecord / 100)
        pageRows = _pageRows

        lblTotRows.Text = _pageRows

    End Sub

#End Region

End Class
