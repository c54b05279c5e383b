Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace PWfatture

    ''' <summary>
    ''' SOAP client of the e-invoice service that ArchivioDocumenti keeps at hand. Its address is
    ''' the setting GalsaNor_PWfatture_FatturaElettronicaService; the program calls none of the
    ''' service's methods, so the proxy declares none.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="FatturaElettronicaServiceSoap", [Namespace]:="http://tempuri.org/")>
    Public Class FatturaElettronicaService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.GalsaNor_PWfatture_FatturaElettronicaService
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) OrElse (url Is String.Empty)) Then
                Return False
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

End Namespace
