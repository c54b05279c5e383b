Imports System.Drawing.Printing
Imports System.IO

Partial Module ModuloFunzioniStampe
    ''' <summary>
    ''' Builds the full logo path by joining the application folder, the strCartellaArchivio
    ''' subfolder, the ImmagineLogo folder and the trimmed file name, then returns an empty string
    ''' if no file exists there. A blank name therefore also gives an empty string.
    ''' </summary>
    Function RecuperPathLogo() As String


        Dim strCarica As String
        strCarica = Trim(_nomeFileLogo())
        RecuperPathLogo = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio _
        & "\ImmagineLogo\" & strCarica

        If File.Exists(RecuperPathLogo) = False Then
            RecuperPathLogo = ""
            Exit Function
        End If

    End Function
End Module
