' Stands in for Microsoft.Office.Interop.Outlook (Outlook automation), only the members the
' program calls: Application.CreateItem, MailItem and its Attachments, OlItemType, OlImportance.
' Outlook is a host program and there is none here: this plain stand-in keeps the message the
' program composes, and Display shows it plainly (recipients, subject, importance, body,
' attachments) for the user to read; nothing is sent.
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlImportance
        olImportanceLow = 0
        olImportanceNormal = 1
        olImportanceHigh = 2
    End Enum

    Public Class Application
        Public Function CreateItem(ItemType As OlItemType) As Object
            Return New MailItem()
        End Function
    End Class

    Public Class MailItem
        Public Property [To] As String
        Public Property CC As String
        Public Property BCC As String
        Public Property Subject As String
        Public Property Body As String
        Public Property Importance As OlImportance = OlImportance.olImportanceNormal
        Public Property ReadReceiptRequested As Boolean
        Public ReadOnly Property Attachments As New Attachments()

        Public Sub Display(Optional Modal As Object = Nothing)
            MessageBox.Show("A: " & [To] & vbCrLf & "Cc: " & CC & vbCrLf & "Ccn: " & BCC & vbCrLf &
                            "Oggetto: " & Subject & vbCrLf & "Importanza: " & Importance.ToString() & vbCrLf &
                            "Allegati: " & String.Join("; ", Attachments.Files) & vbCrLf & vbCrLf & Body,
                            "Messaggio (Outlook non presente)")
        End Sub
    End Class

    Public Class Attachments
        Friend ReadOnly Files As New List(Of String)

        ''' <summary>Attaches the file at Source; as in Outlook, a missing file is an error.</summary>
        Public Sub Add(Source As Object, Optional Type As Object = Nothing, Optional Position As Object = Nothing, Optional DisplayName As Object = Nothing)
            If Not File.Exists(CStr(Source)) Then Throw New FileNotFoundException("Impossibile trovare il file.", CStr(Source))
            Files.Add(CStr(Source))
        End Sub
    End Class

End Namespace
