Imports System.Xml

Partial Public Class PannelloPrincipale
    Inherits Form

#Region "Pannello Preferiti"

    ''' <summary>
    ''' Handles a drop. It reads the button's saved "x,y" position, saves the new location only if
    ''' the button overlaps no other button, and otherwise snaps it back. An unmoved left-button
    ''' release is treated as a click that opens the linked function.
    ''' </summary>
    Private Sub OnButtonMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


        If sender.[GetType]() Is GetType(Button) Then

            Dim InizioX As Integer
            Dim InizioY As Integer
            Dim InizioPosMouse As String
            Dim btn1 As Object = DirectCast(sender, Button)
            Dim NomePulsante As String = btn1.Name
            Dim DatiPulsanteRecuperato As String = MMod_CreaFileBtnPan._VisStatoCampoTestoBtn(NomePulsante)

            ' The stored text must hold at least two comma-separated integers. A non-numeric part
            ' makes Convert.ToInt32 throw, and fewer than two parts makes the indexing fail.
            Dim coord() As String = Split(DatiPulsanteRecuperato, ",")
            InizioX = Convert.ToInt32(coord(0))
            InizioY = Convert.ToInt32(coord(1))
            ' The start string is rebuilt from the parsed numbers, so the click test compares
            ' numbers rather than the raw stored text.
            InizioPosMouse = Convert.ToString(InizioX & "," & InizioY)

            Dim x As Integer
            Dim y As Integer
            Dim fine As String

            x = btn1.Location.X
            y = btn1.Location.Y

            fine = Convert.ToString(x & "," & y)

            ' The saved entry changes only on a collision-free drop.
            If VerificaCollisionePulsanti(btn1) = False Then

                MMod_CreaFileBtnPan._Agg_StatoCampoTestoBtn(NomePulsante, fine)
            Else
                ' On overlap the button returns to its saved place. The string fine still holds
                ' the dropped position, so a rejected drag never counts as a click.
                btn1.Location = New Point(InizioX, InizioY)
            End If

            isDragging = False
            ' A button saved at "120,40" and released at 120,40 gives equal strings, and a
            ' left-button release then opens the linked function.
            If InizioPosMouse = fine Then
                If e.Button = MouseButtons.Left Then
                    AssociaAperturaPulsanti(sender)

                End If
            End If

        End If

    End Sub
    Private Sub OnButtonCLick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pulsanti1 As Object = DirectCast(sender, Button)
        Dim x As Integer
        Dim y As Integer
        x = pulsanti1.Location.X
        y = pulsanti1.Location.Y

    End Sub
    ''' <summary>
    ''' Shows the hovered button's name in the label.
    ''' </summary>
    Private Sub OnButtonMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pulsanti1 As Button = DirectCast(sender, Button)
        lblButtonSelect.Text = pulsanti1.Name


    End Sub

    ''' <summary>
    ''' Returns True if the button's bounds intersect any other button in panPreferiti. Other
    ''' control types are ignored. Rectangle.IntersectsWith needs real overlap, so a 75-wide button
    ''' at x=0 and one at x=75 do not collide.
    ''' </summary>
    Private Function VerificaCollisionePulsanti(ByVal sender As Object) As Boolean
        Dim resultflag As Boolean

        Dim btn1 As Button = DirectCast(sender, Button)
        For Each btn As Button In panPreferiti.Controls.OfType(Of Button)()
            If btn.Equals(btn1) = False Then
                If btn1.Bounds.IntersectsWith(btn.Bounds) Then
                    resultflag = True
                End If
            End If
        Next
        isDragging = False
        Return resultflag

    End Function
    ''' <summary>
    ''' Removes the first ElencoPulsanti child named nomeNodo from Configurazione\FileBtnPan.xml.
    ''' With an empty valore any such node matches; otherwise its text must equal valore. The file
    ''' is saved only when a node was found.
    ''' </summary>
    Private Sub DeleteNodeXM_PulsantiPannelloL(nomeNodo As String, valore As String)
        Dim xmlDoc As New XmlDocument
        Dim strNomeFile As String = "\FileBtnPan.xml"
        Dim strPath As String = My.Application.Info.DirectoryPath & "\Configurazione"

        xmlDoc.Load(strPath & strNomeFile)
        Dim nodeToDelete As XmlNode
        If VerificaLunghezzaNulla.Len2(valore) = 0 Then
            nodeToDelete = xmlDoc.SelectSingleNode("//PulsantiPannello/ElencoPulsanti/" & nomeNodo & "")
        Else
            For Each nodo As XmlNode In xmlDoc.SelectNodes("//PulsantiPannello/ElencoPulsanti/" & nomeNodo)
                If nodo.InnerText = valore Then
                    nodeToDelete = nodo
                    Exit For
                End If
            Next
        End If
        If nodeToDelete IsNot Nothing Then
            nodeToDelete.ParentNode.RemoveChild(nodeToDelete)
            xmlDoc.Save(strPath & strNomeFile)
        End If

    End Sub

    ''' <summary>
    ''' Only the panel is changed, and the loop stops at the first button with the given name.
    ''' </summary>
    Public Sub RimuoviPulsante_Pannello(ByVal strNomePulsante As String)
        For Each btn As Button In panPreferiti.Controls.OfType(Of Button)
            If btn.Name = strNomePulsante Then

                panPreferiti.Controls.Remove(btn)
                btn.Dispose()
                Exit For
            End If
        Next


    End Sub

#End Region


End Class
