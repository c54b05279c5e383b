''' <summary>
''' Never shown: its labels hold the state of an e-mail send. Label1 is "In Corso..." while it runs
''' and "Annullato" once StatoInvio cancels it; Label2 is "1" while the send runs and "2" when it
''' has ended.
''' </summary>
Public Class StatoMessaggi

End Class
