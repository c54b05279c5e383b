Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports System.Xml
Imports System.Data
Imports System.Data.SqlClient



''' <summary>
''' Dialog that links one article (_idArticolo) to a size group and a colour group from the shop web
''' service. The caller must set _idArticolo before the form loads and must show it with an owner,
''' because btnConferma_Click reads Owner.Name.
''' </summary>
Public Class frmAttributi

    ''' <summary>
    ''' Shared, so every instance of the dialog sees the same value. GetIDLang writes it and returns
    ''' it, so it keeps its earlier value (0 at start) when no language matches.
    ''' </summary>
    Public Shared Property _idLang As Integer
    ''' <summary>
    ''' Filled by ReadXml from the descrizione element and passed as the service URL to every
    ''' factory; Load stops if it is still unset.
    ''' </summary>
    Public baseUrl As String
    Public account As String
    Public _idArticolo As String


    ''' <summary>
    ''' Order matters: the columns must exist before GetAttribColor and GetAttribSelect select them,
    ''' and ReadXml must fill baseUrl and account before the check and the factory calls.
    ''' </summary>
    Private Sub frmAttributi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        Dim exist As Integer

        ' A result of 0 means the column is missing. It is then added and its UPDATE fills every
        ' existing row with 0, so stored articles start with no group instead of NULL.
        exist = verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_color")
        If exist = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_color", "int NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_color] = '0'", "")
        End If

        exist = verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_size")
        If exist = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_size", "int NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_size] = '0'", "")
        End If

        ' The name columns get an empty string in every existing row, which GetAttribColor and
        ' GetAttribSelect treat as no saved choice.
        exist = verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribColor")
        If exist = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribColor", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribColor] = ''", "")
        End If

        exist = verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribSize")
        If exist = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribSize", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribSize] = ''", "")
        End If


        txtIDArticolo.Text = _idArticolo

        ' Reads the account whose id element is "1".
        ReadXml("1")


        ' Exit Sub after Close keeps the factories from being built without an address or key.
        If baseUrl = Nothing Or account = Nothing Then
            MessageBox.Show("Parametri accesso non impostati" & vbCrLf & vbCrLf & "Contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        ' The colour list is loaded first; each method also preselects the article's saved group.
        GetAttribColor()
        GetAttribSelect()

        ' After both lists are bound, this copies each combo's current id into its box again, so
        ' the boxes match the final selection whichever branch ran.
        txtIdAttributeGropuSize.Text = Convert.ToString(cmbAttributoSelect.SelectedValue)
        txtIdAttributeGropuColor.Text = Convert.ToString(cmbAttributoColor.SelectedValue)

    End Sub

    ''' <summary>
    ''' Asks the service for languages whose iso_code is "it". The loop stores each match's id in
    ''' _idLang, so the last one returned wins.
    ''' </summary>
    Private Function GetIDLang() As Integer

        Dim fact As LanguageFactory = New LanguageFactory(baseUrl, account, "")
        Dim dic1 As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dic1.Add("iso_code", "it")
        Dim lingue As List(Of language) = fact.GetByFilter(dic1, Nothing, Nothing)

        Dim id_language As Integer = 0
        For Each lingua As Bukimedia.PrestaSharp.Entities.language In lingue

            Dim active As String = lingua.active
            id_language = Convert.ToInt32(lingua.id)
            Dim name As String = Convert.ToString(lingua.name)
            Dim iso_code As String = lingua.iso_code
            Dim language_code As String = lingua.language_code
            _idLang = id_language
        Next

        Return _idLang

    End Function

    ''' <summary>
    ''' Builds the size-type list: groups whose group_type is "[select]", sorted by name. It binds
    ''' them and reselects the article's saved size group by its stored name.
    ''' </summary>
    Public Sub GetAttribSelect()

        Dim dt As New DataTable("TabAttribute")
        Dim dcName As New DataColumn("name", GetType(String))
        Dim dcID_color As New DataColumn("id_color_group", GetType(Integer))
        Dim dcID As New DataColumn("id", GetType(Integer))
        dt.Columns.Add(dcName)
        dt.Columns.Add(dcID_color)
        dt.Columns.Add(dcID)

        Dim fact As ProductOptionFactory = New ProductOptionFactory(baseUrl, account, "")
        Dim dic As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dic.Add("group_type", "[select]")
        ' name_ASC asks the service to sort by name, so the list appears alphabetically.
        Dim product_opt As List(Of product_option) = fact.GetByFilter(dic, "name_ASC", Nothing)

        Dim nome As String

        Dim ID As Integer
        Dim id_color_group As Integer
        For Each prodOpt As Bukimedia.PrestaSharp.Entities.product_option In product_opt

            ID = Convert.ToInt32(prodOpt.id)
            ' Takes only the first language entry of the multilingual name, so the name shown and
            ' saved is that language's text.
            nome = Convert.ToString(prodOpt.name.Item(0).Value)
            id_color_group = Convert.ToInt32(prodOpt.is_color_group)
            Dim row As DataRow = dt.NewRow()
            row("id") = ID
            row("id_color_group") = id_color_group
            row("name") = nome
            dt.Rows.Add(row)
        Next
        '//       carica dati in binding source
        Dim BS As New BindingSource()
        BS.DataSource = dt
        ' The BindingSource wraps the table. DisplayMember shows the name and ValueMember makes
        ' SelectedValue the group id, which the id boxes and the database columns store.
        cmbAttributoSelect.DataSource = BS
        cmbAttributoSelect.DisplayMember = "name"
        cmbAttributoSelect.ValueMember = "id"
        ' Only the saved name links the article to a list row; quotes in the id are doubled for
        ' the SQL literal.
        Dim NomeAttributo As String = cl.sqlScalar_str("SELECT nomeGroupAttribSize FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
        If String.IsNullOrEmpty(NomeAttributo) Then
            cmbAttributoSelect.SelectedIndex = -1
            txtIdAttributeGropuSize.Text = ""
        Else
            ' Selection goes by display text. For example, a stored "Taglia " is trimmed to
            ' "Taglia", that row is selected, and its id (say 3) goes to the box. A name no longer
            ' on the service selects no matching row.
            cmbAttributoSelect.SelectedIndex = cmbAttributoSelect.FindStringExact(NomeAttributo.Trim)
            txtIdAttributeGropuSize.Text = Convert.ToString(cmbAttributoSelect.SelectedValue)
        End If


    End Sub

    ''' <summary>
    ''' Same steps as GetAttribSelect, but for groups whose group_type is "[color]", using
    ''' cmbAttributoColor, nomeGroupAttribColor and the colour id box.
    ''' </summary>
    Public Sub GetAttribColor()

        Dim dt As New DataTable("TabAttribute")
        Dim dcName As New DataColumn("name", GetType(String))
        Dim dcID_color As New DataColumn("id_color_group", GetType(Integer))
        Dim dcID As New DataColumn("id", GetType(Integer))
        dt.Columns.Add(dcName)
        dt.Columns.Add(dcID_color)
        dt.Columns.Add(dcID)

        Dim fact As ProductOptionFactory = New ProductOptionFactory(baseUrl, account, "")
        Dim dic As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dic.Add("group_type", "[color]")
        Dim product_opt As List(Of Bukimedia.PrestaSharp.Entities.product_option) = fact.GetByFilter(dic, "name_ASC", Nothing)

        Dim nome As String

        Dim ID As Integer
        Dim id_color_group As Integer
        For Each prodOpt As Bukimedia.PrestaSharp.Entities.product_option In product_opt

            ID = Convert.ToInt32(prodOpt.id)
            nome = Convert.ToString(prodOpt.name.Item(0).Value)
            id_color_group = Convert.ToInt32(prodOpt.is_color_group)
            Dim row As DataRow = dt.NewRow()
            row("id") = ID
            row("id_color_group") = id_color_group
            row("name") = nome
            dt.Rows.Add(row)
        Next
        '//       carica dati in binding source
        Dim BS As New BindingSource()
        BS.DataSource = dt
        cmbAttributoColor.DataSource = BS
        cmbAttributoColor.DisplayMember = "name"
        cmbAttributoColor.ValueMember = "id"
        ' The saved colour name decides which row is preselected.
        Dim NomeAttributo As String = cl.sqlScalar_str("SELECT nomeGroupAttribColor FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
        If String.IsNullOrEmpty(NomeAttributo) Then
            cmbAttributoColor.SelectedIndex = -1
            txtIdAttributeGropuColor.Text = ""
        Else
            cmbAttributoColor.SelectedIndex = cmbAttributoColor.FindStringExact(NomeAttributo.Trim)
            txtIdAttributeGropuColor.Text = Convert.ToString(cmbAttributoColor.SelectedValue)
        End If


    End Sub

    ''' <summary>
    ''' Loads Parametri.xml from the current working directory and keeps the account elements whose
    ''' id child equals the argument. With several matches the last one wins; with none, or with no
    ''' file, baseUrl and account keep their earlier values.
    ''' </summary>
    Public Sub ReadXml(ByVal id As String)


        If Not System.IO.File.Exists("Parametri.xml") Then Return
        Dim myQuery = From phoneno In XElement.Load("Parametri.xml").Elements("account")
                      Where CStr(phoneno.Element("id")) = id
                      Select phoneno

        Console.WriteLine("Parametri connessione")

        For Each e As XElement In myQuery

            baseUrl = e.Element("descrizione").Value
            account = e.Element("WSKey").Value

        Next e

    End Sub

    ''' <summary>
    ''' Convert.ToString turns a Nothing SelectedValue into an empty string, so the box clears when
    ''' nothing is selected.
    ''' </summary>
    Private Sub cmbAttributoSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAttributoSelect.SelectedIndexChanged

        txtIdAttributeGropuSize.Text = Convert.ToString(cmbAttributoSelect.SelectedValue)

    End Sub

    Private Sub cmbAttributoColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAttributoColor.SelectedIndexChanged

        txtIdAttributeGropuColor.Text = Convert.ToString(cmbAttributoColor.SelectedValue)

    End Sub

    ''' <summary>
    ''' Also handling TextChanged keeps the box in step when the selection is set through Text, as
    ''' in GetAttribSelect, and not only by picking from the list.
    ''' </summary>
    Private Sub cmbAttributoSelect_TextChanged(sender As Object, e As EventArgs) Handles cmbAttributoSelect.TextChanged
        txtIdAttributeGropuSize.Text = Convert.ToString(cmbAttributoSelect.SelectedValue)
    End Sub
    Private Sub cmbAttributoColor_TextChanged(sender As Object, e As EventArgs) Handles cmbAttributoColor.TextChanged
        txtIdAttributeGropuColor.Text = Convert.ToString(cmbAttributoColor.SelectedValue)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves what the dialog shows: the display names from the combos and the ids from the
    ''' read-only boxes.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        Dim Nome_Attributo_size As String = cmbAttributoSelect.Text
        Dim Nome_Attributo_color As String = cmbAttributoColor.Text
        Dim id_attribute_group_size As String = txtIdAttributeGropuSize.Text
        Dim id_attribute_group_color As String = txtIdAttributeGropuColor.Text

        ' Each UPDATE touches only this article's row. Quotes are doubled so names containing an
        ' apostrophe still form a valid literal.
        cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_color] = '" & Replace(id_attribute_group_color, "'", "''") & "' WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'", "")
        cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_size] = '" & Replace(id_attribute_group_size, "'", "''") & "' WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'", "")
        cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribColor] = '" & Replace(Nome_Attributo_color, "'", "''") & "' WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'", "")
        cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribSize] = '" & Replace(Nome_Attributo_size, "'", "''") & "' WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'", "")

        ' Only when the owner is the article form are its fields refreshed. The values are read
        ' back from the database, so the form shows what was stored after the column types
        ' converted it.
        If Owner.Name = "Form_Articoli" Then
            'txt_id_attribute_group_color
            Dim id_attribute_group_color_db As String = cl.sqlScalar_str("SELECT id_attribute_group_color FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
            CType(Owner, Form_Articoli).txt_id_attribute_group_color.Text = id_attribute_group_color_db
            Dim id_attribute_group_size_db As String = cl.sqlScalar_str("SELECT id_attribute_group_size FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
            CType(Owner, Form_Articoli).txt_id_attribute_group_size.Text = id_attribute_group_size_db

            Dim nomeGroupAttribColore As String = cl.sqlScalar_str("SELECT nomeGroupAttribColor FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
            CType(Owner, Form_Articoli).txtGruppoAttribColore.Text = nomeGroupAttribColore
            Dim nomeGroupAttribMisure As String = cl.sqlScalar_str("SELECT nomeGroupAttribSize FROM ARTICOLI WHERE IDArticolo = '" & Replace(_idArticolo, "'", "''") & "'")
            CType(Owner, Form_Articoli).txtClasseAttribMisure.Text = nomeGroupAttribMisure

        End If

        ' Closes in both cases, with or without the refresh.
        Me.Close()

    End Sub
End Class
