' A company archive for the tests, made once per run by the program's own first-install code
' (MyApplication.EseguiScriptSQL and script\ScriptArchivioBaseAzienda.sql) on the SQL Server stand-in
' that .ci/test starts on STANDIN_TEST_PORT; the program's connection setting is pointed at it through
' DB_connessione, as the connection dialog does.
Public Class ArchivioDiProva
    Public Const NomeArchivio As String = "GalsaNorTest"

    Public Sub New()
        Dim porta = If(Environment.GetEnvironmentVariable("STANDIN_TEST_PORT"), "14339")
        ' The data folder, as the installer leaves it.
        Dim cartella = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvralixDB")
        IO.Directory.CreateDirectory(cartella)
        IO.File.Delete(IO.Path.Combine(cartella, NomeArchivio & ".mdf"))
        Assert.True(GalsaNor.DB_connessione.AggiornaStringaDiConnessioneSicura(
            "Data Source=127.1," & porta & ";Initial Catalog=" & NomeArchivio & ";User ID=sa;Password=sa;Pooling=True;Connect Timeout=5"))
        GalsaNor.My.MyProject.Application.EseguiScriptSQL(NomeArchivio)
    End Sub
End Class

<CollectionDefinition("Archivio")>
Public Class ArchivioCollection
    Implements ICollectionFixture(Of ArchivioDiProva)
End Class
