Imports System.Text

Partial Public Class frmInsBuono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts the customer only when the ID box is empty or "0". Once the customer is saved, the
    ''' new ID is written into that box, so a second call for the same customer skips the insert.
    ''' The checks in VerificaInserimentoDatiNominativo are not applied by this method.
    ''' </summary>
    Public Sub SalvaNuovoCliente()

        If Len2(txtIDAnagrafica.Text) = 0 Or txtIDAnagrafica.Text = "0" Then

#Region "DICHIARAZIONE VARIABILI"

            Dim strCognomeNome As String
            Dim strCittaNascita As String

            Dim sngmaggiorazione As Single
            Dim sngPrzListino As Single
            Dim sngPercacconto As Single
            Dim sngtotacconti As Single

            Dim lngIDAltro As Integer
            Dim IDListino As Integer
            Dim IDCatPrezzi As Integer
            Dim intCalciolanciato As Integer
            Dim IDCodiceIva As Integer
            Dim intAppuns As Integer

            Dim strProfessione As String
            Dim strPrevContatto As String
            Dim strTelefono As String
            Dim strCodPortafoglio As String
            Dim CodUfficioPA As String

            Dim sngSconto As Single = 0
            Dim strPrevisto As String = ""

            Dim IDVettore As Integer
            Dim lngIDTipoPagamento As Integer
            Dim lngIDDocPortale As Integer
            Dim CodiceDestDiverso As Integer

            Dim varValutaStraniera As Boolean
            Dim intIscrCRM As Integer
            Dim dtIscrCRM As Boolean
            Dim strriferimento As String
            Dim prova As Boolean

            Dim strIntAlCliente As String
            Dim strNazioneLegale As String
            Dim strProvLegale As String
            Dim strIndirizzoLegale As String
            Dim strCAPLegale As String
            Dim strCittaLegale As String

            Dim strCasadiCuraRif As String = ""
            Dim strCartaAcquistiRif As String = ""
            Dim strGruppoFamRicasbile As String = ""

            Dim CodFisc As Boolean = False
            Dim piva As Boolean = False

            Dim intTipoNominativo As Integer = 1

#End Region

            ' The display name and the boxes that get cleared depend on the subject type. For
            ' example, a sole trader with an empty company name, surname Rossi and name Mario is
            ' saved as "Rossi Mario", while a filled company name takes precedence. Clearing the
            ' boxes here also clears what is passed to the insert below.
            Dim strTipoSoggetto As String = Trim$(cmbTipologiaSoggetto.Text)

            If strTipoSoggetto = "Società" Then
                strCognomeNome = Trim$(txtRagSocialeCL.Text)
                txtCognome.Text = Nothing
                txtNome.Text = Nothing
            ElseIf strTipoSoggetto = "Ditta Individuale" Then
                If Len2(txtRagSocialeCL.Text) = 0 Then
                    strCognomeNome = Trim$(txtCognome.Text) & " " & Trim$(txtNome.Text)
                Else
                    strCognomeNome = Trim$(txtRagSocialeCL.Text)
                End If
            ElseIf strTipoSoggetto = "Persona Fisica" Then
                strCognomeNome = Trim$(txtCognome.Text) & " " & Trim$(txtNome.Text)
                txtPIVACL.Text = Nothing
                txtRagSocialeCL.Text = Nothing
                ' For a private person, an empty PA office code is filled with seven zeros before
                ' the save, and the block below then reads that value.
                If Len2(txtCodUfficioPA.Text) = 0 Then txtCodUfficioPA.Text = "0000000"
            ElseIf strTipoSoggetto = "Condominio/Associazione" Then
                strCognomeNome = Trim$(txtRagSocialeCL.Text)
                txtPIVACL.Text = Nothing
                txtCognome.Text = Nothing
                txtNome.Text = Nothing
            End If


            ' Every field that this form has no box for is passed to the insert as a fixed
            ' default: empty text, zero IDs and amounts, price list 1 and flags off.
            strPrevContatto = ""
            strTelefono = ""
            strCodPortafoglio = ""
            strProfessione = ""
            CodiceDestDiverso = 0
            dtIscrCRM = False
            strriferimento = ""
            intIscrCRM = 0
            sngmaggiorazione = 0
            sngPrzListino = 0
            sngPercacconto = 0
            sngtotacconti = 0
            IDListino = 1
            IDCodiceIva = 0
            intCalciolanciato = 0
            lngIDAltro = 0
            strCittaNascita = ""
            IDCatPrezzi = 0

            If Len2(txtCodUfficioPA.Text) = 0 Then
                CodUfficioPA = ""
            Else
                CodUfficioPA = Trim$(txtCodUfficioPA.Text)
            End If

            IDVettore = 0
            lngIDDocPortale = 0
            lngIDTipoPagamento = 0
            sngSconto = 0
            varValutaStraniera = False
            prova = False
            intAppuns = 0
            strIntAlCliente = ""
            strNazioneLegale = ""
            strProvLegale = ""
            strIndirizzoLegale = ""
            strCAPLegale = ""
            strCittaLegale = ""

            ' When the insertion limit is exceeded, nothing is saved. The message is shown and the
            ' web page is opened, and a failure to start the browser is ignored.
            If LimiteMaxInserimentoSuperatoAnagrafica() = True Then
                MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbNewLine & _
                        "Per acquistare la versione completa contattare MimeLor " & vbNewLine & _
                        "email: info@vendor-software.example sito web: http://www.vendor-software.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Try
                    Process.Start("http://www.vendor-software.example")
                Catch ex As Exception

                End Try

            Else

                ' Arguments are positional and must match SQL_RegistraNominativo exactly. The
                ' nominativo type passed here is also used below to fetch the new ID.
                SQL_RegistraNominativo("", intTipoNominativo, lngIDAltro, 0, strCognomeNome, strPrevContatto,
                                       Trim$(txtRagSocialeCL.Text), Trim$(txtCognome.Text), Trim$(txtNome.Text),
                                       strProfessione, "", strCittaNascita, Trim$(txtPIVACL.Text), Trim$(txtCFCL.Text),
                                       Trim$(txtIndirizzoCL.Text), Trim$(txtCAPCL.Text), Trim$(txtCittà.Text), Trim$(txtPrCL.Text),
                                       "", strTelefono, Trim$(txtCellulareCL.Text), "", Trim$(txtEmailCL.Text), "",
                                       IDListino, intIscrCRM, dtIscrCRM, Trim$(strriferimento), intAppuns,
                                       strIntAlCliente, strIndirizzoLegale, strCAPLegale, strCittaLegale, strProvLegale, strNazioneLegale,
                                       IDCodiceIva, "", intCalciolanciato, sngSconto, strPrevisto, 0, Trim$(txtNazione.Text),
                                       sngmaggiorazione, strCodPortafoglio, sngPrzListino, sngPercacconto, sngtotacconti,
                                       IDCatPrezzi, IDVettore, lngIDDocPortale, lngIDTipoPagamento, True, False, 0, 0,
                                       CodiceDestDiverso, varValutaStraniera, prova, CodUfficioPA, "",
                                       strCasadiCuraRif, strCartaAcquistiRif, strGruppoFamRicasbile, Trim$(txtPEC.Text),
                                       CodFisc, piva, False, "")
                ' The new record's ID is read back as the last ID for the same nominativo type, so
                ' the insert must run right before this call.
                _intIDAnagrafica = SQL_UltimoIDAnagrafica(intTipoNominativo)

                txtIDAnagrafica.Text = _intIDAnagrafica
                DisattivaScritturaTextBox()


            End If

        End If

    End Sub

    ''' <summary>
    ''' Resets the form for a new voucher: default VAT code from TAB_PARAMETRI, zero amounts, an
    ''' empty barcode box holding the focus, and an expiry one year after today with the time part
    ''' dropped.
    ''' </summary>
    Public Sub NuovoBuono()
        Dim intcodIva = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)

        ' Selecting by value works because PopolaCmbIva binds IDCodiceIva as the ValueMember. A
        ' change of selection runs cmbCodiceIVA_SelectedIndexChanged before the amounts are zeroed
        ' below.
        cmbCodiceIVA.SelectedValue = intcodIva

        txtCredito.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtCreditoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
        ' The four-decimal box keeps the net amount with more precision than the SQL_intNumDecPrz
        ' places shown in the two credit boxes.
        txtPrzAcq4Dec.Text = FormatNumber(0, 4)

        txtInsBarcode.Clear()

        txtInsBarcode.Focus()

        _intLastCountBarcode = 0

        txtDataScadenza.Text = DataNow.Date.AddYears(1)


    End Sub

    ''' <summary>
    ''' Applies the same per-type clearing of the form's boxes as SalvaNuovoCliente, without saving
    ''' anything.
    ''' </summary>
    Public Sub SalvaNominativo_Buono()

        Dim strTipoSoggetto As String = Trim$(cmbTipologiaSoggetto.Text)
        Dim strCognomeNome As String

        Select Case strTipoSoggetto

            Case "Società"
                strCognomeNome = Trim$(txtRagSocialeCL.Text)
                txtCognome.Text = Nothing
                txtNome.Text = Nothing

            Case "Ditta Individuale"
                If Len2(txtRagSocialeCL.Text) = 0 Then
                    strCognomeNome = Trim$(txtCognome.Text) & " " & Trim$(txtNome.Text)
                Else
                    strCognomeNome = Trim$(txtRagSocialeCL.Text)
                End If

            Case "Persona Fisica"
                strCognomeNome = Trim$(txtCognome.Text) & " " & Trim$(txtNome.Text)
                txtPIVACL.Text = Nothing
                txtRagSocialeCL.Text = Nothing
                If Len2(txtCodUfficioPA.Text) = 0 Then txtCodUfficioPA.Text = "0000000"

            Case "Condominio/Associazione"
                strCognomeNome = Trim$(txtRagSocialeCL.Text)
                txtPIVACL.Text = Nothing
                txtCognome.Text = Nothing
                txtNome.Text = Nothing

        End Select

    End Sub
    ''' <summary>
    ''' Returns True when the customer data can be used. Each subject type has its own required
    ''' fields. Then, for any type, the VAT number and tax code are counted against existing
    ''' records, and the user may accept a duplicate. Each failure shows a message box.
    ''' </summary>
    Public Function VerificaInserimentoDatiNominativo() As Boolean

        Dim strTipoSoggetto As String = Trim$(cmbTipologiaSoggetto.Text)

        Select Case strTipoSoggetto

            Case "Società"

                If Len2(txtRagSocialeCL.Text) = 0 Then
                    MessageBox.Show("ATTENZIONE: Inserire la Ragione Sociale.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeCL.Focus()
                    Return False
                End If

                ' Length is taken on the untrimmed text, so "AB" is rejected and "ABC" passes.
                Dim stringaVuota As Integer = 2

                If txtRagSocialeCL.Text.Length <= stringaVuota Then
                    MessageBox.Show("ATTENZIONE: Nominativo non corretto.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeCL.Focus()
                    Return False
                End If

            Case "Ditta Individuale"
                ' All missing fields are collected and shown in one message, instead of stopping
                ' at the first one.
                Dim strErrori As New StringBuilder
                If Len2(txtRagSocialeCL.Text) = 0 Then
                    strErrori.Append("- Ragione Sociale " & vbCrLf)
                End If

                If Len2(txtCognome.Text) = 0 Then
                    strErrori.Append("- Cognome " & vbCrLf)
                End If

                If Len2(txtNome.Text) = 0 Then
                    strErrori.Append("- Nome " & vbCrLf)
                End If

                If Len2(strErrori.ToString.Substring(0)) <> 0 Then
                    MessageBox.Show("ATTENZIONE: I seguenti campi sono obbligatori: " & vbCrLf & vbCrLf & strErrori.ToString.Substring(0), "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit Function returns the Boolean default False, without moving the focus.
                    Exit Function
                End If

            Case "Persona Fisica"
                ' Rejected only when both boxes are empty; a surname or a name alone is accepted.
                If Len2(txtCognome.Text) = 0 And Len2(txtNome.Text) = 0 Then
                    MessageBox.Show("ATTENZIONE: Inserire il Cognome e il Nome.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCognome.Focus()
                    Return False
                End If

            Case "Condominio/Associazione"

                Dim stringaVuota As Integer = 2
                If txtRagSocialeCL.Text.Length <= stringaVuota Then
                    MessageBox.Show("ATTENZIONE: Nominativo non corretto.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeCL.Focus()
                    Return False
                End If

        End Select

        ' A missing VAT number blocks companies and sole traders only when the verificaInsPiva
        ' parameter is set.
        If strTipoSoggetto = "Società" OrElse strTipoSoggetto = "Ditta Individuale" Then
            If Len2(txtPIVACL.Text) = 0 Then
                If SQL_ValoreIntabParametri("verificaInsPiva") Then
                    MessageBox.Show("ATTENZIONE: Partita Iva non inserita.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtPIVACL.Focus()
                    Return False
                End If
            End If

        End If

        ' Leaves the customer's own record out of the counts. For example, ID 15 gives " AND
        ' IDAnagrafica <> '15'", while ID 0 (customer not yet saved) appends nothing, so every
        ' record counts.
        Dim strEscludiCliente As String = " AND IDAnagrafica <> '" & _intIDAnagrafica & "'"
        If _intIDAnagrafica = 0 Then strEscludiCliente = Nothing

        If Len2(Trim$(txtPIVACL.Text)) <> 0 Or txtPIVACL.Text <> Nothing Then

            Dim lngTotConstPiva As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ANAGRAFICA WHERE Piva = '" & Trim$(Apici(txtPIVACL.Text)) & "'" & strEscludiCliente, Nothing)

            ' Any match shows the link label and asks the user. Yes returns True straight away; No
            ' puts the focus back on the field and returns False. No match hides the label.
            If lngTotConstPiva > 0 Then
                lnk_visAnagrConUgualeCF_piva1.Visible = True

                If MessageBox.Show("La Partita iva inserita appartiene a più nominativi" & vbNewLine & "Vuoi Utilizzarla comunque?", "Partita Iva Esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Return True
                Else
                    txtPIVACL.Focus()
                    Return False
                End If
            Else
                lnk_visAnagrConUgualeCF_piva1.Visible = False
            End If
        End If

        ' Same check for the tax code, which uses its own link label.
        If Len2(Trim$(txtCFCL.Text)) <> 0 Or txtCFCL.Text <> Nothing Then

            Dim lngTotConstPiva As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ANAGRAFICA WHERE CodiceFiscale = '" & Trim$(Apici(txtCFCL.Text)) & "'" & strEscludiCliente, Nothing)

            If lngTotConstPiva > 0 Then
                lnk_visAnagrConUgualeCF_piva.Visible = True
                If MessageBox.Show("Il codice fiscale inserito appartiene a più nominativi" & vbNewLine & "Vuoi Utilizzarlo comunque?", "Codice Fiscale Esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Return True
                Else
                    txtCFCL.Focus()
                    Return False
                End If
            Else
                lnk_visAnagrConUgualeCF_piva.Visible = False
            End If

        End If

        Return True
    End Function


    ''' <summary>
    ''' Opens the VAT code list and then rebinds the combo, so codes added there appear. Rebinding
    ''' loses the current choice, which is why the shown text is saved first.
    ''' </summary>
    Private Sub btnDescIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescIVA.Click
        Try


            Dim strTestoIva As String

            ' Reset before the list opens, so a value left from an earlier use is not taken as a
            ' new choice.
            intElementoSel = 0

            strTestoIva = cmbCodiceIVA.Text

            visCodiciIva(Me)

            PopolaCmbIva()

            ' 0 means nothing was picked, so the previous text is put back. Otherwise the value is
            ' selected as an IDCodiceIva.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strTestoIva) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strTestoIva
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo to the VAT code table: Descrizione is shown, and IDCodiceIva becomes the
    ''' SelectedValue read by the other methods.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim Ds As DataSet

        Ds = SQL_DSTabellaCodiciIva(Nothing)

        cmbCodiceIVA.DataSource = Ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Every key is turned into character 0, so the combo can't be typed in and a code can only be
    ''' picked from the list.
    ''' </summary>
    Private Sub cmbCodiceIVA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCodiceIVA.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmbCodiceIVA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCodiceIVA.GotFocus
        YellowColor(Me.cmbCodiceIVA)
    End Sub

    Private Sub cmbCodiceIVA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCodiceIVA.Leave
        WhiteColor(Me.cmbCodiceIVA)
    End Sub

    ''' <summary>
    ''' Recomputes the VAT-inclusive credit from the net credit whenever the code changes, and an
    ''' empty combo means rate 0. Any failure, such as credit text that does not convert to a
    ''' number, is swallowed and leaves the inclusive box unchanged.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try

            Dim sngAliqIva As Integer

            If Len2(cmbCodiceIVA.Text) = 0 Then
                sngAliqIva = 0
            Else
                ' The selected IDCodiceIva is passed to SQL_RicavaAliqIva before it is used as the
                ' rate in CalcoloIVA.
                sngAliqIva = cmbCodiceIVA.SelectedValue
                SQL_RicavaAliqIva(sngAliqIva)
            End If
            'Calculate the value of the field txtCreditoIvato

            Dim sngCredito As Single

            sngCredito = Me.txtCredito.Text

            txtCreditoIvato.Text = FormatNumber(CalcoloIVA(sngCredito, sngAliqIva), SQL_intNumDecPrz)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validated runs after the user leaves the box. Each of these two handlers rewrites both
    ''' amounts, so editing either box keeps the other in line with the chosen code.
    ''' </summary>
    Private Sub txtCredito_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCredito.Validated
        _CalcolaPrzIvato()
    End Sub

    Private Sub txtCreditoIvato_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCreditoIvato.Validated
        _ScorporaPrzIvato()
    End Sub

    ''' <summary>
    ''' Copies the picker's text into the masked box that shows the expiry on the form.
    ''' </summary>
    Private Sub dteDataScad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub

    Private Sub txtDataScadenza_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataScadenza.GotFocus
        YellowColor(Me.txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataScadenza.LostFocus
        WhiteColor(Me.txtDataScadenza)
    End Sub

    ''' <summary>
    ''' Recomputes the VAT-inclusive credit from the net side and normalises the net box to
    ''' SQL_intNumDecPrz decimals. An empty box or a lone comma counts as 0, because the key filter
    ''' allows a comma to be typed on its own.
    ''' </summary>
    Public Sub _CalcolaPrzIvato()

        Dim sngPrezzoNonIva As Decimal

        If Len2(Me.txtCredito.Text) = 0 Then
            sngPrezzoNonIva = 0
        ElseIf Me.txtCredito.Text = "," Then
            sngPrezzoNonIva = 0
        Else
            sngPrezzoNonIva = txtCredito.Text
        End If

        Dim sngAliqIva As Integer

        sngAliqIva = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        ' When the four-decimal box holds a value, it is used as the base for CalcoloIVA instead
        ' of the typed credit.
        If Len2(Me.txtPrzAcq4Dec.Text) = 0 Then
            txtCreditoIvato.Text = FormatNumber(CalcoloIVA(sngPrezzoNonIva, sngAliqIva), SQL_intNumDecPrz)
        Else
            txtCreditoIvato.Text = FormatNumber(CalcoloIVA(CDec(Me.txtPrzAcq4Dec.Text), sngAliqIva), SQL_intNumDecPrz)
        End If

        txtCredito.Text = FormatNumber(sngPrezzoNonIva, SQL_intNumDecPrz)
        ' The four-decimal box is then refilled from scorporoIVA applied to the rounded inclusive
        ' amount, so the next calculation starts from that value.
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(txtCreditoIvato.Text, sngAliqIva), 4)

    End Sub

    ''' <summary>
    ''' Counterpart of _CalcolaPrzIvato. It takes the VAT-inclusive amount as given, treating an
    ''' empty box or a lone comma as 0. It then fills the credit box at SQL_intNumDecPrz decimals
    ''' and the four-decimal box from scorporoIVA of that amount.
    ''' </summary>
    Public Sub _ScorporaPrzIvato()
        Dim sngPrezzoIva As Decimal

        If Len2(Me.txtCreditoIvato.Text) = 0 Then
            sngPrezzoIva = 0
        ElseIf Me.txtCreditoIvato.Text = "," Then
            sngPrezzoIva = 0
        Else
            sngPrezzoIva = txtCreditoIvato.Text
        End If

        Dim sngAliqIva As Integer

        sngAliqIva = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        txtCreditoIvato.Text = FormatNumber(sngPrezzoIva, SQL_intNumDecPrz)
        txtCredito.Text = FormatNumber(scorporoIVA(sngPrezzoIva, sngAliqIva), SQL_intNumDecPrz)
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(sngPrezzoIva, sngAliqIva), 4)
    End Sub

    ''' <summary>
    ''' Allows digits, comma, point, Backspace (8), Ctrl+C (3), Ctrl+V (22) and Ctrl+X (24). Any
    ''' other key becomes character 0 and is dropped.
    ''' </summary>
    Private Sub txtCreditoIvato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCreditoIvato.KeyPress

        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> Asc(",") And KeyAscii <> Asc(".") And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        ' A point is turned into a comma, so both keys type the decimal separator. A second comma
        ' is then dropped; for example, typing "." in "12,5" does nothing.
        If e.KeyChar = "." Then KeyAscii = 44

        If KeyAscii = 44 And Me.txtCreditoIvato.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        ' A paste goes through only when the clipboard text is numeric.
        If KeyAscii = 22 Then
            If Not IsNumeric((My.Computer.Clipboard.GetText)) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Puts the cursor on the surname when the form first appears.
    ''' </summary>
    Private Sub frmInsBuono_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCognome.Focus()

    End Sub

    ''' <summary>
    ''' Hooks the key filter onto the text box that the grid uses for editing, each time a cell
    ''' enters edit mode.
    ''' </summary>
    Private Sub dgDettagli_EditingContgdfrolShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgElencoBuoniCliente.EditingControlShowing
        Dim CurrentTextBox As TextBox = CType(e.Control, TextBox)
        RemoveHandler CurrentTextBox.KeyPress, AddressOf TextBox_KeyPress
        AddHandler CurrentTextBox.KeyPress, AddressOf TextBox_KeyPress
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim THETEXTBOX As TextBox = CType(sender, TextBox)
        AddHandler THETEXTBOX.KeyPress, AddressOf TextBox_KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' Only Ctrl+C passes, so grid cells can be copied but not changed from the keyboard.
        If KeyAscii <> 3 Then KeyAscii = 0

        e.KeyChar = Chr(KeyAscii)
        RemoveHandler THETEXTBOX.KeyPress, AddressOf TextBox_KeyPress
    End Sub

End Class
