' Stands in for the small types of Microsoft.Reporting.WinForms (Report Viewer) that the program names:
' the display, zoom and processing modes, Warning, ReportParameter, ReportDataSource and its collection,
' ServerReport, ReportPageSettings, and the arguments of the events that the forms handle.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    ''' <summary>A warning of the renderer. The stand-in renders plain content and gives none.</summary>
    Public NotInheritable Class Warning
    End Class

    Public NotInheritable Class ReportPageSettings
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public NotInheritable Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public NotInheritable Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    ''' <summary>The server side of the viewer: the program only clears its token; no report server is reached.</summary>
    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public NotInheritable Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

    Public NotInheritable Class PageNavigationEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property NewPage As Integer

        Public Sub New(newPage As Integer)
            Me.NewPage = newPage
        End Sub
    End Class

    Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As System.Text.Encoding, mimeType As String, willSeek As Boolean) As System.IO.Stream

End Namespace
