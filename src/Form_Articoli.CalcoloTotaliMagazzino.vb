Imports System.ComponentModel
Imports GalsaNor.ModuloRiferimenti
Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.MosSQL
Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.Mod_GestSCHEDE
Imports GalsaNor.ModSQL_TabParametri
Imports GalsaNor.ModuloFunzioniVarie2
Imports GalsaNor.MosSQL_tabelle
Imports GalsaNor.Mod_Connessione
Imports GalsaNor.Mod_CaricaImmagine
Imports GalsaNor.ModSQL_ArtCodBarVar
Imports GalsaNor.ModSQL_MOvimentazione
Imports GalsaNor.Mod_GestBarcodeEVarianti
Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

#Region "variabili private"
    ''' <summary>
    ''' Store filter for all the totals. When it is zero, no IDMagazzino condition is added to the
    ''' movement query, so the totals cover every store.
    ''' </summary>
    Dim _intIDMagazzino As Integer
    ''' <summary>
    ''' The decimal accumulators below are reset to zero at the start of
    ''' BackgroundWorker_CaricoMag_DoWork and summed there on the worker thread. They are read in
    ''' RunWorkerCompleted only after the sum has finished.
    ''' </summary>
    Private _valQtaCaricataAcquistata As Decimal
    Private _valQtaScaricataVenduta As Decimal
    Dim _valQtaCaricataPerSpostamento As Decimal
    Dim _valQtaScaricataPerSpostamento As Decimal
    Private _valQtaCaricataPerRettifica As Decimal
    Private _valQtaScaricataPerRettifica As Decimal
    Private _valImpTotVenduto As Decimal
    Private _valImpTotAcquistato As Decimal
    Private _valImpTotVendutoIvato As Decimal
    Private _valImpTotAcquistatoIvato As Decimal
    ''' <summary>
    ''' Totals and prices filled from single helper calls in BackgroundWorker_CaricoMag_DoWork. They
    ''' are not reset before its early exit, so an empty article ID leaves the values from the
    ''' previous run.
    ''' </summary>
    Dim _TotGiacenza As Single
    Dim _TotImpegnata As Single
    Dim _TotOrdinata As Single
    Private _valPrezzoMedioAcq As Single
    Private _valPrezzoUltimo As Single
    ''' <summary>
    ''' The dates are written straight into label text, so they appear in the default date-to-string
    ''' format.
    ''' </summary>
    Private _dteDataPrimoCarico As Date
    Private _dteDataUltimoCarico As Date
    Private _dteDataUltimoScarico As Date
    Private _TotResoAFornitore As Single
    Private _TotResoDalCLiente As Single
    ''' <summary>
    ''' The account IDs are used as keys for the account lookups in
    ''' BackgroundWorker_CaricoMag_DoWork. They are shown unchanged in the ID text boxes afterwards.
    ''' </summary>
    Private _intIDContoVend As Integer
    Private _intIDContoAcq As Integer
    ''' <summary>
    ''' Description, typology and counterpart code come from the account lookup rows. When a lookup
    ''' returns no rows, these fields keep whatever they held before.
    ''' </summary>
    Private _strDescrizioneContoAcq As String
    Private _strDescrizioneContoV As String
    Private _TipologiaAcq As String
    Private _TipologiaVen As String
    Private _CodContropartitaAcq As String
    Private _CodContropartitaVen As String
