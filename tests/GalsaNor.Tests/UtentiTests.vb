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

    ' Issue 36: a user's note is saved, edited and shown again when the user is looked up.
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
End Class
