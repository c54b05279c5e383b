''' <summary>
''' Lets the user unlock the program in one of two ways: with a demo key tied to the request code
''' shown at load, or with a full activation code checked against a license code built from the disk
''' volume, the chosen version and the ticked modules. VisualizzaCodLicenza rebuilds that license
''' code whenever the version or a module box changes. btnAttivaLicenza_Click repeats the same
''' product and module mapping to compute the expected activation code, so the two methods must stay
''' in step. A matching code is then checked for cancellation, online through a web service or
''' offline through a registry value, before it is stored.
''' </summary>
Public Class Form_AttivaLicenza
    Dim strPrimaInst As String
    Dim strDataScad As String

    ' Mostra un messaggio informativo quando viene cliccato il pulsante info
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        MessageBox.Show("Per ottenere il codice di attivazione " + vbCrLf + "inviare una email fornendo il codice Licenza visualizzato .E_mail: info@software.example " + vbCrLf + vbCrLf + "GRAZIE", "INFO ATTIVAZIONE", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ' Inizializza la finestra con l'icona del programma e il codice richiesta
    Private Sub Form_AttivaLicenza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The license XML file is created here if missing, presumably because the later read of
        ' the stored activation code in VisualizzaCodLicenza relies on it.
        Icon = IconaProgramma()
        If Not IO.File.Exists(LicenzaXmlFile) Then creaFileLicenzaXML()

        ' Genera il codice richiesta
        Dim LicenseManager As New DemoLicenseManager()
        ' The request code is trimmed and upper-cased, and linkInviaEmail_Click copies this same
        ' text into the email dialog.
        txtCodiceRichiesta.Text = LicenseManager.GetRequestCode().Trim.ToUpper()

        cmbVersioni.Text = "Versione Full"
    End Sub

    Private Sub btnAttivaDemo_Click(sender As Object, e As EventArgs) Handles btnAttivaDemo.Click
        Try
            ' Ottieni il codice di attivazione inserito
            Dim attivazioneCode As String = txtChiaveDemo.Text.Trim().Replace(vbCr, "").Replace(vbLf, "").Replace(vbTab, "")

            ' Crea il manager e attiva la demo
            Dim LicenseManager As New DemoLicenseManager()
            Dim errorMessage As String = ""

            ' On failure the text of errorMessage as it stands after this call is shown, so its
            ' content depends on ActivateDemoLicense.
            If LicenseManager.ActivateDemoLicense(attivazioneCode, errorMessage) Then
                MessageBox.Show("La modalità demo è stata attivata correttamente.." &
                               vbCrLf & "L’applicazione verrà ora chiusa: riavviala per utilizzare la demo e visualizzare i giorni residui..", "Demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Setting DialogResult to OK before closing lets a caller that opened this form
                ' with ShowDialog tell a successful demo activation apart from a plain close.
                DialogResult = DialogResult.OK
                Close()
            Else
                MessageBox.Show(errorMessage, "Errore attivazione demo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' Aggiorna il codice di licenza quando si modifica la versione selezionata
    Private Sub CBModuloVB_Click(sender As Object, e As EventArgs) Handles CBModuloVB.Click
        ' Each module checkbox only rebuilds the codes once a version is chosen; with an empty
        ' combo the click has no effect on the license code.
        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        Else
            VisualizzaCodLicenza()
        End If
    End Sub

    Private Sub CBStatistiche_Click(sender As Object, e As EventArgs) Handles CBStatistiche.Click
        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        Else
            VisualizzaCodLicenza()
        End If
    End Sub

    Private Sub CBPlanning_Click(sender As Object, e As EventArgs) Handles CBPlanning.Click
        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        Else
            VisualizzaCodLicenza()
        End If
    End Sub

    Private Sub CBContabilità_Click(sender As Object, e As EventArgs) Handles CBContabilità.Click
        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        Else
            VisualizzaCodLicenza()
        End If
    End Sub

    Private Sub cmbVersioni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVersioni.SelectedIndexChanged
        ' Gestisce il cambiamento della versione selezionata
        If Len2(cmbVersioni.Text) = 0 Then
            txtCodLicenza.Text = Nothing
            Exit Sub
        Else
            ' All module boxes are cleared and the accounting box hidden before the rebuild, so no
            ' selection carries over from the previous version; for Enterprise,
            ' VisualizzaCodLicenza then ticks three boxes again and shows the accounting box.
            CBContabilità.Visible = False
            CBContabilità.Checked = False
            CBModuloVB.Checked = False
            CBStatistiche.Checked = False
            CBPlanning.Checked = False
            VisualizzaCodLicenza()
        End If
    End Sub

    ' Funzione che gestisce l'attivazione della licenza in seguito all'autenticazione
    Private Sub btnAttivaLicenza_Click(sender As Object, e As EventArgs) Handles btnAttivaLicenza.Click
        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        Else
            ' An empty activation field just puts the focus back on it, without any message.
            If Len2(txtCodAttivaLicenza.Text) = 0 Then
                txtCodAttivaLicenza.Focus()
                Exit Sub
            End If

            Dim strTipoProdotto As String
            Dim strTipoLicenza As String

            Dim strCodLicenza As String

            ' Legge il codice di licenza inserito e rimuove eventuali spazi
            strCodLicenza = LTrim(RTrim(txtCodLicenza.Text))


            ' Enterprise maps to "Versione Full", the same string VisualizzaCodLicenza puts in
            ' strFine for Enterprise, so that the code computed here matches the one that method
            ' compares against.
            If LTrim(RTrim(cmbVersioni.Text)) = "Versione Enterprise" Then
                ' Imposta il tipo di prodotto in base alla versione selezionata
                strTipoProdotto = "Versione Full"
            ElseIf LTrim(RTrim(cmbVersioni.Text)) = "Versione Full" Then
                strTipoProdotto = "Versione Full"
            ElseIf LTrim(RTrim(cmbVersioni.Text)) = "Versione Smart" Then
                strTipoProdotto = "Versione Smart"
            End If

            ' Imposta il tipo di licenza in base ai moduli selezionati

            If CBModuloVB.Checked = False And CBStatistiche.Checked = False And CBPlanning.Checked = False Then
                strTipoLicenza = _NoMod

            ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And CBPlanning.Checked = False Then
                strTipoLicenza = _ModVB
            ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And CBPlanning.Checked = False Then
                strTipoLicenza = _ModST
            ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = False And CBPlanning.Checked = True Then
                strTipoLicenza = _ModPL

            ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And CBPlanning.Checked = False Then
                strTipoLicenza = _ModVB + _ModST

            ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And CBPlanning.Checked = True Then
                strTipoLicenza = _ModVB + _ModPL

            ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And CBPlanning.Checked = True Then
                strTipoLicenza = _ModST + _ModPL

            ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And CBPlanning.Checked = True Then
                If CBContabilità.Checked = False Then
                    strTipoLicenza = _ModVB + _ModST + _ModPL
                Else
                    strTipoLicenza = _ModVB + _ModST + _ModPL + _ModCA
                End If
            End If


            ' Crea e verifica il codice di attivazione

            Dim strCodAttivaLic As String
            Dim strCodAttivazine As String

            ' Genera e verifica il codice di attivazione
            strCodAttivaLic = _F(strCodLicenza, 16, strTipoProdotto + strTipoLicenza)

            strCodAttivazine = LTrim(RTrim(txtCodAttivaLicenza.Text))
            ' A wrong code only sends the focus back to the field; nothing tells the user the code
            ' is wrong.
            If strCodAttivazine <> strCodAttivaLic Then
                txtCodAttivaLicenza.Focus()
                Exit Sub
            Else
                If Not ConnessioneInternet() Then
                    ' With no connection the check falls back to the IDLic value under this HKCU
                    ' key: a value of 1 stops activation, while a missing key lets activation go
                    ' ahead.
                    If My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\sysCodeLicWin", True) IsNot Nothing Then
                        Dim keyNet As String = "SOFTWARE\sysCodeLicWin"
                        Dim key As Microsoft.Win32.RegistryKey
                        key = My.Computer.Registry.CurrentUser.OpenSubKey(keyNet, True)
                        If Convert.ToInt32(CStr(key.GetValue("IDLic"))) = 1 Then
                            MessageBox.Show("Licenza non più attiva o annullata ." + vbCrLf + "Contattare il supporto tecnico per informzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Cursor = Cursors.Default
                            Attendere.Close()
                            Exit Sub
                        End If
                    End If
                Else
                    Try
                        ' Controlla nel database se la licenza risulta annullata
                        Me.Cursor = Cursors.WaitCursor
                        Attendere.Show()
                        Dim serv As New it.evralix.www.Service1
                        Dim SQl As String
                        Dim result As Double
                        ' Single quotes in the typed code are doubled before being placed in the
                        ' SQL literal, so a quote cannot end the string early.
                        SQl = "SELECT CodMacchinaAnnullato FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & strCodAttivazine.Replace("'", "''") & "'"
                        result = CStr(serv.SqlScalar_int(SQl))
                        ' A value of 1 in CodMacchinaAnnullato for this activation code blocks
                        ' activation; any other value lets it continue.
                        If result = 1 Then
                            MessageBox.Show("Licenza non più attiva o annullata ." + vbCrLf + "Contattare il supporto tecnico per informzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Cursor = Cursors.Default
                            Attendere.Close()
                            Exit Sub
                        End If
                        Me.Cursor = Cursors.Default
                        Attendere.Close()
                    Catch ex As Exception
                        ' The cursor is reset and the error shown only while the wait form is
                        ' still open. After the Catch, execution reaches the storing step below.
                        If VerificaFormAperto("Attendere") = True Then
                            Me.Cursor = Cursors.Default
                            Attendere.Close()
                            MessageBox.Show(ex.Message)
                        End If
                    End Try
                End If
            End If

            ' The code is stored only after it has matched and passed the cancellation check; the
            ' message says it takes effect at the next start.
            ModuloAttivaLicenza._AggiornaNodoCodiceSblocco(strCodAttivazine)

            MessageBox.Show("Licenza Attivata!" + vbCrLf + "Le modifiche saranno attive al riavvio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Close()
        End If
    End Sub

    ''' <summary>
    ''' Assembles the license code from a volume-derived part (8), a product part (4) and a module
    ''' part (4). It then derives the expected activation code and compares it with the stored one,
    ''' to tell whether this combination is already activated.
    ''' </summary>
    Sub VisualizzaCodLicenza()
        ' Funzione che visualizza il codice di licenza in base ai moduli selezionati

        Dim strNumVolume As String
        Dim strTipoProdotto As String
        Dim strTipoLicenza As String
        Dim strInizio As String
        Dim strCentro As String
        Dim strFine As String

        strNumVolume = _FVolumeHD()
        strInizio = _F(strNumVolume, 8, Nothing)

        ' Enterprise also ticks the three main module boxes and shows the accounting box, so the
        ' module chain below always takes the all-three branch, with the accounting part added
        ' only if that box is ticked.
        If LTrim(RTrim(cmbVersioni.Text)) = "Versione Enterprise" Then
            ' Imposta il tipo di prodotto in base alla versione selezionata
            strTipoProdotto = _VFull
            strCentro = _F(strTipoProdotto, 4, Nothing)

            strFine = "Versione Full"
            CBContabilità.Visible = True
            CBModuloVB.Checked = True
            CBStatistiche.Checked = True
            CBPlanning.Checked = True
        ElseIf LTrim(RTrim(cmbVersioni.Text)) = "Versione Full" Then
            ' Full and Enterprise both use _VFull for the centre part, so they differ only through
            ' the modules that Enterprise forces on.
            strTipoProdotto = _VFull
            strCentro = _F(strTipoProdotto, 4, Nothing)
            strFine = "Versione Full"


        ElseIf LTrim(RTrim(cmbVersioni.Text)) = "Versione Smart" Then
            strTipoProdotto = _VSmart
            strCentro = _F(strTipoProdotto, 4, Nothing)
            strFine = "Versione Smart"
        End If

        ' Imposta il tipo di licenza in base ai moduli selezionati

        If CBModuloVB.Checked = False And CBStatistiche.Checked = False And CBPlanning.Checked = False Then
            strTipoLicenza = _NoMod
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And CBPlanning.Checked = False Then
            strTipoLicenza = _ModVB
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And CBPlanning.Checked = False Then
            strTipoLicenza = _ModST
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = False And CBPlanning.Checked = True Then
            strTipoLicenza = _ModPL

        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And CBPlanning.Checked = False Then
            strTipoLicenza = _ModVB + _ModST

        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And CBPlanning.Checked = True Then
            strTipoLicenza = _ModVB + _ModPL

        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And CBPlanning.Checked = True Then
            strTipoLicenza = _ModST + _ModPL

        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And CBPlanning.Checked = True Then
            If CBContabilità.Checked = False Then
                strTipoLicenza = _ModVB + _ModST + _ModPL
            Else
                strTipoLicenza = _ModVB + _ModST + _ModPL + _ModCA
            End If
        End If

        txtCodLicenza.Text = generaCodiceLicenza(strInizio, strCentro, _F(strTipoLicenza, 4, Nothing))

        ' Create codice di attivazione

        Dim strCodAttivaLic As String
        Dim strCodAttivazine As String

        ' Genera e verifica il codice di attivazione
        strCodAttivaLic = _F(txtCodLicenza.Text, 16, strFine + strTipoLicenza)
        strCodAttivazine = _LeggiCodAttivazLicenza()
        ' When the stored code matches, it is shown and the activate button is disabled, since
        ' this combination is already active; otherwise the field is cleared and the button
        ' enabled.
        If strCodAttivaLic <> strCodAttivazine Then
            txtCodAttivaLicenza.Text = Nothing
            btnAttivaLicenza.Enabled = True
        Else
            txtCodAttivaLicenza.Text = strCodAttivazine
            btnAttivaLicenza.Enabled = False
        End If
    End Sub

    Private Sub cmbVersioni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbVersioni.KeyPress
        ' Swallowing every key stops the user from typing in the combo, so its text can only come
        ' from the list or from code.
        e.Handled = True
    End Sub

    Private Sub linkInviaEmail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkInviaEmail.LinkClicked
    End Sub

    Private Sub linkInviaEmail_Click(sender As Object, e As EventArgs) Handles linkInviaEmail.Click
        Dim formInvia As New FormInviaEmailPerDemo

        ' Passes the trimmed request code to the email dialog, so the user sends the same code
        ' that the demo key is issued for.
        formInvia.lblCodiceLicenza.Text = LTrim(RTrim(txtCodiceRichiesta.Text))
        formInvia.ShowDialog()
    End Sub

End Class
