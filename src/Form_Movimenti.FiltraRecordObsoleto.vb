Imports System.Text
Imports System.Data.SqlClient
Imports System.Int64


Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form

    Public Sub FiltraRecord_old()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim condizioneFiltro As New System.Text.StringBuilder
            Dim filtraTipoMov, Filtro_ORDER As String

            'magazzino
            Dim indexMagazzino As Integer
            If Len2(Me.cmbMagazzino.Text) = Nothing Then
                indexMagazzino = Nothing
            Else
                indexMagazzino = Convert.ToInt32(Me.cmbMagazzino.SelectedIndex)
            End If

            Dim idMagazzino As Integer
            If indexMagazzino <> Nothing Then
                idMagazzino = SQL_RicavaIDMagazzino(Trim(Me.cmbMagazzino.Text))
            Else
                idMagazzino = Nothing
            End If

            Dim idConto As Integer

            'idconto
            If Len2(Me.txtIDConto.Text) = Nothing Then
                idConto = Nothing
            Else
                idConto = Me.txtIDConto.Text
            End If

            If idConto <> Nothing Then
                condizioneFiltro.Append(" AND (MovimentazioneArticoli.IDTipoConto = '" & idConto & "')")
            End If

            ' verifico come filtrare le date operazioni

            ' RICAVO LA DATA IN CORSO
            ' giorno
            Dim DayCourse As Integer = Convert.ToInt32(DataNow.Day)

            ' mese (converto il mese in intero in modo da confrontare con le date del db 
            Dim month1 As Integer = DataNow.Month

            ' anno
            Dim Year1 As Integer = DataNow.Year

            'data
            Dim StringToConvert As String = Convert.ToString(Year1 & "/" & month1 & "/" & DayCourse)
            Dim SetDateTime As String = Convert.ToDateTime(StringToConvert)

            ' anno selezionato
            Dim idAnno As Integer
            If Len2(Me.cmbAnno1.Text) <> Nothing Then
                idAnno = Convert.ToInt32(Me.cmbAnno1.Text)
            Else
                idAnno = Nothing
            End If

            ' verifica se ricerca da codice a barre
            '------------------------------------------

            If Len2(txtBarcode.Text) <> Nothing Then

                Dim SerialeLottoFromScanner As String
                'variabile barcode firmato DMO
                SerialeLottoFromScanner = Trim(txtBarcode.Text)

                'verifica se lo scan è disattivato
                If _CaricoScaricoRapidoArtSeriale() = False Then

                    'filtro per barcode standard
                    Dim IDArtDaBarcode As Integer
                    IDArtDaBarcode = RecuperaIDArtDaBarcode(Trim(Me.txtBarcode.Text))
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.IDArticolo = '" & IDArtDaBarcode & "'")

                Else
                    'filtro per scanner DATA MATRIX FIRMATO A DM0

                    'lO SCAN è attivo, verifico se il barcode è rappresentato da scancode firmato DMO
                    If SerialeLottoFromScanner.Contains("(21)") = True Then

                        ' ricavo il codice ID articolo da dataMATRIX
                        '*********************************************
                        ' indice della stringa 
                        Dim indSerialeLotto As Integer = SerialeLottoFromScanner.IndexOf("(21)")

                        ' ricavo lunghezza della sottostringa
                        Dim lengthSubString As Integer = If(SerialeLottoFromScanner.IndexOf("(17)") > indSerialeLotto, SerialeLottoFromScanner.IndexOf("(17)"), SerialeLottoFromScanner.Length) - (indSerialeLotto + 4)

                        'estraopolo la sottoStringa
                        Dim IDArt As String
                        IDArt = SerialeLottoFromScanner.Substring(indSerialeLotto + 4, lengthSubString) ' cerca elemento

                        Me.txtLottoSeriale.Text = Trim(IDArt)     'Salva elemento
                        ' svuoto sempre cmpo ricerca box barcode
                        Me.txtBarcode.Text = Nothing
                        Me.txtLottoSeriale.Focus()
                        Me.txtLottoSeriale.Select(Me.txtLottoSeriale.Text.Length, 0)

                    Else
                        'eseguo nessuna operazione, il barcode è attivo ma l'articolo non è seriale
                    End If
                End If

            End If


            '--------------------------
            ' fine verifica ricerca da codice a barre

            If Trim(Me.txtDescrizione.Text) <> String.Empty Then

                If opzCheiniziaPerDescr.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '" & Trim(Mod_FunzioniSQL.Apici(Me.txtDescrizione.Text)) & "%'")
                ElseIf Me.opzCheContieneDescr.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Mod_FunzioniSQL.Apici(Me.txtDescrizione.Text)) & "%'")
                ElseIf opzUgualeDescr.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione = '" & Trim(Mod_FunzioniSQL.Apici(Me.txtDescrizione.Text)) & "'")
                End If

            End If

            If Trim(Me.txtCodArticolo.Text) <> String.Empty Then

                If opzCheIniziaPerCodArt.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.CodiceArticolo LIKE '" & Trim(Mod_FunzioniSQL.Apici(Me.txtCodArticolo.Text)) & "%'")
                ElseIf opzCheContieneCodArt.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.CodiceArticolo LIKE '%" & Trim(Mod_FunzioniSQL.Apici(Me.txtCodArticolo.Text)) & "%'")
                ElseIf opzUgualeACodArt.Checked = True Then
                    condizioneFiltro.Append(" AND MovimentazioneArticoli.CodiceArticolo = '" & Trim(Mod_FunzioniSQL.Apici(Me.txtCodArticolo.Text)) & "'")
                End If

            End If

            If Trim(Me.txtLottoSeriale.Text) <> String.Empty Then

                If Me.opzCheiniziaPer_SerialeLotto.Checked = True Then
                    condizioneFiltro.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE '" & Trim(Mod_FunzioniSQL.Apici(Me.txtLottoSeriale.Text)) & "%')")
                ElseIf Me.opzUgualeA_SerialeLotto.Checked = True Then
                    condizioneFiltro.Append(" AND (MovimentazioneArticoli.SerialeLotto = '" & Trim(Mod_FunzioniSQL.Apici(Me.txtLottoSeriale.Text)) & "')")
                End If

                If Me.opzMostraComponProdottoFinito.Checked = True Then

                    If Me.opzCheiniziaPer_SerialeLotto.Checked = True Then
                        condizioneFiltro.Insert(condizioneFiltro.Length - 1, " OR MovimentazioneArticoli.SerialeLottoPadre LIKE '" & Trim(Mod_FunzioniSQL.Apici(Me.txtLottoSeriale.Text)) & "%'")
                    ElseIf Me.opzUgualeA_SerialeLotto.Checked = True Then
                        condizioneFiltro.Insert(condizioneFiltro.Length - 1, " OR MovimentazioneArticoli.SerialeLottoPadre = '" & Trim(Mod_FunzioniSQL.Apici(Me.txtLottoSeriale.Text)) & "'")
                    End If
                End If

            End If

            Dim FiltroTaglia As String
            If Len2(Me.txtTaglia.Text) <> Nothing Then
                FiltroTaglia = Trim(Me.txtTaglia.Text)
            Else
                FiltroTaglia = Nothing
            End If

            Dim FiltroColore As String
            If Len2(Me.txtColore.Text) <> Nothing Then
                FiltroColore = Trim(Me.txtColore.Text)
            Else
                FiltroColore = Nothing
            End If

            ' filtro x taglia
            If Trim(FiltroTaglia) <> Nothing Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Taglia LIKE '" & Trim(Mod_FunzioniSQL.Apici(FiltroTaglia)) & "%'")
            End If

            ' filtro x colore
            If Trim(FiltroColore) <> Nothing Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Colore LIKE '" & Trim(Mod_FunzioniSQL.Apici(FiltroColore)) & "%'")
            End If

            ' filtro per categoria
            If Trim(cmbCategoria.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.categoria LIKE '" & Trim(Mod_FunzioniSQL.Apici(cmbCategoria.Text)) & "%'")
            End If

            ' filtro x data
            '---------------


            ' filtro giorno corrente
            If opzGiornoCorr.Checked = True Then
                condizioneFiltro.Append(" AND DATEPART(DAY, MovimentazioneArticoli.DataOperazione) = '" & DayCourse & "' AND DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & month1 & "' AND DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & Year1 & "'")
            End If

            ' filtro mese corrente
            If opzMeseCorrente.Checked = True Then
                condizioneFiltro.Append(" AND DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & month1 & "' AND DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & Year1 & "'")
            End If

            ' filtro anno
            If opzAnno.Checked = True Then
                condizioneFiltro.Append(" AND DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & idAnno & "'")
            End If

            ' filtro x date
            If opzDate.Checked = True Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.DataOperazione >= '" & FormattaDataISO(DataInizio) & "' AND MovimentazioneArticoli.DataOperazione <= '" & FormattaDataISO(DataFine) & "'")
            End If

            'filtro per mag
            If indexMagazzino <> Nothing Then
                idMagazzino = SQL_RicavaIDMagazzino(Trim(Me.cmbMagazzino.Text))
                condizioneFiltro.Append(" AND MovimentazioneArticoli.IDMagazzino = '" & idMagazzino & "'")
            End If

            'filtro per tipo di movimento
            If Me.opzSoloCarico.Checked = True Then
                filtraTipoMov = "CARICO"
                condizioneFiltro.Append(" AND MovimentazioneArticoli.TipoMovimento = '" & filtraTipoMov & "'")
            ElseIf Me.opzSoloScarico.Checked = True Then
                filtraTipoMov = "SCARICO"
                condizioneFiltro.Append(" AND MovimentazioneArticoli.TipoMovimento = '" & filtraTipoMov & "'")
            End If

            'filtro movimenti con spostamento merce tra i magazzini
            If Me.chkSpostamentoMerce.Checked = True Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.TipologiaConto = 'Spostamento Merce' ")
            End If

            'filtro x note movimento
            If Trim(Me.txtNOteMovimento.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Note LIKE '%" & Trim(Mod_FunzioniSQL.Apici(txtNOteMovimento.Text)) & "%'")
            End If

            'filtro per lunghezza
            If Trim(Me.txtLunghezza.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Mod_FunzioniSQL.Apici("L: " & Me.txtLunghezza.Text)) & "%'")
            End If

            'filtro per profondità
            If Trim(Me.txtProfondità.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Mod_FunzioniSQL.Apici("I: " & Me.txtProfondità.Text)) & "%'")
            End If

            'filtro per altezza
            If Trim(Me.txtAltezza.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Mod_FunzioniSQL.Apici("H: " & Me.txtAltezza.Text)) & "%'")
            End If

            'filtro per diametro
            If Trim(Me.txtDiametro.Text) <> String.Empty Then
                condizioneFiltro.Append(" AND MovimentazioneArticoli.Descrizione LIKE '%" & Trim(Mod_FunzioniSQL.Apici("Ø: " & Me.txtDiametro.Text)) & "%'")
            End If

            Dim idAnagr As Integer
            If Len2(Me.txtIDAnagr.Text) = Nothing Then
                idAnagr = Nothing
            Else
                idAnagr = Me.txtIDAnagr.Text
            End If

            Dim orderNumeroDoc As Integer = Convert.ToInt32(cmbOrdinaPer.SelectedIndex)

            Dim dt As New DataTable

            If _Serv_Backup_Active Then

                ' ESEGUO IL FLITRO MOVIMEN SULLA TABELLA DEI MOVIMENTI ARCHIVIATI IN BACKUP
                '********************************************************************************************
                Dim paramFilter As String = _paramFilterBackup
                If _Drive_Backup_IsGone And chkFornitoreRiferimento.Checked _
                        And Trim(txtCercaXNominativo.Text = paramFilter) Then

                    ' vrifico che l'opzione riemissione documenti sia attivo
                    chkArtBackup.Checked = True

                    'filtro per cliente e per fornitore
                    If idAnagr <> Nothing And Len2(Me.txtCercaXNominativo.Text) <> Nothing Then
                        Dim CercaXNominativo2 As String
                        ' converto l'apice singolo in doppio apice per leggere il carattere '
                        CercaXNominativo2 = Trim(Me.txtCercaXNominativo.Text).Replace("'", "''")

                        'filtro x ragione sociale
                        If chkFornitoreRiferimento.Checked = True Then
                            condizioneFiltro.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento = '" & CercaXNominativo2 & "'")
                        Else
                            condizioneFiltro.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo = '" & CercaXNominativo2 & "'")
                        End If

                    End If

                    Select Case orderNumeroDoc

                        Case 0 ' data↑
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione"
                        Case 1 ' data↓
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione DESC"
                        Case 4 ' cliente/fornitore
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.RagSociale_DescNominativo"
                        Case Else
                            Filtro_ORDER = Nothing
                    End Select


                    Dim stringaQuery As String = ""
                    stringaQuery &= "SELECT MovimentazioneArticoli.IDMovArticoli, MovimentazioneArticoli.DataOperazione, "
                    stringaQuery &= "MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.CodiceArticolo, "
                    stringaQuery &= "MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.RagSociale_DescNominativo, "
                    stringaQuery &= "MovimentazioneArticoli.Caricato, MovimentazioneArticoli.Scaricato, "
                    stringaQuery &= "MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, "
                    stringaQuery &= "MovimentazioneArticoli.Sconto1, MovimentazioneArticoli.Sconto2, MovimentazioneArticoli.Sconto3, "
                    stringaQuery &= "MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, "
                    stringaQuery &= "MovimentazioneArticoli.Causale, MovimentazioneArticoli.ImportoTotale, MovimentazioneArticoli.ImportoTotIvato, "
                    stringaQuery &= "MovimentazioneArticoli.IDDocumento, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IDDettDoc, "
                    stringaQuery &= "MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino, "
                    stringaQuery &= "MovimentazioneArticoli.IDArtAssemblato, MovimentazioneArticoli.IDUtente, MovimentazioneArticoli.IDAliqIva, "
                    stringaQuery &= "MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.IDTipoConto, "
                    stringaQuery &= "MovimentazioneArticoli.TipoMovimento, "
                    stringaQuery &= "MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza, "
                    stringaQuery &= "MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.SerialeLottoPadre, "
                    stringaQuery &= "MovimentazioneArticoli. NomeFornitoreRiferimento, "
                    stringaQuery &= "MovimentazioneArticoli.IDTipologiaArticolo, "
                    stringaQuery &= "MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.DataFattFornitore, "
                    stringaQuery &= "MovimentazioneArticoli.NumFattFornitore, MovimentazioneArticoli.Note, MovimentazioneArticoli.colBACK "
                    stringaQuery &= "FROM MovimentazioneArticoli "
                    stringaQuery &= " WHERE MovimentazioneArticoli.IDMovArticoli > 0 "

                    'accodo alla sommaFiltriQuery le stringa filtri
                    stringaQuery &= condizioneFiltro.ToString.Substring(0) & Filtro_ORDER

                    dt = cl._DataTable(stringaQuery, _USB_ConnStringDb)

                Else

                    'filtra tabella funzionante
                    '**********************************

                    'filtro per cliente e per fornitore
                    If idAnagr <> Nothing And Len2(Me.txtCercaXNominativo.Text) <> Nothing Then

                        'filtro x ragione sociale
                        If chkFornitoreRiferimento.Checked = True Then
                            condizioneFiltro.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento = '" & Trim(Me.txtCercaXNominativo.Text).Replace("'", "''") & "'")
                        Else
                            condizioneFiltro.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo = '" & Trim(Me.txtCercaXNominativo.Text).Replace("'", "''") & "'")
                        End If

                    End If

                    Select Case orderNumeroDoc

                        Case 0 ' data↑
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione"
                        Case 1 ' data↓
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione DESC"
                        Case 2 ' N° DOC↑ (numero crescente)  presente solo su tabella TabDocumenti
                            Filtro_ORDER = " ORDER BY TabDocumenti.NumeroDocumento"
                        Case 3 ' N° DOC↓ (numero decrescente) presente solo su tabella TabDocumenti
                            Filtro_ORDER = " ORDER BY TabDocumenti.NumeroDocumento DESC "
                        Case 4 ' cliente/fornitore
                            Filtro_ORDER = " ORDER BY MovimentazioneArticoli.RagSociale_DescNominativo"
                        Case Else
                            Filtro_ORDER = Nothing
                    End Select

                    Dim stringaQuery As String = ""
                    stringaQuery &= "SELECT MovimentazioneArticoli.IDMovArticoli, MovimentazioneArticoli.DataOperazione, "
                    stringaQuery &= "MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.CodiceArticolo, "
                    stringaQuery &= "MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.RagSociale_DescNominativo, "
                    stringaQuery &= "MovimentazioneArticoli.Caricato, MovimentazioneArticoli.Scaricato, "
                    stringaQuery &= "MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, "
                    stringaQuery &= "MovimentazioneArticoli.Sconto1, MovimentazioneArticoli.Sconto2, MovimentazioneArticoli.Sconto3, "
                    stringaQuery &= "MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, "
                    stringaQuery &= "MovimentazioneArticoli.Causale, MovimentazioneArticoli.ImportoTotale, MovimentazioneArticoli.ImportoTotIvato, "
                    stringaQuery &= "MovimentazioneArticoli.IDDocumento, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IDDettDoc, "
                    stringaQuery &= "MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino, "
                    stringaQuery &= "MovimentazioneArticoli.IDArtAssemblato, MovimentazioneArticoli.IDUtente, MovimentazioneArticoli.IDAliqIva, "
                    stringaQuery &= "MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.IDTipoConto, "
                    stringaQuery &= "MovimentazioneArticoli.TipoMovimento, "
                    stringaQuery &= "MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza, "
                    stringaQuery &= "MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.SerialeLottoPadre, "
                    stringaQuery &= "MovimentazioneArticoli. NomeFornitoreRiferimento, "
                    stringaQuery &= "MovimentazioneArticoli.IDTipologiaArticolo, "
                    stringaQuery &= "MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.DataFattFornitore, "
                    stringaQuery &= "MovimentazioneArticoli.NumFattFornitore, MovimentazioneArticoli.Note, MovimentazioneArticoli.colBACK "
                    stringaQuery &= "FROM MovimentazioneArticoli LEFT OUTER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento = TabDocumenti.IDDocumento "
                    stringaQuery &= "WHERE MovimentazioneArticoli.IDMovArticoli > 0 "

                    'accodo alla sommaFiltriQuery le stringa filtri
                    stringaQuery &= condizioneFiltro.ToString.Substring(0) & Filtro_ORDER

                    dt = cl._DataTable(stringaQuery, DB_connessione.GetConnectionString)

                End If

            Else


                ' ESEGUO IL FLITRO MOVIMEN SULLA TABELLA ATTUALE SYNC
                '********************************************************************************************

                'filtro per cliente e per fornitore
                If idAnagr <> Nothing And Len2(Me.txtCercaXNominativo.Text) <> Nothing Then

                    'filtro x ragione sociale
                    If chkFornitoreRiferimento.Checked = True Then
                        condizioneFiltro.Append(" AND MovimentazioneArticoli.NomeFornitoreRiferimento = '" & Trim(Me.txtCercaXNominativo.Text).Replace("'", "''") & "'")
                    Else
                        condizioneFiltro.Append(" AND MovimentazioneArticoli.RagSociale_DescNominativo = '" & Trim(Me.txtCercaXNominativo.Text).Replace("'", "''") & "'")
                    End If

                End If

                Select Case orderNumeroDoc

                    Case 0 ' data↑
                        Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione"
                    Case 1 ' data↓
                        Filtro_ORDER = " ORDER BY MovimentazioneArticoli.DataOperazione DESC"
                    Case 2 ' N° DOC↑ (numero crescente)  presente solo su tabella TabDocumenti
                        Filtro_ORDER = " ORDER BY TabDocumenti.NumeroDocumento"
                    Case 3 ' N° DOC↓ (numero decrescente) presente solo su tabella TabDocumenti
                        Filtro_ORDER = " ORDER BY TabDocumenti.NumeroDocumento DESC "
                    Case 4 ' cliente/fornitore
                        Filtro_ORDER = " ORDER BY MovimentazioneArticoli.RagSociale_DescNominativo"
                    Case Else
                        Filtro_ORDER = Nothing
                End Select

                Dim stringaQuery As String = ""
                stringaQuery &= "SELECT MovimentazioneArticoli.IDMovArticoli, MovimentazioneArticoli.DataOperazione, "
                stringaQuery &= "MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.CodiceArticolo, "
                stringaQuery &= "MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.RagSociale_DescNominativo, "
                stringaQuery &= "MovimentazioneArticoli.Caricato, MovimentazioneArticoli.Scaricato, "
                stringaQuery &= "MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, "
                stringaQuery &= "MovimentazioneArticoli.Sconto1, MovimentazioneArticoli.Sconto2, MovimentazioneArticoli.Sconto3, "
                stringaQuery &= "MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, "
                stringaQuery &= "MovimentazioneArticoli.Causale, MovimentazioneArticoli.ImportoTotale, MovimentazioneArticoli.ImportoTotIvato, "
                stringaQuery &= "MovimentazioneArticoli.IDDocumento, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IDDettDoc, "
                stringaQuery &= "MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino, "
                stringaQuery &= "MovimentazioneArticoli.IDArtAssemblato, MovimentazioneArticoli.IDUtente, MovimentazioneArticoli.IDAliqIva, "
                stringaQuery &= "MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.IDTipoConto, "
                stringaQuery &= "MovimentazioneArticoli.TipoMovimento, "
                stringaQuery &= "MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza, "
                stringaQuery &= "MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.SerialeLottoPadre, "
                stringaQuery &= "MovimentazioneArticoli. NomeFornitoreRiferimento, "
                stringaQuery &= "MovimentazioneArticoli.IDTipologiaArticolo, "
                stringaQuery &= "MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.DataFattFornitore, "
                stringaQuery &= "MovimentazioneArticoli.NumFattFornitore, MovimentazioneArticoli.Note, MovimentazioneArticoli.colBACK "
                stringaQuery &= "FROM MovimentazioneArticoli LEFT OUTER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento = TabDocumenti.IDDocumento "
                stringaQuery &= "WHERE MovimentazioneArticoli.IDMovArticoli > 0 "

                'accodo alla sommaFiltriQuery le stringa filtri
                stringaQuery &= condizioneFiltro.ToString.Substring(0) & Filtro_ORDER

                dt = cl._DataTable(stringaQuery, DB_connessione.GetConnectionString)

            End If

            ' --------------------------------------------------------------------------------------------------------
            'FINE filtro sia per backup files sia per files attuali
            ' --------------------------------------------------------------------------------------------------------

            dt.TableName = "MovimentazioneArticoli"
            Me.dgMovimenti.AutoGenerateColumns = False
            Me.dgMovimenti.DataSource = dt

            Dim DataSet1 As New DataSet
            DataSet1.Tables.Add(dt)
            DSFiltraMovimenti = DataSet1

            Dim TotRec As Integer = dt.Rows.Count ' numero righe totali !!
            Me.lblNumTotRecord.Text = "Tot Record: " & TotRec


            SommaTotali(DSFiltraMovimenti)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
