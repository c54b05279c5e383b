' A company archive for the tests, made once per run by the program's own first-install code
' (MyApplication.EseguiScriptSQL and script\ScriptArchivioBaseAzienda.sql) on the SQL Server stand-in
' that .ci/test starts on STANDIN_TEST_PORT; the program's connection setting is pointed at it through
' DB_connessione, as the connection dialog does.
Public Class ArchivioDiProva
    Private Shared ReadOnly porta As String = If(Environment.GetEnvironmentVariable("STANDIN_TEST_PORT"), "14339")
    ' One archive per stand-in port, so test runs side by side don't share a database file.
    Public Shared ReadOnly NomeArchivio As String = "GalsaNorTest" & porta

    Public Sub New()
        ' The data folder, as the installer leaves it.
        ' The culture MyApplication_Startup sets, for every test's thread.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("it-IT")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Dim cartella = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB")
        IO.Directory.CreateDirectory(cartella)
        ' Behind the licence check: the unactivated licence file, written by the program's own code as a
        ' first start leaves it (.ci/test runs the test runner from the program's folder, where it reads it).
        GalsaNor.ModuloAttivaLicenza.creaFileLicenzaXML()
        IO.File.Delete(IO.Path.Combine(cartella, NomeArchivio & ".mdf"))
        For Each parte In {"", "-wal", "-shm"}
            IO.File.Delete(IO.Path.Combine(cartella, "BelbeRel.mdf" & parte))
        Next
        Assert.True(GalsaNor.DB_connessione.AggiornaStringaDiConnessioneSicura(
            "Data Source=127.1," & porta & ";Initial Catalog=" & NomeArchivio & ";User ID=sa;Password=sa;Pooling=True;Connect Timeout=5"))
        ' A script that fails shows the program's error box: the run then fails instead of waiting.
        Using r As New RispostaModali
            ' The main archive BelbeRel, as the program's first start makes it (several forms read it).
            GalsaNor.My.MyProject.Application.EseguiScriptSQL("BelbeRel")
            GalsaNor.My.MyProject.Application.EseguiScriptSQL(NomeArchivio)
            ' The nations and birthplaces, which the update the main panel runs on a new archive loads from script\CodAT.
            Using agg As New GalsaNor.FormAggiornamenti
                agg.EsecuzioneProceduresuFIleSql("CodAT")
            End Using
            Assert.Empty(r.Testi)
        End Using
        ' The archive's one company, current as the panel's start makes it.
        VariabiliGlobali.intIDAziendaCorrente = GalsaNor.ModSQL_TabAZIENDA.SQL_UltimoIDAziendaRegistrato()
    End Sub
End Class

<CollectionDefinition("Archivio")>
Public Class ArchivioCollection
    Implements ICollectionFixture(Of ArchivioDiProva)
End Class
