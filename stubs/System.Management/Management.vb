' Stands in for System.Management (WMI, the Windows Management Instrumentation client). WMI is a Windows service this
' machine lacks, and Mono's own assembly leaves it unimplemented (ManagementObjectSearcher.Get throws
' NotImplementedException). Only what the program calls: a searcher from a WQL "SELECT ... FROM class" string or a
' SelectQuery, Get and the collection it returns, a ManagementObject from a path such as Win32_LogicalDisk.DeviceID="C:",
' Properties(name).Value, the default Item(name) and GetRelated(class). The instances come from this Linux machine
' (MachineHardware.vb). Unsigned, so Mono loads it from the exe's folder before its own.
Imports System.Collections

Namespace System.Management

    Public Class ManagementException
        Inherits SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class SelectQuery

        Friend ReadOnly ClassName As String

        ' Takes a class name, or a whole WQL query from which the class after FROM is taken.
        Public Sub New(queryOrClassName As String)
            Dim words = queryOrClassName.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim i = Array.FindIndex(words, Function(w) String.Equals(w, "FROM", StringComparison.OrdinalIgnoreCase))
            ClassName = If(i >= 0 AndAlso i + 1 < words.Length, words(i + 1), queryOrClassName.Trim())
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly Query As SelectQuery

        Public Sub New(queryString As String)
            Query = New SelectQuery(queryString)
        End Sub

        Public Sub New(query As SelectQuery)
            Me.Query = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection(MachineHardware.Instances(Query.ClassName))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(items As IEnumerable(Of ManagementObject))
            _items = New List(Of ManagementObject)(items)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class PropertyData

        Public ReadOnly Property Value As Object

        Friend Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class PropertyDataCollection

        Private ReadOnly _items As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(name As String, value As Object)
            _items(name) = New PropertyData(value)
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Dim p As PropertyData = Nothing
                If Not _items.TryGetValue(propertyName, p) Then Throw New ManagementException("Not found")
                Return p
            End Get
        End Property
    End Class

    Public Class ManagementObject

        Private _related As New List(Of ManagementObject)

        Friend ReadOnly ClassName As String
        Public ReadOnly Property Properties As PropertyDataCollection = New PropertyDataCollection()

        Friend Sub New(className As String, ParamArray nameValues As Object())
            Me.ClassName = className
            For i = 0 To nameValues.Length - 2 Step 2
                Properties.Add(CStr(nameValues(i)), nameValues(i + 1))
            Next
        End Sub

        ' A path Class.Key="value": the instance of that class whose key has that value. Where there is none, reading a
        ' property raises "Not found", as WMI does.
        Public Sub New(path As String)
            Dim dot = path.IndexOf("."c), eq = path.IndexOf("="c)
            If dot < 0 OrElse eq < dot Then Throw New ManagementException("Invalid object path")
            ClassName = path.Substring(0, dot)
            Dim found = MachineHardware.Find(ClassName, path.Substring(dot + 1, eq - dot - 1).Trim(), path.Substring(eq + 1).Trim().Trim(""""c))
            If found IsNot Nothing Then
                _Properties = found.Properties
                _related = found._related
            End If
        End Sub

        Friend Sub Relate(other As ManagementObject)
            _related.Add(other)
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property

        Public Function GetRelated(relatedClass As String) As ManagementObjectCollection
            Return New ManagementObjectCollection(_related.FindAll(Function(o) String.Equals(o.ClassName, relatedClass, StringComparison.OrdinalIgnoreCase)))
        End Function
    End Class

End Namespace