#End Region
#Region "GestDetrazioneFIscale"
    Private Sub txtPercDetrFiscale_GotFocus(sender As Object, e As EventArgs) Handles txtPercDetrFiscale.GotFocus
        YellowColor(txtPercDetrFiscale)
    End Sub

    ''' <summary>
    ''' On leaving the box, the text is normalised to a percentage with two decimals: dots become
    ''' commas, empty text or a lone comma counts as zero, otherwise the "%" is stripped and the
    ''' rest is converted. For example, with a culture whose decimal separator is the comma, "22.5%"
    ''' becomes "22,5%", then "22,5", then 22.5, and is shown as "22,50%".
    ''' </summary>
    Private Sub txtPercDetrFiscale_LostFocus(sender As Object, e As EventArgs) Handles txtPercDetrFiscale.LostFocus
        Dim valPercDetrazFiscale As Decimal
        WhiteColor(txtPercDetrFiscale)
        ' Dots are turned into commas so that both separators typed by the user reach the decimal
        ' conversion in one form.
        txtPercDetrFiscale.Text = txtPercDetrFiscale.Text.Replace(".", ",")
        If Len2(txtPercDetrFiscale.Text) = 0 Then
            valPercDetrazFiscale = 0
        Else
            ' A lone comma is non-empty but has no digits, so it is treated as zero instead of
            ' being converted.
            If txtPercDetrFiscale.Text = "," Then
                valPercDetrazFiscale = 0
            Else
                valPercDetrazFiscale = Convert.ToDecimal(CleanInput(txtPercDetrFiscale.Text))
            End If


        End If
        ' The "%" added here is stripped again by CleanInput on the next LostFocus, so repeated
        ' focus changes keep the same value.
        txtPercDetrFiscale.Text = FormatNumber(valPercDetrazFiscale, 2) & "%"
    End Sub
    ''' <summary>
    ''' Removes only "%"; any other character is left for Convert.ToDecimal to accept or reject.
    ''' </summary>
    Function CleanInput(strIn As String) As String
        ' Replace invalid characters with empty strings.
        Return strIn.Replace("%", "")
    End Function
    ''' <summary>
    ''' Enables the percentage box and the price-list option only while the tax-deduction checkbox
    ''' is ticked. Click is not raised when Checked is set from code, so code that sets it must also
    ''' set these Enabled states.
    ''' </summary>
    Private Sub chkSoggDetrFiscale_Click(sender As Object, e As EventArgs) Handles chkSoggDetrFiscale.Click
        If chkSoggDetrFiscale.Checked = True Then
            txtPercDetrFiscale.Enabled = True
            chkScaricaPrzListinoConDetrFisc.Enabled = True
        Else
            txtPercDetrFiscale.Enabled = False
            chkScaricaPrzListinoConDetrFisc.Enabled = False
        End If
    End Sub
#End Region

#Region "generazione automatica barcode"
    ''' <summary>
    ''' Runs on the worker thread: it reads the last barcode counter from TAB_PARAMETRI, adds one,
    ''' and passes the result to AutoGeneraBarcode. For example, a stored 41 makes 42 the input. The
    ''' result is parked in _BarcodeGenerato for RunWorkerCompleted to display.
    ''' </summary>
    Private Sub BckWorker_AutoGeneraBarcode_DoWork(sender As Object, e As DoWorkEventArgs) Handles BckWorker_AutoGeneraBarcode.DoWork
        BckWorker_AutoGeneraBarcode.WorkerSupportsCancellation = True
        ' Check for a cancellation request. 
        If BckWorker_AutoGeneraBarcode.CancellationPending Then
            ' Set the Cancel property to true.
            e.Cancel = True

            ' Report that the operation was canceled by reporting a 
            ' percentage of 0.
            ProgressBar1.Value = 0
            Exit Sub
        End If

        Dim sql As String = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
        ' The incremented counter is kept in intLastCountBarcode, which is shared with the rest of
        ' the form.
        intLastCountBarcode = cl._sqlScalar_intAllDB(sql) + 1
        _BarcodeGenerato = AutoGeneraBarcode(intLastCountBarcode)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork and copies the generated barcode into the barcode box.
    ''' When the SetCodArticoloUgualeBarcode_FormArticoli option is on, the article code is also set
    ''' to the barcode.
    ''' </summary>
    Private Sub BckWorker_AutoGeneraBarcode_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BckWorker_AutoGeneraBarcode.RunWorkerCompleted
        txtBarcode.Text = _BarcodeGenerato
        'SE E’ SETTATO IL CHECK SetCodArticoloUgualeBarcode = TRUE E CODICE BARCODE CORRETTAMENTE GENERATO 
        'viene configurato il CODICE ARTICOLO UGUALE AL CODICE BARCODE ANCHE SE IMPOSTATO IN AUTOMATICO 
        Dim Blfl As Boolean = _VisStatoCheckBox("SetCodArticoloUgualeBarcode_FormArticoli", "")
        If Blfl = True Then
            ' A blank barcode is never copied, so an empty generation result cannot wipe an
            ' existing article code.
            If Len2(Trim(_BarcodeGenerato)) <> 0 Then
                txtCodArticolo.Text = txtBarcode.Text
            End If
        End If

    End Sub
