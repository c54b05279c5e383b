''' <summary>
''' Dialog where a trial user asks to buy a licence: it validates the contact data and builds a
''' request e-mail from the text fields, combo boxes and module checkboxes.
''' </summary>
Public Class FormInviaEmailPerAcquisto

    Dim myServiceWeb As Object = GetServiceWeb()
    ''' <summary>
    ''' Result of the last controllaDati run, read by btnInvia_Click right after the call;
    ''' controllaDati returns no value, so this field is the only way its outcome reaches the
    ''' caller.
    ''' </summary>
    Dim esito As Boolean
    Dim RichiestaInfo As String

    ''' <summary>
    ''' Stops at the first failing rule, so only one error is shown at a time. The rules are: name
    ''' not empty, name longer than two characters ("Al" fails, "Ann" passes), and the trimmed
    ''' e-mail accepted by ValidaEmail. Telephone and the two combo boxes are never checked, so an
    ''' empty edition or licence count is sent as an empty value.
    ''' </summary>
    Function controllaDati()

        If txtNominativo.Text = "" Then
            lblErroreNominativo.Visible = True
            lblErroreNominativo.Text = "ATTENZIONE: Inserire il Nominativo."
            ErrorNominativo.SetError(txtNominativo, "ATTENZIONE: Inserire il Nominativo.")
            esito = False
            Exit Function
        Else
            lblErroreNominativo.Visible = False
            ErrorNominativo.SetError(txtNominativo, String.Empty)
        End If

        Dim numeroCaratteriNome As Integer = 2
        ' The name length is measured on the untrimmed text.
        If txtNominativo.Text.Length <= numeroCaratteriNome Then
            lblErroreNominativo.Visible = True
            lblErroreNominativo.Text = "ATTENZIONE: Nominativo non corretto."
            ErrorNominativo.SetError(txtNominativo, "ATTENZIONE: Nominativo non corretto.")
            esito = False
            Exit Function
        Else
            lblErroreNominativo.Visible = False
            ErrorNominativo.SetError(txtNominativo, String.Empty)
        End If

        If ValidaEmail(Trim(txtEmail.Text)) = False Then
            lblErrEmail.Visible = True
            lblErrEmail.Text = "Indirizzo E-mail non corretto"
            ErrorEmail.SetError(txtEmail, "Indirizzo E-mail non corretto")
            ' Focus moves only for the e-mail error, so the user lands on the field to correct.
            txtEmail.Focus()
            esito = False
            Exit Function
        Else
            lblErrEmail.Visible = False
            ErrorEmail.SetError(txtEmail, String.Empty)
        End If

        ' Reached only when every check passed, so all error labels are hidden before esito is set
        ' to True.
        lblErrEmail.Visible = False
        lblErroreNominativo.Visible = False
        lblErroreNominativo.Text = Nothing
        esito = True
    End Function

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Trims the demo activation code so that padding from _LeggiCodAttivazioneDemo does not show
    ''' in the label or the mail.
    ''' </summary>
    Function LeggiCodSbloccoDemo() As String
        Return Trim(_LeggiCodAttivazioneDemo())
    End Function
    ''' <summary>
    ''' Shows the demo code, trims the prefilled fields and fills the message box once, using the
    ''' checkboxes as they are at load.
    ''' </summary>
    Private Sub FormInviaEmailPerDemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        lblCodLicenzaDemo.Text = Trim(LeggiCodSbloccoDemo())
        txtNominativo.Text = Trim(txtNominativo.Text)
        txtEmail.Text = Trim(txtEmail.Text)
        txtTel.Text = Trim(txtTel.Text)
        MsgVis()
    End Sub
  
''' <summary>
''' Builds the editable default message. Each module line ends in CRLF except Planning; for example,
''' Vendita a Banco plus Planning gives two lines with no trailing break. When _Modules is never
''' assigned, it stays Nothing, and &amp; treats it as empty text.
''' </summary>
Sub MsgVis()
    txtMsgCLiente.Clear()
    Dim sbMsg As New System.Text.StringBuilder
    If CBModuloVB.Checked Then sbMsg.Append("Modulo Vendita a Banco" & vbCrLf)
    If CBStatistiche.Checked Then sbMsg.Append("Modulo Statistiche di Vendita" & vbCrLf)
    If CBPlanning.Checked Then sbMsg.Append("Modulo Planning")
    Dim _Modules As String : If Len2(sbMsg.ToString.Substring(0)) Then _Modules = "Moduli selezionati: " & vbCrLf & sbMsg.ToString.Substring(0)

    Dim _Msg As String = "Spett.le RALVEVIK s.r.l.s., " & vbCrLf & "vogliate, per cortesia, inviarmi tutte le informazioni" & vbCrLf & "per procedere con l'acquisto del prodotto Evralix Azienda Demo." & vbCrLf & _Modules
    txtMsgCLiente.Text = _Msg
