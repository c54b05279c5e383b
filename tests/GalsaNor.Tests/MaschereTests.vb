Imports System.Reflection
Imports System.Resources
Imports System.Windows.Forms

<Collection("Archivio")>
Public Class MaschereTests
    ' Every form of the build is made under Mono/Xvfb without a missing resource set.
    <Fact>
    Public Sub OgniMascheraSiCreaSenzaRisorseMancanti()
        Dim tipi = GetType(GalsaNor.StampaContatti).Assembly.GetTypes().Where(
            Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToList()
        Dim senzaRisorse As New List(Of String), altri As New List(Of String)
        Using r As New RispostaModali
            For Each t In tipi
                Try
                    Using f = CType(Activator.CreateInstance(t), Form)
                    End Using
                Catch ex As Exception
                    Dim e = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
                    While e.InnerException IsNot Nothing AndAlso Not TypeOf e Is MissingManifestResourceException
                        e = e.InnerException
                    End While
                    If TypeOf e Is MissingManifestResourceException Then senzaRisorse.Add(t.Name & ": " & e.Message) Else altri.Add(t.Name & ": " & e.GetType().Name & " " & e.Message)
                End Try
            Next
        End Using
        ' A web-service proxy made by a form swaps Mono's configuration system; the program still finds its archive.
        Assert.Contains(ArchivioDiProva.NomeArchivio, GalsaNor.DB_connessione.GetConnectionString())
        IO.File.WriteAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "maschere-non-create.txt"), senzaRisorse.Concat(altri))
        Assert.True(tipi.Count > 200, "forms found: " & tipi.Count)
        Assert.True(senzaRisorse.Count = 0, String.Join(vbLf, senzaRisorse))
    End Sub

    ' A My.Resources image the program uses is a real Bitmap.
    <Fact>
    Public Sub ImmagineDelleRisorseEUnaBitmap()
        Dim immagine = GalsaNor.My.Resources.DoneGreen_30px
        Assert.IsType(Of Drawing.Bitmap)(immagine)
        Assert.True(immagine.Width > 0)
    End Sub
End Class
