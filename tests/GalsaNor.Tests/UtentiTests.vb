Imports System.Windows.Forms

' Users: saved by Form_Utenti's save button (Mod_SQL_UTENTI) with their privileges, then signed in
' through LoginUtente's own check, as the user types name and password.
<Collection("Archivio")>
Public Class UtentiTests

    <Fact>
    Public Sub UtenteSalvatoEntraConLoginEPrivilegi()
        Dim utentePrima = intIDUtenteConnesso
        ' The configuration folder of the archive, as the main panel's start leaves it.
        strCartellaArchivio = "Configurazione"
        Dim f As New Form_Utenti
        f.Show()
        Try
            f.txtNominativo.Text = "Luigi Verdi"
            f.txtUserName.Text = "tutenti-lverdi"
            f.txtPassword.Text = "pw-utenti"
            f.opzClienti.Checked = True
            f.opzFornitori.Checked = False
            Using r As New RispostaModali
                f.btnInserisci.PerformClick()
                Application.DoEvents()
            End Using
            Dim id As Integer = CInt(f.txtIDUtente2.Text)
            Assert.Equal(1, SQL_ContaNumRecord_UTENTI(" WHERE NomeUtente = 'tutenti-lverdi' AND IDUtente = " & id))

            ' A wrong password is refused, the right one signs the user in.
            Dim login As New LoginUtente With {.Owner = f}
            login.Show()
            login.cmbUsername.Text = "tutenti-lverdi"
            login.txtPassword.Text = "sbagliata"
            Using r As New RispostaModali
                login.OK.PerformClick()
                Application.DoEvents()
            End Using
            Assert.False(LoginOK)
            login.txtPassword.Text = "pw-utenti"
            Using r As New RispostaModali
                login.OK.PerformClick()
                Application.DoEvents()
            End Using
            Assert.True(LoginOK)
            Assert.Equal(id, intIDUtenteConnesso)
            Assert.Equal("tutenti-lverdi", strUtenteCorrente)

            ' The privileges ticked on the form are the ones the program grants.
            Assert.True(Mod_SQL_UTENTI.verificaPrivilegi(1, id))
            Using r As New RispostaModali
                Assert.False(Mod_SQL_UTENTI.verificaPrivilegi(2, id))
            End Using
        Finally
            intIDUtenteConnesso = utentePrima
            f.Close()
        End Try
    End Sub

    ' A user's note is saved, edited and shown again when the user is looked up.
    <Fact>
    Public Sub NotaUtenteSalvataEModificata()
        strCartellaArchivio = "Configurazione"
        Dim f As New Form_Utenti
        f.Show()
        Try
            f.txtNominativo.Text = "Anna Neri"
            f.txtUserName.Text = "tutenti-aneri"
            f.txtPassword.Text = "pw-note"
            For Each nota In {"Turno del mattino", "Turno del pomeriggio"}
                f.txtNote.Text = nota
                Using r As New RispostaModali
                    f.btnInserisci.PerformClick()
                    Application.DoEvents()
                End Using
                f.btnNuovo.PerformClick()
                f.txtNote.Text = ""
                f.cmbUsername.SelectedIndex = f.cmbUsername.FindStringExact("tutenti-aneri")
                f.btnRicerca.PerformClick()
                Assert.Equal(nota, f.txtNote.Text)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ' A user looked up, then New: name and note start empty. A user deleted, then a new one typed in and saved:
    ' it is inserted as a new user.
    <Fact>
    Public Sub NuovoUtenteDopoVisualizzazioneEDopoEliminazione()
        strCartellaArchivio = "Configurazione"
        Dim f As New Form_Utenti
        f.Show()
        Try
            Using r As New RispostaModali
                ' Answers Yes to the confirmation of the delete.
                r.Risposta = Function(m)
                                 If m.Text <> "conferma eliminazione" Then Return False
                                 m.DialogResult = DialogResult.Yes
                                 Return True
                             End Function
                f.txtNominativo.Text = "Marco Bianchi"
                f.txtUserName.Text = "tutenti-mbianchi"
                f.txtPassword.Text = "pw-bianchi"
                f.txtNote.Text = "Magazzino"
                f.btnInserisci.PerformClick()
                Application.DoEvents()
                f.btnNuovo.PerformClick()
                Assert.Equal("", f.txtNominativo.Text)
                Assert.Equal("", f.txtNote.Text)

                f.cmbUsername.SelectedIndex = f.cmbUsername.FindStringExact("tutenti-mbianchi")
                f.btnRicerca.PerformClick()
                Assert.Equal("Marco Bianchi", f.txtNominativo.Text)
                f.btnElimina.PerformClick()
                Application.DoEvents()
                Assert.Equal(0, SQL_ContaNumRecord_UTENTI(" WHERE NomeUtente = 'tutenti-mbianchi'"))

                f.txtNominativo.Text = "Paola Gialli"
                f.txtUserName.Text = "tutenti-pgialli"
                f.txtPassword.Text = "pw-gialli"
                f.btnInserisci.PerformClick()
                Application.DoEvents()
            End Using
            Assert.Equal(1, SQL_ContaNumRecord_UTENTI(" WHERE NomeUtente = 'tutenti-pgialli'"))
        Finally
            f.Close()
        End Try
    End Sub
End Class
