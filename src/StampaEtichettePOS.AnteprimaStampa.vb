Imports Microsoft.Reporting.WinForms
Partial Public Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables, shows or clears the barcode, string, border and header options to suit the chosen
    ''' label layout, so AnteprimaStampa later reads only values that make sense for that layout.
    ''' </summary>
    Private Sub cmbModelloEtichette_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModelloEtichette.SelectedIndexChanged
        Dim sceltaTipoReport As String
        sceltaTipoReport = Trim(Me.cmbModelloEtichette.Text)
        ' Matching is on the exact trimmed combo text, double spaces included, and AnteprimaStampa
        ' matches the same strings, so renaming an item means changing both Select Case blocks.
        Select Case sceltaTipoReport
            ' Both image layouts hide the barcode option, disable the string option and clear and
            ' lock the header and border options.
            Case "Etichette 105 x 25 mm con immagine Art. (A4)", "Etichette 105 x 25 mm con immagine Art. e Logo CE (A4)"

                opzBarcode.Enabled = False
                opzBarcode.Visible = False
                chkStringa.Enabled = False
                opzStampaBordo.Visible = False
                opzStampaBordo.Checked = False
                opzStampaIntest.Enabled = False
                opzStampaIntest.Checked = False
            Case "Etichette 99 x 38  mm (A4)"
                opzBarcode.Enabled = False
                opzBarcode.Visible = False
                chkStringa.Enabled = False
                opzStampaBordo.Visible = False
                opzStampaBordo.Checked = False
                opzStampaIntest.Enabled = False
                opzStampaIntest.Checked = False
            ' This layout always prints a barcode, so the option is ticked, left visible and
            ' locked so the user cannot untick it.
            Case "Etichette 100 x 30  mm (A4)"
                opzBarcode.Enabled = False
                opzBarcode.Visible = True
                opzBarcode.Checked = True
                chkStringa.Enabled = True
                opzStampaBordo.Visible = False
                opzStampaBordo.Checked = False
                opzStampaIntest.Enabled = False
                opzStampaIntest.Checked = False
            ' Here the barcode choice is left to the user; in AnteprimaStampa it selects between
            ' the barcode and plain 63 x 40 report files.
            Case "Etichette 63 x 40 mm"
                opzBarcode.Enabled = True
                opzBarcode.Visible = True
                chkStringa.Enabled = True

                opzStampaBordo.Visible = False
                opzStampaBordo.Checked = False
                opzStampaIntest.Enabled = True
                opzStampaIntest.Checked = False
            Case "Elenco per esportazione dati (senza grafica)"
                opzBarcode.Enabled = True
                opzBarcode.Visible = True
                chkStringa.Enabled = True

                opzStampaBordo.Visible = False
                opzStampaBordo.Checked = False
                opzStampaIntest.Enabled = True
                opzStampaIntest.Checked = False
            ' Any other layout text leaves every option exactly as the previous selection set it.
            Case Else
        End Select
    End Sub


    ''' <summary>
    ''' Builds a DataSet of two tables for two-column sheets: grid rows 0, 2, 4… feed TabellaPari
    ''' and rows 1, 3, 5… feed TabellaDispari, each grid row repeated once per label it asks for.
    ''' </summary>
    Function CreaDTEtichetteRigheParieDispari() As DataSet
        Dim ds As New DataSet
        Dim RowCounter As Integer = 0
        Dim rowPari As DataRow
        Dim rowDispari As DataRow

        Dim tabellaPari As New DataTable("TabellaPari")
        Dim tabellaDispari As New DataTable("TabellaDispari")

        Dim codArt As String
        Dim descr As String
        Dim barc As String
        Dim NEtic As Integer
        Dim prezzo As Decimal
        Dim taglia As String
        Dim colore As String
        Dim ParthImg As String

        ' Both tables share one schema; size and colour get no columns of their own but are folded
        ' into Descrizione below.
        tabellaPari.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        tabellaPari.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        tabellaPari.Columns.Add(New DataColumn("Barcode", GetType(String)))
        tabellaPari.Columns.Add(New DataColumn("Prezzo", GetType(Decimal)))
        tabellaPari.Columns.Add(New DataColumn("ImmagineArticolo", GetType(String)))

        tabellaDispari.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        tabellaDispari.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        tabellaDispari.Columns.Add(New DataColumn("Barcode", GetType(String)))
        tabellaDispari.Columns.Add(New DataColumn("Prezzo", GetType(Decimal)))
        tabellaDispari.Columns.Add(New DataColumn("ImmagineArticolo", GetType(String)))

        ' RowCount is read on every pass, so each row the grid reports, from index 0 up, is
        ' visited once.
        Do Until RowCounter = dgArtPerEtichetta.RowCount
            ' Parity is by grid position: with rows A (2 labels), B (1) and C (3), TabellaPari
            ' gets A, A, C, C, C and TabellaDispari gets only B.
            If RowCounter Mod 2 = 0 Then
                'perle pari
                ParthImg = dgArtPerEtichetta.Item("colParthFileImmagineArt", RowCounter).Value
                codArt = dgArtPerEtichetta.Item("col_CodArt", RowCounter).Value
                descr = dgArtPerEtichetta.Item("col_Descrizione", RowCounter).Value
                barc = dgArtPerEtichetta.Item("col_barcode", RowCounter).Value
                prezzo = dgArtPerEtichetta.Item("col_prezzo", RowCounter).Value
                NEtic = dgArtPerEtichetta.Item("col_NEtichette", RowCounter).Value


                taglia = dgArtPerEtichetta.Item("colTaglia", RowCounter).Value
                colore = dgArtPerEtichetta.Item("colColore", RowCounter).Value

                ' One table row per requested label; a label count of 0 or below gives no rows for
                ' that article.
                For i As Integer = 1 To NEtic
                    rowPari = tabellaPari.NewRow
                    rowPari("CodiceArticolo") = codArt

                    ' Both values must give a nonzero Len2, so description "Shirt", size "M" and
                    ' colour "Red" become "Shirt | T: M - C: Red |", while an empty size or colour
                    ' leaves just "Shirt".
                    If Len2(taglia) <> 0 And Len2(colore) <> 0 Then
                        rowPari("Descrizione") = descr & " | T: " & taglia & " - C: " & colore & " |"
                    Else
                        rowPari("Descrizione") = descr
                    End If

                    rowPari("ImmagineArticolo") = ParthImg
                    rowPari("Barcode") = barc
                    rowPari("Prezzo") = prezzo
                    tabellaPari.Rows.Add(rowPari)
                Next
            Else
                ' The odd branch repeats the even one field for field, so any change to the row
                ' layout must be made in both.
                ParthImg = dgArtPerEtichetta.Item("colParthFileImmagineArt", RowCounter).Value
                codArt = dgArtPerEtichetta.Item("col_CodArt", RowCounter).Value
                descr = dgArtPerEtichetta.Item("col_Descrizione", RowCounter).Value
                barc = dgArtPerEtichetta.Item("col_barcode", RowCounter).Value
                prezzo = dgArtPerEtichetta.Item("col_prezzo", RowCounter).Value
                NEtic = dgArtPerEtichetta.Item("col_NEtichette", RowCounter).Value

                taglia = dgArtPerEtichetta.Item("colTaglia", RowCounter).Value
                colore = dgArtPerEtichetta.Item("colColore", RowCounter).Value

                ' Same expansion as the even branch: NEtic copies of the article, none when NEtic
                ' is 0 or less.
                For i As Integer = 1 To NEtic
                    rowDispari = tabellaDispari.NewRow
                    rowDispari("CodiceArticolo") = codArt

                    If Len2(taglia) <> 0 And Len2(colore) <> 0 Then
                        rowDispari("Descrizione") = descr & " | T: " & taglia & " - C: " & colore & " |"
                    Else
                        rowDispari("Descrizione") = descr
                    End If

                    rowDispari("ImmagineArticolo") = ParthImg
                    rowDispari("Barcode") = barc
                    rowDispari("Prezzo") = prezzo
                    tabellaDispari.Rows.Add(rowDispari)
                Next
            End If
            RowCounter += 1
        Loop
        ' TabellaDispari is added first, so it sits at index 0; callers pick tables by name
        ' through DataMember, which makes this order matter only to code that indexes Tables.
        ds.Tables.Add(tabellaDispari)
        ds.Tables.Add(tabellaPari)

        Return ds
    End Function

    ''' <summary>
    ''' Gathers the form's options into report parameters, chooses the .rdlc file and data sources
    ''' for the selected layout, then loads and refreshes the matching viewer.
    ''' </summary>
    Sub AnteprimaStampa()
        Dim ricCodList As Integer = cmbListino.SelectedValue

        Params = New List(Of ReportParameter)()
        Dim tptStamp As String = _TipoValuta()
        Dim StringaIntest As String

        ' The header text reaches the report only when its option is ticked; otherwise par_Testo
        ' is an empty string.
        If opzStampaIntest.Checked = True Then
            StringaIntest = Trim(txtIntestazione.Text)
        Else
            StringaIntest = ""
        End If

        ' The flag is inverted: par_visibile is True when opzStampa is unticked and False when it
        ' is ticked.
        Dim isSTempaAttiva As Boolean
        If opzStampa.Checked = True Then
            isSTempaAttiva = False
        Else
            isSTempaAttiva = True
        End If

        Params.Add(New ReportParameter("par_visibile", isSTempaAttiva))
        Params.Add(New ReportParameter("par_Testo", StringaIntest))

        ' The price format string comes from RicavaFormattazioneNumeri, given the number of price
        ' decimals from SQL_intNumDecPrz and the currency type from _TipoValuta.
        Dim frmtPrezzo As String = RicavaFormattazioneNumeri(SQL_intNumDecPrz(), tptStamp)
        Params.Add(New ReportParameter("par_FormattaPrezzo", frmtPrezzo))

        Dim stileBordo As String
        ' Only the two border values "Dashed" and "None" are ever sent to the report.
        If Me.opzStampaBordo.Checked = True Then stileBordo = "Dashed" Else stileBordo = "None"
        Params.Add(New ReportParameter("par_StileBordo", stileBordo))

        'adesso recupero la dimesione del carattere del Prezzo e della Descrizione
        Dim dimFontPrezzo As String
        Dim dimFontDesc As String
        Dim carattere As String
        dimFontPrezzo = Trim(Me.cmbDimPrezzo.Text)
        dimFontDesc = Trim(Me.cmbDimFont.Text)
        carattere = Trim(Me.cmbCarattere.Text)

        ' Exactly one of par_Grassetto and par_Corsivo is set to a non-default value; if none of
        ' the three style buttons is checked, neither parameter is added at all.
        If opzNormale.Checked = True Then
            Params.Add(New ReportParameter("par_Grassetto", "Default"))
            Params.Add(New ReportParameter("par_Corsivo", "Default"))
        ElseIf opzGrassetto.Checked = True Then
            Params.Add(New ReportParameter("par_Grassetto", "Bold"))
            Params.Add(New ReportParameter("par_Corsivo", "Default"))
        ElseIf opzCorsivo.Checked = True Then
            Params.Add(New ReportParameter("par_Grassetto", "Default"))
            Params.Add(New ReportParameter("par_Corsivo", "Italic"))
        End If


        Params.Add(New ReportParameter("par_FontFamily", carattere))
        Params.Add(New ReportParameter("par_FontSizePrezzo", dimFontPrezzo))
        Params.Add(New ReportParameter("par_FontSizeDescrizione", dimFontDesc))

        ' The barcode folder is built from the program's startup folder and ends with a backslash.
        Dim pth As String = Application.StartupPath & "\ArchivioBarcode\"
        Params.Add(New ReportParameter("par_pathFileBarcode", pth))

        ' The barcode encoding is passed as the trimmed combo text, with no check that it holds a
        ' known value.
        Params.Add(New ReportParameter("parTipoBarcode", Trim(cmbTipoCodifica.Text)))

        Dim sceltaTipoReport As String
        sceltaTipoReport = Trim(Me.cmbModelloEtichette.Text)
        Select Case sceltaTipoReport
            Case "Etichette 63 x 40 mm"
                ' The barcode option, enabled for this layout by the combo handler, decides which
                ' of the two 63 x 40 report files is loaded.
                If opzBarcode.Checked = True Then
                    NomeFIleReport = "rptEtich63x4barcode.rdlc"
                Else
                    NomeFIleReport = "rptEtich63x4.rdlc"
                End If

                ' Value refers to the BindingSource object itself, so assigning its DataSource on
                ' the next lines still reaches the report.
                Dim rDS As New ReportDataSource()
                rDS.Name = "DTStampaEtichette"
                rDS.Value = DTStampaEtichetteBindingSource
                DTStampaEtichetteBindingSource.DataSource = CreaDTEtichette()
                ' "Table1" must be the name of a table in the DataSet returned by CreaDTEtichette,
                ' or the binding source shows no rows.
                DTStampaEtichetteBindingSource.DataMember = "Table1"

                Me.rptEtichtte.LocalReport.DataSources.Add(rDS)

            Case "Etichette 100 x 30  mm (A4)"
                'seleziona tutti per il RowCounter pari
                Me.DTStampaEtichetteBindingSource.DataSource = CreaDTEtichetteRigheParieDispari()
                ' In this layout each binding source gets its own DataSet from a separate call, so
                ' the grid is read twice; the other two-column cases build one DataSet and share
                ' it.
                Me.DTStampaEtichetteBindingSource.DataMember = "TabellaPari"

                'seleziona tutti per il RowCounter dispari
                Me.DTStampaEtichetteBindingSource2.DataSource = CreaDTEtichetteRigheParieDispari()
                Me.DTStampaEtichetteBindingSource2.DataMember = "TabellaDispari"

                NomeFIleReport = "rptEtich100x40barcode.rdlc"
                Dim rDS As New ReportDataSource()
                rDS.Name = "DTStampaEtichette"
                rDS.Value = DTStampaEtichetteBindingSource
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS)

                ' The names DTStampaEtichette and DTStampaEtichette2 must match the dataset names
                ' inside the .rdlc file, or the report cannot find its data.
                Dim rDS2 As New ReportDataSource()
                rDS2.Name = "DTStampaEtichette2"
                rDS2.Value = DTStampaEtichetteBindingSource2
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS2)

            Case "Etichette 105 x 25 mm con immagine Art. (A4)"

                ' One DataSet feeds both sources, TabellaPari to the first and TabellaDispari to
                ' the second, so the two columns come from the same read of the grid.
                Dim tabDatiDecod As DataSet = CreaDTEtichetteRigheParieDispari()
                Me.DTStampaEtichetteBindingSource.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource.DataMember = "TabellaPari"
                'seleziona tutti per il RowCounter dispari
                Me.DTStampaEtichetteBindingSource2.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource2.DataMember = "TabellaDispari"

                NomeFIleReport = "rptEtich105x25_con_im_art.rdlc"
                Dim rDS As New ReportDataSource()
                rDS.Name = "DTStampaEtichette"
                rDS.Value = DTStampaEtichetteBindingSource
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS)

                Dim rDS2 As New ReportDataSource()
                rDS2.Name = "DTStampaEtichette2"
                rDS2.Value = DTStampaEtichetteBindingSource2
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS2)

            Case "Etichette 105 x 25 mm con immagine Art. e Logo CE (A4)"

                ' Identical data setup to the previous case; only the report file differs.
                Dim tabDatiDecod As DataSet = CreaDTEtichetteRigheParieDispari()
                Me.DTStampaEtichetteBindingSource.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource.DataMember = "TabellaPari"
                'seleziona tutti per il RowCounter dispari
                Me.DTStampaEtichetteBindingSource2.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource2.DataMember = "TabellaDispari"

                NomeFIleReport = "rptEtich105x25_con_im_artCE.rdlc"
                Dim rDS As New ReportDataSource()
                rDS.Name = "DTStampaEtichette"
                rDS.Value = DTStampaEtichetteBindingSource
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS)

                Dim rDS2 As New ReportDataSource()
                rDS2.Name = "DTStampaEtichette2"
                rDS2.Value = DTStampaEtichetteBindingSource2
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS2)

            Case "Etichette 99 x 38  mm (A4)"
                'seleziona tutti per il RowCounter pari
                Dim tabDatiDecod As DataSet = CreaDTEtichetteRigheParieDispari()
                ' Same shared DataSet arrangement as the 105 x 25 layouts, loaded into the 99 x 38
                ' report.
                Me.DTStampaEtichetteBindingSource.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource.DataMember = "TabellaPari"

                'seleziona tutti per il RowCounter dispari
                Me.DTStampaEtichetteBindingSource2.DataSource = tabDatiDecod
                Me.DTStampaEtichetteBindingSource2.DataMember = "TabellaDispari"

                NomeFIleReport = "rptEtich99x38.rdlc"
                Dim rDS As New ReportDataSource()
                rDS.Name = "DTStampaEtichette"
                rDS.Value = DTStampaEtichetteBindingSource
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS)

                Dim rDS2 As New ReportDataSource()
                rDS2.Name = "DTStampaEtichette2"
                rDS2.Value = DTStampaEtichetteBindingSource2
                Me.rptEtichtte.LocalReport.DataSources.Add(rDS2)

            ' Any other layout adds no data source here and leaves NomeFIleReport unchanged; the
            ' export layout gets its data in the branch below.
            Case Else
        End Select

        'ricarico il report
        If sceltaTipoReport = "Etichette 30 x 80  mm (2 col)" Then
            ' This branch swaps in the second viewer and hides the main one before loading the
            ' report.
            Me.rpt30x80.Visible = True
            Me.rptEtichtte.Visible = False
            ' The embedded resource name is the assembly name, a dot, then the report file name.
            Me.rpt30x80.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & Me.NomeFIleReport
            ' External images must be enabled for the report to load pictures from file paths.
            Me.rpt30x80.LocalReport.EnableExternalImages = True
            Me.rpt30x80.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.rpt30x80.Dock = DockStyle.Fill
            Me.rpt30x80.Name = "rptEtichtte"
            Me.rpt30x80.LocalReport.SetParameters(Params)
            Me.rpt30x80.RefreshReport()
        ElseIf sceltaTipoReport = "Elenco per esportazione dati (senza grafica)" Then
            ' The export layout sets up its own data source and report file and never calls
            ' SetParameters, so the parameter list built above is not used here.
            rpt30x80.Visible = False
            rptEtichtte.Visible = True
            NomeFIleReport = "rptElencoPerExpFarmadati.rdlc"

            Dim rDS As New ReportDataSource()
            rDS.Name = "DTStampaEtichette"
            rDS.Value = DTStampaEtichetteBindingSource
            Me.DTStampaEtichetteBindingSource.DataSource = CreaDTEtichette()
            Me.DTStampaEtichetteBindingSource.DataMember = "Table1"

            Me.rptEtichtte.LocalReport.DataSources.Add(rDS)


            rptEtichtte.Visible = True


            Me.rptEtichtte.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & Me.NomeFIleReport
            Me.rptEtichtte.LocalReport.EnableExternalImages = True
            Me.rptEtichtte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.rptEtichtte.Dock = DockStyle.Fill
            Me.rptEtichtte.Name = "rptEtichtte"
            ' Any exception raised while refreshing is caught and shown in a message, so the form
            ' stays open.
            Try
                Me.rptEtichtte.RefreshReport()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            rpt30x80.Visible = False
            rptEtichtte.Visible = True

            rptEtichtte.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & Me.NomeFIleReport
            Me.rptEtichtte.LocalReport.EnableExternalImages = True
            Me.rptEtichtte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.rptEtichtte.Dock = DockStyle.Fill
            Me.rptEtichtte.Name = "rptEtichtte"
            Try
                ' SetParameters sits inside the Try, so a parameter the report does not declare is
                ' caught and shown together with any rendering error.
                Me.rptEtichtte.LocalReport.SetParameters(Params)
                Me.rptEtichtte.RefreshReport()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' Every preview ends with the forced collection in DisposeMe.
        Me.DisposeMe()
    End Sub

    ''' <summary>
    ''' Runs a full garbage collection, waits for pending finalizers, then collects again so objects
    ''' freed by those finalizers are reclaimed; it also removes this form from finalization.
    ''' </summary>
    Public Sub DisposeMe()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub


    Private Sub dgArtPerEtichetta_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArtPerEtichetta.EditingControlShowing
        ' Attaches the right keystroke filter to the grid's editing TextBox based on the column of
        ' the current cell.
        Dim cl As DataGridViewCell = dgArtPerEtichetta.CurrentCell
        Dim c As Integer = cl.ColumnIndex
        Dim r As Integer = cl.RowIndex

        Dim tbEdit As TextBox = TryCast(e.Control, TextBox)
        If tbEdit IsNot Nothing Then
            ' The grid reuses its editing TextBox across cells, so both filters are detached
            ' first; otherwise handlers would pile up and a filter from one column would carry
            ' over to another.
            RemoveHandler tbEdit.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tbEdit.KeyPress, AddressOf TextBoxEtichette_KeyPress
        End If

        ' Both price columns enter this branch, but the price filter is attached only when the
        ' selected cell is col_prezzo.
        If dgArtPerEtichetta.Rows(r).Cells("col_prezzo").ColumnIndex = c Or dgArtPerEtichetta.Rows(r).Cells("colPrezzoAcquisto").ColumnIndex = c Then
            If dgArtPerEtichetta.Rows(r).Cells("col_prezzo").Selected Then
                AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
            End If
        ElseIf dgArtPerEtichetta.Rows(r).Cells("col_NEtichette").ColumnIndex = c Then
            If dgArtPerEtichetta.Rows(r).Cells("col_NEtichette").Selected Then
                AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBoxEtichette_KeyPress
            End If
        End If

    End Sub

    Private Sub TextBoxEtichette_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Lets through only characters IsNumeric accepts, which for a single character means a
        ' digit, plus Backspace (code 8); every other key is marked handled.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Filters keys in the price cell, allowing digits, one comma, one minus sign and the clipboard
    ''' shortcuts, and turning a period into a comma.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        AddHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress

        Dim c As Short = Asc(e.KeyChar)
        ' Codes below 48 (the digit "0") are blanked except Ctrl+X (24), Backspace (8), comma
        ' (44), minus (45), period (46), Ctrl+C (3) and Ctrl+V (22); codes above 57 (the digit
        ' "9") are blanked too.
        If c < 48 And c <> 24 And c <> 8 And c <> 44 And c <> 45 And c <> 46 And c <> 3 And c <> 22 Then

            c = 0
        ElseIf c > 57 Then
            c = 0
        End If
        ' A typed period is turned into a comma, so "12.5" is entered as "12,5".
        If CStr(e.KeyChar) = "." Then
            c = 44
        End If
        ' A second comma is blocked: when the text already holds "12,5", both a comma and a period
        ' become code 0.
        If c = 44 And CType(tb.Text.IndexOf(","), Integer) >= 0 Then
            c = 0
        End If
        ' Only one minus sign is allowed anywhere in the text; its position is not checked.
        If c = 45 And CType(tb.Text.IndexOf("-"), Integer) >= 0 Then
            c = 0
        End If
        ' Ctrl+V is kept only when the clipboard text passes IsNumeric; otherwise it is replaced
        ' by code 0.
        If c = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                c = 0
            End If
        End If
        ' The filtered code is written back into KeyChar, so a blocked key reaches the TextBox as
        ' character 0 and a period reaches it as a comma.
        e.KeyChar = Chr(c)
        RemoveHandler CType(sender, TextBox).KeyPress, AddressOf TextBox_KeyPress

    End Sub
End Class
