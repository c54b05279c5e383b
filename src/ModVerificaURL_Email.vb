Imports System.Text.RegularExpressions
Imports System.Net
Module ModVerificaURL_Email

    Public Function ValidaEmail(ByVal indirizzo As String) As Boolean

        Dim strRegExPro As String

        ' The local part may hold word characters, dots and hyphens; after the @ comes either a
        ' bracketed dotted numeric prefix or one or more dot-terminated labels, then a 2 to 4
        ' letter suffix or 1 to 3 digits, so a one-letter suffix or a domain with no dot fails.
        strRegExPro = "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\." _
       & "[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
        Return Regex.IsMatch(indirizzo, strRegExPro)

    End Function

    'Controllo VAlidità Url
    Public Function VAlidaURL(ByVal url As String) As Boolean

        If url.ToLower().StartsWith("www.") Then
            url = "http://" & url
        End If

        Dim Request As HttpWebRequest = Nothing
        Dim Response As HttpWebResponse = Nothing


        Try
            Request = CType(WebRequest.Create(url), HttpWebRequest)
            ' GetResponse throws for unreachable hosts and for error status codes, so only a
            ' successful response counts as valid.
            Response = CType(Request.GetResponse(), HttpWebResponse)
            Return True
        Catch ex As Exception
            Return False
        Finally
            If Response IsNot Nothing Then
                Response.Close()
            End If
        End Try

    End Function
End Module
