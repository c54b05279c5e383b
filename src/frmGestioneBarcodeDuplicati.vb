Imports System.Data.SqlClient
Imports System.Text

Public Class frmGestioneBarcodeDuplicati

    ''' <summary>
    ''' Set once on load, and only when the USB backup service is active. When true, the backup-only
    ''' checkbox and the colBACK column are shown; otherwise both stay hidden for the life of the
    ''' form.
    ''' </summary>
    Private _Drive_Backup_IsGone As Boolean

    ''' <summary>
    ''' Counter value behind the most recent generated barcode: the stored LastCountBarcode plus
    ''' one. For example, a stored 41 produces 42, which is used for the barcode and then written
    ''' back to TAB_PARAMETRI.
    ''' </summary>
    Private intLastCountBarcode As Integer
    Private intLastCountBarcodeStockArticoli As Integer

    ''' <summary>
    ''' Barcode from the last generation. It is written to BARCODE_VARIANTI and ARTICOLI, and to the
    ''' grid cell when no reload follows.
    ''' </summary>
    Private _BarcodeGenerato As String

    Private Sub frmGestioneBarcodeDuplicati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' When the service is inactive the flag keeps its default False, so the backup filter is
        ' never offered.
        If clUSB.USB_Serv_Backup_Active Then
            _Drive_Backup_IsGone = clUSB.USB_Drive_Backup_IsGone()

        End If

        If _Drive_Backup_IsGone Then
            chkArtBackup.Visible = True
            dgElencoBarcodeDuplicati.Columns("colBACK").Visible = True


        Else
            chkArtBackup.Visible = False
            dgElencoBarcodeDuplicati.Columns("colBACK").Visible = False
        End If

        ' The first fill runs with both checkboxes unchecked, so it lists duplicate variant
        ' barcodes across all products.
        CaricaDuplicatiBarcode()
    End Sub

    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        CaricaDuplicatiBarcode()
    End Sub

    ''' <summary>
    ''' Every filter change reloads from the database; rows are never filtered in memory.
    ''' </summary>
    Private Sub chkArtBackup_Click(sender As Object, e As EventArgs) Handles chkArtBackup.Click
        CaricaDuplicatiBarcode()
    End Sub

    Private Sub chkArticoliSenzaCodiceABarre_Click(sender As Object, e As EventArgs) Handles chkArticoliSenzaCodiceABarre.Click
        ' The delete column is hidden here because these rows come straight from ARTICOLI and
        ' carry no BARCODE_VARIANTI ID.
        If chkArticoliSenzaCodiceABarre.Checked Then
            lblArtok.Text = "Elenco Articoli senza codice a Barre"
            dgElencoBarcodeDuplicati.Columns("col_DeleteBarcode").Visible = False
        Else
            lblArtok.Text = "Elenco Codici a Barre duplicati"
            dgElencoBarcodeDuplicati.Columns("col_DeleteBarcode").Visible = True

        End If
        CaricaDuplicatiBarcode()
    End Sub

    ''' <summary>
    ''' Picks one of two queries from the checkbox states, fills a fresh DataTable, rebinds the grid
    ''' and updates the record count. Load, refresh, both checkboxes and the edit paths all call it.
    ''' If it fails, a message is shown and the grid keeps its previous data.
    ''' </summary>
    Private Sub CaricaDuplicatiBarcode()
        ' Costruisce la query base per individuare i duplicati
        Dim sb As New StringBuilder()

        Dim sqlQuery As String

        ' No-barcode mode reads ARTICOLI alone and treats NULL and empty Barcode alike. The ID,
        ' Colore, Taglia, NPezzi and Tipologia columns therefore stay blank.
        If (chkArticoliSenzaCodiceABarre.Checked) Then

            If chkArtBackup.Checked Then
                sb.Append(" AND colBACK = 1 ")
            End If

            sqlQuery =
                String.Format("
        SELECT  IDArticolo, Barcode, Descrizione, colBack
            FROM 
            ARTICOLI
        WHERE 
             (Barcode IS NULL OR Barcode = '') {0}
        ORDER BY IDArticolo;", sb.ToString().Substring(0))

        Else

            If chkArtBackup.Checked Then
                sb.Append(" AND (a.colBACK = 1) ")
            End If

            ' A barcode qualifies when more than one BARCODE_VARIANTI row carries it, and every
            ' row sharing it is returned, ordered by barcode so duplicates sit together. For
            ' example, barcode X on variant IDs 7 and 9 yields two adjacent rows.
            sqlQuery =
                String.Format("
                SELECT 
                    bv.ID, 
                    bv.IDArticolo, 
                    bv.Barcode, 
                    bv.Colore, 
                    bv.Taglia, bv.Tipologia, bv.NPezzi,
                    a.colBack, a.Descrizione

                FROM 
                    BARCODE_VARIANTI bv
                INNER JOIN 
                    ARTICOLI a ON bv.IDArticolo = a.IDArticolo
                WHERE 
                    bv.Barcode IN (
                        SELECT Barcode
                        FROM BARCODE_VARIANTI
                        GROUP BY Barcode
                        HAVING COUNT(*) > 1 {0}
                    )
                ORDER BY 
                    bv.Barcode;", sb.ToString().Substring(0))

        End If

        ' Recupera i dati dei duplicati
        Try
            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                Using adapter As New SqlDataAdapter(sqlQuery, conn)
                    Dim dt As New DataTable()
                    adapter.Fill(dt)
                    ' With auto-generation off, only the designer columns appear, matched by
                    ' DataPropertyName. Query columns without a matching designer column are not
                    ' displayed.
                    dgElencoBarcodeDuplicati.AutoGenerateColumns = False
                    dgElencoBarcodeDuplicati.DataSource = dt
                    dgElencoBarcodeDuplicati.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                    lblNumRec.Text = "Numero Record: " & dt.Rows.Count.ToString
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei duplicati: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The generate column runs the generation path. Any other column jumps to ELIMINA_BARCODE,
    ''' which acts only when the delete column was clicked. Both paths read the row from CurrentRow,
    ''' not from e.RowIndex.
    ''' </summary>
    Private Sub dgElencoBarcodeDuplicati_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoBarcodeDuplicati.CellContentClick
        Try

            If dgElencoBarcodeDuplicati.Rows.Count = 0 Then Exit Sub

            Dim rowIndex As Integer = dgElencoBarcodeDuplicati.CurrentRow.Index

            If e.RowIndex < 0 Then Return

            Dim color As String
            Dim taglia As String
            Dim ID As Integer
            Dim IDArticolo As Integer

            Dim cella As DataGridViewCell = dgElencoBarcodeDuplicati.CurrentCell

            If cella Is Nothing Then Return

            Dim nColumn = cella.ColumnIndex


            ' Recupera l'IDArticolo dalla riga selezionata
            IDArticolo = CInt(dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("IDArticolo").Value)

            ' The clicked column is identified by comparing column indexes of the current cell.
            If Not dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("colGeneraBarcode").ColumnIndex = nColumn Then GoTo ELIMINA_BARCODE

            Dim n As Integer
            ' Verifica se l'articolo esiste nella tabella ARTICOLI

            n = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & IDArticolo & "'", Nothing)
            ' A zero count stops the click before any confirmation or write.
            If n = 0 Then
                MessageBox.Show("L'articolo selezionato non esiste nella tabella ARTICOLI.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Vuoi generare un nuovo barcode per la variante selezionata ?" & vbCrLf & "Attenzione: il barcode se presente verrà sovrascritto.", "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Recupera il ID dalla riga selezionata

                ID = CInt(dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("ID").Value)
                Dim objColore = dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("Colore").Value
                Dim objTaglia = dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("Taglia").Value

                color = If(objColore Is Nothing OrElse objColore Is DBNull.Value, "", objColore.ToString())

                taglia = If(objTaglia Is Nothing OrElse objTaglia Is DBNull.Value, "", objTaglia.ToString())

                ' Generation continues only if the colour or the size is empty. A row with both
                ' filled gets no new barcode and nothing is written.
                If VerificaLunghezzaNulla.Len2(color) = 0 Or VerificaLunghezzaNulla.Len2(taglia) = 0 Then

                    Dim sSQl As String = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
                    ' The counter is incremented in memory here but saved only after the row
                    ' updates. If an update throws, the stored value is unchanged and the same
                    ' number is produced on the next click.
                    intLastCountBarcode = VariabiliGlobali.cl._sqlScalar_intAllDB(sSQl) + 1

                    _BarcodeGenerato = AutoGeneraBarcode(intLastCountBarcode)

                    ' If the product already has variant rows, only the clicked row is
                    ' overwritten, matched by its ID. Otherwise a new variant row is inserted, and
                    ' only when the generated barcode is non-empty.
                    If VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE IDArticolo = '" & IDArticolo & "'", Nothing) <> 0 Then

                        VariabiliGlobali.cl._sql_comando("UPDATE BARCODE_VARIANTI SET [Barcode] = '" & Trim(Apici(_BarcodeGenerato)) & "' WHERE ID = '" & ID & "'",
                                                         "")


                    Else
                        If VerificaLunghezzaNulla.Len2(_BarcodeGenerato) <> 0 Then
                            Sql_InserisciInTabBARCODE_VARIANTI_Articoli(IDArticolo, _BarcodeGenerato)
                        End If

                    End If

                    ' The product's own Barcode is set to the same value, so ARTICOLI matches the
                    ' variant.
                    VariabiliGlobali.cl._sql_comando("UPDATE ARTICOLI SET Barcode = '" & Trim(Apici(_BarcodeGenerato)) & "' WHERE IDArticolo = '" & IDArticolo & "'",
                                                     "")
                    ' Zero is never written back. Since the read value is always incremented by
                    ' one, this branch normally runs.
                    If intLastCountBarcode <> 0 Then
                        VariabiliGlobali.cl._sql_comando_BelbeRel("UPDATE TAB_PARAMETRI SET LastCountBarcode = '" & intLastCountBarcode & "'")
                    End If

                    ' Without auto-refresh only the grid cell changes. The row stays listed until
                    ' the next reload, even if its barcode is no longer duplicated.
                    If chkAggiornaFiltroDopoOgniModifica.Checked Then

                        CaricaDuplicatiBarcode()
                    Else
                        dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("Barcode").Value = _BarcodeGenerato
                    End If
                End If
            End If

' Also reached by falling through after generation. Because the generate and delete columns
' differ, nothing more happens in that case.
ELIMINA_BARCODE:
            'Salvo l'ID solo per riferimento (utile se ci fossero più duplicati ad esempio)
            If dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("col_DeleteBarcode").ColumnIndex = nColumn Then
                Dim _id As Integer = Convert.ToInt32(dgElencoBarcodeDuplicati.Rows(rowIndex).Cells("ID").Value)


                If MessageBox.Show("Vuoi eliminare il codice a barre assegnato a questo articolo ?",
                        "Conferma Eliminazione",
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' In no-barcode mode nothing is deleted; the list is only reloaded.
                    If Not chkArticoliSenzaCodiceABarre.Checked Then
                        ' Only the clicked variant row is deleted. If two rows shared the barcode,
                        ' the survivor drops off the list on reload, since its count falls to one.
                        EliminaRecordByID(_id)
                        'Dopo l'eliminazione, azzera il barcode nell'articolo
                        VariabiliGlobali.cl._sql_comando("UPDATE ARTICOLI SET Barcode = '' WHERE IDArticolo = '" & IDArticolo & "'", "")


                    End If
                    CaricaDuplicatiBarcode()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante l'operazione sul codice a barre: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one BARCODE_VARIANTI row on its own connection, using a parameterised ID. Errors are
    ''' shown and rethrown, so the caller clears the ARTICOLI barcode only after a successful delete.
    ''' </summary>
    Private Sub EliminaRecordByID(id As Integer)
        Dim strsql = "DELETE FROM BARCODE_VARIANTI WHERE ID = @ID"

        Try
            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                conn.Open()
                Using cmd As New SqlCommand(strsql, conn)
                    cmd.Parameters.AddWithValue("@ID", id)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Errore durante l'eliminazione: " & ex.Message)
            Throw
        End Try
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnPreviewPrint_Click(sender As Object, e As EventArgs) Handles btnPreviewPrint.Click

    End Sub

    ''' <summary>
    ''' Runs before each row is painted. Rows whose Barcode is DBNull, Nothing or only whitespace
    ''' are painted light coral, so every row in no-barcode mode is highlighted.
    ''' </summary>
    Private Sub dgElencoBarcodeDuplicati_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles dgElencoBarcodeDuplicati.RowPrePaint
        Dim row = dgElencoBarcodeDuplicati.Rows(e.RowIndex)
        Dim barcodeValue = row.Cells("Barcode").Value

        ' Controllo se il cellValue è DBNull.Value
        If IsDBNull(barcodeValue) OrElse barcodeValue Is Nothing OrElse barcodeValue.ToString().Trim() = "" Then
            row.DefaultCellStyle.BackColor = Color.LightCoral
        End If
    End Sub

End Class
