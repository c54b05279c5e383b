Public Class RichiesteRinnovoServizio
    Public Property IDCliente As Integer
    Public Property Nominativo As String
    Public Property EmailCliente As String
    Public Property CodAttivazione As String
    Public Property CodLicenza As String
    Public Property DataScadenzaServizio As DateTime
    Public Property DataInvioRichiesta As DateTime
    Public Property Versione As String
    Public Property TipoSoftware As String
    Public Property TipologiaMessaggio As String
End Class
