Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports System.Xml
Imports System.IO
Imports System.Xml.Linq
Imports System.Text
Imports System.Globalization


''' <summary>
''' Before the form is shown, the caller must set _idCategOwner and _categOwner; the new category is
''' created under _idCategOwner. Load fills baseUrl and account from Parametri.xml.
''' </summary>
Public Class frmAddCategoria
    Public _idCategOwner As Integer
    Public _categOwner As String
    Public baseUrl As String
    Public account As String

    Private Sub frmAddCategoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadXml("1")
        ' In VB, comparing a String with = Nothing also matches an empty string, so a missing
        ' value or an empty element both show the warning.
        If baseUrl = Nothing Or account = Nothing Then
            MessageBox.Show("Parametri accesso non impostati" & vbCrLf & "COntattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
        txtIDCategOwner.Text = Convert.ToString(_idCategOwner)
        lblIDCateg.Text = Convert.ToString(_idCategOwner)
        lblCategSuperiore.Text = Convert.ToString(_categOwner)

    End Sub

    ''' <summary>
    ''' Adds a category only when none with this name exists, then returns the id found by name
    ''' either way, so an existing name gives its current id. For example, if "Giochi" already has
    ''' id 12, this returns 12 and adds nothing. It returns 0 for an empty value, when no match is
    ''' found, or when any call fails.
    ''' </summary>
    Private Function Id_InsCategoria(ByVal value As String) As Integer
        Try
            Dim id As Integer = 0
            If Not String.IsNullOrEmpty(value) Then
                Dim visto As Integer = ContaCategoriaInseritiPerNome(value)
                If Not visto > 0 Then
                    Dim factory = New CategoryFactory(baseUrl, account)
                    Dim secPr As New category
                    ' The text is used as the name, and its slug as the link rewrite, for language
                    ' ids 1 and 2.
                    secPr.AddName(New AuxEntities.language With {.id = 1, .Value = value.ToString})
                    secPr.AddName(New AuxEntities.language With {.id = 2, .Value = value.ToString})
                    secPr.id_parent = _idCategOwner
                    secPr.AddLinkRewrite(New AuxEntities.language With {.id = 1, .Value = CreaLinkRewrite(value)})
                    secPr.AddLinkRewrite(New AuxEntities.language With {.id = 2, .Value = CreaLinkRewrite(value)})
                    secPr.active = 1
                    secPr.is_root_category = 0
                    secPr.id_shop_default = 1
                    factory.Add(secPr)
                End If
            End If
            id = RetriveICategoria(value, baseUrl, account)
            Return id

        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Shared Function CreaLinkRewrite(ByVal testo As String) As String
        Dim sb As New StringBuilder()
        For Each c As Char In testo.Trim.ToLowerInvariant.Normalize(NormalizationForm.FormD)
            If CharUnicodeInfo.GetUnicodeCategory(c) = UnicodeCategory.NonSpacingMark Then Continue For
            If (c >= "a"c AndAlso c <= "z"c) OrElse (c >= "0"c AndAlso c <= "9"c) Then
                sb.Append(c)
            ElseIf sb.Length > 0 AndAlso sb(sb.Length - 1) <> "-"c Then
                sb.Append("-"c)
            End If
        Next
        Return sb.ToString.TrimEnd("-"c)
    End Function

    ''' <summary>
    ''' Returns how many categories the service reports for the trimmed name, sorted by name. It
    ''' returns 0 for an empty value.
    ''' </summary>
    Private Function ContaCategoriaInseritiPerNome(ByVal value As String) As Integer
        Dim contaElementi As Integer = 0
        If Not String.IsNullOrEmpty(value) Then
            Dim elemento As String = value.Trim

            Dim filtro As New Dictionary(Of String, String)
            filtro.Add("name", elemento)

            Dim factory = New CategoryFactory(baseUrl, account)
            Dim CategoriesOnList = factory.GetByFilter(filtro, "name_ASC")
            contaElementi = CategoriesOnList.Count
        End If
        Return contaElementi
    End Function

    ''' <summary>
    ''' The parameters hide the fields of the same name because VB names ignore case. When several
    ''' categories share the name, the first id returned is used. If there is none, the result is 0.
    ''' </summary>
    Private Function RetriveICategoria(ByVal value As String, ByVal BaseUrl As String, ByVal Account As String) As Integer
        Dim idCategoria As Integer = 0
        If Not String.IsNullOrEmpty(value) Then
            Dim FabbricaCategoria = New CategoryFactory(BaseUrl, Account)
            Dim filtro As New Dictionary(Of String, String)
            filtro.Add("name", value)
            Dim id_Categorie As List(Of Long) = FabbricaCategoria.GetIdsByFilter(filtro)
            If id_Categorie.Count > 0 Then
                idCategoria = Convert.ToInt32(id_Categorie.Item(0))
            End If
        End If
        Return idCategoria
    End Function


    ''' <summary>
    ''' Loads Parametri.xml from the current directory and reads the account element whose id child
    ''' matches. If several match, the last one wins. If none match, or the file is absent, baseUrl
    ''' and account keep their previous values.
    ''' </summary>
    Public Sub ReadXml(ByVal id As String)
        ' Leggere il file .xml dei parametri
        If Not File.Exists("Parametri.xml") Then Return
        Dim QueryRead = From phoneno In XElement.Load("Parametri.xml").Elements("account") Where phoneno.Element("id") = id
                        Select phoneno
        Console.WriteLine("Parametri connessione")
        For Each xel In QueryRead
            Me.baseUrl = xel.Element("descrizione").Value
            Me.account = xel.Element("WSKey").Value
        Next
    End Sub

    ''' <summary>
    ''' The input box turns yellow while it has focus and goes back to white when focus leaves.
    ''' </summary>
    Private Sub txtTestInsCategoria_Enter(sender As Object, e As EventArgs) Handles txtTestInsCategoria.Enter
        txtTestInsCategoria.BackColor = Color.Yellow
    End Sub

    Private Sub txtTestInsCategoria_Leave(sender As Object, e As EventArgs) Handles txtTestInsCategoria.Leave
        txtTestInsCategoria.BackColor = Color.White
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Text made only of spaces is rejected. After any attempt the form closes, and the returned id
    ''' is ignored, so a failure is not reported.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        Dim nomeNuovaCategoria As String = txtTestInsCategoria.Text.Trim
        If Not String.IsNullOrWhiteSpace(nomeNuovaCategoria) Then
            Id_InsCategoria(nomeNuovaCategoria)
            Me.Close()
        Else
            MessageBox.Show("Inserire un nome di categoria valido", "Valore non corretto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
