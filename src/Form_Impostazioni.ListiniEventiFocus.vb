Imports System.IO
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Graphics

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every cell the grid paints. For data rows it colours the whole row's text dark blue
    ''' when the "abilitato" cell is true and gray otherwise, and it pins row 0. It then re-styles
    ''' the two VAT-association columns of every row, not just the row being formatted, so their
    ''' backgrounds always follow the current values whichever cell raised the event; the cost of
    ''' each call therefore grows with the row count.
    ''' </summary>
    Private Sub dgListiniPrezzi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgListiniPrezzi.CellFormatting
        Dim righySel As Integer = e.RowIndex
        ' RowIndex is -1 for the column header row, which has no "abilitato" cell to read.
        If righySel >= 0 Then 'gestite le intestazioni
            Dim riga As DataGridViewRow = dgListiniPrezzi.Rows(righySel)
            ' The cell value is converted implicitly to Boolean, so the row colour depends only on
            ' this column.
            Dim val_opzione As Boolean = dgListiniPrezzi("abilitato", righySel).Value

            ' Row 0 is forced on every formatting pass: its cell at index 6 ("abilitato", read above) is
            ' made read-only and set back to True when it is not, so the user can never clear it for the
            ' first row. Mono repaints a cell for every value written, even an equal one.
            If righySel = 0 Then
                dgListiniPrezzi.Rows(righySel).Cells(6).ReadOnly = True
                If Not val_opzione Then dgListiniPrezzi.Rows(righySel).Cells(6).Value = True
            End If

            If val_opzione Then
                riga.DefaultCellStyle.ForeColor = Color.DarkBlue
            Else
                riga.DefaultCellStyle.ForeColor = Color.Gray
            End If

        End If


        ' "Non Associata" is the exact text MOdificaAliquotaInDg writes when a row has VAT ID 0,
        ' so such rows get a Gainsboro description cell.
        For i As Integer = 0 To dgListiniPrezzi.Rows.Count - 1
            'colora la descrizione dell'aliq. iva associata in base se è presente o meno la colonna dell'aliquota iva 
            If dgListiniPrezzi.Rows(i).Cells("nCol_DescrIvaAssociata").Value = "Non Associata" Then 'aliq iva non associata
                dgListiniPrezzi.Rows(i).Cells("nCol_DescrIvaAssociata").Style.BackColor = Color.Gainsboro
            Else
                dgListiniPrezzi.Rows(i).Cells("nCol_DescrIvaAssociata").Style.BackColor = Color.White
            End If

            'nCol_associaAliqIva
            If dgListiniPrezzi.Rows(i).Cells("nCol_associaAliqIva").Value = False Then
                dgListiniPrezzi.Rows(i).Cells("nCol_associaAliqIva").Style.BackColor = Color.Gainsboro
            Else
                dgListiniPrezzi.Rows(i).Cells("nCol_associaAliqIva").Style.BackColor = Color.White
            End If

        Next i
    End Sub

    ''' <summary>
    ''' Normalises a cell after editing ends. The edited cell is read from CurrentCell, which at
    ''' this point is still the cell just left. Column index 4 is mapped to a combo-list position.
    ''' The markup and discount columns are cleaned into numbers and written back as formatted text.
    ''' Every other column is left as typed.
    ''' </summary>
    Private Sub dgListiniPrezzi_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellEndEdit

        Dim currentCell As DataGridViewCell
        Dim intIndex As Integer
        Dim col_ricarico As Integer
        Dim colSconto As Integer
        Dim sconto As Single
        Dim ricarico As Decimal

        With dgListiniPrezzi
            currentCell = .CurrentCell
            Dim colonnaSel As Integer = currentCell.ColumnIndex
            Dim rigaSel As Integer = currentCell.RowIndex
            ' FnumCol turns column names into indexes so they can be compared with the integer
            ' ColumnIndex below.
            col_ricarico = FnumCol(dgListiniPrezzi, "col_ricarico")
            colSconto = FnumCol(dgListiniPrezzi, "col_sconto")


            ' For the column at index 4, the typed value is looked up in the Items of the
            ' "PrezzoBase" combo column, and its position is stored in column 5 of the same row;
            ' IndexOf gives -1 when the value is not in the list. Exit Sub keeps the numeric
            ' clean-up below from running.
            If colonnaSel = 4 Then
                Dim objcDataGridViewCol As New DataGridViewComboBoxColumn
                intIndex = CType(dgListiniPrezzi.Columns("PrezzoBase"), DataGridViewComboBoxColumn).Items.IndexOf(currentCell.Value)
                dgListiniPrezzi(5, rigaSel).Value = intIndex
                Exit Sub
            End If

            'SE LA COLONNA ATTIVA CORRISPONDE A: col_ricarico O col_sconto
            If colonnaSel = col_ricarico Then
                ' An empty markup cell becomes 0 rather than reaching the numeric conversion.
                If Len2(currentCell.Value) = 0 Then
                    ricarico = 0
                Else
                    ' Periods become commas so the string converts under a comma-decimal culture:
                    ' typing 12.5 leaves "12,5", which converts to 12.5 and is written back by
                    ' FormatNumber as "12,50".
                    currentCell.Value = currentCell.Value.ToString.Replace(".", ",")
                    ' A lone separator has no digits to convert, so it is treated as 0.
                    If currentCell.Value = "," Then
                        ricarico = 0
                    Else
                        ' The cell's text is converted implicitly to Decimal using the current
                        ' culture's separators.
                        ricarico = dgListiniPrezzi.Item(col_ricarico, rigaSel).Value
                    End If

                End If
                ' The cell ends up holding the formatted string with two decimals, not a number.
                dgListiniPrezzi.Item(col_ricarico, rigaSel).Value = FormatNumber(ricarico, 2)
            ElseIf colonnaSel = colSconto Then

                ' Same clean-up as the markup branch, but the discount is held as a Single.
                If Len2(currentCell.Value) = 0 Then
                        sconto = 0
                    Else
                        currentCell.Value = currentCell.Value.ToString.Replace(".", ",")
                        If currentCell.Value = "," Then
                            sconto = 0
                        Else
                            sconto = dgListiniPrezzi.Item(colSconto, rigaSel).Value
                        End If

                    End If
                    ' Discounts keep one decimal: an entry of 7 is written back as "7,0" on a
                    ' comma-decimal culture.
                    dgListiniPrezzi.Item(colSconto, rigaSel).Value = FormatNumber(sconto, 1)

                End If
        End With

    End Sub

    ''' <summary>
    ''' Opens FormAggPath modally, owned by this form and set to work on the folder named
    ''' "FatturePAFileXML"; control returns here only when that dialog closes.
    ''' </summary>
    Private Sub lnkPathFileFatturePA_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPathFileFatturePA.LinkClicked
        Dim formAggPath As New FormAggPath With {
            .Owner = Me,
            .NomeCartella = "FatturePAFileXML"
        }
        formAggPath.ShowDialog()
    End Sub

    ''' <summary>
    ''' The grid reuses one editing TextBox for every text cell. Any KeyPress filter left from a
    ''' previous cell is therefore removed first, and it is attached again only when the cell being
    ''' edited is in the markup or discount column; other columns accept any key.
    ''' </summary>
    Private Sub dgListiniPrezzi_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgListiniPrezzi.EditingControlShowing
        Dim col_ricarico As Integer
        Dim colSconto As Integer
        Dim colModifica As Integer = dgListiniPrezzi.CurrentCell.ColumnIndex
        col_ricarico = FnumCol(dgListiniPrezzi, "col_ricarico")
        colSconto = FnumCol(dgListiniPrezzi, "col_sconto")
        ' TryCast yields Nothing for non-text editors such as combo cells, and those skip the
        ' removal.
        Dim editBox As TextBox = TryCast(e.Control, TextBox)
        If editBox IsNot Nothing Then
            RemoveHandler editBox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
        End If
        If colModifica = col_ricarico Or colModifica = colSconto Then 'elimina le lettere senza comparire nella casella di testo sullo schermo 
            'afffinchè le virgole siano accettare devvono 
            'avere le impostazioni internazionali della tastiera impostate su i, se sonp s) l'underscore non fuinzia
            Dim txtBox As TextBox = DirectCast(e.Control, TextBox)
            AddHandler txtBox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the markup and discount editors. Digits pass, as do backspace (8),
    ''' comma (44), period (46) and the control codes 3, 22 and 24 (Ctrl+C, Ctrl+V, Ctrl+X); every
    ''' other key is replaced by character code 0. A period is turned into a comma, and a second
    ''' comma is refused.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim txtBox As TextBox = DirectCast(sender, TextBox)

        ' This handler adds one more copy of itself here, and the RemoveHandler at the end takes
        ' one copy off, so the number of subscriptions made by EditingControlShowing is unchanged
        ' when the sub returns.
        AddHandler txtBox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        ' Codes under 48 ('0') are refused unless listed. Codes from 48 upward go to the Else
        ' branch, where anything over 57 ('9') is refused. Typing "a" (97) or a space (32)
        ' therefore gives 0.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If
        ' This runs after the range test, which the period already passed, so both decimal keys
        ' end up as a comma.
        If e.KeyChar = "." Then KeyAscii = 44
        ' Only one comma is allowed per value: typing a comma into "12,5" is refused. The check
        ' looks at the whole text, including any selected part about to be replaced.
        If KeyAscii = 44 And txtBox.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If

        ' Ctrl+V (22) is kept only when the clipboard text passes IsNumeric, which follows the
        ' current culture.
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
        RemoveHandler txtBox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
    End Sub

    ''' <summary>
    ''' Writes the VAT association chosen elsewhere into row numRiga. An ID of 0 stores the "Non
    ''' Associata" text and ID 0, which CellFormatting then shows on a grey background. Any other ID
    ''' stores the given description and ID together, so both cells stay consistent. numRiga must be
    ''' a valid row index of the grid.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(int_IDCodIva As Integer, DescrAliqIva As String, numRiga As Integer)
        'Sub collegata alla form di modifica aliquota durante l'associazione dei listini alle aliquote iva  

        If int_IDCodIva = 0 Then
            dgListiniPrezzi("nCol_DescrIvaAssociata", numRiga).Value = "Non Associata"
            dgListiniPrezzi("nCol_IDCodIvaAssociata", numRiga).Value = 0
        Else
            dgListiniPrezzi("nCol_DescrIvaAssociata", numRiga).Value = DescrAliqIva
            dgListiniPrezzi("nCol_IDCodIvaAssociata", numRiga).Value = int_IDCodIva
        End If

    End Sub

    ''' <summary>
    ''' Opens the VAT-rate editor on a double-click in the VAT description column, but only when
    ''' that cell is selected and the row's nCol_associaAliqIva flag is True. Any exception, such as
    ''' one from a missing current cell, is caught and ignored, so a failed double-click does
    ''' nothing.
    ''' </summary>
    Private Sub dgListiniPrezzi_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellDoubleClick
        'in questa maniera ottengo l indice di colonna della colonna 
        Dim rigaSel As Integer
        Try
            Dim colonnaSel As Integer = dgListiniPrezzi.CurrentCell.ColumnIndex
            Dim riga As DataGridViewRow = dgListiniPrezzi.Rows(rigaSel)
            Dim col_DescrIvaAssociata As String = FnumCol(dgListiniPrezzi, "nCol_DescrIvaAssociata")
            'in questa maniera ottengo l'effettivo indice della colonna e aliquota iva associata
            If colonnaSel = col_DescrIvaAssociata Then
                ' The real row index is taken from CurrentRow only once the column test passes.
                rigaSel = dgListiniPrezzi.CurrentRow.Index
                If dgListiniPrezzi.Rows(rigaSel).Cells("nCol_DescrIvaAssociata").Selected = True Then
                    ' The current VAT ID is read before the dialog opens, so the editor starts
                    ' from the row's present association.
                    Dim id_key_iva As Integer = dgListiniPrezzi("nCol_IDCodIvaAssociata", rigaSel).Value
                    If dgListiniPrezzi("nCol_associaAliqIva", rigaSel).Value = True Then
                        'richiamera la form che mi modifica il codice dell aliquota 
                        Dim frmModAliq As New frmModAliquote() With {
                            .Owner = Me
                        }
                        'passo il controlli e la riga del listini base
                        frmModAliq.Inizializza(Me, id_key_iva, rigaSel)
                        ' The editor receives this form, the ID and the row index, which are the
                        ' same values MOdificaAliquotaInDg takes to write the result back.
                        frmModAliq.ShowDialog()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    'popola combo listino predefinito preventivo fatture
    Public Sub PopolaListPredefFatt()
        'variabili di appoggio
        Dim Abilitato As Boolean = True

        ' Concatenating the Boolean gives the filter text " AND abilitato = 'True'", so only
        ' enabled price lists are loaded.
        Dim dsListini As DataSet = ModSQL_TabListiniDescrizione.SQL_DSTabListiniDescrizione(" AND abilitato = '" & Abilitato & "'")
        ' The combo shows each list's Descrizione, and its SelectedValue is the matching
        ' IDListino.
        cmbListinoPredef.DataSource = dsListini.Tables("TabListiniDescrizione")
        cmbListinoPredef.DisplayMember = "Descrizione"
        cmbListinoPredef.ValueMember = "IDListino"
    End Sub


    Private Sub lblCancPagPredefVB_Click(sender As Object, e As EventArgs)
        ' Clearing the text leaves no default payment shown in the combo.
        cmbPagPredefVB.Text = Nothing
    End Sub

    ''' <summary>
    ''' Builds the attachments folder path under the application directory and the archive folder
    ''' named by Mod_CreaFileConfig.strCartellaArchivio. It creates the folder, and any missing
    ''' parent, when absent, then shows the path. Running it again changes nothing on disk once the
    ''' folder exists.
    ''' </summary>
    Private Sub lnk_PAthAllegatiPredef_Click(sender As Object, e As EventArgs)
        Dim IntpathAnagra As String
        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\" & "Allegati") Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\" & "Allegati")
        End If
        IntpathAnagra = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\" & "Allegati"
        txtPathAllegatiDoc.Text = IntpathAnagra
    End Sub

    ''' <summary>
    ''' Closes straight away; this handler writes nothing from the form anywhere.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Si chiude immediatamente
        Me.Close()
    End Sub

    ''' <summary>
    ''' The four lot and serial options follow the checkbox: enabled when it is checked, disabled
    ''' otherwise.
    ''' </summary>
    Private Sub chkAbiitaLottiSeriali_Click(sender As Object, e As EventArgs) Handles chkAbiitaLottiSeriali.Click
        If Not chkAbiitaLottiSeriali.Checked Then
            opzDataProduzLotto.Enabled = False
            opzInsLottoConScadImmediata.Enabled = False
            opzCaricoRapArtConSeriale.Enabled = False
            lnkImpostaBarcodeSeriale.Enabled = False
        Else
            opzDataProduzLotto.Enabled = True
            opzInsLottoConScadImmediata.Enabled = True
            opzCaricoRapArtConSeriale.Enabled = True
            lnkImpostaBarcodeSeriale.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the sample grid used to preview document colours with three fixed rows. The values are
    ''' written to rows 0, 1 and 2 by index, so the grid is expected to start empty; otherwise the
    ''' new rows stay blank and the first three are overwritten.
    ''' </summary>
    Public Sub PopolaDGTest()
        dgTestDoc.Rows.Add()
        'riga prima inserimento valore in colonna zero
        dgTestDoc.Item("colonna1", 0).Value = "AA0001"
        dgTestDoc.Item("colonna2", 0).Value = "Articolo 1"
        dgTestDoc.Item("colonna3", 0).Value = "10,00"
        dgTestDoc.Rows.Add()
        dgTestDoc.Item("colonna1", 1).Value = "BB0002"
        dgTestDoc.Item("colonna2", 1).Value = "Articolo 2"
        dgTestDoc.Item("colonna3", 1).Value = "20,00"
        dgTestDoc.Rows.Add()
        dgTestDoc.Item("colonna1", 2).Value = "CC0003"
        dgTestDoc.Item("colonna2", 2).Value = "Articolo 3"
        dgTestDoc.Item("colonna3", 2).Value = "30,00"
    End Sub

    ''' <summary>
    ''' BackgroundColor paints only the grid area not covered by cells; cancelling the dialog leaves
    ''' it unchanged.
    ''' </summary>
    Private Sub lnkColoreSfondoDoc_Click(sender As Object, e As EventArgs) Handles lnkColoreSfondoDoc.Click
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            dgTestDoc.BackgroundColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Sets the default back colour of all rows' cells, which is what the preview rows show.
    ''' </summary>
    Private Sub lnkColoreSfondoRighe_Click(sender As Object, e As EventArgs) Handles lnkColoreSfondoRighe.Click
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            dgTestDoc.RowsDefaultCellStyle.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub lnk_ColPredefDgDoc_Click(sender As Object, e As EventArgs) Handles lnk_ColPredefDgDoc.Click
        ' alcol documento imposto il colore dello sfondo dell'intero foglio
        'al rowdefault definisco il colore dello sfondo delle colonne
        dgTestDoc.BackgroundColor = Color.FromName("HighlightText")
        ' Both defaults are named known colours: HighlightText for the grid area and GhostWhite
        ' for the rows.
        dgTestDoc.RowsDefaultCellStyle.BackColor = Color.FromName("GhostWhite")
    End Sub


    ''' <summary>
    ''' Lists the banks belonging to the company itself, which the code filters with IDAnagrafica 0,
    ''' in a modal DlgBanche with its panAggInDoc panel hidden. intElementoSel is reset first, as in
    ''' the other lookup buttons, so no earlier choice carries over.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        'la banca appartiene all'azienda
        intElementoSel = 0
        Dim DlgBanche1 As New DlgBanche With {
            .Owner = Me,
            .Text = My.Application.Info.Title & " - Elenco Banche "
        }
        DlgBanche1.FiltraBanche(Me, 0) 'tutte le banche dell'azienda corrente filtrandoo per idanagra = 0
        DlgBanche1.panAggInDoc.Visible = False
        DlgBanche1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the company's default bank, meaning rows of TabBanche with IDAnagrafica 0 and
    ''' Predefinito 'True'. The name and the IBAN come from two separate scalar queries with the
    ''' same filter, and each result is trimmed before display.
    ''' </summary>
    Public Sub DatiBancaPredefinita()

        'variabili di appoggio
        Dim Predefinito As Boolean = True
        Dim sqlQuery As String = "SELECT NomeBanca FROM TabBanche WHERE IDAnagrafica = '" & 0 & "' AND Predefinito = '" & Predefinito & "'"
        Dim NomeBanca As String = cl.sqlScalar_str(sqlQuery)

        sqlQuery = "SELECT IBAN FROM TabBanche WHERE IDAnagrafica = '" & 0 & "' AND Predefinito = '" & Predefinito & "'"
        Dim CodIban As String = cl.sqlScalar_str(sqlQuery)

        txtBanca.Text = Trim(NomeBanca)
        txtCodIBAN.Text = Trim(CodIban)
    End Sub

    ''' <summary>
    ''' Lets the user pick a logo image. On OK, the PictureBox loads the file from its path through
    ''' ImageLocation, and the full path and the bare file name go into their text boxes. Exceptions
    ''' raised while doing so are rethrown to the caller.
    ''' </summary>
    Private Sub btnApriFile_Click(sender As Object, e As EventArgs) Handles btnApriFile.Click

        'apre file per scegliere il logo 
        Dim dlgApriLogo = OpenFileDialog1

        With dlgApriLogo
            .FileName = ""
            ' Filter entries come in description|pattern pairs; FilterIndex 1 selects the first
            ' pair, so jpg files are offered by default.
            .Filter = "jpg files (*.jpg)|*.jpg|bmp files (*.bmp)|*.bmp|gif files (*.gif)|*.gif| All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim sNomeFile As String = OpenFileDialog1.FileName 'path file
                Dim sNome As String = OpenFileDialog1.SafeFileName  'nome file

                ' In Visual Basic a String compared with Nothing is also equal when it is empty,
                ' so an empty file name exits without changes.
                If sNomeFile = Nothing Then
                    Exit Sub
                Else
                    If sNomeFile <> Nothing Then
                        imgLogo.ImageLocation = (sNomeFile)  'carica il file scelto
                        txtPathFIleLogo.Text = sNomeFile
                        txtNomeFileLogo.Text = sNome
                    Else
                        imgLogo.ImageLocation = Nothing
                    End If

                    If opzCopiaLogoLocale.Checked Then
                        'copia del file nella directory dell'applicazione 
                    End If
                End If
            Catch ex As Exception
                Throw ex

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears the logo path, file name and preview together so they never disagree.
    ''' </summary>
    Private Sub btnDelImage_Click(sender As Object, e As EventArgs) Handles btnDelImage.Click
        'cancella il path e il logo 
        txtPathFIleLogo.Text = Nothing
        txtNomeFileLogo.Text = Nothing
        imgLogo.ImageLocation = Nothing

    End Sub

    ''' <summary>
    ''' Switches where the logo is taken from. When checked, the file name from _nomeFileLogo() is
    ''' looked for in the AllegatiImmagini folder under the archive folder; if the file is missing,
    ''' the path box shows a prompt and no image, otherwise the file is loaded. When unchecked, the
    ''' path saved in the current company's PathFileLogo field is used instead.
    ''' </summary>
    Private Sub opzCopiaLogoLocale_Click(sender As Object, e As EventArgs) Handles opzCopiaLogoLocale.Click
        Dim PathLogo As String
        Dim NomeLOgoLocale As String
        'copia del file nella directory dell'applicazione 
        If opzCopiaLogoLocale.Checked Then

            'reset txtPathFIleLogo
            txtPathFIleLogo.Text = Nothing
            ' The path box and preview are cleared first, so a failed lookup shows no previous
            ' logo.
            imgLogo.ImageLocation = Nothing
            NomeLOgoLocale = Trim(_nomeFileLogo())
            txtPathFIleLogo.Text = NomeLOgoLocale
            ' With a name of logo.jpg, for example, the path is the application folder, then
            ' strCartellaArchivio, then AllegatiImmagini\logo.jpg.
            PathLogo = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\" & "AllegatiImmagini" & "\" & NomeLOgoLocale
            If File.Exists(PathLogo) = False Then
                txtPathFIleLogo.Text = "Scegliere il logo... "
                imgLogo.ImageLocation = Nothing
                Exit Sub
            Else
                'carica da path 
                txtPathFIleLogo.Text = NomeLOgoLocale
                imgLogo.ImageLocation = PathLogo
            End If

        Else
            'legge dal db il logo 
            Dim dsAzienda As DataSet = ModSQL_TabAZIENDA.DSAziendaCorrente()
            ' With several rows, the last one decides what is shown.
            For indiceRec = 0 To dsAzienda.Tables(0).Rows.Count - 1
                ' A DBNull path means no logo is stored, so both the box and the preview are
                ' emptied.
                If dsAzienda.Tables(0).Rows(indiceRec).Item("PathFileLogo") Is DBNull.Value Then
                    'se contiene un valore DBNULL allora fa apparire una casella di testo vuota
                    txtPathFIleLogo.Text = Nothing
                    imgLogo.ImageLocation = Nothing
                Else
                    'carica il file indicato nel db 
                    txtPathFIleLogo.ForeColor = Control.DefaultForeColor
                    ' The same stored path serves both as the displayed text and as the location
                    ' the PictureBox loads the image from.
                    txtPathFIleLogo.Text = dsAzienda.Tables(0).Rows(indiceRec).Item("PathFileLogo")
                    imgLogo.ImageLocation = dsAzienda.Tables(0).Rows(indiceRec).Item("PathFileLogo")
                End If
            Next

        End If

    End Sub

    'gestione colore controlli
    Private Sub txtRagSociale_GotFocus(sender As Object, e As EventArgs) Handles txtRagSociale.GotFocus
        ' Each text field here has a GotFocus handler calling YellowColor and a LostFocus handler
        ' calling WhiteColor on the same control, marking the field being edited; a new field
        ' needs both handlers to match.
        YellowColor(txtRagSociale)
    End Sub

    Private Sub txtRagSociale_LostFocus(sender As Object, e As EventArgs) Handles txtRagSociale.LostFocus
        WhiteColor(txtRagSociale)
    End Sub

    Private Sub txtPIVA_GotFocus(sender As Object, e As EventArgs) Handles txtPIVA.GotFocus
        YellowColor(txtPIVA)
    End Sub

    Private Sub txtPIVA_LostFocus(sender As Object, e As EventArgs) Handles txtPIVA.LostFocus
        WhiteColor(txtPIVA)
    End Sub

    Private Sub txtIndirizzo_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.GotFocus
        YellowColor(txtIndirizzo)
    End Sub

    Private Sub txtIndirizzo_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.LostFocus
        WhiteColor(txtIndirizzo)
    End Sub

    Private Sub txtCittà_GotFocus(sender As Object, e As EventArgs) Handles txtCittà.GotFocus
        YellowColor(txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(sender As Object, e As EventArgs) Handles txtCittà.LostFocus
        WhiteColor(txtCittà)
    End Sub

    Private Sub txtCAP_GotFocus(sender As Object, e As EventArgs) Handles txtCAP.GotFocus
        YellowColor(txtCAP)
    End Sub

    Private Sub txtCAP_LostFocus(sender As Object, e As EventArgs) Handles txtCAP.LostFocus
        WhiteColor(txtCAP)
    End Sub

    Private Sub txtNazione_GotFocus(sender As Object, e As EventArgs) Handles txtNazione.GotFocus
        YellowColor(txtNazione)
    End Sub

    Private Sub txtNazione_LostFocus(sender As Object, e As EventArgs) Handles txtNazione.LostFocus
        WhiteColor(txtNazione)
    End Sub

    Private Sub txtCodNazione_GotFocus(sender As Object, e As EventArgs) Handles txtCodNazione.GotFocus
        YellowColor(txtCodNazione)
    End Sub

    ''' <summary>
    ''' Country lookup. intElementoSel is cleared, visStati shows the list, and the selection comes
    ''' back in intElementoSel. With no selection the old text is put back; otherwise the country's
    ''' description and ISO code are read from Tab_CodiciISOStati by IDStato. Any error is caught
    ''' and ignored.
    ''' </summary>
    Private Sub btnNazioneD2_Click(sender As Object, e As EventArgs) Handles btnNazioneD2.Click

        Try
            Dim descr_old As String
            intElementoSel = 0
            descr_old = Trim(txtNazione.Text)
            visStati()
            ' For an Integer, Nothing is 0, so both tests check the same thing: nothing was
            ' chosen.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtNazione.Text = descr_old
            Else
                'carichiamo nella label il valore della nazione
                txtNazione.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_CodiciISOStati WHERE IDStato = '" & intElementoSel & "'"))
                ' Both queries use the same IDStato, so the description and the code come from one
                ' country.
                txtCodNazione.Text = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE IDStato = '" & intElementoSel & "'"))
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCodNazione_LostFocus(sender As Object, e As EventArgs) Handles txtCodNazione.LostFocus
        WhiteColor(txtCodNazione)
    End Sub

    Private Sub txtPr_GotFocus(sender As Object, e As EventArgs) Handles txtPr.GotFocus
        YellowColor(txtPr)
    End Sub

    Private Sub txtPr_LostFocus(sender As Object, e As EventArgs) Handles txtPr.LostFocus
        WhiteColor(txtPr)
    End Sub

    Private Sub txtTelefono1_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono1.GotFocus
        YellowColor(txtTelefono1)
    End Sub

    Private Sub txtTelefono1_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono1.LostFocus
        WhiteColor(txtTelefono1)
    End Sub

    Private Sub txtFax_GotFocus(sender As Object, e As EventArgs) Handles txtFax.GotFocus
        YellowColor(txtFax)
    End Sub

    Private Sub txtFax_LostFocus(sender As Object, e As EventArgs) Handles txtFax.LostFocus
        WhiteColor(txtFax)
    End Sub

    Private Sub txtEmail_GotFocus(sender As Object, e As EventArgs) Handles txtEmail.GotFocus
        YellowColor(txtEmail)
    End Sub

    Private Sub txtEmail_LostFocus(sender As Object, e As EventArgs) Handles txtEmail.LostFocus
        WhiteColor(txtEmail)
    End Sub

    Private Sub txtSitoWeb_GotFocus(sender As Object, e As EventArgs) Handles txtSitoWeb.GotFocus
        YellowColor(txtSitoWeb)
    End Sub

    Private Sub txtSitoWeb_LostFocus(sender As Object, e As EventArgs) Handles txtSitoWeb.LostFocus
        WhiteColor(txtSitoWeb)
    End Sub

    Private Sub txtIndirizzo_Sede1_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_Sede1.GotFocus
        YellowColor(txtIndirizzo_Sede1)
    End Sub

    Private Sub txtIndirizzo_Sede1_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_Sede1.LostFocus
        WhiteColor(txtIndirizzo_Sede1)
    End Sub

    Private Sub txtCittà_Sede1_GotFocus(sender As Object, e As EventArgs) Handles txtCittà_Sede1.GotFocus
        YellowColor(txtCittà_Sede1)
    End Sub

    Private Sub txtCittà_Sede1_LostFocus(sender As Object, e As EventArgs) Handles txtCittà_Sede1.LostFocus
        WhiteColor(txtCittà_Sede1)
    End Sub

    Private Sub txtProvincia_Sede1_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia_Sede1.GotFocus
        YellowColor(txtProvincia_Sede1)
    End Sub

    Private Sub txtProvincia_Sede1_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia_Sede1.LostFocus
        WhiteColor(txtProvincia_Sede1)
    End Sub

    Private Sub txtCAP_Sede1_GotFocus(sender As Object, e As EventArgs) Handles txtCAP_Sede1.GotFocus
        YellowColor(txtCAP_Sede1)
    End Sub

    Private Sub txtCAP_Sede1_LostFocus(sender As Object, e As EventArgs) Handles txtCAP_Sede1.LostFocus
        WhiteColor(txtCAP_Sede1)
    End Sub

    Private Sub TxtTelefono2_GotFocus(sender As Object, e As EventArgs) Handles TxtTelefono2.GotFocus
        YellowColor(TxtTelefono2)
    End Sub

    Private Sub TxtTelefono2_LostFocus(sender As Object, e As EventArgs) Handles TxtTelefono2.LostFocus
        WhiteColor(TxtTelefono2)
    End Sub

    ''' <summary>
    ''' The handler name differs from the control, but the Handles clause ties it to
    ''' txtTelefono_Sede1.
    ''' </summary>
    Private Sub txtTel1SedeOp_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono_Sede1.GotFocus
        YellowColor(txtTelefono_Sede1)
    End Sub

    Private Sub txtTel1SedeOp_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono_Sede1.LostFocus
        WhiteColor(txtTelefono_Sede1)
    End Sub

    Private Sub txtFax_Sede1_GotFocus(sender As Object, e As EventArgs) Handles txtFax_Sede1.GotFocus
        YellowColor(txtFax_Sede1)
    End Sub

    Private Sub txtFax_Sede1_LostFocus(sender As Object, e As EventArgs) Handles txtFax_Sede1.LostFocus
        WhiteColor(txtFax_Sede1)
    End Sub

    Private Sub txtCF_GotFocus(sender As Object, e As EventArgs) Handles txtCF.GotFocus
        YellowColor(txtCF)
    End Sub

    Private Sub txtCF_LostFocus(sender As Object, e As EventArgs) Handles txtCF.LostFocus
        WhiteColor(txtCF)
    End Sub

    Private Sub txtNumCCIAA_GotFocus(sender As Object, e As EventArgs) Handles txtNumCCIAA.GotFocus
        YellowColor(txtNumCCIAA)
    End Sub

    Private Sub txtNumCCIAA_LostFocus(sender As Object, e As EventArgs) Handles txtNumCCIAA.LostFocus
        WhiteColor(txtNumCCIAA)
    End Sub

    Private Sub txtAttività_GotFocus(sender As Object, e As EventArgs) Handles txtAttività.GotFocus
        YellowColor(txtAttività)
    End Sub

    Private Sub txtAttività_LostFocus(sender As Object, e As EventArgs) Handles txtAttività.LostFocus
        WhiteColor(txtAttività)
    End Sub

    Private Sub txtAmministratore_GotFocus(sender As Object, e As EventArgs) Handles txtAmministratore.GotFocus
        YellowColor(txtAmministratore)
    End Sub

    Private Sub txtAmministratore_LostFocus(sender As Object, e As EventArgs) Handles txtAmministratore.LostFocus
        WhiteColor(txtAmministratore)
    End Sub

    Private Sub txtCodAzienda_GotFocus(sender As Object, e As EventArgs) Handles txtCodAzienda.GotFocus
        YellowColor(txtCodAzienda)
    End Sub

    Private Sub txtCodAzienda_LostFocus(sender As Object, e As EventArgs) Handles txtCodAzienda.LostFocus
        WhiteColor(txtCodAzienda)
    End Sub

    Private Sub txtIndirizzo_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_Sede2.GotFocus
        YellowColor(txtIndirizzo_Sede2)
    End Sub

    Private Sub txtIndirizzo_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_Sede2.LostFocus
        WhiteColor(txtIndirizzo_Sede2)
    End Sub

    Private Sub txtCittà_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtCittà_Sede2.GotFocus
        YellowColor(txtCittà_Sede2)
    End Sub

    Private Sub txtCittà_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtCittà_Sede2.LostFocus
        WhiteColor(txtCittà_Sede2)
    End Sub

    Private Sub txtProvincia_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia_Sede2.GotFocus
        YellowColor(txtProvincia_Sede2)
    End Sub

    Private Sub txtProvincia_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia_Sede2.LostFocus
        WhiteColor(txtProvincia_Sede2)
    End Sub

    Private Sub txtCap_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtCap_Sede2.GotFocus
        YellowColor(txtCap_Sede2)
    End Sub

    Private Sub txtCap_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtCap_Sede2.LostFocus
        WhiteColor(txtCap_Sede2)
    End Sub

    Private Sub txtTelefono_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono_Sede2.GotFocus
        YellowColor(txtTelefono_Sede2)
    End Sub

    Private Sub txtTelefono_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono_Sede2.LostFocus
        WhiteColor(txtTelefono_Sede2)
    End Sub

    Private Sub txtFax_Sede2_GotFocus(sender As Object, e As EventArgs) Handles txtFax_Sede2.GotFocus
        YellowColor(txtFax_Sede2)
    End Sub

    Private Sub txtFax_Sede2_LostFocus(sender As Object, e As EventArgs) Handles txtFax_Sede2.LostFocus
        WhiteColor(txtFax_Sede2)
    End Sub

    ''' <summary>
    ''' Default VAT rate lookup, following the same pattern as the country button. visCodiciIva(Me)
    ''' sets intElementoSel; an unchanged 0 restores the old text, and otherwise the chosen code is
    ''' loaded by ID. Errors are swallowed.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try

            Dim descr_old As String
            intElementoSel = 0
            descr_old = Trim(txtAliqIvaPredef.Text)
            visCodiciIva(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtAliqIvaPredef.Text = descr_old
            Else
                'dopo la maschera rivisualizzo tutto
                Dim dsCodiciIva As DataSet = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(intElementoSel)
                Dim indiceRec As Integer
                ' When more than one row is returned, the last row's ID and description win.
                For indiceRec = 0 To dsCodiciIva.Tables(0).Rows.Count - 1
                    txtIDCodIva.Text = dsCodiciIva.Tables(0).Rows(indiceRec).Item("IDCodiceIva")
                    txtAliqIvaPredef.Text = dsCodiciIva.Tables(0).Rows(indiceRec).Item("Descrizione")
                Next
                dsCodiciIva = Nothing
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Default unit of measure lookup through visUM, following the same pattern; the ID goes into
    ''' txtIDUMPredef and the UM text into txtUmPredef.
    ''' </summary>
    Private Sub btnElencoUm_Click(sender As Object, e As EventArgs) Handles btnElencoUm.Click

        Try

            Dim descr_old As String
            intElementoSel = 0
            descr_old = Trim(txtUmPredef.Text)
            visUM()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtUmPredef.Text = descr_old
            Else
                'dopo la maschera rivisualizzo tutto
                Dim dsUnitaMisura As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(intElementoSel)
                Dim indiceRec As Integer
                For indiceRec = 0 To dsUnitaMisura.Tables(0).Rows.Count - 1
                    txtIDUMPredef.Text = dsUnitaMisura.Tables(0).Rows(indiceRec).Item("IDUnitaMisura")
                    txtUmPredef.Text = dsUnitaMisura.Tables(0).Rows(indiceRec).Item("UM")
                Next
                dsUnitaMisura = Nothing
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The ID and the text are cleared together, so no hidden ID stays behind a blank description.
    ''' </summary>
    Private Sub lnkPulisciUMPredef_Click(sender As Object, e As EventArgs) Handles lnkPulisciUMPredef.Click
        txtIDUMPredef.Text = Nothing
        txtUmPredef.Text = Nothing
    End Sub

    ''' <summary>
    ''' The same rule applies to the default category's ID and description.
    ''' </summary>
    Private Sub lnkPulisciCategPredef_Click(sender As Object, e As EventArgs) Handles lnkPulisciCategPredef.Click
        txtIDCategPredef.Text = Nothing
        txtCategPredef.Text = Nothing
    End Sub

    ''' <summary>
    ''' The weight unit has only this text box, so there is no ID to clear.
    ''' </summary>
    Private Sub lnkPulisciUMPredefPeso_Click(sender As Object, e As EventArgs) Handles lnkPulisciUMPredefPeso.Click
        txtUmPredefPeso.Text = Nothing
    End Sub

End Class
