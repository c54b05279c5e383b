Public Class FrmEsportaClienti
    ''' <summary>
    ''' Holds the extension chosen at export time; the radio buttons are read again on every export,
    ''' so this value never carries over between exports.
    ''' </summary>
    Dim strEstensionefile As String
    Dim objDataSet As New DataSet
    ''' <summary>
    ''' Replaced by the DataSet reference passed to DatiEsportazione; only its first table is read
    ''' when exporting filtered contacts.
    ''' </summary>
    Private espDSClienti As New DataSet
    ''' <summary>
    ''' Keys of the hand-picked contacts, each convertible to an Integer IDAnagrafica.
    ''' OrdinaCollection sorts it in place, and btnOK_Click empties it when the user declines to go
    ''' on without Excel.
    ''' </summary>
    Dim CollectionClientiDaEsportare As New Collection
    ''' <summary>
    ''' True selects the "Filtrati" path of EsportaDati; False selects the "Selezionati" path.
    ''' </summary>
    Dim EsportaClientiFiltrati As Boolean
    ''' <summary>
    ''' Written into column P of every exported row and also used as the saved file's name.
    ''' </summary>
    Dim strTipo_Contatto As String
    Private Sub FrmEsportaClienti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub FrmEsportaClienti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

    End Sub
    ''' <summary>
    ''' Must run before the user presses Conferma, since btnOK_Click reads only the fields set here.
    ''' The DataSet and Collection are kept as references, so OrdinaCollection reorders the caller's
    ''' collection too.
    ''' </summary>
    Public Sub DatiEsportazione(ByVal selClienti As DataSet, ByVal clientiSel As Collection, ByVal bitFiltrati As Boolean, ByVal strTipoContatto As String)
        strTipo_Contatto = strTipoContatto
        espDSClienti = selClienti
        CollectionClientiDaEsportare = clientiSel
        EsportaClientiFiltrati = bitFiltrati
    End Sub
    Public Sub EsportaDati(DSDatiFiltrati As DataSet, strSelezione As String)
        ' Snapshot of Excel processes taken before CreateObject starts a new instance. The cleanup
        ' at the end compares against it to pick out the process this export started.
        Dim processoExcel() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
        ' opzExcel2007 starts checked in the designer, so ".xlsx" is the default choice.
        If opzExcel2007.Checked = True Then
            strEstensionefile = ".xlsx"
        ElseIf opzExcel97_2003.Checked = True Then
            strEstensionefile = ".xls"
        End If


        Dim objDatiFiltrati As DataSet


        ' Row 1 holds the headers written below, so data starts at row 2. Both branches share this
        ' counter and advance it once per written row.
        Dim intRiga As Integer = 2
        Dim objExcel As Object = CreateObject("Excel.Application")
        ' Snapshot taken right after CreateObject: the Excel this export started is in it and not
        ' in processoExcel, while an Excel the user opens later is in neither.
        Dim processiDopoAvvio() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
        'Applicazione Excel senza visibilita
        Dim objWorkbook As Object = Nothing
        Dim objWorksheet As Object = Nothing
        Try
        objWorkbook = objExcel.Workbooks.Add
        objWorksheet = objWorkbook.Worksheets(1)

        objWorksheet.Range("A1").Value = "IDAnagrafica"
        objWorksheet.Range("B1").Value = "Codice"
        objWorksheet.Range("C1").Value = "Rag.Soc.\Nominativo"
        objWorksheet.Range("D1").Value = "P.iva"
        objWorksheet.Range("E1").Value = "Cod.Fiscale"
        objWorksheet.Range("F1").Value = "Indirizzo"
        objWorksheet.Range("G1").Value = "Cap"
        objWorksheet.Range("H1").Value = "Città"
        objWorksheet.Range("I1").Value = "Provincia"
        objWorksheet.Range("J1").Value = "Telefono"
        objWorksheet.Range("K1").Value = "Cellulare"
        objWorksheet.Range("L1").Value = "Fax"
        objWorksheet.Range("M1").Value = "Email"
        objWorksheet.Range("N1").Value = "SitoWeb"
        objWorksheet.Range("O1").Value = "Sconto"
        objWorksheet.Range("P1").Value = "Tipo Contatto"


        'scrivo larghezza da cellule 
        objWorksheet.Cells(1, 1).ColumnWidth = 10.29
        objWorksheet.Cells(1, 2).ColumnWidth = 10.29
        objWorksheet.Cells(1, 3).ColumnWidth = 25.29
        objWorksheet.Cells(1, 4).ColumnWidth = 15.29
        objWorksheet.Cells(1, 5).ColumnWidth = 15.29
        objWorksheet.Cells(1, 6).ColumnWidth = 25.29
        objWorksheet.Cells(1, 7).ColumnWidth = 10.29
        objWorksheet.Cells(1, 8).ColumnWidth = 10.29
        objWorksheet.Cells(1, 9).ColumnWidth = 10.29
        objWorksheet.Cells(1, 10).ColumnWidth = 10.29
        objWorksheet.Cells(1, 11).ColumnWidth = 10.29
        objWorksheet.Cells(1, 12).ColumnWidth = 10.29
        objWorksheet.Cells(1, 13).ColumnWidth = 10.29
        objWorksheet.Cells(1, 14).ColumnWidth = 10.29
        objWorksheet.Cells(1, 15).ColumnWidth = 5.29
        objWorksheet.Cells(1, 16).ColumnWidth = 7.29


        ' strSelezione must be exactly "Filtrati" or "Selezionati"; any other value leaves a sheet
        ' with headers only.
        If strSelezione = "Filtrati" Then
            objDatiFiltrati = DSDatiFiltrati


            ' Only Tables(0) is read. Every named column must exist in it, or Item throws while
            ' Excel is still open.
            For i = 0 To objDatiFiltrati.Tables(0).Rows.Count - 1
                objWorksheet.Cells(intRiga, 1).Value = objDatiFiltrati.Tables(0).Rows(i).Item("IDAnagrafica")
                objWorksheet.Cells(intRiga, 2).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Codice")
                objWorksheet.Cells(intRiga, 3).Value = objDatiFiltrati.Tables(0).Rows(i).Item("DescrizioneNominativo")
                objWorksheet.Cells(intRiga, 4).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Piva")
                objWorksheet.Cells(intRiga, 5).Value = objDatiFiltrati.Tables(0).Rows(i).Item("CodiceFiscale")
                objWorksheet.Cells(intRiga, 6).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Indirizzo")
                objWorksheet.Cells(intRiga, 7).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Cap")
                objWorksheet.Cells(intRiga, 8).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Città")
                objWorksheet.Cells(intRiga, 9).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Provincia")
                objWorksheet.Cells(intRiga, 10).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Telefono")
                objWorksheet.Cells(intRiga, 11).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Cellulare")
                objWorksheet.Cells(intRiga, 12).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Fax")
                objWorksheet.Cells(intRiga, 13).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Email")
                objWorksheet.Cells(intRiga, 14).Value = objDatiFiltrati.Tables(0).Rows(i).Item("SitoWeb")
                objWorksheet.Cells(intRiga, 15).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Sconto")
                ' Column P is not taken from the data: every row gets the same strTipo_Contatto.
                objWorksheet.Cells(intRiga, 16).Value = strTipo_Contatto
                intRiga += 1
            Next
        ElseIf strSelezione = "Selezionati" Then
            Dim IDAnagrafica As Integer


            ' Sorting first makes the sheet list the picked contacts in ascending key order,
            ' whatever order they were picked in.
            OrdinaCollection(CollectionClientiDaEsportare)
            For Each role In Me.CollectionClientiDaEsportare
                ' Convert.ToInt32 throws on an item that is not numeric, so the filter built next
                ' only ever contains an integer.
                IDAnagrafica = Convert.ToInt32(role)
                ' A separate query runs for each picked ID, with a filter fragment that begins
                ' with " AND".
                objDatiFiltrati = SQL_DSAnagrafica(" AND IDAnagrafica = '" & IDAnagrafica & "'")

                ' A lookup can return zero, one or several rows; each one found takes its own
                ' sheet row.
                For i = 0 To objDatiFiltrati.Tables(0).Rows.Count - 1
                    objWorksheet.Cells(intRiga, 1).Value = objDatiFiltrati.Tables(0).Rows(i).Item("IDAnagrafica")
                    objWorksheet.Cells(intRiga, 2).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Codice")
                    objWorksheet.Cells(intRiga, 3).Value = objDatiFiltrati.Tables(0).Rows(i).Item("DescrizioneNominativo")
                    objWorksheet.Cells(intRiga, 4).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Piva")
                    objWorksheet.Cells(intRiga, 5).Value = objDatiFiltrati.Tables(0).Rows(i).Item("CodiceFiscale")
                    objWorksheet.Cells(intRiga, 6).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Indirizzo")
                    objWorksheet.Cells(intRiga, 7).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Cap")
                    objWorksheet.Cells(intRiga, 8).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Città")
                    objWorksheet.Cells(intRiga, 9).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Provincia")
                    objWorksheet.Cells(intRiga, 10).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Telefono")
                    objWorksheet.Cells(intRiga, 11).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Cellulare")
                    objWorksheet.Cells(intRiga, 12).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Fax")
                    objWorksheet.Cells(intRiga, 13).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Email")
                    objWorksheet.Cells(intRiga, 14).Value = objDatiFiltrati.Tables(0).Rows(i).Item("SitoWeb")
                    objWorksheet.Cells(intRiga, 15).Value = objDatiFiltrati.Tables(0).Rows(i).Item("Sconto")
                    objWorksheet.Cells(intRiga, 16).Value = strTipo_Contatto
                    intRiga += 1
                Next
            Next
        End If
        ' Only a folder is picked; the file name comes from strTipo_Contatto plus the chosen
        ' extension.
        Dim saveFilefd As New FolderBrowserDialog
        Dim pathfile As String
        saveFilefd.Description = "Salva il file .xls in: "
        'salva il file ed esce da excel
        If saveFilefd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pathfile = saveFilefd.SelectedPath
            Dim NomeFile As String
            ' This keeps the path to a single separator. For example, "C:\Export" becomes
            ' "C:\Export\Clienti.xlsx", while the root "C:\" becomes "C:\Clienti.xlsx".
            If saveFilefd.SelectedPath.EndsWith("\") Then
                NomeFile = strTipo_Contatto
            Else
                NomeFile = "\" & strTipo_Contatto
            End If
            Dim Estensione As String = NomeFile & strEstensionefile
            objWorkbook.SaveAs(pathfile & Estensione, If(strEstensionefile = ".xls", 56, 51))
        End If

        ' Shown on both paths, including when the folder dialog was cancelled and nothing was
        ' saved.
        MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)

        Finally
        objExcel.Quit()    ' quit Excel (must do this)
        If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
        objExcel = Nothing
        objWorksheet = Nothing
        objWorkbook = Nothing

        ' The first Collect queues the unreferenced COM wrappers for worksheet and workbook.
        ' WaitForPendingFinalizers lets them release Excel, and the second Collect reclaims what
        ' the finalizers freed. The three-second sleep gives Excel time to exit before the
        ' processes are checked again.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
        System.Threading.Thread.Sleep(3000)
        Dim bitKill As Boolean = False
        Dim processiAttualiExcel() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
        Dim IDProcesso As Integer

        ' With no Excel running before the export, only an Excel already running right after
        ' CreateObject is taken.
        If processoExcel.Length = 0 Then

            For Each processo As Process In processiAttualiExcel
                If processiDopoAvvio.Any(Function(p) p.Id = processo.Id) Then IDProcesso = processo.Id
            Next
        Else

            ' A process counts as new only when its Id is missing from the earlier snapshot and was
            ' already running right after CreateObject. If several are new, the last one
            ' enumerated is the one kept.
            For Each processo As Process In processiAttualiExcel

                bitKill = True
                For Each procedente As Process In processoExcel

                    If processo.Id = procedente.Id Then
                        bitKill = False
                    End If
                Next
                If bitKill = True AndAlso processiDopoAvvio.Any(Function(p) p.Id = processo.Id) Then IDProcesso = processo.Id
            Next

        End If

        ' IDProcesso stays 0 when no candidate was found, for example when Excel had already
        ' exited, so nothing is killed then.
        If IDProcesso <> 0 Then Process.GetProcessById(IDProcesso).Kill()
        End Try

    End Sub
    Public Sub KillProcessExcel()
    End Sub
    ''' <summary>
    ''' The same before-and-after comparison as the end of EsportaDati, but both snapshots are taken
    ''' back to back. bitKill is overwritten on each inner pass, so only the comparison with the
    ''' last entry of the earlier snapshot decides.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim processoExcel() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")

        Dim bitKill As Boolean = False
        Dim processiAttualiExcel() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
        Dim IDProcesso As Integer

        If processoExcel.Length = 0 Then

            For Each processo As Process In processiAttualiExcel
                IDProcesso = processo.Id
            Next
        Else

            For Each processo As Process In processiAttualiExcel

                For Each procedente As Process In processoExcel

                    If processo.Id = procedente.Id Then
                        bitKill = False
                    Else
                        bitKill = True
                    End If
                Next
                If bitKill = True Then IDProcesso = processo.Id
            Next

        End If

        Process.GetProcessById(IDProcesso).Kill()
    End Sub

    Public Sub EsportaSelezionati()
        MessageBox.Show(CollectionClientiDaEsportare.Count)
    End Sub

    ''' <summary>
    ''' Sorts ascending in place by exchange sort; "&lt;" on Object items is resolved at run time
    ''' from their actual types.
    ''' </summary>
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)
        Dim i As Integer
        Dim J As Integer

        ' The array is declared with upper bound Count, so index 0 stays unused and items sit at
        ' 1..Count, matching the 1-based Collection.
        Dim arrayDAOrdinare(COLLDAORDINARE.Count) As Object
        Dim tmp As Object
        'Caricamento dati dalla collection all'array

        For i = 1 To COLLDAORDINARE.Count
            arrayDAOrdinare(i) = COLLDAORDINARE(i)
        Next
        'Ordinamento dell'array

        For i = 1 To UBound(arrayDAOrdinare) - 1
            For J = i + 1 To UBound(arrayDAOrdinare)
                If arrayDAOrdinare(J) < arrayDAOrdinare(i) Then
                    tmp = arrayDAOrdinare(i)
                    arrayDAOrdinare(i) = arrayDAOrdinare(J)
                    arrayDAOrdinare(J) = tmp
                End If
            Next J
        Next i
        'Ricaricamento dell'array ordinato nella collection

        For i = 1 To UBound(arrayDAOrdinare)
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(arrayDAOrdinare(i))
        Next

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' When VerificaExcel.EsisteEXCEL reports no Excel, the user may still go ahead; the export
        ' then runs exactly as when Excel is found.
        If VerificaExcel.EsisteEXCEL() = True Then

            If EsportaClientiFiltrati Then
                EsportaDati(espDSClienti, "Filtrati")

            Else
                EsportaDati(Nothing, "Selezionati")
            End If
        Else
            If MessageBox.Show("Microsoft excel non rilevato  nel computer " & vbCrLf & "Si potrebbe verificare un errore. Procedere ugualmente?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If EsportaClientiFiltrati Then
                    EsportaDati(espDSClienti, "Filtrati")
                Else
                    EsportaDati(Nothing, "Selezionati")
                End If
            Else
                ' Declining empties the selection, so a later Conferma on the "Selezionati" path
                ' would export headers only.
                CollectionClientiDaEsportare.Clear()
            End If
        End If

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Cleared here before closing, though EsportaDati sets the extension again from the radio
        ' buttons on every run.
        strEstensionefile = Nothing
        Me.Close()
    End Sub
End Class
