Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports ClosedXML.Excel

Partial Public Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a DataSet with a single table holding one row per physical label. Each grid row
    ''' becomes col_NEtichette identical rows, with both prices already formatted as strings. For
    ''' example, grid rows with counts 3 and 0 give three rows in total.
    ''' </summary>
    Public Function CreaDTEtichetteConCodiceAcquisto() As DataSet

        Dim DS As New DataSet
        Dim DT As New DataTable

        DT.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        DT.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        DT.Columns.Add(New DataColumn("Barcode", GetType(String)))
        DT.Columns.Add(New DataColumn("Prezzo", GetType(String)))
        DT.Columns.Add(New DataColumn("CodiceAcquisto", GetType(String))) ' COD ACQUISTO FORNITORE.
        DT.Columns.Add(New DataColumn("PrezzoAcquisto", GetType(String))) ' PREZZO ACQUISTO FORNITORE.


        Dim CodiceFornitore As String

        ' The supplier code is looked up once, before the loop, because it depends only on
        ' _IDFornitore and not on the article.
        CodiceFornitore = cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA WHERE IDAnagrafica ='" & Replace(_IDFornitore, "'", "''") & "'")


        Dim i2 As Integer

        Dim intIDArt As Integer
        Dim CodArt As String
        Dim Descr As String
        Dim Barc As String
        Dim Prz As Decimal
        Dim PrzAc As Decimal
        Dim NumEt As Integer
        Dim taglia As String
        Dim colore As String

        Dim AliquotaIva As Decimal

        Dim PrezzoStr As String

        Dim CodArtAcq As String
        Dim PrezzoStrAcq As String

        ' i2 starts at 0, the default for an Integer local, and the loop ends when it reaches
        ' RowCount. An empty grid returns a table with its columns but no rows.
        Do While i2 <> dgArtPerEtichetta.RowCount

            ' Cell values are converted implicitly to each local's type, so the cells must hold
            ' values that convert to Integer, String and Decimal.
            intIDArt = dgArtPerEtichetta.Item("col_IDArticolo", i2).Value
            CodArt = dgArtPerEtichetta.Item("col_CodArt", i2).Value
            Descr = dgArtPerEtichetta.Item("col_Descrizione", i2).Value
            Barc = dgArtPerEtichetta.Item("col_barcode", i2).Value

            If Not IsDBNull(dgArtPerEtichetta.Item("col_prezzo", i2).Value) Then Prz = dgArtPerEtichetta.Item("col_prezzo", i2).Value Else Prz = 0
            If Not IsDBNull(dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value) Then PrzAc = dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value Else PrzAc = 0


            NumEt = dgArtPerEtichetta.Item("col_NEtichette", i2).Value

            taglia = dgArtPerEtichetta.Item("colTaglia", i2).Value
            colore = dgArtPerEtichetta.Item("colColore", i2).Value

            ' PER QUESTO ARTICOLO LEGGO DAL DOCUMENTO FORNITORE LA RELATIVA ALIQUOTA IVA PER POI RICAVARE IL PREZZO CON IVA 
            ' DA INDICARE SULL'ETICHETTA.

            AliquotaIva = cl._sqlScalar_dec("SELECT AliquotaIVA FROM TabDocumenti_Dettaglio WHERE IDarticolo ='" & intIDArt & "' AND IDDocumento = '" & _intIDDoc & "'")

            CodArtAcq = "" ' CODICE ARTICOLO ACQUISTO PRESO DAL FORNITORE.

            ' PER TUTTI I PRODOTTI CON PREZZO A ZERO O NULLO SEGNO CMQ LA STAMPA DELL'ETICHETTA.

            If IsDBNull(dgArtPerEtichetta.Item("col_prezzo", i2).Value) OrElse Len2(dgArtPerEtichetta.Item("col_prezzo", i2).Value) = 0 OrElse dgArtPerEtichetta.Item("col_prezzo", i2).Value = 0 Then

                ' A price that is DBNull, empty or zero is replaced by the currency sign alone, so
                ' the article still gets its labels.
                PrezzoStr = "€"
            Else

                ' The format string comes from RicavaFormattazioneNumeri, so the number of
                ' decimals printed follows SQL_intNumDecPrz and _TipoValuta.
                PrezzoStr = Format$(CDec(dgArtPerEtichetta.Item("col_prezzo", i2).Value), RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))

            End If

            If IsDBNull(dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value) OrElse Len2(dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value) = 0 OrElse dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value = 0 Then

                ' The purchase price is tested on its own, so one price can show the bare sign
                ' while the other is formatted.
                PrezzoStrAcq = "€"
            Else

                PrezzoStrAcq = Format$(CDec(dgArtPerEtichetta.Item("colPrezzoAcquisto", i2).Value), RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta))

            End If


            Dim Dr As DataRow

            Dim i5 As Integer

            ' Runs NumEt times. A count of zero or less adds no rows for this article.
            For i5 = 1 To NumEt


                Dr = DT.NewRow

                Dr("CodiceAcquisto") = CodArtAcq

                Dr("CodiceArticolo") = CodArt

                ' Size and colour are added only when both are non-empty. For example, "Polo" with
                ' "M" and "Blu" becomes "Polo | T: M - C: Blu |", while a size with no colour
                ' leaves just "Polo".
                If Len2(taglia) <> 0 And Len2(colore) <> 0 Then


                    Dr("Descrizione") = Descr & " | T: " & taglia & " - C: " & colore & " |"

                Else

                    Dr("Descrizione") = Descr

                End If

                Dr("Barcode") = Barc
                Dr("Prezzo") = PrezzoStr

                ' COD. - PREZZO ACQUSTO

                Dr("CodiceAcquisto") = CodArtAcq
                Dr("PrezzoAcquisto") = PrezzoStrAcq

                ' Every copy of an article is an identical row, so the number of rows equals the
                ' number of labels to print.
                DT.Rows.Add(Dr)

            Next

            i2 += 1

        Loop

        DS.Tables.Add(DT)

        Return (DS)

    End Function

    ''' <summary>
    ''' Builds the reduced label table with only code, description and barcode columns. It repeats
    ''' rows and composes descriptions the same way as CreaDTEtichetteConCodiceAcquisto, but it
    ''' reads no prices and makes no database lookups.
    ''' </summary>
    Public Function CreaDTEtichette_ExpFederfarma() As DataSet

        Dim DS As New DataSet
        Dim DT As New DataTable

        DT.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        DT.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        DT.Columns.Add(New DataColumn("Barcode", GetType(String)))

        Dim Descr As String
        Dim Barc As String
        Dim NumEt As Integer
        Dim taglia As String
        Dim colore As String

        Dim i2 As Integer

        Do While i2 <> dgArtPerEtichetta.RowCount

            Descr = dgArtPerEtichetta.Item("col_Descrizione", i2).Value
            Barc = dgArtPerEtichetta.Item("col_barcode", i2).Value

            NumEt = dgArtPerEtichetta.Item("col_NEtichette", i2).Value

            taglia = dgArtPerEtichetta.Item("colTaglia", i2).Value
            colore = dgArtPerEtichetta.Item("colColore", i2).Value

            Dim Dr As DataRow

            Dim i5 As Integer

            ' As in the other builder, a label count of zero or less skips the article.
            For i5 = 1 To NumEt


                Dr = DT.NewRow

                ' Uses the same rule as the other builder: size and colour are added only when
                ' both are present.
                If Len2(taglia) <> 0 And Len2(colore) <> 0 Then


                    Dr("Descrizione") = Descr & " | T: " & taglia & " - C: " & colore & " |"

                Else

                    Dr("Descrizione") = Descr

                End If


                Dr("Barcode") = Barc
                Dr("CodiceArticolo") = dgArtPerEtichetta.Item("col_CodArt", i2).Value

                DT.Rows.Add(Dr)

            Next


            i2 += 1

        Loop

        DS.Tables.Add(DT)

        Return (DS)

    End Function

    ''' <summary>
    ''' Opens the article picker modally. intElementoSel is set to zero first, so if it is still
    ''' zero after ShowDialog returns, no article was picked.
    ''' </summary>
    Private Sub btnSelArticoli_Click_Click(sender As Object, e As EventArgs) Handles btnSelArticoli_Click.Click


        intElementoSel = 0


        Dim SelArt As SelArticoliSmall
        SelArt = New SelArticoliSmall With {
            .Owner = Me
        }

        SelArt.DocAttivo(0, Nothing, Nothing, Nothing)
        SelArt.Text = My.Application.Info.Title & " - Elenco Articoli"
        SelArt.FocusSuDescrizione()

        SelArt.ShowDialog()

        Dim stringaSenzaSpazi As String = Trim(txtRicerca.Text)


        If intElementoSel = 0 Or intElementoSel = 0 Then


            ' When nothing was picked, the search box gets its own trimmed text back, or is
            ' cleared if that text is empty, so surrounding spaces are dropped.
            If Len2(stringaSenzaSpazi) = 0 Then

                txtRicerca.Text = Nothing


            Else

                txtRicerca.Text = stringaSenzaSpazi

            End If

        Else

            ' When an article was picked, its ID and trimmed description are shown, and
            ' FiltraRecord is called with that ID.
            txtIDArt.Text = intElementoSel
            txtRicerca.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo ='" & intElementoSel & "'"))

            FiltraRecord(intElementoSel)

        End If


    End Sub

    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click

        ' All preview work is handed to AnteprimaStampa.
        AnteprimaStampa()

    End Sub


    Private Sub btnAnnulla_Click_Click(sender As Object, e As EventArgs) Handles btnAnnulla_Click.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' A right-click selects only the row under the pointer, so the copy menu item acts on that row
    ''' rather than on an earlier selection. On headers or empty grid area the row index is
    ''' negative, and the selection is left as it was.
    ''' </summary>
    Private Sub dgArtPerEtichetta_MouseDown(sender As Object, e As MouseEventArgs) Handles dgArtPerEtichetta.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim ht As DataGridView.HitTestInfo = dgArtPerEtichetta.HitTest(e.X, e.Y)

            If ht.RowIndex >= 0 Then
                dgArtPerEtichetta.ClearSelection()
                dgArtPerEtichetta.Rows(ht.RowIndex).Selected = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Copies five cells of the first selected row to the clipboard as one tab-separated line, for
    ''' example "Polo", tab, "800123", tab, "19.9", tab, "M", tab, "Blu". A cell whose value is
    ''' Nothing gives "[vuoto]", while a DBNull value is not Nothing and gives an empty field.
    ''' TrimEnd removes the final tab along with any trailing spaces in the last value.
    ''' </summary>
    Private Sub CopiaCelleSelezionateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaCelleSelezionateToolStripMenuItem.Click

        ' If no row is selected, nothing is copied and the clipboard is left unchanged.
        If dgArtPerEtichetta.SelectedRows.Count > 0 Then

            Dim selectedRow As DataGridViewRow = dgArtPerEtichetta.SelectedRows(0)
            Dim colonne As String() = {"col_Descrizione", "col_barcode", "col_prezzo", "colTaglia", "colColore"}
            Dim selectedRowData As String = ""

            For Each nomeColonna As String In colonne

                Dim rowCell As DataGridViewCell = selectedRow.Cells(nomeColonna)

                If rowCell.Value IsNot Nothing Then
                    selectedRowData &= rowCell.Value.ToString() & vbTab
                Else
                    selectedRowData &= "[vuoto]" & vbTab
                End If
            Next

            Clipboard.SetText(selectedRowData.TrimEnd())

        End If

    End Sub

End Class
