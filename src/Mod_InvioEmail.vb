' Sends plain-text e-mails over SMTP. The server, port, credentials and addresses are read at run
' time from a parameter table, one SqlScalar_str web-service call per value. Each Async Sub looks
' up these values, picks addresses from TipoEmail, builds a MailMessage and awaits SendMailAsync.
' Every error is caught inside and shown in a message box, so callers can neither await completion
' nor see failures. _InviaEmailAsync sends from one fixed login account and can attach a file. The
' other two routines take sender, recipient and password from TipoEmail and decide SSL from the
' port.
Imports System.Net
Imports System.Net.Mime
Imports System.Net.Mail
Module Mod_InvioEmail

    ''' <summary>
    ''' Invio EMAIL GENERICA CON ALLEGATO (asincrona)
    ''' </summary>
    ''' <history>
    ''' 030623 settaggio allegati
    ''' 25/11/2025 async + Gmail + From forzato al mittente
    ''' </history>
    Public Async Sub _InviaEmailAsync(
    ByVal strOggetto As String,
    ByVal strMessaggio As String,
    ByVal percorsoAllegato As String,
    Optional ByVal TipoEmail As String = Nothing
)
        Dim mittente As String = Nothing
        Dim destinatario As String = Nothing

        Try
            Dim serverSMTP As String = Nothing
            Dim Smtpclient As SmtpClient = Nothing

            Dim evralixservice As New GalsaNor.it.evralix.www.Service1

            ' Each parameter costs a separate round trip to the service. None of the results are
            ' checked before use.
            Dim usernameSmtp As String = evralixservice.SqlScalar_str(
            "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Gmail'")

            Dim passwordSmtp As String = evralixservice.SqlScalar_str(
            "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Gmail'")

            ' If the port comes back as Nothing, Convert.ToInt32 gives 0. Empty or non-numeric
            ' text throws FormatException, which the Catch below handles.
            Dim Porta As Integer = Convert.ToInt32(evralixservice.SqlScalar_str(
            "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'PortaSmtpGmail'"))

            serverSMTP = evralixservice.SqlScalar_str(
            "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'SmtpGmail'")

            ' The sender is always the SMTP login account, whatever TipoEmail says, so From
            ' matches the authenticated user.
            mittente = usernameSmtp
            ' The Email_Info address is the default recipient. It is kept when TipoEmail is
            ' Nothing or is any value not listed below, for example "Altro".
            destinatario = evralixservice.SqlScalar_str(
            "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")

            Select Case TipoEmail
                Case "Email_Segnalazioni"
                    destinatario = evralixservice.SqlScalar_str(
                    "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Segnalazioni'")
                Case "Email_Info"
                    destinatario = evralixservice.SqlScalar_str(
                    "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")
                Case "Email_Demo"
                    destinatario = evralixservice.SqlScalar_str(
                    "SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Demo'")
            End Select

            ' The Await sits inside this block, so the message is disposed only after the send
            ' finishes. Disposing it also releases any attachment added to it.
            Using mailMsg As New MailMessage
            mailMsg.From = New MailAddress(mittente)
            ' To.Add parses the text. A Nothing or empty recipient throws here, before any
            ' connection is opened.
            mailMsg.To.Add(destinatario)
            mailMsg.Subject = strOggetto
            mailMsg.Body = strMessaggio
            mailMsg.IsBodyHtml = False

            Dim attachedFile As Attachment = Nothing
            ' A blank or missing path sends the mail without an attachment instead of failing.
            If Not String.IsNullOrWhiteSpace(percorsoAllegato) AndAlso System.IO.File.Exists(percorsoAllegato) Then
                attachedFile = New Attachment(percorsoAllegato)
                mailMsg.Attachments.Add(attachedFile)
            End If

            ' SSL is always enabled here, regardless of the port value read above.
            Smtpclient = _
            New SmtpClient(serverSMTP, Porta) With {
                .EnableSsl = True,
                .UseDefaultCredentials = False,
                .Credentials = New NetworkCredential(usernameSmtp, passwordSmtp)
            }

            ' Using on an existing variable disposes the client once SendMailAsync completes.
            Using Smtpclient
                Await Smtpclient.SendMailAsync(mailMsg)
            End Using
            End Using

        Catch ex As Exception
            ' The error is logged first and then shown. Because the routine is Async Sub, this
            ' handler is the only place a failure shows up.
            LogErrore(ex)
            MessageBox.Show(String.Format("Errore durante l'invio: {0}", ex.Message), "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Uses different server and port parameters from _InviaEmailAsync and has no attachment
    ''' argument. The account chosen by TipoEmail is the sender, the recipient and the login, so
    ''' each mail goes to that same mailbox.
    ''' </summary>
    Public Async Sub _InviaEmailAsync_old(ByVal strOggetto As String _
                            , ByVal strMessaggio As String _
                            , Optional ByVal TipoEmail As String = Nothing)
        Try

            Dim serverSMTP As String
            Dim porta As Integer
            Dim ssl As Boolean
            Dim MittenteMail As String
            Dim DestinatarioMail As String
            Dim Smtpclient As SmtpClient

            Dim evralixservice As New GalsaNor.it.evralix.www.Service1

            ' Same conversion rule as in _InviaEmailAsync: Nothing gives 0, and non-numeric text
            ' throws into the Catch.
            porta = Convert.ToInt32(evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'PortaSMTP'"))
            serverSMTP = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'ServerSmtp'")

            Dim mailMsg As MailMessage
            Dim mailUser As String
            Dim mailPass As String


            ' Each case reads an address and its paired password. Case Else falls back to the
            ' Email_Info and Pass_Info pair, so Nothing or an unknown value behaves like
            ' "Email_Info".
            Select Case TipoEmail
                Case "Email_Segnalazioni"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Segnalazioni'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Segn'")
                Case "Email_Info"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Info'")
                Case "Email_Demo"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Demo'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Demo'")
                Case Else
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Info'")
            End Select

            ' Port 25 turns SSL off without reading the SSL parameter. Any other port uses SSL
            ' only when that parameter equals "True". For example, port 587 with "True" enables
            ' SSL, while Nothing or "False" leaves it off.
            If porta = 25 Then
                ssl = False
            Else
                Dim sslValue As String = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'SSL'")
                If sslValue = "True" Then
                    ssl = True
                Else
                    ssl = False
                End If
            End If

            mailMsg = New MailMessage
            mailMsg.From = New MailAddress(MittenteMail)
            mailMsg.To.Add(DestinatarioMail)
            mailMsg.Subject = strOggetto
            mailMsg.Body = strMessaggio
            mailMsg.IsBodyHtml = False

            ' The login is the same account as the From address, so the server sees a matching
            ' sender.
            Smtpclient = _
                 New SmtpClient With {
                     .Host = serverSMTP,
                     .Port = porta,
                     .Credentials = New NetworkCredential(mailUser, mailPass),
                     .EnableSsl = ssl
                 }

            ' Both message and client are disposed after the awaited send, in reverse order of
            ' nesting.
            Using mailMsg
            Using Smtpclient
                Await Smtpclient.SendMailAsync(mailMsg)
            End Using
            End Using

        Catch ex As Exception
            ' Unlike _InviaEmailAsync, nothing is logged here; the message box is the only report.
            MessageBox.Show(String.Format("Errore durante l'invio: {0}", ex.Message), "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same steps as _InviaEmailAsync_old: the same parameter lookups, the same
    ''' TipoEmail account rules and the same port-based SSL choice.
    ''' </summary>
    Public Async Sub _InviaEmailAsync_DEPRECATO(ByVal strOggetto As String _
                            , ByVal strMessaggio As String _
                            , Optional ByVal TipoEmail As String = Nothing)
        Try

            Dim serverSMTP As String
            Dim porta As Integer
            Dim ssl As Boolean
            Dim MittenteMail As String
            Dim DestinatarioMail As String
            Dim Smtpclient As SmtpClient

            Dim evralixservice As New GalsaNor.it.evralix.www.Service1
            porta = Convert.ToInt32(evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'PortaSMTP'"))
            serverSMTP = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'ServerSmtp'")

            Dim mailMsg As MailMessage
            Dim mailUser As String
            Dim mailPass As String


            ' Case Else uses the Email_Info address with Pass_Info, so any unlisted TipoEmail
            ' sends to and from that account.
            Select Case TipoEmail
                Case "Email_Segnalazioni"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Segnalazioni'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Segn'")
                Case "Email_Info"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Info'")
                Case "Email_Demo"
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Demo'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Demo'")
                Case Else
                    mailUser = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Email_Info'")
                    MittenteMail = mailUser
                    DestinatarioMail = mailUser
                    mailPass = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'Pass_Info'")
            End Select

            ' Port 25 means no SSL. On any other port, SSL depends on the SSL parameter being
            ' exactly "True".
            If porta = 25 Then
                ssl = False
            Else
                Dim sslValue As String = evralixservice.SqlScalar_str("SELECT `Valore` FROM `TabParametri` WHERE `Tipo` = 'SSL'")
                If sslValue = "True" Then
                    ssl = True
                Else
                    ssl = False
                End If
            End If

            mailMsg = New MailMessage
            mailMsg.From = New MailAddress(MittenteMail)
            mailMsg.To.Add(DestinatarioMail)
            mailMsg.Subject = strOggetto
            mailMsg.Body = strMessaggio
            mailMsg.IsBodyHtml = False

            Smtpclient = _
                 New SmtpClient With {
                     .Host = serverSMTP,
                     .Port = porta,
                     .Credentials = New NetworkCredential(mailUser, mailPass),
                     .EnableSsl = ssl
                 }

            ' The Catch below covers failures during the send as well as those in the lookups
            ' above.
            Await Smtpclient.SendMailAsync(mailMsg)

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore durante l'invio: {0}", ex.Message), "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Module
