Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class frmProcessListini

    ''' <summary>
    ''' The caller fills this table before the form loads. DoWork reads IDListino, IDArticolo,
    ''' Prezzo and PrezzoIvato from each row, and the table is emptied once the loop ends.
    ''' </summary>
    Public DTListini As New DataTable("TabListiniPrezzi")

    Private Sub frmProcessListini_Load(sender As Object, e As EventArgs) Handles MyBase.Load

#Disable Warning BC42016 ' Conversione implicita da "Object" a "Icon".
        Me.Icon = VariabiliGlobali.IconaProgramma
#Enable Warning BC42016 ' Conversione implicita da "Object" a "Icon".

        ' Loading the form is what starts the run on the worker thread. The IsBusy check stops a
        ' second start while one is still running.
        If (Me.BackgroundWorker1.IsBusy <> True) Then
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True

        ' With no rows the worker returns without touching the database, and the completion
        ' handler then closes the form.
        If DTListini.Rows.Count = 0 Then Exit Sub
        ' The rounding flag is read once per run and applies to every row.
        Dim bitArrotondaIvato_VENDITA = VariabiliGlobali.cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")
        Dim strAggiorna As String

        Dim IDLISTINO As Integer
        Dim IDArticolo As Integer
        Dim PrezzoSenzaIva As Decimal
        Dim PrezzoIvato As Decimal
        Dim IDCodiceIva As Integer

        Dim Counter As Integer = 0

        For Each dr As DataRow In DTListini.Rows

            ' Perform a time consuming operation and report progress.

            If BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                Exit For
            Else

                IDLISTINO = dr("IDListino")
                IDArticolo = dr("IDArticolo")
                PrezzoSenzaIva = dr("Prezzo")
                PrezzoIvato = dr("PrezzoIvato")

                If bitArrotondaIvato_VENDITA = True Then
                    ' The gross price is rounded to one decimal with midpoints going up in size.
                    ' For example, 12.25 becomes 12.3, where the default rounding would give 12.2.
                    PrezzoIvato = Math.Round(PrezzoIvato, 1, MidpointRounding.AwayFromZero)
                    IDCodiceIva = VariabiliGlobali.cl._sqlScalar_int("select IDCodiceIva from ARTICOLI WHERE IDArticolo ='" & IDArticolo & "'", Nothing)

                    ' The net price is recomputed from the rounded gross price using the item's
                    ' own VAT code, so the two saved prices stay consistent.
                    PrezzoSenzaIva = Modulo_IvaPredefinita.scorporoIVA(PrezzoIvato, IDCodiceIva)

                End If


                ' Each update is keyed by the price list and item pair, so every stored row with
                ' that pair gets the same prices.
                strAggiorna = "UPDATE TabListiniPrezzi" & " SET" & _
                                " [Prezzo] = @Prezzo" & _
                                " ,[PrezzoIvato] = @PrezzoIvato " & _
                                " WHERE IDListino = @IDListino" & _
                                " AND IDArticolo = @IDArticolo"

                Dim cmd As SqlCommand = VariabiliGlobali.cl._command_for_SqlCommand(strAggiorna)

                cmd.Parameters.AddWithValue("@Prezzo", PrezzoSenzaIva)
                cmd.Parameters.AddWithValue("@PrezzoIvato", PrezzoIvato)
                cmd.Parameters.AddWithValue("@IDListino", IDLISTINO)
                cmd.Parameters.AddWithValue("@IDArticolo", IDArticolo)

                Try

                    ' A connection is opened and closed for each row. If the update or the
                    ' point-of-sale sync fails, a message is shown, the loop moves on, and the row
                    ' is still counted.
                    cmd.Connection.Open()
                    cmd.ExecuteNonQuery()

                    Dim strPrezzoIvato As String = Convert.ToString(PrezzoIvato)

                    ModSQL_TabListiniPrezzi.AggiornaListiniInARTICOLI_POS_VB(IDArticolo, IDLISTINO, strPrezzoIvato)

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    cmd.Connection.Close()
                End Try

                ' Counter holds the number of rows processed, not a percentage. ProgressChanged
                ' uses it directly as the bar value.
                Counter += 1
                BackgroundWorker1.ReportProgress(Counter, DTListini.Rows.Count)

            End If

        Next

        ' This line is also reached after a cancellation, because Exit For lands here.
        DTListini.Rows.Clear()

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True

            ' Maximum is taken from the row count passed along with each report.
            Dim intTotale As Integer = CInt(e.UserState)
            ProgressBar1.Maximum = intTotale
            ProgressBar1.Value = e.ProgressPercentage
            lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " / " & intTotale

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' Controlla se l'operazione e' stata cancellata dall'utente 
        ' premendo il pulsante annulla.
        If e.Error IsNot Nothing Then

            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()

        ElseIf e.Cancelled Then

            ' On cancellation the form stays open. Because ControlBox is False, the success and
            ' error branches are the only paths in this code that close the form.
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            lblCompletato.Visible = True
            Me.Close()
        End If
    End Sub

End Class
