Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.ServiceProcess
Imports System.Xml





Partial Public Class PannelloPrincipale
    Inherits Form

    ''' <summary>
    ''' Builds the favourites tab from an XML file in the program's Configurazione folder and lets
    ''' the user move the resulting buttons by dragging. CreaPulsantiPannello reads each entry as
    ''' "x,y" text, matches the entry's element name to an existing menu button, and passes both to
    ''' Aggiungi_EliminaPulsantiDaXML. That method places a fixed-size copy of the button in
    ''' PanPreferiti and wires the copy's mouse handlers. OnButtonMouseDown and OnButtonMouseMove
    ''' share the form fields isDragging, currentX and currentY. MouseDown must set them before
    ''' MouseMove can use them, and CheckBoxBloccaPulsanti turns dragging off.
    ''' </summary>
    Sub CreaPulsantiPannello()

        CreaNotePannello()
        CreaCartellePannello()
        TabPage_Preferiti.BackColor = Color.Gainsboro
        ' Runs before the Load below, which throws if the file is missing.
        VerificaEsistenzaFileBtnPan()

        Dim docXML As XmlDocument = New XmlDocument()
        ' The leading backslash lets plain concatenation with the folder form the full path,
        ' giving "<exe folder>\Configurazione\FileBtnPan.xml".
        Dim NomeFileXML As String = "\FileBtnPan.xml"
        Dim CartellaFiles As String = My.Application.Info.DirectoryPath & "\Configurazione"

        ' Nothing here catches a missing file or malformed XML, so the exception goes to the
        ' caller and no favourites are built.
        docXML.Load(CartellaFiles & NomeFileXML)
        Dim Nodo As XmlNode = docXML.DocumentElement
        ' The loop reuses Nodo as its own control variable. The enumerator is taken from the root
        ' element once, so Nodo then visits each child of the root. Button entries are therefore
        ' grandchildren of the root, as in
        ' <root><group><btnClienti>120,45</btnClienti></group></root>, whatever the root and group
        ' are called.
        For Each Nodo In Nodo
            For Each Voce As XmlNode In Nodo.ChildNodes

                Dim PosX As Integer
                Dim PosY As Integer
                Dim Nome As String()

                ' Only the first two comma-separated parts are used, so "120,45" gives PosX 120
                ' and PosY 45. Text without a comma throws IndexOutOfRangeException, and
                ' non-numeric parts throw FormatException. Parsing happens before the name is
                ' checked, so even entries that match no case must carry valid coordinates.
                Nome = Split(Voce.InnerText, ",")
                PosX = Convert.ToInt32(Nome(0))
                PosY = Convert.ToInt32(Nome(1))

                ' The element name picks the source button. Names that match no case are skipped
                ' silently.
                Select Case Voce.Name

                    Case "btnClienti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnClienti, PosX, PosY)
                    Case "btnFornitori"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFornitori, PosX, PosY)
                    Case "MnuAnagraficaAgenti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuAnagraficaAgenti, PosX, PosY)
                    Case "MnuELencoClienti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuELencoClienti, PosX, PosY)
                    Case "btnAutisti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnAutisti, PosX, PosY)
                    Case "btnVettori"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnVettori, PosX, PosY)
                    Case "btnSchedaVeicolo"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnSchedaVeicolo, PosX, PosY)
                    Case "btnArticoli"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnArticoli, PosX, PosY)
                    Case "btnElencoMovimenti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnElencoMovimenti, PosX, PosY)
                    Case "MnuArtInEsaurimento"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuArtInEsaurimento, PosX, PosY)
                    Case "btnInventario"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnInventario, PosX, PosY)
                    Case "Mnu_Statistiche"
                        Aggiungi_EliminaPulsantiDaXML(Voce, Mnu_Statistiche, PosX, PosY)
                    Case "MnuElencoArticoli"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuElencoArticoli, PosX, PosY)
                    ' Some element names differ from the source control's name. The copy takes the
                    ' XML element's name, not the source control's.
                    Case "MnuStampaEtichette"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnStampaEtichette, PosX, PosY)
                    Case "btnFattImmediata"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFattImmediata, PosX, PosY)
                    Case "btnFatturaElettronica"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFatturaElettronica, PosX, PosY)
                    Case "btnPrenventivoVendita"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnPrenventivoVendita, PosX, PosY)
                    Case "btnFattAcc"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFattAcca, PosX, PosY)
                    Case "btnVBancoDoc"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnVBancoDoc, PosX, PosY)

                    Case "MnuVBancoModTouch"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuVBancoModTouch, PosX, PosY)

                    Case "btnGestioneBuoni"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnGestioneBuoni, PosX, PosY)
                    Case "btnDDT"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnDDTEmesso, PosX, PosY)
                    Case "btnOrdiniCliente"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnOrdiniCliente, PosX, PosY)
                    Case "MnuGeneraFattDaOrdine"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuGeneraFattDaOrdine, PosX, PosY)
                    Case "MnuDocResoDalCliente"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuDocResoDalCliente, PosX, PosY)
                    Case "btnFattProforma"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFattProforma, PosX, PosY)
                    Case "btnFattNotaDiAccredito"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnFattNotaDiAccredito, PosX, PosY)
                    Case "btnNotaAddebito"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnNotaAddebito, PosX, PosY)
                    Case "MnuGeneraFattDaPrev"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuGeneraFattDaPrev, PosX, PosY)
                    Case "MnuGeneraFattDaDDT"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuGeneraFattDaDDT, PosX, PosY)
                    Case "btnRegFattCaricoMag"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnRegFattCaricoMag, PosX, PosY)
                    Case "btnDDTAcqDaFornitore"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnDDTAcqDaFornitore, PosX, PosY)
                    Case "btnOrdiniAcqAlFornitore"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnOrdiniAcqAlFornitore, PosX, PosY)
                    Case "MnuRegFattPagAlFornitore"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuRegFattPagAlFornitore, PosX, PosY)
                    Case "MnuDocResoAFornitore"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuDocResoAFornitore, PosX, PosY)
                    Case "MnuNotaAccreditoDaFornitore"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuNotaAccreditoDaFornitore, PosX, PosY)
                    Case "MnuImportaFattXML"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuImportaFIleXMLFatture, PosX, PosY)
                    Case "btnScadPagamenti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnScadPagamenti, PosX, PosY)
                    Case "btnGestioneDocIncassiUscite"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnGestioneDocIncassiUscite, PosX, PosY)
                    Case "btnElencoPagamentoAssegni"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnElencoPagamentoAssegni, PosX, PosY)
                    Case "btnEmissioneRIBA"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnEmissioneRIBA, PosX, PosY)
                    Case "btnPrimaNotaContabile"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnPrimaNotaContabile, PosX, PosY)
                    Case "btnPrimaNotaIva"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnPrimaNotaIva, PosX, PosY)
                    Case "MnuRegPrimaNotaCorrispettivi"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuRegPrimaNotaCorrispettivi, PosX, PosY)
                    Case "MnuGiroconto"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuGiroconto, PosX, PosY)
                    Case "MnuGestPartite"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuGestPartite, PosX, PosY)
                    Case "btnScadenzarioIva"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnScadenzarioIva, PosX, PosY)
                    Case "btnSituazionePatrimoniale"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnSituazionePatrimoniale, PosX, PosY)
                    Case "btnTotaliPerCentriCosto"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnTotaliPerCentriCosto, PosX, PosY)
                    Case "MnuPromemoria"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuPromemoria, PosX, PosY)
                    Case "btnPlanning"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnPlanning, PosX, PosY)
                    Case "btnGestioneUtenti"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnGestioneUtenti, PosX, PosY)
                    Case "btnMemo"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnMemo, PosX, PosY)
                    Case "MnuElencoProvvigioni"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuElencoProvvigioni, PosX, PosY)
                    Case "btnViaggiSpedizioni"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnViaggiSpedizioni, PosX, PosY)
                    Case "btnElencoScadenzeVeicolo"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnElencoScadenzeVeicolo, PosX, PosY)
                    Case "MnuInvioEmail"
                        Aggiungi_EliminaPulsantiDaXML(Voce, MnuInvioEmail, PosX, PosY)
                    Case "GuidaToolStripMenuItem"
                        Aggiungi_EliminaPulsantiDaXML(Voce, GuidaToolStripMenuItem, PosX, PosY)
                    Case "btnSincronizzaTraSedi"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnSincronizzaTraSedi, PosX, PosY)
                    Case "btnOrdiniWeb"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnOrdiniWeb, PosX, PosY)
                    Case "btnInvioSuPrestashop"
                        Aggiungi_EliminaPulsantiDaXML(Voce, btnInvioSuPrestashop, PosX, PosY)
                End Select
            Next
        Next
        ' Called after both loops, so every copy is already in the panel when it runs.
        LeggiColorePulsanti("TabPage_Preferiti")

    End Sub


    ''' <summary>
    ''' Only adds; it never removes a button. If a button with the element's name is already in
    ''' PanPreferiti, it returns before changing anything else, so for a duplicate entry the first
    ''' position in the file wins.
    ''' </summary>
    Sub Aggiungi_EliminaPulsantiDaXML(node2 As XmlNode, Btn As Button, posX As Integer, posY As Integer)
        Dim btn1 As Button
        ' The first added button switches the panel from Gainsboro to White, and later calls find
        ' it already White. If no entry matches, this method never runs and the panel keeps its
        ' original colour and message.
        If PanPreferiti.BackColor = Color.Gainsboro Then PanPreferiti.BackColor = Color.White
        ' Once a favourite exists, the placeholder message is hidden and the lock button is shown.
        If lblMsgPreferiti.Visible Then
            BtnBloccaPulsanti.Visible = True
            lblMsgPreferiti.Visible = False
        End If

        ' Compares against the element name because copies are named after it on the lines below.
        For Each bton As Button In PanPreferiti.Controls.OfType(Of Button)()
            If bton.Name = node2.Name Then Exit Sub
        Next

        btn1 = New Button
        btn1.Tag = node2.Name
        btn1.Name = node2.Name
        btn1.Text = Btn.Text
        btn1.TextAlign = ContentAlignment.MiddleCenter

        btn1.Image = Btn.Image
        btn1.ImageAlign = ContentAlignment.BottomLeft

        ' Every copy is 153 wide by 203 high, whatever size its source button has.
        btn1.Height = 203
        btn1.Width = 153


        btn1.BackColor = Btn.BackColor
        ' Enabled, colours and font are read once at creation. Later changes to the source button
        ' do not reach the copy.
        btn1.Enabled = Btn.Enabled
        btn1.Cursor = Cursors.Hand
        btn1.Font = Btn.Font
        btn1.ForeColor = Btn.ForeColor
        btn1.FlatStyle = FlatStyle.Flat
        ' All copies share the single mnuCambiaColore context menu.
        btn1.ContextMenuStrip = mnuCambiaColore
        ' The position is relative to PanPreferiti's client area, because the button is added to
        ' that panel's Controls.
        btn1.Location = New Point(posX, posY)
        PanPreferiti.Controls.Add(btn1)
        ' Handlers are attached once per copy, since a repeated name has already returned early.
        AddHandler btn1.MouseDown, AddressOf OnButtonMouseDown
        AddHandler btn1.MouseMove, AddressOf OnButtonMouseMove
        AddHandler btn1.Click, AddressOf Me.OnButtonCLick
        AddHandler btn1.MouseUp, AddressOf OnButtonMouseUp
        AddHandler btn1.MouseEnter, AddressOf OnButtonMouseEnter
    End Sub

    ''' <summary>
    ''' Records where inside the button the mouse was pressed, so MouseMove can keep that point
    ''' under the cursor.
    ''' </summary>
    Private Sub OnButtonMouseDown(sender As Object, e As MouseEventArgs)
        ' The second press of a double click has Clicks = 2, which stops any drag.
        If e.Clicks = 1 Then ' reset on double click
            ' When the lock checkbox is ticked, the press still records the grab point but
            ' movement is disabled.
            If CheckBoxBloccaPulsanti.Checked = True Then
                isDragging = False
            Else
                isDragging = True
            End If
            ' e.X and e.Y are in the button's own coordinates, not the panel's.
            currentX = e.X
            currentY = e.Y
        Else
            isDragging = False
        End If
    End Sub

    ''' <summary>
    ''' MouseMove fires whether or not a mouse button is held, so isDragging alone decides whether
    ''' the button moves.
    ''' </summary>
    Private Sub OnButtonMouseMove(sender As Object, e As MouseEventArgs)
        ' An exact type match, so a control derived from Button would not move.
        If sender.GetType Is GetType(Button) Then
            ' Declared As Object, so Top and Left are resolved by late binding at run time.
            Dim btn As Object = sender
            If isDragging Then
                ' Shifts the button by the cursor's offset from the grab point. Grabbed at
                ' (10,20), a move to (15,22) adds 2 to Top and 5 to Left. That puts the cursor
                ' back at (10,20) relative to the button, so the offset does not build up across
                ' moves.
                btn.Top = btn.Top + (e.Y - currentY)
                btn.Left = btn.Left + (e.X - currentX)
            End If
        End If
    End Sub

End Class
