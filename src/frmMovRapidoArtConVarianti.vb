Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.CompilerServices
Imports System.Data.Sql
Imports System.Data.SqlClient
''' <summary>
''' Records one stock movement for a single size and colour variant of an article. The caller passes
''' the article, variant, current stock, account IDs, VAT code and purchase cost to Inizializza,
''' which fills the combos from the database and picks the warehouse. The three radio buttons switch
''' between adjustment (a new total stock), load and unload; they also enable the counterparty and
''' account panels and reload the counterparty list. The net, VAT-inclusive and 4-decimal net price
''' boxes are kept in step whenever one of them loses focus. Changing the size, colour or warehouse
''' recomputes the displayed stock through FiltraGiacenza, and btnConferma validates the input
''' before EseguiOperazione writes the movement and refreshes the article's stock and prices.
''' </summary>
Public Class frmMovRapidoArtConVarianti

    ''' <summary>
    ''' Database helper used for the direct scalar and dataset queries in this form: the warehouse
    ''' lookup, the colour list and the stock sum.
    ''' </summary>
    Dim cl As New SqlServerDatabase

    Private Sub frmMovRapidoArtConVarianti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the form icon with the one returned by IconaProgramma when the form loads.
        Icon = IconaProgramma()
    End Sub

    Dim intIDTaglia As Integer
    Dim intIDArticolo As Integer
    Dim intIDCOlore As Integer
    Dim strColore As String
    Dim strTaglia As String
    Dim NomeFormAttivo As String
    Dim strNomeArticolo As String
    Dim intIDMagazzino As Integer
    ''' <summary>
    ''' Stock of the current variant in the chosen warehouse. It is held as a Single despite the int
    ''' prefix. Inizializza seeds it from the caller and FiltraGiacenza overwrites it. The
    ''' adjustment branch uses it as the baseline when it turns the new total into a load or an
    ''' unload.
    ''' </summary>
    Dim intQtàDisponibile As Single
    ''' <summary>
    ''' Account type ID passed to the movement insert. It is reset to 0 for adjustments and set to
    ''' the purchase or sales account for loads and unloads.
    ''' </summary>
    Dim intIDTipoCOnto As Integer
    Dim intIDContoVend As Integer
    Dim intIDContoAcq As Integer
    Dim intIDAliqIva As Integer
    Dim valPrzAcq4dec As Decimal
    Dim _Serv_Backup_Active As Boolean
    Dim _Drive_Backup_IsGone As Boolean
    Dim _colBack As Boolean


    Public Sub InizializzaPerSpostamentoMerce()

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown. It stores the variant identity in the fields and
    ''' fills every combo. Only then does it set texts and selected values, because those
    ''' assignments only match items once each DataSource is bound.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Windows.Forms.Form, ByVal strArticolo As String,
                           ByVal int_IDtaglia As Integer, ByVal int_IDArt As Integer, ByVal int_IDCOlore As Integer,
                           ByVal str_Colore As String, ByVal str_Taglia As String,
                           ByVal Val_Giacenza As Single, ByVal int_IDContoVend As Integer,
                           ByVal int_IDContoAcq As Integer, ByVal int_IDAliqIva As Integer, ByVal val_przAcq4dec As Decimal)

        NomeFormAttivo = frm.Name
        strNomeArticolo = strArticolo
        intIDTaglia = int_IDtaglia
        intIDArticolo = int_IDArt

        intIDCOlore = int_IDCOlore
        strColore = str_Colore
        strTaglia = str_Taglia

        lblArticolo.Text = Trim(strNomeArticolo)
        lblTaglia.Text = strTaglia

        ' The form always opens in adjustment mode, so the quantity box means the new total stock
        ' and not a difference.
        opzRettifica.Checked = True
        lblQta.Text = "Nuova Giacenza"

        intQtàDisponibile = Val_Giacenza
        intIDContoVend = int_IDContoVend
        intIDContoAcq = int_IDContoAcq
        intIDAliqIva = int_IDAliqIva
        valPrzAcq4dec = val_przAcq4dec


        ' The size list must be filled before cmbTaglie.Text is set below. Otherwise the text of a
        ' DropDownList combo cannot match an item.
        POpolaTaglieDisponibili()
        popolaColori()
        PopolaCmbMagazzino()
        PopolaCmbIva()
        PopolaTipoConto()

        cmbColori.Text = strColore
        cmbTaglie.Text = strTaglia

        ' No account is preselected, because adjustments are written with account 0.
        intIDTipoCOnto = 0

        ' A non-zero result locks the warehouse combo to the warehouse stored for the connected
        ' user, so that user cannot move stock elsewhere.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            Dim intIDMagazz As Integer =
                cl._sqlScalar_int(
                    "SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'")
            cmbMagazzino.SelectedValue = intIDMagazz
        Else
            ' With no user warehouse, the default comes from the parameters table. An Integer
            ' compared with Nothing is compared with 0, so a zero parameter falls back to
            ' warehouse 1.
            Dim intIDMagazz As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI")
            If intIDMagazz <> Nothing Then
                cmbMagazzino.SelectedValue = intIDMagazz
            Else
                cmbMagazzino.SelectedValue = 1
            End If
        End If

        ' Captured after the selection so that FiltraGiacenza and the lookups later use the same
        ' warehouse as the combo.
        intIDMagazzino = cmbMagazzino.SelectedValue
        cmbCodiceIVA.SelectedValue = intIDAliqIva
        ' Shows the stock passed by the caller. It is not recomputed here, so it holds until the
        ' size, colour or warehouse changes.
        txtQtàDisponibile.Text = intQtàDisponibile
        cmbTipoConto.SelectedValue = intIDTipoCOnto
        opzAggiornaPrezzo.Checked = False
        ' Updating the purchase price only makes sense for a load, so the box stays off and
        ' disabled until opzCarico is clicked.
        opzAggiornaPrezzo.Enabled = False

        ' A zero cost fills all three boxes with formatted zeros. Otherwise the 4-decimal box
        ' keeps full precision, and the gross price is computed from that text with the caller's
        ' VAT code ID rather than from the rounded display value.
        If val_przAcq4dec = 0 Then
            txtPrz4Dec.Text = FormatNumber(0, 4)
            txtPrezzoU.Text = FormatNumber(0, SQL_intNumDecPrz)
            txtPrezzoUIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
        Else
            txtPrz4Dec.Text = FormatNumber(val_przAcq4dec, 4)
            txtPrezzoU.Text = FormatNumber(val_przAcq4dec, SQL_intNumDecPrz)
            txtPrezzoUIvato.Text =
                FormatNumber(CalcoloIVA(CDec(txtPrz4Dec.Text), intIDAliqIva), SQL_intNumDecPrz)
        End If

    End Sub

    ''' <summary>
    ''' Switches to load mode. It highlights this option and resets the other two, enables the price
    ''' update and the counterparty and account panels, and preselects the purchase account passed
    ''' to Inizializza.
    ''' </summary>
    Private Sub opzCarico_Click(sender As Object, e As EventArgs) Handles opzCarico.Click
        opzCarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzCarico.ForeColor = Color.White

        opzScarico.BackColor = Color.Transparent
        opzScarico.ForeColor = Color.Black
        opzRettifica.BackColor = Color.Transparent
        opzRettifica.ForeColor = Color.Black

        opzAggiornaPrezzo.Checked = False
        opzAggiornaPrezzo.Enabled = True
        panNominativo.Enabled = True
        ' The previous counterparty is cleared before the list is rebound, so no ID from another
        ' mode survives into the new list.
        cmbRagSociale.Text = Nothing
        txtIDNominativo.Text = Nothing
        lblQta.Text = "Qtà da Caricare"
        ' Binds rows with bitFornitore set. Right after binding, the combo's current row gives
        ' txtIDNominativo an ID, so confirming without touching the combo uses that row.
        PopolacmbFornitori()
        txtIDNominativo.Text = cmbRagSociale.SelectedValue
        cmbTipoConto.SelectedValue = intIDContoAcq
        panTipoCOnto.Enabled = True
        cmbRagSociale.Focus()
    End Sub

    ''' <summary>
    ''' Switches to unload mode. It works like the load handler, but binds rows with bitCliente
    ''' set, keeps the price update disabled and preselects the sales account.
    ''' </summary>
    Private Sub opzScarico_Click(sender As Object, e As EventArgs) Handles opzScarico.Click
        opzScarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzScarico.ForeColor = Color.White
        opzCarico.BackColor = Color.Transparent
        opzCarico.ForeColor = Color.Black
        opzRettifica.BackColor = Color.Transparent
        opzRettifica.ForeColor = Color.Black

        opzAggiornaPrezzo.Checked = False
        opzAggiornaPrezzo.Enabled = False
        panNominativo.Enabled = True

        cmbRagSociale.Text = Nothing
        txtIDNominativo.Text = Nothing
        lblQta.Text = "Qtà da scaricare"
        PopolacmbClienti()
        txtIDNominativo.Text = cmbRagSociale.SelectedValue
        cmbTipoConto.SelectedValue = intIDContoVend
        panTipoCOnto.Enabled = True
        cmbRagSociale.Focus()
    End Sub

    ''' <summary>
    ''' Returns to adjustment mode. The counterparty and account panels are disabled and emptied,
    ''' because an adjustment is written with no counterparty and account 0, and the quantity box
    ''' becomes the new total.
    ''' </summary>
    Private Sub opzRettifica_Click(sender As Object, e As EventArgs) Handles opzRettifica.Click
        opzRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzRettifica.ForeColor = Color.White
        opzScarico.BackColor = Color.Transparent
        opzScarico.ForeColor = Color.Black
        opzCarico.BackColor = Color.Transparent
        opzCarico.ForeColor = Color.Black

        lblQta.Text = "Nuova Giacenza"
        panNominativo.Enabled = False
        cmbRagSociale.Text = Nothing
        txtIDNominativo.Text = Nothing
        cmbTipoConto.Text = Nothing
        opzAggiornaPrezzo.Checked = False
        opzAggiornaPrezzo.Enabled = False
        panTipoCOnto.Enabled = False
        txtNuovaQta.Focus()
    End Sub

    Sub PopolacmbFornitori()
        Dim fornit As Boolean = True
        ' The Boolean is concatenated as the text True, which SQL Server converts to bit 1. The
        ' resulting filter clause is appended by SQL_DSAnagrafica.
        Dim dsStrutt = SQL_DSAnagrafica(" AND bitFornitore = '" & fornit & "'")

        ' DisplayMember and ValueMember are set here to the ANAGRAFICA columns, replacing the
        ' designer's DisplayMember and ValueMember, so SelectedValue returns IDAnagrafica.
        cmbRagSociale.DataSource = dsStrutt.Tables("ANAGRAFICA")
        cmbRagSociale.DisplayMember = "DescrizioneNominativo"
        cmbRagSociale.ValueMember = "IDAnagrafica"
    End Sub

    Sub PopolacmbClienti()
        Dim clienti As Boolean = True
        Dim dsStrutt = SQL_DSAnagrafica(" AND bitCliente = '" & clienti & "'")

        cmbRagSociale.DataSource = dsStrutt.Tables("ANAGRAFICA")
        cmbRagSociale.DisplayMember = "DescrizioneNominativo"
        cmbRagSociale.ValueMember = "IDAnagrafica"
    End Sub

    ''' <summary>
    ''' Fills the size combo from the single TabTaglie row of the article's size scheme. Every
    ''' column after the first two holds one size label, and empty labels are skipped. When no row
    ''' exists, the method returns and the combo stays empty.
    ''' </summary>
    Public Sub POpolaTaglieDisponibili()
        Dim dsTaglie =
                MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & intIDTaglia & "'", Nothing)

        If dsTaglie.Tables("TabTaglie").Rows.Count = 0 Then Exit Sub
        For Each c As DataColumn In dsTaglie.Tables("TabTaglie").Columns
            If c.Ordinal > 1 Then
                If dsTaglie.Tables(0).Rows(0)(c.ColumnName).ToString() Is Nothing = True Then
                Else
                    If Len2(dsTaglie.Tables(0).Rows(0)(c.ColumnName).ToString()) = 0 Then
                    Else
                        Dim strTaglia As String = dsTaglie.Tables(0).Rows(0)(c.ColumnName).ToString()
                        cmbTaglie.Items.Add(strTaglia)
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The WHERE clause tests columns of TabColoriAbilitatiXTaglie, so only colours that have a row
    ''' for this article and size scheme survive the outer join. They are listed alphabetically,
    ''' with IDColore as the combo value.
    ''' </summary>
    Public Sub popolaColori()

        Dim sql As String
        sql =
            "SELECT TabColori.IDColore, TabColori.DescrizioneColore, TabColoriAbilitatiXTaglie.IDTaglia, TabColoriAbilitatiXTaglie.Abilitato FROM TabColori FULL OUTER JOIN TabColoriAbilitatiXTaglie ON TabColori.IDColore = TabColoriAbilitatiXTaglie.IDColore WHERE (TabColoriAbilitatiXTaglie.IDTaglia = '" &
            intIDTaglia & "') AND (TabColoriAbilitatiXTaglie.IDArticolo ='" & intIDArticolo &
            "')  ORDER BY DescrizioneColore"

        Dim ds_coloriXtaglie = cl._DataSet(sql, "TabColori")

        cmbColori.DataSource = ds_coloriXtaglie.Tables("TabColori")
        cmbColori.DisplayMember = "DescrizioneColore"
        cmbColori.ValueMember = "IDColore"
    End Sub

    ''' <summary>
    ''' Binds every warehouse with IDMagazzino as the value, which is what Inizializza and
    ''' FiltraGiacenza read through SelectedValue.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()
        Dim dsStrutt = MosSQL_tabelle.SQL_DSTabMagazzini(Nothing)

        cmbMagazzino.DataSource = dsStrutt.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' The value member here is IDTipoConto, not the designer's CodiceRegistro, so assigning
    ''' intIDContoAcq or intIDContoVend to SelectedValue selects by account-type ID.
    ''' </summary>
    Sub PopolaTipoConto()
        Dim dsTipoConto = MosSQL_tabelle.DS_Tab_TipoConto(Nothing, Nothing)

        cmbTipoConto.DataSource = dsTipoConto.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"

    End Sub

    ''' <summary>
    ''' Binds VAT codes with IDCodiceIva as the value. Inizializza and the price handlers pass that
    ''' ID, not a percentage, to CalcoloIVA and scorporoIVA.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim dsTabella = SQL_DSTabellaCodiciIva(Nothing)

        cmbCodiceIVA.DataSource = dsTabella.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub

    Private Sub cmbRagSociale_GotFocus(sender As Object, e As EventArgs) Handles cmbRagSociale.GotFocus
        YellowColor(cmbRagSociale)
    End Sub

    Private Sub cmbRagSociale_LostFocus(sender As Object, e As EventArgs) Handles cmbRagSociale.LostFocus
        WhiteColor(cmbRagSociale)
    End Sub

    ''' <summary>
    ''' Keeps txtIDNominativo in step while the user types. Empty text writes 0, which
    ''' EseguiOperazione treats as no counterparty. Any conversion error is caught and leaves the
    ''' previous ID in place.
    ''' </summary>
    Private Sub cmbRagSociale_TextChanged(sender As Object, e As EventArgs) Handles cmbRagSociale.TextChanged
        Try
            Dim IDCliente As Integer

            If Len2(cmbRagSociale.Text) = 0 Then
                IDCliente = 0
                txtIDNominativo.Text = IDCliente
            Else
                IDCliente = cmbRagSociale.SelectedValue
                txtIDNominativo.Text = IDCliente
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a list selection the ID is copied through Convert.ToInt32, which yields 0 for a null
    ''' value. Empty text clears both boxes instead.
    ''' </summary>
    Private Sub cmbRagSociale_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRagSociale.SelectedIndexChanged
        Try
            Dim IDCliente As Integer
            If Len2(cmbRagSociale.Text) = 0 Then
                IDCliente = 0
                cmbRagSociale.Text = Nothing
                txtIDNominativo.Text = Nothing
            Else
                IDCliente = Convert.ToInt32(cmbRagSociale.SelectedValue)
                txtIDNominativo.Text = IDCliente
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Performs the movement. It checks for a counterparty outside adjustment mode, asks for
    ''' confirmation, reads the article's master data, then takes one of three branches. Each branch
    ''' inserts the movement and then refreshes the stock stored in ARTICOLI.
    ''' </summary>
    Sub EseguiOperazione()
        If opzRettifica.Checked <> True Then
            ' An empty ID or the text 0 (written by the TextChanged handler) both mean that no
            ' archived counterparty is selected.
            If Len2(txtIDNominativo.Text) = 0 Or Trim(txtIDNominativo.Text) = "0" Then
                MessageBox.Show("Selezionare un Cliente/Fornitore presente in Archivio!", "Attenzione",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbRagSociale.Focus()
                Exit Sub
            End If
        End If

        If MessageBox.Show("Procedere con l'operazione", "Messaggio di conferma", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Going through ToShortDateString drops the time of day, so the movement is dated at
        ' midnight of the picked day. The year below is taken from this value.
        Dim orario As Date = dteDataOperazione.Value.ToShortDateString
        Dim CodiceArticolo As String
        Dim NomeArticolo As String
        Dim NomeMag As String
        Dim IDMagazzino As Integer
        Dim IDUtente As Integer
        Dim IDTipologiaArticolo As Integer
        Dim IDCategoria As Integer
        Dim CategoriaArticolo As String
        Dim IDCodiceIVA As Integer
        Dim AliqIva As Decimal

        Dim ValoreUnitario As Single
        Dim ID_GruppoOpLink As Integer
        Dim DataScaricoLink As Date?
        Dim idOperazCarDaLink As Integer

        NomeMag = cmbMagazzino.Text
        NomeArticolo = Trim(lblArticolo.Text)
        Dim Annodoc As Integer = Convert.ToInt32(orario.Year)
        Dim IDColore As Integer
        Dim IDTaglia As Integer

        Dim IDOperReso As Integer
        Dim NumCarta As String
        Dim IDNumSerie As Integer


        IDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        IDUtente = intIDUtenteConnesso
        ValoreUnitario = 0
        ID_GruppoOpLink = 0
        DataScaricoLink = Nothing

        idOperazCarDaLink = 0
        IDColore = 0
        IDTaglia = 0
        NumCarta = Nothing
        IDNumSerie = 0

        strTaglia = cmbTaglie.Text
        strColore = cmbColori.Text


        ' Reads code, type, category and VAT code from the article record. If several rows came
        ' back, the last row's values would be the ones used. The VAT rate written on the movement
        ' comes from the article's VAT code, not from cmbCodiceIVA.
        Dim dsArt = SQL_DSArticoli("AND IDArticolo = '" & intIDArticolo & "' ", intIDArticolo)
        For i = 0 To dsArt.Tables(0).Rows.Count - 1
            CodiceArticolo = dsArt.Tables(0).Rows(i).Item("CodiceArticolo").ToString()
            IDTipologiaArticolo = dsArt.Tables(0).Rows(i).Item("IDTipologiaArticolo")
            IDCategoria = dsArt.Tables(0).Rows(i).Item("IDcategorie")
            CategoriaArticolo = SQL_RicavacategoriaXID(IDCategoria)
            IDCodiceIVA = dsArt.Tables(0).Rows(i).Item("IDCodiceIva")
            AliqIva = SQL_RicavaAliqIva(IDCodiceIVA)
        Next

        Dim TipoOp As String
        Dim TipoOp2 As String

        Dim caric As Single
        Dim scaric As Single
        Dim valScontoMerce As Decimal
        Dim StrCarScar As String
        Dim IDTabMag As Integer

        ' An adjustment is stored as the difference from the current stock. For example, with 10
        ' in stock, a new total of 7 writes SCARICO with 3 unloaded; a new total of 12 writes
        ' CARICO with 2 loaded; a total equal to the stock writes CARICO with 0.
        If opzRettifica.Checked = True Then
            TipoOp = "Rettifica quantità"
            TipoOp2 = "Rettifica quantità"
            ' The text is converted implicitly to Single, so non-numeric text raises an exception
            ' here, before anything is written.
            Dim NuovaGiacenza As Single = txtNuovaQta.Text
            If intQtàDisponibile > NuovaGiacenza Then
                StrCarScar = "SCARICO"
                caric = 0
                scaric = intQtàDisponibile - NuovaGiacenza
            Else
                StrCarScar = "CARICO"
                caric = NuovaGiacenza - intQtàDisponibile
                scaric = 0
            End If

            valScontoMerce = Nothing
            intIDTipoCOnto = 0
            IDOperReso = Nothing
            ' The variant is identified by intIDTaglia, intIDCOlore and the size and colour texts
            ' read from the combos. The IDTaglia and IDColore locals passed earlier in the
            ' argument list are always 0.
            SQL_InserisciMovimentiInMagazzino(orario, IDCategoria, CategoriaArticolo, intIDArticolo,
                                              CodiceArticolo,
                                              NomeArticolo, 0,
                                              "", caric, scaric, valScontoMerce, TipoOp, Annodoc,
                                              ValoreUnitario, ID_GruppoOpLink, idOperazCarDaLink, IDColore, IDTaglia,
                                              IDMagazzino, IDUtente,
                                              IDCodiceIVA, AliqIva, intIDTipoCOnto, StrCarScar,
                                              NumCarta, DataScaricoLink, IDTipologiaArticolo, 0, 0, 0,
                                              0, Nothing, Nothing, 0, NomeMag, IDOperReso,
                                              TipoOp2, IDNumSerie, intIDTaglia, intIDCOlore, strTaglia,
                                              strColore, 0, "", Nothing, False, "", IDTabMag)

            SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
            ' Only the adjustment branch closes the form. After a load or unload the dialog stays
            ' open.
            Me.Close()
            Exit Sub
        End If

        If opzCarico.Checked = True Then
            Dim ValoreUnitarioScorp4dec As Decimal

            ' The load cost is the 4-decimal net from txtPrz4Dec; an empty box counts as 0. The
            ' price handlers clear or refill that box, so it reflects the last edit of either
            ' price box.
            If Len2(txtPrz4Dec.Text) = 0 Then
                ValoreUnitarioScorp4dec = 0
            Else
                ValoreUnitarioScorp4dec = Convert.ToDecimal(txtPrz4Dec.Text)
            End If

            Dim idFornitCarico As Integer
            Dim ragSocFornCarico As String
            ' A missing counterparty ID is written as 0 with an empty name. The check at the top
            ' of the method already stops this case outside adjustment mode.
            If Len2(txtIDNominativo.Text) = 0 Then
                idFornitCarico = 0
                ragSocFornCarico = ""
            Else
                idFornitCarico = txtIDNominativo.Text
                ragSocFornCarico = Trim(cmbRagSociale.Text)
            End If
            TipoOp = "Carico Merce in Magazzino"
            caric = Convert.ToSingle(txtNuovaQta.Text)
            scaric = 0
            intIDTipoCOnto = intIDContoAcq
            ' The second operation label is looked up from the purchase account type, unlike the
            ' adjustment, which repeats its own label.
            TipoOp2 = SQL_RicavaTipologiaConto(intIDTipoCOnto)
            SQL_InserisciMovimentiInMagazzino(orario, IDCategoria, CategoriaArticolo, intIDArticolo,
                                              CodiceArticolo,
                                              NomeArticolo, idFornitCarico,
                                              ragSocFornCarico, caric, scaric, ValoreUnitarioScorp4dec, TipoOp,
                                              Annodoc,
                                              ValoreUnitario, ID_GruppoOpLink, idOperazCarDaLink, IDColore, IDTaglia,
                                              IDMagazzino, IDUtente,
                                              IDCodiceIVA, AliqIva, intIDTipoCOnto, "CARICO", NumCarta,
                                              DataScaricoLink, IDTipologiaArticolo, 0, 0, 0,
                                              0, Nothing, Nothing, 0, NomeMag, IDOperReso,
                                              TipoOp2, IDNumSerie, intIDTaglia, intIDCOlore, strTaglia,
                                              strColore, 0, "", Nothing, False, "", IDTabMag)

            SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)

            ' With the box ticked, the supplier price is stored as net and gross, the gross
            ' computed with the article's VAT code. The price lists and product price are then
            ' rebased on the display-rounded net from txtPrezzoU. The average cost is recalculated
            ' last, after the new load has been inserted.
            If opzAggiornaPrezzo.Checked = True Then
                SQL_AggPrezzoFornitore(intIDArticolo, idFornitCarico, ValoreUnitarioScorp4dec,
                                       CalcoloIVA(ValoreUnitarioScorp4dec, IDCodiceIVA), 0, 0, 0, 0, 0)
                Dim vUn As Decimal = Convert.ToDecimal(txtPrezzoU.Text)
                AggiornaListiniDaModificaPrzBase(intIDArticolo, vUn)
                SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArticolo, vUn, IDCodiceIVA, CodiceArticolo, NomeArticolo,
                IDCategoria, IDTipologiaArticolo)

                SQL_AggiornaCostoMedioInTabArticoli(intIDArticolo)

            End If


        ElseIf opzScarico.Checked = True Then
            ' An unload carries no cost, so 0 is passed where a load passes its net cost. The
            ' account is the sales account given to Inizializza.
            TipoOp = "Scarico Merce in Magazzino"
            Dim ValoreUnitarioScorp4dec As Decimal = 0
            Dim idFornitScarico As Integer
            Dim ragSocFornScarico As String
            If Len2(txtIDNominativo.Text) = 0 Then
                idFornitScarico = 0
                ragSocFornScarico = ""
            Else
                idFornitScarico = txtIDNominativo.Text
                ragSocFornScarico = Trim(cmbRagSociale.Text)
            End If
            caric = 0
            scaric = Convert.ToSingle(txtNuovaQta.Text)
            intIDTipoCOnto = intIDContoVend
            TipoOp2 = SQL_RicavaTipologiaConto(intIDTipoCOnto)
            SQL_InserisciMovimentiInMagazzino(orario, IDCategoria, CategoriaArticolo, intIDArticolo,
                                              CodiceArticolo,
                                              NomeArticolo, idFornitScarico,
                                              ragSocFornScarico, caric, scaric, ValoreUnitarioScorp4dec, TipoOp,
                                              Annodoc,
                                              ValoreUnitario, ID_GruppoOpLink, idOperazCarDaLink, IDColore, IDTaglia,
                                              IDMagazzino, IDUtente,
                                              IDCodiceIVA, AliqIva, intIDTipoCOnto, "SCARICO", NumCarta,
                                              DataScaricoLink, IDTipologiaArticolo, 0, 0, 0,
                                              0, Nothing, Nothing, 0, NomeMag, IDOperReso,
                                              TipoOp2, IDNumSerie, intIDTaglia, intIDCOlore, strTaglia,
                                              strColore, 0, "", Nothing, False, "", IDTabMag)

            SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)

        End If
        ' The dialog stays open after a load or unload, so the shown stock and the adjustment's
        ' baseline are read again from the movements just written.
        FiltraGiacenza()

    End Sub

    ''' <summary>
    ''' Filters keys for the net price. Codes below 48 other than backspace (8), Ctrl+X (24), point
    ''' and comma, and every code above 57, become the null character, which the box drops. A point
    ''' becomes a comma. A comma is refused as the first character or when one is already present,
    ''' so "12.5" is typed as "12,5".
    ''' </summary>
    Private Sub txtPrezzoU_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles txtPrezzoU.KeyPress
        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44

        If txtPrezzoU.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtPrezzoU.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Microsoft.VisualBasic.Chr(KeyAscii)
        ' Clearing the 4-decimal net makes the next LostFocus compute the gross from the newly
        ' typed net instead of the stale precise value.
        txtPrz4Dec.Text = Nothing
    End Sub

    Private Sub txtPrezzoUIvato_KeyPress(sender As Object, e As KeyPressEventArgs) _
        Handles txtPrezzoUIvato.KeyPress
        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(e.KeyChar)
        ' Same filter as the net price box, except that the minus sign is also let through.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And
           e.KeyChar <> "-" Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44

        If txtPrezzoUIvato.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtPrezzoUIvato.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Recomputes the gross price from the current net text with the newly chosen VAT code ID. An
    ''' empty selection uses 0. If the net text does not convert, the exception is swallowed and
    ''' both boxes keep their old values.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) _
        Handles cmbCodiceIVA.SelectionChangeCommitted
        Try
            Dim aliq As Integer
            If Len2(cmbCodiceIVA.Text) = 0 Then
                aliq = 0
            Else
                aliq = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                SQL_RicavaAliqIva(aliq)
            End If
            Dim valoreNetto As Single = txtPrezzoU.Text
            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(valoreNetto, aliq), SQL_intNumDecPrz)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPrezzoUIvato_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
        Handles txtPrezzoUIvato.GotFocus
        YellowColor(txtPrezzoUIvato)
    End Sub

    ''' <summary>
    ''' The value read here is the VAT-inclusive price. It is reformatted, and the net is derived
    ''' twice with scorporoIVA: once rounded for display and once at 4 decimals, so the 4-decimal
    ''' figure is not rebuilt from the rounded one.
    ''' </summary>
    Private Sub txtPrezzoUIvato_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
        Handles txtPrezzoUIvato.LostFocus
        WhiteColor(txtPrezzoUIvato)
        Dim valNetto As Decimal

        If Len2(txtPrezzoUIvato.Text) = 0 Then
            valNetto = 0
        Else
            valNetto = CDec(txtPrezzoUIvato.Text)
        End If

        ' The combo's SelectedValue is the VAT code ID, which the VAT helpers take in place of a
        ' percentage.
        Dim IDizoneIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        txtPrezzoUIvato.Text = FormatNumber(valNetto, SQL_intNumDecPrz)

        txtPrezzoU.Text = FormatNumber(scorporoIVA(valNetto, IDizoneIva), SQL_intNumDecPrz)
        txtPrz4Dec.Text = FormatNumber(scorporoIVA(valNetto, IDizoneIva), 4)
    End Sub

    ''' <summary>
    ''' Same key filter as the net price box, so quantities accept digits, backspace, Ctrl+X and a
    ''' single decimal comma.
    ''' </summary>
    Private Sub txtNuovaQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuovaQta.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44

        If txtNuovaQta.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtNuovaQta.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPrezzoU_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrezzoU.GotFocus
        YellowColor(txtPrezzoU)
    End Sub

    ''' <summary>
    ''' Recomputes the gross price from the 4-decimal net when that box is filled, otherwise from
    ''' the typed net. It then reformats the net and rebuilds the 4-decimal net by removing VAT from
    ''' the rounded gross text.
    ''' </summary>
    Private Sub txtPrezzoU_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrezzoU.LostFocus
        WhiteColor(txtPrezzoU)
        Dim valNetto As Decimal

        If Len2(txtPrezzoU.Text) = 0 Then
            valNetto = 0
        Else
            valNetto = CDec(txtPrezzoU.Text)
        End If

        Dim valLordo As Decimal
        Dim IDizoneIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        If Len2(txtPrz4Dec.Text) = 0 Then
            valLordo = CalcoloIVA(valNetto, IDizoneIva)
        Else
            valLordo = CalcoloIVA(CDec(txtPrz4Dec.Text), IDizoneIva)
        End If

        txtPrezzoUIvato.Text = FormatNumber(valLordo, SQL_intNumDecPrz)

        txtPrezzoU.Text = FormatNumber(valNetto, SQL_intNumDecPrz)

        txtPrz4Dec.Text = FormatNumber(scorporoIVA(CDec(txtPrezzoUIvato.Text), IDizoneIva), 4)
    End Sub

    Private Sub cmbTaglie_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTaglie.GotFocus
        YellowColor(cmbTaglie)
    End Sub

    Private Sub cmbTaglie_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTaglie.LostFocus
        WhiteColor(cmbTaglie)
    End Sub

    Private Sub cmbColori_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbColori.GotFocus
        YellowColor(cmbColori)
    End Sub

    Private Sub cmbColori_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbColori.LostFocus
        WhiteColor(cmbColori)
    End Sub

    Private Sub btnTaglie_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            intElementoSel = Nothing
            Dim frm = New frmTaglieColori
            With frm
                .intIDart = intIDArticolo
                .intIDMagazzino = intIDMagazzino
                .intIDTaglie = intIDTaglia
            End With


            frm.PopolaDgTaglieEColori()
            frm.ShowDialog()

            FiltraGiacenza()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the size refreshes the displayed stock for the new size and the current colour and
    ''' warehouse.
    ''' </summary>
    Private Sub cmbTaglie_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTaglie.SelectionChangeCommitted
        strTaglia = Trim(cmbTaglie.Text)
        FiltraGiacenza()
    End Sub

    ''' <summary>
    ''' The warehouse ID field must be updated before FiltraGiacenza runs, because the query reads
    ''' the field, not the combo.
    ''' </summary>
    Private Sub cmbMagazzino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) _
        Handles cmbMagazzino.SelectionChangeCommitted
        intIDMagazzino = cmbMagazzino.SelectedValue
        FiltraGiacenza()
    End Sub

    ''' <summary>
    ''' Sums Caricato minus Scaricato for this article, warehouse, colour and size text. For
    ''' example, loads of 10 and 5 and an unload of 3 give 12. Quotes in the colour and size are
    ''' doubled so the SQL literals stay closed.
    ''' </summary>
    Sub FiltraGiacenza()
        strTaglia = Trim(cmbTaglie.Text)
        strColore = Trim(cmbColori.Text)

        Dim sql As String =
                " SELECT SUM(Caricato - Scaricato) AS Giacenza" &
                " FROM MovimentazioneArticoli" &
                " GROUP BY IDArticolo, IDTaglia, Taglia, IDMagazzino, Colore" &
                " HAVING  (IDArticolo = '" & intIDArticolo & "') AND (IDMagazzino = '" & intIDMagazzino & "')" &
                " AND (Colore ='" & Replace(strColore, "'", "''") & "') AND (Taglia = '" & Replace(strTaglia, "'", "''") & "') "

        ' When the USB backup server is inactive, the main database is queried. Otherwise the
        ' article's colBACK flag decides whether its movements are read from the backup database
        ' or the main one.
        If clUSB.USB_Serv_Backup_Active = False Then
            intQtàDisponibile = cl._sqlScalar_int(sql)
        Else
            If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArticolo & "'") = True Then
                intQtàDisponibile = clUSB._sqlScalar_int(sql)
            Else
                intQtàDisponibile = cl._sqlScalar_int(sql)
            End If
        End If

        txtQtàDisponibile.Text = intQtàDisponibile
    End Sub

    ''' <summary>
    ''' Stores the new colour ID before refreshing the stock, because EseguiOperazione passes
    ''' intIDCOlore with the movement.
    ''' </summary>
    Private Sub cmbColori_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbColori.SelectionChangeCommitted
        intIDCOlore = cmbColori.SelectedValue
        FiltraGiacenza()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Quantity, size and colour must all be filled before EseguiOperazione runs. The counterparty
    ''' check is done inside EseguiOperazione because it depends on the mode.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        If Len2(txtNuovaQta.Text) = 0 Then
            MessageBox.Show("Inserire la quantità!", "ATTENZIONE",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNuovaQta.Focus()
            Exit Sub
        End If
        If Len2(cmbTaglie.Text) = 0 Then
            MessageBox.Show("Inserire la taglia!", "ATTENZIONE",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTaglie.Focus()
            Exit Sub
        End If

        If Len2(cmbColori.Text) = 0 Then
            MessageBox.Show("Inserire il colore!", "ATTENZIONE",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbColori.Focus()
            Exit Sub
        End If
        EseguiOperazione()
    End Sub

    ''' <summary>
    ''' Opens the account-type lookup and then rebinds the list, which may have changed there. The
    ''' shared intElementoSel is cleared first so a value left by an earlier lookup is not taken as
    ''' a choice. With no choice, the previous text is restored.
    ''' </summary>
    Private Sub btnRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnRegistro.Click
        Try
            intElementoSel = Nothing
            visTipoConto("", Me)
            Dim txtTipoCOnto As String = cmbTipoConto.Text
            PopolaTipoConto()
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                If Len2(txtTipoCOnto) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = txtTipoCOnto
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for VAT codes. The current text is saved before the lookup opens and restored
    ''' if nothing was chosen, because PopolaCmbIva rebinds the combo.
    ''' </summary>
    Private Sub btnDescIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnDescIVA.Click
        Try
            intElementoSel = Nothing
            Dim txtIVA As String = cmbCodiceIVA.Text
            visCodiciIva(Me)
            PopolaCmbIva()
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                If Len2(txtIVA) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = txtIVA
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the colour dialog for this article and size scheme, then reloads the enabled colours,
    ''' since the dialog may have changed them. A colour chosen through intElementoSel is selected
    ''' and stored in intIDCOlore; otherwise the combo's text is kept. The stock is recomputed
    ''' either way.
    ''' </summary>
    Private Sub btnColori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnColori.Click
        Try
            intElementoSel = Nothing
            Dim m_DlgColori As DlgColori = New DlgColori

            m_DlgColori.Owner = Me
            m_DlgColori._intIDTaglia = intIDTaglia
            m_DlgColori._intIDArt = intIDArticolo
            m_DlgColori.Text = My.Application.Info.Title & " - Elenco Colori"
            m_DlgColori.btnOK.Visible = True
            m_DlgColori.ShowDialog()

            popolaColori()

            Dim strColore As String = Trim(cmbColori.Text)

            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                If Len2(strColore) = 0 Then
                    cmbColori.Text = Nothing
                Else
                    cmbColori.Text = strColore
                End If
            Else
                cmbColori.SelectedValue = intElementoSel
                intIDCOlore = intElementoSel
            End If
            FiltraGiacenza()
        Catch ex As Exception

        End Try
    End Sub
End Class
