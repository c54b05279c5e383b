Imports System.Data.SqlClient

''' <summary>
''' Copies rows from the company database into the WMS database on two BackgroundWorkers that
''' btnAvvia starts together: one turns ARTICOLI into ANAGRAFICA_REFERENZE, the other turns
''' ANAGRAFICA into ANAGRAFICA_PROPRIETARI. Each worker reads its source with a data reader, fills
''' one reused record object per table, asks _ScalarSQL whether the key already exists in WMS, and
''' then calls Insert or Update. Progress is reported as a running row count, not a percentage, and
''' the ProgressChanged handlers use a total counted before the loop as the bar Maximum. connWMS
''' must be set by Load before any worker calls _ScalarSQL.
''' </summary>
Public Class frmSincronizzaWMS
    ''' <summary>
    ''' Set once in Load and read by _ScalarSQL from both worker threads.
    ''' </summary>
    Dim connWMS As String
    ''' <summary>
    ''' A single instance is overwritten for every row, and only the referenze worker touches it, so
    ''' it holds the last row written.
    ''' </summary>
    Dim clAnaRef As New AnagraficaReferenze
    Dim clAnaProp As New AnagraficaProprietari

    ''' <summary>
    ''' Written on the worker thread before its read loop starts and read on the UI thread as the
    ''' progress bar Maximum and in the label texts.
    ''' </summary>
    Dim contaRec_AnagrafRefer As Integer
    Dim contaRec_AnagrafProprietari As Integer

    Private Sub frmSincronizzaWMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' icona del programma
        Me.Icon = VariabiliGlobali.IconaProgramma

        ' Must run before btnAvvia can be clicked, because both workers' existence checks connect
        ' with this string.
        connWMS = _ReadConnectionStringWMS()

        'Imposta i minimi sulle barre di stato
        Me.PrgBar_TabelleAnagReferenze.Value = PrgBar_TabelleAnagReferenze.Minimum
        Me.PrgBar_TabelleAnagProprietari.Value = PrgBar_TabelleAnagProprietari.Minimum

    End Sub
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnAvvia_Click(sender As Object, e As EventArgs) Handles btnAvvia.Click
        ' A worker that is still running is skipped, while a finished one starts again and resyncs
        ' its whole table; the two workers run at the same time.
        If Thread_AnagrReferenze.IsBusy <> True Then
            ' Inizia l'esecuzione asincrona.
            Thread_AnagrReferenze.RunWorkerAsync()
        End If
        If Thread_AnagrProprietari.IsBusy <> True Then
            ' Inizia l'esecuzione asincrona.
            Thread_AnagrProprietari.RunWorkerAsync()
        End If
    End Sub

    'funzione che serve per estrarre da un comando SQL che restituisce un valore, quel valore
    Public Function _ScalarSQL(ByVal Comando As String) As Integer
        Using conn As New SqlConnection(connWMS)
            Dim comm As New SqlCommand(Comando, conn)
            'apro la connessione
            comm.Connection.Open()
            ' The query runs once for the DBNull test and again to fetch the value. An empty
            ' result makes ExecuteScalar return Nothing, which CInt turns into 0, so a COUNT(*) of
            ' 3 returns 3 and no match returns 0.
            If comm.ExecuteScalar() Is DBNull.Value Then
                _ScalarSQL = 0
            Else
                _ScalarSQL = CInt(comm.ExecuteScalar)
            End If
        End Using

    End Function

    ''' <summary>
    ''' Runs on a thread-pool thread, so it touches no controls and talks to the UI only through
    ''' ReportProgress.
    ''' </summary>
    Private Sub Thread_AnagrReferenze_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Thread_AnagrReferenze.DoWork
        Dim iRecordNum As Integer = 0

        Dim idRef As String
        Dim descRef As String
        Dim idCategoria As Integer
        Dim categ As String
       
        Dim testo As String = "SELECT CodiceArticolo, Descrizione,IDcategorie FROM ARTICOLI"

        ' Taken before the reader opens; it becomes the bar Maximum and the "/ total" in the
        ' label.
        contaRec_AnagrafRefer = cl._sqlScalar_int("Select COUNT(*) FROM ARTICOLI", Nothing)

        Using connECO_syncAnagrRef As New Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            connECO_syncAnagrRef.Open()
            Using cmd2 As New SqlCommand(testo, connECO_syncAnagrRef)
                ' With CloseConnection, closing the reader also closes connECO_syncAnagrRef.
                Dim rd2 As SqlDataReader = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

                While rd2.Read

                    ' Unlike the text columns, IDcategorie has no DBNull check, so every article
                    ' row must carry a category id.
                    idCategoria = Convert.ToInt32(rd2("IDcategorie"))
                    categ = cl.sqlScalar_str("SELECT categoria FROM CATEGORIE WHERE IDcategorie = '" & idCategoria & "'")


                    ' A null code or description becomes an empty string, and any other value is
                    ' trimmed of spaces at both ends.
                    If rd2("CodiceArticolo") Is DBNull.Value Then
                        idRef = ""
                    Else
                        idRef = Trim(rd2("CodiceArticolo"))
                    End If

                    If rd2("Descrizione") Is DBNull.Value Then
                        descRef = ""
                    Else
                        descRef = Trim(rd2("Descrizione"))
                    End If

                    clAnaRef.idReferenza = idRef
                    clAnaRef.descrizione = descRef
                    ' The same trimmed description fills both the short and the long field.
                    clAnaRef.descrizioneLunga = descRef
                    clAnaRef.categoria = categ
                    clAnaRef.sync = 1
                    clAnaRef.syncDate = Date.Now


                    ' Apostrophes are doubled, so a code such as A'B is searched as 'A''B'. A
                    ' count of 0 leads to Insert, and any other count to Update.
                    If _ScalarSQL("Select COUNT(*) FROM ANAGRAFICA_REFERENZE WHERE ID_REFERENZA='" & Replace(idRef, "'", "''") & "'") = 0 Then
                        clAnaRef.Insert()
                    Else
                        clAnaRef.Update()
                    End If

                    iRecordNum += 1

                    ' Passes the running count, not a percentage, so the 3rd row reports 3 and the
                    ' label shows "3 / total".
                    Thread_AnagrReferenze.ReportProgress(iRecordNum)

                End While
                rd2.Close()

            End Using
            connECO_syncAnagrRef.Close()
        End Using
    End Sub

    Private Sub Thread_AnagrReferenze_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles Thread_AnagrReferenze.ProgressChanged
        Try
            'Aggiorna la Progress Bar e metti il valore nella label

            PrgBar_TabelleAnagReferenze.Visible = True
            ' Maximum is set again on every report because the total is only known after DoWork
            ' has counted it.
            PrgBar_TabelleAnagReferenze.Maximum = contaRec_AnagrafRefer
            PrgBar_TabelleAnagReferenze.Value = e.ProgressPercentage

            lblInvioRicezDati_AnagrReferenze.Text = "Tabella  ANAGRAFICA_REFERENZE (Invio e modifica dati): " & e.ProgressPercentage & " / " & contaRec_AnagrafRefer

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Thread_AnagrReferenze_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Thread_AnagrReferenze.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            lblInvioRicezDati_AnagrReferenze.Text = "Sincronizzazione Tabella non completata: " & e.Error.Message
            MessageBox.Show(e.Error.Message)
            Exit Sub
        End If
        'Aggiorna le label e le Progress Bar a lavoro concluso
        lblTotRecAnagrReferenze.Text = "N°Record:" & contaRec_AnagrafRefer

        ' With no rows, ReportProgress is never called, so Maximum keeps the designer default of
        ' 100 and a value of 100 fills the bar.
        If contaRec_AnagrafRefer = 0 Then
            PrgBar_TabelleAnagReferenze.Value = 100
        End If

        lblInvioRicezDati_AnagrReferenze.Text = "Sincronizzazione Tabella Completata"

    End Sub

    Private Sub Thread_AnagrProprietari_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Thread_AnagrProprietari.DoWork
        Dim iRecordNum As Integer = 0

        Dim idProp As Integer
        Dim codProp As String
        Dim descProp As String

        Dim indProp As String
        Dim capProp As String
        Dim cittaProp As String
        Dim provProp As String

        Dim testo As String = "SELECT IDAnagrafica, Codice, DescrizioneNominativo, Indirizzo, Cap, Città, Provincia FROM ANAGRAFICA ORDER BY IDAnagrafica"

        ' Counted before the reader opens, the same as the referenze total.
        contaRec_AnagrafProprietari = cl._sqlScalar_int("Select COUNT(*) FROM ANAGRAFICA", Nothing)

        Using connECO_syncAnagrProp As New Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            connECO_syncAnagrProp.Open()
            Using cmd3 As New SqlCommand(testo, connECO_syncAnagrProp)
                Dim rd3 As SqlDataReader = cmd3.ExecuteReader(CommandBehavior.CloseConnection)

                While rd3.Read

                    ' Copied into an Integer without a DBNull check.
                    idProp = rd3("IDAnagrafica")
                   
                    If rd3("Codice") Is DBNull.Value Then
                        codProp = ""
                    Else
                        codProp = Trim(rd3("Codice"))
                    End If


                    If rd3("DescrizioneNominativo") Is DBNull.Value Then
                        descProp = ""
                    Else
                        descProp = Trim(rd3("DescrizioneNominativo"))
                    End If

                    ' Each of Cap, Città and Provincia gets a leading dash, so "Street 5",
                    ' "12345", "Town" and "PR" become "Street 5-12345-Town-PR".
                    If rd3("Cap") Is DBNull.Value Then
                        capProp = ""
                    Else
                        capProp = "-" & Trim(rd3("Cap"))
                    End If

                    If rd3("Città") Is DBNull.Value Then
                        cittaProp = ""
                    Else
                        cittaProp = "-" & Trim(rd3("Città"))
                    End If

                    If rd3("Provincia") Is DBNull.Value Then
                        provProp = ""
                    Else
                        provProp = "-" & Trim(rd3("Provincia"))
                    End If

                    ' A null Indirizzo leaves the whole address empty, even when Cap, Città or
                    ' Provincia have values.
                    If rd3("Indirizzo") Is DBNull.Value Then
                        indProp = ""
                    Else
                        indProp = Trim(rd3("Indirizzo")) & capProp & cittaProp & provProp
                    End If


                    clAnaProp.idProprietario = idProp
                    clAnaProp.codProprietario = codProp
                    clAnaProp.descrizione = descProp
                    clAnaProp.indirizzo = indProp
                    clAnaProp.sync = 1
                    clAnaProp.syncDate = Date.Now

                    ' The integer id is sent as a quoted string literal; a count of 0 means the
                    ' owner is new and is inserted.
                    If _ScalarSQL("Select COUNT(*) FROM ANAGRAFICA_PROPRIETARI WHERE ID_PROPRIETARIO='" & idProp & "'") = 0 Then
                        clAnaProp.Insert()
                    Else
                        clAnaProp.Update()
                    End If

                    iRecordNum += 1
                    ' Reports the running count that ProgressChanged shows against
                    ' contaRec_AnagrafProprietari.
                    Thread_AnagrProprietari.ReportProgress(iRecordNum)

                End While
                rd3.Close()

            End Using
            connECO_syncAnagrProp.Close()
        End Using
    End Sub

    Private Sub Thread_AnagrProprietari_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles Thread_AnagrProprietari.ProgressChanged
        Try
            'Aggiorna la Progress Bar e metti il valore nella label

            PrgBar_TabelleAnagProprietari.Visible = True
            PrgBar_TabelleAnagProprietari.Maximum = contaRec_AnagrafProprietari
            ' Value must stay within Minimum and Maximum, or ProgressBar throws, and the Catch
            ' below then shows that error in a message box.
            PrgBar_TabelleAnagProprietari.Value = e.ProgressPercentage

            lblInvioRicezDati_AnagrProprietario.Text = "Tabella  ANAGRAFICA_PROPRIETARI (Invio e modifica dati): " & e.ProgressPercentage & " / " & contaRec_AnagrafProprietari

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Thread_AnagrProprietari_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Thread_AnagrProprietari.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            lblInvioRicezDati_AnagrProprietario.Text = "Sincronizzazione Tabella non completata: " & e.Error.Message
            MessageBox.Show(e.Error.Message)
            Exit Sub
        End If
        'Aggiorna le label e le Progress Bar a lavoro concluso
        lblTotRecAnagrProprietari.Text = "N°Record:" & contaRec_AnagrafProprietari

        ' An empty source table means no progress was reported, so this fills the bar against its
        ' default Maximum of 100.
        If contaRec_AnagrafProprietari = 0 Then
            PrgBar_TabelleAnagProprietari.Value = 100
        End If

        lblInvioRicezDati_AnagrProprietario.Text = "Sincronizzazione Tabella Completata"

    End Sub
End Class
