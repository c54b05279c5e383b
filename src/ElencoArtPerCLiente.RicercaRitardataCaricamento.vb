Partial Public Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restarts the search delay on every edit, so the search does not run on each keystroke.
    ''' </summary>
    Private Sub ElencoArtPerCLiente_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        MostraSuggerimentoGriglia()

        ' Focus rapido sulla tab articoli attivi dopo apertura
        If TabPageArticoli.SelectedTab Is SkArticoliCliente Then
            txtCodArtSearch.Select()
        ElseIf TabPageArticoli.SelectedTab Is SkArticoliInVisione Then
            dgArtInVIsione.Select()
        End If
    End Sub

    Private Sub dgArtAssociati_Enter(sender As Object, e As EventArgs) Handles dgArtAssociati.Enter
        MostraSuggerimentoGriglia()
    End Sub

    Private Sub txtQta_Enter(sender As Object, e As EventArgs) Handles txtQta.Enter
        lblSuggerimentoTasti.Text = "Digita la quantità" & vbCrLf & "• INVIO inserisce l’articolo"
    End Sub

    ''' <summary>
    ''' This is the only handler here that makes the hint label visible. The other hint handlers
    ''' only change its text.
    ''' </summary>
    Private Sub TextBoxRicerca_Enter(sender As Object, e As EventArgs) _
    Handles txtCodArtSearch.Enter,
            txtDescrizioneSearch.Enter,
            txtBarcodeSearch.Enter

        lblSuggerimentoTasti.Visible = True
        lblSuggerimentoTasti.Text = "Digita un valore per cercare " & vbCrLf &
                                "TAB passa al campo successivo"
    End Sub


    Private Sub MostraSuggerimentoGriglia()
        lblSuggerimentoTasti.Text = "↑ ↓ Seleziona l’articolo" & vbCrLf &
                                " INVIO passa alla quantità"
    End Sub


    ''' <summary>
    ''' Stores the document type that Load reads to decide whether to show the items-in-view tab. It
    ''' therefore has to be called before the form loads, or that check sees the old value.
    ''' </summary>
    Public Sub TipoDocAttivo(ByVal intTipoDoc As Integer)
        intTIpoDocAttivo = intTipoDoc
    End Sub

    ''' <summary>
    ''' Points the form at a customer and reloads the grid with that customer's linked products. The
    ''' same ID is stored both as customer and as anagrafica.
    ''' </summary>
    Public Sub caricaDati(ByVal intIDCliente As Integer)
        Try
            _intIDCliente = intIDCliente
            _intIDAnagrafica = intIDCliente
            ' Each new load goes back to the limited list, so the record-limit label and the
            ' show-all button are hidden until a filter shows them again.
            _mostraTuttiArticoli = False
            If lblInfoLimiteRecord IsNot Nothing Then lblInfoLimiteRecord.Visible = False
            If btnMostraTuttiArticoli IsNot Nothing Then btnMostraTuttiArticoli.Visible = False

            ' The filter is built as an SQL fragment. For example, an ID of 25 gives " AND
            ' AC.IDAnagrafica = 25 ".
            Filtra(String.Format(" AND AC.IDAnagrafica = {0} ", _intIDAnagrafica))

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ElencoArtPerCLiente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' The timer is stopped here so no search fires before the user types. It is started only
        ' by the text-change handler.
        tmrRicerca.Interval = MAX_ARTICOLI_AVVIO
        tmrRicerca.Stop()

        'filtro ultimo prezzo
        InizializzaFiltroDataUltimoPrezzo()
        ' Default: disponibile solo tipo 4 e 14 e opzione ultimo prezzo cliente
        AggiornaVisibilitaFiltroDataUltimoPrezzo()

        ' ✅ Gestione visibilità tab Articoli in visione
        TabPageArticoli.TabPages.Remove(SkArticoliInVisione)

        If Mod_CreaFileFunzAgg._AttivaProcedArtInVIsione_Taldevex() Then
            ' Document types 2 and 16 are the DDT Uscita and Fattura Immediata cases named in the
            ' comment below.
            If intTIpoDocAttivo = 2 Or intTIpoDocAttivo = 16 Then
                TabPageArticoli.TabPages.Add(SkArticoliInVisione) ' ogni apertura, la tab viene riaggiunta solo se l’azienda ha la funzione attiva e siamo in DDT Uscita o Fattura Immediata
            End If
        End If

        ' Restores the saved price source so exactly one option is checked. If the saved text
        ' matches none of the three names, the radio buttons keep their designer defaults.
        If _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzPrzListinoEScNominativo" Then
            opzPrzListinoEScNominativo.Checked = True
            opzPrzEScAssociati.Checked = False
            opzUltimoPrezzoCliente.Checked = False
        ElseIf _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzPrzEScAssociati" Then
            opzPrzListinoEScNominativo.Checked = False
            opzPrzEScAssociati.Checked = True
            opzUltimoPrezzoCliente.Checked = False
        ElseIf _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzUltimoPrezzoCliente" Then
            opzPrzListinoEScNominativo.Checked = False
            opzPrzEScAssociati.Checked = False
            opzUltimoPrezzoCliente.Checked = True
        End If


        ' Default: disponibile solo tipo 4 e 14 e opzione ultimo prezzo cliente
        AggiornaVisibilitaFiltroDataUltimoPrezzo()

        PopolaCmbMagazzino()
        ' A user tied to a warehouse gets that warehouse, and the combo is locked so it can't be
        ' changed. Otherwise the parameter default is used, and if that is 0, warehouse 1 is used.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            Dim intIDMag As Integer = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            cmbMagazzino.SelectedValue = intIDMag
        Else
            Dim intIDMAgazzinoDefault As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            If intIDMAgazzinoDefault <> 0 Then
                cmbMagazzino.SelectedValue = intIDMAgazzinoDefault
            Else
                cmbMagazzino.SelectedValue = 1
            End If

        End If

        ' The numeric format string is built from the configured decimal count. For example, 2
        ' decimals gives "N2", so 12.5 shows as 12.50.
        col_Sconto1.DefaultCellStyle.Format = "N" & _NumDecSconti()
        col_Sconto2.DefaultCellStyle.Format = "N" & _NumDecSconti()
        col_Sconto3.DefaultCellStyle.Format = "N" & _NumDecSconti()

        Prezzo.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        col_PrezzoScontato.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())

        ' Runs only when a customer is already set, as it is when caricaDati ran before the form
        ' was shown. With no customer, the grid stays empty until caricaDati is called.
        If _intIDAnagrafica <> 0 Then
            Filtra(FiltroRicercaArticoliCliente())
        End If


    End Sub


    Private Sub RicercaArticoli_TextChanged(sender As Object, e As EventArgs) _
    Handles txtCodArtSearch.TextChanged,
            txtDescrizioneSearch.TextChanged,
            txtBarcodeSearch.TextChanged

        ' Stop followed by Start resets the countdown. The search therefore runs once, after
        ' typing has paused for the whole interval.
        tmrRicerca.Stop()
        tmrRicerca.Start()
    End Sub


    Private Sub tmrRicerca_Tick(sender As Object, e As EventArgs) Handles tmrRicerca.Tick
        ' The timer is stopped before searching so one pause in typing gives exactly one search,
        ' not a repeat on every interval.
        tmrRicerca.Stop()
        ApplicaFiltroRicerca()
    End Sub


End Class
