' Stands in for Bukimedia.PrestaSharp's factories (CategoryFactory, LanguageFactory,
' ProductOptionFactory), only the calls the program makes. The shop's web service can't be had,
' so the shop is kept locally: each resource is an XML file in the folder "PrestaShop" beside
' the program (category.xml, language.xml, product_option.xml). What the program adds, updates
' and deletes is written there and read back by Get, GetAll, GetByFilter and GetIdsByFilter,
' with the web service's filter forms ([a|b], [a]%, %[a], %[a]%, plain value), its sort
' ("field_ASC" / "field_DESC") and limit ("n" or "offset,n"). A new store starts as a new shop
' does: languages Italiano (1) and English (2), categories Root (1) and Home (2).
Imports System.IO
Imports System.Xml.Serialization
Imports Bukimedia.PrestaSharp.Entities

Namespace Bukimedia.PrestaSharp.Factories

    Public MustInherit Class GenericFactory(Of T As {PrestaShopEntity, New})

        Protected ReadOnly BaseUrl As String
        Protected ReadOnly Account As String
        Protected ReadOnly Password As String

        Protected Sub New(BaseUrl As String, Account As String, Password As String)
            Me.BaseUrl = BaseUrl
            Me.Account = Account
            Me.Password = Password
        End Sub

        Private ReadOnly Property StoreFile As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrestaShop", GetType(T).Name & ".xml")
            End Get
        End Property

        ''' <summary>What a new shop holds for this resource.</summary>
        Protected Overridable Function NewShop() As List(Of T)
            Return New List(Of T)
        End Function

        Private Function Load() As List(Of T)
            If Not File.Exists(StoreFile) Then Return NewShop()
            Using s = File.OpenRead(StoreFile)
                Return CType(New XmlSerializer(GetType(List(Of T))).Deserialize(s), List(Of T))
            End Using
        End Function

        Private Sub Store(items As List(Of T))
            Directory.CreateDirectory(Path.GetDirectoryName(StoreFile))
            Using s = File.Create(StoreFile)
                Call New XmlSerializer(GetType(List(Of T))).Serialize(s, items)
            End Using
        End Sub

        Public Function [Get](id As Long) As T
            Return Load().First(Function(e) e.id = id)
        End Function

        Public Function GetAll() As List(Of T)
            Return Load()
        End Function

        Public Function Add(Entity As T) As T
            Dim items = Load()
            Entity.id = If(items.Count = 0, 0, items.Max(Function(e) e.id.GetValueOrDefault)) + 1
            items.Add(Entity)
            Store(items)
            Return Entity
        End Function

        Public Sub Update(Entity As T)
            Dim items = Load()
            items(items.FindIndex(Function(e) e.id = Entity.id)) = Entity
            Store(items)
        End Sub

        Public Sub Delete(Entity As T)
            Dim items = Load()
            items.RemoveAll(Function(e) e.id = Entity.id)
            Store(items)
        End Sub

        Public Function GetIdsByFilter(Filter As Dictionary(Of String, String), Optional Sort As String = Nothing, Optional Limit As String = Nothing) As List(Of Long)
            Return GetByFilter(Filter, Sort, Limit).Select(Function(e) e.id.Value).ToList()
        End Function

        Public Function GetByFilter(Filter As Dictionary(Of String, String), Sort As String, Optional Limit As String = Nothing) As List(Of T)
            Dim found As IEnumerable(Of T) = Load()
            For Each f In Filter
                Dim key = f.Key, pattern = f.Value
                found = found.Where(Function(e) FieldTexts(e, key).Any(Function(v) Matches(v, pattern))).ToList()
            Next
            If Not String.IsNullOrEmpty(Sort) Then
                Dim field = Sort.Substring(0, Sort.LastIndexOf("_"c))
                Dim key As Func(Of T, Object) = Function(e) FieldValue(e, field)
                found = If(Sort.EndsWith("_DESC", StringComparison.OrdinalIgnoreCase), found.OrderByDescending(key), found.OrderBy(key))
            End If
            If Not String.IsNullOrEmpty(Limit) Then
                Dim parts = Limit.Split(","c)
                If parts.Length = 2 Then found = found.Skip(CInt(parts(0)))
                found = found.Take(CInt(parts(parts.Length - 1)))
            End If
            Return found.ToList()
        End Function

        ''' <summary>A field's value; for a multilingual field, its text in the first language.</summary>
        Private Shared Function FieldValue(e As T, field As String) As Object
            Dim v = GetType(T).GetProperty(field).GetValue(e)
            Dim texts = TryCast(v, List(Of AuxEntities.language))
            If texts IsNot Nothing Then Return texts.Select(Function(l) l.Value).FirstOrDefault()
            Return v
        End Function

        ''' <summary>A field's value as text; a multilingual field gives its text in every language.</summary>
        Private Shared Function FieldTexts(e As T, field As String) As IEnumerable(Of String)
            Dim v = GetType(T).GetProperty(field).GetValue(e)
            Dim texts = TryCast(v, List(Of AuxEntities.language))
            If texts IsNot Nothing Then Return texts.Select(Function(l) l.Value)
            Return {Convert.ToString(v)}
        End Function

        Private Shared Function Matches(value As String, pattern As String) As Boolean
            Dim c = StringComparison.OrdinalIgnoreCase
            value = If(value, "")
            If pattern.StartsWith("%[") AndAlso pattern.EndsWith("]%") Then Return value.IndexOf(pattern.Substring(2, pattern.Length - 4), c) >= 0
            If pattern.StartsWith("[") AndAlso pattern.EndsWith("]%") Then Return value.StartsWith(pattern.Substring(1, pattern.Length - 3), c)
            If pattern.StartsWith("%[") AndAlso pattern.EndsWith("]") Then Return value.EndsWith(pattern.Substring(2, pattern.Length - 3), c)
            If pattern.StartsWith("[") AndAlso pattern.EndsWith("]") Then Return pattern.Substring(1, pattern.Length - 2).Split("|"c).Any(Function(p) value.Equals(p, c))
            Return value.Equals(pattern, c)
        End Function

        Protected Shared Function Names(italiano As String, english As String) As List(Of AuxEntities.language)
            Return New List(Of AuxEntities.language) From {
                New AuxEntities.language With {.id = 1, .Value = italiano},
                New AuxEntities.language With {.id = 2, .Value = english}}
        End Function

    End Class

    Public Class CategoryFactory
        Inherits GenericFactory(Of category)

        Public Sub New(BaseUrl As String, Account As String, Optional Password As String = "")
            MyBase.New(BaseUrl, Account, Password)
        End Sub

        Protected Overrides Function NewShop() As List(Of category)
            Return New List(Of category) From {
                New category With {.id = 1, .id_parent = 0, .active = 1, .id_shop_default = 1, .is_root_category = 0, .name = Names("Root", "Root"), .link_rewrite = Names("root", "root")},
                New category With {.id = 2, .id_parent = 1, .active = 1, .id_shop_default = 1, .is_root_category = 1, .name = Names("Home", "Home"), .link_rewrite = Names("home", "home")}}
        End Function
    End Class

    Public Class LanguageFactory
        Inherits GenericFactory(Of language)

        Public Sub New(BaseUrl As String, Account As String, Optional Password As String = "")
            MyBase.New(BaseUrl, Account, Password)
        End Sub

        Protected Overrides Function NewShop() As List(Of language)
            Return New List(Of language) From {
                New language With {.id = 1, .name = "Italiano (Italian)", .iso_code = "it", .language_code = "it-it", .active = 1},
                New language With {.id = 2, .name = "English (English)", .iso_code = "en", .language_code = "en-us", .active = 1}}
        End Function
    End Class

    Public Class ProductOptionFactory
        Inherits GenericFactory(Of product_option)

        Public Sub New(BaseUrl As String, Account As String, Optional Password As String = "")
            MyBase.New(BaseUrl, Account, Password)
        End Sub
    End Class

End Namespace
