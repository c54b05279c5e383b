Imports System.Data.SqlClient
Imports System.Windows.Forms

<Collection("Archivio")>
Public Class BackupEmailTests

    Private Shared Function Conta(sql As String, valore As String) As Integer
        Using conn As New SqlConnection(GalsaNor.GetConnectionString())
            conn.Open()
            Dim cmd As New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@v", valore)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ' The daily backup (frmWaiting, its worker running the form's BACKUP DATABASE SQL) writes the .bak file of the
    ' BelbeRel archive, and its RESTORE VERIFYONLY finds that backup in msdb's history.
    <Fact>
    Public Sub BackupGiornalieroScriveIlFile()
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "backup-t4-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(cartella)
        Dim archivio = "BelbeRel"
        Using conn As New SqlConnection(GalsaNor.GetConnectionString())
            conn.Open()
            Call New SqlCommand("IF DB_ID('BelbeRel') IS NULL CREATE DATABASE BelbeRel", conn).ExecuteNonQuery()
        End Using
        Using r As New RispostaModali, f As New GalsaNor.frmWaiting With {.strNomeArchivio = archivio, .strPathBackup = cartella}
            f.Show()
            Dim fine = Date.Now.AddSeconds(20)
            While f.lblMsg.Text <> "Backup completato" AndAlso Date.Now < fine
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal("Backup completato", f.lblMsg.Text)
            Assert.Empty(r.Testi)
        End Using
        Dim copia = New IO.FileInfo(IO.Path.Combine(cartella, archivio & "_giornaliero_" & Date.Now.ToString("ddMMyyyy") & ".bak"))
        Assert.True(copia.Exists AndAlso copia.Length > 0)
        IO.Directory.Delete(cartella, True)
    End Sub

    ' The daily backup (frmWaiting) to a folder that doesn't exist: the error is shown and the form says the backup failed.
    <Fact>
    Public Sub BackupGiornalieroNonRiuscito()
        Using conn As New SqlConnection(GalsaNor.GetConnectionString())
            conn.Open()
            Call New SqlCommand("IF DB_ID('BelbeRel') IS NULL CREATE DATABASE BelbeRel", conn).ExecuteNonQuery()
        End Using
        Using r As New RispostaModali, f As New GalsaNor.frmWaiting With {.strNomeArchivio = "BelbeRel", .strPathBackup = IO.Path.Combine(IO.Path.GetTempPath(), "manca-" & Guid.NewGuid().ToString("N"))}
            f.Show()
            Dim attesa = f.lblMsg.Text
            Dim fine = Date.Now.AddSeconds(20)
            While f.lblMsg.Text = attesa AndAlso Date.Now < fine
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal("Errore. Backup non riuscito!", f.lblMsg.Text)
        End Using
    End Sub

    ' E-mail settings: a new account saved from frmImpostazioniEmail is stored and listed by its owner FrmAccountPosta; a change is saved over it.
    <Fact>
    Public Sub ImpostazioniEmailSalvate()
        Using r As New RispostaModali, lista As New GalsaNor.FrmAccountPosta, f As New GalsaNor.frmImpostazioniEmail
            lista.Show()
            f.Owner = lista
            f.NUovoAccount()
            f.Show()
            f.txtDescrizioneAccount.Text = "Posta T4"
            f.txtNomeAccountMittente.Text = "Ufficio T4"
            f.txtEmailMittente.Text = "ufficio.t4@example.org"
            f.txtServerSMTP.Text = "127.0.0.1"
            f.txtPorta.Text = "2525"
            f.btnSalvaModello.PerformClick()
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM TabServerEmail WHERE DescrizioneAccount = @v AND PortaSMTP = '2525'", "Posta T4"))
            Assert.Contains(CType(lista.dgElenco.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(riga) CStr(riga("DescrizioneAccount")) = "Posta T4")
            f.txtPorta.Text = "587"
            f.btnSalvaModello.PerformClick()
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM TabServerEmail WHERE DescrizioneAccount = @v AND PortaSMTP = '587'", "Posta T4"))
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM TabServerEmail WHERE DescrizioneAccount = @v AND PortaSMTP = '2525'", "Posta T4"))
        End Using
    End Sub
    ' E-mail templates (FrmModelliEmail): a new template whose name prompt is cancelled, or a deleted template, leaves
    ' the boxes on the current template, so leaving a box (Validated saves them) keeps its subject and body.
    <Fact>
    Public Sub ModelliEmailNonSovrascritti()
        GalsaNor.cl._sql_comando("INSERT INTO TabModelliEmail (ModelloEmail, Oggetto, TestoEmail, PathPredefinitoAllegato) VALUES ('T48 Primo', 'Oggetto primo', 'Testo primo', '')", "")
        GalsaNor.cl._sql_comando("INSERT INTO TabModelliEmail (ModelloEmail, Oggetto, TestoEmail, PathPredefinitoAllegato) VALUES ('T48 Secondo', 'Oggetto secondo', 'Testo secondo', '')", "")
        Using r As New RispostaModali, f As New GalsaNor.FrmModelliEmail
            ' Answers Yes to the delete's confirmation; the name prompt is closed, as a cancel.
            r.Risposta = AddressOf RispostaModali.PremiSi
            f.Show()
            Dim riga = Function(nome As String) f.dgElenco.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells("ModelloEmail").Value) = nome)
            f.dgElenco.CurrentCell = riga("T48 Primo").Cells(1)
            Dim idPrimo = CInt(riga("T48 Primo").Cells("ID").Value)
            f.btnNuovoModello.PerformClick()
            f.SalvaMOdello()
            Assert.Equal("Oggetto primo", GalsaNor.cl.sqlScalar_str("SELECT Oggetto FROM TabModelliEmail WHERE ID = " & idPrimo))
            f.dgElenco.CurrentCell = riga("T48 Secondo").Cells(1)
            f.btnEliminaModello.PerformClick()
            Dim idCorrente = CInt(f.dgElenco.CurrentRow.Cells("ID").Value)
            Dim oggetto = GalsaNor.cl.sqlScalar_str("SELECT Oggetto FROM TabModelliEmail WHERE ID = " & idCorrente)
            f.SalvaMOdello()
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM TabModelliEmail WHERE ModelloEmail = @v", "T48 Secondo"))
            Assert.NotEqual("", oggetto)
            Assert.Equal(oggetto, GalsaNor.cl.sqlScalar_str("SELECT Oggetto FROM TabModelliEmail WHERE ID = " & idCorrente))
        End Using
    End Sub
End Class
