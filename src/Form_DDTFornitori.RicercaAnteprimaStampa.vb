Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.PowerPacks
Imports GalsaNor.VariabiliGlobali
Imports Zen.Barcode
Imports GalsaNor.ModuloGestAttivita
Imports System.Linq

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the earlier document by ID and copies its transport details into this form's shipping
    ''' controls. Only rows whose TipoDocumento is 1, 2 or 11 are copied; for any other type, or if
    ''' no row matches, the controls keep their current values. If several rows match, each one
    ''' overwrites the controls, so the last row wins.
    ''' </summary>
    Public Sub DuplicaDatiSpedizione(ByVal intIDDocumento As Integer)
        Dim strSql As String
        strSql = "SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDDocumento & "'"
        Dim objCnDup2 As New SqlConnection(DB_connessione.GetConnectionString())
        Dim objDaDup2 As SqlDataAdapter = New SqlDataAdapter(strSql, objCnDup2)
        Dim objDsDup2 As New DataSet
        objCnDup2.Open()
        objDaDup2.Fill(objDsDup2, "TabDocumenti")
        objCnDup2.Close()

        Dim intTipoDoc As Integer
        For X As Integer = 0 To objDsDup2.Tables(0).Rows.Count - 1 Step 1
            intTipoDoc = objDsDup2.Tables(0).Rows(X)("TipoDocumento")
            Select Case intTipoDoc
                Case 1, 2, TDocumento.DDT_ACQUISTO
                    ' A null transport time clears the box. A null transport date, by contrast,
                    ' leaves the date picker showing whatever it already held.
                    If objDsDup2.Tables(0).Rows(X)("OraTrasporto") Is DBNull.Value Then
                        txtOraTrasporto.Text = Nothing
                    Else
                        txtOraTrasporto.Text = objDsDup2.Tables(0).Rows(X)("OraTrasporto")
                    End If
                    cmbAMezzo.Text = objDsDup2.Tables(0).Rows(X)("SpedizioneMezzo")
                    cmbCausale.Text = objDsDup2.Tables(0).Rows(X)("CausaleTrasporto")
                    cmbPorto.Text = objDsDup2.Tables(0).Rows(X)("Porto")
                    cmbVettore.Text = objDsDup2.Tables(0).Rows(X)("Vettore")
                    cmbAspetto.Text = objDsDup2.Tables(0).Rows(X)("ColliAspetto")
                    txtNumColli.Text = objDsDup2.Tables(0).Rows(X)("ColliNum")
                    txtPeso.Text = objDsDup2.Tables(0).Rows(X)("Peso")
                    If objDsDup2.Tables(0).Rows(X)("DataTrasporto") Is DBNull.Value Then
                    Else
                        dteInizioTrasporto.Text = objDsDup2.Tables(0).Rows(X)("DataTrasporto")
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Checks every detail row before the document is accepted and stops at the first bad row with
    ''' a message, returning False. Rows whose type is 2 (labelled lots/expiry in the context menu)
    ''' or 3 (labelled serial number) are the ones checked. For document types 4 to 7 the check is
    ''' skipped entirely and True is returned at once.
    ''' </summary>
    Public Function verificaInsDataScadenzaLotto() As Boolean
        If intTipoDocumento = 4 Or intTipoDocumento = 5 _
  Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then
            Return True
        End If

        ' Rows of any other article type are never inspected, so a document with no lot or serial
        ' articles passes.
        For intNumRig As Integer = 0 To dgDettagli.RowCount - 1 Step 1
            If dgDettagli.Item(nCol_IDTipologiaArt, intNumRig).Value() = 2 Or
                dgDettagli.Item(nCol_IDTipologiaArt, intNumRig).Value() = 3 Then
                If Len2(dgDettagli.Item(nCol_SerialeLotto, intNumRig).Value) = 0 Then
                Else
                    ' The texts "Lotto mancante" and "Seriale mancante" act as placeholders
                    ' meaning the value was never entered, so they are matched exactly and
                    ' rejected like a missing entry.
                    If dgDettagli.Item(nCol_SerialeLotto, intNumRig).Value.ToString = "Lotto mancante" Then
                        If intTipoDocumento = 4 Or intTipoDocumento = 5 _
   Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then
                            Return True
                        End If
                        Call MessageBoxAutoClose.Show("Lotto non inserito", "Attenzione")
                        ' Both lot columns are made visible before the cell is selected, so the
                        ' user can see and fill the offending cell even if the columns were
                        ' hidden.
                        Me.dgDettagli.Columns("SerialeLotto").Visible = True
                        Me.dgDettagli.Columns("DataScadLotto").Visible = True
                        dgDettagli.Item("SerialeLotto", intNumRig).Selected = True
                        Return False
                    ElseIf dgDettagli.Item(nCol_SerialeLotto, intNumRig).Value.ToString = "Seriale mancante" Then
                        If intTipoDocumento = 4 Or intTipoDocumento = 5 _
  Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then
                            Return True
                        End If
                        Call MessageBoxAutoClose.Show("Numero seriale non inserito", "Attenzione")
                        Me.dgDettagli.Columns("SerialeLotto").Visible = True
                        Me.dgDettagli.Columns("DataScadLotto").Visible = True
                        dgDettagli.Item("SerialeLotto", intNumRig).Selected = True
                        Return False
                    End If
                    ' Only type 2 rows carry an expiry date. Its validity is decided by
                    ' VerificaInserimentoData on the DataScadLotto cell, and an invalid date
                    ' selects that cell instead of the lot cell.
                    If dgDettagli.Item(nCol_IDTipologiaArt, intNumRig).Value = 2 Then
                        If VerificaInserimentoData(dgDettagli.Item("DataScadLotto", intNumRig).Value) = True Then
                        Else
                            Call MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")
                            Me.dgDettagli.Columns("SerialeLotto").Visible = True
                            Me.dgDettagli.Columns("DataScadLotto").Visible = True
                            dgDettagli.Item("DataScadLotto", intNumRig).Selected = True
                            Return False
                        End If
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Validates the production date of a single row, for use when one line is edited rather than
    ''' the whole grid. Only type 2 rows are checked; every other row returns True without looking
    ''' at the date.
    ''' </summary>
    Public Function verificaInsDataProduzioneLottoSuRiga(numRiga As Integer) As Boolean
        If dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value = 2 Then
            If VerificaInserimentoData(dgDettagli.Item(nCol_DataProdLotto, numRiga).Value) = False Then
                Call MessageBoxAutoClose.Show("Data Produzione Lotto errata", "Attenzione")
                Return False
            Else
                Return True
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the scanning dialog modally so files can be attached to this document. The files go
    ''' into the supplier's folder and are linked by intIDBollaAcq to the TabDocumenti table.
    ''' </summary>
    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim intIDFornitore2 As Integer
        Dim strNomeCartella As String
        ' With no supplier chosen, ID 0 is passed to _pathcartellaNominativo instead of converting
        ' an empty string.
        If Len2(txtIDFornitore.Text) = 0 Then
            intIDFornitore2 = 0
        Else
            intIDFornitore2 = txtIDFornitore.Text
        End If
        strNomeCartella = _pathcartellaNominativo(intIDFornitore2)

        Dim frmScans As New frmScansiona() With {
            .Owner = Me,
            ._NomeFormPadre = Me.Name,
            ._strCartellaCLiente = strNomeCartella,
            ._intIDTabella = intIDBollaAcq,
            ._NomeTabella = "TabDocumenti"
        }
        frmScans.ShowDialog()

    End Sub

    Private Sub Form_DDTFornitori_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'carica in full screen 
        If _VisStatoCheckBox("chkMaxDocAcquisti", "") = True Then
            WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Applies a price and five discounts picked from the price history to one grid row. The same
    ''' net price goes into both the 4-decimal column and the VAT-excluded column.
    ''' </summary>
    Public Sub ModificaPrezzoDaStorico(przIvaEscl As Decimal, numRiga As Integer, sc1 As Decimal, sc2 As Decimal, sc3 As Decimal, sc4 As Decimal, sc5 As Decimal)
        dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = przIvaEscl
        dgDettagli.Item(ncol_PrzIvaEscl, numRiga).Value = przIvaEscl
        dgDettagli.Item(nCol_Sconto1, numRiga).Value = sc1
        dgDettagli.Item(nCol_Sconto2, numRiga).Value = sc2
        dgDettagli.Item(nCol_Sconto3, numRiga).Value = sc3
        dgDettagli.Item(nCol_Sconto4, numRiga).Value = sc4
        dgDettagli.Item(nCol_Sconto5, numRiga).Value = sc5
        Dim intCodIva As Integer
        Dim przIva As Decimal
        intCodIva = dgDettagli.Item(nCol_IDCodIva, numRiga).Value
        ' The VAT-included price is derived from the 4-decimal net price and the row's own VAT
        ' code, so it must run after that cell has been written.
        przIva = CalcoloIVA(dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value, intCodIva)
        dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = przIva
        ' CalcoliInDettagli is called last, after every price and discount cell holds its new
        ' value.
        CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the grid's editing text box, and acts only when the current column is
    ''' quantity, one of the two prices, or discounts 1 to 3. A rejected key is neutralised by
    ''' replacing it with character 0.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim ColCorr As Integer
        ColCorr = dgDettagli.CurrentCell.ColumnIndex
        If ColCorr = nCol_Quantità Or ColCorr = ncol_PrzIvaEscl Or ColCorr = ncol_PrzIvaIncl Or ColCorr = nCol_Sconto1 _
Or ColCorr = nCol_Sconto2 Or ColCorr = nCol_Sconto3 Then
            Dim txtNew As TextBox = CType(sender, TextBox)
            AddHandler txtNew.KeyPress, AddressOf TextBox_KeyPress

            Dim carattere As Short
            carattere = Asc(e.KeyChar)

            ' Uses ASCII codes. Digits 48 to 57 pass, and so do backspace (8), Ctrl+C (3), Ctrl+V
            ' (22), Ctrl+X (24), comma (44), minus (45) and period (46). Anything else below 48,
            ' or anything above 57, is rejected.
            If carattere < 48 And carattere <> 24 And carattere <> 8 And carattere <> 44 And carattere <> 45 And carattere <> 46 _
            And carattere <> 3 And carattere <> 22 Then
                carattere = 0
            Else
                If carattere > 57 Then
                    carattere = 0
                End If
            End If

            ' A period is turned into a comma, so both keys type the decimal separator. For
            ' example, pressing "." in "12" gives "12,".
            If e.KeyChar = "." Then
                carattere = 44
            End If

            ' Only one comma and one minus sign are allowed. Pressing "." in "12,5" is rejected
            ' because a comma is already present.
            If carattere = 44 And txtNew.Text.IndexOf(",") >= 0 Then
                carattere = 0
            End If

            If carattere = 45 And txtNew.Text.IndexOf("-") >= 0 Then
                carattere = 0
            End If

            ' A paste is let through only when the clipboard text is numeric.
            If carattere = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                    carattere = 0
                End If
            End If

            e.KeyChar = Chr(carattere)
            RemoveHandler txtNew.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Requires a supplier first, then opens modally the list of articles tied to that supplier's
    ''' ID, filtered for the current document type.
    ''' </summary>
    Private Sub btnArticoliCLiente_Click(sender As Object, e As EventArgs) Handles btnArticoliCLiente.Click
        If VerificaInserimentoFornitore() = False Then Exit Sub
        Dim frmElenco = New ElencoArtPerCLiente() With {
            .Owner = Me
        }
        frmElenco.caricaDati(Convert.ToInt32(txtIDFornitore.Text))
        frmElenco.TipoDocAttivo(intTipoDocumento)
        frmElenco._CodiceDocumento = ""
        frmElenco.ShowDialog()

    End Sub

    ''' <summary>
    ''' Adds an article that is attached to another one. While VerificaTipologiaArt runs, the
    ''' form-level flag IntArticoloAssociato is set to 1 and intIDArtAssociato holds the linked
    ''' article, so that call can tell this addition apart.
    ''' </summary>
    Public Sub AggiungiArticoloAssociato(intIDArt As Integer, intIDMag As Integer, valQta As Single, _intIDArtAssociato As Integer)
        Try
            If VerificaInserimentoFornitore() = False Then Exit Sub

            IntArticoloAssociato = 1
            intIDArtAssociato = _intIDArtAssociato
            Call VerificaTipologiaArt(intIDArt, intIDMag, valQta)
            ' Both values are reset afterwards, on success and in the Catch alike. Without this,
            ' later ordinary additions would still be treated as associated. Any exception is
            ' swallowed.
            IntArticoloAssociato = 0
            intIDArtAssociato = 0

        Catch ex As Exception
            IntArticoloAssociato = 0
            intIDArtAssociato = 0
        End Try
    End Sub

    ''' <summary>
    ''' Previews the print only for a saved and unchanged document. An ID of 0 means it was never
    ''' registered.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim intiddoc As Integer

        intiddoc = Convert.ToInt32(txtIDBolla.Text)
        If intiddoc = 0 Then
            Call MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        End If
        Try
            ' The stored TotaleImponibile must equal the total shown on the form. A difference
            ' means there are unsaved edits, so the user is told to save first. If the lookup or
            ' the conversion throws, the comparison is skipped and the preview still opens.
            If cl._sqlScalar_dec("Select TotaleImponibile from TabDocumenti WHERE IDDocumento = '" & intiddoc & "'") = Convert.ToDecimal(txtTotImponibile.Text) Then
            Else
                Call MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        AnteprimaStampaFattura(intiddoc)
    End Sub

    ''' <summary>
    ''' Opens the print form for the document with print type 0, the current document type, and
    ''' VAT-included pricing when opzInsPrzIvato is checked. StampaDocumento prepares the form
    ''' before ShowDialog displays it modally.
    ''' </summary>
    Public Sub AnteprimaStampaFattura(intIDDoc As Integer)
        'apre il documento selezionato
        Dim intTipoStampa As Integer
        intTipoStampa = 0
        Dim bitIva As Boolean = opzInsPrzIvato.Checked

        Dim frmStampa As New StampaDoc

        frmStampa.StampaDocumento(intIDDoc, "", bitIva, intTipoStampa, intTipoDocumento, Nothing, True, 0)
        frmStampa.ShowDialog()
    End Sub

    ''' <summary>
    ''' The search dialogs are placed at screen coordinates taken from the text boxes, so moving the
    ''' form would leave them misplaced; they are closed instead. At most one is closed per Move
    ''' event.
    ''' </summary>
    Private Sub Form_DDTFornitori_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgArticoli") = True Then
            ChiusuraForm_PerNome("dlgArticoli")
            Exit Sub
        End If
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
            Exit Sub
        End If
    End Sub

    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.GotFocus
        ' Highlights the field yellow while it has focus; LostFocus turns it back to white.
        Call YellowColor(txtDescrArticolo)
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.LostFocus
        Call WhiteColor(txtDescrArticolo)
    End Sub

    Private Sub btnApriDlgArticolo_Click(sender As Object, e As EventArgs) Handles btnApriDlgArticolo.Click
        ApriDLgRicercaArticolo()
        ' Focus goes back to the description box so the user can keep typing into the search.
        txtDescrArticolo.Focus()
    End Sub

    ''' <summary>
    ''' Keyboard entry for the article. Backspace clears the chosen article and resets the prices to
    ''' zero, formatted with SQL_intNumDecPrz, and the quantity to 1. Down opens the search with the
    ''' current text. Enter opens the search when no article is chosen (empty or "0"), otherwise it
    ''' moves on.
    ''' </summary>
    Private Sub txtDescrArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrArticolo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
                txtPrz4Dec.Text = 0
                txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
                txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
                txtQta.Text = "1"
            Case Keys.Down
                If Len2(txtDescrArticolo.Text) = 0 Then
                    ApriDLgRicercaArticolo()
                Else
                    ApriDLgRicercaArticolo(txtDescrArticolo.Text)
                End If
            Case Keys.Tab
                SelectNextControl(sender, True, True, True, True)
            Case Keys.Enter
                If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                    ApriDLgRicercaArticolo()
                Else
                    ' txtFocusSu records which field the user left with Enter.
                    Me.txtFocusSu.Text = "txtDescrArticolo"
                    SelectNextControl(sender, True, True, True, True)
                End If
            Case Keys.Back

            Case Keys.NumPad0 To Keys.NumPad9
                ' Numeric keypad key codes sit 48 above the digit characters. For example, NumPad7
                ' = 103, and 103 - 48 = 55 = "7", so the search starts with that digit.
                Dim Chardigitated As Char = Convert.ToChar(e.KeyCode - 48)
                ApriDLgRicercaArticolo(Chardigitated)
            Case Else
                ' A letter, digit or space key becomes the character with the same code
                ' (Keys.A = 65 = "A") and opens the search seeded with it.
                If TastoDiRicerca(e.KeyCode) Then
                    Dim ch As Char = Convert.ToChar(e.KeyCode)
                    ApriDLgRicercaArticolo(ch)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only one article search dialog is shown at a time; a keystroke while it is open does nothing
    ''' here. intElementoSel is reset before a new dialog opens.
    ''' </summary>
    Public Sub ApriDLgRicercaArticolo(Optional strCarattere As String = Nothing)

        If VerificaFormAperto("dlgArticoli") = True Then
        Else
            intElementoSel = 0
            VisualizzaFormDlgArticoli(strCarattere)
        End If
    End Sub

    ''' <summary>
    ''' Builds the article search dialog as a drop-down under the description box: same position,
    ''' same width, 300 pixels tall. It is shown modelessly, so it stays open beside the form.
    ''' </summary>
    Public Sub VisualizzaFormDlgArticoli(strCarattere As String)
        Dim intCoordX As String
        Dim intCoordY As String
        Dim width As Integer
        intCoordX = Recuperacoordinate_Oggetto(txtDescrArticolo, "X")
        intCoordY = Recuperacoordinate_Oggetto(txtDescrArticolo, "Y")
        width = txtDescrArticolo.Width


        Dim frmDlg As New dlgArticoli()
        frmDlg.Owner = Me
        frmDlg.Location = New Point(intCoordX, intCoordY)
        frmDlg.ClientSize = New System.Drawing.Size(width, 300)
        frmDlg.txtCercaXDescr.Text = Trim(strCarattere)
        ' The caret goes to the end of the seeded text, so further typing appends to the first
        ' character.
        frmDlg.txtCercaXDescr.SelectionStart = frmDlg.txtCercaXDescr.Text.Length

        ' Passes this form, the document type, mode 1, the trimmed description and "Descrizione"
        ' as the search column.
        frmDlg.Visualizza(Me, intTipoDocumento, 1, Trim(txtDescrArticolo.Text), "Descrizione")
        frmDlg.Show()
    End Sub

    ''' <summary>
    ''' Fills the quick-entry fields for an article picked from the search: it sets the article ID,
    ''' the warehouse and the prices. Nothing happens unless bitAvviaFiltro is True. Any exception
    ''' is swallowed, which leaves the fields as far as they had been filled.
    ''' </summary>
    Public Sub txtInserimentorapido(intIDArt As Integer)
        Dim valValprzUnitIvato As Decimal
        Dim valValprzUnit As Decimal
        Dim intCodIva As Integer
        Dim intIDListinoSel As Integer

        Try
            If bitAvviaFiltro = False Then Exit Sub

            intIDListinoSel = Convert.ToInt32(cmbListino.SelectedValue)
            intIDCliente = Convert.ToInt32(txtIDFornitore.Text)

            ' An empty description forces the article ID to 0, so the lookups below find no
            ' article.
            If Len2(txtDescrArticolo.Text) = 0 Then
                intIDArt = 0
                Me.txtIDArticolo.Text = intIDArt
            Else
                Me.txtIDArticolo.Text = intIDArt
            End If

            ' recupero il cod iva dal cliente o dal prodotto
            Dim bitIVApredef As Boolean
            ' If the supplier record has SelezionataIVA set, the supplier's default VAT code is
            ' used. Otherwise the code comes from the price list row for this article and the
            ' selected list.
            bitIVApredef = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'")
            If bitIVApredef = True Then
                intCodIva = SQL_IvaPredefinitaCliente(intIDCliente)
            Else
                intCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDArt & "' AND IDListino ='" & intIDListinoSel & "'", Nothing)
            End If

            Dim strSQl As String
            strSQl = " SELECT PrezzoFornitore, PrezzoFornitoreIvato, SoggDetrFiscale, PercDetrFiscale, Sc1Art, Sc2Art, Sc3Art " &
                " FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"
            Dim adoCMD As SqlCommand = cl._command_for_SqlDataReader(strSQl, Nothing, Nothing, 0)
            ' CloseConnection ties the connection to the reader, so closing the reader also closes
            ' the connection.
            Dim adoreader As SqlDataReader = adoCMD.ExecuteReader(CommandBehavior.CloseConnection)


            While adoreader.Read
                ' ClassUltimoPrezzo is given the document, supplier, article, VAT and price list
                ' context. ValorizzaPrezzi then reads the current ARTICOLI row to produce the net
                ' and VAT-included prices. If there is no row, both prices stay 0.
                Dim objUltimoPrezzo As New ClassUltimoPrezzo
                objUltimoPrezzo.IntTipoDocumento = intTipoDocumento
                objUltimoPrezzo.IntIDCliente = Convert.ToInt32(txtIDFornitore.Text)
                objUltimoPrezzo.IntIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
                objUltimoPrezzo.IntIDArticolo = intIDArt
                objUltimoPrezzo.BitIVAPredefinita = bitIVApredef
                objUltimoPrezzo.IntIDCIva = intCodIva
                objUltimoPrezzo.IntIDListino = intIDListinoSel
                objUltimoPrezzo.ValorizzaPrezzi(adoreader)
                valValprzUnit = objUltimoPrezzo.ValprzUnit
                valValprzUnitIvato = objUltimoPrezzo.ValprzUnitIvato
                ' Without a supplier default VAT, the code returned by the price object replaces
                ' the one read from the price list.
                If bitIVApredef = True Then
                Else
                    intCodIva = objUltimoPrezzo.IntIDCIva
                End If
            End While
            adoreader.Close()

            'aggiunta per apertura magazzino da quello dfinito.
            Dim intIDMagArt As Integer = cl._sqlScalar_int("SELECT IDMagazzinoAssociato FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'", Nothing)
            ' The warehouse is chosen in this order: the article's associated warehouse, then
            ' IDMagazzinoPredef from TAB_PARAMETRI, then warehouse 1 when both are 0.
            If intIDMagArt <> 0 Then
                cmbMagazzino.SelectedValue = intIDMagArt
            Else
                'aggiunta apertura magazzino document atttivo
                Dim intIDDocAttivo As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If intIDDocAttivo <> 0 Then
                    cmbMagazzino.SelectedValue = intIDDocAttivo
                Else
                    cmbMagazzino.SelectedValue = 1
                End If
            End If

            ' txtPrz4Dec keeps the unrounded price. The visible price boxes are formatted to
            ' SQL_intNumDecPrz decimals.
            Me.txtPrz4Dec.Text = valValprzUnit
            Me.txtPrezzo.Text = FormatNumber(valValprzUnit, SQL_intNumDecPrz)
            Me.txtPrezzoIvato.Text = FormatNumber(valValprzUnitIvato, SQL_intNumDecPrz)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Backspace clears the supplier entirely, both the text, the ID box and intIDFornitore, and
    ''' refreshes the supplier data with ID 0. Down opens the supplier search with the current text.
    ''' </summary>
    Private Sub txtNomInModifica_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomInModifica.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtNomInModifica.Text = Nothing
                txtIDFornitore.Text = Nothing
                intIDFornitore = 0
                FiltraDatiFornitore(intIDFornitore)
            Case Keys.Down
                If Len2(txtNomInModifica.Text) = 0 Then
                    ApriDLgRicerca()
                Else
                    ApriDLgRicerca(txtNomInModifica.Text)
                End If
        End Select
    End Sub

    Private Sub txtNomInModifica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomInModifica.KeyPress
        ' Backspace and space are ignored here. Enter opens an empty search, and any other
        ' character opens the search seeded with that character.
        If e.KeyChar <> Convert.ToChar(Keys.Back) Then
            If e.KeyChar <> Convert.ToChar(Keys.Space) Then
                If e.KeyChar = Convert.ToChar(Keys.Enter) Then
                    ApriDLgRicerca()
                Else
                    ApriDLgRicerca(e.KeyChar)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier search only when it is not already open, and resets intElementoSel before
    ''' showing it.
    ''' </summary>
    Public Sub ApriDLgRicerca(Optional strCarattere As String = Nothing)

        If VerificaFormAperto("dlgAnagrafica") = True Then
        Else
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca()
    End Sub

    ''' <summary>
    ''' Shows the supplier search as a drop-down under the name box, at the same width and 300
    ''' pixels tall, with the caret after the seed text. It uses mode 2 and the "Rag Sociale"
    ''' column; unlike the article search, the seed text is not trimmed.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim frmSel2 As New dlgAnagrafica
        frmSel2.txtCercaXRagSociale.Text = strCarattere & ""
        frmSel2.txtCercaXRagSociale.SelectionStart = frmSel2.txtCercaXRagSociale.Text.Length

        Dim intCoordX As String
        Dim intCoordY As String
        Dim width As Integer
        intCoordX = Recuperacoordinate_Oggetto(txtNomInModifica, "X")
        intCoordY = Recuperacoordinate_Oggetto(txtNomInModifica, "Y")
        width = txtNomInModifica.Width

        frmSel2.ClientSize = New System.Drawing.Size(width, 300)
        frmSel2.Owner = Me
        frmSel2.Location = New Point(intCoordX, intCoordY)

        frmSel2.Visualizza(Me, intTipoDocumento, 2, "Rag Sociale")
        frmSel2.Show()
    End Sub

    Private Sub txtNomInModifica_GotFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.GotFocus
        Call YellowColor(txtNomInModifica)
    End Sub

    Private Sub txtNomInModifica_LostFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.LostFocus
        Call WhiteColor(txtNomInModifica)
    End Sub

    Private Sub dgDettagli_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgDettagli.CellMouseDown
        Dim numRows As Integer
        numRows = dgDettagli.RowCount
    End Sub

    Private Sub dgDettagli_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgDettagli.MouseClick
        ' On a right-click, the context menu is built for the row under the pointer. HitTest
        ' returns -1 for headers and empty space, so the menu opens only over a real cell, which
        ' is selected first.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            sender.ClearSelection()
            Dim info As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
            If info.ColumnIndex <> -1 And info.RowIndex <> -1 Then
                sender.Item(info.ColumnIndex, info.RowIndex).Selected = True
                Dim currentMouseOverRow As Integer = info.RowIndex
                Dim intIDArt As Integer
                Dim intTipoPerMenu As Integer
                intIDArt = dgDettagli.Item("IDarticolo", currentMouseOverRow).Value
                intTipoPerMenu = dgDettagli.Item(nCol_IDTipologiaArt, currentMouseOverRow).Value
                MenuDettagli.Show(MousePosition.X, MousePosition.Y)
                Dim strMngTipo As String
                ' The first menu item shows the row's article type as a label; any value outside 0
                ' to 5 is shown as Nota/Servizio.
                Select Case intTipoPerMenu
                    Case 0
                        strMngTipo = "Articolo con Magazzino"
                    Case 1
                        strMngTipo = "Articolo Assemblato"
                    Case 2
                        strMngTipo = "Articolo Con Lotti/Scadenze"
                    Case 3
                        strMngTipo = "Articolo con Numero Seriale"
                    Case 4
                        strMngTipo = "Articolo Taglie e Colori"
                    Case 5
                        strMngTipo = "Articolo/Servizio Senza Magazzino"
                    Case Else
                        strMngTipo = "Nota/Servizio"
                End Select
                MenuDettagli.Items(0).Text = strMngTipo
                ' The variant stock entry is hidden when ModuloTaglieEColori is 0.
                If ModuloTaglieEColori = 0 Then
                    MenuDettagli.Items("MnuGiacenzaVarianti").Visible = False
                End If
                ' Article ID 0 means the row has no article, so all stock and article entries are
                ' disabled. Otherwise, variant stock is enabled only for type 4, and opening the
                ' article is disabled for types 2 and 3.
                If intIDArt = 0 Then

                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = False
                    MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    MenuDettagli.Items("MnuApriArticolo").Enabled = False
                Else
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = True
                    MenuDettagli.Items("MnuApriArticolo").Enabled = True
                    If intTipoPerMenu = 4 Then
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = True
                    Else
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    End If
                    If intTipoPerMenu = 2 Or intTipoPerMenu = 3 Then
                        MenuDettagli.Items("MnuApriArticolo").Enabled = False
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub MnuElimina_Click(sender As Object, e As EventArgs) Handles MnuElimina.Click
        EliminaRiga()
    End Sub

    Private Sub MnuGiascenzaPerMagazzino_Click(sender As Object, e As EventArgs) Handles MnuGiascenzaPerMagazzino.Click
        Dim intNRiga As Integer
        ' Works on the row of the grid's current cell. Rows with article ID 0 or 99 are skipped;
        ' any other article opens its stock detail with 0 as the second argument.
        intNRiga = dgDettagli.CurrentCell.RowIndex
        Dim intIDArt As Integer
        intIDArt = dgDettagli.Item(nCol_IDarticolo, intNRiga).Value
        If intIDArt = 0 Or intIDArt = 99 Then Exit Sub 'verifica sia articolo
        visInfoDettArticolo(intIDArt, 0)
    End Sub

    ''' <summary>
    ''' Opens the variant stock window modally for the current row's article, size and warehouse, in
    ''' "Scarico" mode for this document type. valQta is never assigned, so a quantity of 0 is
    ''' passed.
    ''' </summary>
    Private Sub MnuGiacenzaVarianti_Click(sender As Object, e As EventArgs) Handles MnuGiacenzaVarianti.Click
        Dim intNRiga As Integer
        intNRiga = dgDettagli.CurrentCell.RowIndex
        Dim IdArt As Integer
        Dim NomeArt As String
        Dim intIdTg As Integer
        Dim intIdMagazzino As Integer
        Dim valQta As Decimal
        IdArt = dgDettagli.Item(nCol_IDarticolo, intNRiga).Value
        NomeArt = dgDettagli.Item(nCol_Descrizione, intNRiga).Value
        intIdTg = dgDettagli.Item(ncol_IDTaglia, intNRiga).Value
        intIdMagazzino = dgDettagli.Item("colIDMagazzino", intNRiga).Value

        Dim frmArtConVarianti As New frmMovimArtConVarianti() With {
            .Owner = Me
        }
        frmArtConVarianti.InizializzaForm(Me, NomeArt, intIdTg, IdArt, intIdMagazzino, valQta, "Scarico", intTipoDocumento)
        ' The add button is hidden, so the window is used only to view the variants.
        frmArtConVarianti.btnAggiungi.Visible = False
        frmArtConVarianti.btnAggiungi.Text = "Aggiorna"
        frmArtConVarianti.ShowDialog()
    End Sub

End Class
