Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Math
Imports ClosedXML.Excel

Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The six period handlers share one pattern. The clicked option gets the blue fill and white
    ''' text, and every other option goes back to transparent with black text. panPeriodo is resized
    ''' so the date pickers fit only for the two range options. A new option needs its reset lines
    ''' added to every handler.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        panPeriodo.Size = New Size(290, 100)
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDataFattFornitore.BackColor = Color.Transparent
        opzDataFattFornitore.ForeColor = Color.Black
        ' panPeriodo stays at height 100 while panDateRicerca is hidden. The range options grow it
        ' to 150.
        panDateRicerca.Visible = False

        Dim StrTestoDaScrivere As String = ""

        ' The stored value is the option's visible caption, passed to _Agg_StatoCampoTesto under
        ' the key "FiltraPer" and this form's Name. Changing a caption changes the value that is
        ' saved.
        StrTestoDaScrivere = Trim(opzAdOggi.Text)
        _Agg_StatoCampoTesto("FiltraPer", Me.Name, StrTestoDaScrivere)

        ' With bitAvviaFiltro False, only the highlight and the stored choice change. The grid
        ' keeps its current rows until FiltraRecord runs.
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

    End Sub

    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click

        panPeriodo.Size = New Size(290, 100)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDataFattFornitore.BackColor = Color.Transparent
        opzDataFattFornitore.ForeColor = Color.Black
        panDateRicerca.Visible = False

        Dim StrTestoDaScrivere As String = ""

        StrTestoDaScrivere = Trim(opzGiornoCorr.Text)
        _Agg_StatoCampoTesto("FiltraPer", Me.Name, StrTestoDaScrivere)

        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        panPeriodo.Size = New Size(290, 100)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDataFattFornitore.BackColor = Color.Transparent
        opzDataFattFornitore.ForeColor = Color.Black
        panDateRicerca.Visible = False

        Dim StrTestoDaScrivere As String = ""

        StrTestoDaScrivere = Trim(opzMeseCorrente.Text)
        _Agg_StatoCampoTesto("FiltraPer", Me.Name, StrTestoDaScrivere)

        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click

        panPeriodo.Size = New Size(290, 100)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        ' Only this option shows cmbAnno1 and cmbFiltraMese; the other five hide them.
        cmbAnno1.Visible = True
        cmbFiltraMese.Visible = True
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDataFattFornitore.BackColor = Color.Transparent
        opzDataFattFornitore.ForeColor = Color.Black
        panDateRicerca.Visible = False

        Dim StrTestoDaScrivere As String = ""

        StrTestoDaScrivere = Trim(opzAnno.Text)
        _Agg_StatoCampoTesto("FiltraPer", Me.Name, StrTestoDaScrivere)

        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click

        ' Height 150 leaves room for panDateRicerca, which is made visible below. The other
        ' options shrink the panel back to 100.
        panPeriodo.Size = New Size(290, 150)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzDataFattFornitore.BackColor = Color.Transparent
        opzDataFattFornitore.ForeColor = Color.Black
        panDateRicerca.Visible = True

        ' This handler neither stores its caption through _Agg_StatoCampoTesto nor checks
        ' bitAvviaFiltro, so a click always refilters at once.
        FiltraRecord()

    End Sub

    Private Sub opzDataFattFornitore_Click(sender As Object, e As EventArgs) Handles opzDataFattFornitore.Click

        panPeriodo.Size = New Size(290, 150)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDataFattFornitore.BackColor = Color.FromArgb(44, 149, 207)
        opzDataFattFornitore.ForeColor = Color.White
        ' Shows the same pickers as opzDate; only the highlighted option differs between the two.
        panDateRicerca.Visible = True

        ' Filters immediately and stores no choice, as opzDate_Click does.
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' A change in either picker sends both values through SelezionaRicercaDate, so the range is
    ''' refiltered on each edit. For example, moving the start day from 1 to 2 runs FiltraRecord
    ''' once. This also happens when code sets a picker's value.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged

        SelezionaRicercaDate()

    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged

        SelezionaRicercaDate()

    End Sub

    ''' <summary>
    ''' Reads both pickers, stores them in DataInizio and DataFine, then refilters unless both are
    ''' the default Date.
    ''' </summary>
    Public Sub SelezionaRicercaDate()

        ' The values are parsed from the displayed Text with CDate, so the result depends on the
        ' picker's Format and the current culture, not on the Value property.
        DataInizio = CDate(dteDataInizio.Text)
        DataFine = CDate(dteDataFine.Text)

        ' #12:00:00 AM# is the default Date (midnight, 1 January of year 1). Filtering is skipped
        ' only when both values equal it; if just one does, FiltraRecord still runs. For example,
        ' a start of 01/03 and an end of 31/03 both differ from it, so the grid refilters.
        If Not (DataInizio = #12:00:00 AM# And DataFine = #12:00:00 AM#) Then

            FiltraRecord()

        End If

    End Sub

    Private Sub dgElenco_MouseWheel(sender As Object, e As MouseEventArgs) Handles dgElenco.MouseWheel

    End Sub

    ''' <summary>
    ''' Runs each time the grid's current row changes, including while the grid is refilled. It
    ''' caches the row's IDs and type, then decides which generation buttons are usable for that
    ''' row.
    ''' </summary>
    Private Sub dgElenco_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.RowEnter

        Try

            ' An empty grid leaves the cached IDs and the buttons as they were.
            If dgElenco.RowCount = 0 Then
                Exit Sub
            End If

            ' CInt on an empty cell (DBNull) throws. The Catch below then leaves these three
            ' fields partly updated and the buttons unchanged.
            intIDDoc = CInt(dgElenco.Item("IDDocumento", e.RowIndex).Value)
            intIDAnagraficaDoc = CInt(dgElenco.Item("IDAnagrafica", e.RowIndex).Value)
            intTipoDocumento = CInt(dgElenco.Item("TipoDocumento", e.RowIndex).Value)


            ' A zero ID skips the Select, so the buttons keep their previous state and only the
            ' recolouring runs.
            If intIDDoc <> 0 Then

                ' Each case sets the buttons and jumps to FineRoutine. For most types, a nonzero
                ' SQL_RicavaIDDocGenerato result, which VB treats as True, disables invoice and
                ' DDT generation. Except for types 4 and 11, that branch does not touch
                ' btnGeneraFattAcq, which keeps whatever state the previous row left.
                Select Case intTipoDocumento

                    ' Types 1 and 14 with nothing generated allow only invoice generation.
                    Case 1, 14
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = True
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    ' Types 2, 3, 10, 12 and 13 enable none of the three buttons in either branch.
                    Case 2
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    ' Types 4 and 11 with nothing generated allow only btnGeneraFattAcq.
                    Case 4
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = True
                            GoTo FineRoutine
                        End If

                    ' Type 6 never calls SQL_RicavaIDDocGenerato, so invoice and DDT generation
                    ' are always enabled for it, whether or not something was already generated.
                    Case 6
                        btnGeneraDDT.Enabled = True
                        btnGeneraFatt.Enabled = True
                        btnGeneraFattAcq.Enabled = False
                        GoTo FineRoutine

                    ' Types 7 and 8 with nothing generated allow both invoice and DDT generation.
                    Case 7
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = True
                            btnGeneraFatt.Enabled = True
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    Case 8
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = True
                            btnGeneraFatt.Enabled = True
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    Case 12
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    ' Type 5 stays convertible until both conditions hold: SQL_RicavaIDDocGenerato
                    ' is nonzero and SQL_SommaQtaDaConsegnare returns 0. For example, a document
                    ' with a generated document and 3 units still to deliver keeps both buttons
                    ' enabled. Both functions are called every time, because And does not
                    ' short-circuit.
                    Case 5
                        If SQL_RicavaIDDocGenerato(intIDDoc) <> 0 And SQL_SommaQtaDaConsegnare(intIDDoc) = 0 Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = True
                            btnGeneraFatt.Enabled = True
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    Case 3
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    Case 10
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    Case 11
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = True
                            GoTo FineRoutine
                        End If

                    Case 13
                        If SQL_RicavaIDDocGenerato(intIDDoc) Then
                            btnGeneraFatt.Enabled = False
                            btnGeneraDDT.Enabled = False
                            GoTo FineRoutine
                        Else
                            btnGeneraDDT.Enabled = False
                            btnGeneraFatt.Enabled = False
                            btnGeneraFattAcq.Enabled = False
                            GoTo FineRoutine
                        End If

                    ' Any type not listed here, such as 15, 16, 20 or 21, disables all three
                    ' buttons.
                    Case Else
                        btnGeneraDDT.Enabled = False
                        btnGeneraFatt.Enabled = False
                        btnGeneraFattAcq.Enabled = False

                End Select

            End If
