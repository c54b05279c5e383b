Module Modulo_RegistraErrori

    Public Sub VerificaEsistDirectoryRegErrori()

        ' Creates the CartellaErrori folder beside the application's files only when it is
        ' missing, so calling it again changes nothing.
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\CartellaErrori") = False Then
            ' se non esiste crea cartella
            Dim folder As System.IO.DirectoryInfo
            folder = System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\CartellaErrori")
        End If

    End Sub
 
End Module
