Imports System.Text.RegularExpressions

Public Class frmCodFiscale

    Public Bandiera As Boolean = False
    Public CarattereMese As String
    Public NumeroAnno As String
    Public NumeroGiorno As String

    ''' <summary>
    ''' Month letters in calendar order, so index 0 is January; CalcolaCodiceFiscale reads it with
    ''' month minus one and Mese does the reverse lookup.
    ''' </summary>
    Public ArrayMesi() As String = {"A", "B", "C", "D", "E", "H", "L", "M", "P", "R", "S", "T"}
    Public ArrayDescrizioneMesi() As String = {"Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre", "Dicembre"}
    ''' <summary>
    ''' Values for characters at odd 1-based positions (0-based even indexes), indexed by a letter's
    ''' position in ArrayChar or by a digit's own value, so a digit d scores the same as the letter
    ''' at index d.
    ''' </summary>
    Public ArrayCharPosizioneDispari() As Integer = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}
    ''' <summary>
    ''' A letter's index here is its value at even 1-based positions, and the final remainder modulo
    ''' 26 is mapped back through this array to the check letter.
    ''' </summary>
    Public ArrayChar() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
    ''' <summary>
    ''' Scratch lists shared by both check-character functions; each call fills them and clears them
    ''' before it returns, so they must be empty when a call starts.
    ''' </summary>
    Public ArrayPari As New ArrayList
    Public ArrayDispari As New ArrayList
    Public ArrayVocali() As String = {"A", "E", "I", "O", "U"}
    ''' <summary>
    ''' Parte1 collects the six surname and name letters, Parte2 first holds the date part and is
    ''' then rebuilt as the whole 15-character body, and Parte3 holds the check letter.
    ''' </summary>
    Public Parte1CodiceFiscale As String
    Public Parte2CodiceFiscale As String
    Public Parte3CodiceFiscale As String


    ''' <summary>
    ''' Returns True when the last character of the given code equals the check letter computed from
    ''' all the characters before it; any exception, including one from an empty string, gives
    ''' False.
    ''' </summary>
    Private Function CarattereControllo(ByVal CodiceFiscale As String) As Boolean
        Dim NCodiceDispari As Integer = 0
        Dim NCodicePari As Integer = 0
        Dim NamePari As Integer = 0

        Try

            If CodiceFiscale.ToString <> "" Then
                ' Stops one short of the end so the trailing check letter stays out of the sums;
                ' for a 16-character code indexes 0 to 14 are split.
                For I As Integer = 0 To CodiceFiscale.Length - 2
                    ' Odd 0-based indexes are the even 1-based positions and go to ArrayPari;
                    ' indexes 0, 2, 4 and so on go to ArrayDispari.
                    If I Mod 2 = 1 Then
                        ArrayPari.Add(CodiceFiscale.Substring(I, 1).ToString)
                    Else
                        ArrayDispari.Add(CodiceFiscale.Substring(I, 1).ToString)
                    End If
                Next

                For I As Integer = 0 To ArrayPari.Count - 1
                    If IsNumeric(ArrayPari.Item(I).ToString) Then
                        ' A digit string is converted to its number implicitly, so "7" adds 7, the
                        ' same value as the letter at index 7.
                        NCodicePari += ArrayPari.Item(I).ToString

                    Else
                        For II As Integer = 0 To ArrayChar.Length - 1

                            If UCase(ArrayPari.Item(I).ToString) = ArrayChar(II).ToString Then
                                NCodicePari += II
                                Exit For
                            End If

                        Next


                    End If
                Next

                For I As Integer = 0 To ArrayDispari.Count - 1
                    If IsNumeric(ArrayDispari.Item(I).ToString) Then
                        ' The digit string is used as an integer index into the odd-position
                        ' table.
                        NamePari += ArrayCharPosizioneDispari(ArrayDispari.Item(I).ToString).ToString
                    Else
                        For II As Integer = 0 To ArrayChar.Length - 1

                            If UCase(ArrayDispari.Item(I).ToString) = ArrayChar(II).ToString Then
                                NamePari += ArrayCharPosizioneDispari(II).ToString
                                Exit For
                            End If

                        Next


                    End If

                Next
                NCodiceDispari = 0

            End If
            ' Clearing here keeps the next call from summing this call's characters as well.
            ArrayPari.Clear()
            ArrayDispari.Clear()
            ' The remainder 0 to 25 picks the expected letter from ArrayChar.
            NCodiceDispari = (NCodicePari + NamePari) Mod 26
            If ArrayChar(NCodiceDispari).ToString = UCase(CodiceFiscale.Substring(CodiceFiscale.Length - 1, 1).ToString) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Clears the shared Risposta result and defaults the sex to M, so a calculation can run
    ''' without touching the combo.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        Risposta = Nothing
        cmbSesso.Text = "M"
    End Sub


    Private Sub CaricaMaiuscoloBox()
        txtCodiceFiscale.Text = UCase(txtCodiceFiscale.Text)
        txtNome.Text = UCase(txtNome.Text)
        txtCognome.Text = UCase(txtCognome.Text)
        txtDataDiNascita.Text = UCase(txtDataDiNascita.Text)
        txtCercaXComune.Text = UCase(txtCercaXComune.Text)
        txtProvincia.Text = UCase(txtProvincia.Text)
    End Sub

    Private Sub BloccaBox()
        txtCodiceFiscale.ReadOnly = True
        txtNome.ReadOnly = True
        txtCognome.ReadOnly = True
        txtDataDiNascita.ReadOnly = True
        txtCercaXComune.ReadOnly = True
        txtProvincia.ReadOnly = True
    End Sub
    Private Sub SbloccaBox()
        txtCodiceFiscale.ReadOnly = False
        txtNome.ReadOnly = False
        txtCognome.ReadOnly = False
        txtDataDiNascita.ReadOnly = False
        txtCercaXComune.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Builds the code in the order surname letters, name letters, year, month letter, day,
    ''' cadastral code, check letter, then publishes it in Risposta only if it reached 16
    ''' characters.
    ''' </summary>
    Private Sub CalcolaCodiceFiscale()
        txtCodiceFiscale.Text = ""
        Dim Sesso As String = UCase(cmbSesso.Text)
        ' Spaces are dropped and every character that is not a word character, parenthesis, @ or &
        ' is stripped before vowels are removed.
        Dim FunCognome As String = Regex.Replace(UCase(txtCognome.Text.Replace(" ", "").ToString), "[^\w\(\)@&]", String.Empty)
        Dim FunNome As String = Regex.Replace(UCase(txtNome.Text.Replace(" ", "").ToString), "[^\w\(\)@&]", String.Empty)
        Dim DataNascita As Date
        Dim Stringamese As Integer

        Dim StringNome As String

        Dim I As Integer ' Contatore
        Dim II As Integer ' Contatore 2
        Dim NumeroGiorni As Integer

        Dim Per_Donna As Integer = 0
        ' Adding 40 to the day marks a female: born on 23 she gets 63, a male keeps 23.
        If Sesso = "F" Then

            Per_Donna = 40
        End If


        If IsDate(txtDataDiNascita.Text) Then
            ' The implicit conversion follows the current culture's date order.
            DataNascita = txtDataDiNascita.Text
            NumeroGiorni = DataNascita.Day
            NumeroGiorni = NumeroGiorni + Per_Donna
            Stringamese = DataNascita.Month
            Dim formatoNumeroGiorni = String.Format(NumeroGiorni.ToString("D2"))
            ' Example: 23/05/1985 for a male gives "85", ArrayMesi(4) = "E" and "23", so "85E23";
            ' day 5 is padded to "05" by D2.
            Parte2CodiceFiscale = DataNascita.ToString("yy") & ArrayMesi(Stringamese - 1) & formatoNumeroGiorni
        End If


        'CONTROLLO VOCALI SUL COGNOME
        If FunCognome.Length > 0 Then
            ' Replace removes every occurrence, so FunCognome ends up holding only the non-vowels
            ' in their original order.
            For I = 0 To FunCognome.Length - 1
                For II = 0 To ArrayVocali.Length - 1
                    FunCognome = FunCognome.ToString.Replace(ArrayVocali(II).ToString, "")
                Next
            Next
        End If
        'CONTROLLO VOCALI SUL COGNOME
        Select Case FunCognome.Length
            ' Three or more consonants: the first three are used, ROSSI gives RSS.
            Case 3, Is > 3
                Parte1CodiceFiscale = FunCognome.Substring(0, 3).ToString
            Case 2
                ' PulisciStringa leaves the surname's characters that are not among its
                ' consonants, mostly the vowels; example ROSA has consonants RS, leftover OA,
                ' result RSO.
                Parte1CodiceFiscale = PulisciStringa(txtCognome.Text, FunCognome)
                Parte1CodiceFiscale = FunCognome.Substring(0, 2).ToString & (Parte1CodiceFiscale & "X")(0).ToString
            Case 1
                Parte1CodiceFiscale = PulisciStringa(txtCognome.Text, FunCognome)
                Parte1CodiceFiscale = FunCognome.Substring(0, 1).ToString & (Parte1CodiceFiscale & "XX").Substring(0, 2).ToString
            ' A surname with no consonants falls back to its raw text, padded with X up to three
            ' letters.
            Case 0
                Parte1CodiceFiscale = txtCognome.Text
                Select Case Parte1CodiceFiscale.Length
                    Case 3, Is > 3
                        Parte1CodiceFiscale = Parte1CodiceFiscale.Substring(0, 3).ToString
                    Case 2
                        Parte1CodiceFiscale = Parte1CodiceFiscale.Substring(0, 2).ToString & "X"
                    Case 1
                        Parte1CodiceFiscale = Parte1CodiceFiscale.Substring(0, 1).ToString & "XX"
                    Case 0
                        Parte1CodiceFiscale = "XXX"
                End Select
        End Select

        'CONTROLLO NUMERO VOCALI NEL NOME
        If FunNome.Length > 0 Then
            For I = 0 To FunNome.Length - 1
                For II = 0 To ArrayVocali.Length - 1
                    FunNome = FunNome.ToString.Replace(ArrayVocali(II).ToString, "")
                Next
            Next
        End If
        'CONTROLLO NUMERO VOCALI NEL NOME

        Select Case FunNome.Length
            ' Four or more consonants use the first, third and fourth: FRANCESCO gives FRNCSC,
            ' then F, N, C.
            Case 4, Is > 4
                Dim refactor As Array = FunNome.ToArray
                Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & refactor(2).ToString & refactor(3).ToString
            ' Exactly three consonants are all used, ANTONIO gives NTN.
            Case 3
                Dim refactor As Array = FunNome.ToArray
                Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & refactor(1).ToString & refactor(2).ToString
            ' Two consonants plus the first leftover vowel: MARIA gives MR and leftover AIA, so
            ' MRA; with nothing left over an X pads it.
            Case 2
                Dim refactor As Array = FunNome.ToArray
                StringNome = PulisciStringa(UCase(txtNome.Text), FunNome)
                If StringNome.Length > 0 Then
                    Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & refactor(1).ToString & StringNome(0).ToString
                Else
                    Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & refactor(1).ToString & "X"
                End If

            ' One consonant plus the first two leftover characters: ELIA gives L and leftover EIA,
            ' so LEI.
            Case 1
                Dim refactor As Array = FunNome.ToArray
                StringNome = PulisciStringa(UCase(txtNome.Text), FunNome)
                If StringNome.Length > 0 Then
                    Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & (StringNome & "X").Substring(0, 2).ToString
                Else
                    Parte1CodiceFiscale = Parte1CodiceFiscale & refactor(0).ToString & "XX"
                End If

            ' No consonants: the raw name text is used and padded with X as for the surname.
            Case 0
                Select Case txtNome.TextLength
                    Case 3, Is > 3
                        Parte1CodiceFiscale += txtNome.Text.Substring(0, 3).ToString
                    Case 2
                        Parte1CodiceFiscale += txtNome.Text.Substring(0, 2).ToString & "X"
                    Case 1
                        Parte1CodiceFiscale += txtNome.Text.Substring(0, 1).ToString & "XX"
                    Case 0
                        Parte1CodiceFiscale += "XXX"
                End Select

        End Select

        ' The cadastral code is filled in by the birthplace lookup, not typed here.
        Parte2CodiceFiscale += txtCodiceCatasto.Text

        ' Prefixing the six letters gives the 15-character body, for example RSSNTN85E23 followed
        ' by the cadastral code.
        Parte2CodiceFiscale = Parte1CodiceFiscale & Parte2CodiceFiscale

        ' The check letter is computed over all 15 characters.
        Parte3CodiceFiscale = StringCarattereControllo(Parte2CodiceFiscale)
        txtCodiceFiscale.Text = Parte2CodiceFiscale + Parte3CodiceFiscale

        ' Risposta is cleared when the result is shorter than 16 characters as measured by Len2.
        If Len2(txtCodiceFiscale.Text) < 16 Then
            Risposta = Nothing
        Else
            Risposta = txtCodiceFiscale.Text
        End If

        txtCodiceFiscale.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Removes from the uppercased first string every character that appears in the second;
    ''' PulisciStringa("MARIA", "MR") returns "AIA".
    ''' </summary>
    Private Function PulisciStringa(Array1 As String, array2 As String) As String

        Dim RefactorArray1 As Array = array2.ToCharArray()
        Array1 = UCase(Array1)
        For I = 0 To RefactorArray1.Length - 1
            Array1 = Array1.ToString().Replace(RefactorArray1(I).ToString, "")
        Next

        Return Array1.ToString


    End Function
    ''' <summary>
    ''' Reverse of ArrayMesi: returns the zero-based month index as a string, "E" gives "4", and
    ''' "-1" for a letter that is not a month.
    ''' </summary>
    Private Function Mese(ByVal CarattereMese As String) As String
        Try

            CarattereMese = UCase(CarattereMese)
            For q As Integer = 0 To UBound(ArrayMesi)
                If CarattereMese = ArrayMesi(q).ToString Then
                    Return CStr(q)
                End If

            Next q
            Return CStr(CInt(-1))
        Catch ex As Exception
            MsgBox("Errore : " & ex.ToString, MsgBoxStyle.Critical, "ERRORE!!!")
            Return CStr(CInt(-1))
        End Try
    End Function

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Accepts M or F in either case; any other text is cleared and an error is shown.
    ''' </summary>
    Private Sub txtSesso_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)

        Select Case cmbSesso.Text
            Case "M", "m", "F", "f"
            Case Else
                cmbSesso.Text = ""
                MsgBox("Errore selezionare M = Maschio e F = Femmina", MsgBoxStyle.Critical, "ATTENZIONE!!!")
        End Select

    End Sub

    Private Sub cmbSesso_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSesso.GotFocus
        YellowColor(cmbSesso)
    End Sub

    Private Sub cmbSesso_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSesso.LostFocus
        WhiteColor(cmbSesso)
    End Sub

    Private Sub cmbSesso_TextChanged(sender As Object, e As EventArgs) Handles cmbSesso.TextChanged
        Len2(cmbSesso.Text)
    End Sub

    ''' <summary>
    ''' Same weighted sum as CarattereControllo, but over every character of a body without a check
    ''' letter, returning the letter itself. Example "AB": A at index 0 scores 1 from the odd table,
    ''' B at index 1 scores 1, so (1 + 1) mod 26 = 2 gives "C".
    ''' </summary>
    Private Function StringCarattereControllo(ByVal CodiceFiscale As String) As String
        Dim NCodiceDispari As Integer = 0
        Dim NCodicePari As Integer = 0
        Dim NamePari As Integer = 0

        Try

            If CodiceFiscale.ToString <> "" Then
                ' Runs to the last character because this input does not yet carry a check letter.
                For I As Integer = 0 To CodiceFiscale.Length - 1
                    If I Mod 2 = 1 Then
                        ArrayPari.Add(CodiceFiscale.Substring(I, 1).ToString)
                    Else
                        ArrayDispari.Add(CodiceFiscale.Substring(I, 1).ToString)
                    End If
                Next

                For I As Integer = 0 To ArrayPari.Count - 1
                    If IsNumeric(ArrayPari.Item(I).ToString) Then
                        NCodicePari += ArrayPari.Item(I).ToString

                    Else
                        For II As Integer = 0 To ArrayChar.Length - 1

                            If UCase(ArrayPari.Item(I).ToString) = ArrayChar(II).ToString Then
                                NCodicePari += II
                                Exit For
                            End If

                        Next


                    End If
                Next

                For I As Integer = 0 To ArrayDispari.Count - 1
                    If IsNumeric(ArrayDispari.Item(I).ToString) Then
                        NamePari += ArrayCharPosizioneDispari(ArrayDispari.Item(I).ToString).ToString
                    Else
                        For II As Integer = 0 To ArrayChar.Length - 1

                            If UCase(ArrayDispari.Item(I).ToString) = ArrayChar(II).ToString Then

                                NamePari += ArrayCharPosizioneDispari(II).ToString
                                Exit For
                            End If

                        Next


                    End If

                Next
                NCodiceDispari = 0

            End If
            ArrayPari.Clear()
            ArrayDispari.Clear()
            NCodiceDispari = (NCodicePari + NamePari) Mod 26
            ' The remainder is always 0 to 25, so the index is in range.
            Return ArrayChar(NCodiceDispari).ToString

        Catch ex As Exception
            ' On an exception the caller appends this word in place of a single letter.
            Return "Errore"
        End Try

    End Function

    ''' <summary>
    ''' All five fields must be filled; the cadastral code is not tested directly but is set
    ''' together with the province by the birthplace lookup.
    ''' </summary>
    Private Sub btnCalcola_Click(sender As Object, e As EventArgs) Handles btnCalcola.Click
        If txtNome.TextLength > 0 _
        And txtCognome.TextLength > 0 _
        And txtDataDiNascita.TextLength > 0 _
        And txtCercaXComune.Text.Length > 0 _
        And txtProvincia.TextLength > 0 Then
            Dim txtDtNascitaencode As String = txtDataDiNascita.Text
            ' The "  /  /" test catches the literal-only text a MaskedTextBox shows when no digits
            ' were typed.
            If VerificaInserimentoData(txtDataDiNascita.Text) = False Or txtDtNascitaencode = "  /  /" Then
                MessageBox.Show("Data Nascita errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataDiNascita.Focus()
                Exit Sub
            End If
            CalcolaCodiceFiscale()
        End If
    End Sub

    Private Sub txtDataDiNascita_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDataDiNascita.GotFocus
        YellowColor(txtDataDiNascita)
    End Sub

    Private Sub txtDataDiNascita_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDataDiNascita.LostFocus
        WhiteColor(txtDataDiNascita)
    End Sub

    Private Sub txtDataDiNascita_MaskInputRejected(sender As Object, e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtDataDiNascita.MaskInputRejected
        If Not IsDate(txtDataDiNascita.Text) Then
            MsgBox("Errore Formato Data dd/mm/yyy ex: 01/01/2012 ", MsgBoxStyle.Information, "ATTENZIONE!!!")
            txtDataDiNascita.Text = ""
        End If
    End Sub

    Private Sub txtDataDiNascita_TypeValidationCompleted(sender As Object, e As System.Windows.Forms.TypeValidationEventArgs) Handles txtDataDiNascita.TypeValidationCompleted
        Dim Lunghezza = txtDataDiNascita.TextLength
    End Sub

    Private Sub btnVerificaCF_Click(sender As Object, e As EventArgs) Handles btnVerificaCF.Click
        If txtCodFIscDaControllare.TextLength = 0 Then
            MessageBox.Show("inserire un codice da analizzare")
            Exit Sub
        End If
        If Verifica_CodiceFiscale(txtCodFIscDaControllare.Text) Then
            MessageBox.Show("Codice fiscale corretto", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Codice fiscale errato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Fills sample data and calculates without the date check in btnCalcola_Click.
    ''' </summary>
    Private Sub LinkLabel1_Click(sender As Object, e As EventArgs) Handles LinkLabel1.Click
        txtNome.Text = "ANTONIO"
        txtCognome.Text = "ROSSI"
        txtDataDiNascita.Text = "23/05/1985"
        cmbSesso.Text = "M"
        ' Setting the birthplace text raises its TextChanged handler, which fills province and
        ' cadastral code before the calculation reads them.
        txtCercaXComune.Text = "FRANCIA"
        CalcolaCodiceFiscale()
    End Sub

    Private Sub txtCognome_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCognome.GotFocus
        YellowColor(txtCognome)
    End Sub

    Private Sub txtCognome_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCognome.LostFocus
        WhiteColor(txtCognome)
    End Sub

    Private Sub txtNome_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNome.GotFocus
        YellowColor(txtNome)
    End Sub
    Private Sub txtNome_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNome.LostFocus
        WhiteColor(txtNome)
    End Sub

    ''' <summary>
    ''' Copies the picker's short-format text into the masked box, which must fit the 00/00/0000
    ''' mask to be accepted.
    ''' </summary>
    Private Sub dteDataNascita_ValueChanged(sender As Object, e As EventArgs) Handles dteDataNascita.ValueChanged
        txtDataDiNascita.Text = dteDataNascita.Text
    End Sub

    Private Sub lnkCopiaCF_Click(sender As Object, e As EventArgs) Handles lnkCopiaCF.Click

        ' Clipboard.SetText throws on an empty string, so nothing is copied until a code exists.
        If txtCodiceFiscale.Text <> "" Then
            My.Computer.Clipboard.SetText(txtCodiceFiscale.Text)
        End If

    End Sub

    'CAMPO COMUNE

    Private Sub txtCercaXComune_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXComune.KeyDown
        ' Backspace clears the whole birthplace, which makes TextChanged empty the province and
        ' cadastral code.
        Select Case e.KeyCode
            Case Keys.Back : txtCercaXComune.Text = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' The box is read-only, so a typed key never lands here; any key except Backspace and Space
    ''' opens the search dialog seeded with that character.
    ''' </summary>
    Private Sub txtCercaXComune_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXComune.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Back) Then Exit Sub 'Verificare il tasto [CANCELLA]
        If e.KeyChar = Convert.ToChar(Keys.Space) Then Exit Sub 'Verificare il tasto [SPAZIO]

        ApriDLgRicerca(e.KeyChar)

        'Trasferimento del carattere digitato sulla griglia nel Form della ricerca comuni
    End Sub

    Private Sub txtCercaXComune_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCercaXComune.GotFocus
        YellowColor(txtCercaXComune)
    End Sub

    Private Sub txtCercaXComune_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCercaXComune.LostFocus
        WhiteColor(txtCercaXComune)
    End Sub

    Private Sub btnApriDlgComuni_Click(sender As Object, e As EventArgs) Handles btnApriDlgComuni.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' intElementoSel is reset to 0 before every dialog opening.
    ''' </summary>
    Sub ApriDLgRicerca(ByVal strCarattere As String)
        intElementoSel = 0

        VisualizzaFormDlgComuni(strCarattere)
    End Sub

    ''' <summary>
    ''' Opens the birthplace search dialog as a non-modal owned window placed just under the search
    ''' box.
    ''' </summary>
    Sub VisualizzaFormDlgComuni(ByVal strCarattere As String)

        Dim larghPan As Integer = panComuni.Width
        Dim xCont As Integer = Location.X
        Dim yCont As Integer = Location.Y
        Dim x As Integer = xCont + panComuni.Location.X
        ' The form's screen location plus the panel's offset, moved 30 pixels down, puts the
        ' dialog below the search box.
        Dim y As Integer = yCont + panComuni.Location.Y + 30

        Dim dlgRicerca As New dlgComuni

        ' As an owned form the dialog stays above this form.
        dlgRicerca.Owner = Me
        dlgRicerca.txtCercaXComune.Text = strCarattere
        ' The caret goes after the seeded character so further typing extends it.
        dlgRicerca.txtCercaXComune.SelectionStart = dlgRicerca.txtCercaXComune.Text.Length
        dlgRicerca.BackColor = Color.LightGray
        ' The width follows the search box, 27 pixels wider; the height is fixed at 298.
        dlgRicerca.ClientSize = New Size(txtCercaXComune.Width + 27, 298)
        dlgRicerca.Location = New Point(x, y)

        dlgRicerca.Visualizza(Me, "")
        ' Show rather than ShowDialog leaves this form active, so its Move handler can close the
        ' dialog.
        dlgRicerca.Show()
    End Sub

    ''' <summary>
    ''' Looks up the chosen birthplace and copies its province and cadastral code into the read-only
    ''' boxes; an empty text clears both.
    ''' </summary>
    Private Sub txtCercaXComune_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXComune.TextChanged
        Dim vLunghezzaNulla = Len2(txtCercaXComune.Text)


        If vLunghezzaNulla <> 0 Then
            Dim SQLWhere As New System.Text.StringBuilder
            ' Apici wraps the typed text before it is placed between quotes in the SQL.
            SQLWhere.Append(" WHERE Luogo ='" & Trim(Apici(txtCercaXComune.Text)) & "'")

            Dim SQLSelect As String = "SELECT * FROM TabCodFiscEU " & SQLWhere.ToString.Substring(0)
            Dim r As New DataSet
            r = cl._DataSet(SQLSelect, "TabCodFiscEU")
            ' Each row overwrites the three boxes, so with several matches the last row wins, and
            ' with no match they keep their previous values.
            For index As Integer = 0 To r.Tables(0).Rows.Count - 1
                txtProvincia.Text = r.Tables(0).Rows(index)("Provincia")
                txtCercaXComune.Text = r.Tables(0).Rows(index)("Luogo")
                txtCodiceCatasto.Text = r.Tables(0).Rows(index)("CodiceCatasto")
            Next
        Else
            txtCodiceCatasto.Text = ""
            txtProvincia.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The dialog's position was computed from this form's location when it opened, so it is closed
    ''' once the form moves.
    ''' </summary>
    Private Sub frmCodFiscale_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgComuni") = True Then
            ChiusuraForm_PerNome("dlgComuni")
        End If
    End Sub

    Private Sub txtDataDiNascita_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDataDiNascita.KeyPress
    End Sub

    ''' <summary>
    ''' Enter in the date box runs the same validation and calculation as the Calcola button.
    ''' </summary>
    Private Sub txtDataDiNascita_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDataDiNascita.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnCalcola.PerformClick()
        End Select
    End Sub

End Class
