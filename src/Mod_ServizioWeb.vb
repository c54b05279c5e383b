Module Mod_ServizioWeb
    Public Function GetServiceWeb() As it.evralix.www.Service1
        Return New it.evralix.www.Service1 With {
            .Url = "http://www.servizio-licenze.example/WebActiManager/Service1.asmx",
            .Timeout = 30000,
            .Proxy = Nothing
        }
    End Function
End Module
