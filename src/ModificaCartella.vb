''' <summary>
''' Edits one entry in CartellePanPreferiti.xml. valorizzaVariabili must run before the dialog is
''' shown, and the owner must be a PannelloPrincipale, which gets the new name on save.
''' </summary>
Public Class ModificaCartella

    ''' <summary>
    ''' ID of the cartella element to edit. It is matched against its ID attribute.
    ''' </summary>
    Public _idCartella As String

    Private Sub ModificaCartella_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub valorizzaVariabili(IDCartella As String, PercorsoCartella As String, NomeCartella As String)
        _idCartella = IDCartella
        txtNomeCartella.Text = NomeCartella
        txtPathCartella.Text = PercorsoCartella
    End Sub


    ''' <summary>
    ''' Fills both boxes from the chosen folder. For D:\Documenti\Fatture the name becomes
    ''' "Fatture". For a drive root such as C:\, the last segment has zero Len2, so the whole path
    ''' is used as the name.
    ''' </summary>
    Private Sub btnPathCartellaPan_Click(sender As Object, e As EventArgs) Handles btnPathCartellaPan.Click
        Dim PathCartella As String
        Dim NomeCartella As String
        Dim MyPath As FolderBrowserDialog = New FolderBrowserDialog()
        If MyPath.ShowDialog() = DialogResult.OK Then
            PathCartella = MyPath.SelectedPath
            ' Collapses a doubled separator after a drive colon, so C:\\Dati becomes C:\Dati.
            PathCartella = PathCartella.Replace(":\\", ":\")
            If Len2(System.IO.Path.GetFileName(MyPath.SelectedPath)) <> 0 Then
                NomeCartella = System.IO.Path.GetFileName(MyPath.SelectedPath)
            Else
                NomeCartella = PathCartella
            End If
            txtNomeCartella.Text = NomeCartella
            txtPathCartella.Text = PathCartella
        End If
    End Sub


    ''' <summary>
    ''' Does nothing at all when the favourites file is missing. An empty name only warns and
    ''' refocuses, and the dialog stays open.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        Dim pathCartellaConfig = My.Application.Info.DirectoryPath & "\" & "Configurazione"
        If System.IO.File.Exists((pathCartellaConfig & "\" & "CartellePanPreferiti.xml")) = True Then
            If Len2(txtNomeCartella.Text) = 0 Then
                MessageBox.Show("Inserire un nome per la cartella", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtNomeCartella.Focus()
            Else
                Dim strOggettoXml = New System.Xml.XmlDocument()
                strOggettoXml.Load(pathCartellaConfig & "\" & "CartellePanPreferiti.xml")
                Dim strSelXPathNodo As System.Xml.XmlNode
                ' The ID is placed inside single quotes within the XPath expression.
                strSelXPathNodo = strOggettoXml.SelectSingleNode("/Cartelle/cartella[@ID='" & _idCartella & "']")
                ' Children are addressed by position: the first holds the path and the third the
                ' name, so the element order in the file must not change.
                strSelXPathNodo.ChildNodes.Item(0).InnerText = txtPathCartella.Text
                strSelXPathNodo.ChildNodes.Item(2).InnerText = txtNomeCartella.Text
                strOggettoXml.Save(pathCartellaConfig & "\" & "CartellePanPreferiti.xml")
                ' The owner is notified only after the file is saved, so the displayed name
                ' matches what is stored.
                CType(Me.Owner, PannelloPrincipale).RinominaTesto(_idCartella, txtNomeCartella.Text)
                Me.Close()
            End If
        End If

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
End Class
