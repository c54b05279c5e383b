Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The saved maximize setting is applied before the font and focus steps, so those run against
    ''' the final window size.
    ''' </summary>
    Private Sub Elenco_Articoli_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.BringToFront()
        ' MEMORIZZO MAX ELENCO ARTICOLI
        If _VisStatoCheckBox("chkMaxElencoArticoli", "") = True Then Me.WindowState = FormWindowState.Maximized
        ' Font setup happens on every Shown event, after the window state is decided.
        ImpostaFontEDimensioniInDg()
        ultimoFocusSelezionato()
    End Sub

    ''' <summary>
    ''' Only the default style of the grid's rows gets the font; header cells keep their own style.
    ''' The size comes back per form name and goes through Convert.ToSingle, so a value that will
    ''' not convert throws here, and this method has no handler for it.
    ''' </summary>
    Sub ImpostaFontEDimensioniInDg()

        REM ******************** RIGHE DATAGRID *********************
        dgArticolo.RowsDefaultCellStyle.Font = New Font(_NomeFontInDGrid(Me.Name), Convert.ToSingle(_DimFontInDGrid(Me.Name)), FontStyle.Regular)

    End Sub


    ''' <summary>
    ''' Reloads one item's stock and both supplier prices from ARTICOLI into grid row numRiga, then
    ''' recomputes the totals. If no record matches intidArt, the row keeps its old values but the
    ''' totals are still recalculated. Any exception, such as a numRiga outside the grid's rows,
    ''' leaves the method with no message, and the total steps after the failure are skipped.
    ''' </summary>
    Sub UpdateColumnInRow(numRiga As Integer, intidArt As Integer)
        Dim strSQL As String
        Dim giacenza As Decimal
        Dim prezzoForn As Decimal
        Dim prezzoFornIVA As Decimal
        Dim Rec As DataRow

        Try
            Dim tb As New DataTable
            ' The Integer id is formatted straight into the query text, so 42 becomes "... WHERE
            ' IDArticolo = 42".
            strSQL = String.Format("SELECT QtàDisponibile, PrezzoFornitore, PrezzoFornitoreIvato FROM ARTICOLI WHERE IDArticolo = {0}", intidArt)
            tb = cl._DataTable(strSQL, DB_connessione.GetConnectionString)

            ' An empty result skips the grid update; the totals below still run.
            If tb.Rows.Count > 0 Then

                ' Only the first row is read, even if the query returns more than one.
                Rec = tb.Rows(0)

                ' A database NULL becomes 0 instead of failing in Convert.ToDecimal; for example,
                ' a NULL QtàDisponibile shows as 0 in the grid.
                giacenza = If(IsDBNull(Rec("QtàDisponibile")), 0, Convert.ToDecimal(Rec("QtàDisponibile")))
                prezzoForn = If(IsDBNull(Rec("PrezzoFornitore")), 0, Convert.ToDecimal(Rec("PrezzoFornitore")))
                prezzoFornIVA = If(IsDBNull(Rec("PrezzoFornitoreIvato")), 0, Convert.ToDecimal(Rec("PrezzoFornitoreIvato")))

                ' The cells are looked up by column name and row index. A row index outside the
                ' grid throws, and the exception is caught below.
                dgArticolo.Item("QtàDisponibile", numRiga).Value = giacenza
                dgArticolo.Item("PrezzoFornitore", numRiga).Value = prezzoForn
                dgArticolo.Item("PrezzoFornitoreIvato", numRiga).Value = prezzoFornIVA

            End If

            ' The stock total is turned into text and then formatted with two decimal places
            ' before it is shown.
            txtGiacTotaleArt.Text = FormatNumber(contaGiacenzaArt.ToString, 2)
            ' Runs only after the three cells are written, so any total it takes from the grid
            ' includes the reloaded row.
            _CalcQtaEValoreMagazzino()

        Catch ex As Exception

        End Try

    End Sub

    'Evento Timer per intercettare la Fine del Digitazione per la Ricerca
    Private Sub filtroTimer_Tick(sender As Object, e As EventArgs)
        ' Stopping first makes one pause in typing give exactly one FiltraRecord call; left
        ' running, the timer would filter again on every interval.
        filtroTimer.Stop()
        FiltraRecord()
    End Sub

End Class
