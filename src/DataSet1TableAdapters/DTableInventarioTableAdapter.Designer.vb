Namespace DataSet1TableAdapters

    Public Class DTableInventarioTableAdapter

        Public Sub New()
        End Sub

    End Class

End Namespace
