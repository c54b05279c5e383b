''' <summary>
''' Edits one service row in a grid that belongs to another form, then writes the edited values back
''' into that row. The caller fills the public fields and the row index, then shows the dialog with
''' an owner. Load fills the three combo boxes and copies the fields into the controls. Leaving
''' either price box brings the net and VAT-inclusive prices back into step, with a hidden box
''' holding a four-decimal net price. Salva reads the controls into the public fields, picks the
''' owner's grid by the owner's form name, writes the row and asks the owner to recompute it.
''' </summary>
Public Class frmModServizi
    ''' <summary>
    ''' Name of the owner form, captured on Load. btnUpdate_Click compares it to choose which grid
    ''' to write; any other name leads to no write at all.
    ''' </summary>
    Dim FormChiamante As String
    ''' <summary>
    ''' Account-type filter kept from PopolaComboBox, so the account-type picker and the reload
    ''' after it use the same filter.
    ''' </summary>
    Dim strTipologiaCOnto As String

    Public intIDDettagliDoc As Integer
    ''' <summary>
    ''' Row index in the owner's dgDettagli that Salva writes to; the caller must set it before the
    ''' dialog is shown.
    ''' </summary>
    Public _numRIga As Integer
    Public strDescrizione As String
    Public strUM As String
    Public strFornitoreServizio As String
    ''' <summary>
    ''' Zero means no supplier. Salva writes the fee, paid flag and supplier name only when this is
    ''' nonzero; otherwise it writes 0, "Gestisci compenso" and False.
    ''' </summary>
    Public intIDFornitoreServizio As Integer
    Public intIDTipoCOnto As Integer
    Public intIDCOdIva As Integer
    ''' <summary>
    ''' Net price. On Salva it is read again from the hidden four-decimal box, or from txtImporto
    ''' when that box is empty.
    ''' </summary>
    Public valImporto As Decimal
    Public valCOmpenso As Decimal
    Public bitSaldato As Boolean

    Private Sub frmModServizi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        ' Owner must be set when the dialog is shown, because its Name is read here to choose the
        ' grid that Salva writes to.
        FormChiamante = Owner.Name.ToString
        ' The fee controls are only made visible here when a supplier id was passed in; Load
        ' itself never hides them.
        If intIDFornitoreServizio <> 0 Then
            lblCompenso.Visible = True
            txtCompenso.Visible = True
            chkSaldato.Visible = True
        End If
        ' The combos are filled before SelectedValue and Text are assigned below, because a value
        ' can only be selected once the bound rows exist. Nothing is passed as the account-type
        ' filter.
        Call PopolaComboBox(Nothing)
        txtDescrizione.Text = strDescrizione
        txtIDFornitoreServizio.Text = intIDFornitoreServizio
        txtFornitoreServizio.Text = strFornitoreServizio
        cmbUM.Text = strUM
        cmbTipoConto.SelectedValue = intIDTipoCOnto
        txtTipologia.Text = SQL_RicavaTipologiaConto(intIDTipoCOnto)
        cmbCodiceIVA.SelectedValue = intIDCOdIva
        ' Seeds the hidden four-decimal net price, so the first exit from txtImporto without
        ' typing computes the gross from it instead of from the rounded display.
        txtPrzAcq4Dec.Text = FormatNumber(valImporto, 4)
        txtImporto.Text = FormatNumber(valImporto, SQL_intNumDecPrz)
        ' The gross is computed from the VAT code id passed in by the caller, not from the combo's
        ' current selection.
        txtImportoIvato.Text = FormatNumber(CalcoloIVA(valImporto, intIDCOdIva), SQL_intNumDecPrz)
        ' The fee is shown here with 2 decimals, while txtCompenso_LostFocus reformats it with
        ' SQL_intNumDecPrz decimals.
        txtCompenso.Text = FormatNumber(valCOmpenso, 2)
        chkSaldato.Checked = bitSaldato
    End Sub

    ''' <summary>
    ''' Fills the account-type, VAT and unit combos. strTipologia is stored so that later
    ''' account-type reloads reuse the same filter.
    ''' </summary>
    Public Sub PopolaComboBox(ByVal strTipologia As String)
        strTipologiaCOnto = strTipologia
        Call PopolaTipoConto(strTipologiaCOnto)
        Call PopolaCmbIva()
        Call PopolacmbUM()

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub

    ''' <summary>
    ''' Filters typing. Digits, backspace (8), character 24, dot and comma pass; any other key, such
    ''' as "a" (97, above 57), becomes character 0. A dot is turned into a comma. A comma is refused
    ''' as the first character, and also when the text already holds one past its first position:
    ''' typing "," after "1,2" is refused because IndexOf returns 1.
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44

        If txtImporto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
        ' Any keystroke in the net box clears the hidden four-decimal price, so the next LostFocus
        ' computes the gross from the typed net instead of the stored value.
        txtPrzAcq4Dec.Text = Nothing
    End Sub

    Private Sub txtImportoIvato_GotFocus(sender As Object, e As EventArgs) Handles txtImportoIvato.GotFocus
        YellowColor(txtImportoIvato)
    End Sub

    ''' <summary>
    ''' Same key filter as txtImporto_KeyPress, but it leaves the hidden four-decimal price
    ''' untouched.
    ''' </summary>
    Private Sub txtImportoIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoIvato.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44

        If txtImportoIvato.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 And txtImportoIvato.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Recomputes the gross box from the net box text whenever the VAT code changes; blank combo
    ''' text passes code 0. If a conversion fails, for example on non-numeric net text, the
    ''' exception is caught and the gross box keeps its old value.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try
            Dim intCodiceIva As Integer
            Dim sngAliquotaIvaInCorso As Single

            If Len2(cmbCodiceIVA.Text) = 0 Then
                intCodiceIva = 0
            Else
                intCodiceIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                sngAliquotaIvaInCorso = SQL_RicavaAliqIva(intCodiceIva)
            End If
            Dim Imponibile As Single
            Imponibile = txtImporto.Text
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(Imponibile, intCodiceIva), SQL_intNumDecPrz)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbUM_GotFocus(sender As Object, e As EventArgs) Handles cmbUM.GotFocus
        YellowColor(cmbUM)
    End Sub

    Private Sub cmbUM_LostFocus(sender As Object, e As EventArgs) Handles cmbUM.LostFocus
        WhiteColor(cmbUM)
    End Sub

    ''' <summary>
    ''' intElementoSel is cleared before visUM and read after it returns; zero or Nothing means no
    ''' unit was picked. The current text is saved before PopolacmbUM and restored afterwards,
    ''' because rebinding the DataSource replaces the displayed text. Otherwise the picked id is
    ''' selected.
    ''' </summary>
    Private Sub btnViewUM_Click(sender As Object, e As EventArgs) Handles btnViewUM.Click
        Try
            intElementoSel = Nothing
            Call visUM()

            Dim StrUMSelezionata As String = cmbUM.Text
            Call PopolacmbUM()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(StrUMSelezionata) = 0 Then
                    cmbUM.Text = Nothing
                Else
                    cmbUM.Text = StrUMSelezionata
                End If
            Else
                cmbUM.SelectedValue = intElementoSel
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like btnViewUM_Click, but the VAT text is saved before the picker opens. A new
    ''' selection fires cmbCodiceIVA_SelectedIndexChanged, which recomputes the gross price.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try

            intElementoSel = Nothing
            Dim StrIVASelezionata As String = cmbCodiceIVA.Text
            Call visCodiciIva(Me)
            Call PopolaCmbIva()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(StrIVASelezionata) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = StrIVASelezionata
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With no pick, the previous supplier name is restored, and the fee controls stay shown only
    ''' if that name is non-empty. With a pick, the id is stored, the name is read from ANAGRAFICA
    ''' by IDAnagrafica, and the fee controls are shown.
    ''' </summary>
    Private Sub btnSelFornitorePrCarico_Click(sender As Object, e As EventArgs) Handles btnSelFornitorePrCarico.Click
        Try
            intElementoSel = Nothing
            Call visElencoNominativiPerDoc(Me, 0, 2)
            Dim strOldDestinatarioRagioSOc As String = Trim(txtFornitoreServizio.Text)
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(strOldDestinatarioRagioSOc) = 0 Then
                    txtFornitoreServizio.Text = Nothing

                    lblCompenso.Visible = False
                    txtCompenso.Visible = False
                    chkSaldato.Checked = False
                    chkSaldato.Visible = False

                    strFornitoreServizio = Nothing
                Else
                    txtFornitoreServizio.Text = strOldDestinatarioRagioSOc
                    strFornitoreServizio = strOldDestinatarioRagioSOc

                    lblCompenso.Visible = True
                    txtCompenso.Visible = True
                    chkSaldato.Visible = True

                End If
            Else
                intIDFornitoreServizio = intElementoSel
                txtIDFornitoreServizio.Text = intIDFornitoreServizio

                strFornitoreServizio = Trim(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDFornitoreServizio & "'"))
                txtFornitoreServizio.Text = strFornitoreServizio

                lblCompenso.Visible = True
                txtCompenso.Visible = True
                chkSaldato.Visible = True

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Setting the id to zero is what makes Salva write the no-supplier values.
    ''' strFornitoreServizio is left as it is, but Salva only writes it when the id is nonzero.
    ''' </summary>
    Private Sub LinkDelFornitore_Click(sender As Object, e As EventArgs) Handles LinkDelFornitore.Click
        txtIDFornitoreServizio.Text = Nothing
        txtFornitoreServizio.Text = Nothing
        intIDFornitoreServizio = 0

        lblCompenso.Visible = False
        txtCompenso.Visible = False
        chkSaldato.Checked = False
        chkSaldato.Visible = False

    End Sub

    Private Sub txtCompenso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCompenso.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44

        If txtCompenso.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 And txtCompenso.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtCompenso_GotFocus(sender As Object, e As EventArgs) Handles txtCompenso.GotFocus
        YellowColor(txtCompenso)
    End Sub

    ''' <summary>
    ''' Blank text or a lone comma becomes 0. Otherwise the text is converted with the current
    ''' culture and reformatted to SQL_intNumDecPrz decimals.
    ''' </summary>
    Private Sub txtCompenso_LostFocus(sender As Object, e As EventArgs) Handles txtCompenso.LostFocus
        WhiteColor(txtCompenso)
        PuntoComeVirgolaDecimale(txtCompenso)
        Dim Compenso As Decimal
        If Len2(txtCompenso.Text) = 0 Then
            Compenso = 0
        Else
            If txtCompenso.Text = "," Then
                Compenso = 0
            Else
                Compenso = txtCompenso.Text
            End If
        End If
        txtCompenso.Text = FormatNumber(Compenso, SQL_intNumDecPrz)
    End Sub

    ''' <summary>
    ''' Binds the account types that match the given tipologia. The ValueMember IDTipoConto replaces
    ''' the designer's CodiceRegistro, so SelectedValue is the id stored in intIDTipoCOnto and
    ''' passed to SQL_RicavaTipologiaConto.
    ''' </summary>
    Public Sub PopolaTipoConto(ByVal strTipologiaconto As String)
        Dim ds As DataSet = DS_Tab_TipoConto(Nothing, strTipologiaconto)
        cmbTipoConto.DataSource = ds.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"
    End Sub

    ''' <summary>
    ''' The unit combo accepts free typing, so Salva reads its Text rather than its id, and a unit
    ''' that is not in the list still goes to the grid.
    ''' </summary>
    Public Sub PopolacmbUM()
        Dim ds As DataSet = SQL_DSTabellaUnitaMisura(Nothing)
        cmbUM.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUM.DisplayMember = "UM"
        cmbUM.ValueMember = "IDUnitaMisura"
    End Sub

    ''' <summary>
    ''' SelectedValue is the VAT code id that CalcoloIVA and scorporoIVA receive throughout this
    ''' form.
    ''' </summary>
    Public Sub PopolaCmbIva()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"    'colonna della tabelletta su database
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub

    ''' <summary>
    ''' Works like the other pickers. On a pick it also refreshes the tipologia box; with no pick,
    ''' the tipologia box keeps its previous value.
    ''' </summary>
    Private Sub btnTipoConto_Click(sender As Object, e As EventArgs) Handles btnTipoConto.Click
        Try
            intElementoSel = Nothing

            Call visTipoConto(strTipologiaCOnto, Me)

            Dim StrTCSel As String = cmbTipoConto.Text
            Call PopolaTipoConto(strTipologiaCOnto)
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(StrTCSel) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = StrTCSel
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
                txtTipologia.Text = SQL_RicavaTipologiaConto(intElementoSel)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the controls into the public fields, then writes them into row _numRIga of the owner's
    ''' grid. The VAT and account-type ids and descriptions go through the owner's own methods.
    ''' Example: with SQL_intNumDecPrz at 2 and a gross of 100,00 typed at 22%, txtImporto shows
    ''' 81,97 and PrzUnit4dec receives the hidden box's 81,9672.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        strDescrizione = Trim(txtDescrizione.Text)
        strUM = Trim(cmbUM.Text)
        intIDCOdIva = cmbCodiceIVA.SelectedValue
        Dim strIva As String = cmbCodiceIVA.Text
        intIDTipoCOnto = cmbTipoConto.SelectedValue
        Dim strTipoConto As String = cmbTipoConto.Text

        If Len2(txtImporto.Text) = 0 Then
            valImporto = 0
        ElseIf Len2(txtPrzAcq4Dec.Text) = 0 Then
            valImporto = txtImporto.Text
        Else
            valImporto = txtPrzAcq4Dec.Text
        End If

        If FormChiamante = "Form_Documenti" Then
            CType(Owner, Form_Documenti).dgDettagli.Item("Descrizione", _numRIga).Value = strDescrizione
            CType(Owner, Form_Documenti).dgDettagli.Item("UnitàM", _numRIga).Value = strUM

            CType(Owner, Form_Documenti).MOdificaAliquotaInDg(intIDCOdIva, strIva, _numRIga)
            CType(Owner, Form_Documenti).ModificaTipoContoInDg(intIDTipoCOnto, strTipoConto, _numRIga)

            ' The fee and paid flag are read from the controls only in this branch; with no
            ' supplier, the grid gets fixed values whatever those controls hold.
            If intIDFornitoreServizio <> 0 Then

                If Len2(txtCompenso.Text) = 0 Then
                    valCOmpenso = 0
                Else
                    valCOmpenso = txtCompenso.Text
                End If

                bitSaldato = chkSaldato.Checked

                CType(Owner, Form_Documenti).dgDettagli.Item("IdFornRiferimento", _numRIga).Value = intIDFornitoreServizio
                CType(Owner, Form_Documenti).dgDettagli.Item("NomeFornitoreRif", _numRIga).Value = strFornitoreServizio
                CType(Owner, Form_Documenti).dgDettagli.Item("col_ImportoCompenso", _numRIga).Value = valCOmpenso
                CType(Owner, Form_Documenti).dgDettagli.Item("col_CompSaldato", _numRIga).Value = bitSaldato

                ' The three price columns are written before CalcoliInDettagli, so the owner
                ' recomputes the row from the new prices.
                CType(Owner, Form_Documenti).dgDettagli.Item("PrzUnit4dec", _numRIga).Value = FormatNumber(valImporto, 4)
                CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaIncl", _numRIga).Value = FormatNumber(CalcoloIVA(valImporto, intIDCOdIva), SQL_intNumDecPrz)
                CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaEscl", _numRIga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)

                CType(Owner, Form_Documenti).CalcoliInDettagli(_numRIga)

            Else
                CType(Owner, Form_Documenti).dgDettagli.Item("IdFornRiferimento", _numRIga).Value = 0
                CType(Owner, Form_Documenti).dgDettagli.Item("NomeFornitoreRif", _numRIga).Value = "Gestisci compenso"
                CType(Owner, Form_Documenti).dgDettagli.Item("col_ImportoCompenso", _numRIga).Value = 0
                CType(Owner, Form_Documenti).dgDettagli.Item("col_CompSaldato", _numRIga).Value = False

                CType(Owner, Form_Documenti).dgDettagli.Item("PrzUnit4dec", _numRIga).Value = FormatNumber(valImporto, 4)
                CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaIncl", _numRIga).Value = FormatNumber(CalcoloIVA(valImporto, intIDCOdIva), SQL_intNumDecPrz)
                CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaEscl", _numRIga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)

                CType(Owner, Form_Documenti).CalcoliInDettagli(_numRIga)

            End If

        ElseIf FormChiamante = "frmArtSottoscortaPerOrdine" Then
            ' Same writes as the Form_Documenti branch, made against the grid of
            ' frmArtSottoscortaPerOrdine.
            CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("Descrizione", _numRIga).Value = strDescrizione
            CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("UnitàM", _numRIga).Value = strUM

            CType(Owner, frmArtSottoscortaPerOrdine).MOdificaAliquotaInDg(intIDCOdIva, strIva, _numRIga)
            CType(Owner, frmArtSottoscortaPerOrdine).ModificaTipoContoInDg(intIDTipoCOnto, strTipoConto, _numRIga)

            If intIDFornitoreServizio <> 0 Then

                If Len2(txtCompenso.Text) = 0 Then
                    valCOmpenso = 0
                Else
                    valCOmpenso = txtCompenso.Text
                End If

                bitSaldato = chkSaldato.Checked

                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("IdFornRiferimento", _numRIga).Value = intIDFornitoreServizio
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("NomeFornitoreRif", _numRIga).Value = strFornitoreServizio
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("col_ImportoCompenso", _numRIga).Value = valCOmpenso
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("col_CompSaldato", _numRIga).Value = bitSaldato

                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzUnit4dec", _numRIga).Value = FormatNumber(valImporto, 4)
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzIvaIncl", _numRIga).Value = FormatNumber(CalcoloIVA(valImporto, intIDCOdIva), SQL_intNumDecPrz)
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzIvaEscl", _numRIga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)

                CType(Owner, frmArtSottoscortaPerOrdine).CalcoliInDettagli(_numRIga)

            Else
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("IdFornRiferimento", _numRIga).Value = 0
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("NomeFornitoreRif", _numRIga).Value = "Gestisci compenso"
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("col_ImportoCompenso", _numRIga).Value = 0
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("col_CompSaldato", _numRIga).Value = False

                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzUnit4dec", _numRIga).Value = FormatNumber(valImporto, 4)
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzIvaIncl", _numRIga).Value = FormatNumber(CalcoloIVA(valImporto, intIDCOdIva), SQL_intNumDecPrz)
                CType(Owner, frmArtSottoscortaPerOrdine).dgDettagli.Item("PrzIvaEscl", _numRIga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)

                CType(Owner, frmArtSottoscortaPerOrdine).CalcoliInDettagli(_numRIga)

            End If
        End If

        ' Closes in every case, including when the owner name matches neither form and nothing was
        ' written.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Converts the net text; blank, "," or "-" give 0. The gross comes from the hidden
    ''' four-decimal price when it is filled, otherwise from the typed net. The net is then rounded
    ''' for display, and the hidden price is derived again from the gross with scorporoIVA to 4
    ''' decimals. Tabbing through without typing therefore keeps the gross based on four decimals,
    ''' not on the rounded display.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)

        PuntoComeVirgolaDecimale(txtImporto)
        Dim Imponibile As Decimal
        If Len2(txtImporto.Text) = 0 Then
            Imponibile = 0
        Else
            If txtImporto.Text = "," Or txtImporto.Text = "-" Then
                Imponibile = 0
            Else
                Imponibile = txtImporto.Text
            End If
        End If

        Dim IDAliq As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(Imponibile, IDAliq), SQL_intNumDecPrz)
        Else
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(txtPrzAcq4Dec.Text, IDAliq), SQL_intNumDecPrz)
        End If
        txtImporto.Text = FormatNumber(Imponibile, SQL_intNumDecPrz)
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(txtImportoIvato.Text, IDAliq), 4)
    End Sub


    ''' <summary>
    ''' Here the gross is the source. It is reformatted, and both the displayed net and the hidden
    ''' four-decimal price come from scorporoIVA of the gross with the selected VAT code id.
    ''' </summary>
    Private Sub txtImportoIvato_LostFocus(sender As Object, e As EventArgs) Handles txtImportoIvato.LostFocus
        WhiteColor(txtImportoIvato)

        PuntoComeVirgolaDecimale(txtImportoIvato)
        Dim ImportoIv As Decimal
        If Len2(txtImportoIvato.Text) = 0 Then
            ImportoIv = 0
        Else
            If txtImportoIvato.Text = "," Or txtImportoIvato.Text = "-" Then
                ImportoIv = 0
            Else
                ImportoIv = txtImportoIvato.Text
            End If
        End If

        Dim IDAliq As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        txtImportoIvato.Text = FormatNumber(ImportoIv, SQL_intNumDecPrz)
        txtImporto.Text = FormatNumber(scorporoIVA(ImportoIv, IDAliq), SQL_intNumDecPrz)
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(ImportoIv, IDAliq), 4)
    End Sub

    Private Sub txtImporto_TextChanged(sender As Object, e As EventArgs) Handles txtImporto.TextChanged

    End Sub

    Private Sub txtImportoIvato_TextChanged(sender As Object, e As EventArgs) Handles txtImportoIvato.TextChanged

    End Sub

    Private Sub txtCompenso_TextChanged(sender As Object, e As EventArgs) Handles txtCompenso.TextChanged

    End Sub
End Class
