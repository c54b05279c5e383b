Imports System.Text
Imports System.Drawing
Imports GalsaNor.GestioneBarcode
Imports System.ComponentModel
Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.Mod_GestBarcodeEVarianti
Imports GalsaNor.ModuloFunzioniVarie2

Public Class BarcodeVarianti
    ''' <summary>
    ''' Key of the article whose variants are shown. The caller must set it before the form loads,
    ''' because Load and every query here filter BARCODE_VARIANTI and MovimentazioneArticoli on it.
    ''' </summary>
    Public _IDArticolo As Integer
    ''' <summary>
    ''' Every query compares it with the IDTaglia column, so only variants with this one IDTaglia
    ''' value are listed, inserted or updated. Like _IDArticolo, it must be set before Load.
    ''' </summary>
    Public _IDCategTaglia As Integer
    ''' <summary>
    ''' Load overwrites whatever the caller sets here with the article's IDCodiceIva from ARTICOLI.
    ''' GetBarcodeValueFromTab_BARCODE_VARIANTI then copies it into col_IDCodIva of every row, where
    ''' the price calculations read it.
    ''' </summary>
    Public _IDCodiceIva As Integer
    ''' <summary>
    ''' Runs once when the form opens. It sets up the grid, restores the saved state of the Prezzi
    ''' Ivati option, loads the list and fills the unbound barcode and price cells.
    ''' </summary>
    Private Sub BarcodeVarianti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgBarcodeVarianti.MultiSelect = False
        ' The context menu is attached here, so right-clicking the grid offers the copy command
        ' handled in CopiaCelleSelezionateToolStripMenuItem_Click.
        dgBarcodeVarianti.ContextMenuStrip = ContextMenuStrip1

        With dgBarcodeVarianti
            ' Both price columns show SQL_intNumDecPrz decimals. With 2 the format string is "N2",
            ' so 1234.5 shows as 1,234.50 in an English culture.
            col_PrzVendita.DefaultCellStyle.Format() = "N" & Convert.ToString(SQL_intNumDecPrz)
            col_PrzVenditaIvato.DefaultCellStyle.Format() = "N" & Convert.ToString(SQL_intNumDecPrz)
        End With

        ' Restores the check state that opzInsPrzIvato_Click saved under the control name and the
        ' form's Name. It must be set before SelezionaIvatoNonIvato decides which price column to
        ' show.
        opzInsPrzIvato.Checked = _VisStatoCheckBox("opzInsPrzIvato", Name)
        'Captazione dell'ID codice iva dell'articolo
        _IDCodiceIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & _IDArticolo & "'", Nothing)
        ' _IDCodiceIva has to be read before this call, because FiltraElenco ends by filling
        ' col_IDCodIva of every row from it.
        FiltraElenco()

        ' These columns are hidden after binding, so the code can still reach colIDColore,
        ' colIDTaglia and PrzUnit4dec by name while the user sees only size, colour, barcode and
        ' one price.
        dgBarcodeVarianti.Columns("colIDColore").Visible = False
        dgBarcodeVarianti.Columns("colIDTaglia").Visible = False
        dgBarcodeVarianti.Columns("PrzUnit4dec").Visible = False

        dgBarcodeVarianti.Columns("col_IDCodIva").Visible = False

        ' Shows exactly one of the two price columns. The visible one decides which branch of
        ' dgBarcodeVarianti_CellEndEdit the user's price edits take.
        SelezionaIvatoNonIvato()
        GetBarcodeValueFromTab_BARCODE_VARIANTI()

    End Sub

    ''' <summary>
    ''' Every keystroke in a filter box reruns the whole query and the per-row lookups in
    ''' FiltraElenco.
    ''' </summary>
    Private Sub txtFiltroColore_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroColore.TextChanged
        FiltraElenco()
    End Sub
    Private Sub txtFiltroTaglia_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroTaglia.TextChanged
        FiltraElenco()
    End Sub

    Private Sub txtFiltroBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtFiltroBarcode.TextChanged
        FiltraElenco()
    End Sub
    ''' <summary>
    ''' Click is handled rather than a state event, so the list reloads after the check state has
    ''' already changed.
    ''' </summary>
    Private Sub chkVisColoriMOvimentati_Click(sender As Object, e As EventArgs) Handles chkVisColoriMOvimentati.Click
        FiltraElenco()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid's data source from one of two tables, narrowed by the three filter boxes,
    ''' then fills the unbound cells row by row. With the checkbox ticked, the rows are the
    ''' size/colour pairs found in MovimentazioneArticoli; otherwise they are the stored 'Variante'
    ''' records of BARCODE_VARIANTI.
    ''' </summary>
    Public Sub FiltraElenco()
        Dim sqlwhere As New StringBuilder
        Dim strSql As String
        Dim Stringa As String
        ' Each non-empty filter adds a LIKE condition on the trimmed text, with single quotes
        ' doubled. Typing L'A in the size filter adds " AND (Taglia LIKE '%L''A%')". Empty or
        ' blank boxes add nothing, so with all three empty only the article and IDTaglia
        ' conditions apply.
        If Not Trim(txtFiltroTaglia.Text) = String.Empty Then
            Stringa = Trim(txtFiltroTaglia.Text)
            sqlwhere.Append(String.Format(" AND (Taglia LIKE '%{0}%')", Replace(Stringa, "'", "''")))
        End If
        If Not Trim(txtFiltroColore.Text) = String.Empty Then
            Stringa = Trim(txtFiltroColore.Text)
            sqlwhere.Append(String.Format(" AND (Colore LIKE '%{0}%')", Replace(Stringa, "'", "''")))
        End If
        If Not Trim(txtFiltroBarcode.Text) = String.Empty Then
            Stringa = Trim(txtFiltroBarcode.Text)
            sqlwhere.Append(String.Format(" AND (Barcode LIKE '%{0}%')", Replace(Stringa, "'", "''")))
        End If


        ' The delete column is hidden for movement-based rows, so only stored BARCODE_VARIANTI
        ' rows can be deleted from the grid.
        If chkVisColoriMOvimentati.Checked = True Then
            dgBarcodeVarianti.Columns("col_DeleteBarcode").Visible = False
            ' Reads only movement rows with IDTipologiaArticolo 4 for this article and IDTaglia,
            ' grouped so each size/colour pair appears once and ordered by colour. The query
            ' returns no ID or Barcode, so colID and col_barcode stay empty until
            ' GetBarcodeValueFromTab_BARCODE_VARIANTI looks them up.
            strSql = "SELECT IDArticolo, IDTipologiaArticolo, IDTaglia, IDColore, Taglia, Colore " &
                     "FROM MovimentazioneArticoli " & String.Format("WHERE (IDArticolo = {0}) AND (IDTipologiaArticolo = 4) AND (IDTaglia = {1})", _IDArticolo, _IDCategTaglia) & sqlwhere.ToString.Substring(0) & "  GROUP BY  IDTipologiaArticolo, Taglia, Colore, IDArticolo, IDTaglia, IDColore " &
                     "ORDER BY Colore"
            Dim DsMovimentazioneArticoli As New DataSet
            ' The movements come from clUSB only when USB_Serv_Backup_Active is set and the
            ' article's colBACK flag in ARTICOLI is true. In every other case they come from cl.
            If clUSB.USB_Serv_Backup_Active = False Then
                DsMovimentazioneArticoli = cl._DataSet(strSql, "MovimentazioneArticoli")
            Else
                If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & _IDArticolo & "'") = True Then
                    DsMovimentazioneArticoli = clUSB._DataSet(strSql, "MovimentazioneArticoli")
                Else
                    DsMovimentazioneArticoli = cl._DataSet(strSql, "MovimentazioneArticoli")
                End If

            End If

            ' With column generation off, only designer columns whose DataPropertyName matches a
            ' returned field are bound. col_PrzVendita, col_PrzVenditaIvato, PrzUnit4dec and
            ' col_IDCodIva have no DataPropertyName and stay unbound.
            dgBarcodeVarianti.AutoGenerateColumns = False
            dgBarcodeVarianti.DataSource = DsMovimentazioneArticoli
            dgBarcodeVarianti.DataMember = "MovimentazioneArticoli"


            'Conteggio del numero di record inseriti nelle tabelle 
            Dim numrecord As Integer
            ' The label shows how many rows came back after filtering, which is the number of rows
            ' in the grid.
            numrecord = DsMovimentazioneArticoli.Tables(0).Rows.Count
            lblNumrec.Text = String.Format("Num. Record: {0}", numrecord)
        Else
            ' The stored records carry their own ID and Barcode, so the delete column is shown
            ' again in this mode.
            dgBarcodeVarianti.Columns("col_DeleteBarcode").Visible = True
            ' There is no ORDER BY here, so the rows keep whatever order the server returns.
            strSql = "SELECT ID, IDArticolo, Barcode, IDColore, IDTaglia, Colore, Taglia " &
                                  "FROM BARCODE_VARIANTI " &
                                  String.Format("WHERE (Tipologia = N'Variante') AND (IDArticolo = {0}) AND (IDTaglia = {1})", _IDArticolo, _IDCategTaglia) & sqlwhere.ToString.Substring(0)
            Dim DsBarcode_varianti As New DataSet

            DsBarcode_varianti = cl._DataSet(strSql, "BARCODE_VARIANTI")

            dgBarcodeVarianti.AutoGenerateColumns = False
            dgBarcodeVarianti.DataSource = DsBarcode_varianti
            dgBarcodeVarianti.DataMember = "BARCODE_VARIANTI"

            'Conteggio del numero di record inseriti nelle tabelle 
            Dim numrecordVar As Integer
            numrecordVar = DsBarcode_varianti.Tables(0).Rows.Count
            lblNumrec.Text = String.Format("Num. Record: {0}", numrecordVar)
        End If
        ' Runs after either branch, so the ID, barcode and prices in the grid always come from
        ' BARCODE_VARIANTI, whichever table supplied the rows.
        GetBarcodeValueFromTab_BARCODE_VARIANTI()
    End Sub

    ''' <summary>
    ''' For every grid row, reads the matching BARCODE_VARIANTI 'Variante' record (same article and
    ''' IDTaglia, same Taglia text and IDColore) and writes its ID, barcode and prices into the
    ''' row's cells. A row with no record gets ID 0, an empty barcode and zero prices. If several
    ''' records match, the last one read wins.
    ''' </summary>
    Private Sub GetBarcodeValueFromTab_BARCODE_VARIANTI()
        Dim intcont As Integer
        Dim intIDTaglia As Integer
        Dim intIDColore As Integer
        Dim strColore, strTaglia, strBarcode As String

        Dim sqlStr As String
        Dim SqlDataReader As SqlClient.SqlDataReader

        Dim intID As Integer
        Dim PrezzoUnit, preVen, PrezzoUnitIvato As Decimal

        ' Counts from 0 up to RowCount. AllowUserToAddRows is off, so there is no new-row
        ' placeholder to skip.
        Do While Not intcont = dgBarcodeVarianti.RowCount
            intIDTaglia = dgBarcodeVarianti.Rows(intcont).Cells("colIDTaglia").Value
            intIDColore = dgBarcodeVarianti.Rows(intcont).Cells("colIDColore").Value
            strTaglia = dgBarcodeVarianti.Rows(intcont).Cells("colTaglia").Value
            strColore = dgBarcodeVarianti.Rows(intcont).Cells("colColore").Value

            ' These are reset for each row, so a row with no matching record does not inherit the
            ' previous row's values.
            intID = 0
            strBarcode = ""
            PrezzoUnit = 0
            PrezzoUnitIvato = 0

            ' The colour is matched by IDColore and the size by its Taglia text, with quotes in
            ' the text doubled.
            sqlStr = "Select * FROM BARCODE_VARIANTI " &
                     String.Format("WHERE (Tipologia = N'Variante') AND (IDArticolo = {0}) AND (IDTaglia = {1}) AND (Taglia = '{2}') AND (IDColore = {3})", _IDArticolo, _IDCategTaglia, Replace(strTaglia, "'", "''"), intIDColore)
            ' CloseConnection makes closing the reader also close its connection, so each row's
            ' lookup releases the connection at the Close call below.
            SqlDataReader = cl._command_for_SqlDataReader(sqlStr, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
            Do While SqlDataReader.Read()
                intID = SqlDataReader("ID")

                ' NULL barcode and prices become an empty string and zero before they are written
                ' to the grid.
                If SqlDataReader("Barcode") Is DBNull.Value Then
                    strBarcode = ""
                Else
                    strBarcode = SqlDataReader("Barcode")
                End If

                If SqlDataReader("PrzVendita") Is DBNull.Value Then
                    PrezzoUnit = 0
                Else
                    PrezzoUnit = SqlDataReader("PrzVendita")
                End If

                If SqlDataReader("PrzVenditaIvato") Is DBNull.Value Then
                    PrezzoUnitIvato = 0
                Else
                    PrezzoUnitIvato = SqlDataReader("PrzVenditaIvato")
                End If

            Loop
            SqlDataReader.Close()

            dgBarcodeVarianti.Rows(intcont).Cells("colID").Value = intID
            dgBarcodeVarianti.Rows(intcont).Cells("col_barcode").Value = strBarcode
            ' PrzUnit4dec gets the same net price as col_PrzVendita. The calculations in
            ' dgBarcodeVarianti_CellEndEdit and CalcoliInDettagli read it from there.
            dgBarcodeVarianti.Rows(intcont).Cells("PrzUnit4dec").Value = PrezzoUnit

            dgBarcodeVarianti.Rows(intcont).Cells("col_PrzVendita").Value = PrezzoUnit
            dgBarcodeVarianti.Rows(intcont).Cells("col_PrzVenditaIvato").Value = PrezzoUnitIvato
            ' Every row gets the article's VAT code id, so all variants of the article share one
            ' VAT code in the calculations.
            dgBarcodeVarianti.Rows(intcont).Cells("col_IDCodIva").Value = _IDCodiceIva
            intcont = intcont + 1
        Loop

    End Sub

    ''' <summary>
    ''' Builds an image column named colGeneraBarcode with a fixed 60-pixel width and appends it
    ''' after the grid's existing columns.
    ''' </summary>
    Private Sub GetColumn_Generate_InDg()
        Dim col_Generatebarcode As New DataGridViewImageColumn
        dgBarcodeVarianti.Columns.AddRange(New DataGridViewColumn() {col_Generatebarcode})

        With col_Generatebarcode
            .Description = "Genera Barcode"
            .HeaderText = "Genera Barcode"
            .Image = My.Resources.Resources.w10_settings_22px
            .MinimumWidth = 60
            .Name = "colGeneraBarcode"
            .Resizable = DataGridViewTriState.[False]
            .ToolTipText = "Genera Barcode"
            .Width = 60
        End With
        dgBarcodeVarianti.Refresh()
    End Sub

    ''' <summary>
    ''' Same pattern as GetColumn_Generate_InDg, for a read-only trash-icon column named col_Elimina
    ''' that is also appended after the existing columns.
    ''' </summary>
    Private Sub GetColumn_Clear_InDg()
        Dim col_ClearBarcode As New DataGridViewImageColumn
        dgBarcodeVarianti.Columns.AddRange(New DataGridViewColumn() {col_ClearBarcode})

        With col_ClearBarcode
            .HeaderText = "Elimina Barcode"
            .Image = My.Resources.Resources.w10_trash_22px
            .MinimumWidth = 60
            .Name = "col_Elimina"
            .ReadOnly = True
            .Resizable = DataGridViewTriState.[True]
            .ToolTipText = "Elimina Barcode"
            .Width = 60
        End With
        dgBarcodeVarianti.Refresh()
    End Sub


    Private Sub GetColumn_PrzUnit_InDg()
        Dim dataGridViewCellStyle As New DataGridViewCellStyle
        Dim col_Generatebarcode As New DataGridViewImageColumn
        dgBarcodeVarianti.Columns.AddRange(New DataGridViewColumn() {col_Generatebarcode})
        col_Generatebarcode.Width = 100
        With col_Generatebarcode
            dataGridViewCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dataGridViewCellStyle.Format = "N2"
            dataGridViewCellStyle.NullValue = "0"
            .DefaultCellStyle = dataGridViewCellStyle
            .HeaderText = "Prezzo Listino"
            .Name = "col_prezzo"
        End With
        dgBarcodeVarianti.Refresh()
    End Sub
    Private Sub GetColumn_PrzUnitIvato_InDg()

        Dim dataGridViewCellStyle As New DataGridViewCellStyle
        Dim col_Generatebarcode As New DataGridViewImageColumn

        dgBarcodeVarianti.Columns.AddRange(New DataGridViewColumn() {col_Generatebarcode})
        col_Generatebarcode.Width = 100
        With col_Generatebarcode
            dataGridViewCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dataGridViewCellStyle.Format = "N2"
            dataGridViewCellStyle.NullValue = "0"
            .DefaultCellStyle = dataGridViewCellStyle
            .HeaderText = "Prezzo Listino Ivato"
            .Name = "col_prezzoIvato"
        End With
        dgBarcodeVarianti.Refresh()
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose first column (colID, in this grid's column order)
    ''' has the text valoreCella. When no row matches, or an exception is raised while scanning, it
    ''' returns 0, the same value as a match in the first row.
    ''' </summary>
    Public Function FnumRiga(ByVal dg As DataGridView, ByVal valoreCella As String) As Integer
        Dim num As Integer
        Dim cont As Integer
        Try
            Do While cont <> dg.RowCount
                If CStr(dg(0, cont).Value) = valoreCella Then
                    num = cont
                    Exit Do
                End If
                cont = cont + 1
            Loop
        Catch ex As Exception
        End Try
        Return num
    End Function

    ''' <summary>
    ''' While focused, each filter box is coloured through YellowColor; on leaving, WhiteColor is
    ''' applied.
    ''' </summary>
    Private Sub txtFiltroColore_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.GotFocus
        YellowColor(txtFiltroColore)
    End Sub
    Private Sub txtFiltroColore_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroColore.LostFocus
        WhiteColor(txtFiltroColore)
    End Sub

    Private Sub txtFiltroTaglia_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroTaglia.GotFocus
        YellowColor(txtFiltroTaglia)
    End Sub
    Private Sub txtFiltroTaglia_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroTaglia.LostFocus
        WhiteColor(txtFiltroTaglia)
    End Sub

    Private Sub txtFiltroDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtFiltroBarcode.GotFocus
        YellowColor(txtFiltroBarcode)
    End Sub
    Private Sub txtFiltroDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtFiltroBarcode.LostFocus
        WhiteColor(txtFiltroBarcode)
    End Sub
    ''' <summary>
    ''' Clearing the text raises TextChanged, which reloads the list through FiltraElenco.
    ''' </summary>
    Private Sub delFiltroColore_Click(sender As Object, e As EventArgs) Handles delFiltroColore.Click
        txtFiltroColore.Clear()
    End Sub
    Private Sub delFiltroTaglia_Click(sender As Object, e As EventArgs) Handles delFiltroTaglia.Click
        txtFiltroTaglia.Clear()
    End Sub
    Private Sub delFiltroBarcode_Click(sender As Object, e As EventArgs) Handles delFiltroBarcode.Click
        txtFiltroBarcode.Clear()
    End Sub

    ''' <summary>
    ''' Runs when any cell edit ends. Barcode edits are handled first by ModificaBarcodeSelezionato.
    ''' If the edited cell is one of the two price columns, the other price is derived from it, both
    ''' are saved to BARCODE_VARIANTI by the row's colID, and the row is refreshed by
    ''' CalcoliInDettagli. Any exception, from a conversion or from the database, is swallowed and
    ''' ends the handler.
    ''' </summary>
    Private Sub dgBarcodeVarianti_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgBarcodeVarianti.CellEndEdit

        Try
            ' It does nothing unless the current cell is in col_barcode, which is why it can be
            ' called for every edit.
            ModificaBarcodeSelezionato()

            Dim cur As DataGridViewCell
            Dim NumCol As Integer
            Dim NumRiga As Integer
            Dim impt As Decimal
            Dim IntId As Integer
            Dim IntIDCodIva As Integer

            cur = dgBarcodeVarianti.CurrentCell

            NumCol = cur.ColumnIndex
            NumRiga = cur.RowIndex

            Dim PrezzoUnitIvato, PrezzoUnit As Decimal

            ' The row's ID chooses the BARCODE_VARIANTI record that AggiornaPrezzi updates. A row
            ' left at ID 0 by GetBarcodeValueFromTab_BARCODE_VARIANTI updates only a record whose
            ' ID is 0.
            IntId = CType(dgBarcodeVarianti("colID", NumRiga).Value, Integer)
            IntIDCodIva = CType(dgBarcodeVarianti("col_IDCodIva", NumRiga).Value, Integer)
            dgBarcodeVarianti("col_IDCodIva", NumRiga).Value = IntIDCodIva
            'prima di iniziare il controllo verifico che non ci siano valori nulli nei campi del prezzo e/o prezzo ivato
            If NumCol = (dgBarcodeVarianti.Rows(NumRiga).Cells("col_PrzVendita").ColumnIndex) Then
                ' An empty cell, or one holding just a comma or a minus sign (both of which the
                ' key filter lets through), counts as a price of 0 instead of failing the
                ' conversion.
                If Len2(CStr(cur.Value)) = 0 Then
                    PrezzoUnit = 0
                Else

                    If cur.Value.ToString = "," Or cur.Value.ToString = "-" Then
                        PrezzoUnit = 0
                    Else
                        PrezzoUnit = dgBarcodeVarianti("col_PrzVendita", NumRiga).Value
                    End If
                End If

                'unità da variante
                dgBarcodeVarianti("PrzUnit4dec", NumRiga).Value = PrezzoUnit

                'ricalcolo iva per articolo da variante
                PrezzoUnitIvato = CalcoloIVA(CDec(dgBarcodeVarianti("PrzUnit4dec", NumRiga).Value), IntIDCodIva)
                ' The gross price is whatever CalcoloIVA returns for the net price in PrzUnit4dec
                ' and the row's VAT code id. Both prices are then written back to the grid and
                ' saved.
                dgBarcodeVarianti("col_PrzVenditaIvato", NumRiga).Value = PrezzoUnitIvato
                dgBarcodeVarianti("col_PrzVendita", NumRiga).Value = PrezzoUnit

                'Aggiornamento della tabella Barcode_Varianti
                AggiornaPrezzi(IntId, PrezzoUnitIvato, PrezzoUnit)
                'Aggiornamento degli importi sulla tabella dettagli
                CalcoliInDettagli(NumRiga)

            ElseIf NumCol = (dgBarcodeVarianti.Rows(NumRiga).Cells("col_PrzVenditaIvato").ColumnIndex) Then
                'solo se impt non è nulla effettuo lo scorporo dell'iva altrimenti conto in zero
                If Len2(CStr(cur.Value)) = 0 Then
                    ' Empty text counts as a gross price of 0.
                    impt = 0
                Else
                    If cur.Value.ToString = "," Or cur.Value.ToString = "-" Then
                        impt = 0
                    Else
                        impt = CDec(dgBarcodeVarianti("col_PrzVenditaIvato", NumRiga).Value)
                    End If
                End If
                'scorporo dell'iva dall'articolo inserito da variante
                Dim przscorp As Decimal = scorporoIVA(impt, IntIDCodIva)
                ' PrzUnit4dec keeps the unrounded net value from scorporoIVA, and that is the
                ' value AggiornaPrezzi saves. col_PrzVendita receives it as text rounded by
                ' FormatNumber. If scorporoIVA returns 8.1967 and SQL_intNumDecPrz is 2, the cell
                ' shows 8.20 in the current culture's format while 8.1967 is stored.
                dgBarcodeVarianti("PrzUnit4dec", NumRiga).Value = przscorp
                dgBarcodeVarianti("col_PrzVendita", NumRiga).Value = FormatNumber(przscorp, SQL_intNumDecPrz)
                dgBarcodeVarianti("col_PrzVenditaIvato", NumRiga).Value = impt

                'Aggiornamento della tabella Barcode_Varianti
                AggiornaPrezzi(IntId, impt, przscorp)
                'Aggiornamento degli importi sulla tabella dettagli
                CalcoliInDettagli(NumRiga)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes both prices to the single BARCODE_VARIANTI row with the given ID; the prices are
    ''' passed as parameters. The number of changed rows only goes to the console, so a call that
    ''' matches no row shows the user nothing.
    ''' </summary>
    Public Sub AggiornaPrezzi(ByVal intID As Integer, ByVal przInsIvato As Decimal, ByVal PrzVendita As Decimal)
        Dim Sql As String
        Sql = "UPDATE BARCODE_VARIANTI " &
            " SET [PrzVendita] = @PrzVendita" &
            " ,[PrzVenditaIvato]= @PrzVenditaIvato" &
            "  WHERE ID = '" & intID & "'"

        ' The Using block closes the connection even when ExecuteNonQuery throws; the exception
        ' then reaches the caller's Catch.
        Using con As New SqlClient.SqlConnection(GetConnectionString())
            Dim cmd As New SqlClient.SqlCommand(Sql, con)
            cmd.Parameters.AddWithValue("@PrzVendita", PrzVendita)
            cmd.Parameters.AddWithValue("@PrzVenditaIvato", przInsIvato)
            con.Open()
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
        End Using
    End Sub
    ''' <summary>
    ''' The gross amount is the plain sum of taxable amount and tax, e.g. 50 + 11 = 61.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(ByVal valImponibileRiga As Decimal, ByVal valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function

    ''' <summary>
    ''' Re-applies the number format of both price cells of one row. When prices are net, it also
    ''' writes PrzUnit4dec back as a Decimal. Errors, such as a price cell that can't convert to
    ''' Decimal, are swallowed.
    ''' </summary>
    Public Sub CalcoliInDettagli(ByVal numRiga As Integer)
        Try

            Dim aliquota As Decimal
            Dim codIva, impostaRiga As Decimal
            Dim valPrzUnit4Dec, PrezzoUnitIvato As Decimal
            Dim IdCodIva As Integer

            ' Called for every row by opzInsPrzIvato_Click, and for the edited row by
            ' dgBarcodeVarianti_CellEndEdit.
            IdCodIva = Convert.ToInt32(dgBarcodeVarianti("col_IDCodIva", numRiga).Value)

            valPrzUnit4Dec = CDec(dgBarcodeVarianti("PrzUnit4dec", numRiga).Value)
            ' With net prices, the tax is computed on PrzUnit4dec through CalcImpostaRiga. With
            ' gross prices, it is the difference between col_PrzVenditaIvato and what scorporoIVA
            ' returns for it.
            If opzInsPrzIvato.Checked = False Then
                dgBarcodeVarianti("PrzUnit4dec", numRiga).Value = valPrzUnit4Dec
                aliquota = valPrzUnit4Dec
                codIva = CalcImpostaRiga(IdCodIva, aliquota)
                PrezzoUnitIvato = CalcImportoTotaleRiga(aliquota, codIva)
            Else
                PrezzoUnitIvato = CDec(dgBarcodeVarianti("col_PrzVenditaIvato", numRiga).Value)
                aliquota = scorporoIVA(PrezzoUnitIvato, IdCodIva)
                codIva = PrezzoUnitIvato - aliquota
            End If


            ' The cell-level Format overrides the column default set in Load, so both cells keep
            ' SQL_intNumDecPrz decimals.
            dgBarcodeVarianti("col_PrzVendita", numRiga).Style.Format = "N" & Convert.ToString(SQL_intNumDecPrz)
            dgBarcodeVarianti("col_PrzVenditaIvato", numRiga).Style.Format = "N" & Convert.ToString(SQL_intNumDecPrz)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tax on a taxable amount, using the rate that Mod_TabCodiciIva.SQL_RicavaAliqIva returns for
    ''' the code id as a percentage. With a rate of 22, a taxable 50 gives 50 × 22 / 100 = 11.
    ''' </summary>
    Public Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal
        Dim ValImpostaRiga As Decimal

        valImponibileRiga = valImponibileRiga
        ValImpostaRiga = Mod_TabCodiciIva.SQL_RicavaAliqIva(IntIDCodIva)

        ValImpostaRiga = valImponibileRiga * ValImpostaRiga / 100
        Return Convert.ToDecimal(ValImpostaRiga)
    End Function
    ''' <summary>
    ''' Same sum as CalcImportoTotaleRiga.
    ''' </summary>
    Public Function RicavaPrezzoConIva(ByVal valImponibileRiga As Decimal, ByVal valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function
    ''' <summary>
    ''' Validates and saves a barcode typed into col_barcode. An unchanged value does nothing. A
    ''' value that SQL_verEsistenzaBarcode reports as existing is refused with a warning. Any other
    ''' value is saved through ins_upd_BARCODE_VARIANTI after the user confirms. Refused or declined
    ''' edits put the stored barcode back into the cell.
    ''' </summary>
    Public Sub ModificaBarcodeSelezionato()
        'Verifico che il numero delle righe presenti nel 'dgBarcodeVarianti' sia diverso da Zero,
        'eventualmente mi limito ad uscire dalla procedura.
        'Gestisco così il caso in cui il datagrid sia vuoto.
        If dgBarcodeVarianti.Rows.Count = 0 Then Exit Sub

        Dim cur As DataGridViewCell
        Dim NumCol As Integer
        Dim numRiga As Integer

        cur = dgBarcodeVarianti.CurrentCell
        NumCol = cur.ColumnIndex
        numRiga = cur.RowIndex
        ' Only the barcode column is handled; edits in any other column leave the method without
        ' doing anything.
        If dgBarcodeVarianti.Columns(NumCol).Name = "col_barcode" Then
            Dim intIDColore As Integer
            Dim intIDTaglia As Integer
            Dim Colore As String
            Dim Taglia As String
            ' The typed value is trimmed before comparison and storage, so surrounding spaces
            ' never reach the database.
            Dim editbarcode As String = Trim(CStr(dgBarcodeVarianti.CurrentCell.Value))
            Dim barcodeAttuale As String
            intIDColore = dgBarcodeVarianti.Rows(numRiga).Cells("colIDColore").Value
            Colore = dgBarcodeVarianti.Rows(numRiga).Cells("colColore").Value
            Taglia = dgBarcodeVarianti.Rows(numRiga).Cells("colTaglia").Value

            ' The stored barcode is looked up by article, Taglia text and IDColore, without the
            ' Tipologia and IDTaglia conditions used elsewhere.
            Dim strSQL As String = cl.sqlScalar_str("SELECT Barcode FROM BARCODE_VARIANTI WHERE IDArticolo ='" & _IDArticolo & "' AND Taglia ='" & Replace(Taglia, "'", "''") & "' AND IDColore ='" & intIDColore & "'").ToString
            barcodeAttuale = strSQL

            ' The unchanged check comes before the existence check, so re-confirming the row's own
            ' barcode does not trigger the already-exists warning.
            If editbarcode = barcodeAttuale Then
                Exit Sub
            End If
            If editbarcode = barcodeAttuale Then Exit Sub

            If SQL_verEsistenzaBarcode(editbarcode, Nothing) = False And editbarcode <> barcodeAttuale Then

                Dim res = MessageBox.Show("Vuoi aggiornare il barcode corrente?", "Modifica Barcode", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If res = DialogResult.Yes Then
                    ins_upd_BARCODE_VARIANTI(intIDColore, _IDCategTaglia, Colore, Taglia, _IDArticolo, editbarcode)
                Else
                    ' Answering No restores the previous barcode in the cell and writes nothing.
                    dgBarcodeVarianti.CurrentCell.Value = barcodeAttuale
                End If

            Else
                ' The cell is reset to the stored barcode, so the grid never keeps showing a code
                ' that was not saved.
                MessageBox.Show("Il barcode inserito: " & editbarcode & " è già esistente!", "Modifica Barcode", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgBarcodeVarianti.CurrentCell.Value = barcodeAttuale
            End If

        End If
    End Sub

    ''' <summary>
    ''' Handles clicks on the two image columns: generating a barcode for the row, or deleting its
    ''' BARCODE_VARIANTI record. The column is taken from CurrentCell and the row from CurrentRow,
    ''' not from the event arguments.
    ''' </summary>
    Private Sub dgBarcodeVarianti_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgBarcodeVarianti.CellContentClick
        'Verifico che il numero delle righe presenti nel 'dgBarcodeVarianti' sia diverso da Zero,
        'eventualmente mi limito ad uscire dalla procedura.
        'Gestisco così il caso in cui il datagrid sia vuoto.
        If dgBarcodeVarianti.Rows.Count = 0 Then Exit Sub
        Dim numRiga As Integer = dgBarcodeVarianti.CurrentRow.Index
        Dim intIDColore As Integer
        Dim strColore, strTaglia As String
        Dim NumCol As Integer = dgBarcodeVarianti.CurrentCell.ColumnIndex
        ' Generation overwrites any barcode the row already has, which is why the confirmation
        ' carries a warning.
        If dgBarcodeVarianti.Rows(numRiga).Cells("colGeneraBarcode").ColumnIndex = NumCol Then
            Dim res As DialogResult = MessageBox.Show("Vuoi generare un nuovo barcode per la variante selezionata ?" _
                                                      & vbNewLine & "Attenzione: il barcode se presente verrà sovrascritto.",
                                                      "Messaggio di conferma",
                                                      MessageBoxButtons.YesNo,
                                                      MessageBoxIcon.Question)

            If res = DialogResult.Yes Then
                intIDColore = dgBarcodeVarianti.Rows(numRiga).Cells("colIDColore").Value
                strColore = dgBarcodeVarianti.Rows(numRiga).Cells("colColore").Value
                strTaglia = dgBarcodeVarianti.Rows(numRiga).Cells("colTaglia").Value

                Dim strBarcode As String = GeneraBarcodePerVarianti(_IDArticolo, intIDColore, _IDCategTaglia, strTaglia)
                Dim idArt As Integer = _IDArticolo
                ' While the generated code already exists, the article id passed to
                ' GeneraBarcodePerVarianti is raised by 1 and a new code is generated. For article
                ' 15 the attempts use 15, 16, 17 and so on until SQL_verEsistenzaBarcode reports
                ' the code free. The record is still saved under _IDArticolo.
                Do While SQL_verEsistenzaBarcode(strBarcode, Nothing) = True
                    idArt = idArt + 1
                    strBarcode = GeneraBarcodePerVarianti(idArt, intIDColore, _IDCategTaglia, strTaglia)
                Loop
                ' Inserts the record when the row has none, otherwise replaces its barcode. The
                ' cell is updated afterwards to show the saved value.
                ins_upd_BARCODE_VARIANTI(intIDColore, _IDCategTaglia, strColore, strTaglia, _IDArticolo, strBarcode)
                Dim prmID As New Dictionary(Of String, Object) From {{"@IDArticolo", _IDArticolo}, {"@IDTaglia", _IDCategTaglia}, {"@Taglia", strTaglia}, {"@IDColore", intIDColore}}
                dgBarcodeVarianti.Rows(numRiga).Cells("colID").Value = cl._ScalarIntParam("SELECT ID FROM BARCODE_VARIANTI WHERE Tipologia = N'Variante' AND IDArticolo = @IDArticolo AND IDTaglia = @IDTaglia AND Taglia = @Taglia AND IDColore = @IDColore", prmID)

                dgBarcodeVarianti.Rows(numRiga).Cells("col_barcode").Value = strBarcode
            Else
                Exit Sub
            End If

        End If
        ' Deletion is allowed only for a size/colour pair with no rows in MovimentazioneArticoli.
        ' The count uses the same choice between clUSB and cl as FiltraElenco.
        If dgBarcodeVarianti.Rows(numRiga).Cells("col_DeleteBarcode").ColumnIndex = NumCol Then

            intIDColore = dgBarcodeVarianti.Rows(numRiga).Cells("colIDColore").Value
            strColore = dgBarcodeVarianti.Rows(numRiga).Cells("colColore").Value
            strTaglia = dgBarcodeVarianti.Rows(numRiga).Cells("colTaglia").Value

            Dim intCont As Integer
            If clUSB.USB_Serv_Backup_Active = False Then
                intCont = cl._sqlScalar_int(String.Format("SELECT COUNT(*) AS CONTAREC FROM MovimentazioneArticoli WHERE IDArticolo = {0} AND IDTaglia = {1} AND Taglia ='{2}' AND Colore = '{3}'", _IDArticolo, _IDCategTaglia, Replace(strTaglia, "'", "''"), Replace(strColore, "'", "''")), Nothing)
            Else
                If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & _IDArticolo & "'") = True Then
                    intCont = clUSB._sqlScalar_int(String.Format("SELECT COUNT(*) AS CONTAREC FROM MovimentazioneArticoli WHERE IDArticolo = {0} AND IDTaglia = {1} AND Taglia ='{2}' AND Colore = '{3}'", _IDArticolo, _IDCategTaglia, Replace(strTaglia, "'", "''"), Replace(strColore, "'", "''")))
                Else
                    intCont = cl._sqlScalar_int(String.Format("SELECT COUNT(*) AS CONTAREC FROM MovimentazioneArticoli WHERE IDArticolo = {0} AND IDTaglia = {1} AND Taglia ='{2}' AND Colore = '{3}'", _IDArticolo, _IDCategTaglia, Replace(strTaglia, "'", "''"), Replace(strColore, "'", "''")), Nothing)
                End If
            End If

            If intCont = 0 Then
                Dim res As DialogResult = MessageBox.Show("Vuoi eliminare la registrazione della combinazione ?",
                                                      "Messaggio di conferma",
                                                      MessageBoxButtons.YesNo,
                                                      MessageBoxIcon.Question)
                If res = DialogResult.Yes Then
                    ' The record is deleted by the row's colID, and the grid row is then removed
                    ' without reloading the list.
                    Dim idRiga As Integer = CInt(dgBarcodeVarianti.Rows(numRiga).Cells("colID").Value)
                    cl._sql_comando(String.Format("DELETE FROM BARCODE_VARIANTI WHERE ID = {0}", idRiga), "")
                    dgBarcodeVarianti.Rows.RemoveAt(numRiga)
                End If
            Else
                MessageBox.Show("Ci sono movimenti associati alla combinazione taglia / colore." & vbNewLine & " Non è possibile procedere con l'eliminazione.", "Eliminazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves a barcode for one variant. It counts the 'Variante' records of _IDArticolo and
    ''' _IDCategTaglia with this Taglia text and IDColore, inserts one when there are none and
    ''' otherwise updates them, then returns the barcode it was given.
    ''' </summary>
    Public Function ins_upd_BARCODE_VARIANTI(ByVal intIDColore As Integer, ByVal intIDtaglia As Integer, ByVal strCOlore As String, ByVal strTaglia As String, ByVal intIDArt As Integer, ByVal strBarcode As String) As String
        Dim ricercaBarcode As String
        Dim intCont As Integer
        ricercaBarcode = "SELECT COUNT(*) AS Conta FROM BARCODE_VARIANTI " &
                  String.Format("WHERE (Tipologia = 'Variante') AND (IDArticolo = {0}) AND (IDTaglia = {1}) AND (Taglia = '{2}') AND (IDColore = {3})", _IDArticolo, _IDCategTaglia, Replace(strTaglia, "'", "''"), intIDColore)
        intCont = cl._sqlScalar_int(ricercaBarcode, Nothing)
        If intCont = 0 Then
            InsBarcode(intIDColore, intIDtaglia, strCOlore, strTaglia, intIDArt, strBarcode)
        Else
            UpdBarcode(intIDColore, intIDtaglia, strCOlore, strTaglia, intIDArt, strBarcode)
        End If
        Return strBarcode
    End Function

    ''' <summary>
    ''' Inserts a new 'Variante' record with the given keys, names and barcode as parameters. The
    ''' price columns are not set here; they receive values only when AggiornaPrezzi later runs for
    ''' the record's ID.
    ''' </summary>
    Private Sub InsBarcode(ByVal intIDColore As Integer, ByVal intIDtaglia As Integer, ByVal strCOlore As String, ByVal strTaglia As String, ByVal intIDArt As Integer, ByVal strBarcode As String)
        Dim strSql As String
        strSql = "INSERT INTO BARCODE_VARIANTI " &
                "([IDArticolo], [IDColore], [IDTaglia], [Colore], [Taglia], [Barcode], [Tipologia]) " &
               "VALUES (@IDArticolo, @IDColore, @IDTaglia, @Colore, @Taglia, @Barcode, @Tipologia) "

        Using con As New SqlClient.SqlConnection(GetConnectionString())
            Dim cmd As New SqlClient.SqlCommand(strSql, con)
            cmd.Parameters.AddWithValue("@IDArticolo", intIDArt)
            cmd.Parameters.AddWithValue("@IDColore", intIDColore)
            cmd.Parameters.AddWithValue("@IDTaglia", intIDtaglia)
            cmd.Parameters.AddWithValue("@Colore", strCOlore)
            cmd.Parameters.AddWithValue("@Taglia", strTaglia)
            cmd.Parameters.AddWithValue("@Barcode", strBarcode)
            cmd.Parameters.AddWithValue("@Tipologia", "Variante")
            con.Open()
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            con.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Replaces the barcode of every 'Variante' record matching the key. The article and IDTaglia
    ''' in the key come from _IDArticolo and _IDCategTaglia; the size comes from strTaglia and the
    ''' colour from intIDColore.
    ''' </summary>
    Private Sub UpdBarcode(ByVal intIDColore As Integer, ByVal intIDtaglia As Integer, ByVal strCOlore As String, ByVal strTaglia As String, ByVal intIDArt As Integer, ByVal strBarcode As String)
        Dim strSql As String
        strSql = "UPDATE  BARCODE_VARIANTI " &
               "SET [Barcode] = @Barcode " &
                "WHERE IDArticolo = @IDArticolo AND Tipologia = @Tipologia AND IDTaglia = @IDTaglia AND Taglia = @Taglia AND IDColore = @IDColore"

        Using con As New SqlClient.SqlConnection(GetConnectionString())
            Dim cmd As New SqlClient.SqlCommand(strSql, con)
            cmd.Parameters.AddWithValue("@IDArticolo", _IDArticolo)
            cmd.Parameters.AddWithValue("@IDTaglia", _IDCategTaglia)
            cmd.Parameters.AddWithValue("@IDColore", intIDColore)
            cmd.Parameters.AddWithValue("@Taglia", strTaglia)
            cmd.Parameters.AddWithValue("@Barcode", strBarcode)
            cmd.Parameters.AddWithValue("@Tipologia", "Variante")
            con.Open()
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            con.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Runs each time the grid shows its editing control. For the two price columns, it attaches
    ''' TextBox_KeyPress to the editing TextBox so typed characters are filtered. The column indexes
    ''' are the ones FnumCol returns for the column names.
    ''' </summary>
    Private Sub dgBarcodeVarianti_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgBarcodeVarianti.EditingControlShowing
        'gestisco il cambiamento dell'indice del comando nella griglia
        Dim colIndex As Integer = dgBarcodeVarianti.CurrentCell.ColumnIndex
        Dim indexcol_PrzVendita As Integer = FnumCol(dgBarcodeVarianti, "col_PrzVendita")
        Dim indexcol_PrzVenditaIvato As Integer = FnumCol(dgBarcodeVarianti, "col_PrzVenditaIvato")
        Dim tb As TextBox = TryCast(e.Control, TextBox)
        If tb IsNot Nothing Then RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress

        If colIndex = indexcol_PrzVendita Or colIndex = indexcol_PrzVenditaIvato Then
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
        End If

    End Sub

    ''' <summary>
    ''' Filters keys typed into a price cell. Digits, backspace, Ctrl+C, Ctrl+V, Ctrl+X, a single
    ''' decimal comma and a single minus sign are kept; every other key is replaced by character 0.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim txt As TextBox = CType(sender, TextBox)
        AddHandler txt.KeyPress, AddressOf TextBox_KeyPress
        Dim carattereValido As Short = Asc(e.KeyChar)

        ' Accetta solo numeri e ,.-
        ' codice ascii 24 CTRL-X, codice ascii 8 backspace,
        'virgola 44, (-)= 45 , (.)=46 , cntrl + c=3 ,cntrl + v =22 
        If carattereValido < 48 And carattereValido <> 24 And carattereValido <> 8 And carattereValido <> 44 And carattereValido <> 45 And carattereValido <> 46 And carattereValido <> 3 And carattereValido <> 22 Then
            carattereValido = 0
        ElseIf carattereValido > 57 Then
            ' Anything above '9', letters included, is refused.
            carattereValido = 0
        End If
        ' A full stop is turned into a comma, so typing 12.5 produces 12,5 and counts toward the
        ' one-comma limit.
        If e.KeyChar = "." Then carattereValido = 44
        ' A second comma or a second minus sign is refused; the first minus may be typed at any
        ' position.
        If carattereValido = 44 And (txt.Text.IndexOf(",") >= 0) Then carattereValido = 0
        If carattereValido = 45 And (txt.Text.IndexOf("-") >= 0) Then carattereValido = 0
        ' A paste is kept only when IsNumeric accepts the clipboard text; otherwise the Ctrl+V key
        ' is dropped.
        If carattereValido = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                carattereValido = 0
            End If
        End If
        ' The filtered code is written back into e.KeyChar, so a refused key reaches the TextBox
        ' as character 0.
        e.KeyChar = Chr(carattereValido)
        RemoveHandler txt.KeyPress, AddressOf TextBox_KeyPress
    End Sub


    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid from showing its default error
    ''' dialog, so values that fail conversion are dropped silently.
    ''' </summary>
    Private Sub dgBarcodeVarianti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgBarcodeVarianti.DataError

    End Sub

    ''' <summary>
    ''' Copies the current price cell into the hidden txtValoreCella, formatted with
    ''' SQL_intNumDecPrz decimals. A value that won't convert to Decimal is ignored by the Catch.
    ''' </summary>
    Private Sub dgBarcodeVarianti_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgBarcodeVarianti.CellEnter

        Try
            If dgBarcodeVarianti.Rows.Count = 0 Then Exit Sub
            'gestisco il cambiamento dell'indice del comando nella griglia
            Dim cur As DataGridViewCell
            Dim NumCol As Integer
            Dim NumRiga As Integer

            cur = dgBarcodeVarianti.CurrentCell
            NumCol = cur.ColumnIndex
            NumRiga = cur.RowIndex
            If dgBarcodeVarianti.Columns(NumCol).Name = "col_PrzVendita" Then


                Dim przUnit As Decimal = dgBarcodeVarianti("col_PrzVendita", NumRiga).Value
                txtValoreCella.Text = FormatNumber(przUnit, SQL_intNumDecPrz)
            ElseIf dgBarcodeVarianti.Columns(NumCol).Name = "col_PrzVenditaIvato" Then
                Dim przUnitIvato As Decimal = dgBarcodeVarianti("col_PrzVenditaIvato", NumRiga).Value
                txtValoreCella.Text = FormatNumber(przUnitIvato, SQL_intNumDecPrz)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the new state of the option, switches the visible price column, then runs
    ''' CalcoliInDettagli on every row.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(sender As Object, e As EventArgs) Handles opzInsPrzIvato.Click
        Dim valore As Boolean
        Dim num As Integer
        If opzInsPrzIvato.Checked = True Then
            valore = True
        Else
            valore = False
        End If
        ' Checked already holds the new state here, because the CheckBox toggles before raising
        ' Click. The saved value is what Load restores next time.
        _Agg_StatoCheckBox("opzInsPrzIvato", Name, valore)

        'selezione campo da visualizzare
        SelezionaIvatoNonIvato()
        Do While Not num = dgBarcodeVarianti.RowCount
            CalcoliInDettagli(num)
            num = num + 1
        Loop

    End Sub

    ''' <summary>
    ''' Exactly one of the two price columns is visible at a time.
    ''' </summary>
    Sub SelezionaIvatoNonIvato()
        If opzInsPrzIvato.Checked = True Then
            dgBarcodeVarianti.Columns("col_PrzVendita").Visible = False
            dgBarcodeVarianti.Columns("col_PrzVenditaIvato").Visible = True
        Else
            dgBarcodeVarianti.Columns("col_PrzVendita").Visible = True
            dgBarcodeVarianti.Columns("col_PrzVenditaIvato").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A right click on a data row selects only that row, so the context menu's copy command acts
    ''' on the row under the pointer. Clicks on headers or empty space give a row index of -1 and
    ''' leave the selection unchanged.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles dgBarcodeVarianti.MouseDown
        ' Verifica se il clic è avvenuto su una cella valida
        If e.Button = MouseButtons.Right Then
            Dim hitTestInfo As DataGridView.HitTestInfo = dgBarcodeVarianti.HitTest(e.X, e.Y)

            If hitTestInfo.RowIndex >= 0 Then
                ' Seleziona la riga cliccata
                dgBarcodeVarianti.ClearSelection()
                dgBarcodeVarianti.Rows(hitTestInfo.RowIndex).Selected = True

            End If
        End If
    End Sub


    ''' <summary>
    ''' Copies the size, colour and barcode of the first selected row to the clipboard, separated by
    ''' tabs.
    ''' </summary>
    Private Sub CopiaCelleSelezionateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaCelleSelezionateToolStripMenuItem.Click
        If dgBarcodeVarianti.SelectedRows.Count > 0 Then
            Dim selectedRow As DataGridViewRow = dgBarcodeVarianti.SelectedRows(0)
            Dim cellsToCopy() As String = {"colTaglia", "colColore", "col_barcode"}

            Dim textToCopy As String = ""

            For Each cellName As String In cellsToCopy
                Dim cell As DataGridViewCell = selectedRow.Cells(cellName)
                ' Only Nothing gets the placeholder; a bound DBNull value converts to an empty
                ' string. A row with size M, colour Red and an empty barcode copies as M, a tab,
                ' then Red, because TrimEnd removes the trailing tabs.
                If cell.Value IsNot Nothing Then
                    textToCopy &= cell.Value.ToString() & vbTab
                Else
                    textToCopy &= "[vuoto]" & vbTab
                End If
            Next

            ' Copia il testo negli appunti
            Clipboard.SetText(textToCopy.TrimEnd())
        End If
    End Sub
End Class
