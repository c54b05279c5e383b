Imports System.Xml

''' <summary>
''' Shows one note and copies each change to it into the nota element of
''' Configurazione\NotePanPreferiti.xml whose ID attribute equals the form's Name. Each handler
''' reloads the whole file, edits one child of that element by its position and saves the file back.
''' Child 0 holds the text, 1 the position, 2 the size and 3 the colour, so the children must keep
''' that order. Text, move and resize saves are gated by avviaSalvataggio, while colour changes and
''' deletion are not. Deleting removes the element and then closes the form.
''' </summary>
Public Class frmMemoPanel
    ''' <summary>
    ''' Starts False, so Text, Move and Resize changes are not written until something sets it to
    ''' True. Sizes, locations or text assigned while it is False leave the file unchanged.
    ''' </summary>
    Public avviaSalvataggio As Boolean = False
    Private Sub frmMemoPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub mnuCambiaColore_Click(sender As Object, e As EventArgs) Handles mnuCambiaColore.Click
        ' sui click apro la finestra del colore 
        Dim presap As String
        presap = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim xmlNode1 As XmlNode
        Dim Valorenodo As String
        Dim strappa As String
        Dim xmlDocument2 As XmlDocument


        ' Cancel changes neither the box nor the file. Any other result colours the text box even
        ' when the file is missing, and only an existing file gets the new value.
        If ColorDialog1.ShowDialog() <> DialogResult.Cancel Then
            txtTestoNota.BackColor = ColorDialog1.Color
            If System.IO.File.Exists(presap & "\NotePanPreferiti.xml") = True Then

                Valorenodo = Me.Name

                xmlDocument2 = New XmlDocument

                xmlDocument2.Load(presap & "\NotePanPreferiti.xml") ' carica il file in una xml document \\ RISPARMIO DI MEMORIA E PIù VELOCITA QUANDO DEVI FAR LEGGERE INUS FILE A UN xmldocument e non a dataset
                ' Me.Name sits inside single quotes, so it must not contain an apostrophe. If no
                ' element matches, xmlNode1 is Nothing and the assignment below throws, and
                ' nothing here catches it.
                xmlNode1 = xmlDocument2.SelectSingleNode("/Note/nota[@ID='" & Valorenodo & "']")
                ' Stored as the signed ARGB integer: the designer's default (255,255,128) with
                ' full alpha is &HFFFFFF80, written as -128.
                strappa = CStr(txtTestoNota.BackColor.ToArgb())
                ' Child 3 is the colour slot. The element needs at least four children, or Item(3)
                ' is Nothing and this line throws.
                xmlNode1.ChildNodes.Item(3).InnerText = strappa
                xmlDocument2.Save(presap & "\NotePanPreferiti.xml")
            End If
        End If
    End Sub

    Private Sub mnuElimina_Click(sender As Object, e As EventArgs) Handles mnuElimina.Click
        ' su questo click devo eliminare il nodo e chiudere la nota
        Dim valoredaEliminare As String
        ' Only a Yes answer deletes. The file entry is removed before closing, so an exception in
        ' EliminaNota leaves the form open.
        If MessageBox.Show("Vuoi eliminare la nota?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            valoredaEliminare = Me.Name
            EliminaNota(valoredaEliminare)
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Closing writes nothing, so the file keeps whatever the handlers last saved.
    ''' </summary>
    Private Sub mnuChiudi_Click(sender As Object, e As EventArgs) Handles mnuChiudi.Click
        ' su questo click devo chiudere la nota
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on every text change, so each keystroke reloads and rewrites the whole file. Unlike
    ''' Move and Resize, exceptions here are not caught.
    ''' </summary>
    Private Sub txtTestoNota_TextChanged(sender As Object, e As EventArgs) Handles txtTestoNota.TextChanged
        If avviaSalvataggio = False Then
            Return
        End If


        Dim presap As String
        presap = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim xmlDocument1 As XmlDocument
        Dim xmlNode1 As XmlNode
        Dim Valorenodo As String
        If System.IO.File.Exists(presap & "\NotePanPreferiti.xml") = True Then


            Valorenodo = Me.Name

            xmlDocument1 = New XmlDocument

            xmlDocument1.Load(presap & "\NotePanPreferiti.xml") ' carica il file in una xml document \\ RISPARMIO DI MEMORIA E PIù VELOCITA QUANDO DEVI FAR LEGGERE INUS FILE A UN xmldocument e non a dataset
            xmlNode1 = xmlDocument1.SelectSingleNode("/Note/nota[@ID='" & Valorenodo & "']")
            ' Child 0 receives the plain Text, so the RichTextBox formatting is not kept in the
            ' file.
            xmlNode1.ChildNodes.Item(0).InnerText = txtTestoNota.Text

            xmlDocument1.Save(presap & "\NotePanPreferiti.xml")
        End If
    End Sub

    ''' <summary>
    ''' Every exception, including a missing nota element, is swallowed, so a failed position save
    ''' passes silently.
    ''' </summary>
    Private Sub frmMemoPanel_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        'Salvataggio posizione nota
        Try
            If avviaSalvataggio = False Then
                Return
            End If

            Dim presap As String
            presap = My.Application.Info.DirectoryPath & "\Configurazione"
            Dim xmlDocument1 As XmlDocument
            Dim xmlNode1 As XmlNode
            Dim Valorenodo As String, posizione As String, daSalvare As String
            Dim posX As Integer, posY As Integer
            If System.IO.File.Exists(presap & "\NotePanPreferiti.xml") = True Then


                posX = Me.Location.X
                posY = Me.Location.Y
                ' Saved as "X,Y" in screen coordinates: a form at (120, 45) writes "120,45" into
                ' child 1.
                posizione = CStr(posX & "," & posY)
                daSalvare = posizione

                Valorenodo = Me.Name

                xmlDocument1 = New XmlDocument

                xmlDocument1.Load(presap & "\NotePanPreferiti.xml") ' carica il file in una xml document \\ RISPARMIO DI MEMORIA E PIù VELOCITA QUANDO DEVI FAR LEGGERE INUS FILE A UN xmldocument e non a dataset
                xmlNode1 = xmlDocument1.SelectSingleNode("/Note/nota[@ID='" & Valorenodo & "']")
                xmlNode1.ChildNodes.Item(1).InnerText = daSalvare

                xmlDocument1.Save(presap & "\NotePanPreferiti.xml")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmMemoPanel_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Salvataggio dimensione nota
        Try
            If avviaSalvataggio = False Then
                Return
            End If

            Dim presap As String
            presap = My.Application.Info.DirectoryPath & "\Configurazione"
            Dim xmlDocument1 As XmlDocument
            Dim xmlNode1 As XmlNode
            Dim Valorenodo As String, dimensione As String, daSalvare As String
            Dim dimX As Integer, DimY As Integer
            If System.IO.File.Exists(presap & "\NotePanPreferiti.xml") = True Then


                dimX = Me.Size.Width
                DimY = Me.Size.Height
                ' Uses the outer form size, not the client area, as "Width,Height". The designer
                ' limits keep it between 208,80 and 600,630, so a 250 by 300 form writes "250,300"
                ' into child 2.
                dimensione = CStr(dimX & "," & DimY)
                daSalvare = dimensione

                Valorenodo = Me.Name

                xmlDocument1 = New XmlDocument

                xmlDocument1.Load(presap & "\NotePanPreferiti.xml") ' carica il file in una xml document \\ RISPARMIO DI MEMORIA E PIù VELOCITA QUANDO DEVI FAR LEGGERE INUS FILE A UN xmldocument e non a dataset
                xmlNode1 = xmlDocument1.SelectSingleNode("/Note/nota[@ID='" & Valorenodo & "']")
                xmlNode1.ChildNodes.Item(2).InnerText = daSalvare

                xmlDocument1.Save(presap & "\NotePanPreferiti.xml")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If the file is missing, nothing is removed. If the file exists but no element has this ID,
    ''' xmlNode1 is Nothing and reading its ParentNode throws.
    ''' </summary>
    Private Sub EliminaNota(id As String)

        Dim presap As String
        presap = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim xmlDocument1 As XmlDocument
        Dim xmlNode1 As XmlNode

        If System.IO.File.Exists(presap & "\NotePanPreferiti.xml") = True Then

            xmlDocument1 = New XmlDocument

            xmlDocument1.Load(presap & "\NotePanPreferiti.xml") ' carica il file in una xml document \\ RISPARMIO DI MEMORIA E PIù VELOCITA QUANDO DEVI FAR LEGGERE INUS FILE A UN xmldocument e non a dataset
            xmlNode1 = xmlDocument1.SelectSingleNode("/Note/nota[@ID='" & id & "']")
            xmlNode1.ParentNode.RemoveChild(xmlNode1)
            xmlDocument1.Save(presap & "\NotePanPreferiti.xml")
        End If

    End Sub


End Class
