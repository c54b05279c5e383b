Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows
Imports GalsaNor.Mod_FunzioniSQL
Imports System.IO

''' <summary>
''' Form that links one till button to one article. The caller sets intIDPulsante, intIDcateg and
''' intIDArt_Btn before showing it. Load resets _VBancoTastoScelta to Nothing, and each action
''' button that closes the window sets it to that button's Tag. Closing from the title bar therefore
''' leaves it Nothing. The photo buttons write to ARTICOLI straight away and do not depend on the
''' final Associa/Modifica step.
''' </summary>
Public Class frmInsBtnArt
    ''' <summary>
    ''' Button number on the till grid, used as IDPulsante in every read, update and delete.
    ''' </summary>
    Public intIDPulsante As Integer
    Public intIDcateg As Integer
    ''' <summary>
    ''' Article already on the button. 0 means an empty button: Load locks the label and
    ''' AssegnaTastoColListini inserts a new row. Non-zero means rename-only mode, where the article
    ''' can't change.
    ''' </summary>
    Public intIDArt_Btn As Integer
    ''' <summary>
    ''' Article currently chosen. It starts equal to intIDArt_Btn and changes only when the picker
    ''' returns a non-zero choice. The photo buttons refuse to act while it is 0.
    ''' </summary>
    Dim intIDartSelez As Integer
    ''' <summary>
    ''' Written by AggiornaFOtoProdotto and cleared by btnDelImage_Click. btnInsFoto_Click declares
    ''' a local with the same name, which hides this field inside that handler.
    ''' </summary>
    Dim str_PathFileAllegato As String

    ''' <summary>
    ''' Must run after the caller has set the public fields, because every query and every hidden
    ''' text box below is built from them.
    ''' </summary>
    Private Sub frmInsBtnArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reset so that a close not made through an action button hands back Nothing, not a value
        ' left by an earlier window.
        _VBancoTastoScelta = Nothing

        'pulizia immagine
        pbFotoArt.Image = Nothing
        txtPathFIleImmagine.Text = Nothing
        txtNomeFileImmagine.Text = Nothing
        lblIDpulsante.Text = "Pulsante n°"

        ' Reads the category row of this button (bitCategPos True). Both branches below always
        ' replace this text, with an empty string or with DescrBtn.
        Dim catg As String = cl.sqlScalar_str("SELECT categoria FROM ARTICOLI_POS_VB WHERE IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'True'").ToString
        txtDescrizioneProdotto.Text = Trim(catg)

        ' Existing button: the search button is hidden, so the article can't be swapped. The Save
        ' caption becomes "Modifica" and Delete is made visible.
        If intIDArt_Btn <> 0 Then
            btnSelArt.Visible = False
            btnAssegnaTasto.Text = "Modifica "
            btnElimina.Visible = True
        Else
            ' Empty button: the name box stays read-only until btnSelArt_Click gets a pick and
            ' unlocks it.
            If intIDArt_Btn = 0 Then
                txtDescrizioneProdotto.ReadOnly = True
                lblNomePulsante.Text = "Selezionare un articolo da associare"
            End If

        End If


        ' These hidden boxes only mirror the fields; the shown code never reads them back.
        txtIDArticolo.Text = intIDArt_Btn

        intIDartSelez = intIDArt_Btn
        txtIDArtSelez.Text = intIDartSelez

        txtIDCateg.Text = intIDcateg

        txtIDpulsante.Text = intIDPulsante

        If intIDArt_Btn = 0 Then
            txtDescrizioneProdotto.Text = ""
        Else
            ' Setting the text raises TextChanged. A stored name longer than 39 characters
            ' therefore shows the length warning as soon as the window opens.
            txtDescrizioneProdotto.Text = Trim(cl.sqlScalar_str("SELECT DescrBtn FROM ARTICOLI_POS_VB WHERE IDArticolo = '" & intIDArt_Btn & "'").ToString)
        End If

        lblNUmCaratteri.Text = Convert.ToInt32(txtDescrizioneProdotto.Text.Length)

        'se scelto un articolo
        ImmagineArticolo(intIDArt_Btn, pbFotoArt)


    End Sub


    ''' <summary>
    ''' Builds the photo path from the storage mode. "NoCopia" uses the full path stored on the
    ''' article. "Locale" uses the AllegatiArticoli folder under the application's
    ''' strCartellaArchivio folder. "Personalizzato" uses the folder from _pathAllegatiArticoli. The
    ''' result goes into the hidden path and name boxes, which AggiornaFOtoProdotto and
    ''' btnDelImage_Click then read. Any other mode value leaves the path Nothing.
    ''' </summary>
    Public Sub ImmagineArticolo(ByVal intIDArt As Integer, ByVal ctrImgArticolo As PictureBox)
        Dim strPathFileImmagine As String
        Dim nomeFileImg As String
        Dim tipoPathArticolo As String = _tipologiaPathArticoli()

        nomeFileImg = cl.sqlScalar_str("SELECT NomeFileImmagine FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'")

        Select Case tipoPathArticolo
            Case Is = "NoCopia"
                strPathFileImmagine = cl.sqlScalar_str("SELECT PathFileImmagine FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'")
            Case Is = "Locale"
                ' Example: with strCartellaArchivio "Archivio" and file "pane.jpg" the path is
                ' "<app folder>\Archivio\AllegatiArticoli\pane.jpg".
                strPathFileImmagine = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & nomeFileImg
            Case Is = "Personalizzato"
                strPathFileImmagine = Trim(_pathAllegatiArticoli()) & "\" & nomeFileImg
        End Select

        txtPathFIleImmagine.Text = strPathFileImmagine
        txtNomeFileImmagine.Text = nomeFileImg

        If Len2(strPathFileImmagine) = 0 Then
            ctrImgArticolo.Image = Nothing
            Exit Sub
        End If

        ' A stored name whose file is gone blanks the picture instead of throwing.
        If File.Exists(strPathFileImmagine) Then
            Dim bmp As Bitmap
            Using src As New Bitmap(strPathFileImmagine)
                bmp = New Bitmap(src)
            End Using
            Dim oldImg As Image = ctrImgArticolo.Image
            ctrImgArticolo.Image = bmp
            If oldImg IsNot Nothing Then oldImg.Dispose()
        Else
            ctrImgArticolo.Image = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Hands back the "Chiudi" tag.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        _VBancoTastoScelta = btnClose.Tag
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the article picker filtered on this button's category. The picker reports its choice
    ''' through the shared intElementoSel, which is reset to 0 first so that closing the picker
    ''' without a choice reads as no pick.
    ''' </summary>
    Private Sub btnSelArt_Click(sender As Object, e As EventArgs) Handles btnSelArt.Click
        Try

            intElementoSel = 0
            ' The category name is preset in the picker's combo so the list opens already
            ' narrowed.
            Dim nomeCategoria As String = cl.sqlScalar_str("SELECT categoria FROM ARTICOLI_POS_VB WHERE IDCategoria = '" & Me.intIDcateg & "'").ToString

            Dim FrmSel8 As New SelArticoliSmall
            FrmSel8.Owner = Me

            FrmSel8.DocAttivo(8, Nothing, Nothing, intIDcateg)

            FrmSel8.Text = My.Application.Info.Title & " - Elenco Articoli"
            FrmSel8.cmbCategoria.Text = nomeCategoria
            FrmSel8.ShowDialog()

            Dim catg As String = Trim(txtDescrizioneProdotto.Text)

            ' No pick: the text already in the box is kept as it is.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(catg) = 0 Then
                    txtDescrizioneProdotto.Text = Nothing
                Else
                    txtDescrizioneProdotto.Text = catg
                End If
            Else
                ' A pick replaces the label with the article's ARTICOLI description, reloads its
                ' photo and unlocks the box for editing.
                catg = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = '" & intElementoSel & "'").ToString
                txtDescrizioneProdotto.Text = Trim(catg)

                intIDartSelez = intElementoSel
                txtIDArtSelez.Text = intIDartSelez
                ImmagineArticolo(intIDartSelez, pbFotoArt)

                txtDescrizioneProdotto.ReadOnly = False
                lblNomePulsante.Text = "Nome pulsante"
            End If

            lblNUmCaratteri.Text = Convert.ToInt32(txtDescrizioneProdotto.Text.Length)

            ' The same count is repeated at save time, where a non-zero result blocks the insert.
            ' Here it only shows or hides the warning label.
            Dim vrfAssociazione As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB  WHERE IDArticolo = '" & intIDartSelez & "'", Nothing)

            If vrfAssociazione = 0 Then
                Me.lblMsgProdottoAssociato.Visible = False
            Else
                Me.lblMsgProdottoAssociato.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts and deletes only article rows (bitCategPos False) for this category and button. The
    ''' category row read in Load is never touched. Nothing is deleted unless the user answers Yes,
    ''' and "AnnullaPulsante" is handed back only after the delete.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click

        Dim vrfCollegamentoOK As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB  WHERE bitCategPos = 'False' AND IDCategoria = '" & intIDcateg & "'AND IDPulsante = '" & intIDPulsante & "'", Nothing)
        If vrfCollegamentoOK > 0 Then
            If MessageBox.Show("Confermi l'eliminazione del pulsante? ", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                cl._sql_comando("DELETE FROM ARTICOLI_POS_VB WHERE bitCategPos = 'False' AND IDCategoria = '" & intIDcateg & "'AND IDPulsante = '" & intIDPulsante & "'", "")
                _VBancoTastoScelta = btnElimina.Tag
                Me.Close()
            End If
        Else
            MessageBox.Show("Pulsante non associato in tabella", "Errore eliminazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
    Private Sub btnAssegnaTasto_Click(sender As Object, e As EventArgs) Handles btnAssegnaTasto.Click
        AssegnaTastoColListini()
    End Sub

    ''' <summary>
    ''' Save. When intIDArt_Btn is non-zero only DescrBtn is renamed; otherwise a new button row is
    ''' inserted with prices. The label is trimmed and cut to 40 characters, so a 45-character name
    ''' keeps its first 40.
    ''' </summary>
    Sub AssegnaTastoColListini()

        Dim bitCategPos As Boolean
        Dim bitArticoloPos As Boolean
        Dim strDescrArticolo As String

        strDescrArticolo = Trim(txtDescrizioneProdotto.Text)

        If Convert.ToInt32(strDescrArticolo.Length) > 40 Then
            strDescrArticolo = strDescrArticolo.Substring(0, 40)
        End If

        ' The ten price slots start at 0, so any price list with no row for the article is saved
        ' as 0.
        Dim valPrzListino1 As Decimal
        Dim valPrzListino2 As Decimal
        Dim valPrzListino3 As Decimal
        Dim valPrzListino4 As Decimal
        Dim valPrzListino5 As Decimal
        Dim valPrzListino6 As Decimal
        Dim valPrzListino7 As Decimal
        Dim valPrzListino8 As Decimal
        Dim valPrzListino9 As Decimal
        Dim valPrzListino10 As Decimal

        ' Rename mode: the prices already on the button are left unchanged, and an empty label is
        ' refused before any update.
        If intIDArt_Btn <> 0 Then
            If Len2(strDescrArticolo) = 0 Then
                MessageBox.Show("Inserire una descrizione per il pulsante", "Errore inserimento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET [DescrBtn] = '" & Apici(strDescrArticolo) & "'  WHERE IDPulsante = '" & Me.intIDPulsante & "' AND bitCategPos = 'False' AND IDCategoria = '" & Me.intIDcateg & "' AND IDArticolo = '" & Me.intIDArt_Btn & "'", "")
        Else
            ' Insert mode needs an article picked through btnSelArt_Click.
            If intIDartSelez = 0 Then
                MessageBox.Show("Selezionare un prodotto da associare!", "Errore associazione prodotto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' CommandBehavior.CloseConnection ties the connection to the reader, so closing the
            ' reader also closes the connection.
            Dim strQuery As String = "SELECT IDListino, PrezzoIvato FROM TabListiniPrezzi WHERE IDArticolo = '" & Me.intIDartSelez & "'"
            Dim dr As SqlDataReader = cl._command_for_SqlDataReader(strQuery, Nothing, Nothing, 0).ExecuteReader(System.Data.CommandBehavior.CloseConnection)

            Dim IDListino As Integer

            While dr.Read()
                ' Each row goes to the slot matching its IDListino, and a NULL price counts as 0.
                ' IDs outside 1–10 are ignored, and a repeated ID keeps the last row read.
                ' Example: rows (1, 2.50), (3, NULL), (12, 4.00) give Listino1 = 2.50 and Listino3
                ' = 0; list 12 is dropped and the other slots stay 0.
                IDListino = dr("IDListino")

                Dim val As Decimal

                If dr("PrezzoIvato") Is DBNull.Value Then
                    val = 0
                Else
                    val = dr("PrezzoIvato")
                End If

                Select Case IDListino
                    Case Is = 1
                        valPrzListino1 = val
                    Case Is = 2
                        valPrzListino2 = val
                    Case Is = 3
                        valPrzListino3 = val
                    Case Is = 4
                        valPrzListino4 = val
                    Case Is = 5
                        valPrzListino5 = val
                    Case Is = 6
                        valPrzListino6 = val
                    Case Is = 7
                        valPrzListino7 = val
                    Case Is = 8
                        valPrzListino8 = val
                    Case Is = 9
                        valPrzListino9 = val
                    Case Is = 10
                        valPrzListino10 = val
                End Select
            End While
            dr.Close()


            ' An article may sit on only one button. Any existing row for it stops the insert and
            ' leaves the window open.
            Dim vrfAssociazionePlu As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB  WHERE IDArticolo = '" & intIDartSelez & "'", Nothing)
            If vrfAssociazionePlu = 0 Then
                ' Marks the row as an article button rather than a category row. Delete and rename
                ' both filter on bitCategPos False.
                bitCategPos = False
                bitArticoloPos = True
                Inserisci_ARTICOLI_POS_VB(intIDcateg, intIDartSelez, bitCategPos, bitArticoloPos, strDescrArticolo, intIDPulsante, _
                    valPrzListino1, valPrzListino2, valPrzListino3, valPrzListino4, valPrzListino5, valPrzListino6, _
                    valPrzListino7, valPrzListino8, valPrzListino9, valPrzListino10)
                If cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB  WHERE IDArticolo = '" & intIDartSelez & "'", Nothing) = 0 Then
                    Exit Sub
                End If

            Else
                MessageBox.Show("Prodotto già associato a un altro tasto!", "Errore associazione prodotto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

        End If

        ' Reached after the rename or after the insert call. The insert shows its own errors in a
        ' message box and returns normally; a row still missing afterwards leaves the window open.
        _VBancoTastoScelta = btnAssegnaTasto.Tag
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes one button row with all ten price columns as parameters. The connection lives only
    ''' inside the Using block. A failure shows the exception message and is not passed on to the
    ''' caller.
    ''' </summary>
    Public Sub Inserisci_ARTICOLI_POS_VB(ByVal intIDcateg As Integer, ByVal intIDartSelez As Integer, ByVal bitCategPos As Boolean, ByVal bitArticoloPos As Boolean, _
                                 ByVal strDescrArticolo As String, ByVal intIDPulsante As Integer, ByVal valPrzListino1 As Decimal, ByVal valPrzListino2 As Decimal, _
                                  ByVal valPrzListino3 As Decimal, ByVal valPrzListino4 As Decimal, _
                                  ByVal valPrzListino5 As Decimal, ByVal valPrzListino6 As Decimal, ByVal valPrzListino7 As Decimal, ByVal valPrzListino8 As Decimal, _
                                  ByVal valPrzListino9 As Decimal, ByVal valPrzListino10 As Decimal)


        Dim sqlstring As String
        sqlstring = "INSERT INTO ARTICOLI_POS_VB ([IDCategoria], [IDArticolo], [bitCategPos], [bitArticoloPos], [DescrBtn], [IDPulsante], [Listino1],[Listino2],[Listino3],[Listino4], [Listino5], [Listino6], [Listino7], [Listino8], [Listino9], [Listino10])" & _
            "VALUES (@IDCategoria, @IDArticolo, @bitCategPos, @bitArticoloPos, @DescrBtn, @IDPulsante, @Listino1,@Listino2,@Listino3,@Listino4, @Listino5, @Listino6, @Listino7, @Listino8, @Listino9, @Listino10)"

        Using myConnection As New SqlClient.SqlConnection(GetConnectionString)

            Dim cmd As SqlCommand = New SqlCommand(sqlstring, myConnection)

            cmd.Parameters.AddWithValue("@IDCategoria", intIDcateg)
            cmd.Parameters.AddWithValue("@IDArticolo", intIDartSelez)
            cmd.Parameters.AddWithValue("@bitCategPos", bitCategPos)
            cmd.Parameters.AddWithValue("@bitArticoloPos", bitArticoloPos)
            cmd.Parameters.AddWithValue("@DescrBtn", strDescrArticolo)
            cmd.Parameters.AddWithValue("@IDPulsante", intIDPulsante)

            cmd.Parameters.AddWithValue("@Listino1", valPrzListino1)
            cmd.Parameters.AddWithValue("@Listino2", valPrzListino2)
            cmd.Parameters.AddWithValue("@Listino3", valPrzListino3)
            cmd.Parameters.AddWithValue("@Listino4", valPrzListino4)
            cmd.Parameters.AddWithValue("@Listino5", valPrzListino5)
            cmd.Parameters.AddWithValue("@Listino6", valPrzListino6)
            cmd.Parameters.AddWithValue("@Listino7", valPrzListino7)
            cmd.Parameters.AddWithValue("@Listino8", valPrzListino8)
            cmd.Parameters.AddWithValue("@Listino9", valPrzListino9)
            cmd.Parameters.AddWithValue("@Listino10", valPrzListino10)

            Try

                myConnection.Open()
                cmd.ExecuteNonQuery()
                myConnection.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End Using

    End Sub


    ''' <summary>
    ''' Saves the current photo choice from the hidden boxes to ARTICOLI. In "Locale" and
    ''' "Personalizzato" mode the source file is first copied into the archive folder under its bare
    ''' file name, creating the folder if needed; "NoCopia" copies nothing. Path and name are
    ''' written even when empty, which is how btnDelImage_Click removes a photo.
    ''' </summary>
    Public Sub AggiornaFOtoProdotto(ByVal intIDArt As Integer)
        Dim strPathFileAllegato As String
        Dim strNomeFileAllegato As String

        If Len2(txtPathFIleImmagine.Text) = 0 Then
            strPathFileAllegato = ""
        Else
            strPathFileAllegato = Trim(txtPathFIleImmagine.Text)
        End If

        If Len2(txtNomeFileImmagine.Text) = 0 Then
            strNomeFileAllegato = ""
        Else
            strNomeFileAllegato = Trim(txtNomeFileImmagine.Text)
        End If

        str_PathFileAllegato = strPathFileAllegato
        Dim tipoPathArticolo As String = _tipologiaPathArticoli()
        '----------------------------------------------------------------------------------
        'inserimento immagine
        Select Case tipoPathArticolo
            Case Is = "NoCopia"
            Case Is = "Locale"
                Dim strDirectory As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli"
                If Not Directory.Exists(strDirectory) Then
                    Directory.CreateDirectory(strDirectory)
                End If

                'se il file immagine esiste già non lo reinserisco.
                'questo per velocizzare il processo se più articoli hanno associata la stessa immagine.

                If Len2(strPathFileAllegato) <> 0 And Len2(strNomeFileAllegato) <> 0 Then
                    ' An existing archive file with the same name is kept. Example: after
                    ' C:\A\pane.jpg, choosing C:\B\pane.jpg leaves the first copy in place, and
                    ' both articles show it.
                    If Not File.Exists(strDirectory & "\" & strNomeFileAllegato) Then
                        ' A source file that has vanished is skipped without a message, but the
                        ' row is still updated below.
                        If File.Exists(strPathFileAllegato) Then
                            File.Copy(strPathFileAllegato, strDirectory & "\" & strNomeFileAllegato, True)
                        End If
                    End If
                End If

            Case Is = "Personalizzato"
                Dim strDirectory As String = _pathAllegatiArticoli()

                If Not Directory.Exists(strDirectory) Then
                    Directory.CreateDirectory(strDirectory)
                End If

                'se il file immagine esiste già non lo reinserisco.
                'questo per velocizzare il processo se più articoli hanno associata la stessa immagine.

                If Len2(strPathFileAllegato) <> 0 And Len2(strNomeFileAllegato) <> 0 Then
                    If Not File.Exists(strDirectory & "\" & strNomeFileAllegato) Then
                        If File.Exists(strPathFileAllegato) Then
                            File.Copy(strPathFileAllegato, strDirectory & "\" & strNomeFileAllegato, True)
                        End If
                    End If
                End If


        End Select

        'aggiornamento PathFileImmagine
        cl._sql_comando("UPDATE ARTICOLI SET PathFileImmagine = '" & Apici(strPathFileAllegato) & "',  NomeFileImmagine = '" & Apici(strNomeFileAllegato) & "' WHERE IDArticolo ='" & intIDArt & "'", "")

    End Sub

    ''' <summary>
    ''' Choosing a file saves it to the article at once through AggiornaFOtoProdotto, even if the
    ''' window is then closed without Associa.
    ''' </summary>
    Private Sub btnInsFoto_Click(sender As Object, e As EventArgs) Handles btnInsFoto.Click

        If intIDartSelez = 0 Then
            MessageBox.Show("Nessun prodotto selezionato!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        With OpenFileDialog1
            .FileName = ""
            .Filter = "jpg files (*.jpg)|*.jpg|bmp files (*.bmp)|*.bmp|gif files (*.gif)|*.gif| All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' These locals hide the class field of the same name, so that field is set here only
            ' through AggiornaFOtoProdotto.
            Dim str_PathFileAllegato As String
            Dim str_NomeFileAllegato As String
            Try
                str_PathFileAllegato = OpenFileDialog1.FileName
                str_NomeFileAllegato = OpenFileDialog1.SafeFileName

                If str_PathFileAllegato = Nothing Then
                    Exit Sub
                End If
            Catch ex As Exception
                Throw ex
            End Try

            If str_PathFileAllegato <> Nothing Then
                ' ImageLocation loads the preview from the chosen file, while the hidden boxes
                ' carry the path and name on to AggiornaFOtoProdotto.
                pbFotoArt.ImageLocation = str_PathFileAllegato
                txtPathFIleImmagine.Text = str_PathFileAllegato
                txtNomeFileImmagine.Text = str_NomeFileAllegato
            Else
                pbFotoArt.ImageLocation = Nothing
            End If

            AggiornaFOtoProdotto(intIDartSelez)

        End If

    End Sub

    ''' <summary>
    ''' Acts only when a photo path is present. It clears the boxes and the preview, then saves
    ''' empty path and name to the article. No file on disk is deleted.
    ''' </summary>
    Private Sub btnDelImage_Click(sender As Object, e As EventArgs) Handles btnDelImage.Click
        If intIDartSelez = 0 Then
            MessageBox.Show("Nessun prodotto selezionato!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtPathFIleImmagine.Text <> Nothing Then
            If MessageBox.Show("Eliminare l'immagine  di riferimento?", "Eliminazione immagine Articolo ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                '----------------------------------------------------------------------------------
                'reset immagine
                str_PathFileAllegato = Nothing
                txtPathFIleImmagine.Text = Nothing
                txtNomeFileImmagine.Text = Nothing
                pbFotoArt.Image = Nothing
                pbFotoArt.Refresh()

                'aggiornamento immagine su tabella articoli
                AggiornaFOtoProdotto(intIDartSelez)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Live length check on the button label. From 40 characters the warning appears and focus
    ''' stays in the box. The designer's MaxLength of 50 caps typing, and saving cuts to 40, so 42
    ''' typed characters show the warning and save as 40.
    ''' </summary>
    Private Sub txtDescrizioneProdotto_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizioneProdotto.TextChanged
        lblNUmCaratteri.Text = Me.txtDescrizioneProdotto.Text.Length

        Dim nLen As Integer

        If Len2(txtDescrizioneProdotto.Text) = 0 Then
            nLen = 0
        Else
            nLen = Convert.ToInt32(txtDescrizioneProdotto.Text.Length)
        End If

        Dim nlenMax As Integer

        nlenMax = 39

        If nLen > nlenMax Then
            lblMsgErrDescrPulsante.Visible = True
            txtDescrizioneProdotto.Focus()
        Else
            lblMsgErrDescrPulsante.Visible = False
        End If

    End Sub
End Class
