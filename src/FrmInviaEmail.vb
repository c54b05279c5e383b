Imports System
Imports System.IO
Imports System.Text
Imports System.Net.Mail
Imports System.Net


''' <summary>
''' Callers set intIDDocAttivo, bitInviaEmailAlCommercialista, CollectionDocSelect and
''' _bitUnicoNominativo before the form loads or sends, because Load reads the document's customer
''' and number once and _InviaEmailSpecifica reuses them. Sending always starts from the
''' btnInviaEmail menu. The Outlook item goes straight to _InviaEmailSpecifica("Outlook"). The
''' Evralix item first checks that an account exists and is chosen, then goes to the SMTP path in
''' InviaMail. Recipients, CC and CCN are kept as ';'-separated text and are split into single
''' addresses only when sending over SMTP.
''' </summary>
Public Class frmInviaEmail
    ''' <summary>
    ''' Holds document IDs, and each element is concatenated into a TabDocumenti query, so elements
    ''' must print as the IDDocumento value. With more than one element and _bitUnicoNominativo
    ''' True, the numbers of all these documents replace the single number loaded for
    ''' intIDDocAttivo.
    ''' </summary>
    Public CollectionDocSelect As New Collection
    ''' <summary>
    ''' Row of TabServerEmail that InviaMail sends through and that the predefined-recipient links
    ''' read from. Load fills it with the row flagged Predefinito. The Evralix menu item treats 0
    ''' as no account chosen and opens FrmAccountPosta instead of sending.
    ''' </summary>
    Public intIDServerPosta As Integer
    ''' <summary>
    ''' When True, Load does not pre-fill subject and body from the template set in TAB_PARAMETRI.
    ''' It is read only in Load, so it must be set before the form is shown.
    ''' </summary>
    Public bitInviaEmailAlCommercialista As Boolean
    ''' <summary>
    ''' Read only in Load, to find the document's IDAnagrafica and Numerazione. Changing it after
    ''' the form has loaded has no effect on the placeholders.
    ''' </summary>
    Public intIDDocAttivo As Integer
    ''' <summary>
    ''' Customer of the active document. At send time it drives the lookups for
    ''' #DestinatarioPartitaIva#, #DestinatarioCodiceFiscale# and #DestinatarioIndirizzo#.
    ''' </summary>
    Private intIDAnagraficaInDoc As Integer
    Private strNOminativoDestinatario As String
    ''' <summary>
    ''' Loaded in Load for #DestinatarioEmail#. The SMTP recipient loops also write each To piece
    ''' into it, so after one send it holds the last piece of the To text.
    ''' </summary>
    Private strEmailDestinatario As String
    ''' <summary>
    ''' Starts as the active document's Numerazione. _InviaEmailSpecifica may replace it with a
    ''' joined list when several documents are selected.
    ''' </summary>
    Private strNumeroDocumento As String
    Public _bitUnicoNominativo As Boolean


    ''' <summary>
    ''' Opens the account chooser modally with this form as Owner. Nothing here reads a result back,
    ''' so any change to the chosen account has to come from that form.
    ''' </summary>
    Private Sub btnAccountInvioDa_Click(sender As Object, e As EventArgs) Handles btnAccountInvioDa.Click
        Dim VisAccountInvio As New FrmAccountPosta
        VisAccountInvio.Owner = Me
        VisAccountInvio.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each piece of default data comes from its own query. The only ordering rule is that
    ''' intIDAnagraficaInDoc must be read before the two ANAGRAFICA queries that use it.
    ''' </summary>
    Private Sub frmInviaEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        Dim bitImpostazionePredefinita = True
        Dim EmailMittente As String
        Dim NomeMittente As String

        '****************************CARICAMENTO DEFAULT DESTINATARIO
        intIDServerPosta = cl._sqlScalar_int("SELECT IDServerPosta FROM TabServerEmail where Predefinito = '" & bitImpostazionePredefinita & "'", Nothing)
        ' Concatenating the Boolean True into the string yields 'True', so these queries compare
        ' Predefinito with the text 'True'. The same holds for bitPredefinita below.
        EmailMittente = cl.sqlScalar_str("SELECT EmailMIttente FROM TabServerEmail where Predefinito = '" & bitImpostazionePredefinita & "'")
        NomeMittente = cl.sqlScalar_str("SELECT NomeMittente FROM TabServerEmail where Predefinito = '" & bitImpostazionePredefinita & "'")
        ' intIDDocAttivo must already be set by the caller. With its default of 0, the lookup runs
        ' against IDDocumento '0'.
        intIDAnagraficaInDoc = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDocAttivo & "'", Nothing)
        strEmailDestinatario = cl.sqlScalar_str("SELECT Email FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagraficaInDoc & "'")
        strNOminativoDestinatario = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagraficaInDoc & "'")

        strNumeroDocumento = cl.sqlScalar_str("SELECT Numerazione FROM TabDocumenti WHERE IDDocumento ='" & intIDDocAttivo & "'")

        'Carica email Amministrazione di default
        txtEmailMitt.Text = "E-mail Mittente: " & Trim(EmailMittente) & " - " & "Nominativo: " & Trim(NomeMittente)
        ' The sender shown here is for display only. InviaMail reads the sender address and name
        ' again from TabServerEmail by intIDServerPosta, so this box never changes what is sent.
        txtEmailMitt.ReadOnly = True

        ' Matches one of the three fixed items of the DropDownList, so both send paths start on
        ' their Normale branch.
        cmbPriorità.Text = "Normale"

        Dim bitPredefinita = True
        ' The read-receipt box starts from the default account's ConfermaDiLettura setting. The
        ' delivery-receipt box has no such default and starts unchecked.
        Dim bitImpostazioneConsegna As Boolean = cl.sqlScalar_bit("SELECT ConfermaDiLettura FROM TabServerEmail WHERE Predefinito ='" & bitPredefinita & "'")

        chkConfermaDiLettura.Checked = bitImpostazioneConsegna

        If bitInviaEmailAlCommercialista = False Then
            Dim IdModEmailPredefPdfNominativo As Integer = cl._sqlScalar_int("SELECT IDModEmailPredefPdfNominativo FROM TAB_PARAMETRI", Nothing)
            ' Comparing an Integer with Nothing compares it with 0. A parameter of 0 therefore
            ' means no default template, and subject and body stay empty.
            If IdModEmailPredefPdfNominativo <> Nothing Then
                CaricaTestoOggettoPredefinito(IdModEmailPredefPdfNominativo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Overwrites subject and body with the TabModelliEmail row whose ID is intID. If several rows
    ''' come back the last one wins; if none comes back both fields keep their current text.
    ''' Placeholders in the template stay literal here and are substituted only when sending.
    ''' </summary>
    Public Sub CaricaTestoOggettoPredefinito(ByVal intID As Integer)
        Dim sSql As String
        sSql = "select * from TabModelliEmail where ID ='" & intID & "'"
        Dim dtSet As New DataSet
        dtSet = cl._DataSet(sSql, "TabModelliEmail")
        For x = 0 To dtSet.Tables(0).Rows.Count - 1
            txtOggetto.Text = dtSet.Tables(0).Rows(x).Item("Oggetto").ToString
            txtTestoEmail.Text = dtSet.Tables(0).Rows(x).Item("TestoEmail").ToString
        Next
    End Sub

    ''' <summary>
    ''' Shows the send-options menu in form client coordinates. X is the button's left edge, and Y
    ''' is the top of the bottom panel minus the button height. With the panel at Y 579 and a
    ''' 40-pixel button, the menu opens at Y 539, just above the button bar.
    ''' </summary>
    Private Sub btnInviaEmail_Click(sender As Object, e As EventArgs) Handles btnInviaEmail.Click
        Dim Ascissa As Integer = btnInviaEmail.Location.X
        Dim Ordinata As Integer = (panPulsanti.Location.Y - btnInviaEmail.Height)
        MenuOpzioniEmail.Show(Me, Ascissa, Ordinata)
    End Sub

    Private Sub MnuInviaConOutllok_Click(sender As Object, e As EventArgs) Handles MnuInviaConOutllok.Click
        _InviaEmailSpecifica("Outlook")
    End Sub

    ''' <summary>
    ''' Guards the SMTP path in two steps: first that some account is registered, then that one is
    ''' chosen. Only when both hold does it call _InviaEmailSpecifica. In the other two cases the
    ''' user must pick the menu item again after closing the dialog.
    ''' </summary>
    Private Sub MnuInviaConEvraLix_Click(sender As Object, e As EventArgs) Handles MnuInviaConEvraLix.Click
        ' The COUNT result is read as a Boolean, so False corresponds to no rows in
        ' TabServerEmail.
        If VariabiliGlobali.cl.sqlScalar_bit("SELECT COUNT(IDServerPosta) FROM TabServerEmail ") = False Then
            MessageBox.Show("Nessun account di posta registrato per l'invio" & vbCrLf & "Registrare un account prima di procedere", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim VistaConfigPosta As New frmImpostazioniEmail
            VistaConfigPosta.Owner = Me
            ' bitRegistra is set True here; btnConfigurazione_Click opens the same form with
            ' False.
            VistaConfigPosta.bitRegistra = True
            VistaConfigPosta.ShowDialog()
        Else
            If intIDServerPosta = 0 Then
                Dim VisAccountInvio As New FrmAccountPosta
                VisAccountInvio.Owner = Me
                VisAccountInvio.ShowDialog()
            Else
                _InviaEmailSpecifica("Evralix")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reuses the account chooser as a configuration window. Before the dialog opens, the select
    ''' button is relabelled and re-imaged and the separate configure button is hidden.
    ''' </summary>
    Private Sub MnuSetting_Click(sender As Object, e As EventArgs) Handles MnuSetting.Click
        Dim VisAccountInvio As New FrmAccountPosta
        VisAccountInvio.Owner = Me
        VisAccountInvio.btnSelect.Text = "Configura"
        VisAccountInvio.btnSelect.Image = My.Resources.w10_settings_22px
        VisAccountInvio.btnConfigura.Visible = False
        VisAccountInvio.ShowDialog()
    End Sub


    Private Sub CHiudiMenu_Click(sender As Object, e As EventArgs) Handles CHiudiMenu.Click
        MenuOpzioniEmail.Close()
    End Sub

    ''' <summary>
    ''' "Outlook" opens a prepared Outlook message for the user; any other value sends directly over
    ''' SMTP through InviaMail. Both paths get the same subject and body after placeholder
    ''' substitution. Each company lookup (for intIDAziendaCorrente) and customer lookup (for
    ''' intIDAnagraficaInDoc) runs only when its tag occurs in the body.
    ''' </summary>
    Public Sub _InviaEmailSpecifica(ByVal strTipoEmail As String)
        ' The subject is trimmed but the body is kept as typed, so leading blank lines in the body
        ' are sent.
        Dim strOggetto As String = Trim(txtOggetto.Text)
        Dim strTestoEmail As String = txtTestoEmail.Text

        ' An empty subject or body is allowed only after the user confirms. Answering No returns
        ' focus to the empty field and nothing is sent.
        If VerificaLunghezzaNulla.Len2(strOggetto) = Nothing Then
            If MessageBox.Show("Oggetto dell'email non specificato " & vbCrLf & " Inviare ugualmente?", "Messagio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbNo Then
                txtOggetto.Focus()
                Exit Sub
            End If
        End If

        If VerificaLunghezzaNulla.Len2(strTestoEmail) = Nothing Then
            If MessageBox.Show("Testo e mail non specificato " & vbCrLf & " Inviare ugualmente?", "Messagio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbNo Then
                txtTestoEmail.Focus()
                Exit Sub
            End If
        End If

        Dim strBodyMessaggio As String = strTestoEmail

        ' Combined numbering applies only when more than one document is selected and
        ' _bitUnicoNominativo is True. With one document, strNumeroDocumento keeps the value
        ' loaded in Load.
        If CollectionDocSelect.Count > 1 Then
            If _bitUnicoNominativo = True Then
                Dim strNumerazioneTemp As String
                Dim strNumerazione As New StringBuilder()
                For Each elemento As Object In CollectionDocSelect
                    strNumerazioneTemp = cl.sqlScalar_str("SELECT Numerazione FROM TabDocumenti WHERE IDDocumento ='" & elemento & "'")
                    ' strNumeroDocumento takes the builder text after the number and a space are
                    ' appended, but before " n° " is. For numbers A1 and A2 it ends as "A1  n° A2
                    ' ", with no trailing " n° ".
                    strNumeroDocumento = strNumerazione.Append(strNumerazioneTemp + " ").ToString
                    ' Appends the separator for the next number. The value assigned to
                    ' strNumerazioneTemp is overwritten by the next query, so only the Append
                    ' matters.
                    strNumerazioneTemp = strNumerazione.Append(" n° ").ToString
                Next
            End If
        End If

        ' Only #NumeroDocumento# is substituted in the subject. Every other tag is replaced only
        ' in the body, so a company or customer tag written in the subject is sent literally.
        ' Replace is case-sensitive, so "#numerodocumento#" is left untouched.
        strOggetto = strOggetto.Replace("#NumeroDocumento#", strNumeroDocumento)

        ' Each tag triggers its lookup only if it is present, so a body without tags causes no
        ' queries.
        If strBodyMessaggio.Contains("#MiaAzienda#") Then
            Dim MiaAzienda As String = cl.sqlScalar_str("SELECT Denominazione FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaAzienda#", MiaAzienda)
        End If

        If strBodyMessaggio.Contains("#MioIndirizzo#") Then
            Dim MioIndirizzo As String = cl.sqlScalar_str("SELECT Indirizzo FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim MiaCittà As String = cl.sqlScalar_str("SELECT Città FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim MiaProvincia As String = cl.sqlScalar_str("SELECT Provincia FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim MioCap As String = cl.sqlScalar_str("SELECT Cap FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            ' The address is assembled as Indirizzo - Cap - Città Provincia. With Indirizzo "X",
            ' Cap "Y", Città "Z" and Provincia "W", the tag becomes "X - Y - Z W".
            strBodyMessaggio = strBodyMessaggio.Replace("#MioIndirizzo#", MioIndirizzo & " - " & MioCap & " - " & MiaCittà & " " & MiaProvincia)
        End If

        If strBodyMessaggio.Contains("#MiaPartitaIva#") Then
            Dim MiaPartitaIva As String = cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaPartitaIva#", MiaPartitaIva)
        End If

        If strBodyMessaggio.Contains("#MiaEmail#") Then
            Dim MiaEmail As String = cl.sqlScalar_str("SELECT Email FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaEmail#", MiaEmail)
        End If

        If strBodyMessaggio.Contains("#MioNumeroFax#") Then
            Dim MioNumeroFax As String = cl.sqlScalar_str("SELECT Fax FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MioNumeroFax#", MioNumeroFax)
        End If

        If strBodyMessaggio.Contains("#DestinatarioNome#") Then
            ' Name and e-mail come from fields read in Load. Fiscal code, VAT number and address
            ' are queried fresh for intIDAnagraficaInDoc at send time.
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioNome#", strNOminativoDestinatario)
        End If

        If strBodyMessaggio.Contains("#DestinatarioPartitaIva#") Then
            Dim DestinatarioPartitaIva As String = cl.sqlScalar_str("SELECT Piva FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagraficaInDoc & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioPartitaIva#", DestinatarioPartitaIva)
        End If

        If strBodyMessaggio.Contains("#DestinatarioCodiceFiscale#") Then
            Dim DestinatarioCodiceFiscale As String = cl.sqlScalar_str("SELECT CodiceFiscale FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagraficaInDoc & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioCodiceFiscale#", DestinatarioCodiceFiscale)
        End If

        If strBodyMessaggio.Contains("#DestinatarioIndirizzo#") Then
            Dim DestinatarioIndirizzo As String = cl.sqlScalar_str("SELECT Indirizzo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagraficaInDoc & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioIndirizzo#", DestinatarioIndirizzo)
        End If

        If strBodyMessaggio.Contains("#DestinatarioEmail#") Then
            ' strEmailDestinatario is the value from Load, unless an earlier SMTP send from this
            ' form overwrote it with the last To piece.
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioEmail#", strEmailDestinatario)
        End If

        ' The body tag uses the same strNumeroDocumento as the subject, so a multi-document list
        ' built above appears in both.
        If strBodyMessaggio.Contains("#NumeroDocumento#") Then
            strBodyMessaggio = strBodyMessaggio.Replace("#NumeroDocumento#", strNumeroDocumento)
        End If


        Dim bitConermaDiLettura As Boolean
        If chkConfermaDiLettura.Checked = True Then
            bitConermaDiLettura = True
        Else
            bitConermaDiLettura = False
        End If

        ' In the Outlook branch only priority and the read-receipt option are applied. The
        ' delivery-receipt checkbox is read only by the SMTP path.
        If strTipoEmail = "Outlook" Then

            Dim outlookApp As New Microsoft.Office.Interop.Outlook.Application
            Dim olMailItem As Microsoft.Office.Interop.Outlook.MailItem = New Microsoft.Office.Interop.Outlook.Application().CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

            ' To, CC and BCC receive the trimmed text boxes unchanged, still ';'-separated, and
            ' Outlook resolves the addresses.
            olMailItem.To = Trim(txtDestinatario.Text)
            olMailItem.CC = Trim(txtCC.Text)
            olMailItem.BCC = Trim(txtCCN.Text)
            olMailItem.Subject = strOggetto
            olMailItem.Body = strBodyMessaggio

            'Imposto la Priorità

            Dim strPriorità As String = Trim(cmbPriorità.Text)
            ' Unknown text falls back to normal importance, the same mapping the SMTP path uses.
            Select Case strPriorità
                Case "Normale"
                    olMailItem.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceNormal
                Case "Bassa"
                    olMailItem.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceLow
                Case "Alta"
                    olMailItem.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh
                Case Else
                    olMailItem.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceNormal
            End Select

            'Inserisce Conferma di Lettura

            olMailItem.ReadReceiptRequested = bitConermaDiLettura


            '___Allegati____
            Dim jCount As Integer
            Dim strFilesSelezionato As String
            ' Each grid row's col_Percorso is the full path of a file to attach. A missing file
            ' makes Attachments.Add throw before the message is shown, and only Display is inside
            ' a Try in this branch.
            For jCount = 0 To dgFileAllegati.RowCount - 1
                strFilesSelezionato = dgFileAllegati.Item("col_Percorso", jCount).Value.ToString
                olMailItem.Attachments.Add(strFilesSelezionato, Type.Missing, Type.Missing, Type.Missing)
            Next
            '_________________
            Try
                ' Display opens the message in an Outlook window for the user to review and send;
                ' nothing is sent from here. Any error from Display is swallowed.
                olMailItem.Display()
            Catch ex As Exception
            End Try


            olMailItem = Nothing
        Else
            'Metodo di Invio Evralix
            InviaMail(strBodyMessaggio, strOggetto)

        End If


    End Sub

    ''' <summary>
    ''' Sends over SMTP using the TabServerEmail row for intIDServerPosta and the form's fields,
    ''' showing progress on StatoInvio. Any exception from loading the account, building addresses
    ''' or sending is reported in a message box. StatoInvio is closed in every case.
    ''' </summary>
    Public Sub InviaMail(ByVal strBodyMessaggio As String, ByVal strOggetto As String)
        Dim bitEnableSSL As Boolean
        Dim bitCredenzialiPredefinite As Boolean
        Dim strServerSMTP As String
        Dim intServerPortSMTP As Integer
        ' Both receipt options are read from the checkboxes once, before the loop.
        Dim bitConermaDiLettura As Boolean = chkConfermaDiLettura.Checked
        Dim bitInviaConfermaDiRecapito As Boolean = chkINviaConfermaDiRecapito.Checked
        Dim bitRispostaAsincrona As Boolean = False

        Dim strUsername As String
        Dim strPassword As String
        Dim strEmailMittente As String
        Dim strNomeMittente As String
        'Processo di Invio

        Dim client As New SmtpClient()
        Dim message As New MailMessage()


        Try
            Dim dtSet As New DataSet
            Dim sSql As String
            sSql = "SELECT * FROM TabServerEmail where IDServerPosta = '" & intIDServerPosta & "'"
            dtSet = cl._DataSet(sSql, "TabServerEmail")


            ' IDServerPosta should select one row; if several come back, the last row's values
            ' win. If none comes back, the locals keep their defaults, so building the sender
            ' MailAddress throws and the generic catch reports it.
            For indice = 0 To dtSet.Tables(0).Rows.Count - 1
                strEmailMittente = Trim(dtSet.Tables(0).Rows(indice).Item("EmailMIttente").ToString)
                strUsername = Trim((dtSet.Tables(0).Rows(indice).Item("Username").ToString))
                strPassword = Trim((dtSet.Tables(0).Rows(indice).Item("Password").ToString))
                strServerSMTP = Trim(dtSet.Tables(0).Rows(indice).Item("ServerSMTP").ToString)
                ' The trimmed PortaSMTP text is converted implicitly to Integer. An empty or
                ' non-numeric value throws InvalidCastException, which ends in the generic catch.
                intServerPortSMTP = Trim(dtSet.Tables(0).Rows(indice).Item("PortaSMTP").ToString)
                ' Re-reads EmailMIttente without Trim, replacing the trimmed value read above.
                ' "EmailMIttente".ToString is just the column name.
                strEmailMittente = dtSet.Tables(0).Rows(indice).Item("EmailMIttente".ToString).ToString
                strNomeMittente = dtSet.Tables(0).Rows(indice).Item("NomeMittente".ToString).ToString

                ' A DBNull in EnableSSL or Credenziali counts as False, because assigning Nothing
                ' to a Boolean gives False.
                If dtSet.Tables(0).Rows(indice).Item("EnableSSL") Is DBNull.Value Then
                    bitEnableSSL = Nothing
                Else
                    bitEnableSSL = dtSet.Tables(0).Rows(indice).Item("EnableSSL")
                End If
                If dtSet.Tables(0).Rows(indice).Item("Credenziali") Is DBNull.Value Then
                    bitCredenzialiPredefinite = Nothing
                Else
                    bitCredenzialiPredefinite = dtSet.Tables(0).Rows(indice).Item("Credenziali")
                End If
            Next

            Dim intContaMessaggi As Integer = 0
            ' nbrtxt is hidden and starts at "1", so the loop normally sends once. A non-numeric
            ' value makes CInt throw into the generic catch.
            Dim inttotalemessaggi As Integer = CInt(nbrtxt.Text)
            StatoInvio.Show()
            StatoInvio.Visible = True
            StatoInvio.Label1.Text = "Sto Contattando il server"
            ' StatoMessaggi.Label1 doubles as the stop flag: the loop ends when its text is
            ' "Annullato".
            StatoMessaggi.Label1.Text = "In Corso..."
            StatoMessaggi.Label2.Text = "1"

            ' Negative counts become 1. A count of zero is left as is; the loop then ends after
            ' one send and no completion message is shown.
            If inttotalemessaggi < 0 Then
                inttotalemessaggi = 1
            End If

            Do
                ' Lets pending window messages run before each send. This way the progress window
                ' repaints and events on other open forms are handled between sends.
                Application.DoEvents()

                StatoInvio.ProgressBar1.Value = 25

                ' Credenziali True turns off the default credentials. Credentials is assigned
                ' right after, so the account's Username and Password are what the client holds
                ' when Send runs.
                If bitCredenzialiPredefinite Then
                    client.UseDefaultCredentials = False
                Else
                    client.UseDefaultCredentials = True
                End If

                client.Credentials = New NetworkCredential(strUsername, strPassword) ' SMTP Username and password
                ' With EnableSsl the client asks the server to switch the connection to TLS with
                ' STARTTLS before sending.
                If bitEnableSSL Then
                    client.EnableSsl = True
                Else
                    client.EnableSsl = False
                End If

                client.Host = strServerSMTP '  SMTP Address
                client.Port = intServerPortSMTP

                '___Allegati____
                Dim jCount As Integer
                Dim strAttachedfile As String
                ' Attachments are opened from col_Percorso. A missing or locked file throws here,
                ' before anything is sent, and the generic catch reports it.
                For jCount = 0 To dgFileAllegati.RowCount - 1
                    strAttachedfile = dgFileAllegati.Item("col_Percorso", jCount).Value.ToString
                    message.Attachments.Add(New Attachment(strAttachedfile))
                Next
                '_________________

                message.From = New MailAddress(strEmailMittente, strNomeMittente)
                ' From and Sender both carry the account's address and name, and ReplyToList below
                ' adds the same pair.
                message.Sender = New MailAddress(strEmailMittente, strNomeMittente)

                Dim arrayStr As String()
                ' The text is split on ';' only. Pieces for which Len2 returns 0 are skipped, and
                ' every other piece goes to MailAddress. MailAddress throws FormatException on an
                ' address it cannot parse, which ends the whole send in the generic catch before
                ' anything is sent. "A;B;" splits into "A", "B" and an empty last piece.
                arrayStr = txtDestinatario.Text.Split(";"c)

                For i As Integer = 0 To arrayStr.Length - 1
                    ' Writing each piece into the strEmailDestinatario field changes the value
                    ' that #DestinatarioEmail# uses on a later send from this form.
                    strEmailDestinatario = arrayStr(i)
                    Dim strDestinatario As String = strEmailDestinatario
                    If VerificaLunghezzaNulla.Len2(strDestinatario) = 0 Then
                        Continue For
                    Else
                        message.To.Add(New MailAddress(strDestinatario))
                    End If
                Next

                'txtCC.Text
                Dim arrayStrCC As String()
                ' CC and CCN follow the same split-and-skip rule as To.
                arrayStrCC = txtCC.Text.Split(";"c)

                For z As Integer = 0 To arrayStrCC.Length - 1
                    Dim strDestinatarioCC As String = arrayStrCC(z)
                    If VerificaLunghezzaNulla.Len2(strDestinatarioCC) = 0 Then
                        Continue For
                    Else
                        message.CC.Add(New MailAddress(strDestinatarioCC))
                    End If
                Next

                'txtCCN.Text
                Dim arrayStrCCN As String()
                arrayStrCCN = txtCCN.Text.Split(";"c)

                For y As Integer = 0 To arrayStrCCN.Length - 1
                    Dim strDestinatarioCCN As String = arrayStrCCN(y)
                    If VerificaLunghezzaNulla.Len2(strDestinatarioCCN) = 0 Then
                        Continue For
                    Else
                        message.Bcc.Add(New MailAddress(strDestinatarioCCN))
                    End If
                Next

                message.ReplyToList.Add(New MailAddress(strEmailMittente, strNomeMittente))
                message.Subject = strOggetto
                message.SubjectEncoding = System.Text.Encoding.UTF8
                message.Body = strBodyMessaggio
                message.BodyEncoding = System.Text.Encoding.UTF8
                ' The body is sent as plain text: HTML typed into it arrives literally. Only the
                ' RichTextBox's Text was taken, so its formatting is not sent.
                message.IsBodyHtml = False

                'Verifica Richiesta Conferma di Lettura

                If bitConermaDiLettura Then
                    ' Disposition-Notification-To asks the recipient's mail client to send a read
                    ' notification to the sender address. Whether one is sent is up to that
                    ' client.
                    message.Headers.Add("Disposition-Notification-To", strEmailMittente)
                End If

                'Verifica Richiesta Conferma di Ricezione
                If bitInviaConfermaDiRecapito Then
                    ' Return-Receipt-To, together with DeliveryNotificationOptions OnSuccess Or
                    ' OnFailure, asks for a delivery report both on success and on failure. The
                    ' report options take effect only if the SMTP server supports delivery status
                    ' notifications.
                    message.Headers.Add("Return-Receipt-To", strEmailMittente)
                    message.DeliveryNotificationOptions = Mail.DeliveryNotificationOptions.OnSuccess Or Mail.DeliveryNotificationOptions.OnFailure
                End If

                'Imposto la Priorità
                Dim strPriorità As String = Trim(cmbPriorità.Text)
                ' Only the exact texts "Normale", "Bassa" and "Alta" map to a priority; anything
                ' else sends Normal.
                Select Case strPriorità
                    Case "Normale"
                        message.Priority = Mail.MailPriority.Normal
                    Case "Bassa"
                        message.Priority = Mail.MailPriority.Low
                    Case "Alta"
                        message.Priority = Mail.MailPriority.High
                    Case Else
                        message.Priority = Mail.MailPriority.Normal
                End Select

                '__________________________________

                If bitRispostaAsincrona = True Then
                    Dim Token As Object = ""
                    client.SendAsync(message, Token)
                Else
                    ' bitRispostaAsincrona is set False at the top, so this blocking Send is the
                    ' call that runs. The form does not respond until the server accepts the
                    ' message or an exception is thrown.
                    client.Send(message)
                End If


                '*****************INVIO MAIL

                If inttotalemessaggi > 1 Then
                    ' The counter moves only when more than one message is requested. With a total
                    ' of 1 it stays 0, so the loop exits on intContaMessaggi = 0 after one send,
                    ' and the counter is raised to 1 below. With a total of 3 it goes 1, 2, 3 and
                    ' the loop exits on equality after three sends.
                    intContaMessaggi = intContaMessaggi + 1
                End If

                StatoInvio.ProgressBar1.Value = 75
                ' For a single send this reads "Invio 0 di 1", because the counter is raised to 1
                ' only after the loop.
                StatoInvio.Label1.Text = "Invio " & CStr(intContaMessaggi) & " di " & CStr(inttotalemessaggi)

            Loop Until intContaMessaggi = inttotalemessaggi Or StatoMessaggi.Label1.Text = "Annullato" Or intContaMessaggi = 0 Or inttotalemessaggi < 1


            ' Raises the single-send case from 0 to 1 so the equality test below reports
            ' completion. With a total of 0 the counter becomes 1, no branch matches and no
            ' message is shown.
            If intContaMessaggi = 0 Then
                intContaMessaggi = intContaMessaggi + 1
            End If

            ' Me.Visible is normally True while this form is open, so a completed run usually
            ' shows the success box. The second branch runs only when neither window is visible
            ' and updates the progress window alone.
            If intContaMessaggi = inttotalemessaggi And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
                MsgBox(CStr(intContaMessaggi) & " email Inviata/e con successo!", MsgBoxStyle.Information)
            ElseIf intContaMessaggi = inttotalemessaggi And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = False Or Me.Visible = False) Then
                ' The cancel branches report how many messages went out before "Annullato" stopped
                ' the loop, and reset the bar to 0.
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & CStr(intContaMessaggi) & " email"
                StatoInvio.ProgressBar1.Value = 0
            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & CStr(intContaMessaggi) & " email"
                StatoInvio.ProgressBar1.Value = 0
            End If

            StatoMessaggi.Label2.Text = "2"

        Catch smtpEx As System.Net.Mail.SmtpFailedRecipientsException
            ' The failed-recipient exceptions are caught before the general SmtpException because
            ' they derive from it. Reordering the catches would route them to the general message.
            MsgBox("Errore SMTP: " & smtpEx.Message & "", vbExclamation, "attenzione")
        Catch smtpEx As System.Net.Mail.SmtpFailedRecipientException
            MsgBox("Errore SMTP: " & smtpEx.Message & "", vbExclamation, "attenzione")
        Catch ex As System.Net.Mail.SmtpException
            MsgBox("Errore invio mail: " & ex.Message & "", vbExclamation, "attenzione")
        Catch ex As Exception
            MsgBox("Errore invio mail: " & ex.Message & "", vbExclamation, "attenzione")
        Finally
            ' Closing StatoInvio in Finally removes the progress window after success, cancel or
            ' any error.
            StatoInvio.Close()
            message.Dispose()
            client.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as InviaMail, with three differences. A new SmtpClient and MailMessage
    ''' are created on every loop pass. From carries only the address, without the name, and no
    ''' Sender is set. The client's EnableSsl follows the EnableSSL column alone.
    ''' </summary>
    Public Sub test_InviaMail(ByVal strBodyMessaggio As String, ByVal strOggetto As String)
        Dim bitEnableSSL As Boolean
        Dim bitCredenzialiPredefinite As Boolean
        Dim strServerSMTP As String
        Dim intServerPortSMTP As Integer
        Dim bitConermaDiLettura As Boolean = chkConfermaDiLettura.Checked
        Dim bitInviaConfermaDiRecapito As Boolean = chkINviaConfermaDiRecapito.Checked
        Dim bitRispostaAsincrona As Boolean = False

        Dim strUsername As String
        Dim strPassword As String
        Dim strEmailMittente As String
        Dim strNomeMittente As String
        Try
            Dim dtSet As New DataSet
            Dim sSql As String
            sSql = "SELECT * FROM TabServerEmail where IDServerPosta = '" & intIDServerPosta & "'"
            dtSet = cl._DataSet(sSql, "TabServerEmail")

            For indice = 0 To dtSet.Tables(0).Rows.Count - 1
                strEmailMittente = Trim(dtSet.Tables(0).Rows(indice).Item("EmailMIttente").ToString)
                strUsername = Trim((dtSet.Tables(0).Rows(indice).Item("Username").ToString))
                strPassword = Trim((dtSet.Tables(0).Rows(indice).Item("Password").ToString))
                strServerSMTP = Trim(dtSet.Tables(0).Rows(indice).Item("ServerSMTP").ToString)
                intServerPortSMTP = Trim(dtSet.Tables(0).Rows(indice).Item("PortaSMTP").ToString)
                strEmailMittente = dtSet.Tables(0).Rows(indice).Item("EmailMIttente".ToString)
                strNomeMittente = dtSet.Tables(0).Rows(indice).Item("NomeMittente".ToString)

                If dtSet.Tables(0).Rows(indice).Item("EnableSSL") Is DBNull.Value Then
                    bitEnableSSL = Nothing
                Else
                    bitEnableSSL = dtSet.Tables(0).Rows(indice).Item("EnableSSL")
                End If
                ' A DBNull Credenziali leaves the flag False, but the loop below overwrites it in
                ' any case.
                If dtSet.Tables(0).Rows(indice).Item("Credenziali") IsNot DBNull.Value Then
                    bitCredenzialiPredefinite = dtSet.Tables(0).Rows(indice).Item("Credenziali")
                End If
            Next

            Dim IntContaMessaggi As Integer = 0
            Dim intTotaleMessaggi As Integer = CInt(nbrtxt.Text)
            StatoInvio.Show()
            StatoInvio.Visible = True
            StatoInvio.Label1.Text = "Sto Contattando il server"
            StatoMessaggi.Label1.Text = "In Corso..."
            StatoMessaggi.Label2.Text = "1"

            If intTotaleMessaggi < 0 Then
                intTotaleMessaggi = 1
            End If

            Do
                Application.DoEvents()

                StatoInvio.ProgressBar1.Value = 25

                ' bitCredenzialiPredefinite is recomputed from bitEnableSSL and then used only as
                ' EnableSsl. The Credenziali column therefore has no effect in this method.
                If bitEnableSSL = True Then
                    bitCredenzialiPredefinite = True
                Else
                    bitCredenzialiPredefinite = False
                End If


                Dim client As New SmtpClient() With {.Host = strServerSMTP, .Port = intServerPortSMTP, .Credentials = New System.Net.NetworkCredential(strUsername, strPassword), .EnableSsl = bitCredenzialiPredefinite, .UseDefaultCredentials = False}
                Dim message = New MailMessage()
                ' From has no display name here; the name appears only in the Reply-To entry.
                message.From = New MailAddress(strEmailMittente)

                '___Allegati____
                Dim jCount As Integer
                Dim strAttachedfile As String
                For jCount = 0 To dgFileAllegati.RowCount - 1
                    strAttachedfile = dgFileAllegati.Item("col_Percorso", jCount).Value.ToString
                    message.Attachments.Add(New Attachment(strAttachedfile))
                Next
                '_________________

                Dim arrayStr As String()
                arrayStr = txtDestinatario.Text.Split(";"c)

                For i As Integer = 0 To arrayStr.Length - 1
                    strEmailDestinatario = arrayStr(i)
                    Dim strDestinatario As String = strEmailDestinatario
                    If VerificaLunghezzaNulla.Len2(strDestinatario) = 0 Then
                        Continue For
                    Else
                        message.To.Add(New MailAddress(strDestinatario))
                    End If
                Next

                Dim arrayStrCC As String()
                arrayStrCC = txtCC.Text.Split(";"c)
                For z As Integer = 0 To arrayStrCC.Length - 1
                    Dim strDestinatarioCC As String = arrayStrCC(z)
                    If VerificaLunghezzaNulla.Len2(strDestinatarioCC) = 0 Then
                        Continue For
                    Else
                        message.CC.Add(New MailAddress(strDestinatarioCC))
                    End If
                Next

                Dim arrayStrCCN As String()
                arrayStrCCN = txtCCN.Text.Split(";"c)
                For y As Integer = 0 To arrayStrCCN.Length - 1
                    Dim strDestinatarioCCN As String = arrayStrCCN(y)
                    If VerificaLunghezzaNulla.Len2(strDestinatarioCCN) = 0 Then
                        Continue For
                    Else
                        message.Bcc.Add(New MailAddress(strDestinatarioCCN))
                    End If
                Next

                message.ReplyToList.Add(New MailAddress(strEmailMittente, strNomeMittente))
                message.Subject = strOggetto
                message.SubjectEncoding = Encoding.UTF8
                message.Body = strBodyMessaggio
                message.BodyEncoding = Encoding.UTF8
                message.IsBodyHtml = False
                'Verifica Richiesta Conferma di Lettura
                If bitConermaDiLettura Then
                    message.Headers.Add("Disposition-Notification-To", strEmailMittente)
                End If

                'Verifica Richiesta Conferma di Ricezione
                If bitInviaConfermaDiRecapito Then
                    message.Headers.Add("Return-Receipt-To", strEmailMittente)
                    message.DeliveryNotificationOptions = Mail.DeliveryNotificationOptions.OnSuccess Or Mail.DeliveryNotificationOptions.OnFailure
                End If

                'Imposto la Priorità
                Dim strPriorità As String = Trim(cmbPriorità.Text)
                Select Case strPriorità
                    Case "Normale"
                        message.Priority = Mail.MailPriority.Normal
                    Case "Bassa"
                        message.Priority = Mail.MailPriority.Low
                    Case "Alta"
                        message.Priority = Mail.MailPriority.High
                    Case Else
                        message.Priority = Mail.MailPriority.Normal
                End Select

                '__________________________________
                If bitRispostaAsincrona Then
                    Dim Token As Object = ""
                    client.SendAsync(message, Token)
                Else
                    client.Send(message)
                End If

                '*****************INVIO MAIL

                If intTotaleMessaggi > 1 Then
                    IntContaMessaggi = IntContaMessaggi + 1
                End If

                StatoInvio.ProgressBar1.Value = 75
                StatoInvio.Label1.Text = "Invio " & CStr(IntContaMessaggi) & " di " & CStr(intTotaleMessaggi)

            Loop Until IntContaMessaggi = intTotaleMessaggi Or StatoMessaggi.Label1.Text = "Annullato" Or IntContaMessaggi = 0 Or intTotaleMessaggi < 1

            If IntContaMessaggi = 0 Then
                IntContaMessaggi = IntContaMessaggi + 1
            End If

            If IntContaMessaggi = intTotaleMessaggi And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
                MsgBox(CStr(IntContaMessaggi) & " email Inviata/e con successo!", MsgBoxStyle.Information)
            ElseIf IntContaMessaggi = intTotaleMessaggi And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & CStr(IntContaMessaggi) & " email"
                StatoInvio.ProgressBar1.Value = 0
            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & CStr(IntContaMessaggi) & " email"
                StatoInvio.ProgressBar1.Value = 0
            End If

            StatoMessaggi.Label2.Text = "2"

        Catch smtpEx As System.Net.Mail.SmtpFailedRecipientsException
            MsgBox("Errore SMTP: " & smtpEx.Message & "", vbExclamation, "attenzione")
        Catch smtpEx As System.Net.Mail.SmtpFailedRecipientException
            MsgBox("Errore SMTP: " & smtpEx.Message & "", vbExclamation, "attenzione")
        Catch ex As System.Net.Mail.SmtpException
            MsgBox("Errore invio mail: " & ex.Message & "", vbExclamation, "attenzione")
        Catch ex As Exception
            MsgBox("Errore invio mail: " & ex.Message & "", vbExclamation, "attenzione")
        Finally
            StatoInvio.Close()
        End Try
    End Sub

 
    ''' <summary>
    ''' Opens the e-mail settings form with bitRegistra False, the counterpart of the call with True
    ''' in MnuInviaConEvraLix_Click.
    ''' </summary>
    Private Sub btnConfigurazione_Click(sender As Object, e As EventArgs)
        Dim VistaConfigPosta As New frmImpostazioniEmail
        VistaConfigPosta.Owner = Me
        VistaConfigPosta.bitRegistra = False
        VistaConfigPosta.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every focus handler in this form, for the priority box and for the text fields, pairs
    ''' YellowColor on GotFocus with WhiteColor on LostFocus for the same control.
    ''' </summary>
    Private Sub cmbPriorità_GotFocus(sender As Object, e As EventArgs) Handles cmbPriorità.GotFocus
        VariabiliGlobali.YellowColor(cmbPriorità)
    End Sub

    Private Sub cmbPriorità_LostFocus(sender As Object, e As EventArgs) Handles cmbPriorità.LostFocus
        VariabiliGlobali.WhiteColor(cmbPriorità)
    End Sub

    ''' <summary>
    ''' intElementoSel is shared through VariabiliGlobali. It is cleared before the contact list
    ''' opens, so a value present after visElencoNominativiPerDoc returns marks a selection. It is
    ''' cleared again at the end so the next picker starts empty. btnCC and btnCCN repeat this logic
    ''' for their own boxes.
    ''' </summary>
    Private Sub btnDestinatario_Click(sender As Object, e As EventArgs) Handles btnDestinatario.Click
        VariabiliGlobali.intElementoSel = Nothing
        AperturaForm.visElencoNominativiPerDoc(Me, Nothing, Nothing)
        Dim strDestinatario As String = txtDestinatario.Text
        ' With no selection, the box keeps the text it already had.
        If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then
            If VerificaLunghezzaNulla.Len2(strDestinatario) = Nothing Then
                txtDestinatario.Text = Nothing
            Else
                txtDestinatario.Text = strDestinatario
            End If
        Else
            ' The chosen contact's Email is appended, followed by "; ", only if it is not empty
            ' and not already in the box. Each ';'-separated entry is compared, trimmed and
            ' case-sensitive, with the selected address.
            Dim strstrDestinatarioSel As String = VariabiliGlobali.cl.sqlScalar_str("select Email from ANAGRAFICA WHERE IDAnagrafica = '" & VariabiliGlobali.intElementoSel & "'")
            If VerificaLunghezzaNulla.Len2(strstrDestinatarioSel) <> Nothing Then
                If ContieneIndirizzo(strDestinatario, strstrDestinatarioSel) = False Then
                    txtDestinatario.Text = strDestinatario & strstrDestinatarioSel & "; "
                End If
            End If
        End If
        VariabiliGlobali.intElementoSel = Nothing
    End Sub

    Private Function ContieneIndirizzo(ByVal strTesto As String, ByVal strIndirizzo As String) As Boolean
        For Each strParte As String In strTesto.Split(";"c)
            If Trim(strParte) = Trim(strIndirizzo) Then Return True
        Next
        Return False
    End Function

    Private Sub btnCC_Click(sender As Object, e As EventArgs) Handles btnCC.Click
        VariabiliGlobali.intElementoSel = Nothing
        AperturaForm.visElencoNominativiPerDoc(Me, Nothing, Nothing)
        Dim strDestinatario As String = txtCC.Text
        If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then
            If VerificaLunghezzaNulla.Len2(strDestinatario) = Nothing Then
                txtCC.Text = Nothing
            Else
                txtCC.Text = strDestinatario
            End If
        Else
            Dim strstrDestinatarioSel As String = VariabiliGlobali.cl.sqlScalar_str("select Email from ANAGRAFICA WHERE IDAnagrafica = '" & VariabiliGlobali.intElementoSel & "'")
            If VerificaLunghezzaNulla.Len2(strstrDestinatarioSel) <> Nothing Then
                If ContieneIndirizzo(strDestinatario, strstrDestinatarioSel) = False Then
                    txtCC.Text = strDestinatario & strstrDestinatarioSel & "; "
                End If
            End If
        End If
        VariabiliGlobali.intElementoSel = Nothing
    End Sub

    Private Sub btnCCN_Click(sender As Object, e As EventArgs) Handles btnCCN.Click
        VariabiliGlobali.intElementoSel = Nothing
        AperturaForm.visElencoNominativiPerDoc(Me, Nothing, Nothing)
        Dim strDestinatario As String = txtCCN.Text
        If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then
            If VerificaLunghezzaNulla.Len2(strDestinatario) = Nothing Then
                txtCCN.Text = Nothing
            Else
                txtCCN.Text = strDestinatario
            End If
        Else
            Dim strstrDestinatarioSel As String = VariabiliGlobali.cl.sqlScalar_str("select Email from ANAGRAFICA WHERE IDAnagrafica = '" & VariabiliGlobali.intElementoSel & "'")
            If VerificaLunghezzaNulla.Len2(strstrDestinatarioSel) <> Nothing Then
                If ContieneIndirizzo(strDestinatario, strstrDestinatarioSel) = False Then
                    txtCCN.Text = strDestinatario & strstrDestinatarioSel & "; "
                End If
            End If
        End If
        VariabiliGlobali.intElementoSel = Nothing
    End Sub

    ''' <summary>
    ''' Lets the user pick one file of any type and adds it to the attachments grid through
    ''' AllegaFIle. Cancelling the dialog adds nothing.
    ''' </summary>
    Private Sub btnAllegati_Click(sender As Object, e As EventArgs) Handles btnAllegati.Click
        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim strPathEFileOrigine As String
            Dim strNomeFileOrigine As String
            Try
                ' FileName is the full path and SafeFileName only the name with its extension. The
                ' path goes to col_Percorso and the name to the visible column.
                strPathEFileOrigine = OpenFileDialog1.FileName
                strNomeFileOrigine = OpenFileDialog1.SafeFileName
                Dim origine As Integer = strPathEFileOrigine.Length
                Dim currentPos As Integer = strNomeFileOrigine.Length
                Dim CaratteriDaEliminare As Integer = (origine - currentPos)
                OpenFileDialog1.FileName.Remove((CaratteriDaEliminare - 1), (currentPos + 1))
                ' For a String, = Nothing is also True for an empty string, so an empty path
                ' leaves without adding a row.
                If strPathEFileOrigine = Nothing Then
                    Exit Sub
                End If
            Catch ex As Exception
                Throw ex
            End Try
            AllegaFIle(strPathEFileOrigine, strNomeFileOrigine)
        End If

    End Sub
    ''' <summary>
    ''' AllowUserToAddRows is False, so the grid has no placeholder row and RowCount read before
    ''' Rows.Add equals the index of the new row. With two attachments present, the new row is index
    ''' 2 and its col_IDallegato is 2. Both send paths attach whatever col_Percorso holds, so
    ''' callers must pass a full file path.
    ''' </summary>
    Public Sub AllegaFIle(ByVal strPathEFileOrigine As String, ByVal strNomeFileOrigine As String)
        Dim iCount As Integer
        iCount = dgFileAllegati.RowCount

        dgFileAllegati.Rows.Add()
        dgFileAllegati.Item("col_IDallegato", iCount).Value = CInt(iCount)
        dgFileAllegati.Item("col_Percorso", iCount).Value = CStr(strPathEFileOrigine)
        dgFileAllegati.Item("col_NomeFile", iCount).Value = CStr((strNomeFileOrigine))
    End Sub
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        ' Comparing Rows.Count with Nothing tests for a non-zero count. Row and column come from
        ' CurrentRow and CurrentCell, which the click has already moved. Only a click in the
        ' col_EliminaAllegato column asks to remove that row, and only after the user confirms.
        If dgFileAllegati.Rows.Count <> Nothing Then
            Dim currentRow As Integer
            currentRow = dgFileAllegati.CurrentRow.Index
            Dim colonnattuale As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            If dgFileAllegati.Rows(currentRow).Cells("col_EliminaAllegato").ColumnIndex = colonnattuale Then
                If MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    dgFileAllegati.Rows.RemoveAt(currentRow)
                End If
            End If
        End If
    End Sub

    Private Sub txtDestinatario_GotFocus(sender As Object, e As EventArgs) Handles txtDestinatario.GotFocus
        VariabiliGlobali.YellowColor(txtDestinatario)
    End Sub

    Private Sub txtDestinatario_LostFocus(sender As Object, e As EventArgs) Handles txtDestinatario.LostFocus
        VariabiliGlobali.WhiteColor(txtDestinatario)
    End Sub

    Private Sub txtCC_GotFocus(sender As Object, e As EventArgs) Handles txtCC.GotFocus
        VariabiliGlobali.YellowColor(txtCC)
    End Sub

    Private Sub txtCC_LostFocus(sender As Object, e As EventArgs) Handles txtCC.LostFocus
        VariabiliGlobali.WhiteColor(txtCC)
    End Sub

    Private Sub txtCCN_GotFocus(sender As Object, e As EventArgs) Handles txtCCN.GotFocus
        VariabiliGlobali.YellowColor(txtCCN)
    End Sub

    Private Sub txtCCN_LostFocus(sender As Object, e As EventArgs) Handles txtCCN.LostFocus
        VariabiliGlobali.WhiteColor(txtCCN)
    End Sub

    Private Sub txtOggetto_GotFocus(sender As Object, e As EventArgs) Handles txtOggetto.GotFocus
        VariabiliGlobali.YellowColor(txtOggetto)
    End Sub

    Private Sub txtOggetto_LostFocus(sender As Object, e As EventArgs) Handles txtOggetto.LostFocus
        VariabiliGlobali.WhiteColor(txtOggetto)
    End Sub

    Private Sub txtTestoEmail_GotFocus(sender As Object, e As EventArgs) Handles txtTestoEmail.GotFocus
        VariabiliGlobali.YellowColor(txtTestoEmail)
    End Sub

    Private Sub txtTestoEmail_LostFocus(sender As Object, e As EventArgs) Handles txtTestoEmail.LostFocus
        VariabiliGlobali.WhiteColor(txtTestoEmail)
    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the DestinatariPredefiniti text of the account in intIDServerPosta, as one chunk
    ''' followed by "; ", unless it is empty or already in the box. If that text holds several
    ''' ';'-separated addresses, they are split only at SMTP send time; Outlook receives the text
    ''' unchanged.
    ''' </summary>
    Private Sub lnkDestinatariPredef_Click(sender As Object, e As EventArgs) Handles lnkDestinatariPredef.Click
        Dim strDestinatario As String = txtDestinatario.Text
        Dim strstrDestinatarioSel As String = VariabiliGlobali.cl.sqlScalar_str("select DestinatariPredefiniti from TabServerEmail WHERE IDServerPosta = '" & intIDServerPosta & "'")
        If VerificaLunghezzaNulla.Len2(strstrDestinatarioSel) <> Nothing Then
            If ContieneIndirizzo(strDestinatario, strstrDestinatarioSel) = False Then
                txtDestinatario.Text = strDestinatario & strstrDestinatarioSel & "; "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the To link, using DestinatariPredefinitiCcn and the CCN box.
    ''' </summary>
    Private Sub lnkDestinatariCCnPredef_Click(sender As Object, e As EventArgs) Handles lnkDestinatariCCnPredef.Click
        Dim strDestinatarioCCN As String = txtCCN.Text
        Dim strstrDestinatarioSel As String = VariabiliGlobali.cl.sqlScalar_str("select DestinatariPredefinitiCcn from TabServerEmail WHERE IDServerPosta = '" & intIDServerPosta & "'")
        If VerificaLunghezzaNulla.Len2(strstrDestinatarioSel) <> Nothing Then
            If strDestinatarioCCN.Contains(strstrDestinatarioSel) = Nothing Then
                txtCCN.Text = strDestinatarioCCN & strstrDestinatarioSel & "; "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the template list as a dialog owned by this form, with no customer, name or address
    ''' set. ImpostazioniPerSceltaModelloPerInvioPdf is called before ShowDialog, so that form is
    ''' set up before it appears.
    ''' </summary>
    Private Sub btnModelliEmail_Click(sender As Object, e As EventArgs) Handles btnModelliEmail.Click
        Dim VisModelliEmail As New FrmModelliEmail
        VisModelliEmail.Owner = Me
        VisModelliEmail.IDClientePerEmail = Nothing
        VisModelliEmail.strNOminativoDestinatario = ""
        VisModelliEmail.strEmailDestinatario = ""
        VisModelliEmail.ImpostazioniPerSceltaModelloPerInvioPdf()
        VisModelliEmail.ShowDialog()
    End Sub
End Class
