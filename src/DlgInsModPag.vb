''' <summary>
''' Must be shown with an Elenco_ModPagamento as Owner, because saving writes the entered values
''' into that form's controls and has it store them.
''' </summary>
Public Class DlgInsModPag

    Private Sub DlgInsModPag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' On a DropDownList combo, setting Text selects the matching item, so "Banca" is selected
        ' by default out of the two designer items.
        cmbAccreditoIn.Text = "Banca"
        PopolaTipoPagamentoFattPA()
    End Sub
    ''' <summary>
    ''' Binds only the codification rows with TipoCodifica 'MP'; ValueMember is IDCodifica, so
    ''' SelectedValue later yields the ID used to look up the row's Codifica.
    ''' </summary>
    Sub PopolaTipoPagamentoFattPA()
        Dim tabDescrizioni As New DataSet
        Dim clDatiDocum As New ClDatiDocumento
        clDatiDocum.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        tabDescrizioni = clDatiDocum.DS_TabCodificaFattPA

        cmbTipoPagamento.DataSource = tabDescrizioni.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub
    Private Sub btnModPagamento_Click(sender As Object, e As EventArgs) Handles btnModPagamento.Click
        Try
            Dim clDatiDocum As New ClDatiDocumento
            ' intElementoSel is reset before the lookup opens, so a 0 after ShowDialog returns is
            ' read as no choice made.
            intElementoSel = 0

            ' Current description and code are kept so they can be put back if the lookup ends
            ' without a choice.
            Dim txtCodifica As String = Trim(cmbTipoPagamento.Text)
            Dim lblCodifcTipoPag As String = Trim(lblDescrModPag.Text)


            Dim DlgModPag = New DlgRegimiFiscali
            DlgModPag.Owner = Me
            DlgModPag.lblModalitàPagamento.Visible = True
            DlgModPag.lblModalitàPagamento.Text = "Associa alla modalità di pagamento:" & vbNewLine &
                                    Trim(txtDescrizione.Text)
            ' The lookup's own data object is loaded with the same 'MP' filter as the combo, so it
            ' offers the same payment types.
            DlgModPag.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
            DlgModPag.ShowDialog()
            DlgModPag.Dispose()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                cmbTipoPagamento.Text = txtCodifica
                lblDescrModPag.Text = lblCodifcTipoPag
            Else
                ' The chosen ID is looked up again; if several rows match, the last one's values
                ' stay shown, and if none match, the fields keep whatever they held when the
                ' lookup closed.
                clDatiDocum.DSTabCodificaFattPA("WHERE IDCodifica='" & intElementoSel & "'")
                Dim tabDescrizioni As New DataSet
                tabDescrizioni = clDatiDocum.DS_TabCodificaFattPA

                For I = 0 To tabDescrizioni.Tables(0).Rows.Count - 1
                    cmbTipoPagamento.Text = tabDescrizioni.Tables(0).Rows(I).Item("Descrizione").ToString
                    lblDescrModPag.Text = tabDescrizioni.Tables(0).Rows(I).Item("Codifica").ToString
                Next
            End If

        Catch ex As Exception
            MessageBox.Show("ATTENZIONE: " & ex.Message,
            Application.ProductName,
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Raised only when the user commits a choice in the list, not when Text is set in code, so the
    ''' assignments below do not re-trigger it.
    ''' </summary>
    Private Sub cmbTipoPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        Try
            Dim clDatiDoc As New ClDatiDocumento
            Dim TabDescrizioni As New DataSet
            Dim IDSel As Integer
            IDSel = Convert.ToInt32(cmbTipoPagamento.SelectedValue)
            ' For example, picking the item whose IDCodifica is 5 gives the filter WHERE
            ' IDCodifica='5', and that row's Codifica fills the label.
            clDatiDoc.DSTabCodificaFattPA("WHERE IDCodifica='" & IDSel & "'")
            TabDescrizioni = clDatiDoc.DS_TabCodificaFattPA

            For I = 0 To TabDescrizioni.Tables(0).Rows.Count - 1
                cmbTipoPagamento.Text = TabDescrizioni.Tables(0).Rows(I).Item("Descrizione").ToString
                lblDescrModPag.Text = TabDescrizioni.Tables(0).Rows(I).Item("Codifica").ToString
            Next
        Catch ex As Exception
            cmbTipoPagamento.SelectedIndex = -1
            lblDescrModPag.Text = ""
            MessageBox.Show("ATTENZIONE: " & ex.Message,
            Application.ProductName,
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' The focus handlers pair yellow on entry with white on exit for each input control.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)

    End Sub
    Private Sub cmbAccreditoIn_GotFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.GotFocus
        YellowColor(cmbAccreditoIn)
    End Sub
    Private Sub cmbTipoPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.GotFocus
        YellowColor(cmbTipoPagamento)
    End Sub
    Private Sub cmbAccreditoIn_LostFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.LostFocus
        WhiteColor(cmbAccreditoIn)
    End Sub
    Private Sub cmbTipoPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.LostFocus
        WhiteColor(cmbTipoPagamento)
    End Sub
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' Description and payment type are both required; each failure focuses its field and stops
        ' before anything reaches the owner.
        If Len2(txtDescrizione.Text) = Nothing Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!",
            Application.ProductName,
            MessageBoxButtons.OK,
            MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        If Len2(cmbTipoPagamento.Text) = Nothing Then
            MessageBox.Show("ATTENZIONE: Inserire il tipo di Pagamento.",
            Application.ProductName,
            MessageBoxButtons.OK,
            MessageBoxIcon.Information)
            cmbTipoPagamento.Focus()

            Exit Sub
        End If

        ' CType throws InvalidCastException if the owner is any other form type.
        Dim frm = CType(Me.Owner, Elenco_ModPagamento)
        frm.txtID.Text = Trim(txtID.Text)
        frm.txtDescrizione.Text = Trim(txtDescrizione.Text)
        frm.cmbAccreditoIn.Text = cmbAccreditoIn.Text
        frm.cmbTipoPagamento.Text = cmbTipoPagamento.Text
        frm.lblDescrModPag.Text = lblDescrModPag.Text

        ' Registra is true only while the owner saves the row, after all its fields are filled;
        ' txtInsScadenze is then set to "0" before InsScadenze runs.
        frm.Registra = True
        frm.InserisciModificaRiga()
        frm.Registra = False
        frm.txtInsScadenze.Text = "0"
        frm.InsScadenze()
        Me.Close()
    End Sub
End Class
