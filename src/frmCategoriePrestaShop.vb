Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories

''' <summary>
''' Lets the user pick an article's main shop category and tick extra categories to link to it.
''' Categories are read live from the PrestaShop web service through PrestaSharp factories, and the
''' links are kept in the local TabPshopCategorie table. On load the form makes sure that table
''' exists, reads the service address and key from Parametri.xml, then fills the combo and the grid;
''' each fill first asks the service for the Italian language id, so names are shown in that
''' language. The grid is fetched again whenever the filter text changes, a category is deleted on
''' the shop, or one is added through frmAddCategoria. Conferma writes the main category into
''' ARTICOLI and replaces the article's rows in TabPshopCategorie with the ticked grid rows; with a
''' filter, only the rows of the listed categories are replaced.
''' </summary>
Public Class frmCategoriePrestaShop
    ''' <summary>
    ''' Shared by every open instance of the form; GetIDLang overwrites it, and it keeps its
    ''' previous value when the service returns no Italian language.
    ''' </summary>
    Public Shared Property _idLang As Int32
    Public Property idProdCombinato As String
    ''' <summary>
    ''' Filled by ReadXml together with account; Load closes the form if either is still empty.
    ''' </summary>
    Public baseUrl As String        'indirizzo di PrestaShop
    Public account As String        'chiave di attivazione
    ''' <summary>
    ''' Set by the caller before the form is shown; the value "0" makes Conferma close without
    ''' writing anything.
    ''' </summary>
    Public _idArticolo As String

    ''' <summary>
    ''' Order matters here: the parameters must be read before any factory is built, and the combo
    ''' is filled before the grid.
    ''' </summary>
    Private Sub frmCategoriePrestaShop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = CType(IconaProgramma(), Icon)
        'id articolo
        txtIDArticolo.Text = CType(_idArticolo, String)

        ' Creates the link table on first use, when the existence check returns 0.
        If verificaEsistTabellaInDB("TabPshopCategorie") = 0 Then
            Dim _sql As String
            _sql = "CREATE TABLE TabPshopCategorie ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDArticolo] [int] NULL, [id_category] [int] NULL, [name] [nvarchar](200) NULL, " &
                                      " PRIMARY KEY (ID)); "
            Dim ds As New DataSet
            ds = cl._DataSet(_sql, "Information_SCHEMA.tables")
        End If

        ' Only the account whose id element is "1" is used.
        ReadXml("1")

        ' In Visual Basic an empty string also compares equal to Nothing, so a blank value in the
        ' XML closes the form as well.
        If baseUrl = Nothing Or account = Nothing Then
            MessageBox.Show("Parametri accesso non impostati" & vbCrLf & vbCrLf & "Contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If
        popolaCmbCategDeafult()
        popolaDgCategorie()

    End Sub

    ''' <summary>
    ''' Doubles apostrophes so the value can sit inside a single-quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fetches every category from the shop and keeps those that have a name in the Italian
    ''' language, except "Root". It binds them to the combo, then selects the article's stored main
    ''' category by its name.
    ''' </summary>
    Private Sub popolaCmbCategDeafult()
        _idLang = GetIDLang()

        Dim dtc = New DataTable("TabCategorie")
        dtc.Columns.Add(New DataColumn("name", GetType(String)))
        dtc.Columns.Add(New DataColumn("id", GetType(Integer)))

        Dim factory = New CategoryFactory(baseUrl, account, "")
        Dim categorie As List(Of category)


        categorie = factory.GetAll()

        Dim nameCateg As String
        Dim idCateg As Int64

        idCateg = 0
        For Each categ In categorie
            idCateg = Convert.ToSingle(categ.id)
            If categ.name IsNot Nothing Then
                ' A category with no name in that language is left out of the list entirely.
                If categ.name.Where(Function(n) n.id = _idLang).Any Then
                    nameCateg = categ.name.Where(Function(n) n.id = _idLang).First.Value

                    If Not Object.Equals(nameCateg, "Root") Then
                        Dim row As DataRow
                        row = dtc.NewRow()
                        row("id") = idCateg
                        row("name") = nameCateg
                        dtc.Rows.Add(row)
                    End If
                End If
            End If
        Next
        Dim Bs = New BindingSource
        Bs.DataSource = dtc

        cmgCategDefault.DataSource = Bs

        cmgCategDefault.DisplayMember = "name"   ' this field of the database table will be displayed on the combobox
        cmgCategDefault.ValueMember = "id" ' to recognize the field from table Data when item on the combobox item are selected 


        'Recupero la categoria default
        Dim categDefault As String
        categDefault = cl.sqlScalar_str("SELECT CategoriaEcommerce FROM ARTICOLI WHERE IDArticolo = '" & SqlText(_idArticolo) & "'")

        If String.IsNullOrEmpty(categDefault) Then
            cmgCategDefault.Text = ""
            txtIDCategDefault.Text = ""
        Else
            ' Assigning Text picks the list item with that name and fires the combo's change
            ' handlers; the id box is then set once more from SelectedValue.
            cmgCategDefault.Text = categDefault.Trim
            txtIDCategDefault.Text = Convert.ToString(cmgCategDefault.SelectedValue)
        End If

    End Sub

    ''' <summary>
    ''' Builds the same table as the combo, but asks the service only for names matching the filter,
    ''' sorted by name, then rebinds the grid and ticks the linked rows. The tick column is not
    ''' bound, so a rebind drops any ticks not yet confirmed.
    ''' </summary>
    Private Sub popolaDgCategorie()

        _idLang = GetIDLang()

        Dim dtc = New DataTable("TabCategorie")
        dtc.Columns.Add(New DataColumn("name", GetType(String)))
        dtc.Columns.Add(New DataColumn("id", GetType(Integer)))

        Dim filters As New Dictionary(Of String, String)

        Dim nome As String
        nome = txtFiltraPerCategoria.Text.Trim

        If nome.Length <> 0 Then
            ' The bracketed value followed by % asks the web service for names that start with the
            ' typed text, e.g. "Cib" matches "Cibo secco".
            filters.Add("name", "[" & nome & "]%")
        End If

        Dim factory = New CategoryFactory(baseUrl, account, "")
        Dim categorie As List(Of category)

        categorie = factory.GetByFilter(filters, "name_ASC", Nothing)

        Dim nameCateg As String
        Dim idCateg As Int64

        idCateg = 0


        For Each categ In categorie
            idCateg = Convert.ToSingle(categ.id)
            If categ.name IsNot Nothing Then
                If categ.name.Where(Function(n) n.id = _idLang).Any Then
                    nameCateg = categ.name.Where(Function(n) n.id = _idLang).First.Value

                    If Not Object.Equals(nameCateg, "Root") Then
                        Dim row As DataRow
                        row = dtc.NewRow()
                        row("id") = idCateg
                        row("name") = nameCateg
                        dtc.Rows.Add(row)
                    End If
                End If
            End If
        Next
        Dim Bs = New BindingSource
        Bs.DataSource = dtc

        ' The columns are defined in the designer and bound through their DataPropertyName, id and
        ' name, so automatic columns are turned off.
        dgCategorie.AutoGenerateColumns = False
        dgCategorie.DataSource = Bs


        ' Must run after the binding, because the ticks are set on the grid rows the binding has
        ' just created.
        CheckCategAssociate()

    End Sub


    ''' <summary>
    ''' Ticks each grid row whose category name already has a TabPshopCategorie row for this
    ''' article. The match is by name, not by id_category, and it costs one COUNT query per row.
    ''' Rows that are already ticked are never cleared here.
    ''' </summary>
    Private Sub CheckCategAssociate()
        Dim idCategoria As String
        Dim CategDescr As String
        Dim sqlQuery As String
        Dim rowcount As Int32

        'cicla la griglia delle categorie
        For Each row As DataGridViewRow In dgCategorie.Rows
            idCategoria = Convert.ToString(row.Cells("id_category").Value)
            CategDescr = Convert.ToString(row.Cells("name").Value)
            CategDescr = CategDescr.Replace("'", "''")
            'controlla se la categoria è associata all'articolo
            sqlQuery = "SELECT COUNT(*) conta" &
                " FROM TabPshopCategorie" &
                " WHERE name = '" & CategDescr & "'" &
                " AND IDArticolo = '" & SqlText(_idArticolo) & "'"
            rowcount = CType(cl.sqlScalar_str(sqlQuery), Integer)
            If rowcount > 0 Then
                row.Cells("colCategSelect").Value = True
            End If
        Next
    End Sub


    ''' <summary>
    ''' Saves only when the grid has rows and a main category id is present; with an empty grid it
    ''' returns without closing.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        'memorizza le categorie selezionate
        If dgCategorie.Rows.Count = 0 Then
            Exit Sub
        End If
        If txtIDCategDefault.Text.Length = 0 Then
            MessageBox.Show("Selezionare la categoria principale ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim index As Int32
        index = dgCategorie.CurrentCell.RowIndex

        Dim idCategDefault As Int32
        Dim CategDefault As String

        idCategDefault = Convert.ToInt32(txtIDCategDefault.Text)
        CategDefault = ""
        CategDefault = cmgCategDefault.Text.Trim

        ' For article "0" nothing is written and the form just closes.
        If Not (_idArticolo = "0") Then
            'memorizza la categoria principale l'articolo
            cl._sql_comando("UPDATE ARTICOLI SET [IDCategoriaECommerce] = '" & idCategDefault & "' WHERE IDArticolo = '" & SqlText(_idArticolo) & "'", "")
            cl._sql_comando("UPDATE ARTICOLI SET [CategoriaEcommerce] = '" & SqlText(CategDefault) & "' WHERE IDArticolo = '" & SqlText(_idArticolo) & "'", "")
            'elimina le categorie precedentemente selezionate (con un filtro, solo quelle elencate)
            If txtFiltraPerCategoria.Text.Trim.Length = 0 Then cl._sql_comando("DELETE FROM TabPshopCategorie WHERE IDArticolo = '" & SqlText(_idArticolo) & "'", "")
            For Each row As DataGridViewRow In dgCategorie.Rows
                Dim idCategoria As String
                Dim CategDescr As String

                idCategoria = Convert.ToString(row.Cells("id_category").Value)
                CategDescr = Convert.ToString(row.Cells("name").Value)
                If txtFiltraPerCategoria.Text.Trim.Length <> 0 Then cl._sql_comando("DELETE FROM TabPshopCategorie WHERE IDArticolo = '" & SqlText(_idArticolo) & "' AND name = '" & SqlText(CategDescr) & "'", "")
                If Convert.ToBoolean(row.Cells("colCategSelect").Value) Then
                    'inserimento su TABELLA tabPshopCategorie
                    If AddCategoria(Convert.ToInt32(_idArticolo), idCategoria, CategDescr) = 0 Then
                        MessageBox.Show("Errore durante il salvataggio della categoria " & CategDescr, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                End If
            Next

            ' Copies the stored values back into the calling Form_Articoli so it shows what was
            ' just saved.
            If Owner.Name = "Form_Articoli" Then
                CType(Owner, Form_Articoli).txtIDCategEcommerce.Text = cl.sqlScalar_str("SELECT IDCategoriaECommerce FROM ARTICOLI WHERE IDArticolo = '" & SqlText(_idArticolo) & "'")
                CType(Owner, Form_Articoli).txtCategECommerce.Text = cl.sqlScalar_str("SELECT CategoriaEcommerce FROM ARTICOLI WHERE IDArticolo = '" & SqlText(_idArticolo) & "'")
            End If
        End If
        Me.Close()


    End Sub

    ''' <summary>
    ''' Inserts one link row using parameters rather than building the SQL text. Any exception while
    ''' opening or executing makes it return 0.
    ''' </summary>
    Private Function AddCategoria(ByVal idArticolo As Integer, ByVal idCategoria As String, ByVal descrizione As String) As Integer
        Dim rowID As Integer
        rowID = 0

        Dim connString As String
        connString = GetConnectionString()
        Using conn As SqlConnection = New SqlConnection(connString)

            Dim query As String = "INSERT INTO TabPshopCategorie (IDArticolo, id_category, name)VALUES (@IDArticolo, @id_category, @name); SET @ID = SCOPE_IDENTITY()"
            Using comm As SqlCommand = New SqlCommand(query, conn)
                comm.Parameters.AddWithValue("@IDArticolo", idArticolo)
                comm.Parameters.AddWithValue("@id_category", idCategoria)
                comm.Parameters.AddWithValue("@name", descrizione)
                comm.Parameters.Add("@ID", System.Data.SqlDbType.Int).Direction = System.Data.ParameterDirection.Output

                Try
                    conn.Open()
                    Dim rowsAffected As Integer = comm.ExecuteNonQuery()
                    rowID = Convert.ToInt32(comm.Parameters("@ID").Value)
                    If rowsAffected < 0 Then
                        Console.WriteLine("Error inserting data into Database!")
                    End If
                Catch ex As Exception
                    Return 0
                End Try
            End Using
        End Using
        Return rowID
    End Function

    ''' <summary>
    ''' Looks up the first category, in name order, whose name starts with the given text and
    ''' returns its id; blank input, no match or any error gives 0.
    ''' </summary>
    Private Function RetriveIDCategoryByName(ByVal value As String) As Integer
        Dim RetCode As Integer
        RetCode = 0
        Try
            Dim nome As String
            nome = value.Trim
            If nome.Length = 0 Then
                Return 0
            End If

            Dim filters As New Dictionary(Of String, String)
            filters.Add("name", "[" & nome & "]%")

            Dim factory = New CategoryFactory(baseUrl, account, "")
            Dim categorie As List(Of category)

            categorie = factory.GetByFilter(filters, "name_ASC", Nothing)
            If categorie.Count <> 0 Then
                RetCode = CType(categorie(0).id, Int32)
            Else
                RetCode = 0
            End If
            Return RetCode
        Catch ex As Exception
            Return 0
        End Try

    End Function


    ''' <summary>
    ''' Loads the account element whose id child equals the argument and copies its descrizione into
    ''' baseUrl and its WSKey into account. With several matches the last one wins; with none, both
    ''' fields stay unchanged.
    ''' </summary>
    Public Sub ReadXml(id As String) 'id account che verrà passato

        '-- legge xml account --

        Dim myAccout As String = CType(id, String)

        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\SyncPrestashop\Parametri.xml") = True Then

            Dim xmlDoc = XElement.Load(My.Application.Info.DirectoryPath & "\SyncPrestashop\Parametri.xml")

            Dim AccountDetails = From Phoneno In xmlDoc.Elements("account")
                                 Where Phoneno.Element("id") = myAccout
                                 Select Phoneno
            Console.WriteLine("Parametri connessione")
            For Each CatchPhrase As XElement In AccountDetails
                baseUrl = CatchPhrase.Element("descrizione").Value
                account = CatchPhrase.Element("WSKey").Value

            Next
        Else
            MessageBox.Show("Il file Parametri.xml non esiste nel percorso: " & vbCrLf & vbCrLf & My.Application.Info.DirectoryPath & " \SyncPrestashop}")
        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles clicks on the Elimina link column, recognised by its header text; the row comes from
    ''' the current cell. A row named "Home" is refused. After a Yes, the category is fetched and
    ''' deleted on the shop, and then the grid is rebuilt.
    ''' </summary>
    Private Sub dgCategorie_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCategorie.CellContentClick
        Dim idCategoria As Int32
        idCategoria = 0

        If dgCategorie.Rows.Count = 0 Then Exit Sub

        Dim indexColonna As String
        indexColonna = dgCategorie.Columns(e.ColumnIndex).HeaderText
        Dim index As Integer
        index = dgCategorie.CurrentCell.RowIndex

        If Object.Equals(indexColonna, "Elimina") Then
            idCategoria = Convert.ToInt32(dgCategorie.Rows(index).Cells("id_category").Value.ToString)
            'Non è possibile elimnare categoria principale

            If Object.Equals(Convert.ToString(dgCategorie.Rows(index).Cells("name").Value.ToString), "Home") Then
                MessageBox.Show("Non è possibile eliminare la categoria principale", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If MessageBox.Show("Procedo con l'eliminazione della categoria selezionata ?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            Dim factory As CategoryFactory = New CategoryFactory(baseUrl, account, "")
            Dim cat = New category()
            cat = factory.Get(idCategoria)
            factory.Delete(cat)

            'categoria eliminata, ripopolo la griglia
            popolaDgCategorie()

        End If
    End Sub

    ''' <summary>
    ''' Opens frmAddCategoria modally with the chosen main category as its owner category, so a main
    ''' category must be picked first. Afterwards both the grid and the combo are refilled so that a
    ''' new category appears in each. Refilling the combo selects again the main category stored in
    ''' ARTICOLI, not one chosen but not yet saved.
    ''' </summary>
    Private Sub btnAddCategoria_Click(sender As Object, e As EventArgs) Handles btnAddCategoria.Click
        Dim frm As frmAddCategoria
        Dim _idcateg As String
        Dim _descr As String
        _idcateg = ""
        _descr = ""
        _idcateg = Convert.ToString(txtIDCategDefault.Text)
        _descr = cmgCategDefault.Text.Trim

        If String.IsNullOrEmpty(_idcateg) Then
            MessageBox.Show("Selezionare la categoria principale", "Attenzione", MessageBoxButtons.OK)
            cmgCategDefault.Focus()
            Exit Sub
        End If
        frm = New frmAddCategoria

        frm._idCategOwner = CType(_idcateg, Int32)
        frm._categOwner = _descr

        frm.Owner = Me
        frm.ShowDialog()
        popolaDgCategorie()
        popolaCmbCategDeafult()
    End Sub

    ''' <summary>
    ''' Asks the service for languages with iso_code "it" and returns the id of the last one listed,
    ''' storing it in the shared _idLang as well.
    ''' </summary>
    Private Function GetIDLang() As Int32
        Dim filters As New Dictionary(Of String, String)
        filters.Add("iso_code", "it")

        Dim factory = New LanguageFactory(baseUrl, account, "")
        Dim languages As List(Of language)

        languages = factory.GetByFilter(filters, Nothing, Nothing)

        Dim _active As Boolean

        Dim _id As Int32
        Dim _name As String
        Dim _iso_code As String
        Dim _language_code As String

        _id = 0
        For Each lang In languages
            _active = lang.active
            _id = Convert.ToInt32(lang.id)
            _name = Convert.ToString(lang.name)
            _iso_code = lang.iso_code
            _language_code = lang.language_code

            _idLang = _id
        Next

        Return _idLang
    End Function

    Private Sub cmgCategDefault_Enter(sender As Object, e As EventArgs) Handles cmgCategDefault.Enter
        cmgCategDefault.BackColor = Color.Yellow
    End Sub

    Private Sub cmgCategDefault_Leave(sender As Object, e As EventArgs) Handles cmgCategDefault.Leave
        cmgCategDefault.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Keeps the read-only id box in step with the combo; Conferma and Nuova categoria both read
    ''' the id from that box.
    ''' </summary>
    Private Sub cmgCategDefault_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmgCategDefault.SelectedIndexChanged
        txtIDCategDefault.Text = Convert.ToString(cmgCategDefault.SelectedValue)
    End Sub

    Private Sub cmgCategDefault_TextChanged(sender As Object, e As EventArgs) Handles cmgCategDefault.TextChanged
        txtIDCategDefault.Text = Convert.ToString(cmgCategDefault.SelectedValue)
    End Sub

    ''' <summary>
    ''' Every keystroke sends a new web service request and rebuilds the grid, so ticks not yet
    ''' confirmed are lost.
    ''' </summary>
    Private Sub txtFiltraPerCategoria_TextChanged(sender As Object, e As EventArgs) Handles txtFiltraPerCategoria.TextChanged
        'When user release the key from the keybord 
        'The datagridview and the combobox will be Filtered
        popolaDgCategorie()
    End Sub

    Private Sub txtFiltraPerCategoria_Enter(sender As Object, e As EventArgs) Handles txtFiltraPerCategoria.Enter
        txtFiltraPerCategoria.BackColor = Color.Yellow
    End Sub

    Private Sub txtFiltraPerCategoria_Leave(sender As Object, e As EventArgs) Handles txtFiltraPerCategoria.Leave
        txtFiltraPerCategoria.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Ticks every row now shown in the grid; nothing is stored until Conferma.
    ''' </summary>
    Private Sub lnkSelectAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        For Each row In dgCategorie.Rows
            row.Cells("colCategSelect").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Clears the tick on every row shown; the stored links change only when Conferma is pressed.
    ''' </summary>
    Private Sub lnkDeselezionaTutti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDeselezionaTutti.LinkClicked
        For Each row In dgCategorie.Rows
            row.Cells("colCategSelect").Value = False
        Next
    End Sub
End Class
