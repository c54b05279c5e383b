Public Class DlgGenBarcodePerArt

    ''' <summary>
    ''' Only its Count is read here, to block the selected-items option when nothing was picked, so
    ''' the caller must fill it before the user confirms.
    ''' </summary>
    Public collArtSelect As New Collection

    ''' <summary>
    ''' Overwritten on every loop pass with the value returned by AutoGeneraBarcode(0) for the
    ''' current row.
    ''' </summary>
    Dim strBarcodeGenerato As String
    Dim Sql As String

    Private Sub DlgGenBarcodePerArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'carica icona maschera 
        Me.Icon = IconaProgramma()

    End Sub

    ''' <summary>
    ''' The query must return an IDArticolo column; every processed row gets a fresh barcode written
    ''' back through a single-row UPDATE.
    ''' </summary>
    Sub EseguiProcedura(ByVal sql As String)

        Dim MyDataSet As New DataSet
        MyDataSet = cl._DataSet(sql, "ARTICOLI")


        Dim NumRecordDaElaborare As Integer
        Dim MaxElabSessione As Integer = 30
        Dim NumRecord As Integer
        NumRecord = MyDataSet.Tables("ARTICOLI").Rows.Count
        lblNumRecDaElaborare.Text = "Num record da elaborare: " & NumRecord
        ' Example: 45 matching rows shows the warning and updates only the first 30; 12 rows
        ' updates all 12.
        If NumRecord > MaxElabSessione Then
            MessageBox.Show("Sono presenti " & NumRecord & " di articoli sprovvisti di barcode!" & _
                            "Il limite massimo per un elaborazione ottimale è " & MaxElabSessione & _
                            "Dovranno essere eseguite più sessioni")
            NumRecordDaElaborare = MaxElabSessione
        Else
            NumRecordDaElaborare = NumRecord
        End If

        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = ProgressBar1.Minimum
        ' With zero rows the loop never runs, but the completion message still appears.
        ProgressBar1.Maximum = NumRecordDaElaborare

        Dim i As Integer = 0
        Dim aa As Integer
        Dim IDArticolo As Integer
        For aa = 0 To NumRecordDaElaborare - 1

            IDArticolo = CInt(MyDataSet.Tables(0).Rows(aa).Item("IDArticolo"))
            strBarcodeGenerato = AutoGeneraBarcode(0)

            'aggiorna
            Dim updateQuery As String = "UPDATE ARTICOLI " & _
                   "SET [Barcode] = '" & strBarcodeGenerato & "' " & _
                   "WHERE [IDArticolo] = '" & IDArticolo & "'"
            'esegue query di update
            cl.UpdateQuery(updateQuery, Nothing)

            ' Advances in step with aa, so the bar reaches Maximum on the last row.
            i += 1
            ProgressBar1.Value = i
        Next
        MessageBox.Show("aggiornamento eseguito!")
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub btnEsegui_Click(sender As Object, e As EventArgs) Handles btnEsegui.Click

        ' Both outcomes of this branch exit, so the missing-barcode branch below never runs for
        ' it.
        If opzGeneraPerArtSelezionati.Checked Then
            If collArtSelect.Count = 0 Then
                MessageBox.Show("Nessun Articolo selezionato in Elenco Articoli" & vbCrLf & _
                                "Selezionare uno o più articoli cliccando sugli appositi check ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            MessageBox.Show("Procedura non ancora disponibile", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        If opzGeneraPerArtSprovvisti.Checked Then
            'gestione articoli senza barcode 
            Sql = "SELECT IDArticolo FROM ARTICOLI WHERE (LEN(Barcode) = 0) OR (LEN(Barcode) IS NULL) "
            EseguiProcedura(Sql)

        End If

    End Sub


End Class
