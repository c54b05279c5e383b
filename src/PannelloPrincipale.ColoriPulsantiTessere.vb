Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Xml.Linq

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches the current tab page for the button first among its direct children, then one level
    ''' down inside the page's containers, and stops after the first match. Only that button
    ''' changes, and the settings file is saved once.
    ''' </summary>
    Private Sub ColoreDefaultToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColoreDefaultToolStripMenuItem.Click
        Dim ColoreDefault1 As String
        Dim PathColoriPul As String = My.Application.Info.DirectoryPath + "\Configurazione"

        For Each BT As Button In TabControl1.TabPages(NomeTabControl).Controls.OfType(Of Button)()
            If BT.Name = BtnNameCambioColore Then
                Dim xmlFileCl As New XmlDocument
                xmlFileCl.Load(PathColoriPul + "\ColoriPulsanti.xml")

                Dim doc As New XmlDocument()
                doc.Load(PathColoriPul + "\ColoriPulsanti.xml")

                ' Each Pulsante element is keyed by the pair of NomeBtn and NomeTabControl
                ' attributes. If the file holds the same pair twice, the loop below leaves the
                ' coloreDefault of the last element in ColoreDefault1.
                Dim xpathSelect As String = "/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']"
                Dim xmlnodelist As XmlNodeList = doc.DocumentElement.SelectNodes(xpathSelect)
                For Each node As XmlNode In xmlnodelist
                    ' An element without a coloreDefault child makes SelectSingleNode return
                    ' Nothing, and reading InnerText then throws; the empty Catch swallows that
                    ' and ColoreDefault1 keeps whatever it held before.
                    Try
                        ColoreDefault1 = node.SelectSingleNode("coloreDefault").InnerText
                    Catch ex As Exception

                    End Try
                Next
                ' The stored text is an ARGB integer such as "-16777216", and it is converted
                ' implicitly to Integer for Color.FromArgb. Text that is not a whole number makes
                ' the conversion throw.
                BT.BackColor = Color.FromArgb(ColoreDefault1)

                Dim xmlFile As New XmlDocument
                xmlFile.Load(PathColoriPul + "\ColoriPulsanti.xml")

                ' The element is fetched again from a fresh load, so the edit and the Save below
                ' act on this third copy of the file.
                Dim nodoPulsante As XmlNode = xmlFile.SelectSingleNode("/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']")
                ' The first two children are addressed by position, not by name, so both get the
                ' default ARGB value. After the save, the colour that LeggiColorePulsanti reads
                ' back equals the default only if colore and coloreDefault are the element's first
                ' two children.
                nodoPulsante.ChildNodes.Item(0).InnerText = BT.BackColor.ToArgb
                nodoPulsante.ChildNodes.Item(1).InnerText = BT.BackColor.ToArgb

                xmlFile.Save(PathColoriPul + "\ColoriPulsanti.xml")
                ' Leaving here skips the nested search below, so a button found directly on the
                ' page is never also searched for inside a container.
                Exit Sub
            End If

        Next

        ' Reached only when no direct child of the page matched. Each child control is treated as
        ' a container and its own child buttons are searched; anything nested deeper is not
        ' reached.
        For Each tb As Control In TabControl1.TabPages(NomeTabControl).Controls
            For Each CT As Control In tb.Controls
                If TypeOf (CT) Is Button AndAlso CT.Name = BtnNameCambioColore Then
                    Dim xmlFileCl As New XmlDocument
                    xmlFileCl.Load(PathColoriPul + "\ColoriPulsanti.xml")

                    Dim doc As New XmlDocument()
                    doc.Load(PathColoriPul + "\ColoriPulsanti.xml")

                    Dim xpathSelect As String = "/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']"
                    Dim xmlnodelist As XmlNodeList = doc.DocumentElement.SelectNodes(xpathSelect)
                    For Each node As XmlNode In xmlnodelist
                        Try
                            ColoreDefault1 = node.SelectSingleNode("coloreDefault").InnerText
                        Catch ex As Exception

                        End Try
                    Next
                    CT.BackColor = Color.FromArgb(ColoreDefault1)

                    Dim xmlFile As New XmlDocument
                    xmlFile.Load(PathColoriPul + "\ColoriPulsanti.xml")

                    Dim nodoPulsante As XmlNode = xmlFile.SelectSingleNode("/Pulsanti/Pulsante[@NomeBtn='" & BtnNameCambioColore & "' and @NomeTabControl='" & NomeTabControl & "']")
                    ' Same positional write as in the direct-child branch; the file's child order
                    ' must hold for the saved colour to be read back correctly.
                    nodoPulsante.ChildNodes.Item(0).InnerText = CT.BackColor.ToArgb
                    nodoPulsante.ChildNodes.Item(1).InnerText = CT.BackColor.ToArgb

                    xmlFile.Save(PathColoriPul + "\ColoriPulsanti.xml")
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The parameter hides the form field of the same name, so this routine colours the buttons of
    ''' the page it is given, not of the page last used for a reset.
    ''' </summary>
    Public Sub LeggiColorePulsanti(NomeTabControl As String)
        Dim TabCtr = NomeTabControl
        Dim PathColoriPul = My.Application.Info.DirectoryPath + "\Configurazione"

        ' If the settings file is missing, no button is recoloured and the designer colours stay.
        If System.IO.File.Exists(PathColoriPul + "\ColoriPulsanti.xml") Then
            ' Only Pulsante elements directly under the root are read. A missing NomeBtn attribute
            ' gives Nothing, which VB string comparison treats as equal to "", so those entries
            ' are filtered out together with empty names. Entries for other tab pages are dropped
            ' as well.
            Dim btnColori = From el In XElement.Load(PathColoriPul & "\ColoriPulsanti.xml").Elements("Pulsante")
                            Let _Colore = el.Element("colore")
                            Let _ColoreDefault = el.Element("coloreDefault")
                            Let _AttributoNomeBtn = el.Attribute("NomeBtn")
                            Where CStr(el.Attribute("NomeBtn")) <> "" And CStr(el.Attribute("NomeTabControl")) = TabCtr
                            Select _Colore, _ColoreDefault, _AttributoNomeBtn

            For Each _Colore In btnColori
                Dim _AttributoNomeBtn As String = CStr(_Colore._AttributoNomeBtn)
                Dim _Colore1 As String = CStr(_Colore._Colore)
                ' XElement's explicit Integer conversion parses the coloreDefault text; the value
                ' is not used further in this routine.
                Dim _ColoreDefault1 As Integer = CInt(_Colore._ColoreDefault)

                ' Entries apply in file order, so if two entries name the same button, the later
                ' one wins.
                For Each BT As Button In TabControl1.TabPages(TabCtr).Controls.OfType(Of Button)()
                    If BT.Name = _AttributoNomeBtn Then
                        BT.BackColor = Color.FromArgb(_Colore1)
                        ' Jumps to the end of the current entry, so one entry colours at most one
                        ' button and the nested search is skipped once a direct child has matched.
                        GoTo fine
                    End If
                Next

                ' Used when the button sits one level down inside a container on the page, the
                ' same two-level layout the reset handler searches.
                For Each tb As Control In TabControl1.TabPages(TabCtr).Controls
                    For Each CT As Control In tb.Controls
                        If TypeOf (CT) Is Button AndAlso CT.Name = _AttributoNomeBtn Then
                            CT.BackColor = Color.FromArgb(_Colore1)
                            GoTo fine
                        End If
                    Next
                Next
' The label closes the loop body, so execution continues with the next colour entry.
fine:
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes the button's entry from the saved panel layout first, then takes the button off the
    ''' panel itself, so the settings no longer hold a button that was just removed.
    ''' </summary>
    Private Sub EliminaPulsanteToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles EliminaPulsanteToolStripMenuItem.Click
        Dim NameBtn As String = lblButtonSelect.Text
        DeleteNodeXM_PulsantiPannelloL(NameBtn, "")
        RimuoviPulsante_Pannello(NameBtn)
    End Sub

    '********************************************************************************
    '******************************* MODULO PANELLO *********************************
    '********************************************************************************

    Private Sub MetroTile_Magazzino_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_Magazzino.MouseHover
        ' On hover the tile swaps its icon and caption for a multi-line list of its functions. The
        ' image is cleared so the left-aligned text is not drawn over it, and MouseLeave restores
        ' all three properties.
        MetroTile_Magazzino.Text = "- Gestione Articoli" + vbCrLf +
            "- Movimenti magazzino" + vbCrLf +
            "- Inventario" + vbCrLf +
            "- Carico e Scarico Manuale" + vbCrLf +
            "- Rettifica Magazzino" + vbCrLf +
            "- Statistiche" + vbCrLf +
            "- Importa Articoli da file Excel"
        MetroTile_Magazzino.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_Magazzino.Image = Nothing
    End Sub

    ''' <summary>
    ''' Restores the exact icon, caption and alignment the hover handler replaced; if the tile's
    ''' resting caption or icon changes, it must change here.
    ''' </summary>
    Private Sub MetroTile_Magazzino_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_Magazzino.MouseLeave
        MetroTile_Magazzino.Image = My.Resources.edit_product_96px
        MetroTile_Magazzino.Text = "Articoli e Magazzino"
        MetroTile_Magazzino.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_DocVendita_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_DocVendita.MouseHover
        MetroTile_DocVendita.Text = "- Fattura Imm. / Accompagnatoria" + vbCrLf +
            "- Preventivi / Ordini" + vbCrLf +
            "- D.D.T." + vbCrLf +
            "- Doc. Vendita a Banco" + vbCrLf +
            "- Nota di Credito e Nota di Addebito" + vbCrLf +
            "- Reso da Cliente" + vbCrLf +
            "- Genera Fattura da..."
        MetroTile_DocVendita.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_DocVendita.Image = Nothing
    End Sub

    Private Sub MetroTile_DocVendita_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_DocVendita.MouseLeave
        MetroTile_DocVendita.Image = My.Resources.w10_check_document_96px
        MetroTile_DocVendita.Text = "Documenti Cliente"
        MetroTile_DocVendita.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_DocFornitore_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_DocFornitore.MouseHover
        MetroTile_DocFornitore.Text = "- Reg. Fattura Fornitore" + vbCrLf +
            "- Reg. Fattura Carico Magazzino" + vbCrLf +
            "- Reg. D.D.T. Carico Magazzino" + vbCrLf +
            "- D.D.T.  Reso al Fornitore" + vbCrLf +
            "- Reg. Nota di Credito Fornitore" + vbCrLf +
            "- Importa File XML / Fatture Acquisto"
        MetroTile_DocFornitore.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_DocFornitore.Image = Nothing
    End Sub

    Private Sub MetroTile_DocFornitore_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_DocFornitore.MouseLeave
        MetroTile_DocFornitore.Image = My.Resources.w10_document_delivery_96px
        MetroTile_DocFornitore.Text = "Documenti Fornitore"
        MetroTile_DocFornitore.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_Anagrafiche_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_Anagrafiche.MouseHover
        MetroTile_Anagrafiche.Text = "- Clienti" + vbCrLf +
            "- Fornitori" + vbCrLf +
            "- Agenti" + vbCrLf +
            "- Elenco Nominativi" + vbCrLf +
            "- Importa Nominativi"
        MetroTile_Anagrafiche.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_Anagrafiche.Image = Nothing
    End Sub

    Private Sub MetroTile_Anagrafiche_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_Anagrafiche.MouseLeave
        MetroTile_Anagrafiche.Image = My.Resources.w10_group_96px
        MetroTile_Anagrafiche.Text = "Anagrafiche"
        MetroTile_Anagrafiche.TextAlign = ContentAlignment.BottomCenter
    End Sub


    Private Sub MetroTile_Pagamenti_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_Pagamenti.MouseHover
        MetroTile_Pagamenti.Text = "- Scadenze Pagamenti" + vbCrLf +
                                "- Entrate / Uscite" + vbCrLf +
                                "- Emissione Riba" + vbCrLf +
                                "- Gestione Assegni"
        MetroTile_Pagamenti.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_Pagamenti.Image = Nothing
    End Sub

    Private Sub MetroTile_Pagamenti_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_Pagamenti.MouseLeave
        MetroTile_Pagamenti.Image = My.Resources.w10_money_96px
        MetroTile_Pagamenti.Text = "Pagamenti"
        MetroTile_Pagamenti.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_Contabilità_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_Contabilità.MouseHover
        ' The trailing vbCrLf leaves an empty last line in the list, which takes part in the
        ' vertical centring of MiddleLeft.
        MetroTile_Contabilità.Text = "- Prima Nota Contabile" + vbCrLf +
                                "- Prima Nota Iva" + vbCrLf +
                                "- Scadenzario Iva" + vbCrLf +
                                "- Giroconto" + vbCrLf +
                                "- Reg. Corrispettivi" + vbCrLf +
                                "- Partitario" + vbCrLf +
                                "- Situaz. Patrimoniale" + vbCrLf

        MetroTile_Contabilità.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_Contabilità.Image = Nothing
    End Sub

    Private Sub MetroTile_Contabilità_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_Contabilità.MouseLeave
        MetroTile_Contabilità.Image = My.Resources.w10_accounting_96px
        MetroTile_Contabilità.Text = "Contabilità"
        MetroTile_Contabilità.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_WebService_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_WebService.MouseHover
        MetroTile_WebService.Text = "- Ordini Web" + vbCrLf +
                                    "- Sincronizza sede distaccata" + vbCrLf +
                                    "- E-commerce" + vbCrLf +
                                    "- Credenziali Web Service"
        MetroTile_WebService.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_WebService.Image = Nothing
    End Sub

    Private Sub MetroTile_WebService_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_WebService.MouseLeave
        MetroTile_WebService.Image = My.Resources.w10_cloud_sync_96px
        MetroTile_WebService.Text = "Web Service"
        MetroTile_WebService.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub MetroTile_Utilità_MouseHover(sender As Object, e As EventArgs) Handles MetroTile_Utilità.MouseHover
        MetroTile_Utilità.Text = "- Promemoria Conti" + vbCrLf +
                                "- Planning" + vbCrLf +
                                "- Gestione Utenti" + vbCrLf +
                                "- Liquida Provvigioni Agenti"
        MetroTile_Utilità.TextAlign = ContentAlignment.MiddleLeft
        MetroTile_Utilità.Image = Nothing
    End Sub

    Private Sub MetroTile_Utilità_MouseLeave(sender As Object, e As EventArgs) Handles MetroTile_Utilità.MouseLeave
        MetroTile_Utilità.Image = My.Resources.w10_idea_96px
        MetroTile_Utilità.Text = "Utilità"
        MetroTile_Utilità.TextAlign = ContentAlignment.BottomCenter
    End Sub

    ''' <summary>
    ''' Shows the update-news dialog only while the stored flag for "NewUpdateForm" under this
    ''' form's name reads False, then stores True, so the dialog appears once per stored state.
    ''' </summary>
    Sub NewAggiornamento()
        Dim Visualizza = False

        If _VisStatoCheckBox("NewUpdateForm", Me.Name) = Visualizza Then
            Dim CoordinataX = Recuperacoordinate(Me, "X")
            Dim CoordinataY = Recuperacoordinate(Me, "Y")

            ' The dialog opens at this form's top-left corner. ShowDialog blocks, so the flag is
            ' written only after the user closes it.
            Dim NewUPD As New NewUpdate
            With NewUPD
                .StartPosition = FormStartPosition.Manual
                .Location = New Point(CoordinataX, CoordinataY)
                .ShowDialog()
            End With

            Visualizza = True
            _Agg_StatoCheckBox("NewUpdateForm", Me.Name, Visualizza)
        End If
    End Sub

    ''' <summary>
    ''' Point.ToString gives text such as "{X=120,Y=45}"; stripping "{X=", "Y=" and "}" leaves
    ''' "120,45", which is split at the comma. "X" returns "120", and any other argument returns
    ''' "45".
    ''' </summary>
    Public Function Recuperacoordinate(Oggetto As Object, coordinata As String) As String '"X","Y"
        ' The object is late-bound, so any value passed must have a Location property whose text
        ' follows the Point format.
        Dim coordinate = Oggetto.Location.ToString.Replace("{X=", "").Replace("Y=", "").Replace("}", "").Split(",")
        Dim coordX = coordinate(0)
        Dim coordY = coordinate(1)

        Dim valoreRestituito As String
        If coordinata = "X" Then
            valoreRestituito = coordX
        Else
            valoreRestituito = coordY
        End If

        Return valoreRestituito
    End Function

    Private Sub btnContiPredefiniti_Click(sender As Object, e As EventArgs) Handles btnContiPredefiniti.Click
        visContiPredefiniti(Me)
    End Sub

    Private Sub btnPianoDeiConti_Click(sender As Object, e As EventArgs) Handles btnPianoDeiConti.Click
        visTipoConto("", Me)
    End Sub

    Private Sub btnBilancio_Click(sender As Object, e As EventArgs) Handles btnBilancio.Click, btnLibroContabile.Click
        ' One handler serves both buttons; the caption of whichever button raised the click names
        ' the function in the message.
        Dim NomeBtn As String = CType(sender, Button).Text
        MessageBox.Show("La funzione: " & NomeBtn & vbCrLf & "è in fase si sviluppo!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnVettori_Click(sender As Object, e As EventArgs) Handles btnVettori.Click
        ApriVettore(Me, Nothing)
    End Sub

    Private Sub btnAutisti_Click(sender As Object, e As EventArgs) Handles btnAutisti.Click
        ApriSkAutisti(Me)
    End Sub

    Private Sub btnViaggiSpedizioni_Click(sender As Object, e As EventArgs) Handles btnViaggiSpedizioni.Click
        ApriItinerarioSpedizioni(Me)
    End Sub

    Private Sub btnSchedaVeicolo_Click(sender As Object, e As EventArgs) Handles btnSchedaVeicolo.Click
        ' Opens the vehicle list screen for this form; the 0 is passed through unchanged.
        ApriElencoVeicoli(Me, 0)
    End Sub

    ''' <summary>
    ''' Runs on a click of the tab strip and acts on whichever tab is selected at that moment, so
    ''' clicking the favourites tab again rebuilds its buttons again.
    ''' </summary>
    Private Sub TabPanello_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Dim NameTBSelect As String = TabControl1.SelectedTab.Name
        Select Case NameTBSelect
            Case "TabPage_Andamento"
                ' Each visit resets the trend tab to single-year mode on the year of DataNow(),
                ' disabling the range combos so only one year source is active.
                cmbPerAnno.Text = DataNow().Year
                ChekPerAnno.Checked = True
                cmbPerAnno.Enabled = True
                ChekDaAnno_ad_Anno.Checked = False
                cmbDaAnno.Enabled = False
                cmbAdAnno.Enabled = False
            Case "TabPage_Preferiti"
                CreaPulsantiPannello()
        End Select
    End Sub

    ''' <summary>
    ''' Enter on a typed year draws the chart for the current radio choice; the checks are
    ''' exclusive, so Entrate wins over Uscite and both at once.
    ''' </summary>
    Private Sub cmbPerAnno_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPerAnno.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The wait cursor covers the whole chart build; it is put back only after the chosen
            ' routine returns.
            Me.Cursor = Cursors.WaitCursor
            If ChekEntrate.Checked Then
                GraficoEntrateCrediti(Me.cmbPerAnno.Text) 'Per Anno
            ElseIf ChekUscite.Checked Then
                GraficoUsciteDebiti(Me.cmbPerAnno.Text) 'Per Anno
            ElseIf ChekEntrateUscite.Checked Then
                GraficoEntrateUscite(Me.cmbPerAnno.Text)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same dispatch as the Enter handler, for a year picked from the list instead of typed.
    ''' </summary>
    Private Sub cmbPerAnno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPerAnno.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        If ChekEntrate.Checked Then
            GraficoEntrateCrediti(Me.cmbPerAnno.Text) 'Per Anno
        ElseIf ChekUscite.Checked Then
            GraficoUsciteDebiti(Me.cmbPerAnno.Text) 'Per Anno
        ElseIf ChekEntrateUscite.Checked Then
            GraficoEntrateUscite(Me.cmbPerAnno.Text)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbDaAnno_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDaAnno.KeyDown
        If e.KeyCode = Keys.Enter Then

            If Me.cmbAdAnno.Text <> "" Then
                ' The years are compared as text, which orders them as numbers only when both have
                ' the same number of digits; for example "2022" > "2020" is True and shows the
                ' warning.
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' The order checks above run only when an end year is set; an empty start or end year
            ' still stops here, so nothing is drawn until both are filled.
            If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            If ChekEntrate.Checked Then
                ' Both years are passed as the combo text, start first and end second.
                GraficoEntrateCreditiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text) 'Da Anno A anno
            ElseIf ChekUscite.Checked Then
                GraficoUsciteDebitiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text) 'Da Anno A anno
            ElseIf ChekEntrateUscite.Checked Then
                GraficoEntrateUsciteDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
            End If

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same checks and dispatch as the Enter handler, run when a start year is picked from the
    ''' list. Only a change of the start year triggers a range chart here.
    ''' </summary>
    Private Sub cmbDaAnno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDaAnno.SelectedIndexChanged
        If Me.cmbAdAnno.Text <> "" Then
            ' For example, a start of "2023" with an end of "2021" warns and stops, and a start of
            ' "2021" with an end of "2023" goes on to draw.
            If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If

        ' Picking a start year before any end year is chosen draws nothing and shows no warning.
        If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If ChekEntrate.Checked Then
            GraficoEntrateCreditiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text) 'Da Anno A anno
        ElseIf ChekUscite.Checked Then
            GraficoUsciteDebitiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text) 'Da Anno A anno
        ElseIf ChekEntrateUscite.Checked Then
            GraficoEntrateUsciteDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
        End If

        Me.Cursor = Cursors.Default
    End Sub
End Class
