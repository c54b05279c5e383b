Imports System.IO
Imports System.Net
Imports System.Reflection.Emit
Imports System.Runtime.InteropServices.ComTypes

''' <summary>
''' Tests whether the web service behind the generated proxy answers, by requesting its WSDL with an
''' HTTP GET under a timeout taken from user settings. IsInternetAvailable performs the request, and
''' ConnessioneInternet wraps it and writes the outcome to the console. _timeHttpValue and
''' SaveHttpTime read and persist the timeout in My.Settings.timeoutHttp, which falls back to 3000
''' ms.
''' </summary>
Public Class StatoConnessione

    Public Shared Function ConnessioneInternet() As Boolean
        ' Verifica la connettività Internet

        If IsInternetAvailable() Then
            Console.WriteLine("Connessione attiva")
            Return True
        Else
            Console.WriteLine("Connessione non attiva")
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns the setting only when it is positive, so 0 or -5 gives 3000 ms, and an error while
    ''' reading it also gives 3000.
    ''' </summary>
    Public Shared Function _timeHttpValue() As Integer
        Try
            Dim timeDouble As Integer = 0
            timeDouble = My.Settings.timeoutHttp
            If timeDouble > 0 Then
                Return timeDouble
            Else
                Return 3000
            End If

        Catch ex As Exception
            Return 3000
        End Try
    End Function
    Public Shared Sub SaveHttpTime(value As String)
        ' A non-numeric value such as "abc" throws a FormatException and nothing is saved. Nothing
        ' converts to 0, which _timeHttpValue later reads back as 3000.
        Dim timeDouble As Integer = Convert.ToInt32(value)
        My.Settings.timeoutHttp = timeDouble
        My.Settings.Save()

    End Sub
    Public Shared Function IsInternetAvailable() As Boolean
        Try
            Dim service As New it.evralix.www.Service1()
            Dim timer As Integer = _timeHttpValue() ' imposta il tempo di attesa in millisecondi

            ' The request goes to the proxy's Url with "?WSDL" appended. A timeout, a DNS failure
            ' or a non-success status raises a WebException, which the Catch turns into False.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(service.Url & "?WSDL"), HttpWebRequest)
            request.Timeout = timer ' imposta il timeout
            request.Method = "GET"

            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                ' True only when the server answers with status 200.
                Return response.StatusCode = HttpStatusCode.OK
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
