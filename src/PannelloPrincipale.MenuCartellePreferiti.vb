Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Drawing.Drawing2D
Imports System.IO

Imports System.Xml

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clips a control to a rounded rectangle by building a closed GraphicsPath and assigning it as
    ''' the control's Region. The path uses four 90° arcs, one in each corner, each drawn in a
    ''' square whose side is borderRadiusINT, with straight edges between them. For a 100x40 control
    ''' with radius 20, the arc squares sit at (0,0), (80,0), (80,20) and (0,20), each 20x20.
    ''' Because buttonObj is typed Object, Width, Height and Region are resolved late-bound at run
    ''' time.
    ''' </summary>
    Public Sub buttonBorderRadius(ByRef buttonObj As Object, ByVal borderRadiusINT As Integer)
        ' Setting the border to round corners
        ' Increase the values in AddArc function to make corners more round
        Dim pth As GraphicsPath = New GraphicsPath()
        pth.StartFigure()
        ' The start angles 180, -90, 0 and 90 walk the corners clockwise from top-left, so each
        ' arc joins the previous edge.
        pth.AddArc(New Rectangle(0, 0, borderRadiusINT, borderRadiusINT), 180, 90)
        pth.AddLine(40, 0, buttonObj.Width - borderRadiusINT, 0)
        pth.AddArc(New Rectangle(buttonObj.Width - borderRadiusINT, 0, borderRadiusINT, borderRadiusINT), -90, 90)
        pth.AddLine(buttonObj.Width, 40, buttonObj.Width, buttonObj.Height - borderRadiusINT)
        pth.AddArc(New Rectangle(buttonObj.Width - borderRadiusINT, buttonObj.Height - borderRadiusINT, borderRadiusINT, borderRadiusINT), 0, 90)
        pth.AddLine(buttonObj.Width - borderRadiusINT, buttonObj.Height, borderRadiusINT, buttonObj.Height)
        pth.AddArc(New Rectangle(0, buttonObj.Height - borderRadiusINT, borderRadiusINT, borderRadiusINT), 90, 90)
        pth.CloseFigure()
        buttonObj.Region = New Region(pth)
    End Sub
    ''' <summary>
    ''' One MouseEnter handler is shared by the side-menu buttons. It shows the PanelPositionButton
    ''' marker at the hovered button's Y and at X 0, so the marker slides to the left edge beside
    ''' whichever entry is under the mouse.
    ''' </summary>
    Private Sub MnuBackupDb_MouseEnter(sender As Object, e As EventArgs) Handles lnkFatturaPro.MouseEnter, MnuAggiornamentiDisponibili.MouseEnter, MnuAttivaSoftware.MouseEnter, btnImpostazioni.MouseEnter, btnArchvioDoc.MouseEnter, MnuGestioneMultiazienda.MouseEnter, btnElencoScadenze.MouseEnter, btnTeleassistenza.MouseEnter, MnuBackupDb.MouseEnter, btnClose.MouseEnter
        PanelPositionButton.Visible = True
        ' The sender is cast to Button, and only its vertical position is used.
        Dim Imgpos = CType(sender, Button).Location.Y

        PanelPositionButton.Location = New Point(0, Imgpos)
    End Sub

    ''' <summary>
    ''' The paired MouseLeave hides the marker again, so it is visible only while one of these
    ''' buttons is hovered.
    ''' </summary>
    Private Sub MnuBackupDb_MouseLeave(sender As Object, e As EventArgs) Handles lnkFatturaPro.MouseLeave, MnuAggiornamentiDisponibili.MouseLeave, MnuAttivaSoftware.MouseLeave, btnImpostazioni.MouseLeave, btnArchvioDoc.MouseLeave, MnuGestioneMultiazienda.MouseLeave, btnElencoScadenze.MouseLeave, btnTeleassistenza.MouseLeave, MnuBackupDb.MouseLeave, btnClose.MouseLeave
        PanelPositionButton.Visible = False

    End Sub
    ''' <summary>
    ''' Switches to the dashboard tab and moves the PanelBTnPanel underline under the clicked header
    ''' panel, keeping its Y. It saves "Dashboard" as the last focus under the PannelloPrincipale
    ''' key and then calls LeggiColorePulsanti. The trend and favourites handlers follow the same
    ''' pattern.
    ''' </summary>
    Private Sub PB_PanPrincipale_Click(sender As Object, e As EventArgs) Handles PanelDash.Click, PB_PanPrincipale2.Click, LBL_PanPrincipale.Click
        PanelBTnPanel.Visible = True
        TabControl1.SelectedTab = TabPage_Desk
        PanelBTnPanel.Location = New Point(PanelDash.Location.X, PanelBTnPanel.Location.Y)
        _Agg_StatoCampoTesto("UltimoFocus", "PannelloPrincipale", "Dashboard")
        LeggiColorePulsanti("TabPage_Desk")
    End Sub
    ''' <summary>
    ''' Opens the trend tab with its filters reset to single-year mode on the current year. The
    ''' year-range radio button is cleared and both range combos are disabled.
    ''' </summary>
    Private Sub PB_Andamento_Click(sender As Object, e As EventArgs) Handles PB_Andamento2.Click, PanelAndamento.Click, LBL_Andamento.Click
        PanelBTnPanel.Visible = True
        TabControl1.SelectedTab = TabPage_Andamento
        cmbPerAnno.Text = DataNow.Year
        ChekPerAnno.Checked = True
        cmbPerAnno.Enabled = True

        ChekDaAnno_ad_Anno.Checked = False
        cmbDaAnno.Enabled = False
        cmbAdAnno.Enabled = False


        PanelBTnPanel.Location = New Point(PanelAndamento.Location.X, PanelBTnPanel.Location.Y)
        _Agg_StatoCampoTesto("UltimoFocus", "PannelloPrincipale", "Andamento")
        ' The flag and the filter controls are set before AvviaAndamento is called.
        BitAvviaAndamento = True
        AvviaAndamento()
    End Sub

    ''' <summary>
    ''' Selects the favourites tab, calls CreaPulsantiPannello, then moves the underline and saves
    ''' "Preferiti" as the last focus. Unlike the dashboard handler, it does not call
    ''' LeggiColorePulsanti.
    ''' </summary>
    Private Sub PB_Preferiti_Click(sender As Object, e As EventArgs) Handles PB_Preferiti2.Click, PanelPreferiti.Click, LBL_Preferiti.Click
        TabControl1.SelectedTab = TabPage_Preferiti
        CreaPulsantiPannello()

        PanelBTnPanel.Location = New Point(PanelPreferiti.Location.X, PanelBTnPanel.Location.Y)

        PanelBTnPanel.Visible = True

        _Agg_StatoCampoTesto("UltimoFocus", "PannelloPrincipale", "Preferiti")

    End Sub

    ''' <summary>
    ''' Collapses the side menu to 64 px and swaps the close button for the open button. It turns
    ''' tooltips on and widens the tab area to fill the freed space. With a 1200 px wide
    ''' PanelTestata, the TabControl becomes 1130 wide at x=90. The matching open handler gives 985
    ''' wide at x=235.
    ''' </summary>
    Private Sub btnCloseMenu_Click(sender As Object, e As EventArgs) Handles btnCloseMenu.Click
        PanelBtSinistro.Width = 64
        btnCloseMenu.Visible = False
        btnOpenMenu.Visible = True
        btnOpenMenu.Size = New Size(36, 36)
        btnOpenMenu.Location = New Point(14, 8)

        ' Tooltips are active only in the collapsed state. btnOpenMenu_Click switches them off
        ' again.
        ToolTip1.Active = True
        PanelBtSinistro.Size = New Size(64, PanelBtSinistro.Size.Height)
        TabControl1.Size = New Size(PanelTestata.Size.Width - 70, TabControl1.Size.Height)
        TabControl1.Location = New Point(90, TabControl1.Location.Y)

        ' The sub-header buttons follow the TabControl's new left edge, so this line must run
        ' after the TabControl is moved.
        PanelPulsantiSottoTestata.Location = New Point(TabControl1.Location.X, PanelPulsantiSottoTestata.Location.Y)

        btnOpenMenu.Visible = True

        panVersion.Location = New Point(90, panVersion.Location.Y)
        ' Saves the menu state as the text "False" under the PanelBtSinistro key, and the open
        ' handler saves "True".
        _Agg_StatoCampoTesto("UltimoFocus", "PanelBtSinistro", "False")
    End Sub

    ''' <summary>
    ''' Mirror of btnCloseMenu_Click. It restores the 206 px menu, puts the close button at x=165
    ''' and shifts the tab area and version panel to x=235.
    ''' </summary>
    Private Sub btnOpenMenu_Click(sender As Object, e As EventArgs) Handles btnOpenMenu.Click
        PanelBtSinistro.Width = 206
        btnOpenMenu.Visible = False
        btnCloseMenu.Visible = True
        btnCloseMenu.Size = New Size(36, 36)
        btnCloseMenu.Location = New Point(165, 8)

        ToolTip1.Active = False
        PanelBtSinistro.Size = New Size(206, PanelBtSinistro.Size.Height)

        TabControl1.Size = New Size(PanelTestata.Size.Width - 215, TabControl1.Size.Height)
        TabControl1.Location = New Point(235, TabControl1.Location.Y)

        PanelPulsantiSottoTestata.Location = New Point(TabControl1.Location.X, PanelPulsantiSottoTestata.Location.Y)

        panVersion.Location = New Point(235, panVersion.Location.Y)
        _Agg_StatoCampoTesto("UltimoFocus", "PanelBtSinistro", "True")

    End Sub
    ''' <summary>
    ''' Shows the tables tab and moves the underline under its header. Unlike the other tabs, it
    ''' saves no last-focus value.
    ''' </summary>
    Private Sub PB_Tabelle_Click(sender As Object, e As EventArgs) Handles PB_Tabelle2.Click, PanelTabelle.Click, LBL_Tabelle.Click
        TabControl1.SelectedTab = TabPage_Tabelle
        CreaPulsantiPannello()

        PanelBTnPanel.Location = New Point(PanelTabelle.Location.X, PanelBTnPanel.Location.Y)
        PanelBTnPanel.Visible = True

    End Sub


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ChiudiApplicazione()
    End Sub

    Private Sub btnFatturaElettronica_Click(sender As Object, e As EventArgs) Handles btnFatturaElettronica.Click
        _FatturaElettronica()
    End Sub

    Private Sub btnMemo_Click(sender As Object, e As EventArgs) Handles btnMemo.Click
        visMemo()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on MouseDown. Only a right-button press stores the
    ''' coordinates, which are relative to panPreferiti. The ToString values are converted back to
    ''' Integer on assignment.
    ''' </summary>
    Private Sub panPreferiti_MouseClick(sender As Object, e As MouseEventArgs) Handles panPreferiti.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            mousePosX = e.X.ToString
            mousePosY = e.Y.ToString
        End If
    End Sub

    ''' <summary>
    ''' Adds a favourites folder. It asks for a directory, creates it if missing and makes sure the
    ''' XML file exists with an empty Cartelle root. It then appends a cartella entry with the next
    ''' ID and the last right-click position. Finally it creates the matching button on the panel.
    ''' </summary>
    Private Sub AggiungiCartellaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiungiCartellaToolStripMenuItem.Click
        Dim folderDlg As New FolderBrowserDialog
        Dim StrID As String
        Dim StrPercorsoCartella As String
        Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
        If (folderDlg.ShowDialog() = DialogResult.OK) Then
            StrPercorsoCartella = folderDlg.SelectedPath
            ' Collapses a doubled backslash after the drive colon, so "C:\\Dati" is stored as
            ' "C:\Dati".
            StrPercorsoCartella = StrPercorsoCartella.Replace(":\\", ":\")

            Dim nomecartella As String
            ' For a drive root such as "D:\", GetFileName returns an empty string, so the whole
            ' path is used as the button caption.
            If Len2(System.IO.Path.GetFileName(folderDlg.SelectedPath)) <> 0 Then
                nomecartella = System.IO.Path.GetFileName(folderDlg.SelectedPath)

            Else
                nomecartella = StrPercorsoCartella
            End If

            If Not System.IO.Directory.Exists(StrPercorsoCartella) Then
                My.Computer.FileSystem.CreateDirectory(StrPercorsoCartella)
            End If
            Dim posizione As String
            ' Stored as "X,Y", for example "120,45". CreaCartellePannello and
            ' OnButtonMouseUp_Cartella split it on the comma.
            posizione = Convert.ToString(mousePosX & "," & mousePosY)

            VerificaEsistDirectoryConfigurazione()
            ' The skeleton is written only when the file is missing, so existing entries are never
            ' overwritten here.
            If (File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")) = False Then
                Dim xmlwritersettings As XmlTextWriter = New XmlTextWriter(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml", System.Text.Encoding.UTF8)
                xmlwritersettings.WriteStartDocument(True)
                xmlwritersettings.Formatting = Formatting.Indented
                xmlwritersettings.Indentation = 2

                xmlwritersettings.WriteStartElement("Cartelle")
                xmlwritersettings.WriteEndElement()

                xmlwritersettings.WriteEndDocument()
                xmlwritersettings.Close()
            End If

            Dim xmlDoc As XmlDocument = New XmlDocument()
            xmlDoc.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")

            Dim valore As Integer = xmlDoc.SelectNodes("Cartelle/cartella").Count

            Dim xmlDocID As XmlDocument = New XmlDocument()
            xmlDocID.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
            ' The new node is created before its ID is known. It is appended at the end of the
            ' document element, and appending the same node again later only keeps it at the end,
            ' so one entry is written.
            Dim NodoID As XmlNode = xmlDocID.CreateNode(XmlNodeType.Element, "cartella", Nothing)
            Dim IDAttribute As XmlAttribute = xmlDocID.CreateAttribute("ID")
            ' The first folder gets ID "1". Otherwise the ID is the last cartella's ID plus one,
            ' with the string converted to a number implicitly. For existing IDs 1, 2 and 5, the
            ' last one is 5, so the new ID is "6".
            If valore = 0 Then
                StrID = "1"
            Else
                Dim conta As XmlDataDocument = New XmlDataDocument()
                ' A separate read-only stream with FileShare.ReadWrite is used to read the last
                ' ID. It is closed once the value is taken.
                Dim xmldata As FileStream = New FileStream(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                conta.Load(xmldata)
                Dim UltimoID As XmlAttribute = conta.GetElementsByTagName("cartella")(valore - 1).Attributes("ID")


                If UltimoID IsNot Nothing Then
                    StrID = UltimoID.Value + 1
                End If
                xmldata.Close()
            End If


            IDAttribute.Value = StrID
            NodoID.Attributes.Append(IDAttribute)
            xmlDocID.DocumentElement.AppendChild(NodoID)


            Dim percorso As XmlElement = xmlDocID.CreateElement("percorso")
            percorso.InnerText = StrPercorsoCartella
            Dim posiz As XmlElement = xmlDocID.CreateElement("posizione")
            posiz.InnerText = posizione

            Dim nodoNomeCartella As XmlElement = xmlDocID.CreateElement("nomecartella")
            nodoNomeCartella.InnerText = nomecartella

            ' The child order percorso, posizione, nomecartella matters. The readers in this class
            ' fetch them by position as ChildNodes 0, 1 and 2.
            NodoID.AppendChild(percorso)
            NodoID.AppendChild(posiz)

            NodoID.AppendChild(nodoNomeCartella)

            xmlDocID.DocumentElement.AppendChild(NodoID)
            xmlDocID.Save(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
            ' The button is named after the ID, which is how later handlers find the matching XML
            ' entry from the button.
            Aggiungi_EliminaCartella(mousePosX, mousePosY, nomecartella, StrID)

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the favourites buttons from the XML file, one per cartella. It reads the position
    ''' and name by child index and the ID attribute, then creates each button through
    ''' Aggiungi_EliminaCartella. Buttons that already exist are skipped there, so calling this
    ''' again adds only missing ones. Nothing happens when the file does not exist.
    ''' </summary>
    Public Sub CreaCartellePannello()
        Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim strID As String
        Dim NomeCartella As String
        Dim percorso As String
        Dim posizione() As String
        Dim strPositionX As String
        Dim strPositionY As String
        If (File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")) Then

            Dim xmlDoc As XmlDataDocument = New XmlDataDocument()
            Dim xmlnode As XmlNodeList
            Dim xmlFile As FileStream
            ' The file is opened read-only while allowing others to write. The stream is closed
            ' after the loop.
            xmlFile = New FileStream(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            xmlDoc.Load(xmlFile)
            xmlnode = xmlDoc.GetElementsByTagName("cartella")

            Dim i As Integer
            For i = 0 To xmlnode.Count - 1
                percorso = xmlnode(i).ChildNodes.Item(0).InnerText.Trim
                Dim strPosizione As String = xmlnode(i).ChildNodes.Item(1).InnerText.Trim
                NomeCartella = xmlnode(i).ChildNodes.Item(2).InnerText.Trim
                Dim attributeValue As XmlAttribute = xmlnode(i).Attributes("ID")
                If attributeValue IsNot Nothing Then
                    strID = attributeValue.Value
                End If

                ' "120,45" splits into X 120 and Y 45. A value without a comma or with non-numeric
                ' parts throws here.
                posizione = Split(strPosizione, ",")

                strPositionX = Convert.ToInt32(posizione(0))
                strPositionY = Convert.ToInt32(posizione(1))
                Aggiungi_EliminaCartella(strPositionX, strPositionY, NomeCartella, strID)

            Next

            xmlFile.Close()
        End If

    End Sub


    ''' <summary>
    ''' Deletes the folder whose ID is shown in lblButtonSelect. It removes the matching cartella
    ''' node by an XPath match on the ID attribute, saves the file and then removes the button. The
    ''' data goes first and the control second.
    ''' </summary>
    Private Sub EliminaCartellaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminaCartellaToolStripMenuItem.Click
        Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
        If (File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")) Then
            Dim IDCartella As String = lblButtonSelect.Text.ToString()

            Dim doc2 As XmlDocument = New XmlDocument()
            doc2.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
            Dim Node2 As Xml.XmlNode = doc2.SelectSingleNode("/Cartelle/cartella[@ID='" & IDCartella & "']")
            Node2.ParentNode.RemoveChild(Node2)
            doc2.Save(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")

            RimuoviPulsante_Pannello(IDCartella)
        End If

    End Sub
    ''' <summary>
    ''' Adds a folder button to panPreferiti. The name suggests otherwise, but it only adds. The
    ''' first call switches the panel from its empty Gainsboro look to white, hides the placeholder
    ''' message and shows BtnBloccaPulsanti. It then builds a 100x100 flat button with the folder
    ''' icon and the shared context menu, and wires the drag, click and hover handlers.
    ''' </summary>
    Public Sub Aggiungi_EliminaCartella(ByVal posX As Integer, posY As Integer, ByVal strTestoCartella As String, ByVal IDCartella As String)
        If panPreferiti.BackColor = Color.Gainsboro Then
            panPreferiti.BackColor = Color.White
        End If
        If lblMsgPreferiti.Visible = True Then
            BtnBloccaPulsanti.Visible = True
            lblMsgPreferiti.Visible = False
        End If
        ' An existing button with the same Name, which is the ID, ends the call, so no duplicates
        ' are created. The panel style changes above still apply in that case.
        For Each Pictr As Button In panPreferiti.Controls.OfType(Of Button)
            If Pictr.Name = IDCartella Then
                Exit Sub
            End If
        Next
        Dim btnCartella As New Button
        With btnCartella
            .Name = IDCartella
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            .ImageAlign = ContentAlignment.BottomLeft
            .Height = 100
            .Width = 100
            .Cursor = Cursors.Hand
            .FlatAppearance.BorderSize = 0
            .FlatStyle = FlatStyle.Flat
            .ContextMenuStrip = ContextMenuStripDelCartella
            .BackColor = Color.Transparent
            .BackgroundImage = My.Resources.Icona_Cartella
            .BackgroundImageLayout = ImageLayout.Zoom
            .ForeColor = Color.Black
            ' TextAlign and ImageAlign are assigned twice in this block. The later values win, so
            ' the caption ends up bottom-centred under the icon.
            .ImageAlign = System.Drawing.ContentAlignment.TopCenter
            .Text = strTestoCartella
            .TabIndex = 1
            .TextAlign = System.Drawing.ContentAlignment.BottomCenter
            .UseVisualStyleBackColor = False

            .Location = New Point(posX, posY)

        End With
        panPreferiti.Controls.Add(btnCartella)
        ' Handlers are attached only for newly created buttons, because duplicates exit earlier.
        ' Each button therefore gets exactly one set.
        AddHandler btnCartella.MouseDown, AddressOf OnButtonMouseDown
        AddHandler btnCartella.MouseMove, AddressOf OnButtonMouseMove
        AddHandler btnCartella.Click, AddressOf OnButtonCLick
        AddHandler btnCartella.MouseUp, AddressOf OnButtonMouseUp_Cartella
        AddHandler btnCartella.MouseEnter, AddressOf OnButtonMouseEnter
    End Sub

    ''' <summary>
    ''' Ends a press on a folder button. It looks up the saved position and path by the button's ID
    ''' and checks the current location against other buttons. With no collision the new position is
    ''' saved, otherwise the button snaps back. If the button did not move, a left release opens the
    ''' folder. Saved "120,45" released at 120,45 opens it, while a release at 200,80 saves "200,80"
    ''' and opens nothing. Any exception is reported to the user in a message box.
    ''' </summary>
    Private Sub OnButtonMouseUp_Cartella(sender As Object, e As MouseEventArgs)

        Try
            Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
            If Not File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml") Then
                Exit Sub
            End If
            Dim IDCartella As String
            IDCartella = CType(sender, Button).Name
            If sender.[GetType]().Equals(GetType(Button)) Then
                Dim btnCartella As Object = CType(sender, Button)
                Dim strNomePulsante As String = btnCartella.Name

                Dim doc2Node As Xml.XmlDocument = New Xml.XmlDocument()
                doc2Node.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")

                Dim Node2Node As XmlNode = doc2Node.SelectSingleNode("/Cartelle/cartella[@ID='" & IDCartella & "']")

                ' Child 1 is the stored position and child 0 is the path, following the order
                ' written in AggiungiCartellaToolStripMenuItem_Click.
                Dim posizione As String = Node2Node.ChildNodes.Item(1).InnerText.Trim()
                Dim percorso As String = Node2Node.ChildNodes.Item(0).InnerText.Trim()
                Dim posizione2() As String
                Dim strPositionX As Integer
                Dim strPositionY As Integer
                posizione2 = Split(posizione, ",")
                strPositionX = Convert.ToInt32(posizione2(0))
                strPositionY = Convert.ToInt32(posizione2(1))

                Dim positionX As Integer = btnCartella.Location.X
                Dim positionY As Integer = btnCartella.Location.Y
                Dim position As String
                position = Convert.ToString(positionX & "," & positionY)

                ' The button is moved back to its saved position when VerificaCollisionePulsanti
                ' returns True.
                Dim CtrCase As Boolean = VerificaCollisionePulsanti(btnCartella)
                If CtrCase = False Then

                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    xmlDoc.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")

                    Dim xmlnode As XmlNodeList = xmlDoc.GetElementsByTagName("cartella")

                    ' The counter i advances in step with the For Each loop, so xmlnode(i) is the
                    ' same node as display.
                    Dim i As Integer = 0
                    For Each display As XmlNode In xmlnode
                        Dim XNode As XmlAttribute = CType(display.Attributes.GetNamedItem("ID"), XmlAttribute)

                        If XNode.Value = IDCartella Then

                            xmlnode(i).ChildNodes(1).InnerText = position
                        End If
                        i = i + 1
                    Next


                    xmlDoc.Save(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
                Else
                    btnCartella.Location = New Point(strPositionX, strPositionY)

                End If

                isDragging = False
                ' This compares the saved position with the release position, not the snapped-back
                ' one. After a rejected move the two differ unless the button was dropped where it
                ' started, so no folder opens.
                If posizione = position Then
                    ' The folder is recreated if it was deleted, so Process.Start always opens an
                    ' existing directory in the shell.
                    If Not System.IO.Directory.Exists(percorso) Then
                        System.IO.Directory.CreateDirectory(percorso)
                    End If

                    If e.Button = System.Windows.Forms.MouseButtons.Left Then
                        System.Diagnostics.Process.Start(percorso)

                    End If

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Opens SelezionTipoBtnPan as a modal dialog owned by this form. It passes the last
    ''' right-click coordinates as the new button's position and also uses them as the dialog's
    ''' location.
    ''' </summary>
    Private Sub AggiungiPulsanteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiungiPulsanteToolStripMenuItem.Click
        Dim CartEd As SelezionTipoBtnPan
        CartEd = New SelezionTipoBtnPan
        CartEd.intPosX = mousePosX
        CartEd.intPosY = mousePosY
        CartEd.Owner = Me
        CartEd.Location = New Point(mousePosX, mousePosY)
        CartEd.ShowDialog()

    End Sub

    Private Sub EliminaCartellaToolStripMenuItem_Click_1(sender As Object, e As EventArgs)
        Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
        If (File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")) Then
            Dim IDCartella As String = lblButtonSelect.Text.ToString()

            Dim doc2 As XmlDocument = New XmlDocument()
            doc2.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
            Dim Node2 As Xml.XmlNode = doc2.SelectSingleNode("/Cartelle/cartella[@ID='" & IDCartella & "']")
            Dim Posizione As String = Node2.ChildNodes.Item(0).InnerText.Trim()
            Dim percorso As String = Node2.ChildNodes.Item(1).InnerText.Trim()
            Dim NomeCartella As String = Node2.ChildNodes.Item(2).InnerText.Trim()
            Dim arrPosizione() As String
            Dim strPositionX As Integer
            Dim strPositionY As Integer
            arrPosizione = Split(percorso, ",")
            strPositionX = Convert.ToInt32(arrPosizione(0))
            strPositionY = Convert.ToInt32(arrPosizione(1))

            Dim MC As New ModificaCartella
            MC.Owner = Me
            MC.valorizzaVariabili(IDCartella, Posizione, NomeCartella)
            MC.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' Sets the caption of the favourites button whose Name equals the given ID. It stops at the
    ''' first match and does nothing when no button has that name.
    ''' </summary>
    Public Sub RinominaTesto(strNOmePulsante As String, strNOmeCartella As String)

        For Each btn As Button In panPreferiti.Controls.OfType(Of Button)
            If btn.Name = strNOmePulsante Then
                btn.Text = strNOmeCartella
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens ModificaCartella for the folder selected in lblButtonSelect. It passes the ID, the
    ''' node's first child text and the name. Child 1 is split and converted first, so a malformed
    ''' value throws before the dialog opens. If no node matches the ID, the call to ChildNodes
    ''' fails.
    ''' </summary>
    Private Sub ModificaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificaToolStripMenuItem.Click
        Dim DirectoryConfigurazione = My.Application.Info.DirectoryPath & "\Configurazione"
        If (File.Exists(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")) Then
            Dim IDCartella As String = lblButtonSelect.Text.ToString()

            Dim doc2 As XmlDocument = New XmlDocument()
            doc2.Load(DirectoryConfigurazione & "\" & "CartellePanPreferiti.xml")
            Dim Node2 As Xml.XmlNode = doc2.SelectSingleNode("/Cartelle/cartella[@ID='" & IDCartella & "']")
            Dim Posizione As String = Node2.ChildNodes.Item(0).InnerText.Trim()
            Dim percorso As String = Node2.ChildNodes.Item(1).InnerText.Trim()
            Dim NomeCartella As String = Node2.ChildNodes.Item(2).InnerText.Trim()
            Dim arrPosizione() As String
            Dim strPositionX As Integer
            Dim strPositionY As Integer
            arrPosizione = Split(percorso, ",")
            strPositionX = Convert.ToInt32(arrPosizione(0))
            strPositionY = Convert.ToInt32(arrPosizione(1))

            Dim MC As New ModificaCartella
            MC.Owner = Me
            MC.valorizzaVariabili(IDCartella, Posizione, NomeCartella)
            MC.ShowDialog()
        End If

    End Sub

End Class
