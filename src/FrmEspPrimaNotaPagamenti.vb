Imports system.Reflection
Imports System.Data.OleDb
Imports System.Diagnostics
Imports System.IO
Imports ClosedXML.Excel
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Export dialog: Inizializza must be called first to hand over the dataset, record count and
''' filter. The dialog must be shown with a PrimaNotaContabile as Owner, because every successful
''' export casts Owner to that type to refresh its list.
''' </summary>
Public Class FrmEspPrimaNotaPagamenti

    ''' <summary>
    ''' Set by the caller before the export runs. When True, the CSV is read from table "Table1" and
    ''' each row of the first table is marked exported one by one. When False, it reads
    ''' "TabPrimaNotaContabile" and marks rows with one UPDATE built from _CondizAND.
    ''' </summary>
    Public _bitEsportaPerSelezione As Boolean

    Dim FormAttivo As New Form

    Dim objDataSet As New DataSet()

    ''' <summary>
    ''' Extra SQL text appended directly after the base WHERE of the bulk UPDATE, so it must be
    ''' empty or begin with a connector such as AND.
    ''' </summary>
    Dim _CondizAND As String

    Dim collectionArtDaExport As VB.Collection

    Dim strTipoEsportazione As String

    ''' <summary>
    ''' Used only as the ProgressBar maximum in the .xls export, so it should equal the number of
    ''' rows in the first table.
    ''' </summary>
    Dim NumRecDaEsportare As Integer

    ''' <summary>
    ''' Filled and emptied by ChiudiApplicazioneExcel. ExportToExcel_xls declares a local Integer
    ''' with the same name that hides this field.
    ''' </summary>
    Dim PrcProcesso As Process()

    Private Sub FrmEspPrimaNotaPagamenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Icona form
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    ''' <summary>
    ''' Only stores the values for later use. Nothing is exported until OK is clicked, and the
    ''' dataset is kept by reference, not copied.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, ByVal DSDatiDaEsportare As DataSet, ByVal intNumrecord As Integer, ByVal strCondizAND As String)

        NumRecDaEsportare = intNumrecord

        FormAttivo = frm

        lblNumArtSel.Text = "N° Record Selezionati :" & intNumrecord

        objDataSet = DSDatiDaEsportare

        _CondizAND = strCondizAND

    End Sub

    ''' <summary>
    ''' The .xls option is hidden in the designer, so in practice only xlsx or CSV (the default
    ''' checked option) can be chosen. The dialog closes after any branch, whether the export
    ''' succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        'FORMATO XLSX
        If opzExcel2007.Checked = True Then

            ExportToExcel_xlsx(objDataSet)

            'FORMATO XLS
        ElseIf opzExcel97_2003.Checked = True Then

            ExportToExcel_xls("xls")

            'CSV
        Else

            EsportaCSV()

        End If

        'chiudi form dopo clicl OK
        Me.Close()


    End Sub

    Sub EsportaCSV()

        With SaveFileDialog1
            .FileName = "PAGAMENTI"
            .Filter = "csv files (*.csv)|*.csv"
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With

        ' Cancelling the save dialog skips both the database update and the owner refresh, so
        ' nothing is marked exported.
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Dim nomeFile As String = SaveFileDialog1.FileName

            Dim dt As DataTable
            ' The table name depends on the selection mode. The Excel exports instead always read
            ' Tables(0).
            If _bitEsportaPerSelezione Then

                dt = objDataSet.Tables("Table1")
            Else
                dt = objDataSet.Tables("TabPrimaNotaContabile")
            End If
            If Not ExpCsv(dt, nomeFile, True) Then Exit Sub


            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)

            'aggiorna stato esportazione
            ImpostaEsportatoATrue()

            ' Re-runs the owner's filter so the journal list reflects the new exported state.
            CType(Owner, PrimaNotaContabile).FiltraRecord()

        Else
            MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
        End If

    End Sub

    Sub ImpostaEsportatoATrue()

        Dim sSQL As String

        ' Concatenating a Boolean into the SQL string yields the text True, so the column is set
        ' to the string 'True'.
        Dim bValoreImpostato As Boolean = True

        If _bitEsportaPerSelezione = False Then
            ' The base condition is true for every row with a positive ID, so _CondizAND alone
            ' decides which rows are updated; with an empty _CondizAND every such row is marked.
            sSQL = "UPDATE TabPrimaNotaContabile " _
                    & "SET Esportato  = '" & bValoreImpostato & "'" _
                    & "WHERE  TabPrimaNotaContabile.IDPrimaNotaContabile > '0' " & _CondizAND

            cl.UpdateQuery(sSQL, Nothing)

        Else

            'se esporta solo selezione: fa update per ogni record selezionato
            Dim idTabella As Integer
            ' One UPDATE per row: 3 selected rows run 3 separate statements. The column
            ' IDPrimaNotaContabile must exist in Tables(0).
            For idxRec = 0 To objDataSet.Tables(0).Rows.Count - 1

                idTabella = objDataSet.Tables(0).Rows(idxRec).Item("IDPrimaNotaContabile")

                sSQL = "UPDATE TabPrimaNotaContabile " _
                    & "SET Esportato  = '" & bValoreImpostato & "'" _
                    & "WHERE  TabPrimaNotaContabile.IDPrimaNotaContabile = '" & idTabella & "'"

                cl.UpdateQuery(sSQL, Nothing)

            Next

        End If


    End Sub


    ''' <summary>
    ''' Writes a semicolon-separated file and returns True on success. On any exception it shows the
    ''' message and returns False.
    ''' </summary>
    Function ExpCsv(ByVal dt As DataTable, ByVal CsvPathAndFileName As String, ByVal ColumnsHeader As Boolean) As Boolean

        ExpCsv = False

        Try
            ' FACOLTATIVO, è possibile lavorare direttamente sullo stream di scrittura
            Dim dato As String
            ' The False argument opens the file for overwrite, so an existing file at that path is
            ' replaced.
            Using objWriter As New System.IO.StreamWriter(CsvPathAndFileName, False)

                dato = "" 'variabile temporanea 

                ' La prima linea del file CSV è composta dai nomi delle colonne
                Dim intNumColonne As Integer = dt.Columns.Count 'contenitore numero colonne del datatable

                If ColumnsHeader Then 'se devono essere incluse anche le intestazioni
                    For intidx As Integer = 0 To intNumColonne - 1
                        dato &= dt.Columns(intidx).ColumnName & ";"
                    Next
                    ' TrimEnd removes every trailing semicolon, not just the last. With columns Data
                    ' and Operazione the header becomes "Data;Operazione".
                    dato = dato.TrimEnd(";"c)

                    objWriter.WriteLine(dato)
                End If


                ' si aggiungono i dati a partire dalla seconda linea
                For Each dr As DataRow In dt.Rows 'stampa ogni singola cella del datatable a prescindere se sia di tipo stringa o numerica e relativi apici
                    dato = ""
                    For intColNum As Integer = 0 To intNumColonne - 1
                        ' Values are written with ToString and quoted when they contain a separator,
                        ' a quote or a line break. A DBNull becomes an empty field, and only the last
                        ' separator is removed, so empty trailing cells keep their fields.
                        dato &= CampoCsv(dr(intColNum).ToString) & ";"
                    Next
                    If dato.Length > 0 Then dato = dato.Remove(dato.Length - 1)

                    objWriter.WriteLine(dato) 'scrittura della linea nello streaming di scrittura
                Next

            End Using

            ExpCsv = True

        Catch ex As Exception
            ExpCsv = False
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    '******************** NUOVA PROCEDURA ESPORTA EXCEL
    Public Sub ExportToExcel_xlsx(ByVal dataSet As DataSet)
        Dim estensioneFile As String = "xlsx"
        With SaveFileDialog1
            .FileName = "PAGAMENTI"
            ' With estensioneFile = "xlsx" this gives the filter "xlsx files (*.xlsx)|*.xlsx".
            .Filter = $"{estensioneFile} files (*.{estensioneFile})|*.{estensioneFile}" 'It is filtering. | means separator
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With


        Try

            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim nomeFile As String = SaveFileDialog1.FileName

                Cursor = Cursors.WaitCursor

                ' A wait form is shown during the work and closed on the success path, or in the
                ' Catch block when it is still open.
                Attendere.Show()

                Using wb As New XLWorkbook

                    ' Add a DataTable as a worksheet
                    Dim ws As IXLWorksheet = wb.Worksheets.Add("Data")

                    ' Add header cell
                    ws.Cell(1, 1).Value = "Data"
                    ' The header is written by hand in row 1. The data written from row 2 follows
                    ' the first table's column order, so that order should match Data, Operazione,
                    ' ImportoDoc, CodiceFiscale.
                    ws.Cell(1, 2).Value = "Operazione"
                    ws.Cell(1, 3).Value = "ImportoDoc"
                    ws.Cell(1, 4).Value = "CodiceFiscale"

                    ' Add data
                    ws.Cell(2, 1).InsertData(dataSet.Tables(0).AsEnumerable())

                    ' The Using block disposes the workbook after saving, even if SaveAs throws.
                    wb.SaveAs(nomeFile)

                End Using

                ''aggiorna stato esportazione
                ImpostaEsportatoATrue()

                ' The exported flag and the owner refresh happen while the wait form is still
                ' visible, before the cursor is restored.
                CType(Owner, PrimaNotaContabile).FiltraRecord()

                Cursor = Cursors.Default

                Attendere.Close()

                MessageBox.Show("File Excel creato correttamente in " & nomeFile, "Esportazione completata", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            ' If the failure happened before the wait form appeared, the cursor is left as it was.
            If VerificaFormAperto("Attendere") = True Then
                Cursor = Cursors.Default

                Attendere.Close()
            End If
            MessageBox.Show(ex.Message, "Si è verificato un errore durante l'esportazione:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '******************** FINE NUOVA PROCEDURA *******************


    '******************** VECCHIA PROCEDURA ESPORTA XLS - VERSIONE 550 MB DI RAM UTILIZZATI
    Public Sub ExportToExcel_xls(ByVal strEstensionefile As String)

        ' Late-bound objects: Excel is driven through COM automation with CreateObject, so Excel
        ' must be installed on the machine.
        Dim objExcel As Object
        Dim NomeWB As Object
        Dim NomeWS As Object

        Try

            With SaveFileDialog1
                .FileName = "PAGAMENTI"
                .Filter = $"{strEstensionefile} files (*.{strEstensionefile})|*.{strEstensionefile}" 'It is filtering. | means separator
                .FilterIndex = 1
                .Title = "Salva il file in: "
            End With

            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim nomeFile As String = SaveFileDialog1.FileName

                'ESPORTAZIONE CON LIBRERIE EXCEL NEL PC
                Dim ListaProcessi_Start() As Process = Process.GetProcessesByName("EXCEL")

                ' The list of EXCEL processes is taken just before this call so the instance
                ' started here can be told apart from ones already running.
                objExcel = CreateObject("Excel.Application")
                NomeWB = objExcel.Workbooks.Add
                NomeWS = NomeWB.Worksheets(1)

                'INTESTAZIONE
                NomeWS.Range("A1").Value = "Data"
                NomeWS.Range("B1").Value = "Operazione"
                NomeWS.Range("C1").Value = "ImportoDoc"
                NomeWS.Range("D1").Value = "CodiceFiscale"


                'grassetto alle intestazioni
                NomeWS.Range("A1:B1:C1:D1").Font.Bold = True


                'CREA PROGRESSBAR con stato avanzamento
                Me.ProgressBar1.Visible = True
                ProgressBar1.Minimum = 0
                ProgressBar1.Value = ProgressBar1.Minimum

                'numero record presenti nella ricerca
                ProgressBar1.Maximum = NumRecDaEsportare


                ' Row 1 holds the header, so data starts at row 2 and the row counter advances by
                ' one per record.
                Dim inumriga As Integer = 2
                Dim intContatoreRecord As Integer = 0

                'SCORRI TUTTE LE RIGHE DELLA TABELLA presenti nel docuemnto
                For r = 0 To objDataSet.Tables(0).Rows.Count - 1

                    NomeWS.Cells(inumriga, 1).Value = objDataSet.Tables(0).Rows(r).Item("Data")
                    'imposta larghezza colonna
                    NomeWS.Cells(inumriga, 1).ColumnWidth = 20.29


                    NomeWS.Cells(inumriga, 2).Value = objDataSet.Tables(0).Rows(r).Item("Operazione")
                    'imposta larghezza colonna
                    NomeWS.Cells(inumriga, 2).ColumnWidth = 30.29

                    NomeWS.Cells(inumriga, 3).Value = objDataSet.Tables(0).Rows(r).Item("ImportoDoc")
                    ' The amount column gets a thousands separator and two decimals; for example
                    ' 1234.5 displays as 1,234.50.
                    NomeWS.Cells(inumriga, 3).NumberFormat = "#,##0.00"
                    NomeWS.Cells(inumriga, 3).ColumnWidth = 20.29

                    NomeWS.Cells(inumriga, 4).Value = objDataSet.Tables(0).Rows(r).Item("CodiceFiscale")
                    NomeWS.Cells(inumriga, 4).ColumnWidth = 20.29

                    inumriga = inumriga + 1

                    intContatoreRecord = intContatoreRecord + 1
                    ' The bar advances by one per exported row toward the maximum set from
                    ' NumRecDaEsportare.
                    ProgressBar1.Value = intContatoreRecord

                Next


                NomeWB.SaveAs(nomeFile)

                ''aggiorna stato esportazione
                ImpostaEsportatoATrue()

                CType(Owner, PrimaNotaContabile).FiltraRecord()

                MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)


                NomeWS = Nothing
                NomeWB = Nothing

                ' References are released and a collection is forced before the process search,
                ' but the Excel process may still remain, hence the explicit kill below.
                objExcel.Quit()
                objExcel = Nothing
                System.GC.Collect()

                'verifica che l'array contenga processi per sapere se implementare la variabile PrcProcesso con l'id del processo da chiudere
                Dim ExistEXCEL As Boolean = False
                Dim PrcPrcCurr As Process
                Dim PrcProcesso As Integer
                Dim PrcPrcPrima As Process

                'DESCRIZIONE:
                'SE NON CI SONO PROCESSI PRECEDENTI VUOL DIRE CHE in ListaProcessi ci sara sicuramente solo un processo appena aperto che è la tabella Excek da chiudere
                'PERTANTO PUOI ASSUMERE LA PROPRIET ID del processo della prima e unica variabile
                'SE CI SONO PROCESSI PRECEDENTI VUOL DIRE DIRE CHE IN Lista PROCESSI CI SARANNO sicuramente PIU ISTANZE.. ALLORA DOVRAI PRELEVARE LA PROPRIETA ID EFFETTACNDO IL MATCHING CON LE VARIABILI DI LISTA PROCESSI DI FINISCE posterior

                Dim ListaProcessi_After() As Process = Process.GetProcessesByName("EXCEL")

                ' With no Excel running beforehand, every process now found is taken as the new
                ' one; the loop keeps the last Id it sees.
                If ListaProcessi_Start.Length = 0 Then

                    For Each PrcPrcCurr In ListaProcessi_After
                        PrcProcesso = PrcPrcCurr.Id
                    Next

                Else

                    ' Otherwise a process counts as new only if its Id is absent from the earlier
                    ' snapshot. If several are new, the last match wins.
                    For Each PrcPrcCurr In ListaProcessi_After 'scorre i attuali e verifica se sono presenti nei processi precedenti

                        Dim intIDPrcCurr As Integer = PrcPrcCurr.Id

                        ExistEXCEL = True
                        For Each PrcPrcPrima In ListaProcessi_Start
                            If intIDPrcCurr = PrcPrcPrima.Id Then
                                ExistEXCEL = False
                                Exit For
                            End If
                        Next

                        If ExistEXCEL = True Then
                            PrcProcesso = PrcPrcCurr.Id
                        End If

                    Next

                End If

                ' Zero means no new process was identified, so nothing is killed.
                If PrcProcesso <> 0 Then
                    Process.GetProcessById(PrcProcesso).Kill()
                End If

            Else
                MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' After any error, every EXCEL process is closed, including ones the user had open
            ' separately.
            ChiudiApplicazioneExcel()
    End Try


    End Sub
    '******************** VECCHIA PROCEDURA ESPORTA XLS - VERSIONE 550 MB DI RAM UTILIZZATI


    Sub ChiudiApplicazioneExcel()
        'abilitare in caso di problemi in apertura file xlsx

        'VERIFICA SE ESISTONO LEPROCEDURE ABENDED APERTE:
        'qui vai con for et for finchè ha procedure abended le ammazza tutte
        Do 'for
            ' Re-reads the process list each pass. It kills the first entry, waits 300 ms for it
            ' to exit, and stops only when no process named EXCEL remains.
            PrcProcesso = Process.GetProcessesByName("EXCEL")
            If PrcProcesso.Length > 0 Then
                PrcProcesso(0).Kill()
                Threading.Thread.Sleep(300)
            End If

        Loop Until PrcProcesso.Length = 0

    End Sub


End Class