End Sub

    ''' <summary>
    ''' Order matters: privacy consent first, then field validation, then the send. The wait cursor
    ''' is restored on both success and exception.
    ''' </summary>
    Private Sub btnInvia_Click(sender As Object, e As EventArgs) Handles btnInvia.Click
        If CheckTrattamentoDati.Checked = False Then
            MessageBox.Show("Per richiedere informazioni è necessario spuntare la casella ""Ho letto e acconsento l'informativa sulla privacy.""", "EvraLix", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            controllaDati()
            If esito = False Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            Dim codLicenzaDemo As String = Trim(lblCodLicenzaDemo.Text)

            ' The label text is passed untrimmed here, but InviaEmail trims every argument itself.
            InviaEmail(lblCodLicenzaDemo.Text,
                       Trim(txtNominativo.Text),
                       Trim(txtTel.Text),
                       Trim(txtEmail.Text),
                       Trim(cmbTipoVersione.Text),
                       Trim(cmbNumeroLicenze.Text),
                       Trim(txtMsgCLiente.Text), "EvraLix Azienda")

            Cursor = Cursors.Default
            MessageBox.Show("Richiesta inviata!" & vbCrLf & "Riceverete a breve tutte le informazioni necessarie all'indirizzo Email indicato." & vbCrLf & vbCrLf & "Cordiali Saluti" & vbCrLf & "by RALVEVIK s.r.l.s." _
                            , "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Closing only after the confirmation leaves the form open on any exception, so the
            ' user can retry.
            Me.Close()

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds subject and body and hands them to _InviaEmailAsync. The module list is rebuilt from
    ''' the checkboxes at send time, so it matches the current ticks even if the user edited the
    ''' message text that MsgVis produced at load.
    ''' </summary>
    Public Sub InviaEmail(ByVal strCodAttivDemo As String,
                          ByVal strNominativo As String,
                          ByVal strTelefono As String,
                          ByVal strEmail As String,
                          ByVal strTipoVersione As String,
                          ByVal strNumeroLicenze As String,
                          ByVal strMessaggioCliente As String,
                          ByVal strTipoSoftware As String)

        ' With the caller's value the subject reads "Richiesta Informazioni per acquisto :EvraLix
        ' Azienda".
        Dim strOggetto As String = "Richiesta Informazioni per acquisto :" & Trim(strTipoSoftware)

        Dim sbMsg As New System.Text.StringBuilder
        If CBModuloVB.Checked Then sbMsg.Append("Modulo Vendita a Banco" & vbCrLf)
        If CBStatistiche.Checked Then sbMsg.Append("Modulo Statistiche di Vendita" & vbCrLf)
        If CBPlanning.Checked Then sbMsg.Append("Modulo Planning")

        ' One labelled line per field, in fixed order. The module lines and the user's message
        ' come after the dashed separator line.
        Dim strMessaggio As String = "Codice Licenza Demo: " & Trim(strCodAttivDemo) & vbCrLf & "Nominativo: " & Trim(strNominativo) & vbCrLf & "Telefono: " & Trim(strTelefono) & vbCrLf & "E-mail: " & Trim(strEmail) & vbCrLf & "Tipo software: " & Trim(strTipoSoftware) & vbCrLf & "Tipo Versione: " & Trim(strTipoVersione) & vbCrLf & "Numero Licenze: " & Trim(strNumeroLicenze) & vbCrLf & "Moduli selezionati: " & vbCrLf & sbMsg.ToString.Substring(0) & vbCrLf & "------------------------------------------------------" & vbCrLf & "Messaggio: " & Trim(strMessaggioCliente)

        _InviaEmailAsync(strOggetto, strMessaggio, "", Nothing)

    End Sub

End Class
