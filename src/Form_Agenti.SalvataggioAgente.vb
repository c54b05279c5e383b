Partial Public Class Form_Agenti
    Inherits Form

    ''' <summary>
    ''' Runs when New is clicked. Registra True means the form holds an unsaved new record. If that
    ''' record already has a business name, the user is asked whether to save it first. Yes calls
    ''' InserisciModificaFornitore and does not clear the form, so the saved record stays on screen.
    ''' Every other path clears the form through NuovoNominativo.
    ''' </summary>
    Private Sub btnNuovoF_Click(sender As Object, e As EventArgs) Handles btnNuovoF.Click
        If Registra Then
            ' A new record with no business name is treated as having nothing worth saving, so it
            ' is discarded without asking.
            If Len2(txtRagSocialeF.Text) > 0 Then
                If MessageBox.Show("Vuoi memorizzare le informazioni inserite " & vbNewLine &
                       "Prima di inserire un nuovo agente?",
                       "Conferma Operazione" & My.Application.Info.Title,
                       MessageBoxButtons.YesNo,
                       MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    InserisciModificaFornitore()
                Else
                    NuovoNominativo()

                End If
            Else
                NuovoNominativo()
            End If
        Else
            NuovoNominativo()
        End If
    End Sub
    ''' <summary>
    ''' Resets every input for a fresh record. ID fields such as carrier, port, shipping and
    ''' associated agent get "0" rather than empty, so the save path always finds numeric text in
    ''' them. The discount fields also start at "0".
    ''' </summary>
    Public Sub PulisciCampi()
        cbdisabilita.Checked = False
        lblErrPiva.Visible = False
        lblErrCF.Visible = False
        txtCodAnagrafica.Clear()

        txtIDAgente.Clear()
        txtRagSocialeF.Clear()
        txtPIVAF.Clear()
        txtCodFiscale.Clear()
        txtIndirizzoF.Clear()
        txtCapF.Clear()
        txtCittà.Text = Nothing
        txtPrF.Clear()
        ' Both VerificaInserimento and the save path branch on this combo's text. The subject type
        ' picked here therefore decides which name fields are required and how the display name is
        ' built.
        cmbTipologiaSoggetto.SelectedValue = 1

        cmbNaturaGiuridica.Text = Nothing

        txtCognome.Text = Nothing
        txtNome.Text = Nothing
        txtLuogoDiNascita.Text = Nothing
        cmbStatoCivile.Text = Nothing
        txtDataNascita.Text = ""
        txtLuogoDiNascita.Text = Nothing

        txtTelefonoF.Clear()
        txtCellulareF.Clear()
        txtFaxF.Clear()
        txtEmailF.Clear()
        txtRifPersona.Clear()
        txtSitoWebF.Clear()
        cmbBanca.Text = Nothing
        txtABI.Clear()
        txtCAB.Clear()
        txtCCNum.Clear()
        txtCIN.Clear()
        txtIBAN.Clear()
        txtNoteGeneriche.Clear()
        txtScontoArt1.Text = "0"
        txtScontoArt2.Text = "0"
        txtScontoArt3.Text = "0"
        txtCodArticolo.Text = Nothing
        txtDescrArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtRagSocialeF.Focus()
        ' The country defaults to the description stored for ISO code IT, trimmed of surrounding
        ' spaces before it is shown.
        Dim ValoreJolly As String = SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'")
        ValoreJolly = Trim(ValoreJolly)
        txtNazione.Text = ValoreJolly
        opzFornitore.Checked = False
        opzCliente.Checked = False
        ' Clearing opzSelezionaIVA means a new record saves no VAT override unless the user ticks
        ' it again, even though a default rate is preselected below.
        opzSelezionaIVA.Checked = False

        txtIDVettore.Text = CStr(0)
        txtIDPorto.Text = CStr(0)
        txtIDSpedizione.Text = CStr(0)
        txtIDAgenteAssoc.Text = CStr(0)


        txtScontoDoc.Text = Nothing
        txtFidelizzazione.Text = CStr(0)
        txtCreditoIniz_Scoperto.Text = CStr(0)

        ' The default VAT rate is read from the parameters table. Assigning it as SelectedValue
        ' selects the combo entry whose value matches.
        Dim firstValue = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
        CmbSelezionaIva.SelectedValue = firstValue

        txtCodCategProvv.Text = Nothing
        txtDescrCategProvv.Text = Nothing
        txtTipoCalcoloProvv.Clear()
        ' All three commission-calculation selector buttons go back to the unselected image.
        ' Together with the cleared calculation-type field, this means no calculation type is
        ' carried into the next save.
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse

    End Sub


    Private Sub btnCloseF_Click(sender As Object, e As EventArgs) Handles btnCloseF.Click
        Close()

    End Sub

    ''' <summary>
    ''' ConteggioRecord runs even when the user declines or the deletion is refused, so the count is
    ''' refreshed either way.
    ''' </summary>
    Private Sub btnEliminaF_Click(sender As Object, e As EventArgs) Handles btnEliminaF.Click
        Elimina()
        ConteggioRecord()

    End Sub
    ''' <summary>
    ''' Acts only when a record ID is loaded. Both the dialog result and DialogResult.Yes/No pass
    ''' through the same CStr enum conversion, so the string comparison matches as intended.
    ''' </summary>
    Sub Elimina()

        If txtIDAgente.Text <> String.Empty Then
            ' CInt requires numeric text here. The save path fills this field from
            ' SQL_UltimoIDAnagrafica.
            Dim IDCondemaAEliminare As Integer = CInt(txtIDAgente.Text)

            Dim risp As String = CStr(MessageBox.Show("vuoi eliminare il nominativo selezionato?", "conferma eliminazione",
                                                      MessageBoxButtons.YesNo))
            Select Case risp
                Case CStr(DialogResult.Yes)
                    ' SQL_ConsentiEliminAnagrafica decides whether deletion is allowed. When it
                    ' returns False, nothing is removed and the current record stays on screen.
                    If SQL_ConsentiEliminAnagrafica(IDCondemaAEliminare) = True Then
                        EliminaDatiNominativo()
                        ' After a successful delete, the form is switched to a blank new record.
                        NuovoNominativo()
                    Else
                        Exit Sub
                    End If
                Case CStr(DialogResult.No)
                    Exit Sub
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Deletes the loaded record and the rows tied to it. An empty ID field maps to 0, and that
    ''' value is also written to the shared intIDAgente before any delete runs.
    ''' </summary>
    Public Sub EliminaDatiNominativo()

        If Len2(txtIDAgente.Text) = 0 Then
            intIDAgente = 0
        Else
            intIDAgente = CInt(txtIDAgente.Text)
        End If

        ' Associated banks, goods destinations and account reminders are removed before the record
        ' row itself, so no rows are left pointing at a deleted ID.
        SQL_EliminaBancheAssoc(intIDAgente)
        SQL_EliminaDestinazioneMerceAssoc(intIDAgente)
        SQL_EliminaPromemoriaContiAssoc(intIDAgente)

        SQL_DeleteInAnagrafica(intIDAgente)
        ConteggioRecord()
    End Sub
    ''' <summary>
    ''' The Save button uses the same routine that the New button's Yes answer calls.
    ''' </summary>
    Private Sub btnRegistraF_Click(sender As Object, e As EventArgs) Handles btnRegistraF.Click
        InserisciModificaFornitore()
    End Sub
    ''' <summary>
    ''' Steps in order: validate the birth date, build the display name from the subject type, run
    ''' VerificaInserimento, convert each field (empty becomes 0 or ""), then insert when Registra
    ''' is True or update otherwise. The 3 passed to every SQL call is the contact type that
    ''' VerificaInserimento labels "Agente".
    ''' </summary>
    Public Sub InserisciModificaFornitore()
        'inserisci un nuovo nominativo sia da Anagrafica generale sia da menu specifico, 
        'devo inserire nella tabelle anagrafica sia il valore per  tipo contatto sia per TipoSoggetto>0
        Dim dtInizioscoperto As Decimal = 0
        ' TelefonoFax is always passed as an empty string.
        Dim TelefonoFax As String = ""
        Dim txtRagSociale As String
        Dim CodOpsStatoCivile As String

        Dim addDataNascita As String

        Dim addQtaExtrauno As Single
        Dim addQtaExtradue As Single
        Dim addQtaExtratre As Single


        Dim addScontoDoc As Single

        Dim addDestMerceAbit As Integer
        Dim addIDNonAssegnato As Integer

        Dim addNomeAgenteAssoc As String
        Dim addidAgenteAssoc As Integer
        Dim addIDListino As Integer
        Dim addRifBanca As Integer

        Dim addnaturagiuridica As Integer
        Dim idNaturaGiuridica As Integer
        Dim addProvvAgente As Single = 0

        Dim addPresso As String = ""
        Dim IDAnagrNonUtilizzATA As String = ""

        Dim IDCodSped As Integer
        Dim IDCodPorto As Integer
        Dim IDCodVettore As Integer


        ' The reference-person text fills the associated-agent-name argument of both SQL calls.
        addNomeAgenteAssoc = Trim(txtRifPersona.Text)
        addPresso = ""

        Dim addObbligoBolle_Cliente As Integer = 0
        addScontoDoc = 0
        Dim addCreditoPerInserimento As Decimal = 0

        ' An invalid date stops the save and returns focus to the date field. An untouched date
        ' mask reads "  /  /", and it is stored as an empty string instead of a date.
        If ver_InserimentoData.VerificaInserimentoData(txtDataNascita.Text) = True Then
            If txtDataNascita.Text = "  /  /" Then

                addDataNascita = ""

            Else
                addDataNascita = Trim(txtDataNascita.Text)
            End If
        Else
            MessageBox.Show("Data Nascita errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDataNascita.Focus()
            Exit Sub
        End If

        ' Società uses the business name. Ditta Individuale uses the business name if present,
        ' otherwise surname plus name. Persona Fisica always uses surname plus name, so surname
        ' "A" and name "B" give "A B". For any other combo text, txtRagSociale stays Nothing.
        Select Case Trim(cmbTipologiaSoggetto.Text)
            Case "Società"
                txtRagSociale = Trim(txtRagSocialeF.Text)
            Case "Ditta Individuale"

                If Len2(txtRagSocialeF.Text) = 0 Then
                    txtRagSociale = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
                Else
                    txtRagSociale = Trim(txtRagSocialeF.Text)
                End If

            Case "Persona Fisica"
                txtRagSociale = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
        End Select


        ' VerificaInserimento reports through the shared campiOK, and nothing below runs unless it
        ' is True. It may also load a different record into the form while still returning False.
        Call VerificaInserimento()

        If campiOK = True Then
            campiOK = True

            ' Each empty discount field becomes 0. Otherwise CSng parses the text with the current
            ' culture, so under a comma-decimal culture "2,5" reads as 2.5, and non-numeric text
            ' throws.
            If Len2(txtScontoArt1.Text) = 0 Then
                addQtaExtrauno = CSng(0)
            Else
                addQtaExtrauno = CSng(txtScontoArt1.Text)
            End If

            If Len2(txtScontoArt2.Text) = 0 Then
                addQtaExtradue = CSng(0)
            Else
                addQtaExtradue = CSng(txtScontoArt2.Text)
            End If

            If Len2(txtScontoArt3.Text) = 0 Then
                addQtaExtratre = CSng(0)
            Else
                addQtaExtratre = CSng(txtScontoArt3.Text)
            End If

            ' The bank ID comes from the combo's SelectedValue only when the combo shows text; an
            ' empty combo saves bank 0.
            If Len2(cmbBanca.Text) = 0 Then
                addRifBanca = 0
            Else
                addRifBanca = CInt(cmbBanca.SelectedValue)
            End If


            ' The value saved in the nature argument is the subject-type combo's value, not the
            ' value of cmbNaturaGiuridica.
            If Len2(cmbTipologiaSoggetto.Text) = 0 Then
                addnaturagiuridica = 0

            Else
                addnaturagiuridica = CInt(cmbTipologiaSoggetto.SelectedValue)

            End If

            If Len2(cmbStatoCivile.Text) = 0 Then
                CodOpsStatoCivile = ""
            Else
                CodOpsStatoCivile = Trim(cmbStatoCivile.Text)
            End If
            If Len2(cmbNaturaGiuridica.Text) <> 0 Then
                idNaturaGiuridica = CInt(cmbNaturaGiuridica.SelectedValue)
            End If

            ' An empty commission field saves 0. Any other text goes through Convert.ToSingle with
            ' the current culture.
            If Len2(txtProvviggione.Text) = 0 Then
                addProvvAgente = 0
            Else
                addProvvAgente = Convert.ToSingle(txtProvviggione.Text)
            End If

            If Len2(txtTotaleFatturato.Text) <> 0 Then
                addCreditoPerInserimento = Convert.ToDecimal(txtTotaleFatturato.Text)
            End If


            If Len2(txtScontoDoc.Text) = 0 Then
                addScontoDoc = 0
            Else
                addScontoDoc = CSng(txtScontoDoc.Text)
            End If


            If Len2(txtIDDestinazPredef.Text) <> 0 Then
                addDestMerceAbit = CInt(txtIDDestinazPredef.Text)
            End If


            ' The VAT override fields are not locals, so they keep their values after the save.
            ' When the option is ticked they take the combo's code and description; otherwise
            ' False, "" and 0 are saved.
            If opzSelezionaIVA.Checked = True Then

                bitIVASelezionata = opzSelezionaIVA.Checked
                strDescrIVASelezionata = Trim(CmbSelezionaIva.Text)
                IDCodIVA_Anagr = CInt(CmbSelezionaIva.SelectedValue)
            Else
                bitIVASelezionata = False
                strDescrIVASelezionata = ""
                IDCodIVA_Anagr = 0
            End If

            If Len2(txtIDListino.Text) = 0 Then
                addIDListino = 0
            Else
                addIDListino = CInt(txtIDListino.Text)
            End If

            ' Garsavia and initial credit save as zero when empty, otherwise as a Decimal parsed with
            ' the current culture.
            If Len2(txtFidelizzazione.Text) = 0 Then
                valGarsavia = Convert.ToDecimal("0,00")
            Else
                valGarsavia = Convert.ToDecimal(txtFidelizzazione.Text)
            End If

            If Len2(txtCreditoIniz_Scoperto.Text) = 0 Then
                dtInizioscoperto = Convert.ToDecimal("0,00")
            Else
                dtInizioscoperto = Convert.ToDecimal(txtCreditoIniz_Scoperto.Text)
            End If

            ' Goods destination is recomputed here and falls back to 0 when empty.
            If Len2(txtIDDestinazPredef.Text) = 0 Then
                addDestMerceAbit = 0
            Else
                addDestMerceAbit = Convert.ToInt32(txtIDDestinazPredef.Text)
            End If


            ' These IDs normally hold "0" or a real key, because PulisciCampi seeds them with "0".
            ' Empty text still maps to 0.
            If Len2(txtIDSpedizione.Text) = 0 Then
                IDCodSped = 0
            Else
                IDCodSped = Convert.ToInt32(txtIDSpedizione.Text)
            End If

            If Len2(txtIDPorto.Text) = 0 Then
                IDCodPorto = 0
            Else
                IDCodPorto = Convert.ToInt32(txtIDPorto.Text)
            End If


            If Len2(txtIDVettore.Text) = 0 Then
                IDCodVettore = 0
            Else
                IDCodVettore = Convert.ToInt32(txtIDVettore.Text)
            End If

            If Len2(txtIDAgenteAssoc.Text) = 0 Then
                addidAgenteAssoc = 0
            Else
                addidAgenteAssoc = Convert.ToInt32(txtIDAgenteAssoc.Text)
            End If

            Dim codCategProvv As String
            If Len2(txtCodCategProvv.Text) = 0 Then
                codCategProvv = ""
            Else
                codCategProvv = Trim(txtCodCategProvv.Text)
            End If


            Dim tipoCalcoloProvv As String
            If Len2(txtTipoCalcoloProvv.Text) = 0 Then
                tipoCalcoloProvv = ""
            Else
                tipoCalcoloProvv = Trim(txtTipoCalcoloProvv.Text)
            End If

            ' bitDisabilita mirrors the disable checkbox and is saved in both the insert and the
            ' update.
            Dim bitDisabilita As Boolean
            If cbdisabilita.Checked = True Then
                bitDisabilita = True
            ElseIf cbdisabilita.Checked = False Then
                bitDisabilita = False
            End If

            ' Insert branch. The demo limit is checked first. When it is exceeded, the user is
            ' warned, a web page is opened through Process.Start with any launch failure
            ' swallowed, and the routine returns without saving.
            If Registra = True Then 'aggiungi nuovo nominativo


                If LimiteMaxInserimentoSuperatoAnagrafica() = True Then
                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf &
                   "Per acquistare la versione completa contattare MimeLor " & vbCrLf &
"email: info@gestionale-software.example sito web: http://www.gestionale-software.example",
                   "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Try

                        Dim Collegm As String = "http://www.gestionale-software.example"
                        ' Specify the link you want to open.
                        System.Diagnostics.Process.Start(Collegm)
                    Catch ex As Exception

                    End Try
                    Exit Sub
                End If


                ' Nothing is passed as the ID to exclude because a new record has none yet, so any
                ' existing type-3 record with the same code blocks the insert.
                Dim CodiceAnagraficaEsistente As Boolean = SQL_VerEsistenzaCodAnagrafica(Trim(txtCodAnagrafica.Text), 3, Nothing)

                If CodiceAnagraficaEsistente = True Then
                    MessageBox.Show("Codice esistente!", "ATTENZIONE",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)

                    txtCodAnagrafica.Focus()
                    Exit Sub
                End If

                Dim valAgenteAssociato As String
                Dim codCodicePagamDitta As String
                valAgenteAssociato = ""
                codCodicePagamDitta = ""
                ' Arguments are positional. The update call takes the same list in the same order
                ' after its leading ID, so adding or moving a field means changing both calls
                ' together.
                SQL_RegistraNominativo(Trim(txtCodAnagrafica.Text), 3, addnaturagiuridica, 0, txtRagSociale, addNomeAgenteAssoc, Trim(txtRagSocialeF.Text), Trim(txtCognome.Text), Trim(txtNome.Text), addDataNascita, Trim(txtLuogoDiNascita.Text), CodOpsStatoCivile,
                                   Trim(txtPIVAF.Text), Trim(txtCodFiscale.Text), Trim(txtIndirizzoF.Text), Trim(txtCapF.Text), Trim(txtCittà.Text), Trim(txtPrF.Text), Trim(txtTelefonoF.Text), TelefonoFax, Trim(txtCellulareF.Text), Trim(txtFaxF.Text), Trim(txtEmailF.Text), Trim(txtSitoWebF.Text),
                                    addIDListino, IDCodIVA_Anagr, bitIVASelezionata, strDescrIVASelezionata,
                                   addRifBanca, Trim(cmbBanca.Text), Trim(txtABI.Text), Trim(txtCAB.Text), Trim(txtCCNum.Text), Trim(txtCIN.Text), Trim(txtIBAN.Text),
                                    addObbligoBolle_Cliente, Trim(txtNoteGeneriche.Text), addidAgenteAssoc, addProvvAgente,
                                   IDAnagrNonUtilizzATA, dtInizioscoperto, Trim(txtNazione.Text), addScontoDoc,
                                       addPresso, addQtaExtrauno, addQtaExtradue, addQtaExtratre,
                                       addIDNonAssegnato, IDCodSped, IDCodPorto, IDCodVettore,
                                   opzCliente.Checked, opzFornitore.Checked, valGarsavia, 0, 0, False, bitDisabilita, "", "", codCategProvv, tipoCalcoloProvv,
valAgenteAssociato, codCodicePagamDitta, False, False, False, "")
                ' The new key is read back with SQL_UltimoIDAnagrafica(3) and stored in both the
                ' text box and intIDAgente. Later saves then take the update branch, and Elimina
                ' can target this record.
                txtIDAgente.Text = CStr(SQL_UltimoIDAnagrafica(3))  'assegno al form la chiave primaria del database
                intIDAgente = CInt(txtIDAgente.Text)
                ConteggioRecord()
                filldatasetandview(intIDAgente)

                MessageBox.Show("Registrazione nuovo Agente effettuata!", My.Application.Info.Title)
                ' Clearing Registra switches the form to edit mode, so the next save updates this
                ' record instead of inserting it again. The button caption changes to match.
                btnRegistraF.Text = "Salva" + vbNewLine + "modifiche"
                Registra = False

                ' When the list form is open, this form's Owner is cast to Form_ElencoAnagrafica
                ' and told to move to its last row.
                If VerificaFormAperto(Form_ElencoAnagrafica.Name) = True Then
                    CType(Me.Owner, Form_ElencoAnagrafica).SpostaUltimaRiga()

                End If

            Else

                'start verifica appartenenza codice anagrafica ad altro nominativo
                Dim CodiceAnagraficaEsistente As Boolean = SQL_VerEsistenzaCodAnagrafica(Trim(txtCodAnagrafica.Text), 3, txtIDAgente.Text)

                ' The current ID was passed to the existence check, so the record is not flagged
                ' against its own code, only against another type-3 record using the same code.
                If CodiceAnagraficaEsistente = True Then
                    MessageBox.Show("Codice esistente!", "ATTENZIONE",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)

                    txtCodAnagrafica.Focus()
                    Exit Sub
                End If


                'end verifica appartenenza codice anagrafica ad altro nominativo

                'modificanominativo reinvia tutti i valori
                Dim AddNoteGenProdBase As String = ""
                Dim strCodisoNazione As String = ""

                ' The update resends every field keyed by the record ID, so any field left blank
                ' on screen is overwritten with its empty or zero value.
                SQL_ModificaNominativo(CInt(txtIDAgente.Text), Trim(txtCodAnagrafica.Text), 3, addnaturagiuridica, 0,
                                   txtRagSociale, addNomeAgenteAssoc, Trim(txtRagSocialeF.Text), Trim(txtCognome.Text), Trim(txtNome.Text),
                                   addDataNascita, Trim(txtLuogoDiNascita.Text), CodOpsStatoCivile,
                                   Trim(txtPIVAF.Text), Trim(txtCodFiscale.Text), Trim(txtIndirizzoF.Text), Trim(txtCapF.Text), Trim(txtCittà.Text), Trim(txtPrF.Text),
Trim(txtTelefonoF.Text), TelefonoFax, Trim(txtCellulareF.Text), Trim(txtFaxF.Text), Trim(txtEmailF.Text), Trim(txtSitoWebF.Text),
                                   addIDListino, IDCodIVA_Anagr, bitIVASelezionata, strDescrIVASelezionata,
                                   addRifBanca, Trim(cmbBanca.Text), Trim(txtABI.Text), Trim(txtCAB.Text), Trim(txtCCNum.Text), Trim(txtCIN.Text), Trim(txtIBAN.Text),
                                   addObbligoBolle_Cliente, Trim(txtNoteGeneriche.Text), addidAgenteAssoc, addProvvAgente,
                                   IDAnagrNonUtilizzATA, dtInizioscoperto, Trim(txtNazione.Text), addScontoDoc,
                                    addPresso, addQtaExtrauno, addQtaExtradue, addQtaExtratre,
                                   addIDNonAssegnato, IDCodSped, IDCodPorto, IDCodVettore,
                                   opzCliente.Checked, opzFornitore.Checked, valGarsavia, 0, 0, False, bitDisabilita, "", "", codCategProvv, tipoCalcoloProvv,
                                   AddNoteGenProdBase, strCodisoNazione, False, False, False, "")

                ' Len2 returns a number used as a Boolean here, so any non-zero length counts as
                ' True. The chosen bank is then also set as this record's default bank, which
                ' happens only on update.
                If Len2(cmbBanca.Text) Then   'se è stata selezionata una banca, memorizza nel campo IDBanca l'id
                    ImpostaBancaPredefinita(CInt(txtIDAgente.Text), addRifBanca)

                End If

                MessageBox.Show("Variazione dati effettuata.", My.Application.Info.Title)

            End If
            ' Focus returns to the name field after either a successful insert or update. On a
            ' validation failure, focus stays wherever the failing check put it.
            txtRagSocialeF.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Sets campiOK True only when the name rules for the subject type pass and neither the VAT
    ''' number nor the fiscal code belongs to another record. Every failure path sets it False and
    ''' stops at the first problem.
    ''' </summary>
    Sub VerificaInserimento()
        Dim CondizById As Integer
        Dim TipoCont As Integer
        Dim Desatipocont As String
        Dim RagSocCond As String

        Select Case Trim(cmbTipologiaSoggetto.Text)
            Case "Società"
                If Len2(txtRagSocialeF.Text) = 0 Then
                    MessageBox.Show("ATTENZIONE: Inserire la Ragione Sociale.", "Campi incompleti",
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeF.Focus()
                    campiOK = False
                    Exit Sub
                ElseIf txtRagSocialeF.Text.Length <= 2 Then
                    MessageBox.Show("ATTENZIONE: Nominativo non corretto.", "Campi incompleti",
                      MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeF.Focus()
                    campiOK = False
                    Exit Sub
                End If
            Case "Ditta Individuale"
                ' Fails only when business name, surname and name are all empty, so any one of
                ' them is enough.
                If Len2(txtRagSocialeF.Text) = 0 And Len2(txtCognome.Text) = 0 And Len2(txtNome.Text) = 0 Then
                    MessageBox.Show("ATTENZIONE: Inserire la Ragione Sociale o il Cognome e il Nome.", "Campi incompleti",
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtRagSocialeF.Focus()
                    campiOK = False
                    Exit Sub
                End If
            Case "Persona Fisica"
                ' Fails only when surname and name are both empty, so either one alone passes.
                If Len2(txtCognome.Text) = 0 And Len2(txtNome.Text) = 0 Then
                    MessageBox.Show("ATTENZIONE: Inserire il Cognome e il Nome.", "Campi incompleti",
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCognome.Focus()
                    campiOK = False
                    Exit Sub
                End If
        End Select

        ' The current ID, empty for a new record, is passed to the existence checks so a record's
        ' own VAT number or fiscal code is not reported as a duplicate.
        Dim idanagr As String = txtIDAgente.Text
        If SQL_VerEsistenzaPiva(Trim(txtPIVAF.Text), idanagr) = True Then
            ' Apostrophes are doubled before the VAT number is embedded in the filter text, so
            ' "A'B" becomes "A''B" and the quoted literal is not cut short.
            Dim ds As DataSet = SQL_DSAnagrafica("AND Piva = '" & Replace(Trim(txtPIVAF.Text), "'", "''") & "'")
            ' Each row overwrites the previous values, so when several records match, the message
            ' and the load use the last row returned.
            For rg = 0 To ds.Tables(0).Rows.Count - 1
                CondizById = CInt(ds.Tables(0).Rows(rg)("IDAnagrafica"))
                RagSocCond = Trim(ds.Tables(0).Rows(rg)("DescrizioneNominativo"))
                TipoCont = CInt(ds.Tables(0).Rows(rg)("TipoContatto"))
            Next
            ' Only contact types 1 to 4 get a label. For any other value Desatipocont stays
            ' Nothing, and the message shows an empty type.
            Select Case TipoCont
                Case 1 : Desatipocont = "Cliente"
                Case 2 : Desatipocont = "Fornitore"
                Case 3 : Desatipocont = "Agente"
                Case 4 : Desatipocont = "Vettore"

            End Select

            Dim Rispostacodice As DialogResult = MessageBox.Show("La Partita iva appartiene al seguente Nominativo:  " & vbNewLine & RagSocCond &
                                                       vbNewLine & "Registrato come " & Desatipocont & vbNewLine & "Vuoi caricare i dati del Nominativo?", "Partita Iva Esistente",
                                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Yes loads the existing record into the form through FIltraDatiAgente. Both answers
            ' leave campiOK False, so the save is cancelled either way.
            If Rispostacodice = DialogResult.Yes Then

                FIltraDatiAgente(CondizById)
                campiOK = False
                Exit Sub
            Else
                txtPIVAF.Focus()
                campiOK = False
                Exit Sub
            End If

        ElseIf SQL_VerEsistenzaCodFiscale(Trim(txtCodFiscale.Text), idanagr) = True Then

            ' Same lookup as for the VAT number: apostrophes are doubled, and the last matching
            ' row supplies the ID, name and contact type.
            Dim ds As DataSet = SQL_DSAnagrafica("AND CodiceFiscale = '" & Replace(Trim(txtCodFiscale.Text), "'", "''") & "'")
            For rg = 0 To ds.Tables(0).Rows.Count - 1
                CondizById = CInt(ds.Tables(0).Rows(rg)("IDAnagrafica"))
                RagSocCond = Trim(ds.Tables(0).Rows(rg)("DescrizioneNominativo"))
                TipoCont = CInt(ds.Tables(0).Rows(rg)("TipoContatto"))
            Next
            Select Case TipoCont
                Case 1 : Desatipocont = "Cliente"
                Case 2 : Desatipocont = "Fornitore"
                Case 3 : Desatipocont = "Agente"
                Case 4 : Desatipocont = "Vettore"
            End Select

            Dim Rispostacodice As DialogResult = MessageBox.Show("il Codice Fiscale appartiene al seguente Nominativo:  " & vbNewLine & RagSocCond &
                                                       vbNewLine & "Registrato come " & Desatipocont & vbNewLine & "Vuoi caricare i dati del Nominativo?", "Partita Iva Esistente",
                                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' As with the VAT number, both answers cancel the save. Yes also replaces the form
            ' contents with the matching record.
            If Rispostacodice = DialogResult.Yes Then
                FIltraDatiAgente(CondizById)
                campiOK = False
                Exit Sub
            Else
                txtCodFiscale.Focus()
                campiOK = False
                Exit Sub
            End If
        Else
            ' This is the only place campiOK becomes True, reached when neither duplicate check
            ' finds another record.
            campiOK = True
        End If
    End Sub

    ''' <summary>
    ''' Fields are highlighted yellow while they have focus and turned back to white on leaving,
    ''' through YellowColor and WhiteColor.
    ''' </summary>
    Private Sub txtRagSocialeF_GotFocus(sender As Object, e As EventArgs) Handles txtRagSocialeF.GotFocus
        YellowColor(Me.txtRagSocialeF)
    End Sub

    Private Sub txtRagSocialeF_LostFocus(sender As Object, e As EventArgs) Handles txtRagSocialeF.LostFocus
        WhiteColor(Me.txtRagSocialeF)
    End Sub


    Private Sub txtPIVAF_GotFocus(sender As Object, e As EventArgs) Handles txtPIVAF.GotFocus
        YellowColor(Me.txtPIVAF)
    End Sub
    ''' <summary>
    ''' Checks the VAT number when the user leaves the field. The save path does not read
    ''' lblErrPiva, so an invalid number shown here does not by itself block saving.
    ''' </summary>
    Private Sub txtPIVAF_LostFocus(sender As Object, e As EventArgs) Handles txtPIVAF.LostFocus
        WhiteColor(Me.txtPIVAF)
        Dim strPiva As String = Trim(txtPIVAF.Text)
        ' In Visual Basic a String compared with Nothing equals an empty string, so blank input
        ' simply hides the error label.
        If strPiva = Nothing Then
            lblErrPiva.Visible = False
        Else
            If Not ControllaPartitaIva(strPiva) Then
                lblErrPiva.Visible = True
                ' An invalid number shows the error label and pulls focus back to the field.
                txtPIVAF.Focus()
                Exit Sub
            Else
                lblErrPiva.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' The address, postcode, province, phone, mobile, fax and email handlers follow the same
    ''' highlight pattern, with no validation.
    ''' </summary>
    Private Sub txtIndirizzoF_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoF.GotFocus
        YellowColor(Me.txtIndirizzoF)
    End Sub
    Private Sub txtIndirizzoF_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoF.LostFocus
        WhiteColor(Me.txtIndirizzoF)
    End Sub

    Private Sub txtCapF_GotFocus(sender As Object, e As EventArgs) Handles txtCapF.GotFocus
        YellowColor(Me.txtCapF)
    End Sub
    Private Sub txtCapF_LostFocus(sender As Object, e As EventArgs) Handles txtCapF.LostFocus
        WhiteColor(Me.txtCapF)
    End Sub

    Private Sub txtPrF_GotFocus(sender As Object, e As EventArgs) Handles txtPrF.GotFocus
        YellowColor(Me.txtPrF)
    End Sub

    Private Sub txtPrF_LostFocus(sender As Object, e As EventArgs) Handles txtPrF.LostFocus
        WhiteColor(Me.txtPrF)
    End Sub

    Private Sub txtTelefonoF_GotFocus(sender As Object, e As EventArgs) Handles txtTelefonoF.GotFocus
        YellowColor(Me.txtTelefonoF)
    End Sub
    Private Sub txtTelefonoF_LostFocus(sender As Object, e As EventArgs) Handles txtTelefonoF.LostFocus
        WhiteColor(Me.txtTelefonoF)
    End Sub

    Private Sub txtCellulareF_GotFocus(sender As Object, e As EventArgs) Handles txtCellulareF.GotFocus
        YellowColor(Me.txtCellulareF)
    End Sub
    Private Sub txtCellulareF_LostFocus(sender As Object, e As EventArgs) Handles txtCellulareF.LostFocus
        WhiteColor(Me.txtCellulareF)
    End Sub

    Private Sub txtFaxF_GotFocus(sender As Object, e As EventArgs) Handles txtFaxF.GotFocus
        YellowColor(Me.txtFaxF)
    End Sub

    Private Sub txtFaxF_LostFocus(sender As Object, e As EventArgs) Handles txtFaxF.LostFocus
        WhiteColor(Me.txtFaxF)
    End Sub

    Private Sub txtEmailF_GotFocus(sender As Object, e As EventArgs) Handles txtEmailF.GotFocus
        YellowColor(Me.txtEmailF)
    End Sub


End Class
