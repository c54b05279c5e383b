Partial Public Class frmInsBuono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets which name fields are editable for the chosen subject type, greys out the disabled ones
    ''' and moves focus to the first editable field. Any text that matches none of the four cases
    ''' leaves the fields as they were.
    ''' </summary>
    Sub FiltraTipologiaNominativo()
        Select Case Trim(Me.cmbTipologiaSoggetto.Text)

            ' Company: business name and VAT number are editable, surname and first name are
            ' disabled.
            Case Is = "Società"
                Me.txtRagSocialeCL.Enabled = True
                Me.txtRagSocialeCL.BackColor = Color.White

                Me.txtPIVACL.Enabled = True
                Me.txtPIVACL.BackColor = Color.White

                Me.txtCognome.Enabled = False
                Me.txtNome.Enabled = False
                Me.txtCognome.BackColor = Color.LightGray
                Me.txtNome.BackColor = Color.LightGray
                Me.txtRagSocialeCL.Focus()

            ' Sole trader: business name, VAT number, surname and first name are all editable.
            Case Is = "Ditta Individuale"
                Me.txtRagSocialeCL.Enabled = True
                Me.txtRagSocialeCL.BackColor = Color.White

                Me.txtPIVACL.Enabled = True
                Me.txtPIVACL.BackColor = Color.White

                Me.txtCognome.BackColor = Color.White
                Me.txtNome.BackColor = Color.White
                Me.txtCognome.Enabled = True
                Me.txtNome.Enabled = True
                Me.txtRagSocialeCL.Focus()

            ' Individual: only surname and first name are editable, and focus goes to the surname.
            Case Is = "Persona Fisica"
                Me.txtRagSocialeCL.Enabled = False
                Me.txtRagSocialeCL.BackColor = Color.LightGray

                Me.txtPIVACL.Enabled = False
                Me.txtPIVACL.BackColor = Color.LightGray

                Me.txtCognome.Enabled = True
                Me.txtNome.Enabled = True
                Me.txtCognome.BackColor = Color.White
                Me.txtNome.BackColor = Color.White
                Me.txtCognome.Focus()

            ' Condominium or association: only the business name stays editable. The VAT number
            ' box is first enabled and then disabled again below, so it ends up disabled and grey.
            Case Is = "Condominio/Associazione"
                Me.txtRagSocialeCL.Enabled = True
                Me.txtRagSocialeCL.BackColor = Color.White

                Me.txtPIVACL.Enabled = True
                Me.txtPIVACL.BackColor = Color.White

                Me.txtCognome.BackColor = Color.LightGray
                Me.txtNome.BackColor = Color.LightGray
                Me.txtCognome.Enabled = False
                Me.txtNome.Enabled = False

                Me.txtPIVACL.Enabled = False
                Me.txtPIVACL.BackColor = Color.LightGray
                Me.txtRagSocialeCL.Focus()

        End Select
    End Sub

    Private Sub cmbTipologiaSoggetto_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipologiaSoggetto.SelectionChangeCommitted

        ' Runs only when the user commits a choice in the combo box, so filling the combo from
        ' code does not reapply the field rules.
        FiltraTipologiaNominativo()

    End Sub

    Private Sub btnElencoComuni_Click(sender As Object, e As EventArgs) Handles btnElencoComuni.Click

        Try

            ' Cleared before the picker opens so that a choice left over from an earlier picker is
            ' not mistaken for a new one.
            intElementoSel = 0

            Dim strLastCity As String
            strLastCity = Trim(Me.txtCittà.Text)

            ' The picker receives this form and the current city text, and reports the chosen
            ' municipality through intElementoSel.
            Call AperturaForm.FiltraElencoComuni(Me, strLastCity)

            ' No choice was made, so the city the user had typed is put back and the postal code,
            ' province and country are left untouched.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                Me.txtCittà.Text = strLastCity
                Exit Sub
            End If

            Dim ds As DataSet
            ds = DSFiltraDatiComune("", intElementoSel)

            ' Every returned row overwrites the same three boxes, so if several rows come back,
            ' the last one decides the values shown.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                Me.txtCittà.Text = ds.Tables(0).Rows(i).Item("Comune")
                Me.txtCAPCL.Text = ds.Tables(0).Rows(i).Item("CAP")
                Me.txtPrCL.Text = ds.Tables(0).Rows(i).Item("Sigla")

            Next

            ' Picking a municipality from the list always sets the country to the description
            ' stored for ISO code IT. Any exception in this handler is reported to the user.
            Dim strIT As String = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
            Me.txtNazione.Text = strIT


        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try

    End Sub
    Private Sub btnStato_Click(sender As Object, e As EventArgs) Handles btnStato.Click
        Try


            ' Same pattern as the municipality picker: reset the selection, open the list, and
            ' restore the previous country text if nothing was chosen.
            intElementoSel = 0

            Dim strLastNazione As String
            Dim strNazione As String
            strLastNazione = Trim(Me.txtNazione.Text)

            Call AperturaForm.visStati()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                Me.txtNazione.Text = strLastNazione
                Exit Sub

            End If

            ' The chosen value is used as IDStato to look up the country description.
            strNazione = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = '" & intElementoSel & "'"))

            Me.txtNazione.Text = strNazione

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Accepts codes 48–90 and 97–122 (digits, uppercase and lowercase letters, and the symbols
    ''' :;&lt;=&gt;?@) plus backspace, Ctrl+C, Ctrl+V, Ctrl+X and Ctrl+Z. Any other key is replaced
    ''' with character 0, so nothing is inserted. For example, '-' (45) and '[' (91) are dropped and
    ''' 'a' (97) passes.
    ''' </summary>
    Private Sub txtCFCL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCFCL.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)

        If ch < 48 And ch <> 24 And ch <> 8 And ch <> 22 And ch <> 3 And ch <> 26 Then

            ch = 0

        ElseIf ch > 90 And ch < 97 Then

            ch = 0

        ElseIf ch > 122 Then

            ch = 0
        End If

        e.KeyChar = Chr(ch)
    End Sub
    ''' <summary>
    ''' Same key filter as the tax code box.
    ''' </summary>
    Private Sub txtPIVACL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPIVACL.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)

        If ch < 48 And ch <> 24 And ch <> 8 And ch <> 22 And ch <> 3 And ch <> 26 Then

            ch = 0

        ElseIf ch > 90 And ch < 97 Then

            ch = 0

        ElseIf ch > 122 Then

            ch = 0
        End If

        e.KeyChar = Chr(ch)

    End Sub

    ''' <summary>
    ''' Shows every customer of the current company with the same tax code. If one is picked, that
    ''' customer's details are loaded into this form through FIltraDatiAnagrafica.
    ''' </summary>
    Private Sub lnk_visAnagrConUgualeCF_piva_Click(sender As Object, e As EventArgs) Handles lnk_visAnagrConUgualeCF_piva.Click
        Dim fAnagraf As New AnagrafConUgualeCF

        fAnagraf.Owner = Me


            fAnagraf.ds = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE CodiceFiscale = '" & Trim(Apici(Me.txtCFCL.Text)) & "' AND IDAzienda = '" & intIDAziendaCorrente & "'", "ANAGRAFICA")

            Call fAnagraf.Inizializza(Me)

            fAnagraf.ShowDialog()

            If intElementoSel = 0 Then
            Exit Sub
        Else
            Me.FIltraDatiAnagrafica(intElementoSel)
        End If

    End Sub
    ''' <summary>
    ''' Same as the tax code link, but matches on the VAT number.
    ''' </summary>
    Private Sub lnk_visAnagrConUgualeCF_piva1_Click(sender As Object, e As EventArgs) Handles lnk_visAnagrConUgualeCF_piva1.Click

        Dim fAnagraf As New AnagrafConUgualeCF

        fAnagraf.Owner = Me


            fAnagraf.ds = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE Piva = '" & Trim(Apici(Me.txtPIVACL.Text)) & "' AND IDAzienda = '" & intIDAziendaCorrente & "'", "ANAGRAFICA")

            Call fAnagraf.Inizializza(Me)

            fAnagraf.ShowDialog()

            If intElementoSel = 0 Then
            Exit Sub
        Else
            Me.FIltraDatiAnagrafica(intElementoSel)
        End If

    End Sub
    ''' <summary>
    ''' Shows the duplicate link when another customer already has this tax code. When
    ''' _intIDAnagrafica is not zero, that customer is left out of the count, so a customer being
    ''' edited does not match itself. For example, with ID 42 the query gets " AND IDAnagrafica
    ''' &lt;&gt; '42'".
    ''' </summary>
    Public Sub gestioneLabelCodFiscale()

        '''''gestione AnagrConUgualeCF_piva
        Dim strAnagrUgualeCFPiva As String = " AND IDAnagrafica <> '" & _intIDAnagrafica & "'"

        ' With no current customer the filter becomes Nothing. Appending Nothing to the query adds
        ' nothing, so every matching record is counted.
        If _intIDAnagrafica = 0 Then strAnagrUgualeCFPiva = Nothing

        '****************************'VERIFICA CODICE FISCALE**********************************
        Dim intCheck As Integer
        ' Comparing a string with Nothing in VB treats Nothing as an empty string. The check
        ' therefore runs whenever the box is not empty. If it is empty, the link is hidden.
        If VerificaLunghezzaNulla.Len2(Trim(Me.txtCFCL.Text)) <> 0 Or Me.txtCFCL.Text <> Nothing Then

            Dim strCheckCodFisc As String
            strCheckCodFisc = "SELECT COUNT (*) FROM ANAGRAFICA WHERE CodiceFiscale = '" & Trim(Apici(Me.txtCFCL.Text)) & "'" & strAnagrUgualeCFPiva

            intCheck = cl._sqlScalar_int(strCheckCodFisc, Nothing)


            If intCheck > 0 Then


                lnk_visAnagrConUgualeCF_piva.Visible = True

            Else

                lnk_visAnagrConUgualeCF_piva.Visible = False


            End If

        Else

            lnk_visAnagrConUgualeCF_piva.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Works like gestioneLabelCodFiscale, but checks the VAT number and drives the second
    ''' duplicate link.
    ''' </summary>
    Public Sub gestioneLabelPiva()

        '''''gestione AnagrConUgualeCF_piva
        Dim strAnagrUgualeCFPiva As String = " AND IDAnagrafica <> '" & _intIDAnagrafica & "'"

        If _intIDAnagrafica = 0 Then strAnagrUgualeCFPiva = Nothing

        '****************************'VERIFICA PIVA**********************************
        Dim intCheck As Integer
        If VerificaLunghezzaNulla.Len2(Trim(Me.txtPIVACL.Text)) <> 0 Or Me.txtPIVACL.Text <> Nothing Then
            Dim strCheckPiva As String
            strCheckPiva = "SELECT COUNT (*) FROM ANAGRAFICA WHERE Piva = '" & Trim(Apici(Me.txtPIVACL.Text)) & "'" & strAnagrUgualeCFPiva
            intCheck = cl._sqlScalar_int(strCheckPiva, Nothing)

            If intCheck > 0 Then
                lnk_visAnagrConUgualeCF_piva1.Visible = True


            Else
                lnk_visAnagrConUgualeCF_piva1.Visible = False

            End If
        Else
            lnk_visAnagrConUgualeCF_piva1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The duplicate check reruns on every change, so each keystroke sends one COUNT query.
    ''' </summary>
    Private Sub txtPIVACL_TextChanged(sender As Object, e As EventArgs) Handles txtPIVACL.TextChanged
        gestioneLabelPiva()
    End Sub

    Private Sub txtCFCL_TextChanged(sender As Object, e As EventArgs) Handles txtCFCL.TextChanged
        ' The green background is set on each change, before the duplicate lookup runs.
        Me.txtCFCL.BackColor = Color.GreenYellow

        gestioneLabelCodFiscale()

    End Sub

    Private Sub txtRagSocialeCL_GotFocus(sender As Object, e As EventArgs) Handles txtRagSocialeCL.GotFocus
        YellowColor(Me.txtRagSocialeCL)

    End Sub

    Private Sub txtRagSocialeCL_LostFocus(sender As Object, e As EventArgs) Handles txtRagSocialeCL.LostFocus

        WhiteColor(Me.txtRagSocialeCL)

    End Sub

    Private Sub txtPIVACL_GotFocus(sender As Object, e As EventArgs) Handles txtPIVACL.GotFocus
        YellowColor(Me.txtPIVACL)
    End Sub

    ''' <summary>
    ''' Checks the VAT number only when the box loses focus. Blank input hides the error label, and
    ''' any non-blank value is shown as valid or invalid according to ControllaPartitaIva.
    ''' </summary>
    Private Sub txtPIVACL_LostFocus(sender As Object, e As EventArgs) Handles txtPIVACL.LostFocus
        WhiteColor(Me.txtPIVACL)

        Dim strPiva As String

        strPiva = Trim(Me.txtPIVACL.Text)

        If VerificaLunghezzaNulla.Len2(strPiva) = 0 Then

            Me.lblErrPiva.Visible = False

        Else

            '****************************************
            If VerificaPartitaIva.ControllaPartitaIva(strPiva) = False Then
                Me.lblErrPiva.Visible = True
            Else

                Me.lblErrPiva.Visible = False

            End If

            '****************************************
        End If



    End Sub
    ''' <summary>
    ''' Runs the same check as the VAT number focus-loss handler, so it can be called without moving
    ''' focus.
    ''' </summary>
    Sub VerificaPartitaIvaOK()

        Dim strPiva As String

        strPiva = Trim(Me.txtPIVACL.Text)

        If VerificaLunghezzaNulla.Len2(strPiva) = 0 Then

            Me.lblErrPiva.Visible = False

        Else

            '****************************************
            If VerificaPartitaIva.ControllaPartitaIva(strPiva) = False Then
                Me.lblErrPiva.Visible = True
            Else

                Me.lblErrPiva.Visible = False

            End If

            '****************************************
        End If

    End Sub
    ''' <summary>
    ''' Validates the tax code. An invalid code raises the error label only for individuals and sole
    ''' traders. For other subject types an invalid code leaves the label as it was and does not
    ''' hide it.
    ''' </summary>
    Sub VerificaCFOK()

        Dim strCF As String

        strCF = Trim(Me.txtCFCL.Text)

        If VerificaLunghezzaNulla.Len2(strCF) = 0 Then

            Me.lblErrCF.Visible = False

        Else

            '****************************************
            If VerificaPartitaIva.Verifica_CodiceFiscale(strCF) = True Then
                Me.lblErrCF.Visible = False

            ElseIf Me.cmbTipologiaSoggetto.Text = "Persona Fisica" Or Me.cmbTipologiaSoggetto.Text = "Ditta Individuale" Then

                Me.lblErrCF.Visible = True

            End If

            '****************************************
        End If
    End Sub

    Private Sub txtCFCL_GotFocus(sender As Object, e As EventArgs) Handles txtCFCL.GotFocus
        YellowColor(Me.txtCFCL)
    End Sub

    ''' <summary>
    ''' Same rule as VerificaCFOK, applied when the tax code box loses focus.
    ''' </summary>
    Private Sub txtCFCL_LostFocus(sender As Object, e As EventArgs) Handles txtCFCL.LostFocus
        WhiteColor(Me.txtCFCL)

        Dim strCF As String
        strCF = Trim(Me.txtCFCL.Text)

        If VerificaLunghezzaNulla.Len2(strCF) = 0 Then

            Me.lblErrCF.Visible = False

        Else

            '****************************************
            If VerificaPartitaIva.Verifica_CodiceFiscale(strCF) = True Then
                Me.lblErrCF.Visible = False

            ElseIf Me.cmbTipologiaSoggetto.Text = "Persona Fisica" Or Me.cmbTipologiaSoggetto.Text = "Ditta Individuale" Then

                Me.lblErrCF.Visible = True


            End If

            '****************************************
        End If
    End Sub

    Private Sub txtIndirizzoCL_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCL.GotFocus
        YellowColor(Me.txtIndirizzoCL)
    End Sub

    Private Sub txtIndirizzoCL_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCL.LostFocus
        WhiteColor(Me.txtIndirizzoCL)
    End Sub

    Private Sub txtCAPCL_GotFocus(sender As Object, e As EventArgs) Handles txtCAPCL.GotFocus
        YellowColor(Me.txtCAPCL)

    End Sub

    Private Sub txtCAPCL_LostFocus(sender As Object, e As EventArgs) Handles txtCAPCL.LostFocus
        WhiteColor(Me.txtCAPCL)

    End Sub

    Private Sub txtPrCL_GotFocus(sender As Object, e As EventArgs) Handles txtPrCL.GotFocus
        YellowColor(Me.txtPrCL)
    End Sub

    Private Sub txtPrCL_LostFocus(sender As Object, e As EventArgs) Handles txtPrCL.LostFocus
        WhiteColor(Me.txtPrCL)

    End Sub

    Private Sub txtCellulareCL_GotFocus(sender As Object, e As EventArgs) Handles txtCellulareCL.GotFocus
        YellowColor(Me.txtCellulareCL)
    End Sub

    Private Sub txtCellulareCL_LostFocus(sender As Object, e As EventArgs) Handles txtCellulareCL.LostFocus
        WhiteColor(Me.txtCellulareCL)

    End Sub

    Private Sub txtCognome_GotFocus(sender As Object, e As EventArgs) Handles txtCognome.GotFocus
        YellowColor(Me.txtCognome)
    End Sub

    Private Sub txtCognome_LostFocus(sender As Object, e As EventArgs) Handles txtCognome.LostFocus
        WhiteColor(Me.txtCognome)

    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        YellowColor(Me.txtNome)

    End Sub

    Private Sub txtNome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        WhiteColor(Me.txtNome)

    End Sub

    Private Sub txtNazione_GotFocus(sender As Object, e As EventArgs) Handles txtNazione.GotFocus
        YellowColor(Me.txtNazione)

    End Sub

    Private Sub txtNazione_LostFocus(sender As Object, e As EventArgs) Handles txtNazione.LostFocus
        WhiteColor(Me.txtNazione)

    End Sub

    Private Sub txtEmailCL_GotFocus(sender As Object, e As EventArgs) Handles txtEmailCL.GotFocus
        YellowColor(Me.txtEmailCL)
    End Sub

    Private Sub txtEmailCL_LostFocus(sender As Object, e As EventArgs) Handles txtEmailCL.LostFocus
        WhiteColor(Me.txtEmailCL)

    End Sub

    Private Sub txtPEC_GotFocus(sender As Object, e As EventArgs) Handles txtPEC.GotFocus
        YellowColor(Me.txtPEC)
    End Sub

    Private Sub txtPEC_LostFocus(sender As Object, e As EventArgs) Handles txtPEC.LostFocus
        WhiteColor(Me.txtPEC)

    End Sub

    Private Sub txtCodUfficioPA_GotFocus(sender As Object, e As EventArgs) Handles txtCodUfficioPA.GotFocus
        YellowColor(Me.txtCodUfficioPA)
    End Sub

    Private Sub txtCodUfficioPA_LostFocus(sender As Object, e As EventArgs) Handles txtCodUfficioPA.LostFocus
        WhiteColor(Me.txtCodUfficioPA)

    End Sub

    Private Sub txtCittà_GotFocus(sender As Object, e As EventArgs) Handles txtCittà.GotFocus
        YellowColor(Me.txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(sender As Object, e As EventArgs) Handles txtCittà.LostFocus
        WhiteColor(Me.txtCittà)
    End Sub

    Private Sub lnkGeneraBarcode_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkGeneraBarcode.LinkClicked

        ' Generates a barcode only when the box is empty and no barcode has been generated yet.
        ' Once the counter is set, later clicks do nothing.
        If VerificaLunghezzaNulla.Len2(txtInsBarcode.Text) = 0 AndAlso _intLastCountBarcode = Nothing Then
            Dim strSelectLastCountBarcode As String
            strSelectLastCountBarcode = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
            ' Takes the next value after the stored counter. The counter itself is updated only
            ' when the voucher is saved, in SalvaBuonoinTabBARCODE_VARIANTI.
            _intLastCountBarcode = cl._sqlScalar_intAllDB(strSelectLastCountBarcode) + 1
            txtInsBarcode.Text = AutoGeneraBarcode(_intLastCountBarcode)
        End If

    End Sub

    Private Sub txtInsBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsBarcode.KeyPress
        ' The default barcode type is read from the database on every keystroke. For EAN 13 only
        ' digits and backspace are accepted. For CODE128 B, or any other type, the key is left as
        ' typed.
        Dim strTipoBarcodeDefault As String = cl.sqlScalar_str("SELECT Tipo FROM TabTipiBarcode WHERE predefinito = 'True' ")
        If strTipoBarcodeDefault = "EAN 13" Then
            If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        ElseIf strTipoBarcodeDefault = "CODE128 B" Then
            e.Handled = False
        End If

    End Sub

    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtInsBarcode.TextChanged
        gestioneLabelBarcode()

    End Sub
    ''' <summary>
    ''' Shows the barcode error label when the typed barcode already exists, and hides it when the
    ''' barcode is new or the box is empty.
    ''' </summary>
    Sub gestioneLabelBarcode()

        Dim intIDBarcode As Integer = 0

        '''''gestione Barcode

        If VerificaLunghezzaNulla.Len2(Trim(txtInsBarcode.Text)) <> 0 Or txtInsBarcode.Text <> Nothing Then
            ' intIDBarcode is set to 0 just above, so the existence check always runs for a
            ' non-empty box.
            If intIDBarcode = 0 Then
                If Mod_GestBarcodeEVarianti.SQL_verEsistenzaBarcode(txtInsBarcode.Text, Nothing) Then
                    lblErrBarcode.Visible = True


                Else
                    lblErrBarcode.Visible = False


                End If

            End If

        ElseIf VerificaLunghezzaNulla.Len2(txtInsBarcode.Text) = 0 Then

            lblErrBarcode.Visible = False


        End If


    End Sub


    ''' <summary>
    ''' Lets through digits, backspace, Ctrl+X, comma and period. A period becomes a comma, and a
    ''' second comma is dropped. For example, typing 12.5 gives "12,5", and typing another comma
    ''' afterwards changes nothing.
    ''' </summary>
    Private Sub txtCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCredito.KeyPress
        Dim ch As Short

        ch = Asc(e.KeyChar)

        If ch < 48 And ch <> 24 And ch <> 8 And ch <> 44 And ch <> 46 Then

            ch = 0

        ElseIf ch > 57 Then

            ch = 0
        End If
        If e.KeyChar = "." Then
            ch = 44
        End If
        If ch = 44 And txtCredito.Text.IndexOf(",") >= 0 Then
            ch = 0
        End If


        e.KeyChar = Chr(ch)
        ' Every key pressed in the net value box clears the four-decimal price box, whose text
        ' SalvaNuovoBuono stores as the net credit.
        txtPrzAcq4Dec.Text = Nothing
    End Sub


    ''' <summary>
    ''' Saves in a fixed order: validate the new customer (only when no customer ID is shown),
    ''' validate the voucher, save the customer, save the voucher, refresh the grid and reset the
    ''' form. A failed validation stops the whole process before anything is written.
    ''' </summary>
    Private Sub btnInsBuono_Click(sender As Object, e As EventArgs) Handles btnInsBuono.Click

        If VerificaLunghezzaNulla.Len2(txtIDAnagrafica.Text) = 0 Then
            ' se si sta inserendo un nuovo anagrafico

            If VerificaInserimentoDatiNominativo() = False Then
                Exit Sub
            End If
        End If
        If VerificaInserimentoBarcodeBuono() = False Then Exit Sub
        Call SalvaNuovoCliente()
        Call SalvaNuovoBuono()
        Call PopolaDgElencoBuoni(txtIDAnagrafica.Text)
        Call NuovoBuono()

        ' When the form was opened from the voucher management form, its list is refreshed so the
        ' new voucher appears there.
        If Me.Owner.Name = "frmGestioneBuoni" Then
            CType(Me.Owner, frmGestioneBuoni).FIltraElencoBuoni()
        End If

    End Sub

    ''' <summary>
    ''' Loads the customer's vouchers, newest first, into the grid. Only the columns defined in the
    ''' designer are shown, and the remaining balance is then filled in row by row.
    ''' </summary>
    Public Sub PopolaDgElencoBuoni(inIdAnagrafica As Integer)

        Dim sb As New System.Text.StringBuilder

        Dim sql = "SELECT * FROM  TabRegBuonoAcquisti " & _
                    "WHERE IDAnagrafica ='" & inIdAnagrafica & "'" & _
                    "ORDER BY Data DESC"
        Dim ds As New DataSet
        Using CN As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlClient.SqlDataAdapter(sql, CN)

        CN.Open()
        da.Fill(ds, "TabRegBuonoAcquisti")
        CN.Close()
        End Using

        ' With automatic columns turned off, each designer column must be bound to a column name
        ' from TabRegBuonoAcquisti, or it stays empty.
        dgElencoBuoniCliente.AutoGenerateColumns = False
        dgElencoBuoniCliente.DataSource = ds
        dgElencoBuoniCliente.DataMember = "TabRegBuonoAcquisti"

        ' CALCOLO PRESENZA DI VALORE IN DG DEL RESIDUO E SALDO
        CalcolaSaldoResiduoBuono()

    End Sub
    ''' <summary>
    ''' For each grid row, gets a value from CalcolaResiduoBuono and applies CalcoloIVA with the
    ''' row's VAT code. The sign is then flipped and negatives are clamped to zero. For example, a
    ''' result of -25.00 shows as 25.00, and a result of 3.00 shows as 0.
    ''' </summary>
    Sub CalcolaSaldoResiduoBuono()

        Dim i As Integer = 0
        Dim intIDBuono As Integer
        Dim intIDCodiceIva As Integer
        Dim inTotIvatoCredit As Decimal

        Do Until i = dgElencoBuoniCliente.RowCount
            intIDBuono = Me.dgElencoBuoniCliente.Item("colIDBuono", i).Value
            intIDCodiceIva = Me.dgElencoBuoniCliente.Item("colIDCodiceIva", i).Value
            Dim inCurrentaAliq As Decimal = ModProcedureBuono.CalcolaResiduoBuono(intIDBuono, 0)
            Dim inTotDEcCalc2d As Decimal = CalcoloIVA(inCurrentaAliq, intIDCodiceIva)
            inTotIvatoCredit = inTotDEcCalc2d * -1
            If inTotIvatoCredit < 0 Then inTotIvatoCredit = 0

            Me.dgElencoBuoniCliente.Item("colTotaleResiduoIvato", i).Value = inTotIvatoCredit
            i += 1
        Loop
    End Sub

    ''' <summary>
    ''' Checks the voucher fields in order and stops at the first problem, showing a message and
    ''' focusing that field: barcode present, barcode not already used, VAT rate chosen, gross value
    ''' present and non-zero, and expiry date valid and filled.
    ''' </summary>
    Function VerificaInserimentoBarcodeBuono() As Boolean

        Dim inDateFin As String

        If VerificaLunghezzaNulla.Len2(txtInsBarcode.Text) = 0 Then
            MessageBox.Show("Inserire Barcode buono!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtInsBarcode.Focus()
            VerificaInserimentoBarcodeBuono = False
        ElseIf Mod_GestBarcodeEVarianti.SQL_verEsistenzaBarcode(txtInsBarcode.Text, Nothing) Then
            MessageBox.Show("Barcode buono esistente!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtInsBarcode.Focus()
            VerificaInserimentoBarcodeBuono = False

        ElseIf VerificaLunghezzaNulla.Len2(cmbCodiceIVA.Text) = 0 Then
            MessageBox.Show("Inserire l'Aliquota IVA!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbCodiceIVA.Focus()
            VerificaInserimentoBarcodeBuono = False
            Exit Function
        ElseIf VerificaLunghezzaNulla.Len2(txtCreditoIvato.Text) = 0 Then
            MessageBox.Show("Inserire valore buono", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCreditoIvato.Focus()
            VerificaInserimentoBarcodeBuono = False
            Exit Function
        Else
            Dim inImportoLordo As Decimal
            If VerificaLunghezzaNulla.Len2(txtCreditoIvato.Text) = 0 Then
                inImportoLordo = 0
            Else
                ' Uses Convert.ToDecimal with the current culture. Text that is not a number
                ' throws an exception, which is not caught in this function.
                inImportoLordo = Convert.ToDecimal(txtCreditoIvato.Text)
            End If
            ' A value such as "0,00" passes the empty check but converts to 0, so it is rejected
            ' here.
            If inImportoLordo = 0 Then
                MessageBox.Show("Inserire valore buono", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCreditoIvato.Focus()
                VerificaInserimentoBarcodeBuono = False
                Exit Function
            Else

                'VERIFICA INSERIMENTO DATA verifica sia completa sia esistente che non sia nulla *********

                If VerificaInserimentoData(txtDataScadenza.Text) Then

                    ' This is the text of the masked box when only its separators are showing, so
                    ' it counts as no date entered.
                    If txtDataScadenza.Text = "  /  /" Then

                        inDateFin = Nothing
                    Else

                        inDateFin = Trim(txtDataScadenza.Text)
                    End If

                    If VerificaLunghezzaNulla.Len2(inDateFin) = 0 Then

                        MessageBox.Show("Data Scadenza mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtDataScadenza.Focus()
                        ' The date failures leave the function without setting a result. A Boolean
                        ' function then returns its default, False, so saving stops.
                        Exit Function
                    End If
                Else
                    MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtDataScadenza.Focus()
                    Exit Function
                End If
            End If

            VerificaInserimentoBarcodeBuono = True

        End If
        Exit Function


    End Function

    ''' <summary>
    ''' Inserts the voucher with its remaining balance equal to its starting value, net and gross.
    ''' It then records the barcode in the shared barcode table.
    ''' </summary>
    Sub SalvaNuovoBuono()


        Dim strDataDocBuono As String
        strDataDocBuono = DataNow.Date

        Dim strDataScadenza As String

        Dim strBarc As String
        strBarc = Trim(txtInsBarcode.Text)

        ' The VAT code ID comes from the combo box's selected value. The rate saved with the
        ' voucher is looked up from it now, so the voucher keeps that rate.
        Dim intIDCodiceIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        Dim deALiqIvaBuono As Decimal = SQL_RicavaAliqIva(intIDCodiceIva)

        Dim indeTotLord As Decimal

        Dim inDecPrzStart As Decimal
        Dim deTotBuonoLordoIvato As Decimal = 0

        Dim deTotCredito As Decimal
        ' The gross credit comes from the VAT-inclusive value box. It is saved both as the total
        ' and as the remaining balance.
        If VerificaLunghezzaNulla.Len2(Me.txtCreditoIvato.Text) = 0 Then
            indeTotLord = 0
        Else
            indeTotLord = Convert.ToDecimal(Me.txtCreditoIvato.Text)
        End If
        deTotBuonoLordoIvato = indeTotLord

        'calcolo totale buono iva esclusa
        If VerificaLunghezzaNulla.Len2(Me.txtCredito.Text) = 0 Then
            inDecPrzStart = 0
        Else
            inDecPrzStart = Convert.ToDecimal(Me.txtPrzAcq4Dec.Text)
        End If
        deTotCredito = inDecPrzStart

        ' The expiry date is passed as the trimmed text of the masked box, and SQL Server converts
        ' it to a date.
        strDataScadenza = Trim(txtDataScadenza.Text)

        Dim sql As String = "INSERT INTO TabRegBuonoAcquisti " & _
                          "([IDAnagrafica], [Data], [Barcode], [IDCodiceIva], [AliquotaIva]," & _
                          "[TotaleCredito], [TotaleCreditoIvato],[TotaleResiduo], [TotaleResiduoIvato], [DataScadenzaBuono]) " & _
                        "VALUES (@IDAnagrafica, @Data, @Barcode, @IDCodiceIva, @AliquotaIva, @TotaleCredito, @TotaleCreditoIvato, " & _
                        "@TotaleResiduo, @TotaleResiduoIvato, @DataScadenzaBuono) "


        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(sql, conn)

            cmd.Parameters.AddWithValue("@Data", FormattaDataISO(strDataDocBuono))
            ' Uses the form field _intIDAnagrafica, not the text box, so that field must hold the
            ' customer's ID when this runs.
            cmd.Parameters.AddWithValue("@IDAnagrafica", _intIDAnagrafica)
            cmd.Parameters.AddWithValue("@Barcode", strBarc)
            cmd.Parameters.AddWithValue("@IDCodiceIva", intIDCodiceIva)
            cmd.Parameters.AddWithValue("@AliquotaIva", deALiqIvaBuono)

            cmd.Parameters.AddWithValue("@TotaleCredito", inDecPrzStart)
            cmd.Parameters.AddWithValue("@TotaleCreditoIvato", indeTotLord)

            cmd.Parameters.AddWithValue("@TotaleResiduo", deTotCredito)
            cmd.Parameters.AddWithValue("@TotaleResiduoIvato", deTotBuonoLordoIvato)

            cmd.Parameters.AddWithValue("@DataScadenzaBuono", strDataScadenza)

            conn.Open()

            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()

            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            conn.Close()

        End Using

        ' Runs only after the voucher row has been inserted. An insert failure throws before this
        ' point, so the barcode is not registered.
        Call SalvaBuonoinTabBARCODE_VARIANTI(strBarc)



    End Sub
    Public Sub SalvaBuonoinTabBARCODE_VARIANTI(strBarcode As String)

        Dim sql As String = "INSERT INTO BARCODE_VARIANTI " & _
                          "([IDArticolo], [Barcode], [Tipologia])" & _
                        "VALUES (@IDArticolo, @Barcode,  @Tipologia) "
        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(sql, conn)

            cmd.Parameters.AddWithValue("@Tipologia", "Buono")
            cmd.Parameters.AddWithValue("@IDArticolo", 0)
            cmd.Parameters.AddWithValue("@Barcode", strBarcode)

            conn.Open()

            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()

            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            conn.Close()

        End Using

        ' The counter is saved only when auto-generation set it. A barcode typed by hand leaves
        ' TAB_PARAMETRI unchanged.
        If _intLastCountBarcode <> Nothing Then

            Dim strUpdateTABPARAMETRI As String = "UPDATE TAB_PARAMETRI SET LastCountBarcode = '" & _intLastCountBarcode & "'"
            cl._sql_comando_BelbeRel(strUpdateTABPARAMETRI)

        End If

    End Sub

End Class
