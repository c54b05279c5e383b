' Stands in for Bukimedia.PrestaSharp (client of the PrestaShop web service): the entities the
' program reads and writes (category, language, product_option and the multilingual value
' AuxEntities.language), with only the fields it uses.
Namespace Bukimedia.PrestaSharp.Entities

    Public MustInherit Class PrestaShopEntity
        Public Property id As Long?
    End Class

    Public Class category
        Inherits PrestaShopEntity
        Public Property id_parent As Long?
        Public Property active As Integer
        Public Property id_shop_default As Long?
        Public Property is_root_category As Integer
        Public Property name As New List(Of AuxEntities.language)
        Public Property link_rewrite As New List(Of AuxEntities.language)

        Public Sub AddName(Language As AuxEntities.language)
            name.Add(Language)
        End Sub

        Public Sub AddLinkRewrite(Language As AuxEntities.language)
            link_rewrite.Add(Language)
        End Sub
    End Class

    Public Class language
        Inherits PrestaShopEntity
        Public Property name As String
        Public Property iso_code As String
        Public Property language_code As String
        Public Property active As Integer
    End Class

    Public Class product_option
        Inherits PrestaShopEntity
        Public Property is_color_group As Integer
        Public Property group_type As String
        Public Property name As New List(Of AuxEntities.language)
    End Class

End Namespace

Namespace Bukimedia.PrestaSharp.Entities.AuxEntities

    ''' <summary>The text of a multilingual field in one language (id is the language id).</summary>
    Public Class language
        Public Property id As Long
        Public Property Value As String
    End Class

End Namespace
