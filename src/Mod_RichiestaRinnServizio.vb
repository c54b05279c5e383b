Module Mod_RichiestaRinnServizio
    Private myServiceWeb = GetServiceWeb()
    ''' <summary>
    ''' Invia la richiesta di rinnovo del servizio tramite WebService.
    ''' </summary>
    Public Sub _InvioRichiestaRinnServizio()
        Try
            Dim model = CreaModelloRichiesta()
            If model.IDCliente <= 0 Then
                MessageBox.Show(
                "ID cliente non valido. Impossibile inviare la richiesta.",
                "Richiesta rinnovo",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
                )
                Exit Sub
            End If

            InviaRichiestaRinnovoAlServer(model)

        Catch ex As Exception
            Dim msg = ex.Message
            Dim det = ex.ToString()
            MessageBox.Show(
                "Errore durante l'invio della richiesta di rinnovo:" & vbCrLf & vbCrLf &
                "Messaggio:" & vbCrLf & msg & vbCrLf & vbCrLf &
                "Dettaglio:" & vbCrLf & det,
                "Errore richiesta rinnovo",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )
        End Try
    End Sub

    Private Function CreaModelloRichiesta() As RichiesteRinnovoServizio
        Dim ws = GetServiceWeb()
        ws.InfoServizioWeb()
        Dim idCliente As Integer = _intIDClienteWS()
        Dim segnalatoDa As String = cl.sqlScalar_str("SELECT TOP 1 Denominazione FROM AZIENDA")
        Dim EmailContatto As String = cl.sqlScalar_str("SELECT TOP 1 Email FROM AZIENDA")

        Dim tmp = myServiceWeb.SqlScalar_str("SELECT DataScadenzaAssistenza FROM `TabClientiSoftware` WHERE IDCliente = '" & idCliente.ToString & "'")
        Dim dataPres As DateTime
        Dim dataScadenza As DateTime
        If tmp IsNot Nothing AndAlso Date.TryParse(tmp.ToString(), dataPres) Then
            dataScadenza = dataPres
        Else
            dataScadenza = Nothing
        End If

        Return New RichiesteRinnovoServizio With {
        .IDCliente = idCliente,
        .Nominativo = If(segnalatoDa, "").Trim,
        .EmailCliente = If(EmailContatto, "").Trim,
        .CodAttivazione = Trim(_LeggiCodAttivazioneDemo),
        .CodLicenza = Trim(_LeggiCodAttivazLicenza),
        .DataInvioRichiesta = Now,
        .DataScadenzaServizio = dataScadenza,
        .Versione = My.Application.Info.Version.ToString,
        .TipoSoftware = My.Application.Info.AssemblyName.ToString,
        .TipologiaMessaggio = "Richiesta Rinnovo Teleassistenza"
        }
    End Function
    Private Sub InviaRichiestaRinnovoAlServer(model As RichiesteRinnovoServizio)
        Dim res = myServiceWeb.InviaRichiestaRinnovoServizi(
            model.IDCliente,
            model.Nominativo,
            model.EmailCliente,
            model.CodAttivazione,
            model.CodLicenza,
            model.DataInvioRichiesta,
            model.DataScadenzaServizio,
            model.TipoSoftware,
            model.Versione,
            model.TipologiaMessaggio
        )
        If res Is Nothing Then
            MessageBox.Show(
                "Il servizio web non ha restituito alcun esito.",
                "Richiesta rinnovo",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
            )
            Exit Sub
        End If
        If res.Success Then
            MessageBox.Show("Richiesta di rinnovo inviata correttamente!" & vbCrLf & vbCrLf &
                        "Riceverete a breve tutte le informazioni necessarie per procedere all'acquisto del
        servizio." & vbCrLf & vbCrLf &
                        "Cordiali Saluti" & vbCrLf &
                        "by Lumetta Soft s.r.l.s.", "Richiesta inviata", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf res.Codice = "PENDING_EXISTS" OrElse res.Codice = "MYSQL_1062" Then
            MessageBox.Show(
            "Esiste già una richiesta di rinnovo in corso.",
            "Richiesta già presente",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
        )
        Else
            MessageBox.Show("La richiesta non è stata registrata." & vbCrLf &
                            "" & vbCrLf &
                            "Codice: " & res.Codice & vbCrLf &
                            "Messaggio: " & res.Messaggio, "Errore richiesta rinnovo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Module
