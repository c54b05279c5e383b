Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Binds the document-type grid to a fresh query, relabels one row, then copies each stored
    ''' print setting into its control, so every control on this tab shows the saved state once the
    ''' method returns.
    ''' </summary>
    Public Sub DatiScheda4()

        Dim SqlconnString As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())

        Dim strQueryDocFiscali As String
        ' Only enabled types are listed, and types 20 and 21 are always left out whatever their
        ' flag.
        strQueryDocFiscali = "SELECT * FROM TipoDocumento WHERE Abilitato = 'True' AND IDTipoDocumento <> '20' AND IDTipoDocumento <> '21'"

        Dim DsDocFiscali As DataSet = New DataSet
        DsDocFiscali = cl._DataSet(strQueryDocFiscali, "TipoDocumento")

        ' With column generation off, only the columns defined on the form appear; each shows the
        ' field its binding names.
        dgElencoDoc.AutoGenerateColumns = False
        dgElencoDoc.DataSource = DsDocFiscali
        ' DataMember must equal the table name passed to cl._DataSet, or the grid finds no table
        ' to show.
        dgElencoDoc.DataMember = "TipoDocumento"

        Dim i As Integer
        'Modifico la descrizione del DDT
        i = 0
        ' Each row's ID is checked, and only rows with type 15 get the new label. The change is
        ' made in the grid alone; nothing in this method writes it back to the database.
        Do While i <> dgElencoDoc.RowCount
            If CInt(dgElencoDoc("col_IDTipoDocumento", i).Value) = 15 Then
                dgElencoDoc("col_Descrizione", i).Value = "Doc. Carico/Scarico Non Fiscale"
            End If
            i = i + 1
        Loop

        ' ##########################
        PopolaCmbNumSec()
        ' #########################
        ' Opzioni GENERALI
        ' #########################
        opzStampaRatePagInFatt.Checked = _StampaRatePagamentiInFattura()
        ' Each checkbox takes its saved state from a helper; the generic reader is keyed by the
        ' control's own name, so renaming a control changes which setting it reads.
        opzStampaCodiceAgente.Checked = _StampaCodiceAgenteInFattura()
        opzReportConNoteEstese.Checked = _StampaFatturaConNoteEstese()
        chkStampaDestinazione.Checked = _StampaDestinazione("TuttiDoc")
        opzReportFattAccPA.Checked = _VisStatoCheckBox("opzReportFattAccPA", "")
        opzStampaCodiceCliente.Checked = _VisStatoCheckBox("opzStampaCodiceCliente", "")
        FattAccEN.Checked = _VisStatoCheckBox("FattAccEN", "")
        ' Index 0 is set first, so an empty or unknown stored layout leaves the first entry
        ' selected; only "GridOnly" moves the selection to index 1.
        cmbLayoutPrint.SelectedIndex = 0
        Dim strLayoutPrint As String = _VisStatoCampoTesto("LayoutPrintMode", "")
        If strLayoutPrint = "WithImage" Then
            cmbLayoutPrint.SelectedIndex = 0
        ElseIf strLayoutPrint = "GridOnly" Then
            cmbLayoutPrint.SelectedIndex = 1
        End If

        ' BROWSE :
        ' Modello 1 piu semplce
        ' Modello 2 piu standard con logo in alto e prodotto raggruppato solo per codice categ
        ' Modello 3 [ABOLITO]
        ' Modello 4 con logo in alto e prodotto raggruppato solo per codice categ, solo per param stampa DDT

        Select Case _ModelloReport()

            ' A model name not listed here leaves every report option as the designer set it.
            Case "Modello1"
                opzReportPredef.Checked = True
            Case "Modello2"
                opzReportPredefColCategoria.Checked = True
            Case "Modello4"
                opzModReport4.Checked = True
                ' Only Model 4 makes the three per-document options visible and loads their saved
                ' values; the other models do not touch their visibility.
                opzDDTMod4.Visible = True
                opzDDTMod4.Checked = _StampaDDTMod4()
                opzOrdiniVenditaMod4.Visible = True
                opzOrdiniVenditaMod4.Checked = _StampaOrdiniMod4()
                opzPreventiviVenditaMod4.Visible = True
                opzPreventiviVenditaMod4.Checked = _StampaPreventiviMod4()
        End Select

        ' Runs only after the report model option has been chosen.
        VisInfoTiporeport()

        ' Set to 1 only after every field of this tab has been filled.
        intNUmApertureSk4 = 1
    End Sub


    ''' <summary>
    ''' Puts the form into new-company mode: the combos and the default price-list grid are filled
    ''' before the fields are cleared, because clearing sets SelectedValue on combos that must
    ''' already have their data source.
    ''' </summary>
    Public Sub NuovaAzienda()
        Registra = True
        btnSalva.Text = "Registra Azienda"

        ' Must run before PulisciCampiImpostazioni, which selects value 0 in the barcode-type
        ' combo this call binds.
        PopolaComboBox()

        ' A new company has no stored price lists, so the grid gets the ten built-in lists.
        CaricaDatiDefaultInDatagridListini()

        PopolaCmbListinoPredefVBanco_Abilitati()

        PulisciCampiAzienda()

        PulisciCampiImpostazioni()

        ' Focus goes to the company name, the field InserimentoCorretto checks before saving.
        txtRagSociale.Focus()
    End Sub


    Public Sub PopolaCmbListinoPredefVBanco_Abilitati()

    End Sub

    ''' <summary>
    ''' Fills the barcode-type combo and the default-payment combo from the database.
    ''' </summary>
    Public Sub PopolaComboBox()

        PopolaTipoBarcode()
        PopolaPagPredefVb()

    End Sub

    ''' <summary>
    ''' Blanks the company identity, both secondary sites, and the tax and bank fields; assigning
    ''' Nothing to a TextBox's Text leaves it empty.
    ''' </summary>
    Public Sub PulisciCampiAzienda()
        txtIDAzienda.Text = vbNullString
        txtRagSociale.Text = vbNullString
        txtTelefono1.Text = vbNullString

        txtIDAzienda.Text = vbNullString
        txtRagSociale.Text = vbNullString
        txtTelefono1.Text = vbNullString
        TxtTelefono2.Text = vbNullString
        txtFax.Text = vbNullString
        txtEmail.Text = vbNullString
        txtSitoWeb.Text = vbNullString
        txtIndirizzo.Text = vbNullString
        txtCittà.Text = vbNullString
        txtPr.Text = vbNullString
        txtCAP.Text = vbNullString

        txtIndirizzo_Sede1.Text = vbNullString
        txtCittà_Sede1.Text = vbNullString
        txtProvincia_Sede1.Text = vbNullString
        txtCAP_Sede1.Text = vbNullString
        txtTelefono_Sede1.Text = vbNullString
        txtFax_Sede1.Text = vbNullString

        txtIndirizzo_Sede2.Text = vbNullString
        txtCittà_Sede2.Text = vbNullString
        txtProvincia_Sede2.Text = vbNullString
        txtCap_Sede2.Text = vbNullString
        txtTelefono_Sede2.Text = vbNullString
        txtFax_Sede2.Text = vbNullString

        txtPIVA.Text = vbNullString
        txtCF.Text = vbNullString
        txtNumCCIAA.Text = vbNullString
        txtAttività.Text = vbNullString
        txtAmministratore.Text = vbNullString
        txtBanca.Text = vbNullString
        txtCodIBAN.Text = vbNullString
        txtPEC.Text = vbNullString
    End Sub

    ''' <summary>
    ''' Resets every setting to its new-company default: options off, fixed defaults for cash ID,
    ''' withholding rate, COM port and decimal places, and the default VAT code read from the
    ''' database.
    ''' </summary>
    Public Sub PulisciCampiImpostazioni()

        ' The integer 0 converts to False, so these options start unchecked.
        opzLogin.Checked = 0
        opzEcoContributo.Checked = 0
        opzCentriDiCosto.Checked = 0
        opzAvvisaScadenze.Checked = 0

        opzInsLottoConScadImmediata.Checked = 0


        opzPivaObbligatorio.Checked = 0
        opzCodFiscaleObbligatorio.Checked = 0


        ' Fixed defaults: cash ID "CASSA1", withholding "10", port "1", and 3, 2 and 3 decimals
        ' for prices, quantities and document totals.
        txtIDCassa.Text = "CASSA1"

        txtPercorsoFilePDF.Text = vbNullString
        txtPathArticoliDaOrdinare.Text = vbNullString
        txtRitAcconto.Text = "10"

        ' Generali :

        opzAvvisaQtaInferiore.Checked = 0
        opzIvaPerCassa.Checked = 0

        txtPercorsoECR.Text = vbNullString
        cmbPortaCom.Text = "1"

        cmbNumDecPrezzi.Text = "3"
        cmbNumDecimaliQta.Text = "2"
        cmbNumDecTotDoc.Text = "3"

        ' The default warehouse, category and unit each have an ID box and a description box, and
        ' both are cleared together.
        txtIDMagazzinoPredef.Text = vbNullString
        txtMagPredef.Text = vbNullString

        txtIDCategPredef.Text = vbNullString
        txtCategPredef.Text = vbNullString

        txtIDUMPredef.Text = vbNullString
        txtUmPredef.Text = vbNullString

        cmbListinoPredef.SelectedValue = 0
        cmbPagPredefVB.SelectedValue = 0

        Dim intIDCodIvaPredef As Integer
        ' The default VAT code ID is read first and then used to fetch its description, so the two
        ' boxes always describe the same code.
        intIDCodIvaPredef = SQL_RicavaIDCodIvaPredef()
        txtIDCodIva.Text = intIDCodIvaPredef
        txtAliqIvaPredef.Text = SQL_RicavaDescrIva(intIDCodIvaPredef)

        ' Needs the combo bound by PopolaTipoBarcode first.
        cmbTipoBarcode.SelectedValue = 0

        txtUmPredefPeso.Text = ""

    End Sub

    ''' <summary>
    ''' Returns True only when the company name is not empty by Len2 and is longer than two
    ''' characters. For example, "AB" (length 2) is rejected with a message and "ABC" is accepted.
    ''' </summary>
    Public Function InserimentoCorretto() As Boolean
        Dim blnEsito As Boolean
        Dim CampiCorretti As Boolean
        Dim lunRagSoc As Boolean

        ' The integers 0 and 1 stored in these Boolean flags become False and True.
        If Len2(txtRagSociale.Text) = 0 Then
            CampiCorretti = 0
        Else
            CampiCorretti = 1
        End If

        Dim messaggio As String
        Dim intLunghezzaMinima As Integer = 2

        ' The length counts every character, spaces included. An empty name also fails here, so
        ' messaggio is always set whenever the result is False.
        If txtRagSociale.Text.Length <= intLunghezzaMinima Then
            messaggio = "ATTENZIONE: Ragione Sociale non corretta."
            lunRagSoc = 0
        Else
            messaggio = Nothing
            lunRagSoc = 1
        End If

        If CampiCorretti = 0 Then
            blnEsito = 0

        ElseIf lunRagSoc = 0 Then
            blnEsito = 0
        Else
            blnEsito = 1
        End If

        ' The message box appears only on failure; the returned 0 or 1 converts to False or True.
        If blnEsito = 0 Then

            MessageBox.Show(messaggio, " Campi non corretti ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 0
        Else
            Return 1

        End If

    End Function


    ''' <summary>
    ''' Writes the trimmed company details into every AZIENDA row whose NomeArchivio matches. It
    ''' uses _connectStringBelbeRel, not the connection string the other queries here use. If no
    ''' row matches, nothing changes and no error is raised.
    ''' </summary>
    Public Sub Sql_AggiornaDatiINNuovoArchivio(ByVal strDenominazione As String, ByVal strPiva As String, ByVal strCodiceFiscale As String, ByVal strIndirizzo As String, ByVal strCittà As String, ByVal strNomeArchivio As String)
        Dim strSQLus As String = "UPDATE AZIENDA " _
    & "SET [Denominazione] = @Denominazione " _
    & ",[PartitaIVA] = @PartitaIVA " _
    & ",[CodiceFiscale] = @CodiceFiscale " _
    & ",[Indirizzo] = @Indirizzo " _
    & ",[Città] = @Città  WHERE NomeArchivio = @NomeArchivio"


        Using SqlConnection1 As New SqlConnection(_connectStringBelbeRel)
            Dim command As New SqlClient.SqlCommand(strSQLus, SqlConnection1)

            ' VB's Trim returns an empty string for Nothing, so no parameter here is ever Nothing;
            ' the archive name, which is not trimmed, is turned into an empty string explicitly.
            command.Parameters.AddWithValue("@Denominazione", Trim(strDenominazione))
            command.Parameters.AddWithValue("@PartitaIVA", Trim(strPiva))
            command.Parameters.AddWithValue("@CodiceFiscale", Trim(strCodiceFiscale))
            command.Parameters.AddWithValue("@Indirizzo", Trim(strIndirizzo))
            command.Parameters.AddWithValue("@Città", Trim(strCittà))
            command.Parameters.AddWithValue("@NomeArchivio", If(strNomeArchivio, ""))

            ' Any exception is shown to the user and not rethrown, so the call returns normally
            ' either way. The Using block closes the connection even when the command fails.
            Try
                SqlConnection1.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' The affected-row count is written only to the console; the caller never receives
                ' it.
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                SqlConnection1.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Filters typing in the withholding box to digits, the decimal separator and control codes 24
    ''' and 8; a rejected key is replaced with character 0.
    ''' </summary>
    Private Sub txtRitAcconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRitAcconto.KeyPress

        Dim key As Short = CShort(Asc(e.KeyChar))
        ' A comma (44) is below "0" yet passes this test; any other character below "0" or above
        ' "9", letters included, is rejected.
        If key < Asc("0") And key <> 24 And key <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            key = 0
        ElseIf key > Asc("9") Then
            key = 0
        End If
        ' A typed "." becomes a comma, so typing "1" then "." produces "1,".
        If e.KeyChar = "." Then key = 44
        ' A separator cannot start the value: on an empty box, "." is first mapped to 44 and then
        ' dropped.
        If txtRitAcconto.TextLength = 0 And key = 44 Then
            key = 0
        End If
        ' A second separator is refused: with "1,5" in the box, IndexOf finds the comma at 1, so
        ' another "," or "." is dropped.
        If key = 44 And txtRitAcconto.Text.IndexOf(",") > 0 Then
            key = 0
        End If
        e.KeyChar = Chr(key)

    End Sub


    ''' <summary>
    ''' Lets the user pick the folder for the receipt file and puts it in the ECR path box, with
    ''' doubled backslashes collapsed to one.
    ''' </summary>
    Private Sub btnCerca_Click(sender As Object, e As EventArgs)

        Dim outS As String
        Dim myFileBrowser As New FolderBrowserDialog
        myFileBrowser.Description = "Salva il file dello scontrino in: "

        If myFileBrowser.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            outS = myFileBrowser.SelectedPath
            txtPercorsoECR.Text = outS.ToString.Replace("\\", "\")
        End If

    End Sub


    ''' <summary>
    ''' Binds the barcode-type combo to the enabled types, showing Tipo and returning ID as the
    ''' selected value; the shared table-name constant keeps the query's table name and the lookup
    ''' the same.
    ''' </summary>
    Public Sub PopolaTipoBarcode()

        Const strQuery As String = "SELECT ID, Tipo FROM TabTipiBarcode WHERE Abilitato = 'True'"
        Const tableName As String = "TabTipiBarcode"
        Dim ds As DataSet = cl._DataSet(strQuery, tableName)
        cmbTipoBarcode.DataSource = ds.Tables(tableName)
        cmbTipoBarcode.DisplayMember = "Tipo"
        cmbTipoBarcode.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its own error dialog for cell values it
    ''' cannot accept.
    ''' </summary>
    Private Sub dgListiniPrezzi_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgListiniPrezzi.DataError

    End Sub

    Private Sub btnGestReparti_Click(sender As Object, e As EventArgs) Handles btnGestReparti.Click
        ' Opens the VAT and department form modally, so this form waits until it closes.
        GestIvaRepartiCassa.ShowDialog()
    End Sub

    ''' <summary>
    ''' The combo turns yellow while it has focus and white again when it loses it.
    ''' </summary>
    Private Sub cmbModRegCassa_GotFocus(sender As Object, e As EventArgs) Handles cmbModRegCassa.GotFocus
        YellowColor(cmbModRegCassa)
    End Sub

    Private Sub cmbModRegCassa_LostFocus(sender As Object, e As EventArgs) Handles cmbModRegCassa.LostFocus
        WhiteColor(cmbModRegCassa)
    End Sub

    ''' <summary>
    ''' The same focus colouring as the register-model combo.
    ''' </summary>
    Private Sub cmbPortaCom_GotFocus(sender As Object, e As EventArgs) Handles cmbPortaCom.GotFocus
        YellowColor(cmbPortaCom)
    End Sub

    Private Sub cmbPortaCom_LostFocus(sender As Object, e As EventArgs) Handles cmbPortaCom.LostFocus
        WhiteColor(cmbPortaCom)
    End Sub

    ''' <summary>
    ''' Rebuilds the price-list grid from the stored lists, or loads the ten defaults when none are
    ''' stored. Row cells: 0 ID, 1 description, 2 base-price flag, 3 auto-update, 4 base-price name,
    ''' 5 base-price ID, 6 enabled.
    ''' </summary>
    Public Sub VisualizzaListiniAbilitati()

        Dim intContatore As Integer

        ' With no stored rows, the default grid is shown and nothing below runs.
        If SQL_ContaRecord_TabListiniDescrizione(Nothing) = 0 Then

            CaricaDatiDefaultInDatagridListini()
            Exit Sub

        End If

        Dim intPosizione As Integer

        intPosizione = 0
        dgListiniPrezzi.Rows.Clear()

        ' The PrezzoBase column's choices are rebuilt before any row is added, so the base-price
        ' names written into rows are among its items.
        PopolaCmbPrzBaseInDgridDaDB()

        Dim intIDListinoEsaminato As Integer

        Dim intIDPrzBaseSelezioto As Integer

        Dim dsListinoAbilitato As DataSet = SQL_DSTabListiniDescrizione(Nothing)

        Dim strDescrizioneListinoEsaminato As String
        Dim strDescrPrezzoBaseListinoEsaminato As String

        Dim blnListinoAbilitato As Boolean
        Dim blnAggiornamentoAutomaticoDaPrezzoBase As Boolean
        Dim blnPrezzoBaseSelezionato As Boolean

        ' Each field is assigned straight to a typed variable, so these columns must not hold
        ' NULL; converting DBNull to these types throws.
        For intcont = 0 To dsListinoAbilitato.Tables(0).Rows.Count - 1

            intIDListinoEsaminato = dsListinoAbilitato.Tables(0).Rows(intcont).Item("IDListino")
            strDescrizioneListinoEsaminato = dsListinoAbilitato.Tables(0).Rows(intcont).Item("Descrizione")
            blnAggiornamentoAutomaticoDaPrezzoBase = dsListinoAbilitato.Tables(0).Rows(intcont).Item("AggAutomDaPrzBase")
            intIDPrzBaseSelezioto = dsListinoAbilitato.Tables(0).Rows(intcont).Item("IDPrzBaseSelezioto")
            blnPrezzoBaseSelezionato = dsListinoAbilitato.Tables(0).Rows(intcont).Item("PrzBaseSelezionato")
            Dim dcmRicarico As Decimal = dsListinoAbilitato.Tables(0).Rows(intcont).Item("Ricarico")
            Dim sngSconto As Single = dsListinoAbilitato.Tables(0).Rows(intcont).Item("Sconto")

            ' Base-price ID 0 means supplier price; any other ID is shown by the name
            ' RicavaNomeListino finds for it.
            If intIDPrzBaseSelezioto = 0 Then
                strDescrPrezzoBaseListinoEsaminato = "Prezzo Fornitore"
            Else
                strDescrPrezzoBaseListinoEsaminato = RicavaNomeListino(intIDPrzBaseSelezioto)
            End If

            blnListinoAbilitato = dsListinoAbilitato.Tables(0).Rows(intcont).Item("abilitato")


            Dim blnListinoAssAliqIva As Boolean
            blnListinoAssAliqIva = dsListinoAbilitato.Tables(0).Rows(intcont).Item("AssociaAliquota")

            Dim intIDCodIvaAssociata As Integer
            intIDCodIvaAssociata = dsListinoAbilitato.Tables(0).Rows(intcont).Item("IDCodIvaAssociata")

            ' The row count read before Add is used as the index of the row being appended.
            intPosizione = dgListiniPrezzi.RowCount

            dgListiniPrezzi.Rows.Add()

            dgListiniPrezzi(0, intPosizione).Value = intIDListinoEsaminato
            dgListiniPrezzi(1, intPosizione).Value = strDescrizioneListinoEsaminato 'Descrizione
            dgListiniPrezzi(2, intPosizione).Value = blnPrezzoBaseSelezionato ' Preso in Considerazione ?
            dgListiniPrezzi(3, intPosizione).Value = blnAggiornamentoAutomaticoDaPrezzoBase
            dgListiniPrezzi(5, intPosizione).Value = intIDPrzBaseSelezioto
            dgListiniPrezzi(4, intPosizione).Value = strDescrPrezzoBaseListinoEsaminato 'Prezzo Base
            dgListiniPrezzi(6, intPosizione).Value = blnListinoAbilitato
            dgListiniPrezzi("col_ricarico", intPosizione).Value = dcmRicarico
            dgListiniPrezzi("col_sconto", intPosizione).Value = sngSconto

            ' When a VAT rate is associated, ID 0 still shows "Non Associata". Without an
            ' association, the ID is forced to 0 and both VAT cells are locked.
            If blnListinoAssAliqIva Then
                dgListiniPrezzi("nCol_associaAliqIva", intPosizione).Value = blnListinoAssAliqIva
                dgListiniPrezzi("nCol_IDCodIvaAssociata", intPosizione).Value = intIDCodIvaAssociata

                If intIDCodIvaAssociata = 0 Then
                    dgListiniPrezzi.Rows(intPosizione).Cells("nCol_DescrIvaAssociata").Value = "Non Associata"
                Else
                    dgListiniPrezzi.Rows(intPosizione).Cells("nCol_DescrIvaAssociata").Value = DSDescrizioneIva(intIDCodIvaAssociata)
                End If
            Else
                dgListiniPrezzi.Rows(intPosizione).Cells("nCol_IDCodIvaAssociata").ReadOnly = True
                dgListiniPrezzi.Rows(intPosizione).Cells("nCol_IDCodIvaAssociata").Value = 0
                dgListiniPrezzi.Rows(intPosizione).Cells("nCol_DescrIvaAssociata").Value = "Non Associata"
                dgListiniPrezzi.Rows(intPosizione).Cells("nCol_DescrIvaAssociata").ReadOnly = True
            End If

            intPosizione = intPosizione + 1
            If blnListinoAbilitato Then intContatore = intContatore + 1

        Next intcont

    End Sub


    ''' <summary>
    ''' Fills the grid with "Listino 1" to "Listino 10" (IDs 1 to 10), all enabled and flagged,
    ''' priced from the supplier price, with no VAT association and zero markup and discount.
    ''' </summary>
    Public Sub CaricaDatiDefaultInDatagridListini()

        Dim intContatore As Integer
        intContatore = 0
        Dim intPosizione As Integer
        Dim intIDListinoDG As Integer
        Dim strDescrizioneListino As String
        Dim strDescrizioneListinoPrezzoBase As String
        Dim blnListinoSempreAbilitato As Boolean = True
        Dim blnPrevistoPrzFornitoreSuDoc As Boolean = True

        Dim intIDPrzBaseSelezionato As Integer = 0
        Dim blnListinoAbilitato As Boolean = True

        Dim abilitaListinoIvaDefault As Boolean = False
        Dim IDCodIvaAssociata As Integer = 0

        Dim strDescrizioneAliquotaDefault As String
        strDescrizioneAliquotaDefault = "Non associata"

        ' Sets the base-price choices to the same names these rows use, so every default value is
        ' a valid choice.
        PopolaDefaultCmbPrzBaseIndatagrid()

        dgListiniPrezzi.Rows.Clear()

        For s = 1 To 10


            intIDListinoDG = s ' dgListiniPrezzi pag. 2
            strDescrizioneListino = "Listino " & s


            ' The base-price ID is always 0 here, so every default row shows "Prezzo Fornitore".
            If intIDPrzBaseSelezionato = 0 Then
                strDescrizioneListinoPrezzoBase = "Prezzo Fornitore"
            Else
                strDescrizioneListinoPrezzoBase = RicavaNomeListino(intIDPrzBaseSelezionato)
            End If

            intPosizione = dgListiniPrezzi.RowCount

            dgListiniPrezzi.Rows.Add()



            dgListiniPrezzi(0, intPosizione).Value = intIDListinoDG
            dgListiniPrezzi(1, intPosizione).Value = strDescrizioneListino
            dgListiniPrezzi(2, intPosizione).Value = blnListinoSempreAbilitato
            dgListiniPrezzi(3, intPosizione).Value = blnPrevistoPrzFornitoreSuDoc
            dgListiniPrezzi(5, intPosizione).Value = intIDPrzBaseSelezionato
            dgListiniPrezzi(4, intPosizione).Value = strDescrizioneListinoPrezzoBase
            dgListiniPrezzi(6, intPosizione).Value = blnListinoAbilitato
            dgListiniPrezzi("nCol_associaAliqIva", intPosizione).Value = abilitaListinoIvaDefault
            dgListiniPrezzi("nCol_IDCodIvaAssociata", intPosizione).Value = IDCodIvaAssociata
            dgListiniPrezzi("nCol_DescrIvaAssociata", intPosizione).Value = strDescrizioneAliquotaDefault

            dgListiniPrezzi("col_ricarico", intPosizione).Value = 0
            dgListiniPrezzi("col_sconto", intPosizione).Value = 0

            intPosizione = intPosizione + 1
            If blnListinoAbilitato Then intContatore = intContatore + 1

        Next s

    End Sub

    ''' <summary>
    ''' Inserts one price-list record per grid row for intIDAziendaCorrente, reading cells in the
    ''' same column layout VisualizzaListiniAbilitati writes.
    ''' </summary>
    Public Sub InserisciInTabDescrizioneListiniPerAzienda()

        Dim intPosizione As Integer = 0

        Do While intPosizione <> Me.dgListiniPrezzi.RowCount

            Dim strDescrizioneListino As String
            Dim intIDPrzBaseSelezioto As Integer

            Dim intIDListinoDG As Integer = dgListiniPrezzi(0, intPosizione).Value
            Dim strNuovaDescrizioneListino As String = dgListiniPrezzi(1, intPosizione).Value

            Dim intIDCodIvaAssociata As Integer
            Dim blnAssociaIVA As Boolean

            Dim blnListinoSempreAbilitato As Boolean = dgListiniPrezzi(2, intPosizione).Value
            Dim blnAggiornamentoAutomaticoConPrezzoBase As Boolean = Convert.ToBoolean(dgListiniPrezzi(3, intPosizione).Value)
            intIDPrzBaseSelezioto = CInt(dgListiniPrezzi(5, intPosizione).Value)

            Dim blnListinoSelezionabileInVB As Boolean = dgListiniPrezzi(6, intPosizione).Value
            intIDCodIvaAssociata = dgListiniPrezzi("nCol_IDCodIvaAssociata", intPosizione).Value
            blnAssociaIVA = dgListiniPrezzi("nCol_associaAliqIva", intPosizione).Value

            Dim dcmRicarico As Decimal = dgListiniPrezzi("col_ricarico", intPosizione).Value
            Dim sngSconto As Single = dgListiniPrezzi("col_sconto", intPosizione).Value


            ' Arguments are positional and not in column order (cell 6 goes second, cell 2
            ' fourth), so they must match SQL_INSERTInTabListiniDescrizione's parameter order.
            SQL_INSERTInTabListiniDescrizione(strNuovaDescrizioneListino, blnListinoSelezionabileInVB, blnAggiornamentoAutomaticoConPrezzoBase, blnListinoSempreAbilitato, intIDPrzBaseSelezioto, intIDAziendaCorrente, intIDListinoDG, blnAssociaIVA, intIDCodIvaAssociata, dcmRicarico, sngSconto)

            intPosizione = intPosizione + 1
        Loop

    End Sub

    ''' <summary>
    ''' Creates a single warehouse named "Magazzino Principale" for the current company.
    ''' </summary>
    Public Sub InserisciInTabMagazzino()

        Try

            Dim strDescrizioneMagazzino As String
            strDescrizioneMagazzino = "Magazzino Principale"

            Dim strSQLin As String = "INSERT INTO TabMagazzini " _
                                    & "([Magazzino], [IDAzienda]) VALUES (@Magazzino, @IDAzienda) "

            Using sqlconnString As New SqlConnection(DB_connessione.GetConnectionString())

                Dim sqlCommand As New SqlClient.SqlCommand(strSQLin, sqlconnString)

                sqlCommand.Parameters.AddWithValue("@Magazzino", strDescrizioneMagazzino)
                sqlCommand.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)


                ' The inner handler reports failures while opening or running the command; the
                ' outer one reports failures while building it. Neither rethrows.
                Try
                    sqlconnString.Open()
                    Dim rowsAffected As Integer = sqlCommand.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlconnString.Close()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Saves each grid row to the stored price list it came from, matching on the ID in cell 0.
    ''' </summary>
    Public Sub AggiornaModificheInTabListiniDescrizione()
        Dim intIDListinoDGrid As Integer
        Dim intIDCodIvaAssociata As Integer
        Dim strCriterio As String
        Dim intConta As Integer


        Dim blnListinoPermanentementeAbilitato As Boolean
        Dim blnAggiornamentoAutomaticoDaPrezzoBase As Boolean
        Dim blnListinoSelezionabileInVB As Boolean

        intConta = 0

        Dim intPos As Integer

        Dim intNewIDPrzBaseSelezioto As Integer

        intPos = 0

        Do While Not intPos = dgListiniPrezzi.RowCount

            intIDListinoDGrid = CInt(dgListiniPrezzi(0, intPos).Value)
            Dim strNewDescrizioneListino As String = dgListiniPrezzi(1, intPos).Value

            blnListinoPermanentementeAbilitato = dgListiniPrezzi(2, intPos).Value
            blnAggiornamentoAutomaticoDaPrezzoBase = Convert.ToBoolean(dgListiniPrezzi(3, intPos).Value)

            intNewIDPrzBaseSelezioto = CInt(dgListiniPrezzi(5, intPos).Value)
            blnListinoSelezionabileInVB = dgListiniPrezzi(6, intPos).Value
            intIDCodIvaAssociata = dgListiniPrezzi("nCol_IDCodIvaAssociata", intPos).Value
            Dim blnAssociaIVA As Boolean = dgListiniPrezzi("nCol_associaAliqIva", intPos).Value
            Dim dcmRicarico As Decimal = dgListiniPrezzi("col_ricarico", intPos).Value
            Dim sngSconto As Single = dgListiniPrezzi("col_sconto", intPos).Value


            ' The ID comes from CInt, so only digits reach the text; for row ID 3 the criterion is
            ' " AND IDListino = '3'".
            strCriterio = " AND IDListino = " & "'" & intIDListinoDGrid & "'"

            ' Only this path trims the description before writing it.
            SQL_UPDATEInTabListiniDescrizione(Trim(strNewDescrizioneListino), blnListinoSelezionabileInVB, blnAggiornamentoAutomaticoDaPrezzoBase, blnListinoPermanentementeAbilitato, intNewIDPrzBaseSelezioto, blnAssociaIVA, intIDCodIvaAssociata, dcmRicarico, sngSconto, strCriterio)

            intPos = intPos + 1
            If blnListinoSelezionabileInVB Then intConta = intConta + 1

        Loop

    End Sub

    ''' <summary>
    ''' Refills the PrezzoBase column's choices: "Prezzo Fornitore" first, then the description of
    ''' every enabled stored list.
    ''' </summary>
    Public Sub PopolaCmbPrzBaseInDgridDaDB()

        Dim CmbDg As New DataGridViewComboBoxColumn
        ' CType throws if the PrezzoBase column is not a combo-box column.
        CmbDg = CType(dgListiniPrezzi.Columns("PrezzoBase"), DataGridViewComboBoxColumn)

        CmbDg.Items.Clear()
        CmbDg.Items.Add("Prezzo Fornitore")

        Dim blnAbilitato As Boolean = True

        ' Joining a Boolean to a string gives its text, so the filter reads " AND abilitato =
        ' 'True'".
        Dim dsListino As DataSet = SQL_DSTabListiniDescrizione(" AND abilitato = '" & blnAbilitato & "'")

        Dim strDescrizioneListino As String

        For s = 0 To dsListino.Tables(0).Rows.Count - 1
            strDescrizioneListino = dsListino.Tables(0).Rows(s).Item("Descrizione")
            CmbDg.Items.Add(strDescrizioneListino)
        Next s
    End Sub

    ''' <summary>
    ''' Sets the base-price choices to "Prezzo Fornitore" plus "Listino 1" to "Listino 10", matching
    ''' the texts CaricaDatiDefaultInDatagridListini writes.
    ''' </summary>
    Public Sub PopolaDefaultCmbPrzBaseIndatagrid()


        Dim CmbDg As New DataGridViewComboBoxColumn
        CmbDg = CType(dgListiniPrezzi.Columns("PrezzoBase"), DataGridViewComboBoxColumn)


        CmbDg.Items.Clear()
        CmbDg.Items.Add("Prezzo Fornitore")

        For s = 1 To 10

            CmbDg.Items.Add("Listino " & s)
        Next s

    End Sub
    ''' <summary>
    ''' Toggles the enabled cell (column 6) and the VAT-association cell by hand, recolours the row
    ''' and locks or unlocks the dependent cells. The column comes from CurrentCell, not the event
    ''' arguments.
    ''' </summary>
    Private Sub dgListiniPrezzi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellClick

        Dim rowindex As Integer

        If e.RowIndex < 0 Then Exit Sub

        ' Any exception, such as a click while there is no current cell, is silently ignored.
        Try
            Dim intColIndex = dgListiniPrezzi.CurrentCell.ColumnIndex

            Dim dgRow As DataGridViewRow = dgListiniPrezzi.CurrentRow

            ' The VAT-association column is found by name, so the designer can move it without
            ' breaking the click test below.
            Dim NumColAssocIva As Integer = FnumCol(dgListiniPrezzi, "nCol_associaAliqIva")

            If intColIndex = 6 Then

                rowindex = dgListiniPrezzi.CurrentRow.Index
                ' An empty cell compares equal to False, so the first click on it enables the row.
                If dgListiniPrezzi(6, rowindex).Value = False Then

                    ' Enabling turns the row gray and unlocks the description, price, base-price
                    ' and VAT cells.
                    dgListiniPrezzi(6, rowindex).Value = True
                    dgRow.DefaultCellStyle.ForeColor = Color.Gray

                    dgListiniPrezzi.Rows(rowindex).Cells(1).ReadOnly = False
                    dgListiniPrezzi.Rows(rowindex).Cells(2).ReadOnly = False
                    dgListiniPrezzi.Rows(rowindex).Cells(3).ReadOnly = False
                    dgListiniPrezzi.Rows(rowindex).Cells(4).ReadOnly = False

                    dgListiniPrezzi.Rows(rowindex).Cells(5).ReadOnly = False

                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_associaAliqIva").ReadOnly = False

                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_IDCodIvaAssociata").ReadOnly = False
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_DescrIvaAssociata").ReadOnly = False
                Else
                    dgListiniPrezzi.Rows(rowindex).Cells(6).Value = True
                    dgListiniPrezzi(6, rowindex).Value = False

                    ' Disabling turns the row dark blue and locks the same cells, so a disabled
                    ' list cannot be edited until it is enabled again.
                    dgRow.DefaultCellStyle.ForeColor = Color.DarkBlue

                    dgListiniPrezzi.Rows(rowindex).Cells(1).ReadOnly = True
                    dgListiniPrezzi.Rows(rowindex).Cells(2).ReadOnly = True
                    dgListiniPrezzi.Rows(rowindex).Cells(3).ReadOnly = True
                    dgListiniPrezzi.Rows(rowindex).Cells(4).ReadOnly = True

                    dgListiniPrezzi.Rows(rowindex).Cells(5).ReadOnly = True

                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_associaAliqIva").ReadOnly = True

                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_IDCodIvaAssociata").ReadOnly = True
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_DescrIvaAssociata").ReadOnly = True
                End If
            End If

            ' The column is read-only in the designer, as the cell is toggled here by hand; a
            ' disabled list keeps its VAT association, as its other cells are locked too.
            If intColIndex = NumColAssocIva AndAlso dgRow.Cells(6).Value = True Then

                rowindex = dgListiniPrezzi.CurrentRow.Index
                ' Turning the association on unlocks only the VAT ID and description cells.
                If dgListiniPrezzi(NumColAssocIva, rowindex).Value = False Then

                    dgListiniPrezzi(NumColAssocIva, rowindex).Value = True
                    dgRow.DefaultCellStyle.ForeColor = Color.Gray

                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_IDCodIvaAssociata").ReadOnly = False
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_DescrIvaAssociata").ReadOnly = False
                Else
                    dgListiniPrezzi.Rows(rowindex).Cells(NumColAssocIva).Value = True
                    dgListiniPrezzi(NumColAssocIva, rowindex).Value = False
                    dgRow.DefaultCellStyle.ForeColor = Color.DarkBlue

                    ' Turning it off locks the VAT cells again and resets them to ID 0 and "Non
                    ' Associata", the same values VisualizzaListiniAbilitati gives an unassociated
                    ' list.
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_IDCodIvaAssociata").ReadOnly = True
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_IDCodIvaAssociata").Value = 0
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_DescrIvaAssociata").Value = "Non Associata"
                    dgListiniPrezzi.Rows(rowindex).Cells("nCol_DescrIvaAssociata").ReadOnly = True
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
