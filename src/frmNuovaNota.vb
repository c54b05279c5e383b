''' <summary>
''' Code-behind for the note dialog. Saving casts Owner to PromemoriaConti, so the form must be
''' shown with that window as its owner, or the save click throws.
''' </summary>
Public Class frmNuovaNota

    ''' <summary>
    ''' This is the customer ID handed to the owner's Inserisci on save. The caller may set it
    ''' before Load. Because Nothing is 0 for an Integer, 0 means no customer, and Backspace in the
    ''' name box resets it to 0.
    ''' </summary>
    Public intIDANagrafica As Integer

    Private Sub frmNuovaNotavb_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()
        ' The argument is a string, so the N format has no effect and the text is the literal
        ' "0,00"; numeric formatting only happens later in FormattaCampi.
        txtTotDaSaldare.Text = String.Format("{0:N}", "0,00")
        txtTotSaldato.Text = String.Format("{0:N}", "0,00")

        ' This is true only for a nonzero ID, so a dialog opened without a preset customer starts
        ' with the name box empty.
        If intIDANagrafica <> Nothing Then
            'trovato il nominativo ed aggiorno la textbox
            txtIDAnagrafica.Text = intIDANagrafica
            ' The hidden txtIDAnagrafica receives the ID because the save click validates that
            ' box. The read-only box shows the trimmed name read from ANAGRAFICA.
            txtCercaXNominativo.Text = Trim(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDANagrafica & "'"))
        End If

    End Sub

    Private Sub txtTotDaSaldare_GotFocus(sender As Object, e As EventArgs) Handles txtTotDaSaldare.GotFocus
        txtTotDaSaldare.BackColor = Color.Yellow
    End Sub

    Private Sub txtTotDaSaldare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotDaSaldare.KeyPress
        ' Verifica che sia stato digitato un numero, il backspace o comunque un carattere
        ' di controllo. Impedisce l'inserimento di altri caratteri
        Dim keyascii As Short = Asc(e.KeyChar)
        ' Below 48, only backspace (8), 24, '.' and ',' get through, and everything above '9' (57)
        ' is dropped. For example 'a' (97) becomes 0, while '5' (53) passes unchanged.
        If keyascii < 48 And keyascii <> 24 And keyascii <> 8 _
            And e.KeyChar() <> "." And e.KeyChar() <> "," Then
            ' carattere <> del backspace o CTRL-X o cifre decimali       
            keyascii = 0
        ElseIf keyascii > 57 Then
            ' caratteri alfa 
            keyascii = 0
        End If
        ' se il carattere digitato è il punto decimale (.) lo converte in virgola
        If e.KeyChar() = "." Then
            ' This runs after the filter above, which let '.' through on purpose, so typing "."
            ' after "12" gives "12,".
            keyascii = 44   'Asc(",")
        End If
        ' se la casella è vuota non permette di inserire la virgola iniziale
        If txtTotDaSaldare.TextLength = 0 And keyascii = 44 Then
            ' A leading comma is refused, so the integer part always comes first.
            keyascii = 0
        End If

        ' A second comma is refused once one is already in the text, e.g. "3,5" followed by ","
        ' stays "3,5".
        If keyascii = 44 And txtTotDaSaldare.Text.IndexOf(",") > 0 Then
            keyascii = 0
        End If

        ' A rejected key is not marked as handled; it is replaced with character 0.
        e.KeyChar = Chr(keyascii)
    End Sub

    Private Sub txtTotSaldato_GotFocus(sender As Object, e As EventArgs) Handles txtTotSaldato.GotFocus
        txtTotSaldato.BackColor = Color.Yellow
    End Sub

    Private Sub txtTotSaldato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotSaldato.KeyPress
        ' Verifica che sia stato digitato un numero, il backspace o comunque un carattere
        ' di controllo. Impedisce l'inserimento di altri caratteri
        Dim keyascii As Short = Asc(e.KeyChar)
        ' Same filter as txtTotDaSaldare_KeyPress: digits, backspace, 24, and '.' or ',' as a
        ' single decimal comma that cannot come first.
        If keyascii < 48 And keyascii <> 24 And keyascii <> 8 _
            And e.KeyChar() <> "." And e.KeyChar() <> "," Then
            ' carattere <> del backspace o CTRL-X o cifre decimali       
            keyascii = 0
        ElseIf keyascii > 57 Then
            ' caratteri alfa 
            keyascii = 0
        End If
        ' se il carattere digitato è il punto decimale (.) lo converte in virgola
        If e.KeyChar() = "." Then
            keyascii = 44   'Asc(",")
        End If
        ' se la casella è vuota non permette di inserire la virgola iniziale
        If txtTotSaldato.TextLength = 0 And keyascii = 44 Then
            keyascii = 0
        End If

        If keyascii = 44 And txtTotSaldato.Text.IndexOf(",") > 0 Then
            keyascii = 0
        End If

        e.KeyChar = Chr(keyascii)
    End Sub

    Private Sub txtTotDaSaldare_LostFocus(sender As Object, e As EventArgs) Handles txtTotDaSaldare.LostFocus
        txtTotDaSaldare.BackColor = Color.White
        ' Leaving either amount box reformats both, so the two boxes always show the same style.
        FormattaCampi()
    End Sub

    ''' <summary>
    ''' Parses each amount as Decimal in the current culture and writes it back with "{0:N}". With
    ''' Italian settings "1234,5" becomes 1234.5 and is shown as "1.234,50". CDec throws on text it
    ''' cannot parse, and the exception is not caught here.
    ''' </summary>
    Public Sub FormattaCampi()
        'formatta il totale
        Dim totDaSaldare As Decimal
        Dim totSaldato As Decimal
        If Len2(txtTotDaSaldare.Text) = Nothing Then
            ' Assigning Nothing to a Decimal gives 0, so an empty box is shown as "0,00" after
            ' formatting.
            totDaSaldare = Nothing
        Else
            totDaSaldare = CDec(txtTotDaSaldare.Text)
        End If

        If Len2(txtTotSaldato.Text) = Nothing Then
            totSaldato = Nothing
        Else
            totSaldato = CDec(txtTotSaldato.Text)
        End If

        txtTotDaSaldare.Text = String.Format("{0:N}", totDaSaldare)
        txtTotSaldato.Text = String.Format("{0:N}", totSaldato)
    End Sub

    Private Sub txtTotSaldato_LostFocus(sender As Object, e As EventArgs) Handles txtTotSaldato.LostFocus
        txtTotSaldato.BackColor = Color.White
        FormattaCampi()
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        txtDescrizione.BackColor = Color.Yellow
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        txtDescrizione.BackColor = Color.White
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in order: customer first, then description. Each failure shows a message and
    ''' returns before anything is sent to the owner.
    ''' </summary>
    Private Sub btnRegistraNota_Click(sender As Object, e As EventArgs) Handles btnRegistraNota.Click
        'almento deve esserci un riferimento dlla nota o va bene comunque perchè aggangiato ad un DDT oppure
        ' è una nota generica.

        If Len2(txtIDAnagrafica.Text) = Nothing Or txtIDAnagrafica.Text = "0" Then
            MessageBox.Show("Selezionare un Nominativo valido!", "Nessun Nominativo selezionato",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        'controllo se è stata inserita la descrizione
        If Len2(txtDescrizione.Text) = Nothing Then
            MessageBox.Show("Inserire la Descrizione ")
            txtDescrizione.Focus()
            Return
        End If

        'vado a scmponmetre i dati in gestione e faccio l'inserimento in tabella
        Dim descrizione As String = Trim(txtDescrizione.Text)

        ' The dates are passed as the pickers' display text. In Short format this depends on the
        ' system culture, e.g. "05/03/2024" under Italian settings.
        Dim dataRegistrazione As String = dteDataOperazione.Text
        Dim dataAvviso As String = dteDataAvvisoPromemoria.Text


        Dim totDaSaldare As Decimal
        Dim totSaldato As Decimal

        If Len2(txtTotDaSaldare.Text) = Nothing Then
            totDaSaldare = Nothing
        Else
            ' Like FormattaCampi, the save parses the amounts as Decimal. The text is already in
            ' "{0:N}" form after losing focus, and CDec accepts those group separators.
            totDaSaldare = CDec(txtTotDaSaldare.Text)
        End If

        If Len2(txtTotSaldato.Text) = Nothing Then
            totSaldato = Nothing
        Else
            totSaldato = CDec(txtTotSaldato.Text)
        End If

        ' The ID passed is the field intIDANagrafica, not the hidden text box checked above.
        ' Inserisci runs before CalcoloTotali so that the owner's totals include the new row.
        DirectCast(Me.Owner, PromemoriaConti).Inserisci(dataRegistrazione, dataAvviso, descrizione, totDaSaldare, totSaldato, intIDANagrafica)
        DirectCast(Me.Owner, PromemoriaConti).CalcoloTotali()

        'resetto e setto il focus sulla descrizione
        txtDescrizione.Clear()
        ' The dialog stays open for the next note. The customer and both dates are kept, and only
        ' the description and amounts are reset.
        txtTotDaSaldare.Text = String.Format("{0:N}", "0,00")
        txtTotSaldato.Text = String.Format("{0:N}", "0,00")
        txtDescrizione.Focus()
    End Sub

    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try
            ' apro la form elenco clienti per la rag sociale automaticamente
            intElementoSel = Nothing
            visElencoNominativiPerDoc(Me, Nothing, Nothing)

            Dim strRagSociale As String = Trim(txtCercaXNominativo.Text)
            ' With no selection, the current name text is kept, trimmed, and a blank name is
            ' cleared.
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                'almeno il comuen è stato selezionato correttamente puliamo i campi
                If Len2(strRagSociale) = Nothing Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strRagSociale
                End If
            Else
                'trovato il nominativo ed aggiorno la textbox
                intIDANagrafica = intElementoSel
                txtIDAnagrafica.Text = intElementoSel
                strRagSociale = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strRagSociale)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    Public Sub ApriDLgRicerca(strCarattere As String)
        ' The dialog opens only when no dlgAnagrafica is already open, so further keystrokes do
        ' not stack copies.
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = Nothing
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlg As dlgAnagrafica = New dlgAnagrafica
        ' The search is seeded with the typed character, and the caret goes to the end so later
        ' typing appends to it.
        dlg.txtCercaXRagSociale.Text = strCarattere          ' IMPOSTO IN RICERCA LA RAGSOCIALE IMMESSA NELLE CELLE...
        dlg.txtCercaXRagSociale.SelectionStart = dlg.txtCercaXRagSociale.Text.Length
        Dim strPosX As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim strPosY As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

        Dim larghezza As Integer = txtCercaXNominativo.Width

        ' The dropdown is as wide as the name box and 300 pixels high, placed at the coordinates
        ' read from that box.
        dlg.ClientSize = New Size(larghezza, 300)

        dlg.Owner = Me
        dlg.Location = New Point(strPosX, strPosY)
        dlg.dgElencoNominativi.Visible = True
        dlg.Visualizza(Me, Nothing, Nothing, "Rag Sociale")
        ' It is shown modeless with this form as owner; the result comes back through
        ' intElementoSel and this form's fields.
        dlg.Show()
    End Sub

    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Dim key As Keys = e.KeyCode
        Select Case key
            ' KeyDown still fires on the read-only box, so Backspace clears the name, the hidden
            ' ID and the field together.
            Case Keys.Back
                'blocco la form dlg anagrafica e pulisco la casella di ricerca rag Sociale
                txtCercaXNominativo.Text = Nothing
                txtIDAnagrafica.Text = Nothing
                intIDANagrafica = Nothing
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Any other character, space and backspace aside, opens the search seeded with that
        ' character.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ' apri form elenco
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub frmNuovaNota_Move(sender As Object, e As EventArgs) Handles Me.Move

        ' The dropdown's position was computed once from the name box, so moving the form closes
        ' it rather than leaving it detached.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            'le form sn...aperte e a questo punto procediamo a fare esaminare i dati ricercati
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

End Class
