Imports System.Text
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Drawing

Imports System.IO

Partial Public Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A new PrintDocument's PrinterSettings starts out pointing at the system default printer, so
    ''' reading PrinterName here gives that printer's name without opening any print dialog.
    ''' </summary>
    Public Sub VisStampantePredefinitaDelSistema()
        Dim PrintDoc As New Printing.PrintDocument

        Dim DefaultPrinter As String

        DefaultPrinter = PrintDoc.PrinterSettings.PrinterName

        Me.lblStampPredef.Text = "Stampante di sistema predefinita:" & DefaultPrinter

    End Sub

    ''' <summary>
    ''' Fills the font combo with the family name of every font installed on the machine. Items is
    ''' cleared first, so calling this again refreshes the list instead of adding duplicates.
    ''' </summary>
    Public Sub PopolaElencoFont()
        Dim fntFamily As FontFamily
        Dim fcCollezione As Drawing.Text.InstalledFontCollection

        cmbCarattere.Items.Clear()

        fcCollezione = New Drawing.Text.InstalledFontCollection()

        For Each fntFamily In fcCollezione.Families
            cmbCarattere.Items.Add(fntFamily.Name)

        Next
    End Sub

    ''' <summary>
    ''' Binds the barcode-type combo to the enabled rows of TabTipiBarcode, showing Tipo and
    ''' exposing ID as SelectedValue. InizializzaParametriStampa selects the default type by that
    ''' ID. CreaImmagineBarcode branches on the displayed Text ("CODE128 B", "EAN 13", "QR CODE"),
    ''' so a Tipo value must match one of those strings exactly to produce an image.
    ''' </summary>
    Public Sub PopolaTipiBarcode()
        Dim ds As New DataSet
        ' Concatenating the Boolean True yields the text "True", so the filter compares Abilitato
        ' against the literal 'True'.
        ds = cl._DataSet("SELECT ID, Tipo FROM TabTipiBarcode WHERE Abilitato = '" & True & "' ", "TabTipiBarcode")
        Me.cmbTipoCodifica.DataSource = ds.Tables("TabTipiBarcode")
        Me.cmbTipoCodifica.DisplayMember = "Tipo"
        Me.cmbTipoCodifica.ValueMember = "ID"
    End Sub

    ''' <summary>
    ''' Sets up the form: it loads the label-model choices, shows the current company name as the
    ''' label header and shows the default printer. It then runs InizializzaParametriStampa, which
    ''' fills the combos and the article list.
    ''' </summary>
    Private Sub StampaEtichettePOS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()

        Me.cmbModelloEtichette.Items.Clear()
        ' The click handlers and the saved-state restore compare against cmbModelloEtichette.Text,
        ' so a model is recognised by its exact wording here, including the double spaces, and not
        ' by its position in the list.
        Me.cmbModelloEtichette.Items.AddRange(New Object() {"Etichette 105 x 25 mm con immagine Art. (A4)",
                                                            "Etichette 105 x 25 mm con immagine Art. e Logo CE (A4)",
                                                            "Etichette 99 x 38  mm (A4)",
                                                            "Etichette 100 x 30  mm (A4)",
                                                            "Etichette 63 x 40 mm",
                                                            "Elenco per esportazione dati (senza grafica)"})
        Me.txtIntestazione.Text = Trim(SQL_NOmeAziendaCorrente(intIDAziendaCorrente))
        VisStampantePredefinitaDelSistema()
        Me.InizializzaParametriStampa()
        ' With single selection, CurrentCell and Selected always refer to one row, which the
        ' CellClick handlers rely on to identify the clicked row.
        Me.dgArtPerEtichetta.MultiSelect = False
        Me.dgArtPerEtichetta.ContextMenuStrip = Me.ContextMenuStrip1

    End Sub

    ''' <summary>
    ''' The order of steps matters here. The barcode-type and price-list combos must be bound before
    ''' SelectedValue is set or read, and the grid is filled last. FiltraRecord(0) loads every
    ''' article variant.
    ''' </summary>
    Public Sub InizializzaParametriStampa()

        PopolaTipiBarcode()
        PopolaCmbListino()
        PopolaElencoFont()

        Dim intIDBarcode As Integer
        Dim int32ValoreEnumerato As Int32

        ' Selects the type flagged as predefinito by matching its ID against the ValueMember bound
        ' in PopolaTipiBarcode.
        intIDBarcode = cl._sqlScalar_int("select ID from TabTipiBarcode Where predefinito = '" & True & "'", Nothing)
        Me.cmbTipoCodifica.SelectedValue = intIDBarcode

        ' When no price list is enabled, SelectedValue is Nothing and Convert.ToInt32 turns it
        ' into 0.
        Me.txtIDListino.Text = Convert.ToInt32(Me.cmbListino.SelectedValue)
        Me.txtRicerca.Text = Nothing

        ' The zoom value is written with a comma as the decimal separator.
        Me.cmbPercIngrBarcode.Text = "1,00"

        int32ValoreEnumerato = Mod_ConfigEtic._DimFont("Descrizione")


        Dim strCarattere As String

        strCarattere = Mod_ConfigEtic._NomeFontCarattere("Descrizione")

        Me.cmbCarattere.Text = strCarattere
        Me.cmbDimFont.Text = Mod_ConfigEtic._DimFont("Descrizione")

        Me.cmbDimPrezzo.Text = "14pt"

        ' Restores the label model last saved for this form, keyed by control name and form name.
        ' An empty result means nothing was saved, so the first A4 model becomes the default.
        If Mod_CreaFileConfig._VisStatoCampoTesto("cmbModelloEtichette", Me.Name) = "" Then
            Me.cmbModelloEtichette.Text = "Etichette 105 x 25 mm con immagine Art. (A4)"
        Else
            Me.cmbModelloEtichette.Text = Mod_CreaFileConfig._VisStatoCampoTesto("cmbModelloEtichette", Me.Name)
        End If
        Me.txtRicerca.Text = Nothing
        ' The value 0 means "no article filter", both here and in the FiltraRecord call below.
        Me.txtIDArt.Text = 0
        Me.FiltraRecord(0)

    End Sub

    ''' <summary>
    ''' Loads the article list shown in dgElencoArticoli. The INNER JOIN yields one row per
    ''' BARCODE_VARIANTI entry, so an article with three size/colour variants appears three times,
    ''' and an article with no variant row does not appear. With IntIdArt = 0 every article with
    ''' IDArticolo &gt; 0 is listed. With 57, the text " AND (ARTICOLI.IDArticolo = '57')" is
    ''' appended.
    ''' </summary>
    Public Sub FiltraRecord(ByVal IntIdArt As Integer)
        Try


            Dim Sql As String
            Dim sb As New StringBuilder

            If IntIdArt <> 0 Then sb.Append(" AND (ARTICOLI.IDArticolo = '" & IntIdArt & "')")

            ' The fixed condition IDArticolo > 0 gives the optional filter a WHERE clause to
            ' follow, so the filter can always begin with AND.
            Sql = "SELECT ARTICOLI.IDArticolo, ARTICOLI.Descrizione, ARTICOLI.CodiceArticolo, BARCODE_VARIANTI.Barcode, BARCODE_VARIANTI.Colore, BARCODE_VARIANTI.Taglia,  BARCODE_VARIANTI.IDColore, BARCODE_VARIANTI.IDTaglia, BARCODE_VARIANTI.Tipologia " &
                  " FROM ARTICOLI INNER JOIN BARCODE_VARIANTI ON ARTICOLI.IDArticolo = BARCODE_VARIANTI.IDArticolo " &
                  "WHERE (ARTICOLI.IDArticolo > 0) " & sb.ToString.Substring(0) & " ORDER BY ARTICOLI.Descrizione   "

            Dim ds As New DataSet
            ds = cl._DataSet(Sql, "ARTICOLI")
            ' Auto-generation is off so the grid keeps its designed columns. The click handler
            ' reads cells by those column names, such as "Barcode" and "colOrigine_Taglia".
            Me.dgElencoArticoli.AutoGenerateColumns = False
            Me.dgElencoArticoli.DataSource = ds
            Me.dgElencoArticoli.DataMember = "ARTICOLI"

            lblTotArtFiltrati.Text = "N° Articoli Filtrati: " & dgElencoArticoli.RowCount
        Catch ex As Exception

        End Try

    End Sub

    Private Sub StampaEtichettePOS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Binds the price-list combo to enabled lists, showing Descrizione. AggiungiEtichetta reads
    ''' the IDListino from SelectedValue to pick each label's price.
    ''' </summary>
    Public Sub PopolaCmbListino()
        Dim bolFlag As Boolean = True
        Dim Lds As DataSet

        Lds = SQL_DSTabListiniDescrizione(" AND abilitato = " & "'" & bolFlag & "'")

        cmbListino.DataSource = Lds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"
    End Sub

    ''' <summary>
    ''' Each queued label stores the price taken from the list active when it was added. Clearing
    ''' the grid on a list change prevents prices from two different lists being printed together.
    ''' </summary>
    Private Sub cmbListino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbListino.SelectionChangeCommitted
        Me.txtIDListino.Text = Convert.ToInt32(Me.cmbListino.SelectedValue)

        dgArtPerEtichetta.Rows.Clear()


    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object. Callers compare the result with True.
    ''' The message box appears only on the blocking path.
    ''' </summary>
    Public Function VerificaEticInserite()
        'Funzionamento temporaneo 17/11/2011
        'Test da verificare se il Datagridview genera il numero massimo di 14 righe che è il MAX consentito( (10 righe visibile + 3 in scroll) 

        If Convert.ToInt32(dgArtPerEtichetta.RowCount) > 14 Then
            MessageBox.Show("Numero massimo di etichette raggiunto per foglio A4 " & vbNewLine & vbNewLine & _
                            "Stampare prima quelle selezionate" & vbNewLine, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only a click on the col_AddArt column queues a label. The handler reads the barcode, article
    ''' ID and size/colour variant data from the clicked row and passes them to AggiungiEtichetta
    ''' with quantity 1. Clicking again adds another row rather than raising the quantity.
    ''' </summary>
    Private Sub dgElencoArticoli_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgElencoArticoli.CellClick

        If dgElencoArticoli.Rows.Count = 0 Then Exit Sub
        Dim cell As DataGridViewCell = dgElencoArticoli.CurrentCell
        Dim colIndex As Integer = cell.ColumnIndex
        Dim rowIndex As Integer = cell.RowIndex

        dgElencoArticoli.SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Serve a colorare l'intera linea
        ' Compares the clicked column with col_AddArt's index, so clicks on any other column only
        ' select the row.
        If dgElencoArticoli.Rows(rowIndex).Cells("col_AddArt").ColumnIndex = colIndex Then
            If dgElencoArticoli.Rows(rowIndex).Cells("col_AddArt").Selected Then
                'Modifica del 17/11/2011 : Verifica numero massimo di etichette che possono essere passate
                If cmbModelloEtichette.Text = "Etichette 30 x 80  mm (2 col)" Then

                    If VerificaEticInserite() = True Then
                        Exit Sub
                    End If
                End If

                Dim StrBarCode As String
                Dim intIdArt As Int32
                Dim StrTaglia As String
                Dim strColore As String
                Dim strIDTaglia As String
                Dim strIDColore As String
                Dim strTipologia As String

                StrBarCode = dgElencoArticoli.Item("Barcode", rowIndex).Value
                intIdArt = dgElencoArticoli.Item("IDArticolo_", rowIndex).Value
                ' Variants without a size or colour come back as DBNull. Assigning DBNull to a
                ' String would throw, so an empty string is used instead.
                If Not IsDBNull(dgElencoArticoli.Item("colOrigine_Taglia", rowIndex).Value) Then StrTaglia = dgElencoArticoli.Item("colOrigine_Taglia", rowIndex).Value Else StrTaglia = ""
                If Not IsDBNull(dgElencoArticoli.Item("colOrigine_Colore", rowIndex).Value) Then strColore = dgElencoArticoli.Item("colOrigine_Colore", rowIndex).Value Else strColore = ""
                If Not IsDBNull(dgElencoArticoli.Item("colOrigine_IDTaglia", rowIndex).Value) Then strIDTaglia = dgElencoArticoli.Item("colOrigine_IDTaglia", rowIndex).Value Else strIDTaglia = ""
                If Not IsDBNull(dgElencoArticoli.Item("colOrigine_IDColore", rowIndex).Value) Then strIDColore = dgElencoArticoli.Item("colOrigine_IDColore", rowIndex).Value Else strIDColore = ""
                ' Tipologia is passed as a string. AggiungiEtichetta compares it with the number 4
                ' to decide where to look up a missing barcode.
                strTipologia = dgElencoArticoli.Item("col_IDTipologiaArticolo", rowIndex).Value
                AggiungiEtichetta(intIdArt, StrBarCode, 1, StrTaglia, strColore, strIDTaglia, strIDColore, strTipologia)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Appends one row to dgArtPerEtichetta for each row SQL_DSArticoli returns for the article.
    ''' For each row it resolves the barcode when the caller passed none, reads the VAT-inclusive
    ''' price from the selected price list and writes the barcode image file. It also works out the
    ''' path of the product picture. The barcode image is saved through the shared strFileName
    ''' variable, which CreaImmagineBarcode also uses.
    ''' </summary>
    Public Sub AggiungiEtichetta(ByVal intIDArt As Int32, ByVal strBarcode As String, ByVal intqta As Integer, ByVal strTaglia As String, ByVal strColore As String, ByVal strIDTaglia As String, ByVal strIDColore As String, ByVal strIDTpologiaArt As String)

        Dim strPath As String
        Dim intIDListino As Integer

        intIDListino = Convert.ToInt32(Me.cmbListino.SelectedValue)

        ' CreaImmagineBarcode saves into this folder, so it must exist before that call.
        If Not Directory.Exists(Application.StartupPath & "\ArchivioBarcode") Then
            Directory.CreateDirectory(Application.StartupPath & "\ArchivioBarcode")
        End If

        Dim strCodArt As String
        Dim strDescrAcq As String
        Dim decPrezzoAcq As Decimal
        Dim intRowCorrente As Integer = 0
        Dim ds As DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArt & "' ", intIDArt)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            strCodArt = Trim(ds.Tables(0).Rows(i)("CodiceArticolo"))
            strDescrAcq = Trim(ds.Tables(0).Rows(i)("Descrizione"))

            ' The barcode is resolved only when the caller supplied none. Once set in the first
            ' iteration, the same barcode carries over to any later rows.
            If Len2(strBarcode) = 0 Then
                ' For typology 4 the barcode comes from the variant matching this size, colour and
                ' size ID. Replace doubles single quotes so a value containing an apostrophe stays
                ' inside its SQL literal.
                If strIDTpologiaArt = 4 Then
                    strBarcode = Trim(cl.sqlScalar_str("SELECT Barcode FROM BARCODE_VARIANTI WHERE IDArticolo = '" & intIDArt & "' AND Taglia ='" & Replace(strTaglia, "'", "''") & "' AND Colore= '" & Replace(strColore, "'", "''") & "' AND IDTaglia ='" & Replace(strIDTaglia, "'", "''") & "'"))
                Else
                    strBarcode = Trim(ds.Tables(0).Rows(i)("Barcode"))
                End If
            End If

            decPrezzoAcq = cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDArt & "' AND IDListino = '" & intIDListino & "'")

            'Generazione di barcode con immaginid venivano create delle problematiche in caso di elenchi lunghi
            'Qui vengono generati sempre e solo i barcode allegati negli articoli
            If Len2(strBarcode) <> 0 Then
                ' strFileName is not a local variable; CreaImmagineBarcode saves to it, so it must
                ' be set first. The file is named after the barcode, for example
                ' ...\ArchivioBarcode\ABC123.jpg, so the same barcode always reuses the same file.
                strFileName = Application.StartupPath & "\ArchivioBarcode\" & strBarcode & ".jpg"
                CreaImmagineBarcode(intIDArt, strBarcode)

            Else
                ' With no barcode, no image is generated, and the name is cleared so an earlier
                ' article's file path does not carry over.
                strFileName = ""
            End If
            Dim strNomeImg As String
            If ds.Tables(0).Rows(i)("NomeFileImmagine") Is System.DBNull.Value Then
                strNomeImg = ""
            Else
                strNomeImg = Trim(ds.Tables(0).Rows(i)("NomeFileImmagine"))
            End If

            ' The picture folder depends on the configured storage mode. It is either the program
            ' folder's archive\AllegatiArticoli or a custom root, followed by a per-article ID
            ' subfolder.
            Select Case Mod_CreaFileConfig._tipologiaPathArticoli
                Case "Locale", "NoCopia"
                    strPath = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\AllegatiArticoli\" & intIDArt & "\" & strNomeImg
                Case "Personalizzato"
                    strPath = Trim(Mod_CreaFileConfig._pathAllegatiArticoli) & "\" & intIDArt & "\" & strNomeImg
            End Select
            ' If the picture is not in the per-article subfolder, the path falls back to the same
            ' file name directly under the root.
            If Not IO.File.Exists(strPath) Then 'Se foto con codice articolo non esiste..
                Select Case Mod_CreaFileConfig._tipologiaPathArticoli
                    Case "Locale", "NoCopia"
                        strPath = My.Application.Info.DirectoryPath & "\" & Mod_CreaFileConfig.strCartellaArchivio & "\AllegatiArticoli\" & strNomeImg
                    Case "Personalizzato"
                        strPath = Trim(Mod_CreaFileConfig._pathAllegatiArticoli) & "\" & strNomeImg
                End Select
            End If

            ' The index is captured before Add, so the assignments below address the row just
            ' appended.
            intRowCorrente = dgArtPerEtichetta.RowCount
            dgArtPerEtichetta.Rows.Add()

            ' A quantity of 0 is treated as one label.
            If intqta = 0 Then intqta = 1

            dgArtPerEtichetta.Item("col_IDArticolo", intRowCorrente).Value = intIDArt 'id articolo
            dgArtPerEtichetta.Item("col_NEtichette", intRowCorrente).Value = intqta
            dgArtPerEtichetta.Item("col_CodArt", intRowCorrente).Value = strCodArt
            dgArtPerEtichetta.Item("col_Descrizione", intRowCorrente).Value = strDescrAcq
            dgArtPerEtichetta.Item("col_barcode", intRowCorrente).Value = strBarcode
            dgArtPerEtichetta.Item("col_prezzo", intRowCorrente).Value = decPrezzoAcq

            dgArtPerEtichetta.Item("colTaglia", intRowCorrente).Value = strTaglia
            dgArtPerEtichetta.Item("colColore", intRowCorrente).Value = strColore
            ' The display format comes from the configured price decimals. For example, 2 gives
            ' "N2", which shows 12.5 as 12.50 using the current culture's separators.
            dgArtPerEtichetta.Item("col_prezzo", intRowCorrente).Style.Format = "N" & CStr(SQL_intNumDecPrz)
            dgArtPerEtichetta.Item("colParthFileImmagineArt", intRowCorrente).Value = strPath

            dgArtPerEtichetta.Item("colPrezzoAcquisto", intRowCorrente).Value = 0
            intRowCorrente = intRowCorrente + 1
        Next i

        lblNumArtDaStampare.Text = "N° Articoli da Stampare: " & dgArtPerEtichetta.RowCount
    End Sub

    ''' <summary>
    ''' Draws the barcode bitmap for the type shown in cmbTipoCodifica and saves it to strFileName.
    ''' Any barcode longer than 13 characters is rejected first, whatever the type. For EAN 13, the
    ''' text must also be exactly 13 numeric characters whose last digit equals what ChecksumEAN13
    ''' returns for the first 12.
    ''' </summary>
    Public Sub CreaImmagineBarcode(ByVal intIDArt As Int32, ByVal strBarcode As String)
        Dim bmp As Bitmap

        If strBarcode.Length > 13 Then
            MessageBox.Show("Lunghezza barcode superiore ai 13 caratteri consentiti per il tipo di etichette stampabili!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'COdice 128
        If cmbTipoCodifica.Text = "CODE128 B" Then
            ' The Compress and Show String checkboxes control Code 128B compression and the
            ' printed caption. The bar width is fixed at 1.
            Dim cd As New Barcodes.Barcode128(Barcodes.Barcode128.BCEncoding.Code128B, chkCompress.Checked) With {.BarWidth = 1, .ShowString = chkStringa.Checked}
            bmp = cd.DrawBarCode(strBarcode)

            'EAN 13
        ElseIf cmbTipoCodifica.Text = "EAN 13" Then

            If Len2(strBarcode) <> 13 Then
                MessageBox.Show("La lunghezza per questo tipo di codifica deve essere di 13 caratteri numerici!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If IsNumeric(strBarcode) = False Then
                MessageBox.Show("Il tipo di codifica EAN 13 accetta solo caratteri numerici!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim intCompare As Integer
            ' The 13th character is the check digit compared against the computed checksum below.
            intCompare = Convert.ToInt32(Trim(strBarcode.Substring(12, 1)))

            Dim oChecksum As New EAN13
            Dim intchk As Integer = oChecksum.ChecksumEAN13(Trim(strBarcode.Substring(0, 12)))

            If intCompare <> intchk Then
                MessageBox.Show("Barcode EAN13 non corretto!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim strvalue As String
            ' Only the first 12 digits go to Generate, which produces the bitmap from them.
            strvalue = Trim(strBarcode.Substring(0, 12))

            Dim ocbe As New EAN13
            bmp = ocbe.Generate(strvalue)

        ElseIf cmbTipoCodifica.Text = "QR CODE" Then
            Dim qr As Zen.Barcode.BarcodeDraw
            qr = Zen.Barcode.BarcodeDrawFactory.CodeQr

            bmp = qr.Draw(strBarcode, 40)
        End If


        ' An existing file is deleted before saving. A reused barcode therefore gets a fresh image
        ' drawn with the current type and options.
        If IO.File.Exists(strFileName) Then
            My.Computer.FileSystem.DeleteFile(strFileName)
        End If
        'Salvataggio dell'immagine in una sottocartella del programma: through a file stream, so the
        'path is opened as the program's other files are (GDI+'s own save keeps "\" literally under Mono).
        Using fs As IO.Stream = IO.File.Create(strFileName)
            bmp.Save(fs, Imaging.ImageFormat.Png)
        End Using


    End Sub


    ''' <summary>
    ''' Only a click on col_Elimina removes a queued label, after which AnteprimaStampa rebuilds the
    ''' preview. The count label and the report viewer are refreshed after any click. Any exception
    ''' is shown to the user in a message box.
    ''' </summary>
    Private Sub dgArtPerEtichetta_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArtPerEtichetta.CellClick
        Try

            If Me.dgArtPerEtichetta.Rows.Count = 0 Then Exit Sub
            Dim cell As DataGridViewCell = dgArtPerEtichetta.CurrentCell
            Dim colIndex As Integer = cell.ColumnIndex
            Dim rowIndex As Integer = cell.RowIndex

            dgArtPerEtichetta.SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Serve a colorare l'intera linea
            If dgArtPerEtichetta.Rows(rowIndex).Cells("col_Elimina").ColumnIndex = colIndex Then
                If dgArtPerEtichetta.Rows(rowIndex).Cells("col_Elimina").Selected Then
                    If Trim(cmbModelloEtichette.Text) = "Etichette 30 x 80  mm (2 col)" Then

                        ' PulisciParametri is called before RemoveAt, so it receives the index of
                        ' a row that still exists.
                        PulisciParametri(rowIndex)
                        dgArtPerEtichetta.Rows.RemoveAt(rowIndex)
                        AnteprimaStampa()

                    Else
                        dgArtPerEtichetta.AutoGenerateColumns = False
                        dgArtPerEtichetta.Rows.RemoveAt(rowIndex)
                        AnteprimaStampa()

                    End If
                End If
            End If

            Me.lblNumArtDaStampare.Text = "N° Articolida Stampare: " & Me.dgArtPerEtichetta.RowCount
            Me.rptEtichtte.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the DataGridView from showing its default
    ''' error dialog for cell value errors.
    ''' </summary>
    Private Sub dgArtPerEtichetta_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgArtPerEtichetta.DataError

    End Sub

    ''' <summary>
    ''' The focus handlers highlight the active field: YellowColor on entry and WhiteColor on exit.
    ''' The same pair is repeated below for cmbDimPrezzo.
    ''' </summary>
    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)

    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub

    Private Sub cmbDimPrezzo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDimPrezzo.GotFocus
        YellowColor(cmbDimPrezzo)
    End Sub

    Private Sub cmbDimPrezzo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDimPrezzo.LostFocus
        WhiteColor(cmbDimPrezzo)
    End Sub

    ''' <summary>
    ''' Reads the article's own barcode from ARTICOLI using a dedicated connection, and returns ""
    ''' when the query yields Nothing. The query runs twice, once for the Nothing test and once for
    ''' the value. If opening or querying throws, the exception is swallowed and the function
    ''' returns Nothing rather than "".
    ''' </summary>
    Public Function RecuperaBarcode(ByVal IdArt As Integer) As String
        Dim Sql As String
        Sql = "SELECT Barcode FROM ARTICOLI WHERE IDArticolo = '" & IdArt & "'"
        Dim ConnOK As New SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As New SqlCommand(Sql, ConnOK)

        Try
            ConnOK.Open()

            If cmd.ExecuteScalar = Nothing Then
                RecuperaBarcode = ""
            Else
                RecuperaBarcode = cmd.ExecuteScalar
            End If

            ConnOK.Close()
        Catch ex As Exception

        End Try
    End Function

End Class
