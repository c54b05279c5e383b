' Stands in for Saraff.Twain.NET (the TWAIN scanner component Twain32, its events, event args
' and enums), only the members the program calls. A scanner is a device: this stand-in has no
' data source manager and no source, so it answers as the library does when none is attached:
' opening the data source manager fails with TwainException("Can't load DSM."), hence
' SelectSource and Acquire throw it, and no image is ever acquired.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Saraff.Twain

    Public Enum TwCountry As UShort
        ITALY = 39
    End Enum

    Public Enum TwLanguage As UShort
        ITALIAN_SWISS = 67
    End Enum

    Public Class TwainException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public NotInheritable Class Twain32
        Inherits Component

        Private ReadOnly _images As New List(Of Image)

        Public Property AppProductName As String
        Public Property Country As TwCountry
        Public Property Language As TwLanguage
        Public Property IsTwain2Enable As Boolean
        Public Property Parent As IWin32Window

        Public Event AcquireCompleted As EventHandler
        Public Event AcquireError As EventHandler(Of AcquireErrorEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>No data source manager is installed here.</summary>
        Public Function OpenDSM() As Boolean
            Throw New TwainException("Can't load DSM.")
        End Function

        Public Function SelectSource() As Boolean
            Return OpenDSM()
        End Function

        Public Sub Acquire()
            OpenDSM()
        End Sub

        Public Function GetImage(index As Integer) As Image
            Return _images(index)
        End Function

        Public Sub ResetAllCap()
            Throw New TwainException("Data source is not open.")
        End Sub

        Public Class AcquireErrorEventArgs
            Inherits EventArgs
            Public Sub New(ex As TwainException)
                Exception = ex
            End Sub
            Public ReadOnly Property Exception As TwainException
        End Class

    End Class

End Namespace
