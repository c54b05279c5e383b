Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.Mod_FunzioniSQL

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

#Region "Metodi"

    ''' <summary>
    ''' Sets intAnnoDocumento to the new year before anything else, so it changes even when the user
    ''' later cancels. Returns False only when the user picks Cancel. Example: an existing note
    ''' registered on 30/12/2023 and moved to 02/01/2024 has different years, so the user is asked
    ''' what to do.
    ''' </summary>
    Private Function ConfermaCambioAnnoRegistrazione(nuovaDataRegistrazione As Date) As Boolean
        intAnnoDocumento = nuovaDataRegistrazione.Year

        ' Controlla la modifica dell'anno nelle doc. in modifica
        If Registra OrElse Not _dataRegistrazioneOriginale.HasValue OrElse _dataRegistrazioneOriginale.Value.Year = nuovaDataRegistrazione.Year Then
            ' No prompt is needed in three cases: a new document (Registra), no stored original
            ' date, or a date change within the same year.
            Return True
        End If

        ' Yes, No and Cancel map to renumber, keep the number and abort, as the message text
        ' explains.
        Dim risposta = MessageBox.Show(
            "La data di registrazione passa dall'anno " & _dataRegistrazioneOriginale.Value.Year.ToString() &
            " all'anno " & nuovaDataRegistrazione.Year.ToString() & "." & vbCrLf & vbCrLf &
            "Sì = assegna il prossimo numero disponibile del nuovo anno" & vbCrLf &
            "No = conserva il numero attuale" & vbCrLf &
            "Annulla = non salvare il documento",
            My.Application.Info.Title,
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question)

        ' False tells the caller the user chose not to save the document.
        If risposta = DialogResult.Cancel Then
            Return False
        End If

        ' Only Yes replaces txtNumDoc. With No the current number stays, even though the year has
        ' changed.
        If risposta = DialogResult.Yes Then
            ' An empty second number part is passed as "" instead of the raw combo text. Otherwise
            ' the text is trimmed, so the new-number query uses the same number part the user
            ' picked.
            Dim nr2Rich As String = If(VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0, "", cmbNr2.Text.Trim())
            ' The new number comes from the new year, the number part and the document type, so it
            ' continues that year's numbering.
            txtNumDoc.Text = SQL_NuovoNumeroDoc(nuovaDataRegistrazione.Year, nr2Rich, intTipoDocumento)
        End If

        Return True
    End Function

#End Region

#Region "Routine Evento"

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) _
    Handles Cancel_Button.Click
        ' Closing runs the FormClosing handler below, which may still stop the close.
        Close()
    End Sub

    Private Sub Form_DDTFornitori_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' With no detail rows the form closes without any prompt and without the Dispose call at
        ' the end.
        If dgDettagli.RowCount = 0 Then Exit Sub

        ' Registra marks a document that has not been saved yet. Otherwise the form holds an
        ' existing document that is being edited.
        If Registra Then
            Dim intRisposta = MessageBox.Show("Attenzione documento non salvato " & vbCrLf & "Vuoi salvare il documento?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intRisposta = DialogResult.Yes Then
                ' Document type 16 skips both supplier DDT number checks.
                If Not intTipoDocumento = TDocumento.DDT_VENDITA Then
                    ' An empty DDT number cancels the close and moves the focus to that field, so
                    ' the user can type it in.
                    If VerificaLunghezzaNulla.Len2(txtNumDDT.Text) = 0 Then
                        MessageBoxAutoClose.Show("Inserire il numero del DDT da registrare!", "Attenzione")
                        txtNumDDT.Focus()
                        e.Cancel = True
                        Exit Sub
                    Else
                        ' When this check returns True, the close is cancelled and the user stays
                        ' on the number field.
                        If SQL_VerifEsistNUmerazDDTFornitore(True) Then
                            txtNumDDT.Focus()
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If

                ' The save runs only if the supplier check passes. If it fails the close is cancelled;
                ' in neither branch is the Dispose below reached.
                If VerificaInserimentoFornitore() = True Then
                    RegistraNuovoDoc()
                    Exit Sub
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            ElseIf intRisposta = DialogResult.No Then
                ' No resets the form through NuovoDocumento and lets it close without saving.
                NuovoDocumento()
                Exit Sub
            ElseIf intRisposta = DialogResult.Cancel Then
                ' Cancel keeps the form open with the unsaved document intact.
                e.Cancel = True
                Exit Sub
            End If
        Else
            ' The existing document's ID is read from txtIDBolla. CInt throws if that text is not
            ' numeric.
            intIDBollaAcq = CInt(txtIDBolla.Text)
            ' Whether edits are saved without asking is read per document type. When the setting
            ' is off, the edits are dropped without a prompt.
            If _bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) = True Then
                ModificaDoc(intIDBollaAcq)
            End If
        End If

        ' Reached only on the existing-document path, after the optional automatic save.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

#End Region

End Class