#End Region

#Region "BCK WORKER CARICO MAGAZZINO"
    ''' <summary>
    ''' Collects every figure for the article on the worker thread into the private fields. It first
    ''' looks up the purchase and sales accounts, then asks helper queries for committed, ordered,
    ''' returned, stock, average and last price, and first and last dates. Finally it sums the
    ''' article's movement rows by account typology and movement direction. RunWorkerCompleted turns
    ''' the fields into text.
    ''' </summary>
    Private Sub BackgroundWorker_CaricoMag_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker_CaricoMag.DoWork
        Dim sql As String
        Dim TipologiaConto As String
        Dim TipoMovimento As String
        Dim dstContoAcq As DataSet
        Dim dstContoVend As DataSet
        Dim sqlFilMag As String
        Dim dstMovimenArt As New DataSet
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

        ' With no article ID, the decimal totals stay at zero and nothing is queried.
        ' The box is read on the UI thread once the form has a window; before that, as when the
        ' article is loaded ahead of ShowDialog, there is nothing to invoke on and it is read here.
        Dim strIDArticolo As String = If(IsHandleCreated, CStr(Me.Invoke(New Func(Of String)(Function() txtIDArticolo.Text))), txtIDArticolo.Text)
        If Len2(strIDArticolo) = 0 Then Exit Sub
        intIDArticolo = Convert.ToInt32(strIDArticolo)

        '*****************************CARCO MAG***********************************
        'CONTO COSTO
        dstContoAcq = DS_Tab_TipoConto(_intIDContoAcq, Nothing)
        ' If the lookup returns several rows, the last one overwrites the earlier ones; if it
        ' returns none, the previous values stay.
        For i = 0 To dstContoAcq.Tables(0).Rows.Count - 1
            _CodContropartitaAcq = dstContoAcq.Tables(0).Rows(i)("CodContropartita")
            _TipologiaAcq = dstContoAcq.Tables(0).Rows(i)("Tipologia")
            _strDescrizioneContoAcq = dstContoAcq.Tables(0).Rows(i)("Descrizione")
        Next i
        'CONTO RICAVO
        dstContoVend = DS_Tab_TipoConto(_intIDContoVend, Nothing)
        For i = 0 To dstContoVend.Tables(0).Rows.Count - 1
            _CodContropartitaVen = dstContoVend.Tables(0).Rows(i)("CodContropartita")
            _TipologiaVen = dstContoVend.Tables(0).Rows(i)("Tipologia")
            _strDescrizioneContoV = dstContoVend.Tables(0).Rows(i)("Descrizione")
        Next i
        ' When the store is zero, sqlFilMag stays Nothing, which concatenates as an empty string,
        ' so the query is unfiltered.
        If _intIDMagazzino <> 0 Then
            'setto la select e anche le variabili 
            sqlFilMag = " AND IDMagazzino = " & _intIDMagazzino & ""
        End If
        ' The same helper fills both _TotImpegnata and _TotOrdinata, differing only in its last
        ' argument.
        _TotImpegnata = SQL_RicavaQtàimpegnata_ordinata(intIDArticolo, _intIDMagazzino, 5)
        _TotOrdinata = SQL_RicavaQtàimpegnata_ordinata(intIDArticolo, _intIDMagazzino, 4)

        _TotResoAFornitore = SQL_SommaTotResoAlFornitore(intIDArticolo, _intIDMagazzino)
        _TotResoDalCLiente = SQL_SommaTotResoDalCliente(intIDArticolo, _intIDMagazzino)
        _TotGiacenza = SQL_RicavaGiacenzaArticolo(intIDArticolo, _intIDMagazzino)

        _valPrezzoMedioAcq = SQL_RicavaPrzMedioAcquisto(intIDArticolo, _intIDMagazzino)
        _valPrezzoUltimo = SQL_RicavaUltimoPrzAcquisto(intIDArticolo, _intIDMagazzino, Nothing)
        Dim strGroupByIDMagazzino As String
        ' Passed as Nothing to all three date helpers, so they get the same grouping argument.
        strGroupByIDMagazzino = Nothing
        _dteDataPrimoCarico = SQL_RicavaDataPrimoCarico(intIDArticolo, _intIDMagazzino, strGroupByIDMagazzino)
        _dteDataUltimoCarico = SQL_RicavaDataUltimoCarico(intIDArticolo, _intIDMagazzino, strGroupByIDMagazzino)
        _dteDataUltimoScarico = SQL_RicavaDataUltimoScarico(intIDArticolo, _intIDMagazzino, strGroupByIDMagazzino)

        '******************************************************************************************
        'prendo solo i dati del magazzino att. selezionato solo se è > 0
        sql = "SELECT * FROM MovimentazioneArticoli " & " WHERE IDArticolo = " & intIDArticolo & sqlFilMag
        ' All the article's movement rows are loaded at once and classified in memory below.
        dstMovimenArt = cl._DataSet(sql, "MovimentazioneArticoli")

        ' Each row is classified by its exact TipologiaConto and TipoMovimento pair; rows matching
        ' no pair are ignored. Quantity and amount can go to different totals. Costo/SCARICO adds
        ' its quantity to sold but its amount to the purchase total. Ricavo/CARICO adds its
        ' quantity to loaded but its amount to the sales total. For example, Costo/CARICO with
        ' Caricato 10 and ImportoTotale 50 adds 10 to the purchased quantity and 50 to the cost
        ' total.
        For intCount As Integer = 0 To dstMovimenArt.Tables(0).Rows.Count - 1
            TipologiaConto = dstMovimenArt.Tables(0).Rows(intCount)("TipologiaConto").ToString
            TipoMovimento = dstMovimenArt.Tables(0).Rows(intCount)("TipoMovimento").ToString
            If (TipologiaConto = "Costo" And TipoMovimento = "CARICO") _
            Or (TipologiaConto = "Attività" And TipoMovimento = "CARICO") Then
                _valQtaCaricataAcquistata = _valQtaCaricataAcquistata + dstMovimenArt.Tables(0).Rows(intCount)("Caricato")
                _valImpTotAcquistato = _valImpTotAcquistato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotale")
                _valImpTotAcquistatoIvato = _valImpTotAcquistatoIvato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotIvato")

            ElseIf (TipologiaConto = "Ricavo" And TipoMovimento = "SCARICO") Or (TipologiaConto = "Attività" And TipoMovimento = "SCARICO") Then
                _valQtaScaricataVenduta = _valQtaScaricataVenduta + dstMovimenArt.Tables(0).Rows(intCount)("Scaricato")
                _valImpTotVenduto = _valImpTotVenduto + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotale")
                _valImpTotVendutoIvato = _valImpTotVendutoIvato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotIvato")

            ElseIf (TipologiaConto = "Costo" And TipoMovimento = "SCARICO") Or (TipologiaConto = "Passività" And TipoMovimento = "SCARICO") Then
                _valQtaScaricataVenduta = _valQtaScaricataVenduta + dstMovimenArt.Tables(0).Rows(intCount)("Scaricato")
                _valImpTotAcquistato = _valImpTotAcquistato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotale")
                _valImpTotAcquistatoIvato = _valImpTotAcquistatoIvato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotIvato")

            ElseIf (TipologiaConto = "Ricavo" And TipoMovimento = "CARICO") Or (TipologiaConto = "Passività" And TipoMovimento = "CARICO") Then
                _valQtaCaricataAcquistata = _valQtaCaricataAcquistata + dstMovimenArt.Tables(0).Rows(intCount)("Caricato")
                _valImpTotVenduto = _valImpTotVenduto + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotale")
                _valImpTotVendutoIvato = _valImpTotVendutoIvato + dstMovimenArt.Tables(0).Rows(intCount)("ImportoTotIvato")

            ElseIf TipologiaConto = "Spostamento Merce" And TipoMovimento = "CARICO" Then
                _valQtaCaricataPerSpostamento = _valQtaCaricataPerSpostamento + dstMovimenArt.Tables(0).Rows(intCount)("Caricato")

            ElseIf TipologiaConto = "Spostamento Merce" And TipoMovimento = "SCARICO" Then
                _valQtaScaricataPerSpostamento = _valQtaScaricataPerSpostamento + dstMovimenArt.Tables(0).Rows(intCount)("Scaricato")

            ElseIf TipologiaConto = "Rettifica quantità" And TipoMovimento = "SCARICO" Then
                _valQtaScaricataPerRettifica = _valQtaScaricataPerRettifica + dstMovimenArt.Tables(0).Rows(intCount)("Scaricato")

            ElseIf TipologiaConto = "Rettifica quantità" And TipoMovimento = "CARICO" Then
                _valQtaCaricataPerRettifica = _valQtaCaricataPerRettifica + dstMovimenArt.Tables(0).Rows(intCount)("Caricato")

            End If

        Next intCount
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork has filled the fields. Movement quantities use
    ''' SQL_intNumDecQta, and sales and cost totals use the document-total decimals with the
    ''' currency. Stock-type quantities use _intNumDecQta, and unit costs use the price decimals.
    ''' </summary>
    Private Sub BackgroundWorker_CaricoMag_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_CaricoMag.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
            Exit Sub
        End If

        lblQtaCaricataAcquistata_Art.Text = FormatNumber(_valQtaCaricataAcquistata, SQL_intNumDecQta)
        lblQtaCaricataPerSpostamento_Art.Text = FormatNumber(_valQtaCaricataPerSpostamento, SQL_intNumDecQta)
        lblQtaScaricataVenduta_Art.Text = FormatNumber(_valQtaScaricataVenduta, SQL_intNumDecQta)
        lblQtaScaricataPerSpostamento_Art.Text = FormatNumber(_valQtaScaricataPerSpostamento, SQL_intNumDecQta)

        lblQtaCaricataPerRettifica_Art.Text = FormatNumber(_valQtaCaricataPerRettifica, SQL_intNumDecQta)
        lblQtaScaricataPerRettifica_Art.Text = FormatNumber(_valQtaScaricataPerRettifica, SQL_intNumDecQta)

        lblTotaleVenduto_Art.Text = Format(_valImpTotVenduto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        lblTotaleCosto_Art.Text = Format(_valImpTotAcquistato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        txtQtàDisponibile.Text = FormatNumber(_TotGiacenza, _intNumDecQta)
        txtQtàImpegnata.Text = FormatNumber(_TotImpegnata, _intNumDecQta)
        txtQtàOrdinata.Text = FormatNumber(_TotOrdinata, _intNumDecQta)

        lblTotResoAlFornitore.Text = FormatNumber(_TotResoAFornitore, _intNumDecQta)
        lblTotResoDalCliente.Text = FormatNumber(_TotResoDalCLiente, _intNumDecQta)


        lblCostoMedio.Text = Format(_valPrezzoMedioAcq, RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))
        lblCostoUltimo.Text = Format(_valPrezzoUltimo, RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))

        ' Implicit Date-to-String conversion; a date the helper left unset shows as the default
        ' date value.
        lblDataPrimoCarico.Text = _dteDataPrimoCarico
        lblDataUltimoCarico.Text = _dteDataUltimoCarico
        lblDataUltimoScarico.Text = _dteDataUltimoScarico

        '***************************************CONTI E CONTROPARTITE*********************************************************

        txtIDcontoAcq.Text = _intIDContoAcq
        txtCodContropartitaAcq.Text = _CodContropartitaAcq
        txtTipologiaAcq.Text = _TipologiaAcq
        txtContoAcq.Text = _strDescrizioneContoAcq

        txtIDContoVendita.Text = _intIDContoVend
        txtCodContropartitaVend.Text = _CodContropartitaVen
        txtTipologiaVend.Text = _TipologiaVen
        txtContoVendita.Text = _strDescrizioneContoV

    End Sub
#End Region

    Private _BarcodeGenerato As String
End Class
