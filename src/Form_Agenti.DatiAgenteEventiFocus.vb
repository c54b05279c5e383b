Imports GalsaNor.ModSQL_ANAGRAFICA
Imports GalsaNor.MosSQL_tabelle
Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.AperturaForm


Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every text box in the form uses the same pair of handlers: YellowColor on GotFocus and
    ''' WhiteColor on LostFocus, each applied to the box that raised the event.
    ''' </summary>
    Private Sub txtEmailF_LostFocus(sender As Object, e As System.EventArgs) Handles txtEmailF.LostFocus
        WhiteColor(txtEmailF)

    End Sub
    Private Sub txtSitoWebF_GotFocus(sender As Object, e As System.EventArgs) Handles txtSitoWebF.GotFocus
        YellowColor(txtSitoWebF)
    End Sub

    Private Sub txtSitoWebF_LostFocus(sender As Object, e As System.EventArgs) Handles txtSitoWebF.LostFocus
        WhiteColor(txtSitoWebF)

    End Sub

    Private Sub txtCIN_GotFocus(sender As Object, e As System.EventArgs) Handles txtCIN.GotFocus
        YellowColor(txtCIN)
    End Sub

    Private Sub txtCIN_LostFocus(sender As Object, e As System.EventArgs) Handles txtCIN.LostFocus
        WhiteColor(txtCIN)
    End Sub

    Private Sub txtABI_GotFocus(sender As Object, e As System.EventArgs) Handles txtABI.GotFocus
        YellowColor(txtABI)
    End Sub

    Private Sub txtABI_LostFocus(sender As Object, e As System.EventArgs) Handles txtABI.LostFocus
        WhiteColor(txtABI)
    End Sub

    Private Sub txtCAB_GotFocus(sender As Object, e As System.EventArgs) Handles txtCAB.GotFocus
        YellowColor(txtCAB)
    End Sub

    Private Sub txtCAB_LostFocus(sender As Object, e As System.EventArgs) Handles txtCAB.LostFocus
        WhiteColor(txtCAB)
    End Sub

    Private Sub txtCCNum_GotFocus(sender As Object, e As System.EventArgs) Handles txtCCNum.GotFocus
        YellowColor(txtCCNum)
    End Sub

    Private Sub txtCCNum_LostFocus(sender As Object, e As System.EventArgs) Handles txtCCNum.LostFocus
        WhiteColor(txtCCNum)
    End Sub

    Private Sub txtIBAN_GotFocus(sender As Object, e As System.EventArgs) Handles txtIBAN.GotFocus
        YellowColor(txtIBAN)
    End Sub

    Private Sub txtIBAN_LostFocus(sender As Object, e As System.EventArgs) Handles txtIBAN.LostFocus
        WhiteColor(txtIBAN)
    End Sub

    Private Sub txtNoteGeneriche_GotFocus(sender As Object, e As System.EventArgs) Handles txtNoteGeneriche.GotFocus
        YellowColor(txtNoteGeneriche)
    End Sub

    Private Sub txtNoteGeneriche_LostFocus(sender As Object, e As System.EventArgs) Handles txtNoteGeneriche.LostFocus
        WhiteColor(txtNoteGeneriche)
    End Sub

    Private Sub txtCittà_GotFocus(sender As Object, e As System.EventArgs) Handles txtCittà.GotFocus
        YellowColor(txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(sender As Object, e As System.EventArgs) Handles txtCittà.LostFocus
        WhiteColor(txtCittà)
    End Sub

    ''' <summary>
    ''' Opens the name search dialog and then loads the chosen agent. intElementoSel is reset to 0
    ''' first, so a dialog closed without a choice leaves 0 and the load is skipped.
    ''' </summary>
    Private Sub btnSelElenco_Click(sender As Object, e As System.EventArgs) Handles btnSelElenco.Click
        intElementoSel = 0

        Dim FrmSelNomin As New Form_RicercaNominativi()
        ' ShowDialog is modal, so the checks below run only after the search form has closed.
        Call FrmSelNomin.Visualizza(Me, 0, 3)
        FrmSelNomin.ShowDialog()

        ' If the ID box holds a value with no matching ANAGRAFICA record, NuovoNominativo runs
        ' before the selection check.
        If Len2(txtIDAgente.Text) <> 0 Then
            If SQL_ContarecordInAnagrafica(Nothing, txtIDAgente.Text) = 0 Then
                NuovoNominativo()
            End If
        End If

        If intElementoSel = 0 Or intElementoSel = 0 Then Exit Sub
        FIltraDatiAgente(intElementoSel)

    End Sub

    ''' <summary>
    ''' Fills the whole form for one agent ID. It clears the fields, reads the ANAGRAFICA row,
    ''' copies each column into its control and validates the VAT number and tax code. It then
    ''' switches the form to edit mode and fills the dependent lists (documents, commissions, bank
    ''' accounts). The whole body is inside a Try whose Catch shows the error message, so any
    ''' exception ends the load and leaves the later fields and lists as they were.
    ''' </summary>
    Public Sub FIltraDatiAgente(ByVal intID As Integer)

        PulisciCampi()

        intIDAgente = intID
        ' The ID box is set before the query, so the list calls at the end get this ID even when
        ' no row matches. If no row matches, the loop below does nothing and the fields stay as
        ' PulisciCampi left them.
        txtIDAgente.Text = intIDAgente
        Dim SqlSTRING As String
        Dim ds As New DataSet
        Try
        SqlSTRING = "SELECT * FROM ANAGRAFICA  WHERE IDAnagrafica = '" & intID & "' ORDER BY DescrizioneNominativo"
        ds = cl._DataSet(SqlSTRING, "ANAGRAFICA")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' Each nullable column is tested against DBNull before use, because assigning DBNull
            ' straight to a Boolean, Integer or SelectedValue would throw and abort the load
            ' through the Catch.
            If ds.Tables(0).Rows(i)("bitDisabilita") Is DBNull.Value Then
                cbdisabilita.Checked = False
            Else
                cbdisabilita.Checked = ds.Tables(0).Rows(i)("bitDisabilita")
            End If

            intIDTipoContatto = ds.Tables(0).Rows(i)("TipoContatto")
            txtCodAnagrafica.Text = ds.Tables(0).Rows(i)("Codice").ToString

            If ds.Tables(0).Rows(i)("IDTipologia") Is DBNull.Value Then
                cmbTipologiaSoggetto.Text = Nothing
            Else
                ' The stored ID is converted to Integer before it is assigned to SelectedValue. A
                ' null value only clears the displayed text.
                cmbTipologiaSoggetto.SelectedValue = Convert.ToInt32(ds.Tables(0).Rows(i)("IDTipologia"))
            End If

            If ds.Tables(0).Rows(i)("IDNaturaGiuridica") Is DBNull.Value Then
                cmbNaturaGiuridica.Text = Nothing
            Else
                cmbNaturaGiuridica.SelectedValue = Convert.ToInt32(ds.Tables(0).Rows(i)("IDNaturaGiuridica"))
            End If

            If ds.Tables(0).Rows(i)("IDStatoCivile") Is DBNull.Value Then
                cmbStatoCivile.Text = Nothing
            Else
                ' Unlike the two combos above, civil status is written into Text from the stored
                ' value, not into SelectedValue.
                cmbStatoCivile.Text = ds.Tables(0).Rows(i)("IDStatoCivile").ToString
            End If

            ' OrElse short-circuits, so the comparison with 0 never runs on a DBNull value. Both
            ' null and 0 fall back to the default VAT code from SQL_RecuperaIDCodIvaIvaPredef, and
            ' IDCodIVA_Anagr is left as Nothing.
            If ds.Tables(0).Rows(i)("IDCodiceIVA") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("IDCodiceIVA") = 0 Then
                IDCodIVA_Anagr = Nothing
                Dim codicdef As Integer = SQL_RecuperaIDCodIvaIvaPredef()
                CmbSelezionaIva.SelectedValue = codicdef
            Else
                IDCodIVA_Anagr = Convert.ToInt32(ds.Tables(0).Rows(i)("IDCodiceIVA"))
                CmbSelezionaIva.SelectedValue = IDCodIVA_Anagr
            End If

            txtCognome.Text = ds.Tables(0).Rows(i)("Cognome").ToString
            txtNome.Text = ds.Tables(0).Rows(i)("Nome").ToString
            txtDataNascita.Text = ds.Tables(0).Rows(i)("DataDiNascita").ToString
            txtLuogoDiNascita.Text = Convert.ToString(ds.Tables(0).Rows(i)("ComuneNascita")).ToString
            txtRagSocialeF.Text = ds.Tables(0).Rows(i)("RagSociale").ToString
            txtCodFiscale.Text = Convert.ToString(ds.Tables(0).Rows(i)("CodiceFiscale")).ToString
            txtPIVAF.Text = Convert.ToString(ds.Tables(0).Rows(i)("Piva")).ToString
            txtIndirizzoF.Text = ds.Tables(0).Rows(i)("Indirizzo").ToString
            txtCittà.Text = ds.Tables(0).Rows(i)("Città").ToString
            txtCapF.Text = ds.Tables(0).Rows(i)("Cap").ToString
            txtPrF.Text = ds.Tables(0).Rows(i)("Provincia").ToString
            txtNazione.Text = ds.Tables(0).Rows(i)("Nazione").ToString
            txtTelefonoF.Text = ds.Tables(0).Rows(i)("Telefono").ToString
            txtCellulareF.Text = ds.Tables(0).Rows(i)("Cellulare").ToString
            txtFaxF.Text = ds.Tables(0).Rows(i)("Fax").ToString
            txtEmailF.Text = ds.Tables(0).Rows(i)("Email").ToString
            txtSitoWebF.Text = ds.Tables(0).Rows(i)("SitoWeb").ToString
            txtNoteGeneriche.Text = ds.Tables(0).Rows(i)("Note").ToString
            If ds.Tables(0).Rows(i)("Listino") Is DBNull.Value Then
                ' Missing price list, destination, associated agent, carrier, port and shipping
                ' IDs all show 0 in their hidden ID boxes.
                txtIDListino.Text = 0
            Else
                txtIDListino.Text = ds.Tables(0).Rows(i)("Listino")
            End If

            ' The bank coordinates are read only when an IDBanca is stored. Without a bank, all
            ' six bank fields are blanked together.
            If ds.Tables(0).Rows(i)("IDBanca") Is DBNull.Value Then
                cmbBanca.Text = Nothing
                txtABI.Text = Nothing
                txtCAB.Text = Nothing
                txtCCNum.Text = Nothing
                txtCIN.Text = Nothing
                txtIBAN.Text = Nothing
            Else
                cmbBanca.SelectedValue = ds.Tables(0).Rows(i)("IDBanca")
                txtABI.Text = ds.Tables(0).Rows(i)("ABI").ToString
                txtCAB.Text = ds.Tables(0).Rows(i)("CAB").ToString
                txtCCNum.Text = ds.Tables(0).Rows(i)("CCNum").ToString
                txtCIN.Text = ds.Tables(0).Rows(i)("CIN").ToString
                txtIBAN.Text = ds.Tables(0).Rows(i)("IBAN").ToString

            End If

            txtRifPersona.Text = ds.Tables(0).Rows(i)("RiferimentoPersona").ToString
            ' A missing line discount shows "0", so the three discount boxes never stay empty
            ' after a load.
            If ds.Tables(0).Rows(i)("Sconto1") Is DBNull.Value Then
                txtScontoArt1.Text = "0"
            Else
                txtScontoArt1.Text = ds.Tables(0).Rows(i)("Sconto1")
            End If

            If ds.Tables(0).Rows(i)("Sconto2") Is DBNull.Value Then
                txtScontoArt2.Text = "0"
            Else
                txtScontoArt2.Text = ds.Tables(0).Rows(i)("Sconto2")
            End If

            If ds.Tables(0).Rows(i)("Sconto3") Is DBNull.Value Then
                txtScontoArt3.Text = "0"
            Else
                txtScontoArt3.Text = ds.Tables(0).Rows(i)("Sconto3")
            End If

            If ds.Tables(0).Rows(i)("IDDestinazionePred") Is DBNull.Value Then
                txtIDDestinazPredef.Text = 0
            Else
                txtIDDestinazPredef.Text = Convert.ToInt32(ds.Tables(0).Rows(i)("IDDestinazionePred"))
            End If

            If ds.Tables(0).Rows(i)("Garsavia") Is DBNull.Value Then
                ' With a string argument, "{0:N}" leaves the text unchanged, so a missing credit
                ' limit shows exactly "0,00".
                txtFidelizzazione.Text = String.Format("{0:N}", "0,00")
            Else
                ' The value goes Decimal → Single, then "{0:N}" adds thousands grouping and two
                ' decimals in the current culture. For example, 1234.5 shows as "1.234,50" under
                ' an Italian culture.
                Dim tmpsngGarsavia As Single = Convert.ToSingle(Convert.ToDecimal(ds.Tables(0).Rows(i)("Garsavia")))
                txtFidelizzazione.Text = String.Format("{0:N}", tmpsngGarsavia)
            End If

            If ds.Tables(0).Rows(i)("CreditoIniziale") Is DBNull.Value Then
                txtCreditoIniz_Scoperto.Text = String.Format("{0:N}", "0,00")
            Else
                Dim tmpsngGarsavia As Single = Convert.ToSingle(Convert.ToDecimal(ds.Tables(0).Rows(i)("CreditoIniziale")))
                txtCreditoIniz_Scoperto.Text = String.Format("{0:N}", tmpsngGarsavia)
            End If

            If ds.Tables(0).Rows(i)("IDAgenteAssociato") Is DBNull.Value Then
                txtIDAgenteAssoc.Text = 0
            Else
                ' The associated agent's ID is confirmed through SQL_DSAnagrafica. If that lookup
                ' returns no row, txtIDAgenteAssoc keeps its previous content. If it returns
                ' several, the last one wins.
                Dim IDAgAssoc As Integer = ds.Tables(0).Rows(i)("IDAgenteAssociato")
                Dim ds1 As DataSet

                ds1 = SQL_DSAnagrafica(" AND IDAnagrafica = '" & IDAgAssoc & "'")
                For a = 0 To ds1.Tables(0).Rows.Count - 1
                    txtIDAgenteAssoc.Text = ds1.Tables(0).Rows(a)("IDAnagrafica")
                Next
            End If

            If ds.Tables(0).Rows(i)("IDVettore") Is DBNull.Value Then
                txtIDVettore.Text = 0
            Else
                Dim ds2 As DataSet
                ' Same pattern for the carrier: the box is filled only from rows the lookup
                ' returns.
                ds2 = SQL_DSAnagraficaVettore(ds.Tables(0).Rows(i)("IDVettore"), 4)
                For a = 0 To ds2.Tables(0).Rows.Count - 1
                    txtIDVettore.Text = ds2.Tables(0).Rows(a)("IDAnagrafica")
                Next
            End If

            If ds.Tables(0).Rows(i)("IDPorto") Is DBNull.Value Then
                txtIDPorto.Text = 0
            Else
                Dim ds1 As DataSet
                ' The port ID is taken from the TabePorto lookup, not copied from the agent row,
                ' so a port code with no table row leaves the box unchanged.
                ds1 = SQL_DSTAbePorto(ds.Tables(0).Rows(i)("IDPorto"))
                For a = 0 To ds1.Tables(0).Rows.Count - 1
                    txtIDPorto.Text = ds1.Tables(0).Rows(a)("IDPorto")
                Next
            End If

            If ds.Tables(0).Rows(i)("IDSpedizionaAMezzo") Is DBNull.Value Then
                txtIDSpedizione.Text = 0
            Else
                Dim ds1 As DataSet
                ' Same lookup-then-copy pattern for the shipping-means ID, read from the IDAmezzo
                ' column.
                ds1 = SQL_DSTabAMezzo(ds.Tables(0).Rows(i)("IDSpedizionaAMezzo"))
                For a = 0 To ds1.Tables(0).Rows.Count - 1
                    txtIDSpedizione.Text = ds1.Tables(0).Rows(a)("IDAmezzo")
                Next
            End If

            ' Missing supplier and customer flags leave both options unchecked.
            If ds.Tables(0).Rows(i)("bitFornitore") Is DBNull.Value Then
                opzFornitore.Checked = False
            Else
                opzFornitore.Checked = ds.Tables(0).Rows(i)("bitFornitore")
            End If
            If ds.Tables(0).Rows(i)("bitCliente") Is DBNull.Value Then
                opzCliente.Checked = False
            Else
                opzCliente.Checked = ds.Tables(0).Rows(i)("bitCliente")
            End If
            If ds.Tables(0).Rows(i)("Sconto") Is DBNull.Value Then
                txtScontoDoc.Text = "0"
            Else
                txtScontoDoc.Text = ds.Tables(0).Rows(i)("Sconto")
            End If
            If ds.Tables(0).Rows(i)("Provvigione") Is DBNull.Value Then
                txtProvviggione.Text = FormatNumber(0, 2)
            Else
                ' FormatNumber with 2 decimals shows, for example, a stored commission of 5 as
                ' "5,00" under an Italian culture. A missing value shows the zero in the same
                ' format.
                txtProvviggione.Text = FormatNumber(ds.Tables(0).Rows(i)("Provvigione"), 2)
            End If

            If ds.Tables(0).Rows(i)("CodCategProvv") Is DBNull.Value Then
                txtCodCategProvv.Text = Nothing
            Else
                txtCodCategProvv.Text = ds.Tables(0).Rows(i)("CodCategProvv")
            End If
            ' The category description is looked up from the code just written. The code is
            ' trimmed and its single quotes are doubled so that an apostrophe stays inside the SQL
            ' literal. This query also runs when the code is empty.
            txtDescrCategProvv.Text = cl.sqlScalar_str("SELECT DescrizioneCategProvv FROM TabCategoriaProvvigione WHERE CodCategProvv = '" & Replace(Trim(txtCodCategProvv.Text), "'", "''") & "'")

            Dim srtTipoCalcoloProvv As String
            If ds.Tables(0).Rows(i)("TipoCalcoloProvv") Is DBNull.Value Then
                srtTipoCalcoloProvv = ""
            Else
                srtTipoCalcoloProvv = ds.Tables(0).Rows(i)("TipoCalcoloProvv")
            End If
            txtTipoCalcoloProvv.Text = Trim(srtTipoCalcoloProvv)
            ' The match uses the untrimmed stored value, while the text box shows the trimmed one.
            ' Only an exact match lights one of the three buttons with img_select1. Anything else,
            ' including an empty value, shows all three as unselected.
            Select Case srtTipoCalcoloProvv
                Case "CategorieProvv"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

                Case "ProvvFissaAgente"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

                Case "ProvvPerArticolo"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_select1

                Case Else
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

            End Select

            ' filldatasetandview runs once for each row returned, always with the same agent ID.
            filldatasetandview(intIDAgente)

        Next
        ' Validation runs after the loop, so the error labels reflect the loaded VAT number and
        ' tax code. When no row was found, they reflect the cleared boxes.
        VerificaPartitaIvaOK()
        VerificaCFOK()

        ' Registra = False together with the "Salva modifiche" caption marks the form as editing a
        ' loaded record.
        Registra = False
        btnRegistraF.Text = "Salva" & vbNewLine & "modifiche"

        ' The dependent lists are all keyed on the ID text set at the start of this method.
        FiltraElencoDocumentiXIDAnagrafica(txtIDAgente.Text)
        FiltraElencoProvvXIDAgente(txtIDAgente.Text)
        FiltraElencoProvvSuArticoli(txtIDAgente.Text)
        PopolaBancheXNominativo(txtIDAgente.Text)
        visualizzaBancaPredefinita(txtIDAgente.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows lblErrPiva only when a non-blank, trimmed VAT number fails ControllaPartitaIva. A
    ''' blank field counts as valid and hides the label.
    ''' </summary>
    Public Sub VerificaPartitaIvaOK()
        Dim strPi As String
        strPi = Trim(txtPIVAF.Text)
        If Len2(strPi) = 0 Then
            lblErrPiva.Visible = False
            Exit Sub
        End If
        If Not ControllaPartitaIva(strPi) Then
            lblErrPiva.Visible = True
            Exit Sub
        Else
            lblErrPiva.Visible = False
            Exit Sub
        End If
    End Sub

#Region "CONTROLLI DI VALIDAZIONE PARTITA IVA e CF"

    ''' <summary>
    ''' Same rule for the tax code: a blank field hides lblErrCF, and the label appears only when
    ''' Verifica_CodiceFiscale returns False for the trimmed text.
    ''' </summary>
    Public Sub VerificaCFOK()
        Dim strCF As String
        strCF = Trim(txtCodFiscale.Text)
        If Len2(strCF) = 0 Then
            lblErrCF.Visible = False
            Exit Sub
        Else
            If Verifica_CodiceFiscale(strCF) = True Then
                lblErrCF.Visible = False
                Exit Sub
            ElseIf Verifica_CodiceFiscale(strCF) = False Then
                lblErrCF.Visible = True
                Exit Sub
            End If
        End If
    End Sub
#End Region


    Private Sub txtNazione_GotFocus(sender As Object, e As System.EventArgs) Handles txtNazione.GotFocus
        YellowColor(txtNazione)
    End Sub

    Private Sub txtNazione_LostFocus(sender As Object, e As System.EventArgs) Handles txtNazione.LostFocus
        WhiteColor(txtNazione)
    End Sub

    Private Sub txtDataNascita_GotFocus(sender As Object, e As System.EventArgs) Handles txtDataNascita.GotFocus
        YellowColor(txtDataNascita)
    End Sub

    Private Sub txtDataNascita_LostFocus(sender As Object, e As System.EventArgs) Handles txtDataNascita.LostFocus
        WhiteColor(txtDataNascita)
    End Sub

    ''' <summary>
    ''' Copies the picker's text into txtDataNascita, which is the field the tax code generator
    ''' reads.
    ''' </summary>
    Private Sub dteDataDiNascita_ValueChanged_1(sender As System.Object, e As System.EventArgs) Handles dteDataDiNascita.ValueChanged
        txtDataNascita.Text = dteDataDiNascita.Text
    End Sub

    Private Sub cmbTipologiaSoggetto_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbTipologiaSoggetto.KeyDown

    End Sub

    ''' <summary>
    ''' Only backspace (8) is accepted, and it clears the combo's text. Every other key is replaced
    ''' with character 0, which keeps typed text out, so a value can only be picked from the list.
    ''' </summary>
    Private Sub cmbTipologiaSoggetto_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbTipologiaSoggetto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 8
                cmbTipologiaSoggetto.Text = Nothing
            Case Else
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' Delete raises KeyDown but no KeyPress, so clearing with the Delete key has to be handled
    ''' here.
    ''' </summary>
    Private Sub cmbNaturaGiuridica_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbNaturaGiuridica.KeyDown
        If e.KeyCode = Keys.Delete Then
            cmbNaturaGiuridica.Text = Nothing
        End If
    End Sub

    Private Sub cmbNaturaGiuridica_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbNaturaGiuridica.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 8
                cmbNaturaGiuridica.Text = Nothing
            Case Else
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmbStatoCivile_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbStatoCivile.KeyDown
        If e.KeyCode = Keys.Delete Then
            cmbStatoCivile.Text = Nothing
        End If
    End Sub

    Private Sub cmbStatoCivile_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStatoCivile.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 8
                cmbStatoCivile.Text = Nothing
            Case Else
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtCognome_GotFocus(sender As Object, e As System.EventArgs) Handles txtCognome.GotFocus
        YellowColor(txtCognome)
    End Sub

    Private Sub txtCognome_LostFocus(sender As Object, e As System.EventArgs) Handles txtCognome.LostFocus
        WhiteColor(txtCognome)
    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As System.EventArgs) Handles txtNome.GotFocus
        YellowColor(txtNome)
    End Sub

    Private Sub txtNome_LostFocus(sender As Object, e As System.EventArgs) Handles txtNome.LostFocus
        WhiteColor(txtNome)
    End Sub

    ''' <summary>
    ''' Builds a tax code from name, surname, birth date and birthplace, then reads the result from
    ''' Risposta. Nothing means no code was produced and the field is untouched.
    ''' </summary>
    Private Sub LinkRicavaCF_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRicavaCF.LinkClicked
        GeneraCodFiscale(Me, Trim(txtNome.Text), Trim(txtCognome.Text), txtDataNascita.Text, Trim(txtLuogoDiNascita.Text))
        If Risposta <> Nothing Then
            ' An empty field is filled without asking. An existing code is replaced only after the
            ' user confirms. Only the replacement path re-runs VerificaCFOK.
            If Len2(txtCodFiscale.Text) = 0 Then
                txtCodFiscale.Text = Risposta
            Else


                If MessageBox.Show("Aggiornare il codice fiscale presente?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    txtCodFiscale.Text = Risposta
                    VerificaCFOK()
                End If

            End If
        End If
    End Sub

#Region "STATI"

    ''' <summary>
    ''' Lets the user pick a country from visStati and writes its description into txtNazione. The
    ''' old text is saved first and restored when no country is chosen, i.e. when intElementoSel
    ''' stays 0.
    ''' </summary>
    Private Sub btnStato_Click(sender As System.Object, e As System.EventArgs) Handles btnStato.Click
        Try


            intElementoSel = 0
            Dim olddescr As String
            olddescr = Trim(txtNazione.Text)
            visStati()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtNazione.Text = olddescr
            Else
                Dim descrstato As String
                ' The description is looked up by IDStato and trimmed. Any exception in the lookup
                ' leaves the handler without a message.
                descrstato = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = '" & intElementoSel & "'"))
                txtNazione.Text = descrstato
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


#End Region


    ''' <summary>
    ''' The Handles clause, not the method name, binds these handlers, so they act on
    ''' txtCodAnagrafica.
    ''' </summary>
    Private Sub txtCodFornitore_GotFocus(sender As Object, e As System.EventArgs) Handles txtCodAnagrafica.GotFocus
        YellowColor(txtCodAnagrafica)

    End Sub

    Private Sub txtCodFornitore_LostFocus(sender As Object, e As System.EventArgs) Handles txtCodAnagrafica.LostFocus
        WhiteColor(txtCodAnagrafica)
    End Sub


    ''' <summary>
    ''' Limits the first discount to decimal input. Digits, backspace (8), code 24, '.' and ','
    ''' pass, and '.' is turned into ','. Other keys, such as letters, space or '-', become
    ''' character 0.
    ''' </summary>
    Private Sub txtScontoArt1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoArt1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then KeyAscii = 0
        End If
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        ' A comma is refused in an empty box and refused again once the text already contains one
        ' after its first character. For example, typing 1, 2, '.', 5, '.' gives "12,5": the
        ' second '.' is dropped.
        If txtScontoArt1.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtScontoArt1.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Same input rule as the first discount field, applied to the second discount.
    ''' </summary>
    Private Sub txtScontoArt2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoArt2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then KeyAscii = 0
        End If
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        If txtScontoArt2.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtScontoArt2.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

End Class
