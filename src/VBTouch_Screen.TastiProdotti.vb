Imports System.Data.SqlClient
Imports System.IO

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ' Tipi documento che aprono la scheda fornitore (come in Form_Documenti: 14 e 4).
    Private Enum TipoDocumento As Integer
        FatturaRicevuta = 4
        FatturaAcquisto = 14
    End Enum

    ''' <summary>
    ''' Runs a touch-screen sales form whose product keys are UserCtrButton controls in
    ''' FlowLayoutPanelArt and whose category keys are the btnCfg buttons in FlowLayoutPanelCateg.
    ''' Pressing a category stores its Tag in intIDCategoriaSelez and calls
    ''' FiltraArticoliInPulsanti, which reads ARTICOLI_POS_VB once per key and fills that key's
    ''' label, price and image; ImmagineArticolo loads the picture. The chkConfigPulsanti flag
    ''' changes both panels so empty keys read "ASSOCIA ..." and assignment dialogs open. Other
    ''' handlers number the document, flip the receipt-printed flag in TabDocumenti, open the
    ''' subtotal window and write the customer fields back to ANAGRAFICA. Most of them end by
    ''' returning focus to txtBarcode so scanning can continue.
    ''' </summary>
    Public Sub cmbNr2_Validating() Handles cmbNr2.Validating
        Try
            ' Numbering runs only while Registra is True; otherwise the number already in
            ' txtNumDoc is left as it is.
            If Registra = False Then Exit Sub

            '«»» Numerazione automatica >>>

            Dim myDateTimePicker As DateTime
            ' Only the date part of the picker matters: its year, not the clock's, goes to
            ' SQL_NuovoNumeroDoc and is shown after a slash in txtNumerazAnno.
            myDateTimePicker = DataDoc.Value.Date
            intAnnoDocumento = myDateTimePicker.Year

            Dim strSerieDoc As String = ""

            ' An empty combo leaves the series as an empty string; otherwise the trimmed combo
            ' text is the series passed on.
            If Len2(cmbNr2.Text) <> 0 Then strSerieDoc = Trim(cmbNr2.Text)

            ' The number is recomputed from year, series and intTipoDocumento every time the combo
            ' is validated, replacing whatever txtNumDoc held.
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strSerieDoc, intTipoDocumento)
            txtNumerazAnno.Text = "/" & intAnnoDocumento.ToString

        Catch ex As Exception
            ' On any error the message is shown and txtNumDoc keeps its previous value.
            MessageBox.Show("Errore durante il calcolo del numero documento." & vbCrLf & ex.Message, "Numerazione documento",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Flips the ScontrinoEmesso flag of the document currently loaded, after asking the user.
    ''' </summary>
    Private Sub opzScontrinoOK_Click(sender As Object, e As EventArgs) Handles opzScontrinoOK.Click
        Dim Ris As DialogResult
        'Io Posso modificare un documento scelto o passato dalla gestione, ANCHE DOPO GIORNI, 

        'quindi devo prevederlo
        Dim intIDFatturaMod As Integer

        ' An empty txtIDFattura means no stored document, so the ID becomes 0 and nothing is
        ' written.
        If Len2(txtIDFattura.Text) = 0 Then
            intIDFatturaMod = 0
        Else
            intIDFatturaMod = Convert.ToInt32(txtIDFattura.Text)
        End If

        ' Only a stored document (ID not 0) triggers the question; with ID 0 the handler returns
        ' at once.
        If intIDFatturaMod <> 0 Then
            Ris = MessageBox.Show("Attenzione vuoi cambiare lo stato di stampa dello scontrino?", My.Application.Info.Title,
                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

            If Ris = DialogResult.Yes Then
                Dim sStatoScontrino As Boolean
                ' The value written is the opposite of Checked as read here, and Checked is then
                ' set to that same value so the form and TabDocumenti agree.
                If opzScontrinoOK.Checked = False Then
                    sStatoScontrino = True
                    ' Concatenating a Boolean gives the text 'True' or 'False', which SQL Server
                    ' converts to a bit when it is stored in the column.
                    cl.UpdateQuery("UPDATE TabDocumenti SET [ScontrinoEmesso] = '" & sStatoScontrino & "' WHERE IDDocumento = '" & intIDFatturaMod & "'", Nothing)
                    opzScontrinoOK.Checked = True
                Else
                    sStatoScontrino = False
                    cl.UpdateQuery("UPDATE TabDocumenti SET [ScontrinoEmesso] = '" & sStatoScontrino & "' WHERE IDDocumento = '" & intIDFatturaMod & "'", Nothing)
                    opzScontrinoOK.Checked = False
                End If
                txtBarcode.Focus()
                ' Either answer ends by returning focus to the barcode box; No leaves both the
                ' database and the checkbox untouched.
                Exit Sub
            ElseIf Ris = DialogResult.No Then
                txtBarcode.Focus()
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Adds the product behind a pressed key to the detail grid, using the warehouse selected in
    ''' cmbMagazzino.
    ''' </summary>
    Public Sub InserisciProdottiInDg(intIDArtBtn As Integer)
        Dim intIDMagazz As Integer = cmbMagazzino.SelectedValue
        Dim sngQtàProdotti As Decimal = 1D

        ' "(X)" in txtDisplayDescr means the number typed on the display is a quantity: display 3
        ' then a key press passes 3. An empty display yields Nothing, which for a Decimal is 0, so
        ' the quantity passed is 0.
        If Trim(txtDisplayDescr.Text) = "(X)" Then
            Dim decDisplayQuantita As Decimal = (If(Len2(txtDisplay.Text) = 0, Nothing, CDec(txtDisplay.Text)))
            sngQtàProdotti = decDisplayQuantita
        End If

        ' AggiornaDataGrid receives quantity, warehouse ID and article ID in that order.
        AggiornaDataGrid(sngQtàProdotti, intIDMagazz, intIDArtBtn)

        ' Both boxes are cleared after each insertion so their values do not carry over to the
        ' next product.
        txtXDisplay.Text = Nothing
        txtQtaRep.Text = Nothing

    End Sub

    ''' <summary>
    ''' Rebuilds the product keys through CreaPulsanti and refills them for intIDCategoriaSelez with
    ''' configuration mode off (0 is False).
    ''' </summary>
    Public Sub ClearTextBox()
        Dim ctrArt(FlowLayoutPanelArt.Controls.Count - 1) As Control
        FlowLayoutPanelArt.Controls.CopyTo(ctrArt, 0)
        For Each ctr As Object In ctrArt
            If TypeOf ctr Is UserCtrButton Then
                FlowLayoutPanelArt.Controls.Clear()
                ctr.dispose()
            End If
        Next
        '* Crea tutti i campi di Testo
        CreaPulsanti()
        '* Carica gli articoli su ogni Testo
        FiltraArticoliInPulsanti(intIDCategoriaSelez, 0)
    End Sub

    ''' <summary>
    ''' Creates _NumPulsantiInVB blank keys, with the price hidden and the description shown as
    ''' dashes until FiltraArticoliInPulsanti fills them.
    ''' </summary>
    Public Sub CreaPulsanti()
        Dim intNumPulsanti As Integer = _NumPulsantiInVB()

        For i = 1 To intNumPulsanti
            Dim ctrUserCtrButton As New UserCtrButton
            ' Tag holds the 1-based key number: it is the IDPulsante looked up in ARTICOLI_POS_VB,
            ' and Tag - 1 indexes the Controls.Find results, so keys must be added in Tag order.
            ctrUserCtrButton.Tag = i
            ctrUserCtrButton.Name = "UserCtrButton" & i
            ctrUserCtrButton.lblPrzArt.Visible = False
            ctrUserCtrButton.lblDescrArt.Text = "-----------------------"
            ctrUserCtrButton.lblDescrArt.BorderStyle = BorderStyle.None
            ' Each key's Click is routed to that same control's own EventoClick.
            AddHandler ctrUserCtrButton.Click, AddressOf ctrUserCtrButton.EventoClick
            FlowLayoutPanelArt.Controls.Add(ctrUserCtrButton)
        Next
    End Sub

    ''' <summary>
    ''' For each key, reads the product assigned to that key number in category intIDcateg and shows
    ''' its description, price and image; chkConfigPulsanti decides how empty and assigned keys
    ''' look.
    ''' </summary>
    Public Sub FiltraArticoliInPulsanti(intIDcateg As Integer, chkConfigPulsanti As Boolean)
        Dim intIDPulsante As Integer
        Dim strDescrBtn As String
        Dim decPrezzoArtic As Decimal
        Dim intIDArticolo As Integer
        ' The selected price list picks the price column: list 2 reads column Listino2.
        Dim intIDListinoSel As Integer = Convert.ToInt32(cmbListino.SelectedValue)

        For Each ctr As Control In FlowLayoutPanelArt.Controls
            strDescrBtn = Nothing
            intIDPulsante = Convert.ToInt32(ctr.Tag)

            'Referenziamo il contenuto dei singoli pulsanti UserCtrButtonX
            Dim ctrLblDescArt As System.Windows.Forms.Label = DirectCast(Me.Controls.Find("lblDescrArt", True)(intIDPulsante - 1), Label)
            ' Controls.Find searches the whole form recursively and returns matches in control
            ' order, so the Nth match belongs to the Nth key: Tag 4 uses element 3. This holds
            ' only while no other control with these names comes before the keys.
            Dim ctrlblConfigArt As System.Windows.Forms.Label = DirectCast(Me.Controls.Find("lblConfigArt", True)(intIDPulsante - 1), Label)
            Dim ctrllblPrzArt As System.Windows.Forms.Label = DirectCast(Me.Controls.Find("lblPrzArt", True)(intIDPulsante - 1), Label)
            Dim ctrImg As System.Windows.Forms.PictureBox = DirectCast(Me.Controls.Find("imgArt", True)(intIDPulsante - 1), PictureBox)
            Dim ctrTxtIDArt As System.Windows.Forms.TextBox = DirectCast(Me.Controls.Find("txtIDArticolo", True)(intIDPulsante - 1), TextBox)
            Dim ctrTxtIDArtCategoria As System.Windows.Forms.TextBox = DirectCast(Me.Controls.Find("txtIDCateg", True)(intIDPulsante - 1), TextBox)
            Dim ctrlTxt As System.Windows.Forms.TextBox = DirectCast(Me.Controls.Find("txtIDpulsante", True)(intIDPulsante - 1), TextBox)

            ' The key number and category are written into the key's hidden text boxes so the key
            ' itself knows its slot and category.
            ctrlTxt.Text = intIDPulsante
            ctrTxtIDArtCategoria.Text = intIDcateg
            ' The image and the config marker are reset before the lookup, so a key whose product
            ' is gone does not keep the old picture.
            ctrImg.Image = Nothing
            ctrlblConfigArt.Visible = 0
            ctrllblPrzArt.Visible = 1

            Dim colonnaOrigine As String = Trim("Listino" & Convert.ToString(intIDListinoSel))

            'Si leggono solo gli articoli (non le categorie) associati al pulsante nella categoria selezionata
            Dim _sql As String = "SELECT IDArticolo, DescrBtn, " & colonnaOrigine & " FROM ARTICOLI_POS_VB WHERE IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'False' AND IDCategoria = '" & intIDcateg & "'"
            ' Each key opens its own connection; CloseConnection ties the connection's closing to
            ' the reader.
            Dim c As New SqlConnection(GetConnectionString)

            'Imposto il Testo

            c.Open()
            Dim cmd As New SqlCommand(_sql, c)

            'Qui imposto il Testo
            Dim r As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            ' If several rows match, the last one wins; with no rows strDescrBtn stays Nothing
            ' from the reset above and the key is treated as unassigned.
            While r.Read
                intIDArticolo = r("IDArticolo")
                strDescrBtn = Trim(r("DescrBtn").ToString) 'DescrBtn | DescrArticolo
                If r.Item(colonnaOrigine) Is System.DBNull.Value Then
                    ' A NULL price becomes 0.
                    decPrezzoArtic = Nothing
                Else
                    decPrezzoArtic = r.Item(colonnaOrigine)
                End If
            End While
            c.Close()

            ' An empty description marks an unassigned key: configuration mode shows the red
            ' prompt with a zero price, and normal mode hides the price and shows dashes.
            If Len2(strDescrBtn) = 0 Then
                ctrTxtIDArt.Text = Nothing
                If chkConfigPulsanti = True Then
                    ctrLblDescArt.ForeColor = System.Drawing.Color.Firebrick
                    ctrLblDescArt.Text = "ASSOCIA PRODOTTO"
                    ctrllblPrzArt.Text = "€ 0.00"
                    ctrlblConfigArt.Visible = 1
                Else
                    ctrllblPrzArt.Visible = 0
                    ctrLblDescArt.Text = "-----------------------"
                    ctrLblDescArt.BorderStyle = BorderStyle.None
                End If
            Else 'Se è prodotto
                ctrLblDescArt.Text = strDescrBtn
                ctrTxtIDArt.Text = intIDArticolo
                ' The price is formatted with the pattern that RicavaFormattazioneNumeri builds
                ' from SQL_intNumDecTotDoc decimals and _TipoValuta.
                ctrllblPrzArt.Text = Format(CDec(decPrezzoArtic), RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
                ImmagineArticolo(intIDArticolo, ctrImg)

                ' Configuration mode shows the settings marker on a GhostWhite label; normal mode
                ' uses AliceBlue with dark blue text.
                If chkConfigPulsanti = True Then
                    intIDPulsante = Convert.ToInt32(ctr.Tag)
                    ctrlblConfigArt.Visible = 1
                    ctrLblDescArt.BackColor = Color.GhostWhite
                    ctrLblDescArt.ForeColor = Color.Black
                    ctrlblConfigArt.Visible = 1
                Else
                    ctrLblDescArt.BackColor = Color.AliceBlue
                    ctrLblDescArt.ForeColor = Color.DarkBlue
                    ctrlblConfigArt.Visible = 0
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads an article's picture into the given PictureBox, building the file path according to
    ''' the configured path type.
    ''' </summary>
    Public Sub ImmagineArticolo(intIDArt As Integer, ctrImgArticolo As PictureBox)
        Dim diImagePath As String
        Dim strPathImg As String
        Dim strFileImg As String

        'le proc. successive serve solo per allineare le img già acquisite, non fa male lasciarle.
        If verificaEsistColonnaInDB("ARTICOLI", "PathFileImmagine") = 0 Then
            ' When the check returns 0, the column is created and every article's PathFileImmagine
            ' is set to an empty string.
            CreaColonnaInDB("ARTICOLI", "PathFileImmagine", "nvarchar(MAX) NULL")
            'faccio anche  l'aggiornamento di questa tabella
            cl._sql_comando("UPDATE ARTICOLI SET [PathFileImmagine] = ''", "")
        End If


        ' NoCopia reads a full stored path. Locale joins the file name under the application
        ' folder, so file a.jpg gives <app folder>\<strCartellaArchivio>\AllegatiArticoli\a.jpg.
        ' Personalizzato joins it under _pathAllegatiArticoli. Any other value leaves the path
        ' Nothing, so no image is loaded.
        Select Case _tipologiaPathArticoli() 'ritorna il tipo di path impostato (NoCopia, Locale o Personalizzato)
            Case "NoCopia"        'Utilizzazione locale nel PC server
                strPathImg = cl.sqlScalar_str(String.Format("SELECT PathFileImmagine FROM ARTICOLI WHERE IDArticolo = '{0}'", intIDArt))
            Case "Locale"        'Utilizzazione locale nel PC set corrente
                strFileImg = cl.sqlScalar_str(String.Format("SELECT NomeFileImmagine FROM ARTICOLI WHERE IDArticolo = '{0}'", intIDArt))
                strPathImg = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & strFileImg
            Case "Personalizzato"
                strFileImg = cl.sqlScalar_str(String.Format("SELECT NomeFileImmagine FROM ARTICOLI WHERE IDArticolo = '{0}'", intIDArt))
                strPathImg = Trim(_pathAllegatiArticoli) & "\" & strFileImg

        End Select

        diImagePath = strPathImg

        ' The image is replaced only when the file exists; otherwise the PictureBox keeps what it
        ' had, which FiltraArticoliInPulsanti has already cleared.
        If diImagePath <> "" And File.Exists(diImagePath) Then
            Dim sourceImage As New Bitmap(diImagePath)
            ctrImgArticolo.Image = sourceImage
        End If
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub

    '«»» Aggiorna riferimenti immagine e pulsanti data da UserCTRButton, 
    Public Sub AggiornaTastiProdotti(intIDcateg As Integer, ctrImgArticolo As PictureBox, ctrIlblDescrArt As Label,
        ctrllblPrzArt As Label, intIDPulsante As Integer, ctrtxtIDArt As TextBox)

        '* INIZIALIZZA PULSANTI Revisione Testo <> Pulsante
        Dim strDescrBtn As String
        Dim decPrezzoArtic As Decimal
        Dim intIDArticolo As Integer

        ' The value of _VBancoTastoScelta picks the action. Conferma re-reads this one key's
        ' product and repaints just that key. AnnullaPulsante shows the unassigned prompt without
        ' touching the database.
        Select Case _VBancoTastoScelta
            Case "Conferma"

                ' The price here always comes from column Listino1, whatever cmbListino holds.
                Dim intIDListinoSel As Integer = 1
                Dim colonnaOrigine As String = Trim("Listino" & Convert.ToString(intIDListinoSel))
                Dim _sql As String = "SELECT IDArticolo, DescrBtn, " & colonnaOrigine & " FROM ARTICOLI_POS_VB WHERE IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'False' AND IDCategoria = '" & intIDcateg & "'"
                Dim c As New SqlConnection(GetConnectionString)

                'Imposto il Testo

                c.Open()
                Dim cmd As New SqlCommand(_sql, c)

                'Qui imposto il Testo
                Dim r As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                ' The last matching row wins; with no rows the article ID and price stay 0 and the
                ' description is empty.
                While r.Read
                    intIDArticolo = r("IDArticolo")
                    strDescrBtn = Trim(r("DescrBtn").ToString) 'DescrBtn | DescrArticolo
                    If r.Item(colonnaOrigine) Is System.DBNull.Value Then
                        decPrezzoArtic = Nothing
                    Else
                        decPrezzoArtic = r.Item(colonnaOrigine)
                    End If
                End While
                c.Close()

                ctrllblPrzArt.Text = Format(CDec(decPrezzoArtic), RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
                ctrIlblDescrArt.Text = Trim(strDescrBtn)
                ctrtxtIDArt.Text = intIDArticolo
                ctrIlblDescrArt.BackColor = Color.GhostWhite
                ctrIlblDescrArt.ForeColor = Color.Black
                ImmagineArticolo(intIDArticolo, ctrImgArticolo)

            ' Resets only the key's display: prompt text, zero price, no article ID, no image.
            Case "AnnullaPulsante"
                ctrIlblDescrArt.ForeColor = System.Drawing.Color.Firebrick
                ctrIlblDescrArt.Text = "ASSOCIA PRODOTTO"
                ctrllblPrzArt.Text = "€ 0.00"
                ctrtxtIDArt.Text = Nothing
                ctrImgArticolo.Image = Nothing
        End Select
        txtBarcode.Focus()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

    ''' <summary>
    ''' Handles all fifteen category buttons: it highlights the pressed one, makes it the current
    ''' category and fills the product keys for it.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles btnCfg15.Click, btnCfg14.Click, btnCfg13.Click,
        btnCfg12.Click, btnCfg11.Click, btnCfg10.Click, btnCfg09.Click, btnCfg08.Click, btnCfg07.Click, btnCfg06.Click,
        btnCfg05.Click, btnCfg04.Click, btnCfg03.Click, btnCfg02.Click, btnCfg01.Click
        Dim btn As Button = sender

        ' All category buttons are first reset to the normal colours, with unassigned ones kept in
        ' Firebrick. The pressed one is then set to DarkRed, which InizializzaTastiCategorie also
        ' uses to recognise the selected button.
        For Each ctr As Control In FlowLayoutPanelCateg.Controls
            If ctr.[GetType]() Is GetType(Button) Then
                Dim btn2 As Button = DirectCast(ctr, Button)
                btn2.ForeColor = Color.DarkBlue
                btn2.BackColor = Color.WhiteSmoke
                If btn2.Text = "ASSOCIA CATEGORIA" Then
                    btn2.ForeColor = System.Drawing.Color.Firebrick
                End If
            End If
        Next
        btn.ForeColor = Color.WhiteSmoke
        btn.BackColor = Color.DarkRed

        ' The button's Tag is the category ID. It is kept in intIDCategoriaSelez so ClearTextBox
        ' and chkConfigPulsanti_Click can refill the same category later.
        Dim intIDPulsante As Integer = Convert.ToInt32(btn.Tag)
        intIDCategoriaSelez = intIDPulsante

        FiltraArticoliInPulsanti(intIDPulsante, chkConfigPulsanti.Checked)

        ' In configuration mode the category dialog opens modally for this button after the
        ' product keys have been repainted.
        If chkConfigPulsanti.Checked = True Then
            Dim frmInsCat As New frmInsCateg
            frmInsCat.Owner = Me
            frmInsCat.intIDPulsante = intIDPulsante
            frmInsCat.ShowDialog()
            frmInsCat.Dispose()
        End If

        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Toggling configuration mode repaints the category buttons first and then the product keys of
    ''' the current category.
    ''' </summary>
    Private Sub chkConfigPulsanti_Click(sender As Object, e As EventArgs) Handles chkConfigPulsanti.Click
        txtBarcode.Focus()
        InizializzaTastiCategorie(chkConfigPulsanti.Checked)
        FiltraArticoliInPulsanti(intIDCategoriaSelez, chkConfigPulsanti.Checked)
    End Sub

    ''' <summary>
    ''' Labels each category button with the category stored for its Tag in ARTICOLI_POS_VB rows
    ''' where bitCategPos is True.
    ''' </summary>
    Public Sub InizializzaTastiCategorie(chkConfigPulsanti As Boolean)
        Dim _strCateg As String
        Dim _StrSQLCateg As String
        Dim intIDPulsante As Integer
        For Each ctr As Control In FlowLayoutPanelCateg.Controls
            If ctr.[GetType]() Is GetType(Button) Then

                Dim btn2 As Button = DirectCast(ctr, Button)
                intIDPulsante = Convert.ToInt32(ctr.Tag)

                _StrSQLCateg = "SELECT categoria FROM ARTICOLI_POS_VB WHERE bitCategPos = 'True' AND IDPulsante ='" & intIDPulsante & "'"
                ' An empty or missing category marks the button as unassigned.
                _strCateg = Trim(cl.sqlScalar_str(_StrSQLCateg))

                If Len2(_strCateg) = 0 Then
                    If chkConfigPulsanti = True Then
                        btn2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
                        btn2.ForeColor = System.Drawing.Color.Firebrick
                        btn2.Text = "ASSOCIA CATEGORIA"
                    Else
                        btn2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular)
                        btn2.ForeColor = System.Drawing.Color.DarkBlue
                        btn2.Text = "---------"
                    End If
                Else
                    If chkConfigPulsanti = True Then
                        '*Applichiamo l'immagine ai pulsanti                        
                        btn2.BackgroundImageLayout = ImageLayout.Stretch
                        btn2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular)
                        btn2.ForeColor = System.Drawing.Color.SlateGray
                        btn2.Image = My.Resources.w10_white_settings_22px
                        btn2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
                        btn2.Text = _strCateg
                    Else
                        btn2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular)
                        btn2.ForeColor = System.Drawing.Color.DarkBlue
                        btn2.Text = _strCateg
                        btn2.Image = Nothing
                    End If
                End If

                ' Keeps the text of the selected (DarkRed) button readable after restyling.
                If btn2.BackColor = Color.DarkRed Then
                    btn2.ForeColor = Color.WhiteSmoke
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the subtotal and payment window for the current receipt.
    ''' </summary>
    Private Sub btnSubtotaleScontrino_Click(sender As Object, e As EventArgs) Handles btnSubtotaleScontrino.Click
        Try
            ' With no rows in the grid there is nothing to pay, so the window does not open.
            If dgDettagli.RowCount = 0 Then
                MessageBoxAutoClose.Show("Non sono presenti articoli! ", "Attenzione")
                txtBarcode.Focus()
                Exit Sub
            End If

            ' With fidelity-card handling on a new document, Registra_EmettiScontrino(0, 1) must
            ' return True; False cancels the subtotal.
            If fidelityManager.GestFidelityCard = True Then
                If Registra = True Then
                    If Registra_EmettiScontrino(0, 1) = False Then
                        txtBarcode.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' An empty client box means no client, passed on as ID 0.
            If Len2(txtIDCliente.Text) = 0 Then
                intIDCliente = 0
            Else
                intIDCliente = Convert.ToInt32(txtIDCliente.Text)
            End If

            Dim frmSubtot As New frmSubtotaleVB
            ' The total is parsed from the text of lblTotIvato; cash and change are pre-filled
            ' only when their boxes hold text.
            frmSubtot.valTotale = Convert.ToDecimal(lblTotIvato.Text)
            frmSubtot._IDAnagrafica = intIDCliente
            frmSubtot.intIDPagamentoSelez = Convert.ToInt32(cmbPagamento.SelectedValue)
            frmSubtot.lblPagamentoSelezionato.Text = cmbPagamento.Text
            frmSubtot._piva = Trim(txtPIVA_D.Text)
            frmSubtot._cfiscale = Trim(txtCF_D.Text)

            frmSubtot.Owner = Me
            If Len2(txtContante.Text) <> 0 Then frmSubtot.valContante = Convert.ToDecimal(txtContante.Text)
            If Len2(txtResto.Text) <> 0 Then frmSubtot.valResto = Convert.ToDecimal(txtResto.Text)

            ' After the modal window closes, the default payments are read again before focus
            ' returns to scanning.
            frmSubtot.ShowDialog()
            LetturaPagamPredefiniti()
            txtBarcode.Focus()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura della finestra del subtotale." & vbCrLf & ex.Message, "Vendita a banco",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBarcode.Focus()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The four tab buttons select pages 1, 2, 3 and 0, and each saves its own name under
    ''' "UltimaSchedaAttiva" for this form.
    ''' </summary>
    Private Sub btnDatiCliente_Click(sender As Object, e As EventArgs) Handles btnDatiCliente.Click
        TabConfigurazione.SelectedIndex = 1
        _Agg_StatoCampoTesto("UltimaSchedaAttiva", "VBTouch_Screen", "btnDatiCliente")
        txtBarcode.Focus()
    End Sub

    Private Sub btnPagamentiDoc_Click(sender As Object, e As EventArgs) Handles btnPagamentiDoc.Click
        TabConfigurazione.SelectedIndex = 2
        _Agg_StatoCampoTesto("UltimaSchedaAttiva", "VBTouch_Screen", "btnPagamentiDoc")
        txtBarcode.Focus()
    End Sub

    Private Sub btnSchedaNote_Click(sender As Object, e As EventArgs) Handles btnSchedaNote.Click
        TabConfigurazione.SelectedIndex = 3
        _Agg_StatoCampoTesto("UltimaSchedaAttiva", "VBTouch_Screen", "btnSchedaNote")
        txtBarcode.Focus()
    End Sub

    Private Sub btnTornaSchedaPulsanti_Click(sender As Object, e As EventArgs) Handles btnTornaSchedaPulsanti.Click,
        btnTornaSchedaPulsanti2.Click, btnTornaSchedaPulsanti3.Click
        TabConfigurazione.SelectedIndex = 0
        _Agg_StatoCampoTesto("UltimaSchedaAttiva", "VBTouch_Screen", "TornaSchedaPulsanti")
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Writes the registry fields shown on the form back to the ANAGRAFICA row of the current
    ''' client after confirmation.
    ''' </summary>
    Private Sub btnAggiornaDatiAnagrafici_Click(sender As Object, e As EventArgs) Handles btnAggiornaDatiAnagrafici.Click
        Dim Ris As DialogResult = MessageBox.Show("Aggiornare i dati nella tabella Anagrafica del nominativo corrente?", "Messaggio di conferma",
                        MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If Ris = DialogResult.No Then
            Exit Sub
        Else
            'VERIFICO LA VALIDITà DELL'EMAIL
            If Len(Trim(txtPEC.Text)) <> 0 And ValidaEmail(Trim(txtPEC.Text)) = False Then
                ' A non-empty PEC must pass ValidaEmail; an empty PEC is allowed and is saved as
                ' empty.
                MessageBoxAutoClose.Show("Indirizzo PEC non corretto!", "Attenzione")
                txtPEC.Focus()
                Exit Sub
            End If

            Dim intIDFattura As Integer = If(Len2(txtIDFattura.Text) = 0, 0, Convert.ToInt32(txtIDFattura.Text))
            Dim intIDCliente As Integer
            ' An empty client box gives 0, so the update then targets IDAnagrafica 0.
            If Len2(txtIDCliente.Text) = 0 Then
                intIDCliente = 0
            Else
                intIDCliente = txtIDCliente.Text
            End If

            ' Nine fields go in as parameters from the trimmed form values; the row is chosen by
            ' intIDCliente.
            Dim _strUpdate As String = "UPDATE ANAGRAFICA SET [Piva] = @Piva ,[CodiceFiscale] = @CodiceFiscale ,[Indirizzo] = @Indirizzo " &
            ",[PEC] = @PEC ,[Città] = @Città ,[Provincia] = @Provincia ,[Cap] = @Cap ,[Nazione] = @Nazione ,[CodUfficioPA] = @CodUfficioPA " &
            " WHERE IDAnagrafica = '" & intIDCliente & "'"

            Using conn As New SqlConnection(GetConnectionString)

                Dim cmd As New SqlCommand(_strUpdate, conn)

                ' AddWithValue types each parameter from the .NET value, here always a String.
                cmd.Parameters.AddWithValue("@Piva", Trim(txtPIVA_D.Text))
                cmd.Parameters.AddWithValue("@CodiceFiscale", Trim(txtCF_D.Text))
                cmd.Parameters.AddWithValue("@Indirizzo", Trim(txtIndirizzo_D.Text))
                cmd.Parameters.AddWithValue("@PEC", Trim(txtPEC.Text))
                cmd.Parameters.AddWithValue("@Città", Trim(txtCittà_D.Text))
                cmd.Parameters.AddWithValue("@Provincia", Trim(txtProvincia_D.Text))
                cmd.Parameters.AddWithValue("@Cap", Trim(txtCap_D.Text))
                cmd.Parameters.AddWithValue("@Nazione", Trim(cmbNazione_D.Text))
                cmd.Parameters.AddWithValue("@CodUfficioPA", Trim(txtCodiceDestinatario.Text))

                Try
                    ' Try to open DataBase
                    conn.Open()
                    ' Run query.
                    'Non utiliziamo la procedura di aggiornammento della tabella TabDocumenti
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()

                    ' The row count only goes to the console; the confirmation below appears even
                    ' when no row matched.
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                    MessageBoxAutoClose.Show("Dati Anagrafici modificati in anagrafica", "Attenzione")

                    Exit Sub
                Catch ex As Exception
                    ' Open or execute errors are shown in an auto-closing box and nothing else is
                    ' undone.
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                    Exit Sub
                End Try
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Opens the client or supplier sheet for the selected name and then refreshes or checks the
    ''' registry data.
    ''' </summary>
    Private Sub lnkApriSkDestinatario_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkApriSkDestinatario.LinkClicked
        'SE non selezionato un nominativo, l'utente deve scegliere un Cliente cercandolo in archivio.
        If Len2(txtIDCliente.Text) = 0 Or Me.txtIDCliente.Text = "0" Then
            ' The handler stops when the client box is empty or exactly "0".
            MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "Attenzione")
            Exit Sub
        End If

        Dim intCliente As Integer = Me.txtIDCliente.Text

        ' Received and purchase invoices open the supplier sheet; every other document type opens
        ' the client sheet.
        If Me.intTipoDocumento = TipoDocumento.FatturaRicevuta Or Me.intTipoDocumento = TipoDocumento.FatturaAcquisto Then
            ModificaFornitoreInDocumento(Me, intCliente)
        Else
            ModificaClienteInDocumento(Me, intCliente)
        End If

        Dim strCa As String = Trim(txtCliente.Text)

        ' On a new document, a non-zero ID reloads the client fields through FiltraDatiCliente;
        ' the zero branch only keeps the trimmed txtCliente text.
        If Registra = True Then
            If intCliente = Nothing Or intCliente = 0 Then
                If Len2(strCa) = 0 Then
                    txtCliente.Text = Nothing
                Else
                    txtCliente.Text = strCa
                End If
            Else
                FiltraDatiCliente(intCliente)
            End If
        Else
            'qui se ho già richiamato un documento effettuo questo controllo
            If DatiAnagraficaModificati(intCliente) = True Then
                ' When DatiAnagraficaModificati reports changes, the warning panel shows, Timer1
                ' blinks its link and the update button hides; otherwise the reverse.
                pan_AggiornaDatiAnagrafici.Visible = True
                Timer1.Start()
                btnAggiornaDatiAnagrafici.Visible = False
            Else
                pan_AggiornaDatiAnagrafici.Visible = False
                Timer1.Stop()
                btnAggiornaDatiAnagrafici.Visible = True
            End If


        End If
    End Sub

    Private es As Boolean

    ''' <summary>
    ''' Each tick flips es, so the link alternates between red and blue.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The interval is set to 500 ms on every tick, so only the first tick uses the interval
        ' already on the timer.
        Timer1.Interval = 500
        Timer1.Enabled = True
        Timer1.Start()
        es = Not es
        If es = True Then
            lnk_AggiornaDatiAnagrafica.LinkColor = System.Drawing.Color.Red
        Else
            lnk_AggiornaDatiAnagrafica.LinkColor = System.Drawing.Color.Blue
        End If
    End Sub

End Class
