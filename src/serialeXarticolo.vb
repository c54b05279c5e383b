Public Class serialeXarticolo
    ''' <summary>
    ''' Article id read from the hidden txtIDArticolo box on each refilter; it is 0 when that box is
    ''' empty and is passed to SQL_RicavaIDTipologiaArticolo and DSLOttiSeriali.
    ''' </summary>
    Private intID_Art As Integer
    ''' <summary>
    ''' Tipology of the current article as last worked out by FiltraLottoSeriale; 2 is handled as
    ''' lots and 3 as serials, and AggiungiInForm reads it, so a refilter must have run before a row
    ''' is taken.
    ''' </summary>
    Private intID_TipologiaArt As Integer
    Private intID_TipoDoc As Integer
    ''' <summary>
    ''' Name of the calling form, set by InizializzaFormChiamante; the Select Case blocks match on
    ''' it, and the matching case casts Owner to that same form type, so the caller must set Owner
    ''' to the form whose name it passes.
    ''' </summary>
    Private strFormChiamante As String
    ''' <summary>
    ''' DataSet last returned by DSLOttiSeriali and bound to the grid through its "ARTICOLI" table.
    ''' </summary>
    Private DSElencoLottiSeriali As DataSet
    ''' <summary>
    ''' Mirrors opzVisFornitori at the last refilter and is passed to DSLOttiSeriali to choose the
    ''' supplier breakdown.
    ''' </summary>
    Private bitVisCarichiFornitori As Boolean


    Private Sub serialeXarticolo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the icon loaded from the form resources with the program-wide one.
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub


    Public Sub InizializzaFormChiamante(NomeFormChiamante As System.Windows.Forms.Form)
        ' Only the form's Name is kept, not the reference; writing back goes through Me.Owner
        ' instead.
        Me.strFormChiamante = NomeFormChiamante.Name
    End Sub


    Private Sub dgElencoSerialiLotti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgElencoSerialiLotti.DoubleClick
        ' With no rows there is no current row to read, so the form stays open.
        If dgElencoSerialiLotti.RowCount <> 0 Then
            AggiungiInFormTracciabilità()
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Fills in only the lot text of a Form_TraceLottiSeriali owner; any other caller name matches
    ''' no case and nothing is written before the form closes.
    ''' </summary>
    Public Sub AggiungiInFormTracciabilità()
        Select Case strFormChiamante
            Case "Form_TraceLottiSeriali"
                Dim strLottoSeriale As String
                Dim intRowSel As Integer

                intRowSel = dgElencoSerialiLotti.CurrentRow.Index
                ' Column 1 is SerialeLotto because of the order in which the designer adds the
                ' columns; reordering them changes what is read here.
                strLottoSeriale = dgElencoSerialiLotti.Item(1, intRowSel).Value

                DirectCast(Me.Owner, GalsaNor.Form_TraceLottiSeriali).txtLottoSeriale.Text = strLottoSeriale
        End Select
    End Sub


    '######################################################################################## AGGIUNGI IN FORM
    Public Sub AggiungiInForm()
        Dim strLottoSeriale As String
        Dim strDataScadenza As String
        Dim strUltimaDataProdLotto As String
        Dim singGiacenzaLottoSeriale As Single
        Dim intIDFornitore As Integer = 0
        Dim strFornitore As String = Nothing
        Dim intIDFornitoreRif As Integer = 0
        Dim strFornitoreRif As String = Nothing
        Dim intRowSel As Integer


        intRowSel = dgElencoSerialiLotti.CurrentRow.Index

        ' Production date comes from the named column and is checked for DBNull first, since
        ' assigning DBNull to a String would fail.
        If dgElencoSerialiLotti.Item("DataProdLotto_", intRowSel).Value Is System.DBNull.Value Then
            strUltimaDataProdLotto = ""
        Else
            strUltimaDataProdLotto = dgElencoSerialiLotti.Item("DataProdLotto_", intRowSel).Value
        End If

        ' Lots (2) carry an expiry from column 3, while serials (3) get an empty date because the
        ' Scadenza column is hidden for them. For any other tipology the lot, stock and expiry
        ' variables stay unassigned.
        If intID_TipologiaArt = 2 Then
            strLottoSeriale = dgElencoSerialiLotti.Item(1, intRowSel).Value
            singGiacenzaLottoSeriale = dgElencoSerialiLotti.Item(2, intRowSel).Value
            If dgElencoSerialiLotti.Item(3, intRowSel).Value Is System.DBNull.Value Then
                strDataScadenza = Nothing
            Else
                strDataScadenza = dgElencoSerialiLotti.Item(3, intRowSel).Value
            End If
        ElseIf intID_TipologiaArt = 3 Then
            strLottoSeriale = dgElencoSerialiLotti.Item(1, intRowSel).Value
            singGiacenzaLottoSeriale = dgElencoSerialiLotti.Item(2, intRowSel).Value
            strDataScadenza = ""
        End If

        ' Supplier details are read only while one of these four forms is open; otherwise they
        ' keep their defaults of 0 and Nothing and are written out that way.
        If VerificaFormAperto("FormInsLottiSerialiArtAssembl") Or VerificaFormAperto("VBTouch_Screen") Or VerificaFormAperto("Form_Documenti") Or VerificaFormAperto("Scarica") Then
            ' Columns 4 and 5 are IDAnagrafica and Fornitore, bound to IDAnagraficaFornitore and
            ' UltimoFornitore; a DBNull id becomes 0 and a DBNull name becomes an empty string.
            If dgElencoSerialiLotti.Item(4, intRowSel).Value Is System.DBNull.Value Then
                intIDFornitore = 0
            Else
                intIDFornitore = dgElencoSerialiLotti.Item(4, intRowSel).Value
            End If

            If dgElencoSerialiLotti.Item(5, intRowSel).Value Is System.DBNull.Value Then
                strFornitore = ""
            Else
                strFornitore = dgElencoSerialiLotti.Item(5, intRowSel).Value
            End If

            If dgElencoSerialiLotti.Item("IdForRiferimento_", intRowSel).Value Is System.DBNull.Value Then
                intIDFornitoreRif = 0
            Else
                intIDFornitoreRif = dgElencoSerialiLotti.Item("IdForRiferimento_", intRowSel).Value
            End If

            If dgElencoSerialiLotti.Item("NomeFornitoreRiferimento_", intRowSel).Value Is System.DBNull.Value Then
                strFornitoreRif = ""
            Else
                strFornitoreRif = dgElencoSerialiLotti.Item("NomeFornitoreRiferimento_", intRowSel).Value
            End If
        End If

        Select Case strFormChiamante
            Case "InsDataScadLotto"
                DirectCast(Me.Owner, GalsaNor.InsDataScadLotto).txtLottoSeriale.Text = strLottoSeriale
                ' The owner's label decides which date fills its one date box: "Data Prod. Lotto"
                ' gets the production date, anything else gets the expiry.
                If DirectCast(Me.Owner, GalsaNor.InsDataScadLotto).lblTipoData.Text = "Data Prod. Lotto" Then
                    DirectCast(Me.Owner, GalsaNor.InsDataScadLotto).txtDataScadenza.Text = strUltimaDataProdLotto
                Else
                    DirectCast(Me.Owner, GalsaNor.InsDataScadLotto).txtDataScadenza.Text = strDataScadenza
                End If

            Case "FormSpostaTraMagazzini"
                DirectCast(Me.Owner, GalsaNor.FormSpostaTraMagazzini).txtSerialeLotto.Text = strLottoSeriale
                DirectCast(Me.Owner, GalsaNor.FormSpostaTraMagazzini).txtDataScadenza.Text = strDataScadenza

            ' Selecting for Form_Articoli writes nothing back.
            Case "Form_Articoli"

            Case "Carico"
                DirectCast(Me.Owner, GalsaNor.Carico).txtLottoSeriale.Text = strLottoSeriale
                DirectCast(Me.Owner, GalsaNor.Carico).txtDataScadenza.Text = strDataScadenza
                DirectCast(Me.Owner, GalsaNor.Carico).txtDataProdLotto.Text = strUltimaDataProdLotto

            Case "Scarica"
                DirectCast(Me.Owner, GalsaNor.Scarica).txtLottoSeriale.Text = strLottoSeriale
                DirectCast(Me.Owner, GalsaNor.Scarica).txtDataScadenza.Text = strDataScadenza

                ' The Integer ids are turned into text by late-bound conversion, so an id of 0
                ' shows as "0".
                DirectCast(Me.Owner, GalsaNor.Scarica).txtIDFornitore.Text = intIDFornitore
                DirectCast(Me.Owner, GalsaNor.Scarica).txtFornitore.Text = strFornitore
                DirectCast(Me.Owner, GalsaNor.Scarica).txtIDFornitoreRif.Text = intIDFornitoreRif
                DirectCast(Me.Owner, GalsaNor.Scarica).txtFornitoreRif.Text = strFornitoreRif
                DirectCast(Me.Owner, GalsaNor.Scarica).txtDataProdLotto.Text = strUltimaDataProdLotto

            Case "Form_CaricaSerialiLotti"
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtLottoSeriale.Text = strLottoSeriale
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtDataScadenza.Text = strDataScadenza
                ' The Single stock is joined to the caption text, so 12.5 shows as "Giacenza:
                ' 12.5" in the current culture's number format.
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).lblGiacenza.Text = "Giacenza: " & singGiacenzaLottoSeriale
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtGiacenzaLottoSeriale.Text = singGiacenzaLottoSeriale

                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtIDFornitore.Text = intIDFornitore
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtFornitore.Text = strFornitore
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtIDFornitoreRif.Text = intIDFornitoreRif
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtFornitoreRif.Text = strFornitoreRif
                DirectCast(Me.Owner, GalsaNor.Form_CaricaSerialiLotti).txtDataProdLotto.Text = strUltimaDataProdLotto

            Case "RettificaGiacenza"
                DirectCast(Me.Owner, GalsaNor.RettificaGiacenza).txtLottoSeriale.Text = strLottoSeriale
                DirectCast(Me.Owner, GalsaNor.RettificaGiacenza).txtDataScadenza.Text = strDataScadenza
                DirectCast(Me.Owner, GalsaNor.RettificaGiacenza).txtGiacenzaLottoSeriale.Text = singGiacenzaLottoSeriale
                DirectCast(Me.Owner, GalsaNor.RettificaGiacenza).txtDataProdLotto.Text = strUltimaDataProdLotto
        End Select
    End Sub


    '########################################################################################  FILTRA
    Private Sub txtLottoSeriale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLottoSeriale.TextChanged
        ' Every keystroke in the lot box reloads the grid from DSLOttiSeriali with the trimmed
        ' text as filter.
        FiltraLottoSeriale()
    End Sub

    Public Sub FiltraLottoSeriale()
        ' Holds 1 or 0, not a Boolean, for the grouping argument of DSLOttiSeriali; the box starts
        ' checked, so grouping by expiry is on by default.
        Dim bititRaggruppati As Integer
        Dim bitMostraLottiVenduti As Boolean
        Dim strLottoSeriale As String


        If opzRaggruppaPerDataScad.Checked = True Then
            bititRaggruppati = 1
        Else
            bititRaggruppati = 0
        End If

        If Len2(txtIDArticolo.Text) = 0 Then
            intID_Art = 0
        Else
            ' The hidden box is expected to hold a whole number; the late-bound conversion from
            ' its text raises an exception otherwise.
            intID_Art = txtIDArticolo.Text
        End If

        ' Tipology is looked up again on every refilter, so picking a different article can switch
        ' the grid between lot and serial mode.
        intID_TipologiaArt = SQL_RicavaIDTipologiaArticolo(intID_Art)
        bitMostraLottiVenduti = Me.chkMostraLottiVenduti.Checked
        strLottoSeriale = Trim(txtLottoSeriale.Text)

        ' With suppliers distinguished, the reference supplier column replaces the last supplier
        ' column and the lot column drops to a fixed 100 pixels; otherwise the lot column fills
        ' the remaining width. Both branches bind the reference supplier columns to the same
        ' fields, so AggiungiInForm can read them by name either way.
        If opzVisFornitori.Checked = True Then
            dgElencoSerialiLotti.Columns("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"

            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").Visible = True
            dgElencoSerialiLotti.Columns("Fornitore").Visible = False

            dgElencoSerialiLotti.Columns("SerialeLotto").AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            dgElencoSerialiLotti.Columns("SerialeLotto").Width = 100

            bitVisCarichiFornitori = True
        Else
            dgElencoSerialiLotti.Columns("IDAnagrafica").DataPropertyName = "IDAnagraficaFornitore"
            dgElencoSerialiLotti.Columns("Fornitore").DataPropertyName = "UltimoFornitore"

            dgElencoSerialiLotti.Columns("Fornitore").Visible = True
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").Visible = False

            dgElencoSerialiLotti.Columns("SerialeLotto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            bitVisCarichiFornitori = False

            dgElencoSerialiLotti.Columns("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"
        End If

        ' Only tipologies 2 and 3 rebind the grid; any other value leaves the label, headers and
        ' previous rows as they were.
        If intID_TipologiaArt = 2 Then '########################################### LOTTI
            lblNumSerLotto.Text = "Codice Lotto"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Lotto"
            dgElencoSerialiLotti.Columns("Scadenza").Visible = True

            DSElencoLottiSeriali = DSLOttiSeriali(intID_Art, "", False, strLottoSeriale, "", Nothing, 2, 0, bitVisCarichiFornitori, bititRaggruppati, bitMostraLottiVenduti)

            ' Auto-generation is turned off before binding so that only the designer columns,
            ' matched by DataPropertyName, show data.
            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"

        ElseIf intID_TipologiaArt = 3 Then '####################################  SERIALI
            lblNumSerLotto.Text = "Numero Seriale"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Num. Seriale"
            dgElencoSerialiLotti.Columns("Scadenza").Visible = False

            DSElencoLottiSeriali = DSLOttiSeriali(intID_Art, "", False, strLottoSeriale, "", Nothing, 3, 0, bitVisCarichiFornitori, bititRaggruppati, bitMostraLottiVenduti)

            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"
        End If

    End Sub


    ''' <summary>
    ''' Each option click refilters at once with the new checkbox state.
    ''' </summary>
    Private Sub opzVisFornitori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzVisFornitori.Click
        FiltraLottoSeriale()
    End Sub

    Private Sub opzRaggruppaPerDataScad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzRaggruppaPerDataScad.Click
        FiltraLottoSeriale()
    End Sub

    Private Sub LinkAnnulla_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAnnulla.LinkClicked
        ' Clearing the article box raises its TextChanged, which can clear the id and refilter;
        ' the data source is then set to Nothing afterwards, so the grid ends up empty whatever
        ' that refilter loaded.
        txtFiltraPerCodArtDescr.Text = Nothing
        dgElencoSerialiLotti.DataSource = Nothing
    End Sub

    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        If dgElencoSerialiLotti.RowCount <> 0 Then
            ' Same path as a double-click on the grid: write the lot to the caller, then close.
            AggiungiInFormTracciabilità()
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub chkMostraLottiVenduti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostraLottiVenduti.Click
        FiltraLottoSeriale()
    End Sub


    '################################################################################ DLG ARTICOLO ADV
    Private Sub btnApriDlgArticolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDlgArticolo.Click
        ' Opens the search with no seed text, then returns focus to the article box so that typing
        ' goes on there.
        ApriDLgRicercaArticolo(Nothing)
        txtFiltraPerCodArtDescr.Focus()
    End Sub

    Private Sub txtFiltraPerCodArtDescr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltraPerCodArtDescr.TextChanged
        ' Only an emptied box resets the article; the id itself is set from outside this code, so
        ' typing text alone does not change the filter.
        If Len2(txtFiltraPerCodArtDescr.Text) = 0 Then
            txtIDArticolo.Text = Nothing
            FiltraLottoSeriale()
        End If
    End Sub

    Private Sub txtFiltraPerCodArtDescr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltraPerCodArtDescr.GotFocus
        YellowColor(txtFiltraPerCodArtDescr) 'giallo
    End Sub

    Private Sub txtFiltraPerCodArtDescr_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltraPerCodArtDescr.LostFocus
        WhiteColor(txtFiltraPerCodArtDescr) 'Bianco
    End Sub

    Private Sub txtFiltraPerCodArtDescr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltraPerCodArtDescr.KeyDown
        Select Case e.KeyCode
            ' Backspace clears the whole description and the id rather than one character; the
            ' text change then refilters without an article.
            Case Keys.Back 'backspace pressed
                txtFiltraPerCodArtDescr.Text = Nothing
                txtIDArticolo.Text = Nothing

            Case Keys.Down 'Down arrow pressed
                ' Down arrow seeds the search with the current text, or with nothing when the box
                ' is empty.
                If Len2(txtFiltraPerCodArtDescr.Text) = 0 Then
                    ApriDLgRicercaArticolo(Nothing)
                Else
                    ApriDLgRicercaArticolo(txtFiltraPerCodArtDescr.Text)
                End If

            Case Keys.Enter 'Enter pressed
                ' Enter reopens the search only while no article is chosen, meaning an empty id or
                ' "0".
                If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                    ApriDLgRicercaArticolo(Nothing)
                End If

            Case Else
                ' Number-pad digits 96 to 105 are shifted down by 48 to the codes of the
                ' characters '0' to '9', so NumPad5 (101) seeds the search with "5"; letter, digit
                ' and space keys use their own code, so the A key (65) seeds "A"; other keys open nothing.
                If e.KeyCode >= 96 AndAlso e.KeyCode <= 105 Then
                    ApriDLgRicercaArticolo(System.Convert.ToChar(e.KeyCode - 48))
                ElseIf TastoDiRicerca(e.KeyCode) Then
                    ApriDLgRicercaArticolo(System.Convert.ToChar(e.KeyCode))
                End If
        End Select
    End Sub

    Sub ApriDLgRicercaArticolo(ByVal strCarattere As String)
        ' At most one dlgArticoli is opened at a time; a key pressed while it is open does nothing
        ' here.
        If Not VerificaFormAperto("dlgArticoli") Then
            intElementoSel = 0 'RIPONGO l'Elemento_Selezionato allo stato iniziale
            VisualizzaFormDlgArticoli(strCarattere)
        End If
    End Sub

    Public Sub VisualizzaFormDlgArticoli(ByVal strCarattere As String)
        ' The dialog is placed at the article box's coordinates and made as wide as the box and
        ' 300 high, so it sits over the box like a drop-down list.
        Dim coord_x As String = Recuperacoordinate_Oggetto(txtFiltraPerCodArtDescr, "X")
        Dim coord_y As String = Recuperacoordinate_Oggetto(txtFiltraPerCodArtDescr, "Y")
        Dim dimensione_X As Integer = txtFiltraPerCodArtDescr.Width
        Dim frmPassaggioCodSal As New dlgArticoli

        'Passaggio DI VARIABILI SUL FORM di sal chiamante:
        frmPassaggioCodSal.Owner = Me
        frmPassaggioCodSal.Location = New Point(coord_x, coord_y)
        frmPassaggioCodSal.ClientSize = New System.Drawing.Size(dimensione_X, 300)

        ' Text passed in as a Char is converted to a String by the parameter, and Trim removes any
        ' spaces around it.
        frmPassaggioCodSal.txtCercaXDescr.Text = Trim(strCarattere)
        'metto il cursore alla fine del testo
        frmPassaggioCodSal.txtCercaXDescr.SelectionStart = frmPassaggioCodSal.txtCercaXDescr.Text.Length

        frmPassaggioCodSal.Visualizza(Me, 0, 1, Trim(txtFiltraPerCodArtDescr.Text), "Descrizione")
        ' Show is modeless, so this form stays active while the list is open.
        frmPassaggioCodSal.Show()
    End Sub

    Private Sub serialeXarticolo_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' The dialog's position was fixed when it opened, so it is closed by name whenever this
        ' form moves instead of being left behind.
        ChiusuraForm_PerNome("dlgArticoli")
    End Sub

End Class
