' Stands in for Microsoft.Office.Interop.Excel (Excel automation), only the members the program
' calls, early bound (New Application, Workbook, Worksheet, Range) or late bound through
' CreateObject("Excel.Application"), which finds Application by its ProgId. There is no Excel
' here: workbooks are read and written as real .xlsx files by ClosedXML. As Excel does, SaveAs
' without a file format writes the default workbook format whatever the file's extension.
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Friend ActiveWorkbook As Workbook

        Public ReadOnly Property Workbooks As New Workbooks(Me)

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property

        ''' <summary>No Excel window exists here, so its handle is 0.</summary>
        Public ReadOnly Property Hwnd As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <summary>No Excel process runs, so there is nothing to end.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim book As New XLWorkbook()
            book.AddWorksheet("Foglio1")
            Return New Workbook(_app, book, Nothing)
        End Function

        Public Function Open(Filename As String) As Workbook
            ' Read from memory, so that the file's extension does not matter and Save can rewrite it.
            Return New Workbook(_app, New XLWorkbook(New MemoryStream(File.ReadAllBytes(Filename))), Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _app As Application
        Private ReadOnly _book As XLWorkbook
        Private _path As String
        Friend ActiveSheet As Worksheet

        Friend Sub New(app As Application, book As XLWorkbook, path As String)
            _app = app
            _book = book
            _path = path
            ActiveSheet = New Worksheet(Me, book.Worksheet(1))
            app.ActiveWorkbook = Me
        End Sub

        Public ReadOnly Property Worksheets As New Sheets(Me)

        Friend ReadOnly Property Book As XLWorkbook
            Get
                Return _book
            End Get
        End Property

        Public Sub Activate()
            _app.ActiveWorkbook = Me
        End Sub

        Public Sub Save()
            SaveAs(_path)
        End Sub

        ''' <summary>FileFormat is taken and ignored: the file is always written as .xlsx.</summary>
        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing)
            Using content As New MemoryStream()
                _book.SaveAs(content)
                File.WriteAllBytes(Filename, content.ToArray())
            End Using
            _path = Filename
        End Sub

        ''' <summary>Saves first when SaveChanges is True; nothing else stays open.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        ''' <summary>A worksheet by its 1-based position or by its name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then Return New Worksheet(_book, _book.Book.Worksheet(CStr(Index)))
                Return New Worksheet(_book, _book.Book.Worksheet(CInt(Index)))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _book As Workbook
        Private ReadOnly _sheet As IXLWorksheet

        Friend Sub New(book As Workbook, sheet As IXLWorksheet)
            _book = book
            _sheet = sheet
        End Sub

        Public Sub Activate()
            _book.ActiveSheet = Me
            _sheet.SetTabActive()
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(_sheet, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber)
            End Get
        End Property

        ''' <summary>
        ''' The smallest range holding every cell named, e.g. Range("A1:B1:C1") is A1:C1 and
        ''' Range("A1", "A10") is A1:A10.
        ''' </summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim names = (CStr(Cell1) & ":" & CStr(Cell2)).Split({":"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim cells = names.Select(Function(n) _sheet.Cell(n.Trim().Replace("$", "")).Address).ToList()
                Return New Range(_sheet, cells.Min(Function(a) a.RowNumber), cells.Min(Function(a) a.ColumnNumber),
                                 cells.Max(Function(a) a.RowNumber), cells.Max(Function(a) a.ColumnNumber))
            End Get
        End Property

        Default Public ReadOnly Property Item(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return Range(Cell1, Cell2)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly _sheet As IXLWorksheet
        Private ReadOnly _row1, _col1, _row2, _col2 As Integer

        Friend Sub New(sheet As IXLWorksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            _sheet = sheet
            _row1 = row1
            _col1 = col1
            _row2 = row2
            _col2 = col2
        End Sub

        Private ReadOnly Property XLRange As IXLRange
            Get
                Return _sheet.Range(_row1, _col1, _row2, _col2)
            End Get
        End Property

        ''' <summary>The cell at RowIndex, ColumnIndex counted from the range's top-left cell.</summary>
        Default Public ReadOnly Property Item(RowIndex As Object, ColumnIndex As Object) As Range
            Get
                Dim r = _row1 + CInt(RowIndex) - 1, c = _col1 + CInt(ColumnIndex) - 1
                Return New Range(_sheet, r, c, r, c)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' The top-left cell's value. Setting it fills every cell; in a cell formatted as text ("@")
        ''' the value is kept as text, as Excel does.
        ''' </summary>
        Public Property Value As Object
            Get
                Return _sheet.Cell(_row1, _col1).Value
            End Get
            Set(v As Object)
                For Each cell In XLRange.Cells()
                    If v Is Nothing OrElse TypeOf v Is DBNull Then
                        cell.Clear(XLClearOptions.Contents)
                    ElseIf cell.Style.NumberFormat.Format = "@" Then
                        cell.SetValue(Convert.ToString(v))
                    Else
                        cell.Value = v
                    End If
                Next
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Return _sheet.Cell(_row1, _col1).Style.NumberFormat.Format
            End Get
            Set(v As Object)
                XLRange.Style.NumberFormat.Format = CStr(v)
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                Return _sheet.Column(_col1).Width
            End Get
            Set(v As Object)
                _sheet.Columns(_col1, _col2).Width = CDbl(v)
            End Set
        End Property

        Public Property FormulaR1C1 As Object
            Get
                Return _sheet.Cell(_row1, _col1).FormulaR1C1
            End Get
            Set(v As Object)
                For Each cell In XLRange.Cells()
                    cell.FormulaR1C1 = CStr(v)
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(XLRange)
            End Get
        End Property
    End Class

    Public Class Font
        Private ReadOnly _range As IXLRange

        Friend Sub New(range As IXLRange)
            _range = range
        End Sub

        Public Property Bold As Object
            Get
                Return _range.FirstCell().Style.Font.Bold
            End Get
            Set(v As Object)
                _range.Style.Font.Bold = CBool(v)
            End Set
        End Property
    End Class

End Namespace
