Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Saraff.Twain
Imports System.Drawing
Imports ClosedXML.Excel
Imports System.Management
Imports System.Math
Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prepares the form for one document type and must run before selling. The order matters:
    ''' combos are filled first, the grid formats are set before column visibility is applied, and
    ''' the quick payment buttons are loaded last.
    ''' </summary>
    Public Sub Inizializza(ByVal intIDTipoDoc As Integer)
        'se il pdv e` configurato per gestire la fidelity card
        'attiva la colonna PuntiFedelta per gestire l'accumulo di punti.
        gestFidelityCard = Mod_CreaFileConfig._VisStatoCheckBox("chkTesseraPunti", "")
        ' Loyalty parameters are read only when the card option is on; otherwise _ImportoPerPunto
        ' and _NumPuntiPerPremio keep whatever values they already had.
        If gestFidelityCard = True Then
            'recupera importo per punto e num punti per premio nella tab parametri
            _ImportoPerPunto = cl._sqlScalar_dec("SELECT ImportoPerPunto FROM TAB_PARAMETRI")
            ' The Nothing argument is passed as the second parameter of _sqlScalar_int.
            _NumPuntiPerPremio = cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)
        Else
            'nessuna azione
        End If

        ' Fills the payment, price list and warehouse combos before any field that depends on them
        ' is touched.
        PopolaComboBox()

        ' The description found for the type is stored here and copied into strDescrizioneDoc and
        ' strNomeDocumento further down.
        _descrTipoDocumento = DSFiltraDescrDocumento(intIDTipoDoc)
        ' Category 1 is the starting selection, and FiltraArticoliInPulsanti below uses it to fill
        ' the article buttons.
        intIDCategoriaSelez = 1
        'formatta bt bar dei tab
        TabConfigurazione.Appearance = TabAppearance.FlatButtons
        TabConfigurazione.ItemSize = New Size(0, 1)
        TabConfigurazione.SizeMode = TabSizeMode.Fixed

        ' The category keys and article buttons are built before btnCfg01 is coloured and before
        ' the articles are filtered into the buttons.
        InizializzaTastiCategorie(False)
        CreaPulsanti()
        btnCfg01.ForeColor = Color.WhiteSmoke
        btnCfg01.BackColor = Color.DarkRed
        FiltraArticoliInPulsanti(intIDCategoriaSelez, False)

        'determina i nomi delle colonne da aggiungere in tab_articoli
        strCodHD = ModuloFunzioniVarie2.GetHddID
        ' Each column name carries the GetHddID suffix, so every machine gets its own set of
        ' ARTICOLI columns. For example, a suffix ABC gives _selezionaABC and _InsQtàABC.
        Col_seleziona = "_seleziona" & strCodHD
        Col_InsQtà = "_InsQtà" & strCodHD
        Col_InsPrzImp = "_InsPrzImp" & strCodHD
        Col_InsPrzIvato = "_InsPrzIvato" & strCodHD


        Col_InsSc1 = "_InsSc1" & strCodHD
        Col_InsSc2 = "_InsSc2" & strCodHD
        Col_InsSc3 = "_InsSc3" & strCodHD


        'controlla se la colonna esiste, cerca _seleziona che compare in tab articoli sempre insieme a tutte le altre
        If verificaEsistColonnaInDB("ARTICOLI", Col_seleziona) = 0 Then
            'nn inserire la dicitura NULL, ma: bit NULL viceversa la crea non nulla
            CreaColonnaInDB("ARTICOLI", Col_seleziona, "bit NULL")
            ' Quantity is stored as real, the two prices as decimal(18,6) and the three discounts
            ' as decimal(18,3). All are nullable.
            CreaColonnaInDB("ARTICOLI", Col_InsQtà, "real NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsPrzImp, "decimal(18, 6) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsPrzIvato, "decimal(18, 6) NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsSc1, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc2, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc3, "decimal(18, 3) NULL")

        End If

        ' intTipoDocumento is set only here and is read later by
        ' DocumentoAbilitaConversioneScaricoMagazzino.
        intTipoDocumento = intIDTipoDoc
        strDescrizioneDoc = _descrTipoDocumento
        strNomeDocumento = _descrTipoDocumento

        ' Formats must be applied before the per-column visibility settings below. Each column
        ' name used below must exist in dgDettagli.
        Call SetUpDataGridView()

        txtBarcode.Focus()


        dgDettagli.Columns("CodArticolo").Visible = _MostraColInVBanco("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInVBanco("vis_categoria")
        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInVBanco("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInVBanco("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInVBanco("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInVBanco("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInVBanco("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInVBanco("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInVBanco("vis_Sconto5")
        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInVBanco("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInVBanco("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInVBanco("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInVBanco("vis_prezzoAcquisto")

        dgDettagli.Columns("Magazzino").Visible = _MostraColInVBanco("vis_Magazzino")
        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColInVBanco("vis_ScaricaMagazzino")

        ' The stock setting is kept in bitMostraGiacenza as well as on the column, so other code
        ' can read it without going back to the settings.
        bitMostraGiacenza = _MostraColInVBanco("vis_Giacenza")
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        dgDettagli.Columns("Importo").Visible = _MostraColInVBanco("vis_Importo")
        ' Colour and size share the single vis_TagliaColore setting and are shown only when
        ' ModuloTaglieEColori is 1.
        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInVBanco("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInVBanco("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        ' Lot and serial columns follow their own settings only when lot tracking is enabled;
        ' otherwise all four stay hidden.
        If _GestLottiSeriali() = True Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColInVBanco("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColInVBanco("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColInVBanco("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInVBanco("vis_NomeFornitoreRif")

        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False

        End If

        ' The VAT-included option is restored first, and then SelezionaIvatoNonIvato applies it.
        opzInsPrzIvato.Checked = _MostralPrzIvatiInVB()
        Call SelezionaIvatoNonIvato()

        'leggi eventuale note piedi di pagina
        'leggi eventuale note piedi di pgina e inseriscile
        'nell'apposita combo

        Dim logAccount As Boolean = cl.sqlScalar_bit("SELECT DBAttivaLogin FROM TAB_PARAMETRI")
        ' Both note fields start from the defaults stored in TAB_PARAMETRI.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagVB FROM TAB_PARAMETRI")
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenVB FROM TAB_PARAMETRI")

        ' The operator label is shown only when login is active in TAB_PARAMETRI.
        If logAccount = True Then
            lblOperatore.Visible = True
            lblOperatore.Text = "OPERATORE: " & strUtenteCorrente
        Else
            'nessuna azione, parte default
        End If

        ' Trim removes padding around the register identifier before it is shown.
        lblCassa.Text = "CASSA: " & Trim(_IdentificativoCASSA)

        ' Runs last so the quick payment buttons reflect the current settings.
        LetturaPagamPredefiniti()

    End Sub

    ''' <summary>
    ''' Fills the four quick payment buttons from the stored settings. Each button shows the trimmed
    ''' payment description and keeps its payment ID in Tag. When the description is empty, the
    ''' button shows dots and Tag is set to 0.
    ''' </summary>
    Public Sub LetturaPagamPredefiniti()

        'in tabBanco la prima pagina contiene le configurazioni dei pulsanti rapidi di pulsanti pagamento.

        If Len2(_MostraDescrTipoPag1) = 0 Then
            btnPagRapido1.Text = ". . . ."
            btnPagRapido1.Tag = 0
        Else
            btnPagRapido1.Text = Trim(_MostraDescrTipoPag1)
            btnPagRapido1.Tag = _MostraIDTipoPag1()
        End If

        If Len2(_MostraDescrTipoPag2) = 0 Then
            btnPagRapido2.Text = ". . . ."
            btnPagRapido2.Tag = 0
        Else
            btnPagRapido2.Text = Trim(_MostraDescrTipoPag2)
            btnPagRapido2.Tag = _MostraIDTipoPag2()
        End If

        If Len2(_MostraDescrTipoPag3) = 0 Then
            btnPagRapido3.Text = ". . . ."
            btnPagRapido3.Tag = 0
        Else
            btnPagRapido3.Text = Trim(_MostraDescrTipoPag3)
            btnPagRapido3.Tag = _MostraIDTipoPag3()
        End If

        If Len2(_MostraDescrTipoPag4) = 0 Then
            btnPagRapido4.Text = ". . . ."
            btnPagRapido4.Tag = 0
        Else
            btnPagRapido4.Text = Trim(_MostraDescrTipoPag4)
            btnPagRapido4.Tag = _MostraIDTipoPag4()
        End If


    End Sub

    ''' <summary>
    ''' Applies grid behaviour and numeric formats. Each format is "N" plus a decimal count read
    ''' from settings; for example, 2 gives "N2", which shows 1234.5 as 1,234.50 in the current
    ''' culture.
    ''' </summary>
    Private Sub SetUpDataGridView()

        With dgDettagli
            .ColumnHeadersHeight = 30
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Rows can only be selected whole, one at a time, and cells cannot be edited in place.
            .ReadOnly = True


            ' All five discount columns use the same discount precision.
            Sconto1.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto2.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto3.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto4.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto5.DefaultCellStyle.Format = "N" & _NumDecSconti()

            ' Quantity has its own precision, while every price, amount and cost column uses the
            ' price precision.
            Quantità.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()
            PrzIvaEscl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzIvaIncl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzUnitScontato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzUnitScontatoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            TotImponibileRicavo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            prezzoAcquisto.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            przAcquistoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            TotaleImponibile.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ' Tax per row is always shown with eight decimals, whatever the price setting is.
            TotaleImposta.DefaultCellStyle.Format = "N" & 8
            TotImponibileRicavo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()


        End With

    End Sub

    ''' <summary>
    ''' Makes sure the three conversion columns exist in ARTICOLI and holds no NULLs. The check runs
    ''' at most once successfully per form instance.
    ''' </summary>
    Private Sub VerificaCampiConversioneScaricoMagazzino()

        Try

            ' The flag is set only after every step has succeeded, so a failure leaves it False
            ' and the next call tries again.
            If _campiConversioneScaricoMagazzinoVerificati = True Then
                Exit Sub
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
                CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
                CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18,3) NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
                CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18,6) NULL")
            End If

            ' NULLs are turned into 0, which means existing articles get conversion off and a zero
            ' weight and factor.
            cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 0 WHERE [ScaricoMagazzinoConConversioneUM] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0 WHERE [PesoUnitarioGrammi] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0 WHERE [FattoreConversioneScarico] IS NULL", "")

            _campiConversioneScaricoMagazzinoVerificati = True

        Catch ex As System.Exception
            MessageBox.Show("Errore durante la verifica dei campi per lo scarico magazzino con conversione unità." & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether the current document type allows the converted stock quantity. Only the
    ''' single type listed returns True; every other type returns False.
    ''' </summary>
    Private Function DocumentoAbilitaConversioneScaricoMagazzino() As Boolean

        Try

            Select Case intTipoDocumento
                Case 8 ' scarico magazzino
                    Return True

                Case Else
                    Return False
            End Select

        Catch ex As System.Exception
            MessageBox.Show("Errore durante la verifica del tipo documento per la conversione dello scarico magazzino." & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the quantity to unload from stock. It is the document quantity times the article's
    ''' conversion factor when conversion applies, and the unchanged quantity otherwise. Example:
    ''' quantity 3 with factor 0.5 gives 1.5, while a factor of 0 or less leaves 3.
    ''' </summary>
    Private Function CalcolaQuantitaScaricoMagazzinoConConversioneUM(ByVal intIDArt As Integer, ByVal valQuantitaDocumento As Decimal) As Decimal

        Try

            ' The cheap checks run first, so an invalid ID, a zero quantity or another document
            ' type never touches the database.
            If intIDArt <= 0 Then
                Return valQuantitaDocumento
            End If

            If valQuantitaDocumento = 0 Then
                Return valQuantitaDocumento
            End If

            If DocumentoAbilitaConversioneScaricoMagazzino() = False Then
                Return valQuantitaDocumento
            End If

            ' The columns must exist before the SELECTs below read them.
            VerificaCampiConversioneScaricoMagazzino()

            ' The article's flag must be on; a NULL flag counts as off.
            If cl.sqlScalar_bit(String.Format("SELECT ISNULL(ScaricoMagazzinoConConversioneUM, 0) FROM ARTICOLI WHERE IDArticolo = {0}", intIDArt)) = False Then
                Return valQuantitaDocumento
            End If

            Dim valFattoreConversione As Decimal = cl._sqlScalar_dec(String.Format("SELECT ISNULL(FattoreConversioneScarico, 0) FROM ARTICOLI WHERE IDArticolo = {0}", intIDArt))

            If valFattoreConversione <= 0 Then
                Return valQuantitaDocumento
            End If

            Return valQuantitaDocumento * valFattoreConversione

        Catch ex As System.Exception
            ' On any error the user is told, and the original quantity is returned so the document
            ' can still be saved.
            MessageBox.Show("Errore durante il calcolo della quantità da scaricare con conversione unità." & vbCrLf & _
                            "Il programma userà la quantità documento senza conversione." & vbCrLf & vbCrLf & ex.Message, _
                            "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return valQuantitaDocumento
        End Try

    End Function


    ''' <summary>
    ''' Takes the description and stock of the current grid row and passes them to
    ''' RegAnnotaArticoloInEseurimento. An empty grid returns at once.
    ''' </summary>
    Public Sub AnnotaArt()

        Dim rowscount As Integer
        rowscount = dgDettagli.RowCount

        If rowscount = 0 Then
            Exit Sub
        End If

        Dim rowIndex As Integer = dgDettagli.CurrentCell.RowIndex
        Dim NomeArt As String
        NomeArt = Trim(dgDettagli.Item(nCol_Descrizione, rowIndex).Value)

        Dim Giac As Single
        ' A NULL stock value is passed as 0.
        If Not IsDBNull(dgDettagli.Item(ncol_Giacenza, rowIndex).Value) Then
            Giac = dgDettagli.Item(ncol_Giacenza, rowIndex).Value
        Else
            Giac = 0
        End If

        RegAnnotaArticoloInEseurimento(NomeArt, Giac)


    End Sub

    ''' <summary>
    ''' Entry point for a worker thread; it simply forwards to LoadComboBox.
    ''' </summary>
    Private Sub ThreadTask()
        LoadComboBox()
    End Sub

    Private Sub LoadComboBox()

        ' When called from a thread other than the form's, the method re-invokes itself on the UI
        ' thread through the delegate. Invoke blocks until that call returns.
        If Me.InvokeRequired = True Then

            Try
                Dim d As New LoadComboBoxDelegate(AddressOf LoadComboBox)
                Me.Invoke(d)
            Catch ex As Exception
                'qua nn entra mai
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Resets the counter for a new sale: customer, delivery data, rows, totals, payments and
    ''' loyalty display. Every amount field shows zero in the document-total precision; for example,
    ''' 2 decimals gives "0.00".
    ''' </summary>
    Public Sub PulisciCampi()


        ' The instalment amount column format is set here each time, using the same precision as
        ' the totals.
        dgImportoRata.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()
        txtTotImportoRate.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        lblNotaRate.Text = Nothing

        txtCodTesseraPunti.Text = Nothing
        txtDisplayPunti.Text = "Tot. Punti accumulati: 0    (Preced: 0 + Correnti: 0)"
        opzScontrinoOK.Checked = False
        txtDisplayDescr.Text = ""
        ' The invoice ID goes back to 0, and its text box shows "0" rather than staying empty.
        intIDFattura = 0
        txtIDFattura.Text = intIDFattura
        txtIDCliente.Text = Nothing
        txtCliente.Text = Nothing
        cmbListino.Text = Nothing
        txtNumDoc.Text = Nothing
        cmbNr2.Text = Nothing
        txtRagSoc_D.Text = Nothing
        txtIndirizzo_D.Text = Nothing
        txtCittà_D.Text = Nothing
        txtProvincia_D.Text = Nothing
        txtCap_D.Text = Nothing
        txtPIVA_D.Text = Nothing
        txtCF_D.Text = Nothing

        ' The country is reset to the name that SQL_RicavaStatoDaCodISO returns for the ISO code
        ' IT.
        cmbNazione_D.Text = SQL_RicavaStatoDaCodISO("IT")
        txtBarcode.Text = Nothing
        txtDisplayDescr.Text = ""
        txtDisplay.Text = "0"
        ' Both detail rows and payment instalments are cleared, so no line from the previous sale
        ' remains.
        dgDettagli.Rows.Clear()
        txtTotImponibile.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotIVA.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        lblTotIvato.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtContante.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtResto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotVenduto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotCosto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotRicavo.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        lblNumPezzi.Text = 0
        lblScontoTot.Text = "0"

        cmbPagamento.Text = Nothing
        txtSaldato.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtDaSaldare.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotImportoPagamento.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        dgRatePagamenti.Rows.Clear()
        txtDataSaldoDoc.Text = ""
        opzDocSaldato.Checked = False
        ' The salmon colour is the background this method restores for the payment information
        ' panel.
        panInfoPagDoc.BackColor = Color.Salmon

        linkModDataSaldoDoc.Visible = False
        ' Restores the company's default bank after the payment fields are cleared.
        BancaPredefinitaAzienda()

        ' The low-stock timer stops, and its button image goes back to the default icon.
        TimerSottoscorta.Stop()
        btnGeneraOrdineSottoscorta.Image = Global.GalsaNor.My.Resources.Resources.w10_decrease_32_black

    End Sub

    ''' <summary>
    ''' Binds the warehouse combo, showing Magazzino and returning IDMagazzino as SelectedValue.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()
        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    Public Sub PopolaCmbListino()
        Dim abilitato As Boolean = True
        ' The Boolean is joined to the text as "True", so the filter becomes abilitato = 'True'.
        ' SQL Server reads this as bit 1, so only enabled price lists are listed.
        Dim ds As DataSet = SQL_DSTabListiniDescrizione(" AND abilitato = '" & abilitato & "'")
        cmbListino.DataSource = ds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"
    End Sub

    ''' <summary>
    ''' Loads every payment method ordered by description. SqlDataAdapter.Fill opens and closes the
    ''' connection itself when it is closed.
    ''' </summary>
    Public Sub PopolaModPagamenti()
        Dim connessione As New SqlConnection(GetConnectionString)
        Dim comando As New SqlCommand("SELECT * FROM TabModalitaPagamento Order by descrizione ", connessione)
        Dim adattatore As New SqlDataAdapter(comando)
        Dim dsModPagamento As New DataSet
        adattatore.Fill(dsModPagamento, "TabModalitaPagamento")

        ' The DataSource is set first, then the display and value members, so SelectedValue
        ' returns IDModPagamento.
        cmbPagamento.DataSource = dsModPagamento.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "Descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"


    End Sub

    ''' <summary>
    ''' Fills all three combos; Inizializza calls this before the grid is set up.
    ''' </summary>
    Public Sub PopolaComboBox()
        PopolaModPagamenti()
        PopolaCmbListino()
        PopolaCmbMagazzino()

    End Sub

End Class
