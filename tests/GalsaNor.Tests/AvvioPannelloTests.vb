Imports System.Data.SqlClient
Imports System.Windows.Forms

' The main panel's own start (issue 9), begun behind the startup's licence step: the archive is as the
' first configuration leaves it (base archive BelbeRel with its AZIENDA row, parameters at the current
' version with login on, one user), then PannelloPrincipale.AvviaPannello runs the company choice as
' the user answers it. The licence check stays in force: with no RegLicenza.lic, the login step
' (SQL_VerificaLoginAttivo -> DisabilitaPerSmart -> _LeggiCodAttivazLicenza) shows
' "File licenza non presente!" and ends the start before the login window.
<Collection("Archivio")>
Public Class AvvioPannelloTests

    Private Shared Sub Esegui(sql As String, Optional parametri As Dictionary(Of String, Object) = Nothing)
        Using cn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim cmd As New SqlCommand(sql, cn)
            If parametri IsNot Nothing Then
                For Each p In parametri
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
            End If
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The base archive BelbeRel, copied from the archive the first-install script made (backup and
    ' restore into the stand-in's own data folder), with what the first configuration writes.
    Private Shared Sub PreparaArchivioBelbeRel()
        Dim copia = IO.Path.Combine(IO.Path.GetTempPath(), ArchivioDiProva.NomeArchivio & "-avvio.bak")
        Esegui("BACKUP DATABASE [" & ArchivioDiProva.NomeArchivio & "] TO DISK = N'" & copia & "'")
        ' Another test may have made an empty BelbeRel: the copy takes its place.
        Esegui("IF DB_ID('BelbeRel') IS NOT NULL DROP DATABASE [BelbeRel]")
        SqlConnection.ClearAllPools()
        Esegui("RESTORE DATABASE [BelbeRel] FROM DISK = N'" & copia & "'")
        DB_connessione.AggiornaStringaDiConnessioneSicura(Mod_CreaFileConfig._connectStringBelbeRel())
        Using f As New InsnuovoArchivio
            f.Sql_ScriviAziendaInBelbeRel("BelbeRel", "Avvio Test Srl", "01234567897")
        End Using
        Esegui("INSERT INTO TAB_PARAMETRI ([IDAzienda], [NumVersione]) VALUES (@IDAzienda, @NumVersione)",
               New Dictionary(Of String, Object) From {{"@IDAzienda", ModSQL_TabAZIENDA.SQL_UltimoIDAziendaRegistrato()}, {"@NumVersione", Application.ProductVersion}})
        Mod_SQL_UTENTI.SQL_AbilitaLoginUtentePerTutteLeAziende(True)
        Mod_SQL_UTENTI.SQL_INSERT_InUTENTI("Mario Rossi", "mrossi", "avvio1", True, New String("1"c, 38), "", 0)
    End Sub

    <Fact>
    Public Sub AvvioPannelloSceglieLAziendaEFermaAllaLicenza()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim aziendaPrima = intIDAziendaCorrente
        Dim pannello As PannelloPrincipale = Nothing
        Dim r As RispostaModali = Nothing
        Dim sceltaAzienda As New Timer With {.Interval = 100}
        Dim aziendeElencate As Integer = -1
        Dim loginAperto As Boolean = False
        Try
            PreparaArchivioBelbeRel()
            ' The user picks the company in the archive choice; from then on message boxes are answered.
            AddHandler sceltaAzienda.Tick, Sub()
                                               If Application.OpenForms.OfType(Of LoginUtente)().Any() Then loginAperto = True
                                               Dim f = Application.OpenForms.OfType(Of FrmSelezionaArchiviDB)().FirstOrDefault(Function(x) x.Visible)
                                               ' Any other window before the choice is answered too, so the test never waits.
                                               If r Is Nothing AndAlso f Is Nothing AndAlso Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Modal) Then r = New RispostaModali
                                               If f Is Nothing OrElse r IsNot Nothing Then Exit Sub
                                               aziendeElencate = f.dgAziende.RowCount
                                               r = New RispostaModali
                                               f.btnSeleziona.PerformClick()
                                           End Sub
            sceltaAzienda.Start()
            pannello = New PannelloPrincipale
            pannello.AvviaPannello()

            Assert.Equal(1, aziendeElencate)
            Assert.Equal(ModSQL_TabAZIENDA.SQL_UltimoIDAziendaRegistrato(), intIDAziendaCorrente)
            Assert.Equal("Azienda: Avvio Test Srl", pannello.lblAziendaCorrente.Text)
            Assert.Equal("Archivio: BelbeRel", pannello.lblNomeArchivio.Text)
            ' The licence check answered with its message box, and no login window was opened.
            Assert.NotNull(r)
            Assert.NotEmpty(r.Testi)
            Assert.False(loginAperto)
        Finally
            sceltaAzienda.Dispose()
            r?.Dispose()
            pannello?.Dispose()
            intIDAziendaCorrente = aziendaPrima
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
        End Try
    End Sub
End Class
