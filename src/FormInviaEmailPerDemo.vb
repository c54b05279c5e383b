' Collects a user's name, phone and email for a demo activation request, checks the license
' remotely and sends the request by email. The click handler runs its checks in order: privacy
' consent, internet connectivity, a remote check that the license has not been cancelled, a count
' of earlier registrations, and then field validation through controllaDati, which reports its
' result through the shared esito field. Only when every check passes does InviaEmail build the
' text into RichiestaInfo and pass it to _InviaEmailAsync. The form then closes. Every remote call
' goes through the single late-bound myServiceWeb object created with the form.
Imports System.Net.Mail
Imports Bukimedia.PrestaSharp

Public Class FormInviaEmailPerDemo
    ''' <summary>
    ''' Created once per form instance and shared by every remote call below, so a setting made on
    ''' it, such as the timeout set in ver_LicAnnullataDaWeb, carries over to later calls like
    ''' ContaLicenzeRegistrate.
    ''' </summary>
    Dim myServiceWeb = GetServiceWeb()
    ''' <summary>
    ''' Set only by controllaDati, and btnInvia_Click reads it right after calling that method.
    ''' </summary>
    Dim esito As Boolean
    ''' <summary>
    ''' Grows through &amp;= and is never reset, so each InviaEmail call on the same form adds
    ''' another copy of the request text.
    ''' </summary>
    Dim RichiestaInfo As String
    ''' <summary>
    ''' Passed with the license code to ContaLicenzeRegistrate to pick which product's registrations
    ''' are counted.
    ''' </summary>
    Dim strTipoSoftware As String = "EvraLix Azienda"


    Private Sub FormInviaEmailPerDemo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
    End Sub

    Private Sub btnInvia_Click(sender As Object, e As EventArgs) Handles btnInvia.Click
        ' Devi accettare le condizioni di trattamento dati per continuare
        If Not CheckTrattamentoDati.Checked Then
            MessageBox.Show("Per richiedere il codice di attivazione è necessario spuntare la casella ""Ho letto e acconsento l'informativa sulla privacy.""", "EvraLix", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim statoCon As Boolean
        'controllo connessione internet
        statoCon = ConnessioneInternet()

        If statoCon = False Then
            MessageBox.Show("Connessione a Internet assente." & vbCrLf & "Telefonare ai numeri indicati per ricevere il codice di attivazione Demo fornendo il codice di licenza visualizzato " & vbCrLf & "oppure inviare una email a: info@richieste-demo.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim CodiceLicenza As String
        CodiceLicenza = Trim(lblCodiceLicenza.Text)


        If ver_LicAnnullataDaWeb() = True Then
            MessageBox.Show("Licenza non più attiva o annullata" & vbCrLf & vbCrLf & "Contattare il supporto tecnico per informazioni" & vbCrLf & vbCrLf & "Per ottenere un nuovo codice" & vbCrLf & "Inviare una email di richiesta a: info@richieste-demo.example" & vbCrLf & "Grazie", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim num As Integer
        num = myServiceWeb.ContaLicenzeRegistrate(CodiceLicenza, strTipoSoftware)

        ' Up to three earlier registrations still let the request through. For example, num = 3
        ' continues, while num = 4 stops here and shows 4 in the message.
        If num > 3 Then
            MessageBox.Show("Questa licenza è già stata attivata: " & num & " volte " & vbCrLf & vbCrLf & "Per ottenere un nuovo codice o per ricevere informazioni sull'acquisto:" & vbCrLf & vbCrLf & "Inviare una email all'indirizzo: info@richieste-demo.example" & vbCrLf & "Grazie per aver provato la Versione Demo di EvraLix", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Runs after the remote checks, so those calls are made even when the fields would fail
        ' validation.
        controllaDati()

        If esito = True Then
            Cursor = Cursors.WaitCursor
            InviaEmail()
            Cursor = Cursors.Default
            MessageBox.Show("Richiesta inviata!" & vbCrLf & "Riceverete a breve il codice di attivazione Demo  all'indirizzo Email indicato." & vbCrLf & vbCrLf & "Cordiali Saluti" & vbCrLf & "by RALVEVIK s.r.l.s.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub

    Public Sub InviaEmail()

        Dim Titolo As String
        Dim Corpo As String
        Dim codBase32Demo As String

        Titolo = "Richiesta codice sblocco Demo per  : Evralix Azienda Demo"

        ' Derived from the trimmed license code and placed at the end of the body, after the
        ' separator line.
        codBase32Demo = _F(Trim(lblCodiceLicenza.Text), 8, Nothing)

        Dim dataOggi As Date = DateTime.Today

        RichiestaInfo &= "Modulo invio Dati per attivazione Evralix Azienda Demo " & vbCrLf
        RichiestaInfo &= " " & vbCrLf
        RichiestaInfo &= "  Spett.le RALVEVIK s.r.l.s., vogliate, per cortesia, inviarmi il codice di attivazione." & vbCrLf
        RichiestaInfo &= "  A tal proposito, vi invio i miei dati personali e il codice licenza: " & vbCrLf

        RichiestaInfo &= "  - Data attivazione: " & dataOggi & vbCrLf
        RichiestaInfo &= "  - Codice licenza generato: " & lblCodiceLicenza.Text & vbCrLf
        RichiestaInfo &= "  - Nominativo: " & Trim(txtNominativo.Text) & vbCrLf
        RichiestaInfo &= "  - Telefono: " & txtTel.Text & vbCrLf
        RichiestaInfo &= "  - E - mail: " & Trim(txtEmail.Text) & vbCrLf
        RichiestaInfo &= "  In attesa di Vs comunicazioni, porgo cordiali saluti." & vbCrLf
        RichiestaInfo &= "------------------------------------------------------" & vbCrLf
        RichiestaInfo &= "  Codice Sblocco Demo (da comunicare) : " & Trim(codBase32Demo)

        Corpo = RichiestaInfo

        ' The body is the whole accumulated RichiestaInfo, not just the lines added in this call.
        Call _InviaEmailAsync(Titolo, Corpo, "", Nothing)

    End Sub


    ''' <summary>
    ''' Sends the same subject and the current RichiestaInfo synchronously through SmtpClient on
    ''' port 587, with credentials read from myServiceWeb, so RichiestaInfo must already be filled
    ''' for the body to hold the request.
    ''' </summary>
    Public Sub InviaEmail_old()

        Dim Titolo As String
        Dim Corpo As String
        Dim porta As String
        Dim server As String
        Dim mittente As String
        Dim destinatario As String

        porta = "587"
        server = "smtp.richieste-demo.example"
        mittente = "info@richieste-demo.example"
        destinatario = "info@richieste-demo.example"

        Titolo = "Richiesta codice sblocco Demo per  : Evralix Azienda Demo"

        Corpo = RichiestaInfo

        Dim username As String = myServiceWeb._Generic1
        Dim password As String = myServiceWeb._Generic2_

        Dim sc As SmtpClient
        Dim mail As MailMessage

        '--- Creazione smtpClient ---
        sc = New SmtpClient
        sc.Credentials = New System.Net.NetworkCredential(username, password)
        sc.Port = Convert.ToInt32(porta)
        sc.Host = server

        mail = New MailMessage
        mail = New System.Net.Mail.MailMessage()

        mail.From = New MailAddress(mittente)
        mail.To.Add(destinatario)
        mail.Subject = Titolo
        mail.Body = Corpo

        sc.Send(mail)

    End Sub

    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first one that fails: an empty name, then a
    ''' name of two characters or fewer, then the trimmed email through ValidaEmail. For example,
    ''' "Al" is rejected and "Ada" goes on to the email check. The outcome is stored in esito rather
    ''' than returned, and email errors are shown or cleared only once the name passes.
    ''' </summary>
    Public Function controllaDati()

        If Me.txtNominativo.Text = "" Then
            Me.lblErroreNominativo.Visible = True
            Me.lblErroreNominativo.Text = "ATTENZIONE: Inserire il Nominativo."
            Me.ErrorNominativo.SetError(Me.txtNominativo, "ATTENZIONE: Inserire il Nominativo.")
            esito = False
        Else
            Me.lblErroreNominativo.Visible = False
            Me.ErrorNominativo.SetError(Me.txtNominativo, String.Empty)

            Dim nCar As Integer = 2
            If txtNominativo.Text.Length <= nCar Then
                Me.lblErroreNominativo.Visible = True
                Me.lblErroreNominativo.Text = "ATTENZIONE: Nominativo non corretto."
                Me.ErrorNominativo.SetError(Me.txtNominativo, "ATTENZIONE: Nominativo non corretto.")
                esito = False
            Else
                Me.lblErroreNominativo.Visible = False
                Me.ErrorNominativo.SetError(Me.txtNominativo, String.Empty)

                If ValidaEmail(Trim(Me.txtEmail.Text)) = False Then
                    Me.lblErrEmail.Visible = True
                    Me.lblErrEmail.Text = "Indirizzo E-mail non corretto"
                    Me.ErrorEmail.SetError(Me.txtEmail, "Indirizzo E-mail non corretto")
                    Me.txtEmail.Focus()
                    esito = False
                Else
                    Me.lblErrEmail.Visible = False
                    Me.ErrorEmail.SetError(Me.txtEmail, String.Empty)
                    Me.lblErrEmail.Visible = False
                    Me.lblErroreNominativo.Visible = False
                    Me.lblErroreNominativo.Text = Nothing
                    esito = True
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns True only when a record exists for this code and its DemoAttivata value is 0. When
    ''' no record exists, or the value is anything else, it returns False.
    ''' </summary>
    Public Function ver_LicAnnullataDaWeb() As Boolean
        Dim esiste As Integer
        Dim myCodIdentifMacchinaDemo As String
        Dim sql As String
        Dim esiste2 As String

        myServiceWeb.Timeout = 7000
        myCodIdentifMacchinaDemo = lblCodiceLicenza.Text
        ' Backslashes and single quotes are doubled so the code can sit inside the single-quoted
        ' SQL literal below.
        myCodIdentifMacchinaDemo = Replace(Replace(myCodIdentifMacchinaDemo, "\", "\\"), "'", "''")

        ' MAX(ID) picks the newest record when the code appears more than once, and a result of 0
        ' is treated as no match.
        sql = "SELECT MAX(ID) FROM tabanagrafica WHERE `CodIdentifMacchinaDemo` = '" & myCodIdentifMacchinaDemo & "'"

        esiste = myServiceWeb.SqlScalar_int(sql)

        If esiste <> 0 Then
            sql = "SELECT `DemoAttivata` FROM `tabanagrafica` WHERE `ID` = '" & esiste & "'"
            esiste2 = myServiceWeb.SqlScalar_int(sql)

            If esiste2 = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

End Class
