Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Text
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Security
Imports System.Net.Security
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    Private Sub btnElencoUm2_Click(sender As Object, e As EventArgs) Handles btnElencoUm2.Click
        Try
            ' intElementoSel is reset before the picker opens, so a zero afterwards means no unit
            ' was chosen in this dialog rather than a leftover from an earlier one.
            intElementoSel = 0
            Dim strumSaved = Trim(txtUmPredefPeso.Text)
            ' The check below reads intElementoSel after this call, so a nonzero value there is
            ' taken as the chosen unit's ID.
            Call AperturaForm.visUM()
            ' For an Integer, Nothing equals 0, so both tests match the same case; the text saved
            ' before the dialog is put back and nothing is looked up.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtUmPredefPeso.Text = strumSaved
                Exit Sub
            End If
            ' The chosen ID goes into the query as a quoted literal, e.g. ID 5 gives "WHERE
            ' IDUnitaMisura = '5'"; only the UM text is read back, and no unit ID is stored on
            ' this form.
            Dim strunmisattuale = cl.sqlScalar_str_stringaConnCorrente("SELECT UM FROM TabellaUnitaMisura WHERE IDUnitaMisura = '" & intElementoSel & "'", _connectStringBelbeRel())
            txtUmPredefPeso.Text = Trim(strunmisattuale.ToString)
        Catch ex As Exception
        End Try
    End Sub

    '----------------------------------- Elenco delle Categorie -----------------------------------------------
    Private Sub btnElencoCateg_Click(sender As Object, e As EventArgs) Handles btnElencoCateg.Click
        Try
            ' Same pick-then-lookup pattern as the unit picker: reset the shared selection, open
            ' the list, restore the old text if nothing was picked.
            intElementoSel = 0
            Dim categSaved = Trim(txtCategPredef.Text)
            Call AperturaForm.visCategoria()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtCategPredef.Text = categSaved
                Exit Sub
            End If
            Dim ds = MosSQL_tabelle.SQL_DSTabCATEGORIE(intElementoSel)
            ' Every returned row overwrites both fields, so the last row wins; with no rows the ID
            ' and name keep their previous values, while the name has already been trimmed.
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                Dim strIDCateg As String = ds.Tables(0).Rows(i)("IDcategorie")
                Dim strCateg As String = ds.Tables(0).Rows(i)("categoria")
                txtIDCategPredef.Text = strIDCateg
                txtCategPredef.Text = strCateg
            Next i
            ds = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lnkPulisciMagazzinoPredef_Click(sender As Object, e As EventArgs) Handles lnkPulisciMagazzinoPredef.Click
        ' Clears both ID and name, so the default warehouse is left empty rather than set to 0,
        ' unlike the payment-method clear links.
        txtIDMagazzinoPredef.Text = Nothing
        txtMagPredef.Text = Nothing
    End Sub

    Private Sub btnElencoMag_Click(sender As Object, e As EventArgs) Handles btnElencoMag.Click
        Try
            intElementoSel = 0
            Dim magsaved = Trim(txtMagPredef.Text)
            Call AperturaForm.visTabMagazzini()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtMagPredef.Text = magsaved
                Exit Sub
            End If
            ' Looks up the warehouse by the chosen ID and copies IDMagazzino and Magazzino into
            ' the pair of text boxes; last row wins if several come back.
            Dim ds = MosSQL_tabelle.SQL_DSTabMagazzini(intElementoSel)
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                txtIDMagazzinoPredef.Text = ds.Tables(0).Rows(i)("IDMagazzino")
                txtMagPredef.Text = ds.Tables(0).Rows(i)("Magazzino")
            Next i
            ds = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPathArticoliDaOrdinare_Click(sender As Object, e As EventArgs) Handles btnPathArticoliDaOrdinare.Click
        ' The folder is chosen through ImpostaPercorsoCartella, and the text box then shows what
        ' _PathFileRegNoteArtDaOrdinare returns afterwards, so the displayed path reflects that
        ' stored value rather than a dialog result read here.
        ImpostaPercorsoCartella()
        txtPathArticoliDaOrdinare.Text = _PathFileRegNoteArtDaOrdinare()
    End Sub

    Private Sub opzParNoCopiaArt_Click(sender As Object, e As EventArgs)
        ' Hides both path controls without changing the path text they hold.
        btnPathAllegatiArticoli.Visible = False
        txtPathAllegatiImgArticoli.Visible = False
    End Sub

    Private Sub opzParLocaleArt_Click(sender As Object, e As EventArgs) Handles opzParCopyImgLocalArt.Click
        ' Local mode shows the path but hides the browse button, since the folder is fixed under
        ' the program's directory.
        btnPathAllegatiArticoli.Visible = False
        txtPathAllegatiImgArticoli.Visible = True
        ' Builds the folder as program directory + strCartellaArchivio + AllegatiArticoli; e.g. a
        ' program in C:\App with strCartellaArchivio "Archivio" gives
        ' C:\App\Archivio\AllegatiArticoli, created now if missing.
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli") = False Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli")
        End If
        Dim strdiroriginale As String
        strdiroriginale = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli"
        txtPathAllegatiImgArticoli.Text = strdiroriginale
    End Sub

    Private Sub opzParPersonalizzArt_Click(sender As Object, e As EventArgs) Handles opzParCopyImgPathPersonArt.Click
        ' Custom mode shows the browse button and starts from the currently stored
        ' article-attachments path, trimmed.
        btnPathAllegatiArticoli.Visible = True
        txtPathAllegatiImgArticoli.Visible = True
        txtPathAllegatiImgArticoli.Text = Trim(_pathAllegatiArticoli())
    End Sub

    Private Sub btnPathAllegatiArticoli_Click(sender As Object, e As EventArgs) Handles btnPathAllegatiArticoli.Click
        SelectPathImageProduct()
    End Sub

    ''' <summary>
    ''' Lets the user pick a base folder and always works in its AllegatiArticoli subfolder,
    ''' creating it at once so the path written to the text box exists.
    ''' </summary>
    Private Sub SelectPathImageProduct()
        Const folderName As String = "AllegatiArticoli"
        ' Apri un dialogo per selezionare una cartella
        Using dialogoCartella As New FolderBrowserDialog()
            dialogoCartella.Description = "Seleziona una cartella di base per salvare le immagini"

            If dialogoCartella.ShowDialog() = DialogResult.OK Then
                ' Costruzione del percorso completo
                Dim basePath As String = dialogoCartella.SelectedPath
                ' Path.Combine inserts the separator only when needed, so both "D:\" and "D:\Foto"
                ' give a correct subfolder path (D:\AllegatiArticoli, D:\Foto\AllegatiArticoli).
                Dim fullPath As String = Path.Combine(basePath, folderName)

                ' Verifica se la cartella esiste altrimenti crearla
                If Not Directory.Exists(fullPath) Then
                    ' Creating the folder here means it exists even if the settings are later left
                    ' unsaved.
                    Directory.CreateDirectory(fullPath)
                End If

                ' Cartella usata per salvare le immagini
                Dim cartellaImmagini As String = fullPath
                txtPathAllegatiImgArticoli.Text = cartellaImmagini
            End If
        End Using
    End Sub

    Private Sub btnUscitaBanca_Click(sender As Object, e As EventArgs) Handles btnUscitaBanca.Click
        Try
            ' The account picker is opened with this form as argument; its choice is read back
            ' from intElementoSel, where zero means there is nothing to copy.
            Call AperturaForm.visTipoConto("", Me)
            If intElementoSel <> 0 Then
                ' Every row of the result overwrites the three outgoing-bank fields, so with
                ' several rows the last one stays; with none they are unchanged.
                Dim mydsContr = DS_Tab_TipoConto(intElementoSel, Nothing)
                For i = 0 To mydsContr.Tables(0).Rows.Count - 1 Step 1
                    txtCodContropUBanca.Text = mydsContr.Tables(0).Rows(i)("CodContropartita")
                    txtDescrContropUBanca.Text = mydsContr.Tables(0).Rows(i)("Descrizione")
                    txtTipologiaUBanca.Text = mydsContr.Tables(0).Rows(i)("Tipologia")
                Next
                mydsContr = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnEntrataBanca_Click(sender As Object, e As EventArgs) Handles btnEntrataBanca.Click
        Try
            ' Same flow as the outgoing-bank picker, but the chosen account fills the
            ' incoming-bank code, description and type.
            Call AperturaForm.visTipoConto("", Me)
            If intElementoSel <> 0 Then
                Dim mydsContr = DS_Tab_TipoConto(intElementoSel, Nothing)
                For i = 0 To mydsContr.Tables(0).Rows.Count - 1 Step 1
                    txtCodContropEBanca.Text = mydsContr.Tables(0).Rows(i)("CodContropartita")
                    txtDescrContropEBanca.Text = mydsContr.Tables(0).Rows(i)("Descrizione")
                    txtTipologiaEBanca.Text = mydsContr.Tables(0).Rows(i)("Tipologia")
                Next
                mydsContr = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnUscitaCassa_Click(sender As Object, e As EventArgs) Handles btnUscitaCassa.Click
        Try
            ' Same flow as the bank pickers; the selected account fills the outgoing-cash fields.
            Call AperturaForm.visTipoConto("", Me)
            If intElementoSel <> 0 Then
                Dim mydsContr = DS_Tab_TipoConto(intElementoSel, Nothing)
                For i = 0 To mydsContr.Tables(0).Rows.Count - 1 Step 1
                    txtCodContropUCassa.Text = mydsContr.Tables(0).Rows(i)("CodContropartita")
                    txtDescrContropUCassa.Text = mydsContr.Tables(0).Rows(i)("Descrizione")
                    txtTipologiaUCassa.Text = mydsContr.Tables(0).Rows(i)("Tipologia")
                Next
                mydsContr = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnEntrataCassa_Click(sender As Object, e As EventArgs) Handles btnEntrataCassa.Click
        Try
            ' Same flow again, filling the incoming-cash fields from the chosen account.
            Call AperturaForm.visTipoConto("", Me)
            If intElementoSel <> 0 Then
                Dim mydsContr = DS_Tab_TipoConto(intElementoSel, Nothing)
                For i = 0 To mydsContr.Tables(0).Rows.Count - 1 Step 1
                    txtCodContropECassa.Text = mydsContr.Tables(0).Rows(i)("CodContropartita")
                    txtDescrContropECassa.Text = mydsContr.Tables(0).Rows(i)("Descrizione")
                    txtTipologiaECassa.Text = mydsContr.Tables(0).Rows(i)("Tipologia")
                Next
                mydsContr = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbNumDecPrezzi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNumDecPrezzi.SelectedIndexChanged
        ' Any change to the price decimals, total decimals or currency recomputes both sample
        ' formats at once, so the two previews always share the same currency symbol.
        ImpostaFormattazioneImporti()
    End Sub

    Private Sub cmbNumDecTotDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNumDecTotDoc.SelectedIndexChanged
        ImpostaFormattazioneImporti()
    End Sub

    Private Sub cmbValuta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbValuta.SelectedIndexChanged
        ImpostaFormattazioneImporti()
    End Sub

    ''' <summary>
    ''' Rebuilds both format previews from the two decimal combos and the currency combo; an empty
    ''' combo falls back to the stored value from the database instead of the on-screen one.
    ''' </summary>
    Public Sub ImpostaFormattazioneImporti()
        Dim intNumDecPrz As Integer
        Dim intNumDecTotDoc As Integer
        Dim strSimbolo As String
        If Len2(cmbNumDecPrezzi.Text) = 0 Then
            intNumDecPrz = SQL_intNumDecPrz()
        Else
            ' Non-numeric combo text makes Convert.ToInt32 throw, and this method has no handler,
            ' so the exception reaches the caller.
            intNumDecPrz = Convert.ToInt32(cmbNumDecPrezzi.Text)
        End If

        If Len2(cmbNumDecTotDoc.Text) = 0 Then
            intNumDecTotDoc = SQL_intNumDecTotDoc()
        Else
            intNumDecTotDoc = Convert.ToInt32(cmbNumDecTotDoc.Text)
        End If

        ' Matches the exact trimmed display text of the currency entry; e.g. "$ (Dollaro)" gives
        ' "$", and any text not listed gives no symbol at all.
        Select Case Trim(cmbValuta.Text)
            Case "€ (Euro)"
                strSimbolo = "€"
            Case "$ (Dollaro)"
                strSimbolo = "$"
            Case "£ (Sterlina)"
                strSimbolo = "£"
            Case "¥ (Yen)"
                strSimbolo = "¥"

            ' Two entries share the same currency name but produce different symbols, CHF or Fr,
            ' depending on which display text was chosen.
            Case "CHF (Franco Svizzero)"
                strSimbolo = "CHF"
            Case "Fr (Franco Svizzero)"
                strSimbolo = "Fr"
            Case Else
                strSimbolo = ""

        End Select

        ' The same symbol is used for both previews; only the number of decimals differs between
        ' price and document total.
        txtFormattazPrezzo.Text = RicavaFormattazioneNumeri(intNumDecPrz, strSimbolo)
        txtFormattazTotDoc.Text = RicavaFormattazioneNumeri(intNumDecTotDoc, strSimbolo)

    End Sub

    '****************************** BOTTONE RICERCA PERCORSO ARCHIVIO (dove saranno restituiti i file PDF) ***************************************************

    Private Sub btnSalvaPathPDF_Click(sender As Object, e As EventArgs) Handles btnSalvaPathPDF.Click
        Dim pathCompletoStart As String
        Dim Risposta As Integer

        Dim DirScelta As New FolderBrowserDialog
        DirScelta.Description = "Imposta il percorso dei file PDF in: "
        ' ShowDialog's DialogResult is stored as an Integer and compared back against
        ' DialogResult.OK, which works through the enum's underlying value.
        Risposta = DirScelta.ShowDialog()
        If Risposta = DialogResult.OK Then
            pathCompletoStart = DirScelta.SelectedPath
            ' A network path starting with two backslashes gets "\Backup_Documenti" appended
            ' directly, e.g. \\server\share becomes \\server\share\Backup_Documenti.
            If pathCompletoStart.Substring(0, 2) = "\\" Then
                txtPercorsoFilePDF.Text = pathCompletoStart & "\Backup_Documenti"
            Else
                Dim lunghezzaPercorso As Long = Len(pathCompletoStart)

                ' A drive root such as "D:\" already ends with a separator, so only the folder
                ' name is added (D:\Backup_Documenti); "D:\Docs" needs one added
                ' (D:\Docs\Backup_Documenti). Unlike the article folder, nothing is created on
                ' disk here.
                If pathCompletoStart.Substring(lunghezzaPercorso - 1, 1) = "\" Then
                    txtPercorsoFilePDF.Text = pathCompletoStart & "Backup_Documenti"
                Else
                    txtPercorsoFilePDF.Text = pathCompletoStart & "\Backup_Documenti"
                End If
            End If
        End If

    End Sub

    Private Sub opzParNoCopiaDoc_Click(sender As Object, e As EventArgs) Handles opzParNoCopiaDoc.Click
        ' Hides the document-attachment path and its browse button; the text they hold is kept.
        btnPathAllegatiDoc.Visible = False
        txtPathAllegatiDoc.Visible = False
    End Sub

    Private Sub opzParLocaleDoc_Click(sender As Object, e As EventArgs) Handles opzParLocaleDoc.Click
        btnPathAllegatiDoc.Visible = False
        txtPathAllegatiDoc.Visible = True
        ' Fixed local folder for document attachments, program directory + strCartellaArchivio +
        ' AllegatiDoc, created now if it does not exist.
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc") = False Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc")
        End If
        Dim strdiroriginale As String
        strdiroriginale = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
        txtPathAllegatiDoc.Text = strdiroriginale
    End Sub

    Private Sub opzParPersonalizzDoc_Click(sender As Object, e As EventArgs) Handles opzParPersonalizzDoc.Click
        btnPathAllegatiDoc.Visible = True
        txtPathAllegatiDoc.Visible = True
        ' Custom mode starts from the stored document-attachments path, trimmed, and shows the
        ' browse button to change it.
        txtPathAllegatiDoc.Text = Trim(_pathAllegatoDocumenti())

    End Sub

    Private Sub btnPathAllegatiDoc_Click(sender As Object, e As EventArgs) Handles btnPathAllegatiDoc.Click
        Dim pathCompletoStart As String
        Dim Risposta As Integer

        Dim DirScelta As New FolderBrowserDialog
        DirScelta.Description = "Selezionare una Cartella dove Copiare i file "
        Risposta = DirScelta.ShowDialog()
        If Risposta = DialogResult.OK Then
            pathCompletoStart = DirScelta.SelectedPath
            ' Same path-building rules as the PDF folder: network paths get "\AllegatiDoc"
            ' appended, a path ending in a backslash gets "AllegatiDoc" with no extra separator,
            ' any other gets "\AllegatiDoc"; the folder itself is not created here.
            If pathCompletoStart.Substring(0, 2) = "\\" Then
                txtPathAllegatiDoc.Text = pathCompletoStart & "\AllegatiDoc"
            Else
                Dim lunghezzaPercorso As Long = Len(pathCompletoStart)

                If pathCompletoStart.Substring(lunghezzaPercorso - 1, 1) = "\" Then
                    txtPathAllegatiDoc.Text = pathCompletoStart & "AllegatiDoc"
                Else
                    txtPathAllegatiDoc.Text = pathCompletoStart & "\AllegatiDoc"
                End If
            End If
        End If
    End Sub
    '--------------------------------------- Click Bottone Selezione Modalita Pagamento predefinita -----------------------------------

    Private Sub btnModPagPredef1_Click(sender As Object, e As EventArgs) Handles btnModPagPredef1.Click
        Try
            ' Slot 1 of four identical handlers; resetting the shared selection lets a cancelled
            ' picker be told apart from a real choice.
            intElementoSel = 0
            Dim DescrSaved = Trim(txtDescrBtn1ModPagVB.Text)
            Call AperturaForm.visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn1ModPagVB.Text = DescrSaved
                Exit Sub
            End If
            ' The chosen ID is embedded as a quoted literal, e.g. ID 7 gives "WHERE IDModPagamento
            ' = '7'".
            Dim ds = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                txtIDModPag1.Text = ds.Tables(0).Rows(i)("IDModPagamento")
                Dim strDescrBottone = Trim(ds.Tables(0).Rows(i)("descrizione"))
                ' Descriptions are cut to their first 17 characters for the button label, e.g.
                ' "Bonifico bancario 30gg" (22 characters) becomes "Bonifico bancario"; the ID is
                ' stored in full.
                If Len2(strDescrBottone) > 17 Then
                    txtDescrBtn1ModPagVB.Text = strDescrBottone.Substring(0, 17)
                Else
                    txtDescrBtn1ModPagVB.Text = strDescrBottone
                End If

            Next i
            ds = Nothing
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnModPagPredef2_Click(sender As Object, e As EventArgs) Handles btnModPagPredef2.Click
        Try
            ' Same as slot 1 but writes to the slot-2 ID and description boxes.
            intElementoSel = 0
            Dim DescrSaved = Trim(txtDescrBtn2ModPagVB.Text)
            Call AperturaForm.visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn2ModPagVB.Text = DescrSaved
                Exit Sub
            End If
            Dim ds = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                txtIDModPag2.Text = ds.Tables(0).Rows(i)("IDModPagamento")
                Dim strDescrBottone = Trim(ds.Tables(0).Rows(i)("descrizione"))
                ' Same 17-character cut as slot 1, applied to the slot-2 description.
                If Len2(strDescrBottone) > 17 Then
                    txtDescrBtn2ModPagVB.Text = strDescrBottone.Substring(0, 17)
                Else
                    txtDescrBtn2ModPagVB.Text = strDescrBottone
                End If
            Next i
            ds = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnModPagPredef3_Click(sender As Object, e As EventArgs) Handles btnModPagPredef3.Click
        Try
            ' Same as slot 1 but writes to the slot-3 ID and description boxes.
            intElementoSel = 0
            Dim DescrSaved = Trim(txtDescrBtn3ModPagVB.Text)
            Call AperturaForm.visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn3ModPagVB.Text = DescrSaved
                Exit Sub
            End If
            Dim ds = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                txtIDModPag3.Text = ds.Tables(0).Rows(i)("IDModPagamento")
                Dim strDescrBottone = Trim(ds.Tables(0).Rows(i)("descrizione"))
                If Len2(strDescrBottone) > 17 Then
                    txtDescrBtn3ModPagVB.Text = strDescrBottone.Substring(0, 17)
                Else
                    txtDescrBtn3ModPagVB.Text = strDescrBottone
                End If
            Next i
            ds = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnModPagPredef4_Click(sender As Object, e As EventArgs) Handles btnModPagPredef4.Click
        Try
            ' Same as slot 1 but writes to the slot-4 ID and description boxes.
            intElementoSel = 0
            Dim DescrSaved = Trim(txtDescrBtn4ModPagVB.Text)
            Call AperturaForm.visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn4ModPagVB.Text = DescrSaved
                Exit Sub
            End If
            Dim ds = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
                txtIDModPag4.Text = ds.Tables(0).Rows(i)("IDModPagamento")
                Dim strDescrBottone = Trim(ds.Tables(0).Rows(i)("descrizione"))
                If Len2(strDescrBottone) > 17 Then
                    txtDescrBtn4ModPagVB.Text = strDescrBottone.Substring(0, 17)
                Else
                    txtDescrBtn4ModPagVB.Text = strDescrBottone
                End If
            Next i
            ds = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lnkCancModPagPredef1_Click(sender As Object, e As EventArgs) Handles lnkCancModPagPredef1.Click
        ' The Integer 0 is converted to the text "0", so a cleared slot holds ID "0" and an empty
        ' description rather than two empty fields.
        txtIDModPag1.Text = 0
        txtDescrBtn1ModPagVB.Text = Nothing
    End Sub

    Private Sub lnkCancModPagPredef2_Click(sender As Object, e As EventArgs) Handles lnkCancModPagPredef2.Click
        ' Clears slot 2 the same way: ID text "0", description empty.
        txtIDModPag2.Text = 0
        txtDescrBtn2ModPagVB.Text = Nothing
    End Sub

    Private Sub lnkCancModPagPredef3_Click(sender As Object, e As EventArgs) Handles lnkCancModPagPredef3.Click
        ' Clears slot 3 the same way: ID text "0", description empty.
        txtIDModPag3.Text = 0
        txtDescrBtn3ModPagVB.Text = Nothing
    End Sub

    Private Sub lnkCancModPagPredef4_Click(sender As Object, e As EventArgs) Handles lnkCancModPagPredef4.Click
        ' Clears slot 4 the same way: ID text "0", description empty.
        txtIDModPag4.Text = 0
        txtDescrBtn4ModPagVB.Text = Nothing
    End Sub


    Private Sub txtBarcodePartenza_GotFocus(sender As Object, e As EventArgs) Handles txtBarcodePartenza.GotFocus
        ' Highlights the starting-code box while it has focus; LostFocus below restores the
        ' colour.
        Call YellowColor(txtBarcodePartenza)
    End Sub

    Private Sub txtBarcodePartenza_LostFocus(sender As Object, e As EventArgs) Handles txtBarcodePartenza.LostFocus
        Call WhiteColor(txtBarcodePartenza)
    End Sub

    Private Sub cmbTipoBarcode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoBarcode.SelectedIndexChanged
        ' Changing the barcode type reloads its picture, help text and starting code, which
        ' replaces anything typed in the starting-code box.
        SelezionaBarcodePredefinito()
    End Sub

    ''' <summary>
    ''' Only "EAN 13" and "CODE128 B" change the picture and help text; any other type leaves them
    ''' as they were, but the starting code is still reloaded from the database.
    ''' </summary>
    Public Sub SelezionaBarcodePredefinito()

        Dim wCodeEan As String
        If cmbTipoBarcode.Text = "EAN 13" Then
            imgBarcode.BackgroundImage = My.Resources.EAN13
            ' The "numbers only" label is shown just for EAN 13, matching the key filter in
            ' txtBarcodePartenza_KeyPress.
            lblSoloNumeri.Visible = True
            lblInfoBarcode.Text = "Specifiche CODE EAN 13 " & vbCrLf & vbCrLf &
                              "Il codice Code Ean 13 ha una lunghezza fissa di 13 caratteri (solo numeri) ." & vbCrLf &
                              "I primi due numeri  rappresentano il Codice internazionale della nazione: 80=Italia " & vbCrLf &
                              "il tredicesimo è un carattere di controllo risultante da una formula applicata ai 12 caratteri precedenti. " & vbCrLf & vbCrLf &
                              "Il programma consente di creare codici con una lunghezza fissa di 13 caratteri per le etichette con formato minimo 40 x 25"
        ElseIf cmbTipoBarcode.Text = "CODE128 B" Then
            imgBarcode.BackgroundImage = My.Resources.code128
            lblSoloNumeri.Visible = False
            lblInfoBarcode.Text = "Specifiche CODE128 B " & vbCrLf & vbCrLf &
                              "Il codice Code 128 permette di codificare i numeri da 0 a 9, le lettere da A a Z sia maiuscole che minuscole e tutti i caratteri ASCII." & vbCrLf &
                              "Il subset B include tutti i codici standard ASCII, i numeri, le lettere maiuscole e minuscole. " & vbCrLf & vbCrLf &
                              "Il programma consente di creare codici con una lunghezza massima di 13 caratteri per le etichette di formato 60 x 45 "
        End If

        ' Single quotes in the type name are doubled so the text stays one SQL string literal,
        ' e.g. O'X becomes 'O''X'; the CodiceFisso value found for that type becomes the starting
        ' code.
        wCodeEan = cl.sqlScalar_str("SELECT CodiceFisso FROM TabTipiBarcode where Tipo = '" & Replace(Trim(cmbTipoBarcode.Text), "'", "''") & "'")
        txtBarcodePartenza.Text = wCodeEan

    End Sub


    Private Sub txtBarcodePartenza_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcodePartenza.KeyPress
        If cmbTipoBarcode.Text = "EAN 13" Then
            ' For EAN 13 only digits and Backspace (character code 8) get through; any other key
            ' is marked handled and dropped.
            If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = 8) Then e.Handled = True
            Exit Sub
        ElseIf cmbTipoBarcode.Text = "CODE128 B" Then
            ' CODE128 B accepts every key; for any other barcode type the key also passes through,
            ' since no branch handles it.
            e.Handled = False
            Exit Sub
        End If
    End Sub


    '------------------------------- MOUSE CLICK SU ROW DATAGRID ELENCO DOCUMENTI -------------------------------------------------
    Private Sub dgElencoDoc_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoDoc.RowEnter
        ' An empty grid is skipped; otherwise the entered row is handed to SelezionaDOcumentiInDg
        ' and its index is also stored as text in txtRowsEnter.
        If Me.dgElencoDoc.Rows.Count <> 0 Then
            Call SelezionaDOcumentiInDg(e.RowIndex)
            txtRowsEnter.Text = e.RowIndex
        End If

    End Sub

End Class
