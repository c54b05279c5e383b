Imports System.ComponentModel
Imports Zen.Barcode
Imports System.Drawing.Imaging

''' <summary>
''' Load starts the worker; DoWork processes each selected article, ProgressChanged shows the
''' running count, and RunWorkerCompleted reports the result.
''' </summary>
Public Class prgBarcodeGen
    ''' <summary>
    ''' Holds the article IDs to process and must be filled before the form is shown, because Load
    ''' starts the worker, which reads it.
    ''' </summary>
    Public collectArticoliSel As New Collection

    ''' <summary>
    ''' Set when the work starts, and used by ProgressChanged as both the bar's Maximum and the
    ''' total in the label.
    ''' </summary>
    Dim intNUmArtSelezionati As Integer

    Private Sub prgBarcodeGen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' RunWorkerAsync throws if the worker is already running, so it is started only when it is
        ' idle.
        If BackgroundBarcode.IsBusy <> True Then
            BackgroundBarcode.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundBarcode_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundBarcode.DoWork
        ' Check for cancellation before starting
        BackgroundBarcode.WorkerReportsProgress = True
        BackgroundBarcode.WorkerSupportsCancellation = True

        If BackgroundBarcode.CancellationPending Then
            e.Cancel = True
            ProgressBarVB.Value = 0
            Return
        End If

        Dim icount As Integer = 0
        intNUmArtSelezionati = collectArticoliSel.Count
        For Each Articolo In collectArticoliSel

            Dim barcodeAutoGen As String
            Dim lastIDGenerato As Integer

            ' Each item must convert to Int32, otherwise the conversion throws and the work ends.
            Dim idArt As Integer = Convert.ToInt32(Articolo)
            ' Only articles whose Barcode has length zero get a new code; the others still count
            ' toward progress.
            If Len2(cl.sqlScalar_str("SELECT Barcode FROM ARTICOLI WHERE IDArticolo ='" & idArt & "'")) = 0 Then
                'non ha barcode

                Dim sqlTempLastCount As String = "SELECT LastCountBarcode FROM TAB_PARAMETRI"

                ' The next counter value is the stored one plus one, so a stored 41 gives 42,
                ' which AutoGeneraBarcode turns into the code.
                lastIDGenerato = cl._sqlScalar_intAllDB(sqlTempLastCount) + 1
                'autogenero un barcode
                barcodeAutoGen = AutoGeneraBarcode(lastIDGenerato)

                ' If any variant row exists, the row of type 'Articolo' is overwritten; otherwise
                ' a row is inserted only when a non-empty code came back.
                If cl.sqlScalar_bit("SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE IDArticolo = '" & idArt & "'") = True Then
                    'se esiste già un barcode per quel codice allora aggiorno il barcode

                    cl._sql_comando("UPDATE BARCODE_VARIANTI SET [Barcode] = '" & Trim(Apici(barcodeAutoGen)) & "' WHERE IDArticolo = '" & idArt & "' AND Tipologia = 'Articolo'", "")
                Else
                    If Len2(barcodeAutoGen) <> 0 Then
                        'altrimenti nel db inserisco il nuovo barcode
                        Sql_InserisciInTabBARCODE_VARIANTI_Articoli(idArt, barcodeAutoGen)
                    End If

                End If


                'aggiorno la tabella articoli se ho generato un codice barcode
                cl._sql_comando("UPDATE ARTICOLI SET [Barcode] = '" & Trim(Apici(barcodeAutoGen)) & "' WHERE IDArticolo= '" & idArt & "'", "")



                ' The counter is saved after each article, so the next article reads 42 and uses
                ' 43.
                cl._sql_comando_BelbeRel("UPDATE TAB_PARAMETRI SET LastCountBarcode = '" & lastIDGenerato & "'")

            End If
            icount = icount + 1
            ' The running count is passed in place of a percentage, for example 3 of 10 reports 3,
            ' and this matches Maximum set to the item count.
            BackgroundBarcode.ReportProgress(icount)
        Next
    End Sub

    Private Sub BackgroundBarcode_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundBarcode.ProgressChanged
        lblAvanzamentoVB.Visible = True
        ProgressBarVB.Visible = True

        ProgressBarVB.Maximum = intNUmArtSelezionati
        ProgressBarVB.Value = e.ProgressPercentage
        lblAvanzamentoVB.Text = "Generazione codici a barre per : " & e.ProgressPercentage & " / " & intNUmArtSelezionati
    End Sub

    Private Sub BackgroundBarcode_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundBarcode.RunWorkerCompleted
        Try
            ' Gestisci il completamento del BackgroundWorker

            If e.Cancelled = True Then
                ' When cancelled, the form stays open; only the success path closes it.
                MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                lblCompletatoVB.Visible = True
                MessageBox.Show("Aggiornamento codici a barre eseguito!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
End Class
