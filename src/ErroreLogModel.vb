''' <summary>
''' Plain data holder for one error report. It pairs the message, details and time with the version,
''' machine, user, customer, contact and licence fields, and has no behaviour of its own.
''' </summary>
Public Class ErroreLogModel
    Public Property MessaggioErrore As String
    Public Property DettagliErrore As String
    Public Property Data As DateTime
    Public Property Versione As String
    Public Property PcNome As String
    Public Property Utente As String

    Public Property IDCliente As Integer
    Public Property SegnalatoDa As String
    Public Property EmailContatto As String
    Public Property CodLicenza As String
    Public Property TipoSoftware As String
End Class
