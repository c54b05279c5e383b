Public Class DemoLicenseInfo

    Public Property MachineId As String
    Public Property ActivationDate As DateTime
    Public Property ExpireDate As DateTime
    Public Property LastRunDate As DateTime
    Public Property TrialDays As Integer

    ''' <summary>
    ''' Stored as the Base64URL text of the key's second and third parts, so every check can verify
    ''' the signature again.
    ''' </summary>
    Public Property OriginalPayload As String
    Public Property Signature As String

End Class
