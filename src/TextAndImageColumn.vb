''' <summary>
''' Text column whose cells show an image at the left of the text (the trend arrows of the sales
''' panels, the saved-amount icon of the takings grid). An image set on the column is the default
''' for every cell; an image set on a cell replaces it for that cell only.
''' </summary>
Public Class TextAndImageColumn
    Inherits DataGridViewTextBoxColumn

    Private imageValue As Image

    Public Sub New()
        Me.CellTemplate = New TextAndImageCell()
    End Sub

    Public Overrides Function Clone() As Object
        Dim c As TextAndImageColumn = TryCast(MyBase.Clone(), TextAndImageColumn)
        c.imageValue = Me.imageValue
        Return c
    End Function

    Public Property Image As Image
        Get
            Return Me.imageValue
        End Get
        Set(value As Image)
            Me.imageValue = value
            ' Cells that have no image of their own take the new one, with room made for it.
            If Me.DataGridView IsNot Nothing Then
                For Each riga As DataGridViewRow In Me.DataGridView.Rows
                    Dim cella As TextAndImageCell = TryCast(riga.Cells(Me.Index), TextAndImageCell)
                    If cella IsNot Nothing Then cella.AdattaPadding()
                Next
                Me.DataGridView.InvalidateColumn(Me.Index)
            End If
        End Set
    End Property

End Class

Public Class TextAndImageCell
    Inherits DataGridViewTextBoxCell

    Private imageValue As Image

    Public Overrides Function Clone() As Object
        Dim c As TextAndImageCell = TryCast(MyBase.Clone(), TextAndImageCell)
        c.imageValue = Me.imageValue
        Return c
    End Function

    Public Property Image As Image
        Get
            If Me.imageValue IsNot Nothing Then Return Me.imageValue
            Dim colonna As TextAndImageColumn = TryCast(Me.OwningColumn, TextAndImageColumn)
            If colonna IsNot Nothing Then Return colonna.Image
            Return Nothing
        End Get
        Set(value As Image)
            Me.imageValue = value
            AdattaPadding()
            If Me.DataGridView IsNot Nothing AndAlso Me.RowIndex >= 0 Then
                Me.DataGridView.InvalidateCell(Me)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Left padding as wide as the image, so the text is never drawn under it.
    ''' </summary>
    Friend Sub AdattaPadding()
        Dim img As Image = Me.Image
        Dim p As Padding = Me.Style.Padding
        If img IsNot Nothing Then
            Me.Style.Padding = New Padding(img.Width + 2, p.Top, p.Right, p.Bottom)
        Else
            Me.Style.Padding = New Padding(0, p.Top, p.Right, p.Bottom)
        End If
    End Sub

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                  cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String,
                                  cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle,
                                  paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)

        Dim img As Image = Me.Image
        If img IsNot Nothing Then
            ' The image sits at the left edge, centred vertically and clipped to the cell.
            Dim container As Drawing2D.GraphicsContainer = graphics.BeginContainer()
            graphics.SetClip(cellBounds)
            graphics.DrawImageUnscaled(img, cellBounds.Left + 1, cellBounds.Top + (cellBounds.Height - img.Height) \ 2)
            graphics.EndContainer(container)
        End If
    End Sub

End Class
