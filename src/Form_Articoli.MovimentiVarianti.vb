Imports GalsaNor.VariabiliGlobali

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Barcode counters. Both are set back to 0 when a duplicate article is prepared.
    ''' </summary>
    Dim intLastCountBarcode As Integer
    Dim intLastCountBarcodeStockArticoli As Integer
    ''' <summary>
    ''' Adds one text column to dgTaglieEColori with centred bold text, the given text and cell
    ''' colours, a DataPropertyName for binding, and a visibility flag, so a key column can be bound
    ''' but kept hidden. The column goes into the grid first and is configured afterwards. Each call
    ''' builds its own bold Font from the grid's font.
    ''' </summary>
    Public Sub aggiungiColonna(ByVal StrNomeColonna As String, ByVal intWidth As Integer, _
                                    ByVal strIntestazioneCol As String, ByVal coloreTEsto As Color, _
                                    ByVal coloreCella As Color, _DataPropertyNAme As String, ByVal bitVisibile As Boolean)

        Dim dg2 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Dim dgColumn2 As String = dg2.Name

        Me.dgTaglieEColori.Columns.AddRange(New DataGridViewColumn() {dg2})
        dg2.Name = StrNomeColonna
        dg2.HeaderText = strIntestazioneCol
        dg2.Width = intWidth
        With dg2
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.ForeColor = coloreTEsto
            .DefaultCellStyle.Font = New Font(dgTaglieEColori.Font, FontStyle.Bold)
            .DefaultCellStyle.BackColor = coloreCella
            .DataPropertyName = _DataPropertyNAme
            .Visible = bitVisibile
        End With
    End Sub
    ''' <summary>
    ''' Collects the form's values for a size and colour movement and passes them to
    ''' AperturaForm.visCaricoEScaricoTAglieEColori. strTipoDiMovimento goes through unchanged, and
    ''' the callers pass "Carico", "Scarico" or "Rettifica". Every optional id or price left empty
    ''' is sent as 0. For example, an empty txtIDcontoAcq gives intIDContoAcq = 0, while "57" gives
    ''' 57.
    ''' </summary>
    Public Sub MovimentaArticoliConVarianti(ByVal strTipoDiMovimento As String, intIDArt As Integer, _
                                            ByVal int_IDTipoDOc As Integer)

        ' The size type id is read from the combo's SelectedValue, not its text. An empty combo
        ' text gives 0 instead.
        Dim int_ID_Taglia As Integer
        If VerificaLunghezzaNulla.Len2(Me.cmbTipoDiTaglia.Text) = 0 Then
            int_ID_Taglia = 0
        Else
            int_ID_Taglia = Convert.ToInt32(Me.cmbTipoDiTaglia.SelectedValue)
        End If

        'Qta in magazzino
        Dim sngQtaTot As Single = Convert.ToSingle(Me.lblTotQtàInMag.Text)
        ' The stock total above comes from lblTotQtàInMag through Convert.ToSingle. That label
        ' must therefore hold a number in the current culture's format, or a FormatException is
        ' raised before any dialog opens.
        Dim decPrzAcq As Decimal
        Dim intIDContoVend As Integer
        If VerificaLunghezzaNulla.Len2(txtIDContoVendita.Text) = 0 Then
            intIDContoVend = 0
        Else
            intIDContoVend = Convert.ToInt32(txtIDContoVendita.Text)
        End If

        Dim intIDContoAcq As Integer
        If VerificaLunghezzaNulla.Len2(txtIDcontoAcq.Text) = 0 Then
            intIDContoAcq = 0
        Else
            intIDContoAcq = Convert.ToInt32(txtIDcontoAcq.Text)
        End If
        Dim intIDCodiceIVA As Integer
        If VerificaLunghezzaNulla.Len2(cmbCodiceIVA.Text) = 0 Then
            intIDCodiceIVA = 0
        Else
            ' The VAT id is taken from SelectedValue, so cmbCodiceIVA must be bound with numeric
            ' values whenever it shows text.
            intIDCodiceIVA = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        End If
        If VerificaLunghezzaNulla.Len2(txtPrzAcq4Dec.Text) = 0 Then
            decPrzAcq = 0
        Else
            ' The trimmed text is converted with CDec, which reads the decimal separator of the
            ' current culture.
            decPrzAcq = CDec(Trim(txtPrzAcq4Dec.Text))
        End If

        ' The movement itself, and any quantity change, is handled inside this dialog call. This
        ' method only prepares its arguments.
        AperturaForm.visCaricoEScaricoTAglieEColori(Me, txtDescrizione.Text, int_ID_Taglia, intIDArt, sngQtaTot, _
                         strTipoDiMovimento, intIDContoVend, intIDContoAcq, intIDCodiceIVA, decPrzAcq)

    End Sub
    ''' <summary>
    ''' Result flag of verificaInserimento. CaricaArtInMagazzino stops the load when it is False
    ''' after validation.
    ''' </summary>
    Dim campiOK As Boolean
    ''' <summary>
    ''' Loads stock for the article. Without an id, the user may first register the article. With an
    ''' id, a warehouse must be chosen. The stored tipologia is then aligned with the form, and the
    ''' path splits. Non-variant articles open the load dialog, refresh the supplier cost grid and
    ''' start a background worker. Tipologia 4, sizes and colours by the mapping in
    ''' NuovoArticoloPerDuplicazione, goes through the size dialogs and
    ''' MovimentaArticoliConVarianti.
    ''' </summary>
    Public Sub CaricaArtInMagazzino()

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            ' Answering No ends the method. Yes validates first, and the article is inserted only
            ' when campiOK comes back True.
            If MessageBox.Show("E' necessario registrare prima l'articolo Vuoi Registrare e proseguire?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                verificaInserimento()
                If campiOK = False Then
                    Exit Sub
                Else

                    InserisciModificaArticolo()

                    campiOK = True
                End If
            Else
                Exit Sub
            End If
        Else
            ' The warehouse check runs only for an article that already had an id. The path that
            ' has just registered the article goes on without it.
            If VerificaLunghezzaNulla.Len2(cmbMagazzino.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare il Magazzino di riferimento", "Attenzione")
                cmbMagazzino.Focus()
                Exit Sub
            Else
                intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            End If
        End If

        Dim strNomeCategoria As String
        If VerificaLunghezzaNulla.Len2(cmbCat.Text) = 0 Then
            strNomeCategoria = ""
        Else
            strNomeCategoria = cmbCat.Text
        End If
        ' The tipologia chosen on the form is compared with the one stored in ARTICOLI.
        Dim intIDtipologiart As Integer = _RicavaIDTipologiart()
        Dim intIDTipologiaARticolo As Integer = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "", Nothing)

        ' Example: the form shows "Articolo con Numero Seriale" (3) while the database holds 0.
        ' The UPDATE writes 3 before any movement, so the serial and lot branch below matches what
        ' the user sees.
        If intIDtipologiart <> intIDTipologiaARticolo Then
            cl._sql_comando("UPDATE ARTICOLI SET IDTipologiaArticolo = " & intIDtipologiart & " WHERE IDArticolo = " & intIDArticolo & "", "")
        End If
        ' The id is read again from the text box, so the queries and dialogs that follow use the
        ' article shown on the form.
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        If intIDtipologiart <> 4 Then
            ' The supplier passed to the load dialog comes from the stored article, not from
            ' cmbFornitore.
            Dim intIDFornitore As Integer = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "", Nothing)

            AperturaForm.visCarico(Me, Convert.ToInt32(txtIDArticolo.Text), 0, intIDFornitore)

            ' The supplier cost grid is filtered again after the load dialog closes, so costs
            ' entered there appear at once.
            Call FiltraIn_dgCostiFornitori() 'ricarica la GRID Costi per Fornitore

            ' The backup worker runs only when the USB backup service is active, the backup drive
            ' is gone and the article's colBACK is true. Every other case starts
            ' BackgroundWorker_CaricoMag.
            If clUSB.USB_Serv_Backup_Active Then
                Dim bitColBack As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo = " & intIDArticolo & "")
                If clUSB.USB_Drive_Backup_IsGone() = True And bitColBack = True Then
                    ' RunWorkerAsync throws InvalidOperationException on a worker that is still
                    ' running. With this check, a request made while the worker is busy is
                    ' skipped, not queued.
                    If BackgroundWorker_CaricaMagBackup.IsBusy <> True Then
                        BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                    End If
                Else
                    If BackgroundWorker_CaricoMag.IsBusy <> True Then
                        BackgroundWorker_CaricoMag.RunWorkerAsync()
                    End If

                End If

            Else
                If BackgroundWorker_CaricoMag.IsBusy <> True Then
                    BackgroundWorker_CaricoMag.RunWorkerAsync()
                End If

            End If

            ' Only lot (2) and serial (3) articles reload the serial and lot tab.
            If intIDtipologiart = 2 Or intIDtipologiart = 3 Then
                Call CaricaDatiDatiSk_TabSerialiLotti()
            End If
        Else 'SE l'ARTICOLO è IN VARIANTI
            ' With no size type chosen, the size dialog opens for the article. The combo text is
            ' tested again afterwards, and if it is still empty the method ends with nothing
            ' moved.
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")
                Dim dlgTA As DlgTaglie = New DlgTaglie
                dlgTA.Owner = Me
                dlgTA.intIDarticolo = intIDArticolo
                dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                dlgTA.Owner = Me
                dlgTA.ShowDialog()
            End If
            'carico
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) <> 0 Then
                Dim int_ID_TipoDiTaglia As Integer
                If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                    int_ID_TipoDiTaglia = 0
                Else
                    int_ID_TipoDiTaglia = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
                End If

                ' If no sizes are linked to the chosen type, the dialog reopens limited by
                ' strCOndizWhere to that IDTaglia. Its new, delete and OK controls are hidden or
                ' disabled.
                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = False Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")
                    Dim dlgTA As DlgTaglie = New DlgTaglie
                    dlgTA.Owner = Me
                    dlgTA.intIDarticolo = intIDArticolo
                    dlgTA.strCOndizWhere = "WHERE IDTaglia = " & int_ID_TipoDiTaglia & ""
                    dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                    dlgTA.btnNuovo.Visible = False
                    dlgTA.btnDel.Enabled = False
                    dlgTA.btnOK.Visible = False
                    dlgTA.ShowDialog()
                End If
                ' The check is repeated after the dialog. The movement happens only if sizes now
                ' exist, but the grid below is refilled either way.
                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = True Then
                    MovimentaArticoliConVarianti("Carico", intIDArticolo, 0)
                End If
                'ricarico i dati in tabellla
                PopolaDgTaglieEColori(intIDArticolo, int_ID_TipoDiTaglia)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unloads stock with the same flow as CaricaArtInMagazzino, with three differences. An article
    ''' without an id stops with a message instead of being offered for registration. visSCarica
    ''' receives 0 for both trailing arguments. The supplier cost grid is not refreshed.
    ''' </summary>
    Public Sub ScaricaINMagazzino()
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")

            Exit Sub
        Else
            If VerificaLunghezzaNulla.Len2(Me.cmbMagazzino.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare il Magazzino di riferimento", "Attenzione")
                cmbMagazzino.Focus()
                Exit Sub
            Else
                intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            End If
        End If

        Dim strNomeCategoria As String
        If VerificaLunghezzaNulla.Len2(cmbCat.Text) = 0 Then
            strNomeCategoria = ""
        Else
            strNomeCategoria = cmbCat.Text
        End If
        cmbFornitore.Text = cmbFornitore.Text
        Dim intIDtipologiart As Integer = _RicavaIDTipologiart()
        Dim intIDTipologiaARticolo As Integer = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "", Nothing)

        If intIDtipologiart <> intIDTipologiaARticolo Then
            cl._sql_comando("UPDATE ARTICOLI SET IDTipologiaArticolo = " & intIDtipologiart & " WHERE IDArticolo = " & intIDArticolo & "", "")
        End If
        ' Tipologia 4 is sizes and colours. Every other kind uses the generic unload dialog and
        ' the worker choice below.
        If intIDtipologiart <> 4 Then
            AperturaForm.visSCarica(Me, Convert.ToInt32(txtIDArticolo.Text), 0, 0)

            ' Same worker rule as the load: the backup worker runs only with the service active,
            ' the drive gone and colBACK true.
            If clUSB.USB_Serv_Backup_Active Then
                Dim bitColBack As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo = " & intIDArticolo & "")
                If clUSB.USB_Drive_Backup_IsGone() = True And bitColBack = True Then
                    If BackgroundWorker_CaricaMagBackup.IsBusy <> True Then
                        BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                    End If
                Else
                    If BackgroundWorker_CaricoMag.IsBusy <> True Then
                        BackgroundWorker_CaricoMag.RunWorkerAsync()
                    End If

                End If

            Else
                If BackgroundWorker_CaricoMag.IsBusy <> True Then
                    BackgroundWorker_CaricoMag.RunWorkerAsync()
                End If

            End If

            ' Lot and serial articles refresh their tab after the unload.
            If intIDtipologiart = 2 Or intIDtipologiart = 3 Then
                Call CaricaDatiDatiSk_TabSerialiLotti()
            End If
        Else 'SE l'ARTICOLO è IN VARIANTI
            ' Same size type step as the load. If the dialog leaves the combo empty, nothing is
            ' unloaded.
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")
                Dim dlgTA As DlgTaglie = New DlgTaglie
                dlgTA.Owner = Me
                dlgTA.intIDarticolo = intIDArticolo
                dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                dlgTA.Owner = Me
                dlgTA.ShowDialog()
            End If
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) <> 0 Then
                Dim int_ID_TipoDiTaglia As Integer
                If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                    int_ID_TipoDiTaglia = 0
                Else
                    int_ID_TipoDiTaglia = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
                End If

                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = False Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")
                    Dim dlgTA As DlgTaglie = New DlgTaglie
                    dlgTA.Owner = Me
                    dlgTA.intIDarticolo = intIDArticolo
                    dlgTA.strCOndizWhere = "WHERE IDTaglia = " & int_ID_TipoDiTaglia & ""
                    dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                    dlgTA.btnNuovo.Visible = False
                    dlgTA.btnDel.Enabled = False
                    dlgTA.btnOK.Visible = False
                    dlgTA.ShowDialog()
                End If
                ' Runs only when sizes are linked to the type, with "Scarico" as the movement
                ' kind.
                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = True Then
                    MovimentaArticoliConVarianti("Scarico", intIDArticolo, 0)
                End If
                'ricarico i dati in tabellla
                PopolaDgTaglieEColori(intIDArticolo, int_ID_TipoDiTaglia)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adjusts stock once the stored tipologia is aligned with the form. Lot and serial articles (2
    ''' and 3) stop with a message. Sizes and colours (4) go through the size dialogs with
    ''' "Rettifica" and then leave. Every other tipologia opens visRettificaQta and refreshes the
    ''' text boxes.
    ''' </summary>
    Public Sub RettificaVariantiInMag()
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")

            Exit Sub
        Else
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        End If

        Dim intIDtipologiart As Integer = _RicavaIDTipologiart()
        Dim intIDTipologiaARticolo As Integer = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "", Nothing)


        If intIDtipologiart <> intIDTipologiaARticolo Then
            cl._sql_comando("UPDATE ARTICOLI SET IDTipologiaArticolo = " & intIDtipologiart & " WHERE IDArticolo = " & intIDArticolo & "", "")
        End If

        If intIDtipologiart = 2 Or intIDtipologiart = 3 Then
            MessageBoxAutoClose.Show("La rettifica per gli articoli con Lotti e seriale non è ancora disponibile", "Attenzione")
            Exit Sub

        ElseIf intIDtipologiart = 4 Then
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")
                Dim dlgTA As DlgTaglie = New DlgTaglie
                dlgTA.Owner = Me
                dlgTA.intIDarticolo = intIDArticolo
                dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                dlgTA.Owner = Me
                dlgTA.ShowDialog()
            End If

            ' Adjustment goes on only if a size type is present after the optional dialog.
            If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) <> 0 Then
                Dim int_ID_TipoDiTaglia As Integer
                If VerificaLunghezzaNulla.Len2(cmbTipoDiTaglia.Text) = 0 Then
                    int_ID_TipoDiTaglia = 0
                Else
                    int_ID_TipoDiTaglia = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
                End If

                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = False Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")
                    Dim dlgTA As DlgTaglie = New DlgTaglie
                    dlgTA.Owner = Me
                    dlgTA.intIDarticolo = intIDArticolo

                    dlgTA.strCOndizWhere = " WHERE IDTaglia = " & int_ID_TipoDiTaglia & " "
                    dlgTA.Text = My.Application.Info.Title & " - Elenco Taglie"
                    dlgTA.btnNuovo.Visible = False
                    dlgTA.btnDel.Enabled = False
                    dlgTA.btnOK.Visible = False
                    dlgTA.ShowDialog()
                End If
                If VerificaTaglieInseritePerTipologiaTaglie(int_ID_TipoDiTaglia) = True Then
                    MovimentaArticoliConVarianti("Rettifica", intIDArticolo, 0)
                End If
                'ricarico i dati in tabellla
                PopolaDgTaglieEColori(intIDArticolo, int_ID_TipoDiTaglia)
            End If
            ' Leaving here keeps the generic adjustment dialog below from also opening for variant
            ' articles.
            Exit Sub
        End If
        AperturaForm.visRettificaQta(Me, intIDArticolo)
        ' The fields are reloaded for the article so the adjusted quantity shows.
        PopolaTextBox(intIDArticolo)
    End Sub
    ''' <summary>
    ''' Shows the name of the grid's first column.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        MessageBoxAutoClose.Show(dgTaglieEColori.Columns().Item(0).Name, "Attenzione")
    End Sub

    ''' <summary>
    ''' Shows the tipologia id worked out from the form.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        MessageBoxAutoClose.Show(_RicavaIDTipologiart(), "Attenzione")
    End Sub
    ''' <summary>
    ''' True while a new article is being prepared. NuovoArticoloPerDuplicazione sets it, and the
    ''' tipologia buttons then skip the database lookup and use 0.
    ''' </summary>
    Dim Registra As Boolean
    Public intTipoDocAttivo As Integer
    Public bitInserimentoDaDoc As Boolean
    ''' <summary>
    ''' Refills the tipologia combo with the first four kinds (0 to 3) and selects the name for the
    ''' current id. That is the stored id when Registra is False and 0 when it is True. With
    ''' Registra False, txtIDArticolo must hold the article id.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim intIDTipologiaart As Integer
        If Registra = False Then
            intIDTipologiaart = Convert.ToInt32(SQL_RicavaIDTipologiaArticolo(txtIDArticolo.Text))
        Else
            intIDTipologiaart = 0
        End If

        cmbTipologiaArticolo.Items.Clear()
        cmbTipologiaArticolo.Items.Insert(0, "Articolo con Magazzino")
        cmbTipologiaArticolo.Items.Insert(1, "Articolo Assemblato")
        cmbTipologiaArticolo.Items.Insert(2, "Articolo Con Lotti/Scadenze")
        cmbTipologiaArticolo.Items.Insert(3, "Articolo con Numero Seriale")
        cmbTipologiaArticolo.Text = _RicavaNomeTipologiaArt(intIDTipologiaart)


    End Sub

    ''' <summary>
    ''' Like Button4_Click, but it lists all six kinds, adding sizes and colours (4) and no-stock
    ''' service (5). The insert positions match the ids in the Select Case of
    ''' NuovoArticoloPerDuplicazione.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim intIDTipologiaart As Integer
        If Registra = False Then
            intIDTipologiaart = Convert.ToInt32(SQL_RicavaIDTipologiaArticolo(txtIDArticolo.Text))
        Else
            intIDTipologiaart = 0
        End If

        cmbTipologiaArticolo.Items.Clear()
        cmbTipologiaArticolo.Items.Insert(0, "Articolo con Magazzino")
        cmbTipologiaArticolo.Items.Insert(1, "Articolo Assemblato")
        cmbTipologiaArticolo.Items.Insert(2, "Articolo Con Lotti/Scadenze")
        cmbTipologiaArticolo.Items.Insert(3, "Articolo con Numero Seriale")
        cmbTipologiaArticolo.Items.Insert(4, "Articolo Taglie e Colori")
        cmbTipologiaArticolo.Items.Insert(5, "Articolo/Servizio Senza Magazzino")
        cmbTipologiaArticolo.Text = _RicavaNomeTipologiaArt(intIDTipologiaart)

    End Sub

    ''' <summary>
    ''' Both option handlers filter the serial and lot grid again for the current article and
    ''' tipologia. An empty id is sent as 0.
    ''' </summary>
    Private Sub opzVisFornitori_Click(sender As System.Object, e As System.EventArgs) Handles opzVisFornitori.Click
        Dim intIDtipologiart As Integer = _RicavaIDTipologiart()
        Dim intIDArt As Integer
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            intIDArt = 0
        Else
            intIDArt = Convert.ToInt32(txtIDArticolo.Text)
        End If

        Call FiltraSerialiLottiXIDArticolo(intIDArt, intIDtipologiart)
    End Sub
    Private Sub opzRaggruppaPerDataScad_Click(sender As System.Object, e As System.EventArgs) Handles opzRaggruppaPerDataScad.Click
        Dim intIDtipologiart As Integer = _RicavaIDTipologiart()
        Dim intIDArt As Integer
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            intIDArt = 0
        Else
            intIDArt = Convert.ToInt32(txtIDArticolo.Text)
        End If

        Call FiltraSerialiLottiXIDArticolo(intIDArt, intIDtipologiart)
    End Sub

    ''' <summary>
    ''' Shows the tipologia, the intIDArticolo field as left by the last stock action, and the size
    ''' type id. Convert.ToInt32 turns a Nothing SelectedValue into 0.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)

        Dim inttaglia As Integer = Convert.ToInt32(Me.cmbTipoDiTaglia.SelectedValue)
        Dim intIDTipologiaart As Integer = _RicavaIDTipologiart()
        MessageBoxAutoClose.Show("intIDTipologiaArt = " & intIDTipologiaart & vbCrLf & _
                                 "intIDArticolo = " & intIDArticolo & vbCrLf & _
                                 "intIDTaglia = " & inttaglia, "Attenzione")

    End Sub

    ''' <summary>
    ''' Opens the unit form with intElementoSel at 0, then repopulates both unit combos. The earlier
    ''' texts are saved first and restored, because repopulating replaces the items. If
    ''' intElementoSel is non-zero on return, that value is selected in cmbUmPeso. Otherwise the
    ''' earlier weight text is put back, or cleared if there was none. Any exception is caught and
    ''' dropped without a message.
    ''' </summary>
    Private Sub btnViewUM2_Click(sender As System.Object, e As System.EventArgs) Handles btnViewUM2.Click
        Try
            intElementoSel = 0
            AperturaForm.visUM()

            Dim strelemsel As String = Me.cmbUmPeso.Text
            Dim strelemsel2 As String = Me.cmbUmDimensione.Text

            Call PopolacmbUM()
            Call PopolacmbUM2()
            Me.cmbUmDimensione.Text = strelemsel2
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If VerificaLunghezzaNulla.Len2(strelemsel) = 0 Then
                    Me.cmbUmPeso.Text = Nothing
                Else
                    Me.cmbUmPeso.Text = strelemsel
                End If
            Else
                Me.cmbUmPeso.SelectedValue = intElementoSel


            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Path of the article image. It is shown as the picture's tooltip and cleared when a duplicate
    ''' is prepared.
    ''' </summary>
    Dim _PathFileAllegato As String
    Private Sub pbFotoArt_MouseEnter(sender As Object, e As System.EventArgs) Handles pbFotoArt.MouseEnter
        ToolTip2.ToolTipTitle = "Percorso immagine Articolo"
        ToolTip2.SetToolTip(Me.pbFotoArt, _PathFileAllegato)
    End Sub
    ''' <summary>
    ''' The save hint appears only when an image path is held.
    ''' </summary>
    Private Sub btnInsFotoCover_MouseEnter(sender As Object, e As System.EventArgs) Handles btnInsFotoCover.MouseEnter
        If _PathFileAllegato <> Nothing Then
            ToolTip2.SetToolTip(Me.btnInsFotoCover, "Per Salvare l'immagine cliccare sul pulsante modifica.")
        End If

    End Sub
    ''' <summary>
    ''' intElementoSel is reset before closing, so a later unit selection starts from 0.
    ''' </summary>
    Private Sub btnCloseArt_Click(sender As System.Object, e As System.EventArgs)
        intElementoSel = 0

        Me.Close()
    End Sub

    ''' <summary>
    ''' Prepares the form to insert a new article from the current one. It clears fields and
    ''' counters, closes dlgArticoli if open, loads default accounts, and empties the dependent
    ''' grids. It then applies the tipologia named in the combo and finally zeroes intIDArticolo.
    ''' Registra set to True switches the buttons to insert mode.
    ''' </summary>
    Public Sub NuovoArticoloPerDuplicazione()

        'IMPOSTO STATUS BAR SU NESSUN MAGAZZINO
        cmbMagazzino.SelectedIndex = 0
        ' The warehouse combo goes back to its first entry, and the status label reads not
        ' selected.
        lblMagUbicazione.Text = "non selezionato"

        ' From here the tipologia buttons no longer query the database for this article.
        Registra = True
        lblErrCodArt.Visible = False
        lblErrBarcode.Visible = False
        PulisciCampiPerDuplicazione()
        intLastCountBarcode = 0
        intLastCountBarcodeStockArticoli = 0
        _PathFileAllegato = Nothing

        'carico articolo
        Dim booleanForm As Boolean
        ' Any open dlgArticoli is closed before the form is reset.
        booleanForm = VerificaFormAperto("dlgArticoli")
        If booleanForm = True Then
            ChiusuraForm_dlgArticoli()
        End If

        'carichiamo il conto Predefinito X Aprire il fornitore
        ImpostaControPartitaVenditaPredef()
        ' Together with the call above, loads the default sale and purchase accounts for the new
        ' article.
        ImpostaControPartitaAcqPredef()

        TabPanello.SelectedIndex = 0
        ' Grids filtered with id 0 show empty lists for the article not yet saved.
        Call FiltraBarcodeAssociatiPerArticolo(0)
        ' Unlike its neighbours, this call receives intIDArticolo, which still holds the previous
        ' article's id because the field is zeroed only at the end.
        Call FiltraArtAssemblXIDArticolo(intIDArticolo)
        Call FiltraRapportoVenditeAcqXIDArt(0)
        Call FiltraSerialiLottiXIDArticolo(0, 0)
        Call PopolaDgTaglieEColori(0, 0)
        Dim decPrzAcq As Decimal
        If VerificaLunghezzaNulla.Len2(txtPrzAcq4Dec.Text) = 0 Then
            ' Assigning Nothing to a Decimal gives 0, so an empty price starts the price lists at
            ' 0.
            decPrzAcq = Nothing
        Else
            decPrzAcq = CDec(txtPrzAcq4Dec.Text)
        End If

        ' The price lists start from the purchase price, with every other argument at 0.
        Call InizializzaListiniInDatagrd(0, 0, decPrzAcq, 0, 0, 0, 0, 0, 0)
        btnRegArt.Text = "Inserisci"
        MnuInseriscieDuplica.Text = "Inserisci" & vbNewLine & "e Duplica"
        txtBarcode.Focus()
        Dim strTipo As String = Trim(cmbTipologiaArticolo.Text)
        Dim intIDtipologia As Integer
        ' Maps the combo text to a tipologia id. Text that matches no case leaves intIDtipologia
        ' at its Integer default 0, the same as "Articolo con Magazzino".
        Select Case strTipo
            Case "Articolo con Magazzino"
                intIDtipologia = 0
            Case "Articolo Assemblato"
                intIDtipologia = 1
            Case "Articolo Con Lotti/Scadenze"
                intIDtipologia = 2
            Case "Articolo con Numero Seriale"
                intIDtipologia = 3
            Case "Articolo Taglie e Colori"
                intIDtipologia = 4
            Case "Articolo/Servizio Senza Magazzino"
                intIDtipologia = 5
        End Select
        'impostiamo la grid dei serali LOTTI e listini
        Call SelezionaTipologiaArticolo(intIDtipologia)


        ' Zeroed last, after the grids and the tipologia setup that still needed the earlier
        ' value.
        intIDArticolo = 0

    End Sub

    ''' <summary>
    ''' Carica l'articolo intIDArt nella scheda, come la selezione da btnSelArticoli.
    ''' </summary>
    Public Sub FIltraArticolo(ByVal intIDArt As Integer)
        intIDArticolo = intIDArt
        PopolaTextBox(intIDArticolo)
        TabPanello.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Prepara la scheda per un nuovo articolo. I chiamanti svuotano prima i campi con PulisciCampi;
    ''' il resto (registrazione in inserimento, contropartite, griglie vuote, listini, tipologia) è
    ''' quello di NuovoArticoloPerDuplicazione.
    ''' </summary>
    Public Sub NuovoArticolo()
        NuovoArticoloPerDuplicazione()
    End Sub
End Class
