''' <summary>
''' Form that walks every sold customer/article pair on a BackgroundWorker and writes the last
''' invoiced price, discounts and VAT into ARTICOLI_CLIENTE, while a Timer drives an elapsed-time
''' label and ProgressChanged drives the progress bar.
''' </summary>
Public Class AssociaGliArticoliVendutiAiClient
    'Conto il numero di record del Dataset
    Private _contaRecordDS As Integer

    'Timer
    Dim ore(1), minuti(1), secondi(1), millesimi(1) As Integer
    Private nGiro As Short = 0

    Private Sub AssociaGliArticoliVendutiAiClient_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only raises CancellationPending; DoWork sees it at the top of its next row,
        ' so the row in progress still finishes its insert or update.
        If BackgroundWorker1.IsBusy Then
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
        End If

        ' The digits are reset only here, so the elapsed time restarts from zero only when the
        ' form closes.
        Timer1.Stop()
        ore(0) = 0
        ore(1) = 0
        minuti(0) = 0
        minuti(1) = 0
        secondi(0) = 0
        secondi(1) = 0
        millesimi(0) = 0
        millesimi(1) = 0

        lbltime.Text = "Tempo trascorso: " & ore(0) & ore(1) & ":" & minuti(0) & minuti(1) & ":" & secondi(0) & secondi(1)
    End Sub

    ''' <summary>
    ''' The label is written before the digits advance, so each tick shows the time from the
    ''' previous tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbltime.Text = "Tempo trascorso: " & ore(0) & ore(1) & ":" & minuti(0) & minuti(1) & ":" & secondi(0) & secondi(1)
        ' millesimi(1) steps by 5 and rolls over every 2 ticks, and millesimi(0) rolls over every
        ' 10 of those, so secondi(1) grows by 1 every 20 ticks.
        millesimi(1) += 5
        If millesimi(1) = 10 Then
            millesimi(1) = 0
            millesimi(0) += 1
            If millesimi(0) = 10 Then
                millesimi(0) = 0
                secondi(1) += 1
                If secondi(1) = 10 Then
                    secondi(1) = 0
                    secondi(0) += 1
                    If secondi(0) = 6 Then
                        secondi(0) = 0
                        minuti(1) += 1
                        If minuti(1) = 10 Then
                            minuti(1) = 0
                            minuti(0) += 1
                            If minuti(0) = 6 Then
                                minuti(0) = 0
                                ore(1) += 1
                                If ore(1) = 10 Then
                                    ore(1) = 0
                                    ore(0) += 1
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub AssociaGliArticoliVendutiAiClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAvanzamento.Visible = False
        ProgressBar1.Visible = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BackgroundWorker1.WorkerReportsProgress = True

        ' Grouping removes duplicate movement rows. Only rows with TipoContatto = 1 and a nonzero
        ' IDArticolo are kept. Because Descrizione, AliqIva and IDMagazzino are also grouped, one
        ' customer/article pair can appear in several rows, and each of those rows writes again.
        Dim SQLScript As String = " SELECT TOP (100) PERCENT MovimentazioneArticoli.CodiceArticolo, MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.IDAnagrafica, MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.IDAliqIva, " &
                " MovimentazioneArticoli.AliqIva, TabellaCodiciIva.CodiceIva, MovimentazioneArticoli.IDMagazzino, ARTICOLI.UM " &
                " FROM  MovimentazioneArticoli INNER JOIN " &
                " TabellaCodiciIva ON MovimentazioneArticoli.IDAliqIva = TabellaCodiciIva.IDCodiceIva INNER JOIN " &
                " ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo " &
                " GROUP BY MovimentazioneArticoli.CodiceArticolo, MovimentazioneArticoli.IDArticolo, MovimentazioneArticoli.IDAnagrafica, MovimentazioneArticoli.Descrizione, MovimentazioneArticoli.IDAliqIva, " &
                " MovimentazioneArticoli.AliqIva, MovimentazioneArticoli.TipoContatto, TabellaCodiciIva.CodiceIva, MovimentazioneArticoli.IDMagazzino, ARTICOLI.UM " &
                " HAVING (MovimentazioneArticoli.IDArticolo <> 0) AND (MovimentazioneArticoli.TipoContatto = 1) " &
                " ORDER BY MovimentazioneArticoli.IDAnagrafica "

        Dim ds_Articoli As New DataSet
        ' Only the first table of the returned DataSet is read below.
        ds_Articoli = cl._DataSet(SQLScript, "MovimentazioneArticoli")

        Dim IDAnagrafica, IDArticolo As Integer
        Dim IdFatturaDettagli, AliquotaIva, IDMagazzino As Integer
        Dim Codice, Descrizione As String
        Dim prezzoUnitario, valSc1, valsc2, valsc3 As Decimal
        Dim prezzoUnitarioScontato As Decimal

        ' Stored before the loop so the first ReportProgress already has its maximum.
        _contaRecordDS = ds_Articoli.Tables(0).Rows.Count

        Dim contaRecord As Integer = 0

        For i = 0 To ds_Articoli.Tables(0).Rows.Count - 1
            'Verifica se annullare l'elaborazione
            BackgroundWorker1.WorkerSupportsCancellation = True
            ' Cancellation is checked once per row, before any write, so everything written before
            ' the stop stays in the database.
            If (BackgroundWorker1.CancellationPending = True) Then
                e.Cancel = True
                Exit For
            End If

            'leggi dal dataset
            IDAnagrafica = ds_Articoli.Tables(0).Rows(i)("IDAnagrafica")
            IDArticolo = ds_Articoli.Tables(0).Rows(i)("IDArticolo")

            ' Gives the invoice detail row holding the last price for this pair; 0 means no such
            ' row, and the pair is then skipped but still counted.
            IdFatturaDettagli = SQL_IDRiga_UltimoPrezzoAlCliente(IDAnagrafica, IDArticolo)

            If IdFatturaDettagli <> 0 Then

                Codice = ds_Articoli.Tables(0).Rows(i)("CodiceArticolo")
                Descrizione = ds_Articoli.Tables(0).Rows(i)("Descrizione")
                IDMagazzino = ds_Articoli.Tables(0).Rows(i)("IDMagazzino")

                ' Rate, price and the three discounts all come from that same detail row, so the
                ' saved values stay consistent with one invoice line.
                AliquotaIva = Convert.ToInt32(SQL_UltimaAliquota_FatturaCliente(IdFatturaDettagli))
                ' The price is rounded to 4 decimals before it is stored and discounted.
                prezzoUnitario = FormatNumber(SQL_UltimoPrezzo_FatturaCliente(IdFatturaDettagli), 4)
                valSc1 = SQL_UltimoSconto1_FatturaCliente(IdFatturaDettagli)
                valsc2 = SQL_UltimoSconto2_FatturaCliente(IdFatturaDettagli)
                valsc3 = SQL_UltimoSconto3_FatturaCliente(IdFatturaDettagli)

                ' The fourth and fifth discounts are passed as 0, which leaves the price after the
                ' third discount unchanged.
                prezzoUnitarioScontato = CalcPrzUnitScontato(prezzoUnitario, valSc1, valsc2, valsc3, 0, 0)

                ' An existing ARTICOLI_CLIENTE row for the pair decides between update and insert.
                ' Both calls get the same arguments, including True in the sixth position.
                If cl._sqlScalar_int("SELECT COUNT(IDArticolo) FROM ARTICOLI_CLIENTE WHERE IDAnagrafica = '" & IDAnagrafica & "' AND IDArticolo = '" & IDArticolo & "'", Nothing) = 0 Then
                    SQL_INSERTInARTICOLI_CLIENTE(IDAnagrafica, IDArticolo, Descrizione, AliquotaIva, prezzoUnitario, True, IDMagazzino, Codice, valSc1, valsc2, valsc3, prezzoUnitarioScontato)
                Else
                    SQL_UPDATEInARTICOLI_CLIENTE(IDAnagrafica, IDArticolo, Descrizione, AliquotaIva, prezzoUnitario, True, IDMagazzino, Codice, valSc1, valsc2, valsc3, prezzoUnitarioScontato)
                End If
            End If

            ' Skipped rows are counted as well, so the final report equals _contaRecordDS and the
            ' bar fills completely.
            contaRecord += 1

            ' A row count is passed, not a percentage; ProgressChanged uses it as an absolute
            ' value against Maximum.
            BackgroundWorker1.ReportProgress(contaRecord)
        Next
    End Sub

    ''' <summary>
    ''' Applies up to five percentage discounts in cascade, each on the price left by the previous
    ''' one. For example, 100 with 10, 5 and 0 gives 90, then 85.5, then 85.5. A 100 discount gives
    ''' 0.
    ''' </summary>
    Function CalcPrzUnitScontato(ByVal przUnitario As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal
        Dim sc1, sc2, sc3, sc4, PrezzoNetto As Decimal

        sc1 = przUnitario - ((przUnitario * valSc1) / 100)
        sc2 = sc1 - ((sc1 * valsc2) / 100)
        sc3 = sc2 - ((sc2 * valsc3) / 100)
        sc4 = sc3 - ((sc3 * valsc4) / 100)
        PrezzoNetto = sc4 - ((sc4 * valsc5) / 100)

        CalcPrzUnitScontato = Convert.ToDecimal(PrezzoNetto)
    End Function

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress. Any exception raised while updating the
    ''' controls is discarded by the empty Catch.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True

            ' The maximum is set again on every report, so it is always in place before Value is
            ' assigned.
            ProgressBar1.Maximum = _contaRecordDS
            ProgressBar1.Value = e.ProgressPercentage

            lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " articoli su " & _contaRecordDS

            lbltime.Text = "Tempo trascorso: " & ore(0) & ore(1) & ":" & minuti(0) & minuti(1) & ":" & secondi(0) & secondi(1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Cancelled is true when DoWork set e.Cancel; the form closes by itself only on the
            ' success branch.
            If e.Cancelled Then
                ProgressBar1.Value = 0
                MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Tutti gli articoli venduti sono stati associati ai clienti in base all'ultimo prezzo di vendita!", "Procedura completata!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' An idle form closes at once; during a run the user must confirm that rows already
        ' written will remain.
        If Not BackgroundWorker1.IsBusy Then
            Me.Close()
        Else
            If MessageBox.Show("Fermare la procedura non annullerà l'associazione degli articoli eseguita fino a questo momento." & vbCrLf & vbCrLf & vbCrLf & "Vuoi fermarla comunque?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If BackgroundWorker1.IsBusy Then
                    If BackgroundWorker1.WorkerSupportsCancellation = True Then
                        BackgroundWorker1.CancelAsync()
                    End If
                End If
                lblAvanzamento.Visible = False
                ProgressBar1.Visible = False
                ' Closing also raises FormClosing, which requests cancellation again and resets
                ' the timer digits.
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnAvvia_Click(sender As System.Object, e As System.EventArgs) Handles btnAvvia.Click

        If MessageBox.Show("Vuoi associare ai clienti gli ultimi articoli che gli sono stati venduti?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The timer continues from its current digits, because they are cleared only in
            ' FormClosing.
            Timer1.Start()
            ProgressBar1.Visible = True

            Try
                ' IsBusy prevents a second run while one is in progress; RunWorkerAsync would
                ' throw if the worker were busy.
                If Not BackgroundWorker1.IsBusy Then
                    BackgroundWorker1.RunWorkerAsync()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
