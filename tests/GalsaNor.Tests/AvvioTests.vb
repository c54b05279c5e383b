<Collection("Archivio")>
Public Class AvvioTests
    ' First install: the script makes the company archive, and the tables the start waits for are there.
    <Fact>
    Public Sub PrimaInstallazioneCreaLArchivio()
        Assert.Equal(1, GalsaNor.verificaEsistTabellaInDB("AZIENDA"))
        Assert.Equal(0, GalsaNor.ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA)
    End Sub
End Class