' Every case reaches this label, and so does a zero ID. The loops recolour every Button placed
' directly in the two panels, so buttons enabled or disabled elsewhere also get their colour
' refreshed here.
FineRoutine:
            ' per colorare i pulsanti
            For Each r1 As Control In panelPulsanti.Controls
                If TypeOf r1 Is Button Then
                    If r1.Enabled Then
                        r1.BackColor = Color.GhostWhite
                    Else
                        r1.BackColor = SystemColors.InactiveCaption
                    End If
                End If
            Next

            ' per colorare i pulsanti di stampa
            For Each r1 As Control In PanelStampe.Controls
                If TypeOf r1 Is Button Then
                    If r1.Enabled Then
                        r1.BackColor = Color.GhostWhite
                    Else
                        r1.BackColor = SystemColors.InactiveCaption
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Which cell was double-clicked matters, because VisualizzaDoc checks the current cell's
    ''' column to pick the document.
    ''' </summary>
    Private Sub dgElenco_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellDoubleClick

        VisualizzaDoc()

    End Sub

    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click

        VisualizzaDoc()

    End Sub

    ''' <summary>
    ''' Opens the current row's document in the editor chosen by its type. When the current cell is
    ''' in StatoDocumento, it opens the document the row was converted into instead. Both paths end
    ''' at chiudiForm, which closes the wait form and reselects the row.
    ''' </summary>
    Public Sub VisualizzaDoc()

        Try

            If dgElenco.RowCount = 0 Then
                MessageBox.Show("Nessun documento selezionato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Read before any form opens. If CurrentCell or CurrentRow is Nothing, the exception
            ' goes to the Catch and the method shows the error and returns.
            Dim CurrentColIndex As Integer = dgElenco.CurrentCell.ColumnIndex
            Dim intRigaCorrente As Integer = dgElenco.CurrentRow.Index

            Dim TID As Integer
            Dim TTipoDocumento As Integer
            Dim TStrNumero As String
            Dim strStatoDocumento As String

            intIDDoc = CInt(dgElenco.Item("IDDocumento", intRigaCorrente).Value)
            TTipoDocumento = CInt(dgElenco.Item("TipoDocumento", intRigaCorrente).Value)
            TStrNumero = Nothing

            ' For an Integer, Nothing is 0, so this rejects rows whose ID is 0.
            If intIDDoc = Nothing Then
                MessageBox.Show("Selezionare un documento!")
                Exit Sub
            End If

            Dim rigaDG As Integer = dgElenco.CurrentRow.Index

            ' The wait cursor and the Attendere form stay up until chiudiForm or the Catch clears
            ' them. Every path after this point must go through one of the two.
            Cursor = Cursors.WaitCursor
            Attendere.Show()

            ' Compares column indexes, so the redirect happens only when the current cell is in
            ' StatoDocumento. A double click on any other column opens the row's own document.
            If CurrentColIndex = dgElenco.Rows(intRigaCorrente).Cells("StatoDocumento").ColumnIndex Then

                strStatoDocumento = dgElenco.Item("StatoDocumento", intRigaCorrente).Value.ToString
                ' TID holds the ID returned for the generated document. In the If below, VB treats
                ' any nonzero value as True. A 0 falls through to opening the row's own document.
                TID = SQL_RicavaIDDocGenerato(intIDDoc)

                If TID Then

                    ' This exact text, including case, accent and spacing, must match the grid's
                    ' cell. When it does, RiepilogoDocInclusi opens modally with the source ID and
                    ' type instead of a single document.
                    If strStatoDocumento = "Incluso In: più Documenti" Then

                        Dim FRip As New RiepilogoDocInclusi
                        FRip.Inizializza(Me, intIDDoc, TTipoDocumento)
                        FRip.ShowDialog()
                        GoTo chiudiForm

                    Else

                        Dim TTipoDoc As Integer

                        ' Dispatch here uses the generated document's type, not the row's, and
                        ' most cases pass TID. For example, a generated type 2 document opens with
                        ' TID and the string that SQL_RicavaTipoFatt returns for it.
                        TTipoDoc = SQL_RicavaIDTipoDocGenerato(intIDDoc)

                        Select Case TTipoDoc

                            Case 12
                                ApriDocumentoDiVendita(Me, TID, TTipoDoc, Nothing)
                                GoTo chiudiForm

                            Case 2
                                TStrNumero = SQL_RicavaTipoFatt(TID)
                                ApriDocumentoDiVendita(Me, TID, TTipoDoc, TStrNumero)
                                GoTo chiudiForm

                            Case 8
                                ApriVenditaBanco(Me, TID)
                                GoTo chiudiForm

                            Case 10
                                ApriRegFattCarico(Me, TID, TTipoDoc)
                                GoTo chiudiForm

                            Case 11
                                ApriDDTDaFornitore(Me, TID)
                                GoTo chiudiForm

                            Case 15
                                ApriMovCaricoNonFiscale(Me, TID, TTipoDoc)
                                GoTo chiudiForm

                            Case 16
                                ApriResoDaCliente(Me, TID, TTipoDoc)
                                GoTo chiudiForm

                            Case 20
                                ApriDocSpostamentoMagazzino(Me, TID, False)
                                GoTo chiudiForm

                            ' This Select has no case for types 3, 13 or 21, so a generated
                            ' document of those types opens in ApriDocumentoDiVendita.
                            Case Else
                                ApriDocumentoDiVendita(Me, TID, TTipoDoc, Nothing)
                                GoTo chiudiForm

                        End Select

                    End If

                End If

            End If

            ' Reached when the cell is outside StatoDocumento or nothing was generated. Dispatch
            ' uses the row's own type and ID.
            Select Case TTipoDocumento

                Case 12
                    ApriDocumentoDiVendita(Me, intIDDoc, TTipoDocumento, Nothing)

                ' Type 2 is the only type that passes the string from SQL_RicavaTipoFatt as a
                ' fourth argument.
                Case 2
                    TStrNumero = SQL_RicavaTipoFatt(intIDDoc)
                    ApriDocumentoDiVendita(Me, intIDDoc, TTipoDocumento, TStrNumero)

                Case 8
                    ApriVenditaBanco(Me, intIDDoc)

                Case 10
                    ApriRegFattCarico(Me, intIDDoc, TTipoDocumento)

                Case 15
                    ApriMovCaricoNonFiscale(Me, intIDDoc, TTipoDocumento)

                Case 11
                    ApriDDTDaFornitore(Me, intIDDoc)

                Case 3
                    ApriFatturaFornitore(Me, intIDDoc)

                Case 13
                    ApriRegNotaAccFornitore(Me, intIDDoc)

                Case 16
                    ApriResoDaCliente(Me, intIDDoc, TTipoDocumento)

                Case 20
                    ApriDocSpostamentoMagazzino(Me, intIDDoc, False)

                Case 21
                    ApriDocScarico_NonFiscale(Me, intIDDoc, TTipoDocumento)

                ' Types with no case here, such as 1, 4 to 7 and 14, open in
                ' ApriDocumentoDiVendita.
                Case Else
                    ApriDocumentoDiVendita(Me, intIDDoc, TTipoDocumento, Nothing)

            End Select

' Runs after the editor or dialog call returns. Rows(0) exists because the grid was checked to be
' non-empty. rigaDG is the row that was current when opening began, so that row ends up selected
' again.
chiudiForm:

            Cursor = Cursors.Default
            Attendere.Close()
            dgElenco.Rows(0).Selected = False
            dgElenco.Rows(rigaDG).Selected = True

        Catch ex As Exception
            ' Any exception, including one raised inside an opened editor, is shown here after
            ' the cursor is restored and the wait form is closed.
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
