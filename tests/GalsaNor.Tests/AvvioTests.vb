Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GalsaNor

<Collection("Archivio")>
Public Class AvvioTests
    ' First install: the script makes the company archive, with the tables the start waits for and the rows that
    ' the program only updates: its one company, named after the main archive, its one parameters row, and its
    ' administrator, user 1, with every privilege.
    <Fact>
    Public Sub PrimaInstallazioneCreaLArchivio()
        Assert.Equal(1, GalsaNor.verificaEsistTabellaInDB("AZIENDA"))
        Assert.Equal(1, GalsaNor.ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA)
        Assert.Equal("BelbeRel", cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA"))
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TAB_PARAMETRI WHERE IDAzienda = 1", Nothing))
        Assert.True(Mod_SQL_UTENTI.verificaPrivilegi(22, 1))
    End Sub

    Private Shared Sub Esegui(sql As String)
        Using cn As New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            Call New SqlCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    ' Job: the update (FormAggiornamenti.ProceduraAggiornamento, as Aggiorna calls it) from before 3004 on a
    ' copy of the new archive: the vehicle tables the archive already has are found (the checks name them with
    ' a trailing space, which SQL Server's comparison ignores), and its last step, DatabaseUpdater.exe beside
    ' the program, connects to the archive: no box, and True, so Aggiorna writes the version.
    <Fact>
    Public Sub AggiornamentoTabelleVeicoliEDatabaseUpdater()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim copia = IO.Path.Combine(IO.Path.GetTempPath(), ArchivioDiProva.NomeArchivio & "-agg.bak")
        Dim nome = ArchivioDiProva.NomeArchivio & "Agg"
        Try
            Esegui("BACKUP DATABASE [" & ArchivioDiProva.NomeArchivio & "] TO DISK = N'" & copia & "'")
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
            Esegui("RESTORE DATABASE [" & nome & "] FROM DISK = N'" & copia & "'")
            DB_connessione.AggiornaStringaDiConnessioneSicura(DB_connessione.ChangeDatabaseInConnectionString(connessioneArchivio, nome))
            Using r As New RispostaModali, agg As New FormAggiornamenti
                Assert.True(agg.ProceduraAggiornamento(3003), String.Join(" | ", r.Testi))
                Assert.Empty(r.Testi)
            End Using
            Assert.Equal(1, verificaEsistTabellaInDB("ElencoScadenzeVeicoli"))
        Finally
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
        End Try
    End Sub

    ' Job: the update (FormAggiornamenti.ProceduraAggiornamento, as Aggiorna calls it) on a copy of the archive
    ' made before the product images table had the e-commerce image id and the USB backup table its inserted
    ' flag: the update adds both columns, which saving an article's image and the backup service name.
    <Fact>
    Public Sub AggiornamentoAggiungeColonneMancanti()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim copia = IO.Path.Combine(IO.Path.GetTempPath(), ArchivioDiProva.NomeArchivio & "-col.bak")
        Dim nome = ArchivioDiProva.NomeArchivio & "Col"
        Try
            Esegui("BACKUP DATABASE [" & ArchivioDiProva.NomeArchivio & "] TO DISK = N'" & copia & "'")
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
            Esegui("RESTORE DATABASE [" & nome & "] FROM DISK = N'" & copia & "'")
            DB_connessione.AggiornaStringaDiConnessioneSicura(DB_connessione.ChangeDatabaseInConnectionString(connessioneArchivio, nome))
            Esegui("ALTER TABLE TabImmaginiProdotto DROP COLUMN Id_imagePShop")
            Esegui("ALTER TABLE TabUSB_Backup DROP COLUMN USB_INSERT_OK")
            Using r As New RispostaModali, agg As New FormAggiornamenti
                Assert.True(agg.ProceduraAggiornamento(3020), String.Join(" | ", r.Testi))
                Assert.Empty(r.Testi)
            End Using
            Assert.Equal(1, verificaEsistColonnaInDB("TabImmaginiProdotto", "Id_imagePShop"))
            Assert.Equal(1, verificaEsistColonnaInDB("TabUSB_Backup", "USB_INSERT_OK"))
        Finally
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
            SqlConnection.ClearAllPools()
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
        End Try
    End Sub

    ' Job: the connection dialog's "Test DatabaseUpdater" starts DatabaseUpdater.exe beside the program on the
    ' saved connection: on the archive it succeeds with no box; on a server where nothing listens it is refused
    ' and the dialog shows the refusal's box.
    <Fact>
    Public Sub TestDatabaseUpdater()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Using r As New RispostaModali, f As New PathStrConnessione
            Try
                f.Show()
                f.Button1.PerformClick()
                Assert.Empty(r.Testi)
                Dim builder As New SqlConnectionStringBuilder(connessioneArchivio) With {.DataSource = "127.1,1"}
                DB_connessione.AggiornaStringaDiConnessioneSicura(builder.ConnectionString)
                f.Button1.PerformClick()
                Assert.Equal({": OK"}, r.Testi)
            Finally
                DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
            End Try
        End Using
    End Sub

    ' Job: the WMS connection settings (frmConfigWMS, as the panel's WMS button opens it): picking a server where
    ' nothing listens shows the refusal in the form's box, with no exception, and lists no database.
    <Fact>
    Public Sub ConfigurazioneWMSServerNonRaggiungibile()
        Using r As New RispostaModali, f As New frmConfigWMS
            f.Show()
            Dim box = r.Testi.Count
            f.cmbserver.Items.Add("127.1,1")
            f.cmbserver.SelectedIndex = f.cmbserver.Items.Count - 1
            Assert.Equal(box + 1, r.Testi.Count)
            Assert.Empty(f.cmbdatabase.Items)
        End Using
    End Sub
End Class
