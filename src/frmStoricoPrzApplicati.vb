Imports System.Drawing.Printing
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports ClosedXML

''' <summary>
''' Shows the price history for one article and one business partner, and returns a chosen price and
''' its discounts to the calling form. Inizializza must run first: it stores the article, partner,
''' line number, document type and caller, then loads the latest 3 rows. VisualizzaStorico queries
''' the document lines, binds the grid and resizes the form to fit. CellFormatting fills the unbound
''' gross and discounted columns from each row's price, five discounts and VAT rate. A double-click
''' sends the row back through the owner's ModificaPrezzoDaStorico, so the caller passed to
''' Inizializza must also be the dialog's Owner.
''' </summary>
Public Class frmStoricoPrzApplicati


    ''' <summary>
    ''' Article and partner IDs, passed as the two SQL parameters of the history query.
    ''' </summary>
    Private intIDArt As Integer
    Private intIDCLiente As Integer
    ''' <summary>
    ''' Line number in the caller's document, handed back unchanged so the caller knows which line
    ''' to update.
    ''' </summary>
    Private numRiga As Integer
    ''' <summary>
    ''' Document type; 4, 10 and 11 select purchase (Carica) lines, every other value selects sales
    ''' (Scarica) lines.
    ''' </summary>
    Private intTipoDoc As Integer
    Private strCodIva As String
    Private strDescrAliq As String

    ''' <summary>
    ''' Its Name picks the branch in AggiornaInDatagrid.
    ''' </summary>
    Private NomeFormAttivo As Form


    ''' <summary>
    ''' Replaces the designer styles of the four price columns with one shared style, then sets the
    ''' net/gross columns from the default radio choice.
    ''' </summary>
    Private Sub frmStoricoPrzApplicati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()


        Dim styleDecimali As New System.Windows.Forms.DataGridViewCellStyle()
        styleDecimali.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The decimals come from SQL_intNumDecPrz; if it returns 3, the format is "N3" and 12.5 is
        ' shown with three decimals.
        styleDecimali.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        styleDecimali.NullValue = "0"
        col_PrezzoUnitario.DefaultCellStyle = styleDecimali
        col_PrzUnitarioIvato.DefaultCellStyle = styleDecimali
        col_PrzVenditaScontato.DefaultCellStyle = styleDecimali
        col_PrzScontatoivato.DefaultCellStyle = styleDecimali

        '--------------------------
        MostraNascondiPrezziIvati()
    End Sub


    ''' <summary>
    ''' Exactly one pair of price columns is visible: net price and net discounted price, or their
    ''' gross counterparts.
    ''' </summary>
    Public Sub MostraNascondiPrezziIvati()
        If opzPrzIvaEsclusa.Checked = True Then
            dgStorico.Columns("col_PrzUnitarioIvato").Visible = False
            dgStorico.Columns("col_PrzScontatoivato").Visible = False

            dgStorico.Columns("col_PrezzoUnitario").Visible = True
            dgStorico.Columns("col_PrzVenditaScontato").Visible = True
        Else
            dgStorico.Columns("col_PrzUnitarioIvato").Visible = True
            dgStorico.Columns("col_PrzScontatoivato").Visible = True

            dgStorico.Columns("col_PrezzoUnitario").Visible = False
            dgStorico.Columns("col_PrzVenditaScontato").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' With AutoGenerateColumns off, only the designer columns appear, matched to query fields by
    ''' DataPropertyName, so IDAnagrafica from the query is never shown.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, ByVal _intIDArt As Integer, ByVal _intIDCLiente As Integer, ByVal intnumRiga As Integer, ByVal _intTipoDoc As Integer)

        NomeFormAttivo = frm
        intIDArt = _intIDArt
        intIDCLiente = _intIDCLiente
        intTipoDoc = _intTipoDoc
        numRiga = intnumRiga
        dgStorico.AutoGenerateColumns = False
        VisualizzaStorico("3")
    End Sub

    ''' <summary>
    ''' The form height is the sum of the row heights plus a fixed 154 pixels, and the width is
    ''' kept. For example, 3 rows of 22 pixels give a height of 66 + 154 = 220.
    ''' </summary>
    Public Sub RefreshForm()
        Dim intH As Integer
        For Each riga As DataGridViewRow In dgStorico.Rows
            intH += riga.Height
        Next
        Dim intW As Integer = Me.Width
        Dim intHForm As Integer = Me.Height

        Me.Size = New Size(intW, intH + 104 + 50)

    End Sub

    Private Sub dgStorico_DoubleClick(sender As Object, e As EventArgs) Handles dgStorico.DoubleClick
        AggiornaInDatagrid()
    End Sub

    ''' <summary>
    ''' Only the net unit price and the five raw discounts are sent back, even when the gross
    ''' columns are visible. An empty grid leaves the dialog open.
    ''' </summary>
    Public Sub AggiornaInDatagrid()
        If dgStorico.Rows.Count = 0 Then Exit Sub

        ' The grid allows a single full-row selection, so CurrentRow is the row that was
        ' double-clicked.
        Dim intR As Integer = dgStorico.CurrentRow.Index
        Dim decPrzUnit As Decimal = dgStorico.Item("col_PrezzoUnitario", intR).Value.ToString
        Dim decSc1 As Decimal = dgStorico.Rows(intR).Cells("col_Sconto1").Value
        Dim decSc2 As Decimal = dgStorico.Rows(intR).Cells("col_Sconto2").Value
        Dim decSc3 As Decimal = dgStorico.Rows(intR).Cells("col_Sconto3").Value
        Dim decSc4 As Decimal = dgStorico.Rows(intR).Cells("col_Sconto4").Value
        Dim decSc5 As Decimal = dgStorico.Rows(intR).Cells("col_Sconto5").Value


        '---------------------------------------Applica al datagrid ----------------------------------------
        Select Case NomeFormAttivo.Name
            Case "Form_Documenti"
                Dim frm As Form_Documenti = Me.Owner
                frm.ModificaPrezzoDaStorico(decPrzUnit, numRiga, decSc1, decSc2, decSc3, decSc4, decSc5)

            Case "frmArtSottoscortaPerOrdine"
                Dim frm As frmArtSottoscortaPerOrdine = Me.Owner
                frm.ModificaPrezzoDaStorico(decPrzUnit, numRiga, decSc1, decSc2, decSc3, decSc4, decSc5)

            Case "Form_DDTFornitori"
                Dim frm As Form_DDTFornitori = Me.Owner
                frm.ModificaPrezzoDaStorico(decPrzUnit, numRiga, decSc1, decSc2, decSc3, decSc4, decSc5)

            Case "Form_FattCaricoMagazzino"
                Dim frm As Form_FattCaricoMagazzino = Me.Owner
                frm.ModificaPrezzoDaStorico(decPrzUnit, numRiga, decSc1, decSc2, decSc3, decSc4, decSc5)

            ' This name and any name not listed send nothing, but the dialog still closes.
            Case "VBTouch_Screen"

        End Select


        Me.Close()
    End Sub

    Private Sub opzUltimi3_Click(sender As Object, e As EventArgs) Handles opzUltimi3.Click
        VisualizzaStorico("3")
    End Sub

    Private Sub opzUltimi5_Click(sender As Object, e As EventArgs) Handles opzUltimi5.Click
        VisualizzaStorico("5")
    End Sub

    ''' <summary>
    ''' Reloads the history with the 10 most recent rows.
    ''' </summary>
    Private Sub opzTuttiGliSconti_Click(sender As Object, e As EventArgs) Handles opzUltimi10.Click
        VisualizzaStorico("10")
    End Sub

    ''' <summary>
    ''' Only the row count is put into the SQL text; partner and article go in as parameters. Rows
    ''' come newest first by IDDocumento, not by DataDocumento, and lines with a zero price are left
    ''' out. The WHERE conditions on detail columns drop documents that have no matching line. A
    ''' document with two lines for the article gives two rows.
    ''' </summary>
    Public Sub VisualizzaStorico(ByVal strNumRighe As String)
        Dim strSQL As String
        '----------------INIZIO CODICE GRIGIO PER FILTRARE TUTTI I RECORD IN CUI C'E' U NARTICOLO-------------------
        Dim sb As New StringBuilder()

        'In ordine alla tipologia di documento filtro l'operzione di cessione o di carico. Così vedro solo gli articoli venduto al cliente (se sto facendo una vendita) oppure quelli che ho comprato dal cliente (se sto facendo un documeno di carico merce)
        If intTipoDoc = 4 Or intTipoDoc = 11 Or intTipoDoc = 10 Then
            'carico
            sb.Append(" AND TabDocumenti_Dettaglio.Carica = 'True' ")
            ' The title tells the user whether purchase or sales prices are listed.
            Me.Text = "Storico Prezzi Acquisti (doppio click per inserire)"
        Else
            'scarico
            sb.Append(" AND TabDocumenti_Dettaglio.Scarica = 'True' ")
            Me.Text = "Storico Prezzi Vendite (doppio click per inserire)"

        End If
        '----------------FINE CODICE GRIGIO PER FILTRARE TUTTI I RECORD IN CUI C'E' U NARTICOLO-------------------

        If strNumRighe = Nothing Then
        Else
            Dim num As Integer = Convert.ToInt32(strNumRighe)
            ' For "5" this becomes SELECT TOP (5) ...
            strSQL = "SELECT TOP (" & num & ") TabDocumenti.IDAnagrafica, TabDocumenti.DataDocumento, TabDocumenti_Dettaglio.IDarticolo, TabDocumenti_Dettaglio.PrezzoUnitario, TabDocumenti_Dettaglio.Sconto1, TabDocumenti_Dettaglio.Sconto2, " &
                                   "TabDocumenti_Dettaglio.Sconto3, TabDocumenti_Dettaglio.Sconto4, TabDocumenti_Dettaglio.Sconto5, TabDocumenti_Dettaglio.AliquotaIVA " &
                                    "FROM  TabDocumenti LEFT OUTER JOIN " &
                                    "TabDocumenti_Dettaglio ON TabDocumenti.IDDocumento = TabDocumenti_Dettaglio.IDDocumento " &
                                    "WHERE  (TabDocumenti.IDAnagrafica = @IDAnagrafica)" &
                                    " AND (TabDocumenti_Dettaglio.IDArticolo = @IDArticolo) AND (TabDocumenti_Dettaglio.PrezzoUnitario <> 0) " & sb.ToString.Substring(0) & "ORDER BY TabDocumenti.IDDocumento DESC"
        End If

        ' A new connection is opened for each reload, and the result replaces the previous
        ' DataSource.
        Dim conn As New SqlConnection(GetConnectionString())
        Dim cmd As New SqlDataAdapter(strSQL, conn)
        cmd.SelectCommand.Parameters.AddWithValue("@IDAnagrafica", intIDCLiente)
        cmd.SelectCommand.Parameters.AddWithValue("@IDArticolo", intIDArt)
        Dim ds As New DataSet()
        Try
            conn.Open()
            cmd.Fill(ds, "TabDocumenti")
        Finally
            conn.Close()
        End Try
        dgStorico.AutoGenerateColumns = False
        dgStorico.DataSource = ds
        ' DataMember must match the table name passed to Fill.
        dgStorico.DataMember = "TabDocumenti"
        RefreshForm()


    End Sub

    ''' <summary>
    ''' Runs for every cell, and each time it recomputes all four derived values of that cell's row.
    ''' With price 100, VAT 22 and discounts 10 and 5, the results are 122 gross, 85.5 discounted
    ''' and 104.31 discounted gross. Any exception is ignored, so that row's computed cells keep
    ''' their earlier values.
    ''' </summary>
    Private Sub dgStorico_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgStorico.CellFormatting
        Try
            Dim rowIndex As Integer = e.RowIndex
            Dim colIndex As Integer = e.ColumnIndex
            If rowIndex >= 0 Then
                Dim curRow As DataGridViewRow = dgStorico.Rows(rowIndex)

                Dim decSc1 As Decimal = dgStorico.Rows(rowIndex).Cells("col_Sconto1").Value
                Dim decSc2 As Decimal = dgStorico.Rows(rowIndex).Cells("col_Sconto2").Value
                Dim decSc3 As Decimal = dgStorico.Rows(rowIndex).Cells("col_Sconto3").Value
                Dim decSc4 As Decimal = dgStorico.Rows(rowIndex).Cells("col_Sconto4").Value
                Dim decSc5 As Decimal = dgStorico.Rows(rowIndex).Cells("col_Sconto5").Value

                Dim decAliIva As Decimal = dgStorico.Rows(rowIndex).Cells("col_AliqIva").Value

                Dim decPrzUnit As Decimal
                Dim decPrzUnitIva As Decimal
                Dim decPrzScontato As Decimal
                Dim decPrzScontatoIva As Decimal


                decPrzUnit = dgStorico.Rows(rowIndex).Cells("col_PrezzoUnitario").Value
                Dim decVal As Decimal = decPrzUnit * decAliIva / 100
                decPrzUnitIva = decPrzUnit + decVal
                dgStorico.Rows(rowIndex).Cells("col_PrzUnitarioIvato").Value = decPrzUnitIva

                '-----------prz scontato------------
                decPrzScontato = CalcPrzScontato(decPrzUnit, decSc1, decSc2, decSc3, decSc4, decSc5)
                dgStorico.Rows(rowIndex).Cells("col_PrzVenditaScontato").Value = decPrzScontato

                Dim decVal2 As Decimal = decPrzScontato * decAliIva / 100
                decPrzScontatoIva = decPrzScontato + decVal2
                dgStorico.Rows(rowIndex).Cells("col_PrzScontatoivato").Value = decPrzScontatoIva

            Else
                ' Row index -1 is the header row, which has no data to compute.
                e.FormattingApplied = True
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The discounts are applied in cascade, each on the price left by the previous one, and work
    ''' on the unit price alone. Discounts of 10 and 5 on 100 give 90 and then 85.5, a total of
    ''' 14.5% rather than 15%. Zero discounts leave the price unchanged.
    ''' </summary>
    Public Function CalcPrzScontato(ByVal przUnitario As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal
        '----------questo codice usa il modello : prz scontato = qta * prz - sc1 perc - sc2 perc
        Dim decScontoValSc1 As Decimal = (przUnitario * valSc1) / 100
        przUnitario -= decScontoValSc1

        Dim decScontoValSc2 As Decimal = (przUnitario * valsc2) / 100
        przUnitario -= decScontoValSc2

        Dim decScontoValSc3 As Decimal = (przUnitario * valsc3) / 100
        przUnitario -= decScontoValSc3

        Dim decScontoValSc4 As Decimal = (przUnitario * valsc4) / 100
        przUnitario -= decScontoValSc4

        Dim decScontoValSc5 As Decimal = (przUnitario * valsc5) / 100
        przUnitario -= decScontoValSc5
        Return Convert.ToDecimal(przUnitario)

    End Function

    ''' <summary>
    ''' Both options call the same routine, which reads the Checked state to choose the columns.
    ''' </summary>
    Private Sub opzPrzIvaEsclusa_Click(sender As Object, e As EventArgs) Handles opzPrzIvaEsclusa.Click
        MostraNascondiPrezziIvati()
    End Sub

    Private Sub opzImportiIvati_Click(sender As Object, e As EventArgs) Handles opzImportiIvati.Click
        MostraNascondiPrezziIvati()
    End Sub

End Class
