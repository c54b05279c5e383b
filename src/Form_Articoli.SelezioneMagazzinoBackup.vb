Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.ModStringhe
Imports GalsaNor.MosSQL_tabelle
Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.ModuloFunzioniVarie2
Imports GalsaNor.VerificaLunghezzaNulla
Imports GalsaNor.ModSQL_Magazzino
Imports GalsaNor.ModSQL_MOvimentazione
Imports GalsaNor.ModSQL_Articoli
Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

#Region "DICHIARAZIONE VARIABILI"

#End Region


#Region "POPOLO DG E COMBO CON BACKGROUND"

#Region "PER LA TABELLA ORIGINALE"

#End Region


#Region "PER LA TABELLA DI BACKUP"



    ''' <summary>
    ''' Builds all totals for the article in txtIDArticolo and the warehouse in _intIDMagazzino; it
    ''' only writes fields, and the display is left to the completion handler.
    ''' </summary>
    Private Sub BackgroundWorker_CaricaMagBackup_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_CaricaMagBackup.DoWork
        Dim dtsMovArt As New DataSet

        _valQtaCaricataPerRettifica = 0
        _valQtaScaricataPerRettifica = 0
        _valQtaScaricataPerSpostamento = 0
        _valQtaCaricataPerSpostamento = 0
        _valQtaCaricataAcquistata = 0
        _valImpTotVenduto = 0
        _valImpTotVendutoIvato = 0
        _valQtaScaricataVenduta = 0
        _valImpTotAcquistato = 0
        _valImpTotAcquistatoIvato = 0

        ' With an empty article ID nothing is queried, and the completion handler then shows zero
        ' movement totals and the earlier values of everything else.
        ' The box is read on the UI thread once the form has a window; before that, as when the
        ' article is loaded ahead of ShowDialog, there is nothing to invoke on and it is read here.
        Dim strIDArticolo As String = If(IsHandleCreated, CStr(Me.Invoke(New Func(Of String)(Function() txtIDArticolo.Text))), txtIDArticolo.Text)
        If Not Len2(strIDArticolo) = 0 Then
            intIDArticolo = Convert.ToInt32(strIDArticolo)

            Dim dtsContoAcq As DataSet
            ' If the lookup returns several rows, the loop keeps the values of the last row.
            dtsContoAcq = DS_Tab_TipoConto(_intIDContoAcq, Nothing)
            For I As Integer = 0 To dtsContoAcq.Tables(0).Rows.Count - 1
                _CodContropartitaAcq = dtsContoAcq.Tables(0).Rows.Item(I).Item("CodContropartita")
                _TipologiaAcq = dtsContoAcq.Tables(0).Rows.Item(I).Item("Tipologia")
                _strDescrizioneContoAcq = dtsContoAcq.Tables(0).Rows.Item(I).Item("Descrizione")
            Next

            Dim dtsContoVend As DataSet
            dtsContoVend = DS_Tab_TipoConto(_intIDContoVend, Nothing)
            For I As Integer = 0 To dtsContoVend.Tables(0).Rows.Count - 1
                _CodContropartitaVen = dtsContoVend.Tables(0).Rows.Item(I).Item("CodContropartita")
                _TipologiaVen = dtsContoVend.Tables(0).Rows.Item(I).Item("Tipologia")
                _strDescrizioneContoV = dtsContoVend.Tables(0).Rows.Item(I).Item("Descrizione")
            Next

            'imposto la variabile per effettuare la selezione del magazzino.
            'usato solo per la visualizzazione della giacenza della MP nel 
            'caricamento degli articoli in lavorazione
            Dim strIDMagazzino As String
            ' When _intIDMagazzino is 0 no condition is added, so the movement query below sums
            ' the rows of every warehouse.
            If Not _intIDMagazzino = 0 Then
                strIDMagazzino = " AND IDMagazzino = " & _intIDMagazzino & ""
            End If

            ' Reserved and ordered quantities come from the same helper, told apart only by the
            ' last argument; the remaining totals and dates all use the same article and warehouse
            ' pair.
            _TotImpegnata = Convert.ToSingle(SQL_RicavaQtàimpegnata_ordinata(intIDArticolo, _intIDMagazzino, 5))
            _TotOrdinata = Convert.ToSingle(SQL_RicavaQtàimpegnata_ordinata(intIDArticolo, _intIDMagazzino, 4))
            _TotResoAFornitore = clUSB.SQL_SommaTotResoAlFornitore(intIDArticolo, _intIDMagazzino)
            _TotResoDalCLiente = clUSB.SQL_SommaTotResoDalCliente(intIDArticolo, _intIDMagazzino)
            _TotGiacenza = clUSB.SQL_RicavaGiacenzaArticolo(intIDArticolo, _intIDMagazzino)
            _valPrezzoMedioAcq = Convert.ToSingle(clUSB.SQL_RicavaPrzMedioAcquisto(intIDArticolo, _intIDMagazzino))
            _valPrezzoUltimo = Convert.ToSingle(clUSB.SQL_RicavaUltimoPrzAcquisto(intIDArticolo, _intIDMagazzino, Nothing))

            Dim strIDContrattoGARSAVIA As String
            strIDContrattoGARSAVIA = Nothing


            ' A Nothing contract ID is passed to the three date lookups.
            _dteDataPrimoCarico = clUSB.SQL_RicavaDataPrimoCarico(intIDArticolo, _intIDMagazzino, strIDContrattoGARSAVIA)
            _dteDataUltimoCarico = clUSB.SQL_RicavaDataUltimoCarico(intIDArticolo, _intIDMagazzino, strIDContrattoGARSAVIA)
            _dteDataUltimoScarico = clUSB.SQL_RicavaDataUltimoScarico(intIDArticolo, _intIDMagazzino, strIDContrattoGARSAVIA)

            Dim strSQL As String
            Dim strTipoMov As String
            Dim strTipoMovConto As String

            ' The filter is built by concatenating integers, so the query reads, for example,
            ' "WHERE IDArticolo = 12 AND IDMagazzino = 3".
            strSQL = "SELECT * FROM MovimentazioneArticoli " & _
            " WHERE IDArticolo = " & intIDArticolo & strIDMagazzino

            dtsMovArt = clUSB._DataSet(strSQL, "MovimentazioneArticoli")
            ' If the query returns Nothing, the movement totals stay at zero.
            If Not dtsMovArt Is Nothing Then
                For I As Integer = 0 To dtsMovArt.Tables(0).Rows.Count - 1
                    strTipoMovConto = dtsMovArt.Tables(0).Rows.Item(I).Item("TipologiaConto").ToString

                    strTipoMov = dtsMovArt.Tables(0).Rows.Item(I).Item("TipoMovimento").ToString

                    ' In VB And binds tighter than Or, so each test reads (account kind And
                    ' movement kind) Or (account kind And movement kind). Example: a Costo CARICO
                    ' row with Caricato 10 and ImportoTotale 100 plus a Ricavo SCARICO row with
                    ' Scaricato 4 and ImportoTotale 60 give 10 bought for 100 and 4 sold for 60.
                    If strTipoMovConto = "Costo" And strTipoMov = "CARICO" Or strTipoMovConto = "Attività" And strTipoMov = "CARICO" Then

                        _valQtaCaricataAcquistata = _valQtaCaricataAcquistata + dtsMovArt.Tables(0).Rows.Item(I).Item("Caricato")
                        _valImpTotAcquistato = _valImpTotAcquistato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotale")
                        _valImpTotAcquistatoIvato = _valImpTotAcquistatoIvato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotIvato")

                    ElseIf strTipoMovConto = "Ricavo" And strTipoMov = "SCARICO" Or strTipoMovConto = "Attività" And strTipoMov = "SCARICO" Then

                        _valQtaScaricataVenduta = _valQtaScaricataVenduta + dtsMovArt.Tables(0).Rows.Item(I).Item("Scaricato")
                        _valImpTotVenduto = _valImpTotVenduto + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotale")
                        _valImpTotVendutoIvato = _valImpTotVendutoIvato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotIvato")

                    ElseIf strTipoMovConto = "Costo" And strTipoMov = "SCARICO" Or strTipoMovConto = "Passività" And strTipoMov = "SCARICO" Then

                        ' A Costo or Passività unload adds its quantity to the sold quantity but
                        ' its amounts to the purchase totals; the Ricavo or Passività load below
                        ' does the reverse.
                        _valQtaScaricataVenduta = _valQtaScaricataVenduta + dtsMovArt.Tables(0).Rows.Item(I).Item("Scaricato")


                        _valImpTotAcquistato = _valImpTotAcquistato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotale")
                        _valImpTotAcquistatoIvato = _valImpTotAcquistatoIvato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotIvato")


                    ElseIf strTipoMovConto = "Ricavo" And strTipoMov = "CARICO" Or strTipoMovConto = "Passività" And strTipoMov = "CARICO" Then

                        ' Because the branches are tested in order, an Attività row is always
                        ' taken by one of the first two branches.
                        _valQtaCaricataAcquistata = _valQtaCaricataAcquistata + dtsMovArt.Tables(0).Rows.Item(I).Item("Caricato")


                        _valImpTotVenduto = _valImpTotVenduto + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotale")
                        _valImpTotVendutoIvato = _valImpTotVendutoIvato + dtsMovArt.Tables(0).Rows.Item(I).Item("ImportoTotIvato")

                    ElseIf strTipoMovConto = "Spostamento Merce" And strTipoMov = "CARICO" Then
                        ' Goods transfers and quantity corrections add only quantities, never
                        ' amounts; rows of any other account kind are skipped.
                        _valQtaCaricataPerSpostamento = _valQtaCaricataPerSpostamento + dtsMovArt.Tables(0).Rows.Item(I).Item("Caricato")

                    ElseIf strTipoMovConto = "Spostamento Merce" And strTipoMov = "SCARICO" Then
                        _valQtaScaricataPerSpostamento = _valQtaScaricataPerSpostamento + dtsMovArt.Tables(0).Rows.Item(I).Item("Scaricato")

                    ElseIf strTipoMovConto = "Rettifica quantità" And strTipoMov = "SCARICO" Then
                        _valQtaScaricataPerRettifica = _valQtaScaricataPerRettifica + dtsMovArt.Tables(0).Rows.Item(I).Item("Scaricato")

                    ElseIf strTipoMovConto = "Rettifica quantità" And strTipoMov = "CARICO" Then
                        _valQtaCaricataPerRettifica = _valQtaCaricataPerRettifica + dtsMovArt.Tables(0).Rows.Item(I).Item("Caricato")

                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after DoWork has finished and copies the shared fields into the controls.
    ''' </summary>
    Private Sub BackgroundWorker_CaricaMagBackup_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_CaricaMagBackup.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
            Exit Sub
        End If


        ' Movement quantities use SQL_intNumDecQta decimals; sales and cost totals use the
        ' document-total decimals and the currency format from RicavaFormattazioneNumeri.
        lblQtaCaricataAcquistata_Art.Text = FormatNumber(_valQtaCaricataAcquistata, SQL_intNumDecQta)
        lblQtaCaricataPerSpostamento_Art.Text = FormatNumber(_valQtaCaricataPerSpostamento, SQL_intNumDecQta)
        lblQtaScaricataVenduta_Art.Text = FormatNumber(_valQtaScaricataVenduta, SQL_intNumDecQta)
        lblQtaScaricataPerSpostamento_Art.Text = FormatNumber(_valQtaScaricataPerSpostamento, SQL_intNumDecQta)
        lblQtaCaricataPerRettifica_Art.Text = FormatNumber(_valQtaCaricataPerRettifica, SQL_intNumDecQta)
        lblQtaScaricataPerRettifica_Art.Text = FormatNumber(_valQtaScaricataPerRettifica, SQL_intNumDecQta)

        lblTotaleVenduto_Art.Text = Format(_valImpTotVenduto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta))
        lblTotaleCosto_Art.Text = Format(_valImpTotAcquistato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta))


        ' Stock, reserved, ordered and returned quantities use _intNumDecQta; average and last
        ' cost use the price decimals.
        txtQtàDisponibile.Text = FormatNumber(_TotGiacenza, _intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtQtàImpegnata.Text = FormatNumber(_TotImpegnata, _intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtQtàOrdinata.Text = FormatNumber(_TotOrdinata, _intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblTotResoAlFornitore.Text = FormatNumber(_TotResoAFornitore, _intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblTotResoDalCliente.Text = FormatNumber(_TotResoDalCLiente, _intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblCostoMedio.Text = Format(_valPrezzoMedioAcq, RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta))
        lblCostoUltimo.Text = Format(_valPrezzoUltimo, RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta))

        ' Dates are turned into text by the implicit VB Date-to-String conversion.
        lblDataPrimoCarico.Text = _dteDataPrimoCarico
        lblDataUltimoCarico.Text = _dteDataUltimoCarico
        lblDataUltimoScarico.Text = _dteDataUltimoScarico


        ' Shows both accounts' IDs next to the code, kind and description found by the lookups in
        ' DoWork.
        txtIDcontoAcq.Text = _intIDContoAcq
        txtCodContropartitaAcq.Text = _CodContropartitaAcq
        txtTipologiaAcq.Text = _TipologiaAcq
        txtContoAcq.Text = _strDescrizioneContoAcq

        txtIDContoVendita.Text = _intIDContoVend
        txtCodContropartitaVend.Text = _CodContropartitaVen
        txtTipologiaVend.Text = _TipologiaVen
        txtContoVendita.Text = _strDescrizioneContoV

    End Sub

    ''' <summary>
    ''' Opens the warehouse picker; afterwards a nonzero intElementoSel is taken as the chosen
    ''' warehouse ID.
    ''' </summary>
    Private Sub btnMagazzino_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMagazzino.Click
        Try


            ' Cleared first, so that 0 after the picker closes means no warehouse was chosen.
            intElementoSel = 0


            ' Both combo texts are read before the two calls below and written back after them, so
            ' the user's earlier choices are kept.
            Dim strMagazzinoScelto As String
            strMagazzinoScelto = cmbMagazzino.Text
            Dim strMagAss As String
            strMagAss = cmbMagAssociato.Text

            visTabMagazzini()
            PopolaSceltaMagazzini()

            cmbMagAssociato.Text = strMagAss

            ' No choice restores the earlier warehouse text and starts no recalculation.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                'Rimane al valore selezionato in precedenza
                If Len2(strMagazzinoScelto) = 0 Then
                    cmbMagazzino.Text = Nothing
                Else
                    cmbMagazzino.Text = strMagazzinoScelto
                End If
            Else
                ' Example: choosing ID 3 sets the filter to 3, fetches that warehouse's trimmed
                ' name for the combo and recomputes the totals.
                _intIDMagazzino = intElementoSel
                Dim strSQL As String
                strSQL = "SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & _intIDMagazzino & ""

                Dim strMagazzino As String
                strMagazzino = Trim(cl.sqlScalar_str(strSQL))
                cmbMagazzino.Text = strMagazzino
                SelezionaMagazzinoSKDettagli()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Committed selections only, so setting the text from code does not start a recalculation
    ''' here.
    ''' </summary>
    Private Sub cmbMagazzino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted

        SelezionaMagazzinoSKDettagli()


    End Sub
    ''' <summary>
    ''' Works out _intIDMagazzino from the combo and starts one worker; the workers read it along
    ''' with txtIDArticolo.
    ''' </summary>
    Sub SelezionaMagazzinoSKDettagli()
        If Not Len2(txtIDArticolo.Text) = 0 Then
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

            'Trasformo il combo in numero per la Qta Disponibile Cumulativa  (solo tipo 1)
            Dim intNumIDMag As Integer

            ' An empty combo or the entry at index 0 both give 0, meaning all warehouses; any
            ' other entry is looked up by its trimmed name.
            If Len2(cmbMagazzino.Text) = 0 Then
                intNumIDMag = 0
            Else
                intNumIDMag = Convert.ToInt32(cmbMagazzino.SelectedIndex)
            End If


            If Not intNumIDMag = 0 Then
                _intIDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))

            Else
                _intIDMagazzino = 0
            End If

            'Aggiorno la Geiacenza
            If clUSB.USB_Serv_Backup_Active Then
                ' The backup worker is used only when the backup service is active, its drive is
                ' gone and the article's colBACK bit is set; in every other case the normal worker
                ' is used.
                Dim blnBackup As Boolean
                blnBackup = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                If clUSB.USB_Drive_Backup_IsGone And blnBackup = True Then
                    ' If the chosen worker is still running, the request is dropped rather than
                    ' queued, and the labels show that earlier run's results.
                    If BackgroundWorker_CaricaMagBackup.IsBusy = False Then
                        BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                        Exit Sub
                    End If
                Else
                    If BackgroundWorker_CaricoMag.IsBusy = False Then
                        BackgroundWorker_CaricoMag.RunWorkerAsync()
                        Exit Sub
                    End If
                End If
            Else
                If BackgroundWorker_CaricoMag.IsBusy = False Then
                    BackgroundWorker_CaricoMag.RunWorkerAsync()
                End If
            End If
        End If

    End Sub


#End Region

#End Region

#Region "TAGLIE E COLORI"

    ''' <summary>
    ''' Fills the size and colour warehouse combo, with "Tutti i Magazzini" at index 0 and then each
    ''' warehouse name in the order the table returns them.
    ''' </summary>
    Sub PopolaSceltaMagazziniTaglieEColori()

        cmbMagRifTagleEColori.Items.Clear()
        cmbMagRifTagleEColori.Items.Add("Tutti i Magazzini")

        Dim dtsMag As DataSet
        dtsMag = SQL_DSTabMagazzini(Nothing)

        Dim strMag As String

        For I As Integer = 0 To dtsMag.Tables(0).Rows.Count - 1
            strMag = dtsMag.Tables(0).Rows.Item(I).Item("Magazzino")
            cmbMagRifTagleEColori.Items.Add(strMag)
        Next
    End Sub

    ''' <summary>
    ''' Reloads the size and colour grid for the article last read into intIDArticolo, with size
    ''' type 0 when the size combo is empty.
    ''' </summary>
    Private Sub cmbMagRifTagleEColori_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMagRifTagleEColori.SelectionChangeCommitted
        Dim intNumIDTaglia As Integer

        If Len2(cmbTipoDiTaglia.Text) = 0 Then
            intNumIDTaglia = 0
        Else
            intNumIDTaglia = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
        End If

        PopolaDgTaglieEColori(intIDArticolo, intNumIDTaglia)

    End Sub

    ''' <summary>
    ''' Index 0 ("Tutti i Magazzini") or an empty text gives 0; otherwise the ID is found from the
    ''' trimmed name, so with warehouses A and B, picking B (index 2) looks up "B".
    ''' </summary>
    Function RicavaIDMagazzinoTagliaEColori() As Integer
        Dim intNumID As Integer

        If Len2(cmbMagRifTagleEColori.Text) = 0 Then
            intNumID = 0
        Else
            intNumID = Convert.ToInt32(cmbMagRifTagleEColori.SelectedIndex)
        End If

        If Not intNumID = 0 Then
            RicavaIDMagazzinoTagliaEColori = SQL_RicavaIDMagazzino(Trim(cmbMagRifTagleEColori.Text))
        Else
            RicavaIDMagazzinoTagliaEColori = 0
        End If

    End Function

#End Region


End Class
