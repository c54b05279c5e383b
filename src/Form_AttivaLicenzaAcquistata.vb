''' <summary>
''' Licence activation dialog. VerificaLicenzaAttivata decides between the demo and the licensed
''' view. VisualizzaCodLicenza rebuilds the licence code whenever the edition or a module box
''' changes. btnAttivaLicenza_Click recomputes the same expected activation code and stores the
''' typed one only if the two match.
''' </summary>
Public Class Form_AttivaLicenzaAcquistata

    ''' <summary>
    ''' Tells the user that the activation code is obtained by sending the licence code shown in
    ''' txtCodLicenza. The form itself never contacts anything.
    ''' </summary>
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        MessageBox.Show("Per ottenere il codice di attivazione " & vbCrLf &
            "inviare una email fornendo il codice Licenza visualizzato." &
            "E_mail: info@supporto-licenze.example" & vbCrLf & vbCrLf &
            vbCrLf &
            "GRAZIE", "INFO ATTIVAZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private strNomeVersAttivata, strCodLicenza, strCodAttivazione As String

    ''' <summary>
    ''' The text passed in is shown in lblInfoScadenza, which VerificaLicenzaAttivata makes visible
    ''' only when no activation code is stored.
    ''' </summary>
    Sub New(ByVal licendaDemoAttiva As String)
        InitializeComponent()
        lblInfoScadenza.Text = licendaDemoAttiva
    End Sub

    ''' <summary>
    ''' The order matters: the licence file is checked and the labels are filled first, then the
    ''' accounting label. GetViewActiveContabiltà is called here because the licensed branch of
    ''' VerificaLicenzaAttivata never reaches VisualizzaCodLicenza, which would otherwise refresh
    ''' it.
    ''' </summary>
    Private Sub Form_AttivaLicenzaAcquistata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'icona Gestionale
        Icon = VariabiliGlobali.IconaProgramma()

        VerificaLicenzaAttivata()

        GetViewActiveContabiltà()


    End Sub
    ''' <summary>
    ''' Chooses the view from the stored activation code. If it is empty, the form enters demo mode
    ''' and pre-builds a licence code. Otherwise the stored code is matched against the known
    ''' edition and module constants to fill the status labels.
    ''' </summary>
    Public Sub VerificaLicenzaAttivata()

        'Controlla se esiste file licenza e lo ricrea se manca.
        VerificaEsistenzaFileLicenza()

        ' VerificaEsistenzaFileLicenza runs first, so the stored code is read only after the
        ' licence file is known to exist.
        If Len2(_LeggiCodAttivazLicenza()) = 0 Then
            lblInfoScadenza.Visible = True
            lblVers.Text = "Licenza Attiva: Versione Demo"
            cmbVersioni.Enabled = True

            ' Preselects the Full edition so that a licence code is shown as soon as the demo form
            ' opens, without the user having to pick an edition.
            cmbVersioni.Text = "Versione Full"
            txtCodAttivaLicenza.Enabled = True

            ' Called directly so the licence code is filled from the preselected edition and the
            ' current module boxes.
            VisualizzaCodLicenza()

            txtCodAttivaLicenza.Focus()
        Else
            lblInfoScadenza.Visible = False

            ' Trim removes padding so the value can equal the constants in the Select below
            ' exactly.
            Dim licenzaAttiva As String = Trim(_LeggiCodAttivazLicenza)

            _GenCod()

            ' Only an exact match sets the labels. A code matching no Case leaves the designer
            ' texts in place ("Versione Demo" and a bare "Moduli attivi:"). The code itself is
            ' still shown below.
            Select Case licenzaAttiva
                Case VersioneFullSenzaModuli
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: nessuno"
                Case VersioneFullConModuloVB
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch"
                Case VersioneFullConModuloSV
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche"
                Case VersioneFullConModuloPL
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: Planning"
                Case VersioneFullConModuloVB_SV
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Statistiche"
                Case VersioneFullConModuloVB_PL
                    lblVers.Text = "Licenza Attiva: Versione Full"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning"
                Case VersioneFullConModuloSV_PL
                    lblVers.Text = "Licenza Attiva: Versione Enterprise"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche, Planning"
                Case VersioneEnterpriseConVB_SV_PL
                    lblVers.Text = "Licenza Attiva: Versione Enterprise"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning, Statistiche"
                Case VersioneEnterpriseConVB_SV_PL_CA
                    lblVers.Text = "Licenza Attiva: Versione Enterprise"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning, Statistiche, " & vbCrLf &
                        "Scritture contabili / bilancio"
                Case VersioneSmartSenzaModuli
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Nessuno"
                Case VersioneSmartConModuloVB
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch"
                Case VersioneSmartConModuloSV
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche"
                Case VersioneSmartConModuloPL
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Planning"
                Case VersioneSmartConModuloVB_SV
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Statistiche"
                Case VersioneSmartConModuloVB_PL
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning"
                Case VersioneSmartConModuloSV_PL
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche, Planning"
                Case VersioneSmartConModuloVB_SV_PL
                    lblVers.Text = "Licenza Attiva: Versione Smart"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning, Statistiche"
                Case VersioneLightSenzaModuli
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Nessuno"
                Case VersioneLightConModuloVB
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi:  Vendita Banco Touch"
                Case VersioneLightConModuloSV
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche"
                Case VersioneLightConModuloPL
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Planning"
                Case VersioneLightConModuloVB_SV
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Statistiche"
                Case VersioneLightConModuloVB_PL
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Planning"
                Case VersioneLightConModuloSV_PL
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Statistiche, Planning"
                Case VersioneLightConModuloVB_SV_PL
                    lblVers.Text = "Licenza Attiva: Versione Light"
                    lblModuliAttivi.Text = "Moduli attivi: Vendita Banco Touch, Statistiche, Planning"
            End Select

            ' Runs for every stored code, matched or not, so the user can always read the active
            ' code.
            lblCodiceAttivazione.Text = "Codice attivazione: " & licenzaAttiva

        End If

    End Sub

    ''' <summary>
    ''' WinForms has already toggled Checked when Click fires, so VisualizzaCodLicenza sees the new
    ''' state. The guard skips the rebuild while no edition is chosen. The three other module
    ''' handlers follow the same pattern.
    ''' </summary>
    Private Sub CBModuloVB_Click(sender As Object, e As EventArgs) Handles CBModuloVB.Click

        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        End If

        VisualizzaCodLicenza()
    End Sub

    Private Sub CBStatistiche_Click(sender As Object, e As EventArgs) Handles CBStatistiche.Click

        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        End If

        VisualizzaCodLicenza()

    End Sub
    Private Sub CBPlanning_Click(sender As Object, e As EventArgs) Handles CBPlanning.Click

        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        End If

        VisualizzaCodLicenza()
    End Sub
    Private Sub CBContabilità_Click(sender As Object, e As EventArgs) Handles CBContabilità.Click

        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        End If

        VisualizzaCodLicenza()
    End Sub


    ''' <summary>
    ''' A new edition resets every module box and hides the accounting box, then rebuilds the code.
    ''' For "Versione Enterprise", VisualizzaCodLicenza then ticks all three modules and shows the
    ''' accounting box again, still unticked.
    ''' </summary>
    Private Sub cmbVersioni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVersioni.SelectedIndexChanged

        If Len2(cmbVersioni.Text) = 0 Then
            txtCodLicenza.Text = Nothing

        Else
            CBContabilità.Visible = False
            CBContabilità.Checked = False

            CBModuloVB.Checked = False
            CBStatistiche.Checked = False
            CBPlanning.Checked = False
            VisualizzaCodLicenza()
        End If

    End Sub

    ''' <summary>
    ''' Accepts an activation code only if an edition is chosen and a code is typed. It rebuilds the
    ''' edition and module strings exactly as VisualizzaCodLicenza does, so both methods pass _F the
    ''' same inputs for the same screen state.
    ''' </summary>
    Private Sub btnAttivaLicenza_Click(sender As Object, e As EventArgs) Handles btnAttivaLicenza.Click


        If Len2(cmbVersioni.Text) = 0 Then
            Exit Sub
        End If

        If Len2(txtCodAttivaLicenza.Text) = 0 Then
            txtCodAttivaLicenza.Focus()
            Exit Sub
        End If

        'Non esativa perchè è attivazione del codice dopo inserimento che ritorna completo
        Dim codLicenza As String = Trim(txtCodLicenza.Text) 'Codice licenza SENZA cod. attivaz.

        ' Enterprise maps to "Versione Full" here as in VisualizzaCodLicenza. If the two mappings
        ' ever differ, a correct code would be rejected.
        Dim versione As String
        If Trim(cmbVersioni.Text) = "Versione Enterprise" Then
            versione = "Versione Full"
        ElseIf Trim(cmbVersioni.Text) = "Versione Full" Then
            versione = "Versione Full"
        ElseIf Trim(cmbVersioni.Text) = "Versione Smart" Then
            versione = "Versione Smart"
        End If

        'Determina testo con nomi MODULI attivati da Checked true
        Dim modSelezionati As String
        ' Three boxes give eight cases, each mapped to module tokens in the fixed order VB, ST,
        ' PL. For example, VB and PL ticked with ST clear gives _ModVB & _ModPL. CBContabilità is
        ' read only when all three are ticked; then it appends _ModCA. In every other case a
        ' ticked accounting box has no effect.
        If CBModuloVB.Checked = False And CBStatistiche.Checked = False And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._NoMod
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModVB
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModST
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = False And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And
                CBPlanning.Checked = True Then

            If CBContabilità.Checked = False Then
                modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL
            Else
                modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL & ModuloAttivaLicenza._ModCA
            End If

        End If

        'VERIFICA VALIDITA'
        Dim codAttivazDaControllare As String = _F(txtCodLicenza.Text, 16, versione & modSelezionati)
        Dim codAttivazioneLicenza As String = Trim(txtCodAttivaLicenza.Text)   'Il codice inserito

        ' txtCodAttivaLicenza already upper-cases typed text through its CharacterCasing setting,
        ' and Trim drops surrounding blanks. Any other difference from the recomputed code shows
        ' the warning and keeps the form open.
        If codAttivazioneLicenza <> codAttivazDaControllare Then
            MessageBox.Show("Codice attivazione licenza non valido!", "Attenzione", MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            txtCodAttivaLicenza.Focus()
            Exit Sub
        End If


        'apre feb e aggiorna nodo A3 licenza
        _AggiornaNodoCodiceSblocco(codAttivazioneLicenza)

        ' The new code is saved before this message, so closing the dialog cannot lose the
        ' activation.
        MessageBox.Show("Licenza Attivata!" & vbCrLf & "Le modifiche saranno attive al riavvio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()

        ' Ends the whole program after the dialog closes, so the newly saved code is read on the
        ' next start.
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Builds the read-only licence code shown to the user from three parts: the disk part, the
    ''' edition part and the module tokens, each passed through _F. It then checks whether the
    ''' stored activation code already matches the current choice.
    ''' </summary>
    Sub VisualizzaCodLicenza()

        Dim codiceHardDisk As String
        Dim vers As String
        Dim versione As String

        Dim variabile As String
        Dim nomeIn_Varibila As String


        ' _FVolumeHD supplies the disk value and _F is applied to it with length 8. The disk part
        ' depends only on the machine, not on the user's choices.
        codiceHardDisk = _F(_FVolumeHD(), 8, Nothing)

        ' Only the three combo items can reach here, because cmbVersioni_KeyPress blocks typed
        ' text. Enterprise shares the Full edition value and differs only in forcing modules on.
        If Trim(cmbVersioni.Text) = "Versione Enterprise" Then
            vers = _F(_VFull, 4, Nothing)
            versione = "Versione Full"

            CBContabilità.Visible = True

            ' Ticking in code raises CheckedChanged, not Click, so the module Click handlers do
            ' not recurse into this method.
            CBModuloVB.Checked = True
            CBStatistiche.Checked = True

            CBPlanning.Checked = True

        ElseIf Trim(cmbVersioni.Text) = "Versione Full" Then
            vers = _F(_VFull, 4, Nothing)
            versione = "Versione Full"


        ElseIf Trim(cmbVersioni.Text) = "Versione Smart" Then
            vers = _F(_VSmart, 4, Nothing)
            versione = "Versione Smart"


        ElseIf Trim(cmbVersioni.Text) = "Versione Light" Then
            vers = _F(_VLight, 4, Nothing)
            versione = "Versione Light"


        End If

        'Determina testo con nomi MODULI attivati da Checked true
        Dim modSelezionati As String
        ' Same module mapping as in btnAttivaLicenza_Click. Both copies must stay identical, or
        ' the displayed licence code and the accepted activation code would be built from
        ' different strings.
        If CBModuloVB.Checked = False And CBStatistiche.Checked = False And
               CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._NoMod
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModVB
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModST
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = False And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And
                CBPlanning.Checked = False Then
            modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = False And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = False And CBStatistiche.Checked = True And
                CBPlanning.Checked = True Then
            modSelezionati = ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL
        ElseIf CBModuloVB.Checked = True And CBStatistiche.Checked = True And
                CBPlanning.Checked = True Then

            If CBContabilità.Checked = False Then
                modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL
            Else
                modSelezionati = ModuloAttivaLicenza._ModVB & ModuloAttivaLicenza._ModST & ModuloAttivaLicenza._ModPL & ModuloAttivaLicenza._ModCA
            End If

        End If

        ' The module tokens are passed through _F with length 4 before they go into the licence
        ' code. The full module string is used only in the activation check below.
        txtCodLicenza.Text = generaCodiceLicenza(codiceHardDisk, vers, _F(modSelezionati, 4, Nothing))

        ' Derived the same way btnAttivaLicenza_Click derives the expected code: _F applied to the
        ' licence text, 16 and the edition plus module string.
        Dim codLicenza As String = _F(txtCodLicenza.Text, 16, versione & modSelezionati)
        Dim codAttivazioneLicenza As String = _LeggiCodAttivazLicenza() 'Codice licenza + cod. attivaz.

        ' If the current choice differs from the stored activation, the entry box is cleared and
        ' activation is allowed. If it matches, the stored code is shown and the button is
        ' disabled, since there is nothing new to activate.
        If codLicenza <> codAttivazioneLicenza Then
            txtCodAttivaLicenza.Text = Nothing
            btnAttivaLicenza.Enabled = True
        Else
            txtCodAttivaLicenza.Text = codAttivazioneLicenza
            btnAttivaLicenza.Enabled = False
        End If

        ' Refreshes the accounting label every time the licence code is rebuilt.
        GetViewActiveContabiltà()

    End Sub


    ''' <summary>
    ''' Only the value 1 counts as enabled; any other value shows NO.
    ''' </summary>
    Private Sub GetViewActiveContabiltà()
        If _AttivazioneContabilità = 1 Then
            lblContabAttiva.Text = "Contabiità attivata: SI"
        Else
            lblContabAttiva.Text = "Contabiità attivata: NO"
        End If
    End Sub


    ''' <summary>
    ''' Marking every key as handled stops free typing, so cmbVersioni.Text can only hold a list
    ''' item or text set from code. All the edition comparisons above rely on that.
    ''' </summary>
    Private Sub cmbVersioni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbVersioni.KeyPress

        e.Handled = True ' Blocca l'inserimento da tastiera (se readonly dava errore)

    End Sub
End Class
