''' <summary>
''' One price list offered in FrmGeneraPrzListino's base-price combo: ID is the combo's value
''' (0 stands for the purchase price) and Descrizione its text.
''' </summary>
Public Class CL_Listini

    Public Property ID As Integer
    Public Property Descrizione As String

    Public Sub New(ByVal intID As Integer, ByVal strDescrizione As String)
        ID = intID
        Descrizione = strDescrizione
    End Sub

End Class
