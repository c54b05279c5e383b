Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Partial Public Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Normalises the edited cell once editing ends. An empty label count becomes 1. An empty
    ''' price, a lone comma or a lone minus becomes 0. The result is written back as formatted text.
    ''' The column is found by comparing each named column's index with the current cell's column,
    ''' so no fixed indexes are used.
    ''' </summary>
    Private Sub dgArtPerEtichetta_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtPerEtichetta.CellEndEdit
        Dim dgvCell As DataGridViewCell = dgArtPerEtichetta.CurrentCell
        Dim ColonnaSelezionata As Integer = dgvCell.ColumnIndex
        Dim RigaSelezionata As Integer = dgvCell.RowIndex

        If dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_NEtichette").ColumnIndex = ColonnaSelezionata Then
            Dim Netichette_esiste As Integer
            ' An emptied count means one label, so clearing the cell still prints the article
            ' once; deleting "3" and leaving the cell stores "1".
            If VerificaLunghezzaNulla.Len2(dgvCell.Value) = 0 Then
                Netichette_esiste = 1
            Else
                Netichette_esiste = dgArtPerEtichetta.Item("col_NEtichette", RigaSelezionata).Value
            End If
            ' FormatNumber returns a string, so the cell ends up holding text; CreaDTEtichette
            ' later converts that text back to Integer implicitly.
            dgArtPerEtichetta.Item("col_NEtichette", RigaSelezionata).Value = FormatNumber(Netichette_esiste, 0)
        End If


        If dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_prezzo").ColumnIndex = ColonnaSelezionata Then

            Dim qta_esiste As Decimal
            If VerificaLunghezzaNulla.Len2(dgvCell.Value) = 0 Then
                qta_esiste = 0
            Else
                ' A lone comma or minus cannot be converted to Decimal, so it is mapped to 0 like
                ' an empty cell instead of reaching the conversion below.
                If dgvCell.Value.ToString = "," Or dgvCell.Value.ToString = "-" Then
                    qta_esiste = 0
                Else
                    qta_esiste = dgArtPerEtichetta.Item("col_prezzo", RigaSelezionata).Value
                End If

            End If
            ' SQL_intNumDecPrz sets the price decimals; with a value of 2, an entry of 5 is stored
            ' as 5 formatted with two decimals.
            dgArtPerEtichetta.Item("col_prezzo", RigaSelezionata).Value = FormatNumber(qta_esiste, SQL_intNumDecPrz)

        ElseIf dgArtPerEtichetta.Rows(RigaSelezionata).Cells("colPrezzoAcquisto").ColumnIndex = ColonnaSelezionata Then

            ' The purchase price follows exactly the same empty, comma and minus rules as the
            ' selling price.
            Dim qta_esiste As Decimal
            If VerificaLunghezzaNulla.Len2(dgvCell.Value) = 0 Then
                qta_esiste = 0
            Else
                If dgvCell.Value.ToString = "," Or dgvCell.Value.ToString = "-" Then
                    qta_esiste = 0
                Else
                    qta_esiste = dgArtPerEtichetta.Item("colPrezzoAcquisto", RigaSelezionata).Value
                End If

            End If
            dgArtPerEtichetta.Item("colPrezzoAcquisto", RigaSelezionata).Value = FormatNumber(qta_esiste, SQL_intNumDecPrz)
        End If
    End Sub

    ''' <summary>
    ''' chkStringa can be toggled only while opzBarcode is checked; unchecking disables it but
    ''' leaves its own Checked state as it was.
    ''' </summary>
    Private Sub opzBarcode_Click(sender As Object, e As EventArgs) Handles opzBarcode.Click
        If opzBarcode.Checked = True Then
            chkStringa.Enabled = True
        Else
            chkStringa.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The early exit keeps CurrentCell from being read on an empty grid. The row ID comes from
    ''' e.RowIndex, while the column test uses the current cell's row.
    ''' </summary>
    Private Sub dgArtPerEtichetta_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtPerEtichetta.CellValidated
        If dgArtPerEtichetta.RowCount = 0 Then
            Exit Sub
        End If

        Dim dgvCell As DataGridViewCell = dgArtPerEtichetta.CurrentCell
        Dim ColonnaSelezionata As Integer = dgvCell.ColumnIndex
        Dim RigaSelezionata As Integer = dgvCell.RowIndex

        Dim _IDRiga As Integer = dgArtPerEtichetta.Item("col_ID", e.RowIndex).Value

        If dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_prezzo").ColumnIndex = ColonnaSelezionata Then
            Dim Prezzo As String
            Prezzo = Convert.ToString(dgArtPerEtichetta.Item("col_prezzo", e.RowIndex).Value)
        ElseIf dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_NEtichette").ColumnIndex = ColonnaSelezionata Then
            Dim NEtichette As String
            NEtichette = Convert.ToString(dgArtPerEtichetta.Item("col_NEtichette", e.RowIndex).Value)
        ElseIf dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_Descrizione").ColumnIndex = ColonnaSelezionata Then
            Dim Descrizione As String
            Descrizione = Convert.ToString(dgArtPerEtichetta.Item("col_Descrizione", e.RowIndex).Value)
        ElseIf dgArtPerEtichetta.Rows(RigaSelezionata).Cells("col_CodArt").ColumnIndex = ColonnaSelezionata Then
            Dim CodArt As String
            CodArt = Convert.ToString(dgArtPerEtichetta.Item("col_CodArt", e.RowIndex).Value)
        End If
    End Sub

    ''' <summary>
    ''' For the 30 x 80 two-column template, builds a new parameter list that sets the article,
    ''' price and barcode parameters of one label slot to Nothing. numRiga 0 to 13 maps to slots 1
    ''' to 14, and any other value leaves the list empty. Then it picks the report file, shows the
    ''' matching viewer, applies Params and refreshes the preview.
    ''' </summary>
    Sub PulisciParametri(ByVal numRiga As Integer)
        Dim Modello As String
        Modello = Trim(cmbModelloEtichette.Text)
        ' The template is recognised by its exact display text, including the double space before
        ' "mm"; any other wording goes to the generic viewer branch.
        If Modello = "Etichette 30 x 80  mm (2 col)" Then
            Params = New List(Of ReportParameter)()
            Dim ParEtichette As String = Nothing
            ' For example, numRiga 3 clears parArtEtic4, parPrzEtic4 and parBarcodeEtic4.
            Select Case numRiga
                Case 0
                    Params.Add(New ReportParameter("parArtEtic1", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic1", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic1", ParEtichette))
                Case 1
                    Params.Add(New ReportParameter("parArtEtic2", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic2", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic2", ParEtichette))
                Case 2
                    Params.Add(New ReportParameter("parArtEtic3", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic3", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic3", ParEtichette))
                Case 3
                    Params.Add(New ReportParameter("parArtEtic4", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic4", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic4", ParEtichette))
                Case 4
                    Params.Add(New ReportParameter("parArtEtic5", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic5", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic5", ParEtichette))
                Case 5
                    Params.Add(New ReportParameter("parArtEtic6", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic6", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic6", ParEtichette))
                Case 6
                    Params.Add(New ReportParameter("parArtEtic7", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic7", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic7", ParEtichette))
                Case 7
                    Params.Add(New ReportParameter("parArtEtic8", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic8", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic8", ParEtichette))
                Case 8
                    Params.Add(New ReportParameter("parArtEtic9", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic9", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic9", ParEtichette))
                Case 9
                    Params.Add(New ReportParameter("parArtEtic10", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic10", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic10", ParEtichette))
                Case 10
                    Params.Add(New ReportParameter("parArtEtic11", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic11", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic11", ParEtichette))
                Case 11
                    Params.Add(New ReportParameter("parArtEtic12", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic12", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic12", ParEtichette))
                Case 12
                    Params.Add(New ReportParameter("parArtEtic13", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic13", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic13", ParEtichette))
                Case 13
                    Params.Add(New ReportParameter("parArtEtic14", ParEtichette))
                    Params.Add(New ReportParameter("parPrzEtic14", ParEtichette))
                    Params.Add(New ReportParameter("parBarcodeEtic14", ParEtichette))
            End Select
        End If


        ' The BC report is chosen whenever the barcode option is checked. The same file name is
        ' loaded into whichever viewer is shown below.
        If opzBarcode.Checked = True Then
            NomeFIleReport = "rptEtich30x80A42colBC.rdlc"
        Else
            NomeFIleReport = "rptEtich30x80A42col.rdlc"
        End If
        ' Only one viewer is visible at a time, and both dock to Fill. Hiding the other one keeps
        ' the two from stacking in the same area.
        If Modello = "Etichette 30 x 80  mm (2 col)" Then
            rpt30x80.Visible = True
            rptEtichtte.Visible = False
            ' Embedded report resources are addressed as the assembly name, a dot and the file
            ' name, so the rdlc must be compiled into this assembly.
            rpt30x80.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & NomeFIleReport
            rpt30x80.LocalReport.EnableExternalImages = True
            rpt30x80.SetDisplayMode(DisplayMode.PrintLayout)
            rpt30x80.Dock = DockStyle.Fill
            rpt30x80.Name = "rptEtichtte"
            ' Parameters are set before RefreshReport so the preview renders with the cleared
            ' slot. Params is rebuilt only for the 30 x 80 template; other templates reuse
            ' whatever value it already holds.
            rpt30x80.LocalReport.SetParameters(Params)
            rpt30x80.RefreshReport()
        Else
            rpt30x80.Visible = False
            rptEtichtte.Visible = True
            rptEtichtte.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & NomeFIleReport
            rptEtichtte.LocalReport.EnableExternalImages = True
            rptEtichtte.SetDisplayMode(DisplayMode.PrintLayout)
            rptEtichtte.Dock = DockStyle.Fill
            rptEtichtte.Name = "rptEtichtte"
            rptEtichtte.LocalReport.SetParameters(Params)
            rptEtichtte.RefreshReport()
        End If
    End Sub


    ''' <summary>
    ''' Enter in the barcode box adds a scanned article. For the 30 x 80 template, a True result
    ''' from VerificaEticInserite stops the scan here. Otherwise the barcode is resolved to an
    ''' article ID and passed to FiltraRecord. Pressing Enter in an empty box does nothing.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyData = Keys.Enter Then
            If VerificaLunghezzaNulla.Len2(txtBarcode.Text) > 0 Then

                If cmbModelloEtichette.Text = "Etichette 30 x 80  mm (2 col)" Then
                    If VerificaEticInserite() = True Then
                        Exit Sub
                    End If
                End If

                Dim IDArt As Integer
                ' The barcode is trimmed before lookup so leading or trailing spaces do not affect
                ' the match.
                IDArt = Mod_GestBarcodeEVarianti.RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))

                FiltraRecord(IDArt)

                ' Clearing the box and refocusing it leaves it ready for the next scan without a
                ' click.
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The box is highlighted while the pointer moves over it, and the MouseLeave handler restores
    ''' it through WhiteColor.
    ''' </summary>
    Private Sub txtRicerca_MouseMove(sender As Object, e As EventArgs) Handles txtRicerca.MouseMove
        txtRicerca.BackColor = Color.LightYellow
    End Sub

    Private Sub txtRicerca_MouseLeave(sender As Object, e As EventArgs) Handles txtRicerca.MouseLeave
        WhiteColor(txtRicerca)
    End Sub

    Private Sub txtRicerca_MouseClick(sender As Object, e As MouseEventArgs) Handles txtRicerca.MouseClick
        Call ApriDLgRicerca()
    End Sub

    ''' <summary>
    ''' A key press opens the dialog just like a click does. The event is not marked handled, so the
    ''' typed character still reaches the box.
    ''' </summary>
    Private Sub txtRicerca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRicerca.KeyPress
        Call ApriDLgRicerca()
    End Sub

    Sub ApriDLgRicerca()
        ' The VerificaFormAperto check keeps a second dlgArticoli from opening. intElementoSel is
        ' reset to 0 before every opening.
        If VerificaFormAperto("dlgArticoli") = False Then
            intElementoSel = 0
            VisualizzaFormDlgArticoli()
        End If
    End Sub


    ''' <summary>
    ''' Sizes the search dialog to the width of txtRicerca and a client height of 300, placed at the
    ''' coordinates from Recuperacoordinate_Oggetto. Those coordinates arrive as strings and are
    ''' converted implicitly by New Point.
    ''' </summary>
    Sub VisualizzaFormDlgArticoli()
        Dim posizioneX, posizioneY As String
        Dim Larghezza As Integer
        posizioneX = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtRicerca, "X")
        posizioneY = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(txtRicerca, "Y")
        Larghezza = txtRicerca.Width


        Dim objUm As New dlgArticoli
        ' With Me as Owner, the dialog stays in front of this form and minimises with it.
        objUm.Owner = Me
        objUm.Location = New Point(posizioneX, posizioneY)
        objUm.ClientSize = New System.Drawing.Size(Larghezza, 300)


        objUm.txtCercaXDescr.Text = Trim(txtRicerca.Text)
        ' The caret is put after the copied text so typing continues where the user left off.
        objUm.txtCercaXDescr.SelectionStart = objUm.txtCercaXDescr.Text.Length

        ' Visualizza runs before Show and receives this form and the trimmed search text, so the
        ' dialog is filled before it appears.
        objUm.Visualizza(Me, 0, 1, Trim(txtRicerca.Text), "Descrizione")

        ' Show is modeless, so this method returns at once and yields no selection itself.
        objUm.Show()
    End Sub

    ''' <summary>
    ''' Resets the search text, the article ID and the barcode, then calls FiltraRecord with 0, the
    ''' same ID just written to txtIDArt.
    ''' </summary>
    Private Sub lblAnnullaFiltro_Click(sender As Object, e As EventArgs) Handles lblAnnullaFiltro.Click

        txtRicerca.Text = Nothing
        txtIDArt.Text = 0
        txtBarcode.Text = Nothing

        FiltraRecord(0)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a choice made by the user, not for changes made in
    ''' code. The chosen template is saved through _Agg_StatoCampoTesto, keyed by control name and
    ''' form name, and then the preview is rebuilt.
    ''' </summary>
    Private Sub cmbModelloEtichette_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbModelloEtichette.SelectionChangeCommitted

        Dim templateMdl As String
        templateMdl = ""
        ' An empty selection is saved as an empty template name instead of the untrimmed text.
        If VerificaLunghezzaNulla.Len2(cmbModelloEtichette.Text) > 0 Then
            templateMdl = Trim(cmbModelloEtichette.Text)
        End If

        Call _Agg_StatoCampoTesto("cmbModelloEtichette", Me.Name, templateMdl)

        AnteprimaStampa()
    End Sub


    ''' <summary>
    ''' Builds the label data with one table row per printed label. Each grid row is repeated as
    ''' many times as its col_NEtichette value, so two rows with counts 2 and 3 give 5 rows. The
    ''' table is the only one in the returned DataSet.
    ''' </summary>
    Function CreaDTEtichette() As DataSet

        Dim ds As DataSet = New DataSet
        Dim dt As New DataTable

        dt.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        dt.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        dt.Columns.Add(New DataColumn("Barcode", GetType(String)))
        ' Prezzo is typed Decimal, while the grid holds formatted price text that is converted
        ' back on assignment.
        dt.Columns.Add(New DataColumn("Prezzo", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("CodRDM", GetType(String)))

        Dim IDArt As Integer

        Dim CodArt, DescArt, Barcode As String
        Dim Prezzo As Decimal
        Dim NEtichette As Integer
        Dim Taglia, Colore As String

        Dim codRDM As String = String.Empty

        Dim usaRDmPerArticolo As Boolean = False
        ' The parameter is read once. When it is True, the single CodiceRDMGlobale value goes on
        ' every label; when it is False, each label gets the article's own CodRDM, queried inside
        ' the loop.
        usaRDmPerArticolo = cl.sqlScalar_bit("SELECT UsaRDMPerArticolo FROM TAB_PARAMETRI")
        If usaRDmPerArticolo = True Then
            codRDM = cl.sqlScalar_str("SELECT CodiceRDMGlobale FROM TAB_PARAMETRI ")
        End If

        For i = 0 To dgArtPerEtichetta.RowCount - 1

            IDArt = dgArtPerEtichetta.Item("col_IDArticolo", i).Value
            CodArt = dgArtPerEtichetta.Item("col_CodArt", i).Value
            DescArt = dgArtPerEtichetta.Item("col_Descrizione", i).Value
            Barcode = dgArtPerEtichetta.Item("col_barcode", i).Value
            Prezzo = dgArtPerEtichetta.Item("col_prezzo", i).Value
            ' A count of 0 or less skips the inner loop, so that grid row produces no labels at
            ' all.
            NEtichette = dgArtPerEtichetta.Item("col_NEtichette", i).Value
            Taglia = dgArtPerEtichetta.Item("colTaglia", i).Value
            Colore = dgArtPerEtichetta.Item("colColore", i).Value

            ' The template only affects how size and colour are added to the description, and it
            ' is reread for each grid row.
            Dim templateMdl = Trim(cmbModelloEtichette.Text)

            For kk As Integer = 1 To NEtichette
                Dim row = dt.NewRow

                row("CodiceArticolo") = CodArt

                ' Size and colour are added only when both are non-empty. The export template
                ' spells them out; other templates use the short form, so "Maglia" with size M and
                ' colour Blu becomes "Maglia | T: M - C: Blu".
                If VerificaLunghezzaNulla.Len2(Taglia) <> 0 And VerificaLunghezzaNulla.Len2(Colore) <> 0 Then
                    If templateMdl = "Elenco per esportazione dati (senza grafica)" Then
                        row("Descrizione") = DescArt & " - Taglia: " & Taglia & " - Colore: " & Colore
                    Else
                        row("Descrizione") = DescArt & " | T: " & Taglia & " - C: " & Colore
                    End If

                Else
                    row("Descrizione") = DescArt
                End If


                row("Barcode") = Barcode
                row("Prezzo") = Prezzo

                If usaRDmPerArticolo = False Then
                    ' This query runs once per label, not once per article, so an article with 5
                    ' labels is looked up 5 times and gets the same result each time.
                    codRDM = cl.sqlScalar_str("SELECT CodRDM FROM ARTICOLI WHERE IDArticolo ='" & IDArt & "'")
                End If

                row("CodRDM") = codRDM


                dt.Rows.Add(row)
            Next

        Next
        ' The table is added only after every grid row has been expanded, so the caller always
        ' receives a complete set.
        ds.Tables.Add(dt)

        Return ds
    End Function

End Class
