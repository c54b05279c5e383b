Imports System.Data.SqlClient
Imports Bukimedia.PrestaSharp.Factories
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing.Printing

Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form


    '=====================================================================================
    ' Ritorna  True se il tipo documento ammette la conversione dello scarico magazzino
    '=====================================================================================
    Private Function DocumentoAbilitaConversioneScaricoMagazzino() As Boolean
        ' Only document type 21 turns on the converted stock quantity. Every other value of
        ' intTipoDocumento, including zero, yields False, so the caller keeps the quantity as
        ' written on the document.
        Try
            Select Case intTipoDocumento
                Case Enumeratore.DDT_Carico
                    ' DDT fornitore
                    Return True

                Case Else
                    Return False
            End Select

        Catch ex As Exception
            ' On any error the user is told and the method answers False, which switches
            ' conversion off for that row instead of stopping the stock movement.
            MessageBox.Show("Errore durante la verifica del tipo documento per la conversione dello scarico magazzino." & ControlChars.CrLf & ex.Message,
                            "Scarico magazzino con conversione unità",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    '=====================================================================================
    ' Calcola la quantità reale da scaricare in magazzino.
    ' Se il documento ammette lo scarico con conversione e l'articolo è configurato,
    ' la quantità documento viene moltiplicata per il FattoreConversioneScarico.
    ' Se la conversione non è applicabile o fallisce, viene restituita la quantità originaria
    ' senza sporcare la griglia visibile del documento.
    '=====================================================================================
    Private Function CalcolaQuantitaScaricoMagazzinoConConversioneUM(intIDArt As Integer, valQuantitaDocumento As Decimal) As Decimal
        ' Each guard returns the document quantity untouched. The result differs from the
        ' input only when the article id is positive, the quantity is non-zero, the document
        ' type allows conversion, the article flag is set and its factor is positive.
        Try
            ' Default prudenziale: nessuna conversione.
            If intIDArt <= 0 Then Return valQuantitaDocumento
            ' A zero quantity stays zero whatever the factor, so both database lookups are
            ' skipped for it.
            If valQuantitaDocumento = 0D Then Return valQuantitaDocumento
            If DocumentoAbilitaConversioneScaricoMagazzino() = False Then Return valQuantitaDocumento

            ' Runs before the two ARTICOLI queries below, which read
            ' ScaricoMagazzinoConConversioneUM and FattoreConversioneScarico.
            VerificaCampiConversioneScaricoMagazzino()

            ' ISNULL turns a missing flag into 0, so articles that were never configured read
            ' as False and keep the document quantity.
            Dim boolScaricoConConversione As Boolean = cl.sqlScalar_bit(
                "SELECT ISNULL(ScaricoMagazzinoConConversioneUM, 0) FROM ARTICOLI WHERE IDArticolo = " & intIDArt
            )

            If boolScaricoConConversione = False Then Return valQuantitaDocumento

            ' The factor is read only once the flag is known to be on. ISNULL maps a null
            ' factor to 0, which the next check treats as no conversion.
            Dim valFattoreConversione As Decimal = cl._sqlScalar_dec(
                "SELECT ISNULL(FattoreConversioneScarico, 0) FROM ARTICOLI WHERE IDArticolo = " & intIDArt
            )

            ' A zero or negative factor would wipe out or reverse the stock quantity, so only
            ' a strictly positive factor is applied.
            If valFattoreConversione <= 0D Then Return valQuantitaDocumento

            ' Example: 3 units on the document with a factor of 12 give 36 units for stock. A
            ' document quantity of -2 with the same factor gives -24, so the sign always
            ' follows the document. The method writes nothing back to the document grid.
            Return valQuantitaDocumento * valFattoreConversione

        Catch ex As Exception
            ' Any failure, from either query or from the multiplication, shows a message and
            ' falls back to the unconverted quantity, so the caller always receives a usable
            ' number.
            MessageBox.Show("Errore durante il calcolo della quantità da scaricare con conversione unità." & ControlChars.CrLf &
                            "Il programma userà la quantità documento senza conversione." & ControlChars.CrLf & ControlChars.CrLf & ex.Message,
                            "Scarico magazzino con conversione unità",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return valQuantitaDocumento
        End Try
    End Function

    Public Sub PulisciCampi()
        ' Selecting index 0 requires cmbSelSconto to already hold at least one item.
        cmbSelSconto.SelectedIndex = 0
        ' The flag stays False for the whole reset and is set back to True only as the last
        ' step, so anything that reads it while the fields change sees filtering off.
        bitAvviaFiltro = False

        ' The grid's numeric format uses the document-total decimals. For example, it becomes
        ' "N2" when SQL_intNumDecTotDoc returns 2, which matches the totals text boxes below.
        dgImportoRata.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()

        txtTotImportoRate.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        lblNotaRate.Text = Nothing

        ' The supplier purchase-price option starts from the value returned by
        ' _bitImpostaPrzAcqAutomatic rather than from a fixed value.
        opzAggPrzForn.Checked = _bitImpostaPrzAcqAutomatic()

        ' txtFocusSu records which entry field started the current quick insertion. Clearing
        ' it makes the Enter handlers send focus back to the article code by default.
        txtFocusSu.Text = Nothing

        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item

        ' New documents move stock unless the user clears this option.
        opzMovimentaMagazzino.Checked = True

        lblMsgBarcode.Visible = False

        ' An id of zero marks a document that has not been saved yet, and txtIDFattura shows
        ' it as 0.
        intIDFattura = 0

        ' The original registration date and supplier-document date are reset together with
        ' the id, so nothing from the previously loaded document carries over.
        _dataRegistrazioneOriginale = Nothing
        _dataDocumentoFornitoreOriginale = Nothing

        txtIDFattura.Text = intIDFattura
        txtIDFornitore.Text = 0
        txtNomInModifica.Text = Nothing
        txtNumFatt.Text = Nothing
        txtNumDoc.Text = Nothing
        cmbNr2.Text = Nothing
        ' Both date fields and intAnnoDocumento come from the same day with the time cut off,
        ' so after a reset the document year always matches the shown date.
        DataDocumento = DataNow.Date

        dteDataRegDoc.Text = DataDocumento
        dteDataFattura.Text = DataDocumento

        intAnnoDocumento = CInt(DataDocumento.Year)

        txtIDArticolo.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtBarcode.Text = Nothing
        txtDescrArticolo.Text = Nothing
        ' Quick entry starts at a quantity of one, so an article can be added with a single
        ' Enter.
        txtQta.Text = "1"

        txtPrezzo.Text = Nothing
        txtPrezzoIvato.Text = Nothing

        dgDettagli.Rows.Clear()
        txtTotImponibile.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtTotIVA.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtTotIvato.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing
        txtRagSoc_D.Text = Nothing
        txtIndirizzo_D.Text = Nothing
        txtCittà_D.Text = Nothing
        txtProvincia_D.Text = Nothing
        txtCap_D.Text = Nothing
        txtPIVA_D.Text = Nothing
        txtCF_D.Text = Nothing

        ' The country defaults to the description of the row whose ISO code is IT, with
        ' padding trimmed before it is placed in the combo text.
        Dim itStato = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))

        cmbNazione_D.Text = itStato

        txtSpesa.Text = Nothing
        ' The expense VAT rate is shown with two decimals and the row discount with one,
        ' independent of the document-total decimals.
        txtAliqIvaSpesa.Text = FormatNumber(0, 2)
        txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtInsScInRighe.Text = FormatNumber(0, 1)
        txtNoteGeneriche.Text = Nothing
        cmbNotePieDiPagina.Text = Nothing
        cmbPagamento.Text = Nothing
        txtAcconto.Text = Nothing
        txtTotImportoRate.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        txtSaldato.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtDaSaldare.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        txtTotImportoPagamento.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        lblNotaRate.Text = Nothing

        txtLibero1.Text = Nothing
        txtLibero2.Text = Nothing
        txtLibero3.Text = Nothing

        txtDataSaldoDoc.Text = ""
        ' An unpaid document is shown with a salmon payment panel and with the link for
        ' changing the settlement date hidden.
        opzDocSaldato.Checked = False
        panInfoPagDoc.BackColor = Color.Salmon

        linkModDataSaldoDoc.Visible = False

        dgRatePagamenti.Rows.Clear()

        ' Unbinding the credit-note payment grid removes rows left over from a previous
        ' document.
        dbPagNotaAccredito.DataSource = Nothing

        lblREsiduoDare.Text = FormatNumber(0, 2)

        dgDocInclusi.Rows.Clear()
        lnkApriSkFornitore.Visible = False

        ' The quantity total uses the quantity decimals, SQL_intNumDecQta, not the
        ' document-total decimals.
        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(0, SQL_intNumDecQta)

        dgDocInclusi.Rows.Clear()

        dgFileAllegati.Rows.Clear()

        ' The attachment preview returns to the browser view, with the picture box hidden.
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")

        ' Predsipone la banca predefinita/favorita
        BancaPredefinitaAzienda()

        bitAvviaFiltro = True
    End Sub

    Public Sub PopolaCmbMagazzino()
        ' The adapter opens the closed connection for Fill and closes it again afterwards, so
        ' no explicit Open or Close is needed here.
        Dim sqlcnInserisciOpRap As New SqlConnection(GetConnectionString())
        Dim sqlMagazzino As String = "SELECT * FROM TabMagazzini ORDER BY IDMagazzino"

        Dim sqlcmdInseriscicOpeazione As New SqlCommand(sqlMagazzino, sqlcnInserisciOpRap)
        Dim sqlAdapter = New SqlDataAdapter(sqlcmdInseriscicOpeazione)
        Dim SQLDataMagazzino As New DataSet()

        sqlAdapter.Fill(SQLDataMagazzino, "TabMagazzini")
        ' After binding, the combo shows the Magazzino column and SelectedValue returns
        ' IDMagazzino. Because the rows are ordered by id, the lowest id is selected first.
        cmbMagazzino.DataSource = SQLDataMagazzino.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    Public Sub PopolaCentroDiCosto()
        ' Only TabRifCodici rows whose Oggetto is CentriCosto are loaded. The combo shows
        ' Descrizione and returns ID as its value.
        Dim sqlCentroDiCosto As String = "SELECT ID, Codice, Descrizione " & "FROM TabRifCodici WHERE Oggetto ='CentriCosto'"

        Dim SQLDataCentroDiCosto As DataSet = cl._DataSet(sqlCentroDiCosto, "TabRifCodici")

        cmbCentriDiCosto.DataSource = SQLDataCentroDiCosto.Tables("TabRifCodici")
        cmbCentriDiCosto.DisplayMember = "Descrizione"
        cmbCentriDiCosto.ValueMember = "ID"
    End Sub

    Public Sub PopolaModPagamenti()
        Dim sqlPagamento As String = "SELECT Descrizione, IDModPagamento FROM TabModalitaPagamento " &
                "ORDER BY Descrizione"
        Dim SQLDataPagamento As New DataSet

        ' The empty DataSet created above is replaced by the one that cl._DataSet returns.
        SQLDataPagamento = cl._DataSet(sqlPagamento, "TabModalitaPagamento")
        cmbPagamento.DataSource = SQLDataPagamento.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "Descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub

    Public Sub PopolaNotePièDiPagina()
        Dim sqlcn As New SqlConnection(GetConnectionString())
        Dim sqlPopolacmbNotePieDiPagina As String = "SELECT * FROM TabNotePieDiPagina ORDER BY VociNotePieDiPagina"
        Dim sqlcmd As New SqlCommand(sqlPopolacmbNotePieDiPagina, sqlcn)
        Dim sqlAdapter = New SqlDataAdapter(sqlcmd)
        Dim sqlNotePieDiPagina As New DataSet()

        ' Fill opens and closes the connection itself. The combo shows VociNotePieDiPagina and
        ' returns IDNotePieDiagina as its value.
        sqlAdapter.Fill(sqlNotePieDiPagina, "TabNotePieDiPagina")
        cmbNotePieDiPagina.DataSource = sqlNotePieDiPagina.Tables("TabNotePieDiPagina")
        cmbNotePieDiPagina.DisplayMember = "VociNotePieDiPagina"
        cmbNotePieDiPagina.ValueMember = "IDNotePieDiagina"
    End Sub

    Public Sub PopolaNumSecondaria()
        Dim sqlcn As New SqlConnection(GetConnectionString())
        Dim sqlNumerazioneSecondaria As String = "SELECT * FROM TabNumerazioneSec ORDER BY Descrizione"
        Dim sqlcmd As New SqlCommand(sqlNumerazioneSecondaria, sqlcn)
        Dim sqlAdapter = New SqlDataAdapter(sqlcmd)
        Dim sqlNumeroSecondario As New DataSet()

        ' The secondary numbering list is sorted by description, and SelectedValue returns
        ' IDNumSec.
        sqlAdapter.Fill(sqlNumeroSecondario, "TabNumerazioneSec")
        cmbNr2.DataSource = sqlNumeroSecondario.Tables("TabNumerazioneSec")
        cmbNr2.DisplayMember = "Descrizione"
        cmbNr2.ValueMember = "IDNumSec"
    End Sub

    ' =================================================================
    ' EVENTI txt
    ' ================================================================
    Private Sub txtQta_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQta.KeyPress
        ' Filters each keystroke by character code. Digits 48 to 57 pass, as do backspace (8),
        ' Ctrl+C (3), Ctrl+X (24), Ctrl+V (22), comma (44), minus (45) and period (46). Any
        ' other code is replaced by 0 to cancel the key.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 45 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A typed period is turned into a comma, the decimal separator that the parsing
        ' elsewhere in this form works with.
        If e.KeyChar = "." Then
            ' se il carattere  un punto lo trasforma in virgola
            KeyAscii = 44
        End If

        ' Because the period has already become 44, this check also blocks a period typed when
        ' the text already contains a comma.
        If KeyAscii = 44 And txtQta.Text.IndexOf(",") >= 0 Then
            'Verifica se si sta digitando una virgola e se ce n' gi una, nel qual caso annulla la battuta.
            KeyAscii = 0
        End If

        ' A second minus sign is refused. The first one may be typed at any position in the
        ' text.
        If KeyAscii = 45 And txtQta.Text.IndexOf("-") >= 0 Then
            'Verifica se si sta digitando un segno meno e se c' gi, nel qual caso annulla la battuta.
            KeyAscii = 0
        End If

        ' The paste shortcut is kept only when the clipboard text is numeric. For example,
        ' clipboard text "12a" cancels the keystroke.
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) = True Then
                KeyAscii = 0
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    '--------------------------------------------------------------------
    ' CODICE ARTICOLO
    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown

        ' The handler runs for every key, but nothing happens until a supplier is set. With an
        ' empty code, focus stays on the code field.
        If VerificaInserimentoFornitore() = False Then Exit Sub
        If Len2(txtCodArticolo.Text) = 0 Then
            txtCodArticolo.Focus()
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then

            ' For an unknown code, a self-closing notice appears first, then a prompt asks
            ' whether to create the article. Yes passes the form, the document type and the
            ' trimmed code to RegistraEInserisciArticoloInDocumento. No leaves the field as it
            ' is.
            If SQL_VerEsistenzaCodArt(Trim(txtCodArticolo.Text), Nothing) = False Then
                MessageBoxAutoClose.Show("codice inesistente!", "Attenzione")
                Dim response As DialogResult
                response = MessageBox.Show("Codice Articolo inesistente" & " " & "Si desidera Registrare un nuovo articolo ed inserirlo?", My.Application.Info.Title,
                      MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If response = DialogResult.Yes Then

                    Dim CodNuovoArt = Trim(txtCodArticolo.Text)
                    RegistraEInserisciArticoloInDocumento(Me, intTipoDocumento, CodNuovoArt)
                Else
                    Exit Sub

                End If
            Else
                Dim CodArt = Trim(txtCodArticolo.Text)
                ' A known code is resolved to its id, which is stored in intIDArticolo and
                ' used to load the description and fill the quick-entry fields.
                intIDArticolo = SQL_RicavaIDDaCodArt(CodArt)
                txtDescrArticolo.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'"))

                txtInserimentorapido(intIDArticolo)
                txtQta.Focus()
                ' Marks the code field as the origin, so that Enter in the quantity or price
                ' field returns focus here for the next article.
                txtFocusSu.Text = "txtCodArticolo"

            End If
        End If
    End Sub

    ' QUANTITA
    Private Sub txtQta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQta.KeyDown
        ' Tab is forwarded explicitly to the next control in tab order, wrapping around at the
        ' end.
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(CType(sender, Control),
                                  True, True, True, True)
        End If

        If e.KeyCode = Keys.Enter Then
            ' Prices are read into the manual-price variables before the row is added, so the
            ' row uses what the user typed.
            ValorizzaVariabiliPrzManuali()

            AggiungiDaPannelloInsRapido()

            ' After the row is added, focus returns to the field named in txtFocusSu. For a
            ' barcode, the field is emptied first so the next scan starts clean. Any other
            ' value falls back to the code field.
            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            Else
                If txtFocusSu.Text = "txtDescrArticolo" Then
                    txtDescrArticolo.Focus()
                Else
                    If txtFocusSu.Text = "txtBarcode" Then
                        txtBarcode.Text = Nothing
                        txtBarcode.Focus()
                    Else
                        txtCodArticolo.Focus()
                    End If
                End If
            End If

        End If
    End Sub

    '--------------------------------------------------------------------
    ' PREZZO IVATO
    Private Sub txtPrezzoIvato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrezzoIvato.KeyDown
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(CType(sender, Control),
                              True, True, True, True)
        End If

        ' Follows the same sequence as Enter on the quantity: capture the manual prices, add
        ' the row, then return focus to the originating field.
        If e.KeyCode = Keys.Enter Then
            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()

            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            Else
                If txtFocusSu.Text = "txtDescrArticolo" Then
                    txtDescrArticolo.Focus()
                Else
                    If txtFocusSu.Text = "txtBarcode" Then
                        txtBarcode.Text = Nothing
                        txtBarcode.Focus()
                    Else
                        txtCodArticolo.Focus()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub txtPrezzo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrezzo.KeyDown
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(CType(sender, Control),
                              True, True, True, True)
        End If

        ' Identical to the gross-price Enter handler, so a row can be confirmed from either
        ' price field.
        If e.KeyCode = Keys.Enter Then

            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()

            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            Else
                If txtFocusSu.Text = "txtDescrArticolo" Then
                    txtDescrArticolo.Focus()
                Else
                    If txtFocusSu.Text = "txtBarcode" Then
                        txtBarcode.Text = Nothing
                        txtBarcode.Focus()
                    Else
                        txtCodArticolo.Focus()
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub txtPrezzoIvato_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoIvato.GotFocus
        YellowColor(txtPrezzoIvato)
    End Sub

    Private Sub txtPrezzoIvato_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoIvato.LostFocus
        WhiteColor(txtPrezzoIvato)
        PuntoComeVirgolaDecimale(txtPrezzoIvato)

        Dim valPrezzoIvato As Decimal
        Dim valPrezzo As Decimal
        Dim intIDCod As Integer
        Dim intIDArt As Integer

        ' Empty text, a lone comma or a lone minus counts as zero, since CDec cannot parse any
        ' of them.
        If Len2(txtPrezzoIvato.Text) = 0 Then
            valPrezzoIvato = 0
        Else
            If txtPrezzoIvato.Text = "," Then
                valPrezzoIvato = 0
            Else
                If txtPrezzoIvato.Text = "-" Then
                    valPrezzoIvato = 0
                Else
                    valPrezzoIvato = CDec(txtPrezzoIvato.Text)
                End If
            End If
        End If

        '------------------------------------------------------------------
        ' Calcolo dal prezzo ivato al prezzo non ivato

        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArt = 0
        Else
            ' Without an article id, the VAT code is looked up for id 0.
            intIDArt = CInt(txtIDArticolo.Text)
        End If

        intIDCod = SQL_RecuperaIDCodIvaArt(intIDArt)
        ' The gross price is reformatted to SQL_intNumDecPrz decimals, while the net price
        ' below is derived from the unrounded gross value.
        txtPrezzoIvato.Text = FormatNumber(valPrezzoIvato, SQL_intNumDecPrz)

        valPrezzo = scorporoIVA(valPrezzoIvato, intIDCod)

        '------------------------------------------------------------------
        ' Trasforma il prezzo ivato in prezzo imponibile
        txtPrezzo.Text = FormatNumber(valPrezzo, SQL_intNumDecPrz)
        ' txtPrz4Dec keeps the net price without formatting. For example, with
        ' SQL_intNumDecPrz at 2, txtPrz4Dec can hold 8,19672 while txtPrezzo shows 8,20, so
        ' later gross calculations start from the finer value.
        txtPrz4Dec.Text = scorporoIVA(valPrezzoIvato, intIDCod)

    End Sub

    Private Sub txtPrezzoIvato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoIvato.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Applies the same keystroke filter as the quantity field, so gross prices accept only
        ' digits, one comma, one minus and numeric pastes.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 45 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        If e.KeyChar = "." Then
            ' se il carattere  un punto lo trasforma in virgola
            KeyAscii = 44
        End If

        If KeyAscii = 44 And txtPrezzoIvato.Text.IndexOf(",") >= 0 Then
            'Verifica se si sta digitando una virgola e se ce n' gi una, nel qual caso annulla la battuta.
            KeyAscii = 0
        End If

        If KeyAscii = 45 And txtPrezzoIvato.Text.IndexOf("-") >= 0 Then
            'Verifica se si sta digitando un segno meno e se c' gi, nel qual caso annulla la battuta.
            KeyAscii = 0
        End If

        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) = True Then
                KeyAscii = 0
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPrezzo_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzo.GotFocus
        YellowColor(txtPrezzo)
    End Sub

    Private Sub txtPrezzo_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzo.LostFocus
        WhiteColor(txtPrezzo)

        PuntoComeVirgolaDecimale(txtPrezzo)

        Dim valPrezzo As Decimal
        Dim valPrezzoIvato As Decimal
        Dim intIDCod As Integer
        Dim intIDArt As Integer

        ' Empty text, a lone comma or a lone minus is read as zero before conversion.
        If Len2(txtPrezzo.Text) = 0 Then
            valPrezzo = 0
        Else
            If txtPrezzo.Text = "," Then
                valPrezzo = 0
            Else
                If txtPrezzo.Text = "-" Then
                    valPrezzo = 0
                Else
                    valPrezzo = CDec(txtPrezzo.Text)
                End If
            End If
        End If

        '------------------------------------------------------------------
        ' Calcolo del prezzo ivato

        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArt = 0
        Else
            intIDArt = CInt(txtIDArticolo.Text)
        End If
        intIDCod = SQL_RecuperaIDCodIvaArt(intIDArt)

        ' When txtPrz4Dec is empty, the gross price is computed from the typed net. Otherwise
        ' it is computed from the value already in txtPrz4Dec.
        If Len2(txtPrz4Dec.Text) = 0 Then
            valPrezzoIvato = CalcoloIVA(valPrezzo, intIDCod)
            txtPrezzoIvato.Text = FormatNumber(valPrezzoIvato, SQL_intNumDecPrz)

        Else
            valPrezzoIvato = CalcoloIVA(CDec(txtPrz4Dec.Text), intIDCod)
            txtPrezzoIvato.Text = FormatNumber(valPrezzoIvato, SQL_intNumDecPrz)

        End If

        '------------------------------------------------------------------
        txtPrezzo.Text = FormatNumber(valPrezzo, SQL_intNumDecPrz)

        ' The precise net is recomputed from the rounded gross just displayed, which keeps
        ' txtPrz4Dec and txtPrezzoIvato consistent with each other.
        txtPrz4Dec.Text = scorporoIVA(CDec(txtPrezzoIvato.Text), intIDCod)
    End Sub

    Public Sub ValorizzaVariabiliPrzManuali_old()

        Dim TotPrezzo As Decimal
        Dim TotPrezzoIvato As Decimal
        Dim WperPrz4Dec As Decimal
        Dim intIDArt As Integer


        '------------------------------------------------------------------
        ' Calcolo dal prezzo non ivato al prezzo ivato se specificato in configurazione
        ' che si opera con il metodo opzInserimentoIvato == False
        '------------------------------------------------------------------
        ' Calcola il prezzo ivato partendo dal prezzo non ivato

        If Len2(txtPrezzo.Text) = 0 Then
            TotPrezzo = 0
        Else
            TotPrezzo = CDec(txtPrezzo.Text)
        End If

        ' An empty article id is read as 0 before the VAT code lookup.
        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArt = 0
        Else
            intIDArt = CInt(txtIDArticolo.Text)
        End If

        Dim intIDCod As Integer = SQL_RecuperaIDCodIvaArt(intIDArt)

        ' The net price is reformatted to the price decimals. When gross entry is off, this
        ' formatted text is what gets copied into txtPrz4Dec below.
        txtPrezzo.Text = FormatNumber(TotPrezzo, SQL_intNumDecPrz)

        '------------------------------------------------------------------

        '------------------------------------------------------------------
        ' Calcola il prezzo non ivato partendo dal prezzo ivato
        ' Trasforma il prezzo non ivato in prezzo ivato

        If Len2(txtPrezzoIvato.Text) = 0 Then
            TotPrezzoIvato = 0
        Else
            TotPrezzoIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
        End If
        ' With gross entry on, the net is extracted from the gross and stored in txtPrz4Dec,
        ' and the gross is then rebuilt from that net. With gross entry off, the formatted net
        ' text is copied into txtPrz4Dec unchanged.
        If opzInsPrzIvato.Checked = True Then
            ' Inserimento prezzo ivato

            WperPrz4Dec = scorporoIVA(TotPrezzoIvato, intIDCod)
            txtPrz4Dec.Text = WperPrz4Dec

            If Len2(txtPrz4Dec.Text) = 0 Then
                txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(TotPrezzo, intIDCod), SQL_intNumDecPrz)
            Else
                txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrz4Dec.Text), intIDCod), SQL_intNumDecPrz)
            End If

        Else
            txtPrz4Dec.Text = txtPrezzo.Text
        End If

        ' The shared variables valPrz4decManuale_textBox and valPrzManualeIvato take the two
        ' box values, or zero when a box is empty.
        If Len2(txtPrz4Dec.Text) = 0 Then
            valPrz4decManuale_textBox = 0
        Else
            valPrz4decManuale_textBox = Convert.ToDecimal(txtPrz4Dec.Text)
        End If

        If Len2(txtPrezzoIvato.Text) = 0 Then
            valPrzManualeIvato = 0
        Else
            valPrzManualeIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
        End If

        '------------------------------------------------------------------

    End Sub

End Class
