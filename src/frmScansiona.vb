Imports Saraff.Twain
Imports System.IO

''' <summary>
''' Callers set the public fields below and show the form with an owner before scanning, because
''' saving reads Owner.Name to choose which form receives the attachment and the list refresh.
''' </summary>
Public Class frmScansiona
    ''' <summary>
    ''' Target folder when the document path mode is "Locale" or "NoCopia"; it is created on save if
    ''' it does not exist.
    ''' </summary>
    Public _strCartellaCLiente As String
    ''' <summary>
    ''' Target folder when the document path mode is "Personalizzato"; also created on save if
    ''' missing.
    ''' </summary>
    Public _strPathPersonalizzato As String
    Public _NomeFormPadre As String
    Public _NomeTabella As String
    ''' <summary>
    ''' Held as a string and converted with CInt only when the owner is FrmModelliEmail, so it must
    ''' then hold a whole number.
    ''' </summary>
    Public _InIdModelloEmailTabella As String
    ''' <summary>
    ''' Together with _NomeTabella, this is passed to the owner's Sql_RegistraFileAllegato to link
    ''' the saved file to that table's record.
    ''' </summary>
    Public _intIDTabella As Integer
    Private Sub frmScansiona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Releases the TWAIN component and the form itself once the window has closed.
    ''' </summary>
    Private Sub frmScansiona_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _twain32.Dispose()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Raised after a transfer ends; only the image at index 0 is shown, so any further pages from
    ''' the same transfer are not displayed.
    ''' </summary>
    Private Sub _twain32_AcquireCompleted(sender As Object, e As EventArgs) Handles _twain32.AcquireCompleted
        Try
            ' The previous preview is disposed before it is replaced, so repeated scans release
            ' each old bitmap's resources.
            If PictureBox1.Image IsNot Nothing Then
                Me.PictureBox1.Image.Dispose()
                End If
            Me.PictureBox1.Image = _twain32.GetImage(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.[GetType]().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Scanning flow: SelectSource shows the source chooser, and Acquire runs only when it returns
    ''' True, so cancelling the chooser scans nothing. The wait form and wait cursor are reset on
    ''' both the normal and the exception path.
    ''' </summary>
    Private Sub btnScannerizza_Click(sender As Object, e As EventArgs) Handles btnScannerizza.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()
            If _twain32.SelectSource() Then
                Acquisisci()
            End If

            Me.Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            ' Any failure during source selection or acquisition restores the cursor and wait
            ' form and is then reported.
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, ex.[GetType]().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the transfer; the result reaches the form through the AcquireCompleted or
    ''' AcquireError handlers below, not through a return value.
    ''' </summary>
    Public Sub Acquisisci()
        Try
            _twain32.Acquire()
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.[GetType]().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the previewed image as a JPEG, registers it with the owner form, then refreshes the
    ''' owner's attachment list.
    ''' </summary>
    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        If PictureBox1.Image Is Nothing Then
            MessageBox.Show("Scannerizzare prima il documento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim StrNomeFIle As String

        ' The prompt defaults to a single space; Len2 counts non-space characters, so accepting
        ' that default or entering "   " gives 0 and is rejected, while "a b" gives 2 and passes.
        ' A cancelled prompt returns "" and is rejected too.
        StrNomeFIle = InputBox("Inserisci un nome per l'immagine", "Nome del file", " ")
        If Len2(StrNomeFIle) = 0 Or StrNomeFIle = "" Then
            MessageBox.Show("E'necessario essegnare un nome al file!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The value returned here chooses the destination folder; any value other than the three
        ' cases saves nothing, but the list refresh after the Select still runs.
        Select Case _tipologiaPathDocumenti()
            Case "Locale", "NoCopia"
                If IO.Directory.Exists(_strCartellaCLiente) = False Then
                    IO.Directory.CreateDirectory(_strCartellaCLiente)
                End If

                Try
                    ' The full path is built as folder & "\" & name & ".jpg", so the name the user
                    ' typed is used as given, with no extension added by them.
                    PictureBox1.Image.Save(_strCartellaCLiente & "\" & StrNomeFIle & ".jpg", Imaging.ImageFormat.Jpeg)

                    MessageBox.Show("Immagine salvata in :" & vbCrLf & _strCartellaCLiente & "\" & StrNomeFIle & ".jpg", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Catch ex As Exception
                    MessageBox.Show("Immagine non acquisita", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try

                ' The owner's Name string selects the concrete form type to cast to; each of these
                ' forms exposes Sql_RegistraFileAllegato with the same arguments. FrmInviaiEmail
                ' and any other owner get no registration.
                If Owner.Name = "FrmFileAllegati" Then
                    Dim Frm As FrmFileAllegati
                    Frm = CType(Owner, FrmFileAllegati)
                    Frm.Sql_RegistraFileAllegato(_strCartellaCLiente, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "FrmAnagrafiche" Then
                    Dim Frm As FrmAnagrafiche
                    Frm = CType(Owner, FrmAnagrafiche)
                    Frm.Sql_RegistraFileAllegato(_strCartellaCLiente, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)
                ElseIf Owner.Name = "Form_Documenti" Then
                    Dim Frm As Form_Documenti
                    Frm = CType(Owner, Form_Documenti)
                    Frm.Sql_RegistraFileAllegato(_strCartellaCLiente, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "Form_FattCaricoMagazzino" Then
                    Dim Frm As Form_FattCaricoMagazzino
                    Frm = CType(Owner, Form_FattCaricoMagazzino)
                    Frm.Sql_RegistraFileAllegato(_strCartellaCLiente, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "Form_DDTFornitori" Then
                    Dim Frm As Form_DDTFornitori
                    Frm = CType(Owner, Form_DDTFornitori)
                    Frm.Sql_RegistraFileAllegato(_strCartellaCLiente, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "FrmInviaiEmail" Then
                    'Non visualizzo il path e il nome del file
                Else
                End If

            ' Same save, registration and owner dispatch as the local case, but using the custom
            ' path.
            Case "Personalizzato"
                If IO.Directory.Exists(_strPathPersonalizzato) = False Then
                    IO.Directory.CreateDirectory(_strPathPersonalizzato)
                End If

                Try
                    PictureBox1.Image.Save(_strPathPersonalizzato & "\" & StrNomeFIle & ".jpg", Imaging.ImageFormat.Jpeg)

                    MessageBox.Show("Immagine salvata in :" & vbCrLf & _strPathPersonalizzato & "\" & StrNomeFIle & ".jpg", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Catch ex As Exception
                    MessageBox.Show("Immagine non acquisita", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try

                If Owner.Name = "FrmFileAllegati" Then
                    Dim Frm As FrmFileAllegati
                    Frm = CType(Owner, FrmFileAllegati)
                    Frm.Sql_RegistraFileAllegato(_strPathPersonalizzato, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "FrmAnagrafiche" Then
                    Dim Frm As FrmAnagrafiche
                    Frm = CType(Owner, FrmAnagrafiche)
                    Frm.Sql_RegistraFileAllegato(_strPathPersonalizzato, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)
                ElseIf Owner.Name = "Form_Documenti" Then
                    Dim Frm As Form_Documenti
                    Frm = CType(Owner, Form_Documenti)
                    Frm.Sql_RegistraFileAllegato(_strPathPersonalizzato, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "Form_FattCaricoMagazzino" Then
                    Dim Frm As Form_FattCaricoMagazzino
                    Frm = CType(Owner, Form_FattCaricoMagazzino)
                    Frm.Sql_RegistraFileAllegato(_strPathPersonalizzato, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "Form_DDTFornitori" Then
                    Dim Frm As Form_DDTFornitori
                    Frm = CType(Owner, Form_DDTFornitori)
                    Frm.Sql_RegistraFileAllegato(_strPathPersonalizzato, StrNomeFIle & ".jpg", _NomeTabella, _intIDTabella, True)

                ElseIf Owner.Name = "FrmInviaiEmail" Then

                End If
        End Select


        ' Refreshes whichever list the owner shows; FrmModelliEmail is refreshed here even though
        ' it is never passed to a registration call above.
        If Owner.Name = "FrmFileAllegati" Then
            Dim Frm As FrmFileAllegati
            Frm = CType(Owner, FrmFileAllegati)
            Frm.PopolaDatagrid()
        ElseIf Owner.Name = "FrmAnagrafiche" Then
            Dim Frm As FrmAnagrafiche
            Frm = CType(Owner, FrmAnagrafiche)
            Frm.Tab_FileAllegati()
        ElseIf Owner.Name = "Form_Documenti" Then
            Dim Frm As Form_Documenti
            Frm = CType(Owner, Form_Documenti)
            Frm.Tab_FileAllegati()
        ElseIf Owner.Name = "Form_FattCaricoMagazzino" Then
            Dim Frm As Form_FattCaricoMagazzino
            Frm = CType(Owner, Form_FattCaricoMagazzino)
            Frm.Tab_FileAllegati()

        ElseIf Owner.Name = "Form_DDTFornitori" Then
            Dim Frm As Form_DDTFornitori
            Frm = CType(Owner, Form_DDTFornitori)
            Frm.Tab_FileAllegati()
        ElseIf Owner.Name = "FrmModelliEmail" Then
            Dim Frm As FrmModelliEmail
            Frm = CType(Owner, FrmModelliEmail)
            ' The email model id is converted from its string field at this point and selects
            ' which attachment grid rows are reloaded.
            Frm.PopolaDatagridAllegatiEmail(CInt(_InIdModelloEmailTabella))

        End If


    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Counts the characters that are not a space; tabs and other whitespace still count. For an
    ''' empty string the loop runs from 0 to -1 and never executes, so the result is 0.
    ''' </summary>
    Public Function Len2(ByVal str As String) As Long
        Dim i As Long
        Dim lCount As Long

        lCount = 0
        For i = 0 To CLng(Len(str) - 1)
            If Mid(str, CInt(i + 1), 1) <> " " Then lCount = lCount + 1
        Next i

        Len2 = lCount
    End Function

    ''' <summary>
    ''' On a transfer error the message is shown and the source's capabilities are reset.
    ''' </summary>
    Private Sub _twain32_AcquireError(sender As Object, e As Twain32.AcquireErrorEventArgs) Handles _twain32.AcquireError
        MessageBox.Show("Errore Acquisizione: " & vbCrLf & e.Exception.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        _twain32.ResetAllCap()

    End Sub

End Class
