Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Text
Imports System.Net.Mail
Imports System.Net
Imports System.IO

''' <summary>
''' Form for keeping e-mail templates and sending one to a single recipient. Picking a row in
''' dgElenco loads that template's subject, body and attachment list; leaving either text box writes
''' them back; the send button offers Outlook or the stored SMTP account. A caller fills the public
''' recipient fields before showing the form. The caller may also switch it into template-picking
''' mode with ImpostazioniPerSceltaModelloPerInvioPdf.
''' </summary>
Public Class FrmModelliEmail

    Private EmailSelezionata As Integer
    ''' <summary>
    ''' Key into ANAGRAFICA used only when the body holds #DestinatarioPartitaIva#,
    ''' #DestinatarioCodiceFiscale# or #DestinatarioIndirizzo#; with 0 or an unknown key those
    ''' lookups feed whatever comes back into the text.
    ''' </summary>
    Public IDClientePerEmail As Integer
    ''' <summary>
    ''' Recipient address set by the caller. It is checked by ModVerificaURL_Email.ValidaEmail
    ''' before anything is sent, becomes the To address on both send paths, and replaces
    ''' #DestinatarioEmail#.
    ''' </summary>
    Public strEmailDestinatario As String
    ''' <summary>
    ''' Recipient name, used to replace #DestinatarioNome# and as the display name of the SMTP To
    ''' address.
    ''' </summary>
    Public strNOminativoDestinatario As String
    Public intIDTabella As Integer
    ''' <summary>
    ''' Value written to TabFileAllegati.NomeTabella alongside the template ID, so attachment rows
    ''' of templates are told apart from attachments of other tables sharing the same IDTabella
    ''' numbers. Loading and deleting both filter on this pair.
    ''' </summary>
    Public NomeTabella As String = "TabModelliEmail"
    Public _PathCartellaClienteLocale As String
    ''' <summary>
    ''' ID of the template whose row was last entered in dgElenco. The attachment grid, the
    ''' default-template checkbox, the attachments form and the "Scegli Modello" hand-back all read
    ''' it, so it must be set by dgElenco_RowEnter before any of them run.
    ''' </summary>
    Public _idModelloEmail As Integer
    Public FormPadre As String
    ''' <summary>
    ''' Scratch list of attachment IDs gathered by ELiminaEllegato. It is cleared at the start, on
    ''' every cancel and at the end, so nothing carries over between calls.
    ''' </summary>
    Dim collFileSelect As New Collection
    ''' <summary>
    ''' Name of the text box that was right-clicked last ("txtOggetto" or "txtTestoEmail"). The tag
    ''' menu handlers paste only into the box named here, and paste nowhere while it is still unset.
    ''' </summary>
    Private _copiaTagIn As String
    ''' <summary>
    ''' Binds the template list first, then defaults the priority. The read-receipt box starts from
    ''' the flag of the default mail account. BitConferma turns into the text "True" when
    ''' concatenated, so the filter reads Predefinito ='True'.
    ''' </summary>
    Private Sub FrmModelliEmail_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        popolaDGElenco()
        cmbPriorità.Text = "Normale"
        Dim BitConferma As Boolean = True
        Dim bitConfermaEmail As Boolean = cl.sqlScalar_bit("SELECT ConfermaDiLettura FROM TabServerEmail WHERE Predefinito ='" & BitConferma & "'")
        chkConfermaDiLettura.Checked = bitConfermaEmail
    End Sub
    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Switches the form from sending to choosing a template. The send-only controls and the
    ''' attachment panel are hidden. btnConfigurazione is relabelled, and btnConfigurazione_Click
    ''' tests that exact text to take the picking branch. The height 425 stretches the body box from
    ''' y=80 to y=505, inside the 516-pixel panel, over the space the attachment panel used.
    ''' </summary>
    Public Sub ImpostazioniPerSceltaModelloPerInvioPdf()
        grpAllegati.Visible = False
        chkConfermaDiLettura.Visible = False
        chkINviaConfermaDiRecapito.Visible = False
        lblPriorità.Visible = False
        cmbPriorità.Visible = False
        btnInviaEmail.Visible = False
        btnConfigurazione.Text = "Scegli Modello"
        txtTestoEmail.Height = 425
        btnConfigurazione.Image = My.Resources.img_apply
        chkModelloPredef.Visible = True
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is off, so only the designer columns appear. ID and ModelloEmail pick
    ''' their values by DataPropertyName, and "seleziona" stays an unbound image column. The table
    ''' name passed in must match DataMember, or the grid shows nothing.
    ''' </summary>
    Public Sub popolaDGElenco()
        Dim Ds As New DataSet
        Ds = cl._DataSet("select * from TabModelliEmail", "TabModelliEmail")
        dgElenco.AutoGenerateColumns = False
        dgElenco.DataSource = Ds
        dgElenco.DataMember = "TabModelliEmail"

    End Sub
    ''' <summary>
    ''' Opens the send menu just above the send button. The X is the button's own X inside
    ''' panPulsanti. The Y is the panel's top minus the button height: with the designer sizes that
    ''' is 525 - 40 = 485, in form coordinates because the menu is shown relative to Me.
    ''' </summary>
    Private Sub btnInviaEmail_Click(sender As Object, e As EventArgs) Handles btnInviaEmail.Click
        Dim NewX As Integer = btnInviaEmail.Location.X
        Dim NewY As Integer = panPulsanti.Location.Y - +btnInviaEmail.Height
        MenuOpzioniEmail.Show(Me, NewX, NewY)

    End Sub
    ''' <summary>
    ''' Runs whenever a row becomes current, including rows selected by code. The method marks the
    ''' row, records its ID in _idModelloEmail, reloads subject and body from the database rather
    ''' than from the grid, and then rebuilds the attachment grid for that ID.
    ''' </summary>
    Private Sub dgElenco_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.RowEnter
        If dgElenco.Rows.Count = 0 Then Exit Sub
        Dim intTotRow As Integer = e.RowIndex
        ' All rows are reset to the unselected icon first, so only the entered row shows the
        ' selected image.
        For y As Integer = 0 To dgElenco.RowCount - 1
            dgElenco.Item("seleziona", y).Value = My.Resources.img_SelectFalse
        Next
        dgElenco.Item("seleziona", intTotRow).Value = My.Resources.img_select1
        Dim idModello As Integer = dgElenco.Item("ID", intTotRow).Value
        _idModelloEmail = idModello
        Dim Sql As String = "select * from TabModelliEmail where ID ='" & idModello & "'"
        Dim Ds As New DataSet
        Ds = cl._DataSet(Sql, "TabModelliEmail")
        ' The query is filtered by a single ID. If several rows came back, the text boxes would
        ' keep the last one's values.
        For cont3 As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            txtOggetto.Text = Ds.Tables(0).Rows(cont3).Item("Oggetto").ToString
            txtTestoEmail.Text = Ds.Tables(0).Rows(cont3).Item("TestoEmail").ToString
        Next

        PopolaDatagridAllegatiEmail(_idModelloEmail)
    End Sub
    ''' <summary>
    ''' Clicking this button takes focus away from a text box being edited. That raises Validated,
    ''' so the current template is saved before the boxes are cleared here. The new row is inserted
    ''' with an empty subject, body and attachment path, ready to be filled in.
    ''' </summary>
    Private Sub btnNuovoModello_Click(sender As Object, e As EventArgs) Handles btnNuovoModello.Click ' aggiungi
        Dim NomeNuovoModello As String = InputBox("Inserire la descrizione del modello di E-mail: ", "Descrizione / Modello E-mail")

        ' InputBox returns an empty string both on Cancel and on empty input, and either case
        ' stops here without inserting. The boxes keep the current template.
        If NomeNuovoModello = "" Or Len2(NomeNuovoModello) = 0 Then Exit Sub
        txtOggetto.Clear()
        txtTestoEmail.Clear()
        Dim strsqlInsert As String
        strsqlInsert = "INSERT INTO TabModelliEmail ([ModelloEmail],[Oggetto], [TestoEmail], [PathPredefinitoAllegato]) " _
                        & "VALUES (@ModelloEmail, @Oggetto, @TestoEmail, @PathPredefinitoAllegato) "
        ' The insert uses parameters and its own connection. A failure is only shown to the user,
        ' and the list is reloaded either way.
        Using connection As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlCommand(strsqlInsert, connection)
            command.Parameters.AddWithValue("@ModelloEmail", Trim(NomeNuovoModello))
            command.Parameters.AddWithValue("@Oggetto", "")
            command.Parameters.AddWithValue("@TestoEmail", "")
            command.Parameters.AddWithValue("@PathPredefinitoAllegato", "")

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        popolaDGElenco()
        ' After reloading, the last grid row is taken as the new template. Column 1 is used
        ' because column 0 (ID) is hidden, and a hidden cell cannot become the current cell.
        ' Setting CurrentCell raises RowEnter, which loads the new, empty template.
        Dim numRowUltimo As Integer = dgElenco.Rows.Count - 1
        dgElenco.CurrentCell = dgElenco(1, numRowUltimo)
        txtOggetto.Focus()
    End Sub

    Private Sub txtOggetto_GotFocus(sender As Object, e As EventArgs) Handles txtOggetto.GotFocus
        YellowColor(txtOggetto)
    End Sub

    Private Sub txtOggetto_LostFocus(sender As Object, e As EventArgs) Handles txtOggetto.LostFocus
        WhiteColor(txtOggetto)
    End Sub

    Private Sub txtTestoEmail_GotFocus(sender As Object, e As EventArgs) Handles txtTestoEmail.GotFocus
        YellowColor(txtTestoEmail)
    End Sub

    Private Sub txtTestoEmail_LostFocus(sender As Object, e As EventArgs) Handles txtTestoEmail.LostFocus
        WhiteColor(txtTestoEmail)
    End Sub

    Private Sub btnSalvaModello_Click(sender As Object, e As EventArgs)
        SalvaMOdello()
    End Sub
    ''' <summary>
    ''' Writes the trimmed subject and body over the template in the grid's current row. It is
    ''' called whenever either text box loses focus, so the boxes must always hold the text of that
    ''' same row. RowEnter keeps them in step. With an empty list there is nothing to update and it
    ''' returns.
    ''' </summary>
    Public Sub SalvaMOdello()
        If dgElenco.Rows.Count = 0 Then Exit Sub
        Dim numRow As Integer = dgElenco.CurrentRow.Index
        Dim numRowUltimo As Integer = dgElenco.Rows.Count - 1
        Dim idmodello As Integer = dgElenco("ID", numRow).Value
        Dim strOggetto As String = Trim(txtOggetto.Text)
        Dim strTestoEmail As String = Trim(txtTestoEmail.Text)
        Dim strsqlUpdate As String
        ' Only Oggetto and TestoEmail are updated. The template name and PathPredefinitoAllegato
        ' keep the values set at insert.
        strsqlUpdate = "UPDATE TabModelliEmail SET [Oggetto] = @Oggetto , [TestoEmail] = @TestoEmail  WHERE ID = '" & idmodello & "'"
        Using connection As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlCommand(strsqlUpdate, connection)
            command.Parameters.AddWithValue("@Oggetto", Trim(strOggetto))
            command.Parameters.AddWithValue("@TestoEmail", Trim(strTestoEmail))
            Try
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' On Yes, deletes the template and then every TabFileAllegati row paired with its ID and
    ''' NomeTabella, so no attachment rows stay linked to a removed template. Then the list is
    ''' reloaded, both text boxes are cleared and then refilled from the row that becomes current.
    ''' </summary>
    Private Sub btnEliminaModello_Click(sender As Object, e As EventArgs) Handles btnEliminaModello.Click
        If dgElenco.RowCount = 0 Then Exit Sub
        Dim IN1 As String
        IN1 = CStr(MessageBox.Show("Vuoi eliminare il modello selezionato?", "Conferma eliminazione", MessageBoxButtons.YesNo))
        Select Case IN1
            Case vbYes
                Dim numRow As Integer = dgElenco.CurrentRow.Index
                Dim idmodello As Integer = dgElenco("ID", numRow).Value
                Dim strSql As String
                strSql = "DELETE FROM TabModelliEmail  WHERE ID = '" & idmodello & "'"
                cl._sql_comando(strSql, "")
                cl._sql_comando("DELETE FROM TabFileAllegati WHERE IDTabella ='" & idmodello & "' AND NomeTabella ='" & NomeTabella & "'", "")
                dgElenco.CurrentCell = dgElenco(1, numRow)
                popolaDGElenco()
                txtOggetto.Clear()
                txtTestoEmail.Clear()
                If dgElenco.CurrentRow IsNot Nothing Then
                    dgElenco_RowEnter(dgElenco, New DataGridViewCellEventArgs(1, dgElenco.CurrentRow.Index))
                End If

            Case vbNo
        End Select

    End Sub
    ''' <summary>
    ''' Deletes the attachments selected in dgFileAllegati. The IDs are read from column 0, which is
    ''' col_IDallegato. One selected row gets a single confirmation; several get a confirmation that
    ''' shows the count. Either way the grid is rebuilt from the database afterwards.
    ''' </summary>
    Public Sub ELiminaEllegato()
        Dim rowIndex As Integer
        Dim conta As Integer
        Try
            If dgFileAllegati.RowCount = 0 Then
                Exit Sub
            End If
            collFileSelect.Clear()

            For Each row As DataGridViewRow In dgFileAllegati.SelectedRows
                ' rowIndex holds the attachment ID, not a grid index. In the single-row branch,
                ' the delete uses the last ID read by this loop.
                rowIndex = CInt(row.Cells(0).Value)
                collFileSelect.Add(rowIndex)
            Next row
            If collFileSelect.Count = 0 Then
                Exit Sub
            End If

            If collFileSelect.Count = 1 Then
                Dim _ris2 As DialogResult
                _ris2 = MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If _ris2 = Windows.Forms.DialogResult.Yes Then
                    cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & rowIndex & "'", Nothing)
                    PopolaDatagridAllegatiEmail(_idModelloEmail)

                Else
                    collFileSelect.Clear()
                    Exit Sub
                End If
            Else
                Dim _ris2 As DialogResult
                _ris2 = MessageBox.Show("Procedere con l'eliminazione delle " & collFileSelect.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If _ris2 = Windows.Forms.DialogResult.Yes Then
                    For Each strId In collFileSelect
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & strId & "'", Nothing)
                    Next
                    PopolaDatagridAllegatiEmail(_idModelloEmail)
                Else
                    collFileSelect.Clear()
                    Exit Sub
                End If
            End If
            collFileSelect.Clear()

        Catch ex As Exception
            ' Any error in reading the cells or deleting is reported in a message box and not
            ' raised further.
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a file with the application Windows associates with it. A missing path gets its own
    ''' message. Any exception from Process.Start is reported as a missing associated application,
    ''' whatever its real cause.
    ''' </summary>
    Public Sub ApriFileSelezionato(strPathFile As String)
        Try
            If (System.IO.File.Exists(strPathFile) = False) Then
                MessageBox.Show("Il file nel percorso " & strPathFile & vbCrLf & "non esiste!")
            Else
                Process.Start(strPathFile)
            End If
        Catch ex As Exception
            MessageBox.Show("Nessuna applicazione associata al file specificato")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the unbound attachment grid from TabFileAllegati for the given template ID and this
    ''' form's NomeTabella. It then syncs the default-template checkbox. The checkbox uses
    ''' _idModelloEmail, not the parameter, so both should name the same template.
    ''' </summary>
    Public Sub PopolaDatagridAllegatiEmail(intIDModello As Integer)
        dgFileAllegati.Rows.Clear()
        Dim idAllegato As Integer
        Dim pathAllegato As String
        Dim nomeFileAllegato As String
        Dim nomeTabella As String
        Dim IDTabella As Integer
        Dim bitexportFattPA As Boolean
        Dim i As Integer = 0
        Dim Ds As DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & intIDModello & "' AND NomeTabella = '" & Me.NomeTabella & "'", "TabFileAllegati")
        For s As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            idAllegato = CInt(Ds.Tables(0).Rows(s).Item("IDallegato"))
            pathAllegato = Ds.Tables(0).Rows(s).Item("Percorso").ToString
            nomeFileAllegato = Ds.Tables(0).Rows(s).Item("NomeFile").ToString
            nomeTabella = Ds.Tables(0).Rows(s).Item("NomeTabella").ToString
            IDTabella = CInt(Ds.Tables(0).Rows(s).Item("IDTabella"))
            ' A NULL EsportaInFattPA is shown as unchecked, not as an error.
            If Ds.Tables(0).Rows(s).Item("EsportaInFattPA") Is DBNull.Value Then
                bitexportFattPA = False
            Else
                bitexportFattPA = CBool(Ds.Tables(0).Rows(s).Item("EsportaInFattPA"))
            End If
            ' AllowUserToAddRows is False, so RowCount before Add equals the index the new row
            ' will get. With two rows already present, i = 2 and the added row is row 2. The i +=
            ' 1 below is overwritten on the next pass.
            i = dgFileAllegati.RowCount()
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", i).Value = idAllegato
            dgFileAllegati.Item("col_Percorso", i).Value = pathAllegato
            dgFileAllegati.Item("col_NomeFile", i).Value = nomeFileAllegato
            dgFileAllegati.Item("col_NomeTabella", i).Value = nomeTabella
            dgFileAllegati.Item("col_IDTabella", i).Value = IDTabella
            dgFileAllegati.Item("col_ExpInFattPA", i).Value = bitexportFattPA
            i += 1
        Next
        ' TAB_PARAMETRI stores one default template ID, and the box is ticked only when it equals
        ' the current template. Setting Checked from code does not raise Click, so this sync never
        ' writes back through chkModelloPredef_Click.
        Dim idModelloPred As Integer = cl._sqlScalar_int("SELECT IDModEmailPredefPdfNominativo FROM TAB_PARAMETRI", Nothing)
        If _idModelloEmail = idModelloPred Then
            chkModelloPredef.Checked = True
        Else
            chkModelloPredef.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The Outlook path does not use a mail account record, so 0 is passed as the server ID.
    ''' </summary>
    Private Sub MnuInviaConOutllok_Click(sender As Object, e As EventArgs) Handles MnuInviaConOutllok.Click
        _InviaEmailSpecifica("Outlook", 0)

    End Sub

    Private Sub MnuInviaConEvraLix_Click(sender As Object, e As EventArgs) Handles MnuInviaConEvraLix.Click
        '------------------Invio con server Definito dall'utente
        Dim intContaAccountreg As Integer = cl.sqlScalar_bit("SELECT COUNT(IDServerPosta) FROM TabServerEmail ")
        ' The send goes ahead only when at least one account exists and one is marked as default.
        ' Each of the two missing cases opens a form of its own and ends this click without
        ' sending; the user must choose the send item again.
        Dim intContaAccountRegistratoPredef As Integer = cl.sqlScalar_bit("SELECT COUNT(IDServerPosta) FROM TabServerEmail WHERE Predefinito = 'True'")
        'Esiste account Registrato ed account predefinito 
        'selezionabile ed utilizzabile per invio
        If intContaAccountreg = 0 Then
            Dim msgbxn As Integer
            msgbxn = MessageBox.Show("Nessun account di posta registrato per l'invio" & _
            vbCrLf & "Registrare un account prima di procedere", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' With no account at all, the settings form opens in registration mode (bitRegistra =
            ' True).
            Dim Reg As New frmImpostazioniEmail
            Reg.Owner = Me
            Reg.bitRegistra = True
            Reg.ShowDialog()
            Exit Sub
        ElseIf intContaAccountreg <> 0 And intContaAccountRegistratoPredef = 0 Then
            Dim msgbxn As Integer
            msgbxn = MessageBox.Show("Nessun account di posta predefinito per l'invio" & _
            vbCrLf & "Specificare un account prima di procedere", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' With accounts but no default, the account list opens with its select button labelled
            ' "Invia E-mail".
            Dim SelAcc As New FrmAccountPosta
            SelAcc.Owner = Me
            SelAcc.btnSelect.Text = "Invia E-mail"
            SelAcc.ShowDialog()
            Exit Sub
        End If

        'se entrambi > 0, allora setta ID server posta e chiama invio.
        Dim intIDServerPostaPredef As Integer
        ' The ID of the default account picks the SMTP settings that InviaMail reads.
        intIDServerPostaPredef = cl._sqlScalar_int("SELECT IDServerPosta FROM TabServerEmail WHERE Predefinito = 'True'", Nothing)
        _InviaEmailSpecifica("Evralix", intIDServerPostaPredef)
    End Sub


    Private Sub MnuSetting_Click(sender As Object, e As EventArgs) Handles MnuSetting.Click
        ' Same account form as the no-default case, but in configuration mode. Its own configure
        ' button is hidden, and the select button is relabelled and given the settings icon.
        Dim SelAcc As New FrmAccountPosta
        SelAcc.Owner = Me
        SelAcc.btnSelect.Text = "Configura"
        SelAcc.btnConfigura.Visible = False
        SelAcc.btnSelect.Image = My.Resources.w10_settings_22px
        SelAcc.ShowDialog()
    End Sub

    Private Sub CHiudiMenu_Click(sender As Object, e As EventArgs) Handles CHiudiMenu.Click
        MenuOpzioniEmail.Close()
    End Sub
    ''' <summary>
    ''' Validates, fills in the tags and hands the message to Outlook or to InviaMail. The checks
    ''' run in this order: address, then subject, then body. The first failure shows a message,
    ''' focuses the field where there is one, and returns. Tags are replaced only in the body; the
    ''' subject is sent as typed.
    ''' </summary>
    Public Sub _InviaEmailSpecifica(strTipoEmail As String, intIDServerPosta As Integer)
        Dim strDestinatarioEmail As String
        Dim strOggetto As String
        Dim strBodyMessaggio As String
        Dim strCorpoTesto As String
        strOggetto = Trim(txtOggetto.Text)
        strCorpoTesto = txtTestoEmail.Text
        strDestinatarioEmail = strEmailDestinatario
        Dim strInviaEmailHtml As Boolean
        Dim intNumCopie As Integer
        '-------------------VERIFICA VALIDITA' INDIRIZZO E-MAIL-----------------------------------
        If ModVerificaURL_Email.ValidaEmail(strDestinatarioEmail) = False Then
            MessageBox.Show("Indirizo E mail non valido", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        ElseIf Len2(strOggetto) = 0 Then
            MessageBox.Show("Oggetto dell'email non specificato", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtOggetto.Focus()
            Exit Sub

        ElseIf Len2(strCorpoTesto) = 0 Then
            MessageBox.Show("Testo e mail non specificato", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtTestoEmail.Focus()
            Exit Sub
        End If
        strBodyMessaggio = strCorpoTesto

        ' Each tag is replaced only if the body contains it, so its lookup runs only when needed.
        ' Replace changes every occurrence of the tag, not just the first.
        If strBodyMessaggio.Contains("#MiaAzienda#") Then
            Dim strIntestazioneMiaAzienda As String = cl.sqlScalar_str("SELECT Denominazione FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaAzienda#", strIntestazioneMiaAzienda)
        End If
        If strBodyMessaggio.Contains("#MioIndirizzo#") Then
            Dim strMiaAzienda As String =
                cl.sqlScalar_str("SELECT Indirizzo FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim strMiaCittà As String =
                cl.sqlScalar_str("SELECT Città FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim strMiaProv As String =
                cl.sqlScalar_str("SELECT Provincia FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            Dim strMioCap As String =
                cl.sqlScalar_str("SELECT Cap FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            ' The address tag is built from four separate queries in the form Indirizzo - Cap -
            ' Città Provincia, with the hyphens and the final space always present even when a
            ' field is empty.
            strBodyMessaggio = strBodyMessaggio.Replace("#MioIndirizzo#", strMiaAzienda & " - " & strMioCap & " - " & strMiaCittà & " " & strMiaProv)
        End If
        If strBodyMessaggio.Contains("#MiaPartitaIva#") Then
            Dim strPIvaMiaAzienda As String =
                cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaPartitaIva#", strPIvaMiaAzienda)
        End If
        If strBodyMessaggio.Contains("#MiaEmail#") Then
            Dim strEmailMiaAzienda As String =
                cl.sqlScalar_str("SELECT Email FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MiaEmail#", strEmailMiaAzienda)
        End If
        If strBodyMessaggio.Contains("#MioNumeroFax#") Then
            Dim strEmailMiaAzienda As String =
                cl.sqlScalar_str("SELECT Fax FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#MioNumeroFax#", strEmailMiaAzienda)
        End If

        ' The name and the e-mail tags are filled from the public fields set by the caller,
        ' without a database lookup.
        If strBodyMessaggio.Contains("#DestinatarioNome#") Then
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioNome#", strNOminativoDestinatario)
        End If

        If strBodyMessaggio.Contains("#DestinatarioPartitaIva#") Then
            Dim strIVAdestinatario As String =
                cl.sqlScalar_str("SELECT Piva FROM ANAGRAFICA WHERE IDAnagrafica ='" & IDClientePerEmail & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioPartitaIva#", strIVAdestinatario)
        End If
        If strBodyMessaggio.Contains("#DestinatarioCodiceFiscale#") Then
            Dim strCFdestinatario As String =
                cl.sqlScalar_str("SELECT CodiceFiscale FROM ANAGRAFICA WHERE IDAnagrafica ='" & IDClientePerEmail & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioCodiceFiscale#", strCFdestinatario)
        End If
        If strBodyMessaggio.Contains("#DestinatarioIndirizzo#") Then
            Dim strCFdestinatario As String =
                cl.sqlScalar_str("SELECT Indirizzo FROM ANAGRAFICA WHERE IDAnagrafica ='" & IDClientePerEmail & "'")
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioIndirizzo#", strCFdestinatario)
        End If
        If strBodyMessaggio.Contains("#DestinatarioEmail#") Then
            strBodyMessaggio = strBodyMessaggio.Replace("#DestinatarioEmail#", strEmailDestinatario)
        End If
        ' Despite its name, strInviaEmailHtml holds the read-receipt choice. On the Outlook path
        ' it sets ReadReceiptRequested; InviaMail reads the same checkbox again itself.
        If chkConfermaDiLettura.Checked = True Then strInviaEmailHtml = True Else strInviaEmailHtml = False
        '******************** Invio tramite OUTLOOK *************************
        If strTipoEmail = "Outlook" Then
            ' Creates the Outlook message through COM interop. Display opens it in Outlook for the
            ' user to review and send, so nothing is sent from here.
            Dim OApp As Microsoft.Office.Interop.Outlook.Application = New Microsoft.Office.Interop.Outlook.Application
            Dim OMail As Microsoft.Office.Interop.Outlook.MailItem = OApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

            '-------------------INSERIMENTO DEL TESTO NELL'EMAIL DA INVIARE-----------------------------------------------
            OMail.To = strEmailDestinatario
            OMail.Subject = strOggetto
            OMail.Body = strBodyMessaggio

            Dim strPriorita As String
            strPriorita = Trim(cmbPriorità.Text)
            ' Priority is mapped from the combo text, and any text other than the three listed
            ' items becomes normal importance.
            If strPriorita = "Normale" Then
                OMail.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceNormal
            ElseIf strPriorita = "Bassa" Then
                OMail.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceLow
            ElseIf strPriorita = "Alta" Then
                OMail.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh
            Else
                OMail.Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceNormal
            End If
            OMail.ReadReceiptRequested = strInviaEmailHtml
            '-----------------AGGIUNGE GLI ALLEGATI ALL'EMAIL DA INVIARE--------------------------------------------------
            For i As Integer = 0 To dgFileAllegati.RowCount - 1
                ' Each attachment path is rebuilt as folder + "\" + file name from the hidden
                ' col_Percorso column and col_NomeFile.
                Dim stringaPathFile As String = dgFileAllegati.Item("col_Percorso", i).Value.ToString + "\" + dgFileAllegati.Item("col_NomeFile", i).Value.ToString
                OMail.Attachments.Add(stringaPathFile, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
            Next
            '-------------INVIA LA POSTA ELETTRONICA--------------------------------------------------------------------
            Try
                ' A failure to show the Outlook window is swallowed, so the user gets no message
                ' when this step fails.
                OMail.Display(System.Reflection.Missing.Value)
            Catch ex As Exception

            End Try

            OMail = Nothing
        Else  'Effettuo Invio da Evralix
            InviaMail(strBodyMessaggio, strOggetto, intIDServerPosta)

        End If
    End Sub

    ''' <summary>
    ''' Sends through System.Net.Mail using the TabServerEmail row with the given ID. The hidden
    ''' nbrtxt box, "1" by default, sets how many copies the loop sends. Progress is shown on the
    ''' StatoInvio and StatoMessaggi forms. Every exit path passes through Finally, which closes
    ''' StatoInvio.
    ''' </summary>
    Public Sub InviaMail(strBodyMessaggio As String, strOggetto As String, intIDServerPosta As Integer)
        Dim strInviaEmailHtml As Boolean
        strInviaEmailHtml = chkConfermaDiLettura.Checked
        Dim strInviaRichConfermadiRecapito As Boolean
        strInviaRichConfermadiRecapito = chkINviaConfermaDiRecapito.Checked
        Dim _EnableSsl As Boolean
        Dim AutentificazioneSMTP As Boolean
        Dim Host As String
        Dim Port As Integer
        Dim User As String
        Dim Pwd As String
        Dim intNumCopie As Integer
        Dim From As String
        Dim NOminativoMittente As String

        ' Assigning 0 gives False, so the synchronous Send branch below is the one taken.
        Dim ASync As Boolean = 0

        Dim myclient As New System.Net.Mail.SmtpClient
        Dim myMail As New System.Net.Mail.MailMessage

        Try
            '-------------------PREPARAZIONE DELLA MAIL-----------------------------------
            Dim Ds As New DataSet
            Dim sql2 As String = "SELECT * FROM TabServerEmail where IDServerPosta = '" & intIDServerPosta & "'"
            Ds = cl._DataSet(sql2, "TabServerEmail")

            For Y As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                From = Trim(Ds.Tables(0).Rows(Y).Item("EmailMIttente").ToString)
                User = Trim(Ds.Tables(0).Rows(Y).Item("Username").ToString)
                Pwd = Trim(Ds.Tables(0).Rows(Y).Item("Password").ToString)
                Host = Trim(Ds.Tables(0).Rows(Y).Item("ServerSMTP").ToString)
                ' PortaSMTP comes back as text and is converted to Integer implicitly. A
                ' non-numeric value throws here and lands in the general Catch.
                Port = Trim(Ds.Tables(0).Rows(Y).Item("PortaSMTP").ToString)
                From = CStr(Ds.Tables(0).Rows(Y).Item("EmailMIttente".ToString))
                NOminativoMittente = CStr(Ds.Tables(0).Rows(Y).Item("NomeMittente".ToString))
                ' A NULL EnableSSL or Credenziali column counts as False, so TLS and explicit
                ' authentication are each off unless the column is set.
                If Ds.Tables(0).Rows(Y).Item("EnableSSL") Is DBNull.Value Then
                    _EnableSsl = False
                Else _EnableSsl = CBool(Ds.Tables(0).Rows(Y).Item("EnableSSL"))
                End If
                If Ds.Tables(0).Rows(Y).Item("Credenziali") Is DBNull.Value Then
                    AutentificazioneSMTP = False
                Else
                    AutentificazioneSMTP = CBool(Ds.Tables(0).Rows(Y).Item("Credenziali"))
                End If
            Next
            Dim intNumeroCopieGenerate As Integer = 0
            Dim intNumCopieInviateAterminedelCiclo As Integer = CInt(nbrtxt.Text)
            StatoInvio.Show()
            StatoInvio.Visible = True
            StatoInvio.Label1.Text = "Sto Contattando il server"
            StatoMessaggi.Label1.Text = "In Corso..."
            StatoMessaggi.Label2.Text = "1"
            ' A negative copy count becomes 1. Zero is kept, but the Do body still runs once
            ' before the test, so one message goes out.
            If intNumCopieInviateAterminedelCiclo < 0 Then intNumCopieInviateAterminedelCiclo = 1
            Dim cicloVoci As Integer = 0
            Do
                ' DoEvents lets the progress forms repaint and process clicks between sends, which
                ' is how an "Annullato" set on StatoMessaggi can be seen by the loop test.
                Application.DoEvents()
                StatoInvio.ProgressBar1.Value = 25

                '-----------------IMPOSTAZIONE DELLE CREDENZIALI--------------------------------------------------
                If AutentificazioneSMTP = True Then
                    myclient.UseDefaultCredentials = False
                Else
                    myclient.UseDefaultCredentials = True
                End If
                myclient.Credentials = New System.Net.NetworkCredential(User, Pwd)
                '-------------------IMPOSTAZIONE DELLA CRITTOGRAFIA--------------------------------------------------
                If _EnableSsl = True Then
                    myclient.EnableSsl = True
                Else
                    myclient.EnableSsl = False
                End If
                '-------------------IMPOSTAZIONE DELL'HOST--------------------------------------------------
                myclient.Host = Host
                '-------------------IMPOSTAZIONE DELLA PORTA--------------------------------------------------
                myclient.Port = Port

                '-----------------AGGIUNGE GLI ALLEGATI ALL'EMAIL DA INVIARE--------------------------------------------------
                For Each vecchioAllegato As System.Net.Mail.Attachment In myMail.Attachments
                    vecchioAllegato.Dispose()
                Next
                myMail.Attachments.Clear()
                For i As Integer = 0 To dgFileAllegati.RowCount - 1
                    Dim stringaPathFile As String = dgFileAllegati.Item("col_Percorso", i).Value.ToString + "\" + dgFileAllegati.Item("col_NomeFile", i).Value.ToString
                    myMail.Attachments.Add(New System.Net.Mail.Attachment(stringaPathFile))
                Next
                '-------------------ASSEGNAZIONE DELLA MAIL DA ESSERE TRASFERITA--------------------------------------------------

                myMail.From = New MailAddress(From, NOminativoMittente)
                myMail.Sender = New MailAddress(From, NOminativoMittente)
                myMail.To.Clear()
                myMail.ReplyToList.Clear()
                myMail.To.Add(New MailAddress(strEmailDestinatario, strNOminativoDestinatario))
                myMail.ReplyToList.Add(New MailAddress(From, NOminativoMittente))
                myMail.Subject = strOggetto
                myMail.SubjectEncoding = System.Text.Encoding.UTF8
                myMail.Body = strBodyMessaggio
                myMail.BodyEncoding = System.Text.Encoding.UTF8
                myMail.IsBodyHtml = False
                If strInviaEmailHtml = True Then
                    ' Disposition-Notification-To asks the receiving client for a read receipt
                    ' addressed to the sender.
                    myMail.Headers.Add("Disposition-Notification-To", From)
                End If
                '---Conferma di recapito
                If strInviaRichConfermadiRecapito = True Then
                    ' Return-Receipt-To, together with the DSN options OnSuccess or OnFailure,
                    ' asks the servers for a delivery report in either case.
                    myMail.Headers.Add("Return-Receipt-To", From)
                    myMail.DeliveryNotificationOptions =
                                                System.Net.Mail.DeliveryNotificationOptions.OnSuccess _
                                    Or System.Net.Mail.DeliveryNotificationOptions.OnFailure

                End If

                Dim strPriorita As String
                strPriorita = Trim(cmbPriorità.Text)
                If strPriorita = "Normale" Then
                    myMail.Priority = System.Net.Mail.MailPriority.Normal
                ElseIf strPriorita = "Bassa" Then
                    myMail.Priority = System.Net.Mail.MailPriority.Low
                ElseIf strPriorita = "Alta" Then
                    myMail.Priority = System.Net.Mail.MailPriority.High
                Else
                    myMail.Priority = System.Net.Mail.MailPriority.Normal
                End If
                '-------------------INVIO DELLA MAIL--------------------------------------------------
                If ASync = True Then
                    Dim usecaso As Object = ""
                    myclient.SendAsync(myMail, usecaso)
                Else
                    ' invio normale (sincrono)
                    myclient.Send(myMail)
                End If
                '-------------------INCREMENTA NUMEROE COPIE INVIATE E CICLO--------------------------------------------------
                If intNumCopieInviateAterminedelCiclo > 1 Then
                    cicloVoci = cicloVoci + 1
                End If
                StatoInvio.ProgressBar1.Value = 75
                StatoInvio.Label1.Text = "Invio " & cicloVoci & " di " & intNumCopieInviateAterminedelCiclo
            Loop Until cicloVoci = intNumCopieInviateAterminedelCiclo Or StatoMessaggi.Label1.Text = "Annullato" Or cicloVoci = 0 Or intNumCopieInviateAterminedelCiclo < 1

            ' Lifts the single-copy count from 0 to 1 so it matches the requested 1 and reaches
            ' the success branch. A requested 0 ends as 1 versus 0, so no branch below runs.
            If cicloVoci = 0 Then cicloVoci += 1

            '-------------------STESSO NUMERO DI COPIE--------------------------------------------------
            If cicloVoci = intNumCopieInviateAterminedelCiclo And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
                MsgBox(cicloVoci & " email Inviata/e con successo!", MsgBoxStyle.Information)

            ElseIf cicloVoci = intNumCopieInviateAterminedelCiclo And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100

            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & cicloVoci & " email"
                StatoInvio.ProgressBar1.Value = 0
            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & cicloVoci & " email"
                StatoInvio.ProgressBar1.Value = 0
            End If
            'Stato di annullato si attiva quando viene cliccato per annullare, nella creazione di copie multiple
            StatoMessaggi.Label2.Text = "2"
            Exit Sub
        Catch ex0 As SmtpFailedRecipientsException

            MsgBox("Errore SMTP: " & ex0.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch ex1 As SmtpFailedRecipientException
            MsgBox("Errore SMTP: " & ex1.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch ex2 As SmtpException
            MsgBox("Errore invio mail: " & ex2.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch ex3 As Exception
            MsgBox("Errore invio mail: " & ex3.Message, MsgBoxStyle.Exclamation, "attenzione")

        Finally
            StatoInvio.Close()
            myMail.Dispose()
            myclient.Dispose()
        End Try

    End Sub

    Private Sub SendCompletedCallback(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Dim objElementoDaIdentificare As Object

        objElementoDaIdentificare = e.UserState

        Dim IsOk As Boolean = False
        Dim Message As String = ""
        If e.Cancelled Then
            IsOk = False
            Message = "Invio annullato"
        End If
        If IsNothing(e.Error) Then
            IsOk = True
            Message = "Messaggio inviato"
        Else
            IsOk = False
            Message = "Mail NON inviata: " & e.Error.Message
        End If

        MsgBox(String.Format("Mail Inviata: {0}; Risultato: {1}", IsOk, Message), MsgBoxStyle.Exclamation, "attenzione")


    End Sub
    ''' <summary>
    ''' Creates the client's local folder if it is missing, then opens the attachments form tied to
    ''' the current template ID and to "TabModelliEmail". The folder comes from
    ''' VariabiliGlobali.intIDCliente, not from IDClientePerEmail. The e-invoice export column is
    ''' hidden there because it has no meaning for templates.
    ''' </summary>
    Private Sub btnAllegati_Click(sender As Object, e As EventArgs) Handles btnAllegati.Click
        If dgElenco.RowCount = 0 Then Exit Sub
        Dim xCartCliente As String = _pathcartellaNominativo(VariabiliGlobali.intIDCliente)
        If Not System.IO.Directory.Exists(xCartCliente) Then
            System.IO.Directory.CreateDirectory(xCartCliente)
        End If

        Dim frm As New FrmFileAllegati
        frm.Owner = Me
        frm.intIDTabella = _idModelloEmail
        frm.FormPadre = Me.Name
        frm.NomeTabella = "TabModelliEmail"
        frm._PathCartellaClienteLocale = xCartCliente
        frm.dgFileAllegati.Columns("col_ExpInFattPA").Visible = False
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only a click in the delete-image column does anything. The row and ID come from CurrentRow,
    ''' and the clicked column is compared by index with col_EliminaAllegato. After a confirmed
    ''' delete the grid is rebuilt from the database.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        Dim numRow As Integer = dgFileAllegati.CurrentRow.Index
        Dim selectedColIdx As Integer = dgFileAllegati.CurrentCell.ColumnIndex
        Dim IDAllegato As Integer = dgFileAllegati.Item("col_IDallegato", numRow).Value
        If dgFileAllegati.Rows(numRow).Cells("col_EliminaAllegato").ColumnIndex = selectedColIdx Then
            Dim _ris2 As DialogResult
            _ris2 = MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If _ris2 = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & IDAllegato & "'", Nothing)
                PopolaDatagridAllegatiEmail(_idModelloEmail)
            End If

        End If
    End Sub


    ''' <summary>
    ''' The button has two roles, chosen by its text. In picking mode the owner must be a
    ''' frmInviaEmail, since the cast fails otherwise. The owner receives the current template ID
    ''' and this form closes. In normal mode it opens the account settings, exactly as MnuSetting
    ''' does.
    ''' </summary>
    Private Sub btnConfigurazione_Click(sender As Object, e As EventArgs) Handles btnConfigurazione.Click
        If btnConfigurazione.Text = "Scegli Modello" Then
            Dim FrmInvioEmail As frmInviaEmail = CType(Owner, frmInviaEmail)
            FrmInvioEmail.CaricaTestoOggettoPredefinito(_idModelloEmail)
            Me.Close()
            Exit Sub
        End If

        Dim Impostaz As New FrmAccountPosta
        Impostaz.Owner = Me
        Impostaz.btnSelect.Text = "Configura"
        Impostaz.btnConfigura.Visible = False
        Impostaz.btnSelect.Image = My.Resources.w10_settings_22px
        Impostaz.ShowDialog()
    End Sub

    Private Sub cmbPriorità_GotFocus(sender As Object, e As EventArgs) Handles cmbPriorità.GotFocus
        YellowColor(cmbPriorità)
    End Sub

    Private Sub cmbPriorità_LostFocus(sender As Object, e As EventArgs) Handles cmbPriorità.LostFocus
        WhiteColor(cmbPriorità)
    End Sub

    ''' <summary>
    ''' Each tag item puts its own text on the clipboard, replacing what was there, and pastes it
    ''' into the box recorded by the last right-click. The paste goes in at that box's caret, over
    ''' any selected text. The handlers below work the same way.
    ''' </summary>
    Private Sub Tag_MiaAzienda_Click(sender As Object, e As EventArgs) Handles Tag_MiaAzienda.Click

        Clipboard.SetDataObject(Tag_MiaAzienda.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_MioIndirizzo_Click(sender As Object, e As EventArgs) Handles Tag_MioIndirizzo.Click
        Clipboard.SetDataObject(Tag_MioIndirizzo.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_MiaPartitaIva_Click(sender As Object, e As EventArgs) Handles Tag_MiaPartitaIva.Click
        Clipboard.SetDataObject(Tag_MiaPartitaIva.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_MiaEmail_Click(sender As Object, e As EventArgs) Handles Tag_MiaEmail.Click
        Clipboard.SetDataObject(Tag_MiaEmail.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_MioNumeroFax_Click(sender As Object, e As EventArgs) Handles Tag_MioNumeroFax.Click
        Clipboard.SetDataObject(Tag_MioNumeroFax.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_DestinatarioNome_Click(sender As Object, e As EventArgs) Handles Tag_DestinatarioNome.Click
        Clipboard.SetDataObject(Tag_DestinatarioNome.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_DestinatarioPartitaIva_Click(sender As Object, e As EventArgs) Handles Tag_DestinatarioPartitaIva.Click
        Clipboard.SetDataObject(Tag_DestinatarioPartitaIva.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_DestinatarioCodiceFiscale_Click(sender As Object, e As EventArgs) Handles Tag_DestinatarioCodiceFiscale.Click
        Clipboard.SetDataObject(Tag_DestinatarioCodiceFiscale.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_DestinatarioIndirizzo_Click(sender As Object, e As EventArgs) Handles Tag_DestinatarioIndirizzo.Click
        Clipboard.SetDataObject(Tag_DestinatarioIndirizzo.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub Tag_DestinatarioEmail_Click(sender As Object, e As EventArgs) Handles Tag_DestinatarioEmail.Click
        Clipboard.SetDataObject(Tag_DestinatarioEmail.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub
    ''' <summary>
    ''' #NumeroDocumento# can be inserted, but _InviaEmailSpecifica has no replacement branch for
    ''' it, so it is sent as typed.
    ''' </summary>
    Private Sub Tag_NumeroDocumento_Click(sender As Object, e As EventArgs) Handles Tag_NumeroDocumento.Click
        Clipboard.SetDataObject(Tag_NumeroDocumento.Text)
        If _copiaTagIn = "txtOggetto" Then
            txtOggetto.Paste()
        ElseIf _copiaTagIn = "txtTestoEmail" Then
            txtTestoEmail.Paste()

        End If
    End Sub

    Private Sub btnModificaModello_Click(sender As Object, e As EventArgs)
        Dim IN1 As String

        IN1 = CStr(MessageBox.Show("Aggiornare il modello selezionato?", "Conferma modifica", MessageBoxButtons.YesNo))
        Select Case IN1
            Case vbYes
                SalvaMOdello()

        End Select
    End Sub

    ''' <summary>
    ''' Click fires after the user's toggle, so Checked already holds the new state. The UPDATE has
    ''' no WHERE and sets the column on every TAB_PARAMETRI row. Ticking template 5 stores 5, and
    ''' unticking stores 0, which matches no template, so there is never more than one default.
    ''' </summary>
    Private Sub chkModelloPredef_Click(sender As Object, e As EventArgs) Handles chkModelloPredef.Click
        Dim IDmod As Integer
        If chkModelloPredef.Checked = True Then
            IDmod = _idModelloEmail
        Else
            IDmod = 0
        End If
        cl._sql_comando("UPDATE TAB_PARAMETRI SET IDModEmailPredefPdfNominativo = '" & IDmod & "'", "")
    End Sub
    ''' <summary>
    ''' Shows the tag menu at the cursor (MousePosition is in screen coordinates) and records this
    ''' box as the paste target. Show does not block, so the target is set before any menu item can
    ''' be clicked.
    ''' </summary>
    Private Sub txtOggetto_MouseDown(sender As Object, e As MouseEventArgs) Handles txtOggetto.MouseDown
        If e.Button = MouseButtons.Right Then
            MenuTag.Show(MousePosition.X, MousePosition.Y)
            _copiaTagIn = "txtOggetto"
        End If
    End Sub


    Private Sub txtTestoEmail_MouseDown(sender As Object, e As MouseEventArgs) Handles txtTestoEmail.MouseDown
        If e.Button = MouseButtons.Right Then
            MenuTag.Show(MousePosition.X, MousePosition.Y)
            _copiaTagIn = "txtTestoEmail"
        End If
    End Sub

    ''' <summary>
    ''' Both text boxes save on Validated, so moving focus away from either one writes subject and
    ''' body to the current template. There is no separate save step to call.
    ''' </summary>
    Private Sub txtOggetto_Validated(sender As Object, e As EventArgs) Handles txtOggetto.Validated, txtTestoEmail.Validated
        SalvaMOdello()
    End Sub

End Class
