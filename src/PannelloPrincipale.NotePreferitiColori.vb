Imports System.Xml
Imports System.ComponentModel
Imports System.IO

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Private Sub AggiungiNotaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiungiNotaToolStripMenuItem.Click

        Dim NewIDNota As String
        Dim NewTestoNota As String
        Dim NewColorNota As String
        Dim NewDimensione As String

        ' Location is stored as "X,Y" text; a position of 120,40 gives "120,40", which
        ' CreaNotePannello splits back on the comma.
        Dim NewPosizione As String = System.Convert.ToString(mousePosX & "," & mousePosY)
        ' Colour is kept as the text of an ARGB integer, which Aggiungi_Elimina_Nota passes to
        ' Color.FromArgb.
        NewColorNota = "-128"
        Dim data As DateTime = Now
        ' Default note text carries today's date in the local short date format.
        NewTestoNota = "Appunti del " & data.ToShortDateString
        Dim a As Integer = 250
        Dim L As Integer = 250
        ' Default size 250 by 250 is saved as "250,250" in the same "X,Y" form as the location.
        NewDimensione = System.Convert.ToString(a & "," & L)

        Dim cartellaConfigurazione As String = My.Application.Info.DirectoryPath & "\Configurazione"
        ' The folder must exist before XmlTextWriter creates a file inside it.
        If Not IO.Directory.Exists(cartellaConfigurazione) Then
            IO.Directory.CreateDirectory(cartellaConfigurazione)
        End If

        ' A missing file is created holding only an empty Note root, so the Load calls below
        ' succeed and DocumentElement is never Nothing.
        If Not System.IO.File.Exists(cartellaConfigurazione & "\NotePanPreferiti.xml") Then
            Dim writer As XmlTextWriter = New XmlTextWriter(cartellaConfigurazione & "\NotePanPreferiti.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("Note")
            writer.WriteEndElement()

            writer.WriteEndDocument()
            writer.Close()
        End If

        Dim myDoc As New XmlDocument
        myDoc.Load(cartellaConfigurazione & "\NotePanPreferiti.xml")
        ' Counts the nota elements under the Note root; zero means this will be the first note.
        Dim myNodeList As XmlNodeList = myDoc.SelectNodes("Note/nota")
        Dim NumeroNota As Integer
        NumeroNota = myNodeList.Count

        ' A second document is loaded separately; only this one receives the new node and is
        ' saved.
        Dim doc As XmlDocument = New XmlDocument()
        doc.Load(cartellaConfigurazione & "\NotePanPreferiti.xml")

        Dim nota As XmlNode = doc.CreateNode(XmlNodeType.Element, "nota", Nothing)
        Dim ID As XmlAttribute = doc.CreateAttribute("ID")

        Dim TestoNota As XmlNode
        Dim Location As XmlNode
        Dim Dimensione As XmlNode
        Dim colore As XmlNode

        ' The first note gets ID 1; later notes take the ID of the last nota in document order
        ' plus one, so a last ID of "7" yields "8" after VB converts the text, adds and stores the
        ' result as a string.
        If NumeroNota = 0 Then
            NewIDNota = 1
        Else
            Dim xm As New XmlDataDocument
            Dim fs As New FileStream(cartellaConfigurazione & "\NotePanPreferiti.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            xm.Load(fs)

            Dim nodiNota = xm.GetElementsByTagName("nota")

            ' NumeroNota - 1 indexes the last nota element in the file.
            Dim ATT_ID = nodiNota(NumeroNota - 1).Attributes("ID")
            If Not ATT_ID Is Nothing Then
                NewIDNota = ATT_ID.Value + 1
            End If

            fs.Close()
        End If

        ID.Value = NewIDNota

        nota.Attributes.Append(ID)

        ' The node is attached to the root before its children are added; children appended
        ' afterwards still appear in the saved document.
        doc.DocumentElement.AppendChild(nota)

        TestoNota = doc.CreateElement("TestoNota")
        TestoNota.InnerText = NewTestoNota

        Location = doc.CreateElement("Location")
        Location.InnerText = NewPosizione

        Dimensione = doc.CreateElement("Dimensione")
        Dimensione.InnerText = NewDimensione

        colore = doc.CreateElement("colore")
        colore.InnerText = NewColorNota

        ' Child order matters: CreaNotePannello reads text, location, size and colour by position
        ' 0 to 3.
        nota.AppendChild(TestoNota)
        nota.AppendChild(Location)
        nota.AppendChild(Dimensione)
        nota.AppendChild(colore)

        ' Appending a node that is already in the tree moves it rather than copying it, so the
        ' document still holds one nota.
        doc.DocumentElement.AppendChild(nota)

        ' The note is saved before its panel is created, so it is already on disk when shown.
        doc.Save(cartellaConfigurazione & "\NotePanPreferiti.xml")

        'Creo Nota
        Aggiungi_Elimina_Nota(mousePosX, mousePosY, NewTestoNota, NewIDNota, a, L, NewColorNota)

    End Sub

    ''' <summary>
    ''' Places one note panel in panPreferiti, either for a note just added or for one reloaded from
    ''' file. The first note also switches the area out of its empty state: the Gainsboro background
    ''' becomes White, the placeholder label is hidden and BtnBloccaPulsanti is shown.
    ''' </summary>
    Sub Aggiungi_Elimina_Nota(posX As Integer, posY As Integer, strTestoNota As String, IDNota As String, SizeX As Integer, SizeY As Integer, ColorDefault As String)

        If panPreferiti.BackColor = Color.Gainsboro Then panPreferiti.BackColor = Color.White
        If lblMsgPreferiti.Visible Then BtnBloccaPulsanti.Visible = True : lblMsgPreferiti.Visible = False

        Dim memoPanel As frmMemoPanel

        ' A panel is named after its note ID, so an ID already present returns at once and
        ' reloading never shows the same note twice.
        For Each ctrl As frmMemoPanel In panPreferiti.Controls.OfType(Of frmMemoPanel)()
            If ctrl.Name = IDNota Then Exit Sub
        Next

        memoPanel = New frmMemoPanel
        memoPanel.Name = IDNota
        memoPanel.TopMost = True
        ' A Form hosted inside a Panel's Controls must have TopLevel set to False.
        memoPanel.TopLevel = False
        ' avviaSalvataggio stays False while the text, colour, size and location are applied, and
        ' becomes True only after the panel is fully placed.
        memoPanel.avviaSalvataggio = False
        memoPanel.txtTestoNota.Text = strTestoNota
        ' The colour string is converted implicitly to an Integer for Color.FromArgb; text that is
        ' not a number throws here.
        memoPanel.txtTestoNota.BackColor = Color.FromArgb(ColorDefault)
        panPreferiti.Controls.Add(memoPanel)
        memoPanel.Show()
        memoPanel.Size = New Size(SizeX, SizeY)
        memoPanel.Location = New Point(posX, posY)
        memoPanel.avviaSalvataggio = True

    End Sub

    ''' <summary>
    ''' Rebuilds the note panels from NotePanPreferiti.xml, doing nothing when the file is missing.
    ''' Each nota must hold at least four element children in the order written by the add handler,
    ''' and its Location and Dimensione must be "X,Y" text.
    ''' </summary>
    Public Sub CreaNotePannello()
        Dim cartellaConfigurazione As String = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim IDNota As String
        Dim Titolo As String
        Dim LocazioneOld As String
        Dim coloreOld As String
        Dim DimensioneOld As String

        If System.IO.File.Exists(cartellaConfigurazione & "\NotePanPreferiti.xml") Then
            Dim xm As New XmlDataDocument
            ' The file is opened for reading only.
            Dim fs As New FileStream(cartellaConfigurazione & "\NotePanPreferiti.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            xm.Load(fs)

            Dim nodiNota As XmlNodeList
            nodiNota = xm.GetElementsByTagName("nota")

            For i As Integer = 0 To (nodiNota.Count - 1)
                'Load nodes like you do from files.
                Titolo = nodiNota(i).ChildNodes.Item(0).InnerText.Trim()
                ' Children are read by position, not by name, so the order TestoNota, Location,
                ' Dimensione, colore must be kept.
                LocazioneOld = nodiNota(i).ChildNodes.Item(1).InnerText.Trim()
                DimensioneOld = nodiNota(i).ChildNodes.Item(2).InnerText.Trim()
                coloreOld = nodiNota(i).ChildNodes.Item(3).InnerText.Trim()

                Dim ATT_ID = nodiNota(i).Attributes("ID")
                If Not ATT_ID Is Nothing Then
                    IDNota = ATT_ID.Value
                End If

                ' Splits "X,Y" text; "120,40" gives PosX 120 and PosY 40, and the size "250,250"
                ' gives 250 and 250 the same way.
                Dim items As String() = Split(LocazioneOld, ",")
                Dim PosX As Integer = Convert.ToInt32(items(0))
                Dim PosY As Integer = Convert.ToInt32(items(1))
                Dim itemsDimensione As String() = Split(DimensioneOld, ",")
                Dim SizeX As Integer = Convert.ToInt32(itemsDimensione(0))
                Dim SizeY As Integer = Convert.ToInt32(itemsDimensione(1))

                ' Notes already on the panel are skipped by the duplicate-ID check in
                ' Aggiungi_Elimina_Nota.
                Aggiungi_Elimina_Nota(PosX, PosY, Titolo, IDNota, SizeX, SizeY, coloreOld)

            Next
            fs.Close()
        End If

    End Sub

    Private Sub btnGestioneBuoni_Click(sender As Object, e As EventArgs) Handles btnGestioneBuoni.Click

        AperturaForm.visGestioneBuoni()

    End Sub

    Private Sub btnWhatsapp_Click(sender As Object, e As EventArgs) Handles btnWhatsapp.Click

        Dim strLink As String = "https://wa.me/390000000000"
        NavigateWebURL(strLink, "default")

    End Sub

    Private Sub btnFacebook_Click(sender As Object, e As EventArgs) Handles btnFacebook.Click

        Dim strLink As String = "https://www.facebook.com/ExampleSoftware/"
        NavigateWebURL(strLink, "default")

    End Sub

    Private Sub btnInstagram_Click(sender As Object, e As EventArgs) Handles btnInstagram.Click

        Dim strLink As String = "https://www.instagram.com/examplesoftware/"
        NavigateWebURL(strLink, "default")

    End Sub

    ''' <summary>
    ''' Passing anything other than "default" runs that program with the URL as its argument and
    ''' falls back to opening the URL directly if that fails; "default" always opens the URL
    ''' directly with Process.Start.
    ''' </summary>
    Private Sub NavigateWebURL(URL As String, Optional browser As String = "default")

        If browser <> "default" Then
            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                Process.Start(URL)
            End Try
        Else
            Process.Start(URL)
        End If

    End Sub

    Private Sub btnlinkedin_Click(sender As Object, e As EventArgs) Handles btnlinkedin.Click

        Dim strLink As String = "https://www.linkedin.com/company/example-software"
        NavigateWebURL(strLink, "default")

    End Sub

    Private Sub btnyoutube_Click(sender As Object, e As EventArgs) Handles btnyoutube.Click

        Dim strLink As String = "https://www.youtube.com/channel/EXAMPLE_CHANNEL_ID"
        NavigateWebURL(strLink, "default")

    End Sub

    ''''''''''''''' Coloro Pulsanti

    Private Sub SurroundingSub()
    End Sub

    ''' <summary>
    ''' Previews a colour while the pointer is over its menu item by matching the item's Text, not
    ''' its name, against the case labels, so the label for LimeGreenToolStripMenuItem is "Lime".
    ''' Unmatched text resets the renderer to Nothing. Because ToolStripManager.Renderer is
    ''' application-wide, the preview applies to every tool strip that uses the manager's renderer.
    ''' </summary>
    Private Sub LightGreenToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs) Handles DarkenToolStripMenuItem.MouseEnter, TealToolStripMenuItem.MouseEnter, BlueToolStripMenuItem.MouseEnter, DarkBlueToolStripMenuItem.MouseEnter, BrownToolStripMenuItem.MouseEnter, DarkOrangeToolStripMenuItem.MouseEnter, OrangeToolStripMenuItem.MouseEnter, YellowToolStripMenuItem.MouseEnter, DarkRedToolStripMenuItem.MouseEnter, PinkToolStripMenuItem.MouseEnter, RedToolStripMenuItem.MouseEnter, SilverToolStripMenuItem.MouseEnter, DarkPurpleToolStripMenuItem.MouseEnter, PurpleToolStripMenuItem.MouseEnter, LightPurpleToolStripMenuItem.MouseEnter, MagentaToolStripMenuItem.MouseEnter, DarkGreenToolStripMenuItem.MouseEnter, GreenToolStripMenuItem.MouseEnter, LimeGreenToolStripMenuItem.MouseEnter

        Dim ToolStripMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Select Case ToolStripMenu.Text
            Case "Lime"
                ToolStripManager.Renderer = Lime
            Case "Yellow"
                ToolStripManager.Renderer = Yellow
            Case "Teal"
                ToolStripManager.Renderer = Teal
            Case "Red"
                ToolStripManager.Renderer = Red
            Case "Purple"
                ToolStripManager.Renderer = Purple
            Case "Orange"
                ToolStripManager.Renderer = Orange
            Case "Magenta"
                ToolStripManager.Renderer = Magenta
            Case "Light Purple"
                ToolStripManager.Renderer = LightPurple
            Case "Green"
                ToolStripManager.Renderer = Green

            Case "Dark Red"
                ToolStripManager.Renderer = DarkRed
            Case "Dark Purple"
                ToolStripManager.Renderer = DarkPurple
            Case "Dark Orange"
                ToolStripManager.Renderer = DarkOrange
            Case "Dark Green"
                ToolStripManager.Renderer = DarkGreen
            Case "Darken"
                ToolStripManager.Renderer = Darken
            Case "Dark Blue"
                ToolStripManager.Renderer = DarkBlue
            Case "Blue"
                ToolStripManager.Renderer = Blue
            Case "Pink"
                ToolStripManager.Renderer = Pink
            Case "Silver"
                ToolStripManager.Renderer = Silver
            Case "Brown"
                ToolStripManager.Renderer = Brown

            Case Else
                ToolStripManager.Renderer = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Leaving any colour item clears the preview set on MouseEnter.
    ''' </summary>
    Private Sub GreenToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles TealToolStripMenuItem.MouseLeave, PinkToolStripMenuItem.MouseLeave, DarkenToolStripMenuItem.MouseLeave, BrownToolStripMenuItem.MouseLeave, SilverToolStripMenuItem.MouseLeave, MagentaToolStripMenuItem.MouseLeave, LightPurpleToolStripMenuItem.MouseLeave, GreenToolStripMenuItem.MouseLeave, DarkRedToolStripMenuItem.MouseLeave, OrangeToolStripMenuItem.MouseLeave, BlueToolStripMenuItem.MouseLeave, DarkPurpleToolStripMenuItem.MouseLeave, PurpleToolStripMenuItem.MouseLeave, DarkOrangeToolStripMenuItem.MouseLeave, YellowToolStripMenuItem.MouseLeave, DarkGreenToolStripMenuItem.MouseLeave, DarkBlueToolStripMenuItem.MouseLeave, RedToolStripMenuItem.MouseLeave, LimeGreenToolStripMenuItem.MouseLeave
        ToolStripManager.Renderer = Nothing
    End Sub

    ''' <summary>
    ''' Applies the clicked item's BackColor to the button recorded by mnuCambiaColore_Opening and
    ''' stores it as an ARGB integer in the first child of that button's Pulsante entry. The entry
    ''' must already exist, since the Opening handler seeds it.
    ''' </summary>
    Private Sub ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimeGreenToolStripMenuItem.Click, PurpleToolStripMenuItem.Click, RedToolStripMenuItem.Click, PinkToolStripMenuItem.Click, OrangeToolStripMenuItem.Click, MagentaToolStripMenuItem.Click, LightPurpleToolStripMenuItem.Click, TealToolStripMenuItem.Click, YellowToolStripMenuItem.Click, GreenToolStripMenuItem.Click, DarkenToolStripMenuItem.Click, DarkRedToolStripMenuItem.Click, DarkPurpleToolStripMenuItem.Click, DarkOrangeToolStripMenuItem.Click, DarkGreenToolStripMenuItem.Click, BlueToolStripMenuItem.Click, DarkBlueToolStripMenuItem.Click, SilverToolStripMenuItem.Click, BrownToolStripMenuItem.Click

        Dim cartellaConfigurazione As String = My.Application.Info.DirectoryPath & "\Configurazione"

        ' Buttons placed directly on the tab page are searched first.
        For Each pulsanteTrovato As Button In TabControl1.TabPages(NomeTabControl).Controls.OfType(Of Button)()

            If pulsanteTrovato.Name = BtnNameCambioColore Then

                pulsanteTrovato.BackColor = sender.BackColor

                Dim xdoc As New Xml.XmlDocument
                xdoc.Load(cartellaConfigurazione & "\ColoriPulsanti.xml")
                ' Item(0) is colore, since the Opening handler appends colore before
                ' coloreDefault; coloreDefault keeps the button's first colour.
                xdoc.SelectSingleNode("/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']").ChildNodes.Item(0).InnerText = pulsanteTrovato.BackColor.ToArgb()
                xdoc.Save(cartellaConfigurazione & "\ColoriPulsanti.xml")

                Exit Sub '************** ESCE

            End If

        Next

        ' When the button is not a direct child, it is searched one level down, inside the panels
        ' of the tab page, such as panelTastiArticoli.
        For Each pulsantiTrovatiSubController As Control In TabControl1.TabPages(NomeTabControl).Controls

            For Each pulsanteTrovatoSubController As Control In pulsantiTrovatiSubController.Controls

                If TypeOf (pulsanteTrovatoSubController) Is Button Then
                    If CType(pulsanteTrovatoSubController, Button).Name = BtnNameCambioColore Then

                        pulsanteTrovatoSubController.BackColor = sender.BackColor

                        Dim xdoc As New Xml.XmlDocument
                        xdoc.Load(cartellaConfigurazione & "\ColoriPulsanti.xml")
                        xdoc.SelectSingleNode("/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']").ChildNodes.Item(0).InnerText = pulsanteTrovatoSubController.BackColor.ToArgb()
                        xdoc.Save(cartellaConfigurazione & "\ColoriPulsanti.xml")

                        Exit Sub

                    End If
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth-first, recursing into any control that has children.
    ''' </summary>
    Private Sub GetAllChildControls(ByVal ctrlParent As Control)

        For Each pulsanteTrovatoSubController As Control In ctrlParent.Controls

            If TypeOf pulsanteTrovatoSubController Is Button Then
                Dim btn As Button = DirectCast(pulsanteTrovatoSubController, Button)
                Dim btnNAme As String = btn.Name
            End If

            If pulsanteTrovatoSubController.HasChildren Then
                GetAllChildControls(pulsanteTrovatoSubController)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs when the colour menu opens. It records which button was right-clicked and on which tab
    ''' page, and shows the delete item only for buttons in panPreferiti. It also makes sure
    ''' ColoriPulsanti.xml holds an entry for that button, so the colour Click handler can update
    ''' it.
    ''' </summary>
    Private Sub mnuCambiaColore_Opening(sender As Object, e As CancelEventArgs) Handles mnuCambiaColore.Opening

        Dim item As ContextMenuStrip = sender

        ' SourceControl is the control the context menu was opened on.
        BtnNameCambioColore = item.SourceControl.Name
        NomeTabControl = item.SourceControl.Parent.Name

        Dim cartellaConfigurazione As String = My.Application.Info.DirectoryPath & "\Configurazione"

        ' This check runs before NomeTabControl is changed below, while it still holds the name of
        ' the button's direct parent.
        If NomeTabControl <> "panPreferiti" Then
            EliminaPulsanteToolStripMenuItem.Visible = False
        Else
            EliminaPulsanteToolStripMenuItem.Visible = True
        End If

        ' For a button inside one of these panels, the parent's parent is taken so that
        ' NomeTabControl names a control that is one level higher up.
        If NomeTabControl = "panelTastiArticoli" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiDocClienti" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiDocFornitori" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiPagamenti" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiDocContabilità" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiTabelle" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panelTastiUtilità" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        ElseIf NomeTabControl = "panPreferiti" Then
            NomeTabControl = item.SourceControl.Parent.Parent.Name
        End If

        VerificaEsistDirectoryConfigurazione()

        ' A missing file is created holding only an empty Pulsanti root, so Load and
        ' DocumentElement below always have a root to work with.
        If Not System.IO.File.Exists(cartellaConfigurazione & "\ColoriPulsanti.xml") Then

            Dim writer As XmlTextWriter = New XmlTextWriter(cartellaConfigurazione & "\ColoriPulsanti.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("Pulsanti")
            writer.WriteEndElement()

            writer.WriteEndDocument()
            writer.Close()
        End If

        Dim myDoc As New Xml.XmlDocument
        myDoc.Load(cartellaConfigurazione & "\ColoriPulsanti.xml")

        ' An entry is seeded only once for each pair of button and tab page; a button named B on
        ' page P is matched by NomeBtn='B' and NomeTabControl='P'.
        If Not myDoc.SelectNodes("/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']").Count > 0 Then

            Dim doc As XmlDocument = New XmlDocument()
            doc.Load(cartellaConfigurazione & "\ColoriPulsanti.xml")

            ' Create a Pulsante node.
            Dim Pulsante As XmlNode = doc.CreateNode(XmlNodeType.Element, "Pulsante", Nothing)
            Dim strNOmeBtn As XmlAttribute = doc.CreateAttribute("NomeBtn")
            strNOmeBtn.Value = BtnNameCambioColore
            Pulsante.Attributes.Append(strNOmeBtn)
            Dim strNomeTabControl As XmlAttribute = doc.CreateAttribute("NomeTabControl")
            strNomeTabControl.Value = NomeTabControl
            Pulsante.Attributes.Append(strNomeTabControl)
            ' The Pulsante node is attached before its children exist; the later AppendChild calls
            ' move it to the end, where it already is.
            doc.DocumentElement.AppendChild(Pulsante)

            Dim col As String
            For Each pulsanteTrovato As Button In TabControl1.TabPages(NomeTabControl).Controls.OfType(Of Button)()
                If pulsanteTrovato.Name = BtnNameCambioColore Then
                    ' Both colore and coloreDefault start at the button's current colour, so the
                    ' first recolouring changes only colore.
                    col = pulsanteTrovato.BackColor.ToArgb()
                    ' Append elements with text.
                    Dim Colore As XmlNode = doc.CreateElement("colore")
                    Colore.InnerText = col
                    Dim ColoreDefault As XmlNode = doc.CreateElement("coloreDefault")
                    ColoreDefault.InnerText = col
                    Pulsante.AppendChild(Colore)
                    Pulsante.AppendChild(ColoreDefault)
                    doc.DocumentElement.AppendChild(Pulsante)
                    ' The file is saved only when the button is found in one of the two searches;
                    ' otherwise nothing is written.
                    doc.Save(cartellaConfigurazione & "\ColoriPulsanti.xml")
                    Exit Sub
                End If
            Next

            ' As in the Click handler, buttons nested one level down inside the tab page's panels
            ' are searched second.
            For Each pulsantiTrovatiSubController As Control In TabControl1.TabPages(NomeTabControl).Controls
                For Each pulsanteTrovatoSubController As Control In pulsantiTrovatiSubController.Controls
                    If TypeOf (pulsanteTrovatoSubController) Is Button Then
                        If CType(pulsanteTrovatoSubController, Button).Name = BtnNameCambioColore Then
                            col = pulsanteTrovatoSubController.BackColor.ToArgb()
                            ' Append elements with text.
                            Dim Colore As XmlNode = doc.CreateElement("colore")
                            Colore.InnerText = col
                            Dim ColoreDefault As XmlNode = doc.CreateElement("coloreDefault")
                            ColoreDefault.InnerText = col
                            Pulsante.AppendChild(Colore)
                            Pulsante.AppendChild(ColoreDefault)

                            doc.DocumentElement.AppendChild(Pulsante)
                            doc.Save(cartellaConfigurazione & "\ColoriPulsanti.xml")
                            Exit Sub
                        End If
                    End If
                Next
            Next
        End If

    End Sub

End Class
