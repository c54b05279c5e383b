Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports GalsaNor.ModSQL_MOvimentazione
Imports System.Drawing.Text
Imports System.Globalization

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If dgDettagli Is Nothing OrElse dgDettagli.Rows.Count = 0 Then Exit Sub
            If dgDettagli.Rows(e.RowIndex).IsNewRow Then Exit Sub
            Dim intIDArticolo As Integer = 0
            Dim intTipologiaArticolo As Integer = 0
            Dim intIDTipoDoc As Integer = 0
            Dim intID_Magazzino As Integer = 0
            Dim nCol As Integer = e.ColumnIndex
            Dim nRiga As Integer = e.RowIndex
            Dim readInt = Function(valore As Object) As Integer
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                              Try
                                  Return Convert.ToInt32(valore)
                              Catch
                                  Return 0
                              End Try
                          End Function
            Dim readSng = Function(valore As Object) As Single
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                              Try
                                  Return Convert.ToSingle(valore, Globalization.CultureInfo.CurrentCulture)
                              Catch
                                  Return 0
                              End Try
                          End Function
            Dim readStr = Function(valore As Object) As String
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                              Return Convert.ToString(valore).Trim()
                          End Function
            Dim readDte = Function(valore As Object) As Date?
                              If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing
                              If TypeOf valore Is Date Then
                                  Dim d As Date = CDate(valore)
                                  If d.Year < 1753 Then Return Nothing
                                  Return d.Date
                              End If
                              Dim str As String = Convert.ToString(valore).Trim
                              If str = "" OrElse str = "  /  /" OrElse str = "/  /" Then Return Nothing
                              Dim dt As Date
                              If Date.TryParseExact(str, {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}, System.Globalization.CultureInfo.GetCultureInfo("it-IT"), System.Globalization.DateTimeStyles.None, dt) Then
                                  If dt.Year < 1753 Then Return Nothing
                                  Return dt.Date
                              ElseIf Date.TryParse(str, dt) Then
                                  If dt.Year < 1753 Then Return Nothing
                                  Return dt.Date
                              Else
                                  Return Nothing
                              End If
                          End Function
            Dim nColModArt As Integer = FnumCol(dgDettagli, "col_ModArticolo")
            If nCol = nColModArt Then
                intIDArticolo = readInt(dgDettagli.Item(nCol_IDarticolo, nRiga).Value)
                If intIDArticolo Then
                    Dim nRow As Integer = nRiga
                    If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo, Nothing) > 0 Then
                        If verificaPrivilegi(3, intIDUtenteConnesso) = False Then
                            Exit Sub
                        End If
                        Dim frmArticoli As New Form_Articoli With {
                            .Text = "Anagrafica Articoli - " & My.Application.Info.Title,
                            .Owner = Me,
                            .AttivaFiltroInCmb = 0
                        }
                        frmArticoli.PopolaComboBox()
                        frmArticoli.AttivaFiltroInCmb = 1
                        frmArticoli.ImpostazioniInizialiMagazzino(intIDArticolo)
                        frmArticoli.FIltraArticolo(intIDArticolo)
                        frmArticoli.MOdalitaMOdificaInDocumento()
                        frmArticoli.ShowDialog()
                        bitmodificaInRiga = False
                    Else
                        MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
                        Exit Sub
                    End If
                    If nRow >= 0 AndAlso nRow < dgDettagli.Rows.Count Then
                        If dgDettagli.Rows.Count > 0 Then
                            dgDettagli.Rows(0).Selected = False
                        End If
                        dgDettagli.Rows(nRow).Selected = True
                    End If
                End If
            End If

            '--------------------------------------------------------------------------------
            '  SERIALE LOTTO MAGAZZINO
            '--------------------------------------------------------------------------------

            If nCol = nCol_SerialeLotto Then
                Dim frmCaricaSerialiLotti As Form_CaricaSerialiLotti
                Dim intQta As Single = 0

                intIDArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                intTipologiaArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDTipologiaArt).Value)
                intIDTipoDoc = intTipoDocumento
                intID_Magazzino = readInt(dgDettagli.Rows(nRiga).Cells("colIDMagazzino").Value)
                intQta = readSng(dgDettagli.Rows(nRiga).Cells("Quantità").Value)

                If intTipologiaArticolo = 2 OrElse intTipologiaArticolo = 3 Then
                    frmCaricaSerialiLotti = New Form_CaricaSerialiLotti With {
                        .Owner = Me,
                        .intID_Art = intIDArticolo,
                        .intID_TipoDoc = intIDTipoDoc,
                        .intID_TipologiaArt = intTipologiaArticolo
                    }

                    frmCaricaSerialiLotti.InizializzaForm(intID_Magazzino, intQta, Me, intIDFattura)
                    frmCaricaSerialiLotti.IdentificaRigaDatagrid(nRiga)
                    frmCaricaSerialiLotti.ShowDialog()
                End If
            End If

            '-----------------------------------------------------------------
            '  MODIFICA ALIQUOTA IVA
            '-----------------------------------------------------------------

            If nCol = nCol_AliquotaIVA Then
                If dgDettagli.Rows(nRiga).Cells("AliquotaIVA").Selected Then
                    Dim ID_CodIVA As Integer
                    ID_CodIVA = readInt(dgDettagli.Item(nCol_IDCodIva, nRiga).Value)
                    dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White
                    Dim frmAliquote As New frmModAliquote With {
                        .Owner = Me
                    }
                    frmAliquote.Inizializza(Me, ID_CodIVA, nRiga)
                    frmAliquote.ShowDialog()
                End If
            End If

            '-----------------------------------------------------------------
            '  MODIFICA CENTRO DI COSTO
            '-----------------------------------------------------------------

            If nCol = ncol_CentroDiCosto Then
                If dgDettagli.Rows(nRiga).Cells("CentroDiCosto").Selected Then
                    Dim ID_TipoCnt As Integer = readInt(dgDettagli.Rows(nRiga).Cells(ncol_IDCentroDiCosto).Value)
                    intIDArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                    intTipologiaArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDTipologiaArt).Value)
                    dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White
                    If Not intTipologiaArticolo = 99 Then
                        Dim frmCDC As New frmModCntCosto With {
                            .Owner = Me
                        }
                        frmCDC.Inizializza(Me, ID_TipoCnt, nRiga)
                        frmCDC.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If

            '-----------------------------------------------------------------
            '  MODIFICA TIPO CONTO
            '-----------------------------------------------------------------

            If nCol = ncol_TipoConto Then
                If dgDettagli.Rows(nRiga).Cells("colTipoConto").Selected Then
                    Dim ID_TipoCnt As Integer = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDTipoConto).Value)
                    dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White
                    If ID_TipoCnt Then
                    Else
                        Exit Sub
                    End If
                    Dim frmDlg As New DlgTipoConto With {
                        .Owner = Me
                    }
                    frmDlg.VisualizzaDati(Nothing)
                    frmDlg.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                    frmDlg.btnScegli.Visible = True
                    frmDlg.FormChiamante = Me
                    frmDlg.numRIgaDgFormChiamante = nRiga
                    frmDlg.cmbTipologia.Text = "Costo"
                    frmDlg.ShowDialog()
                End If
            End If

            '-----------------------------------------------------------------
            '  MAGAZZINO
            '-----------------------------------------------------------------

            If nCol = nCol_Magazzino Then
                If dgDettagli.Rows(nRiga).Cells("Magazzino").Selected Then
                    Dim ID_Mag As Integer = readInt(dgDettagli("colIDMagazzino", nRiga).Value)
                    intIDArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                    dgDettagli.Rows(nRiga).DefaultCellStyle.BackColor = Color.White
                    If intIDArticolo Then
                        Dim frmMag As New frmModMagazzini With {
                            .Owner = Me
                        }
                        frmMag.Inizializza(Me, ID_Mag, nRiga)
                        frmMag.ShowDialog()

                        Dim varOV_LIV1 As String = ""
                        Dim varOV_LIV2 As String = ""
                        Dim varOV_LIV3 As String = ""

                        Dim varOV_DataScad As Date? = Nothing
                        Dim varOV_DataProd As Date? = Nothing

                        Dim varOV_Giacenza As Integer = 0
                        Dim intID_Magazzino_new As Integer = 0

                        intID_Magazzino_new = readInt(dgDettagli("colIDMagazzino", nRiga).Value)
                        intIDArticolo = readInt(dgDettagli(nCol_IDarticolo, nRiga).Value)
                        intTipologiaArticolo = readInt(dgDettagli(nCol_IDTipologiaArt, nRiga).Value)
                        varOV_LIV1 = readStr(dgDettagli(ncol_Taglia, nRiga).Value)
                        varOV_LIV2 = readStr(dgDettagli(ncol_Colore, nRiga).Value)
                        varOV_LIV3 = readStr(dgDettagli(nCol_SerialeLotto, nRiga).Value)

                        varOV_DataScad = readDte(dgDettagli(ncol_DataScadLotto, nRiga).Value)
                        varOV_DataProd = readDte(dgDettagli(nCol_DataProdLotto, nRiga).Value)

                        varOV_Giacenza = 0

                        dgDettagli("colIDMagazzino", nRiga).Value = intID_Magazzino_new
                        dgDettagli(ncol_Giacenza, nRiga).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArticolo, intID_Magazzino_new, intTipologiaArticolo, varOV_LIV1, varOV_LIV2, varOV_LIV3, varOV_DataScad, varOV_DataProd, varOV_Giacenza, 0)
                    Else
                        Exit Sub
                    End If
                End If
            End If

            If nCol = nCol_StoricoPrz Then
                Dim id_fornitore As Integer = 0
                intIDArticolo = readInt(dgDettagli.Rows(nRiga).Cells(nCol_IDarticolo).Value)
                If intIDArticolo = 0 Then Exit Sub
                If Len2(txtIDFornitore.Text) = 0 Then Exit Sub
                If Integer.TryParse(txtIDFornitore.Text.Trim, id_fornitore) = False Then Exit Sub

                Dim frmStorico As New frmStoricoPrzApplicati With {
                    .Owner = Me
                }
                frmStorico.Inizializza(Me, intIDArticolo, id_fornitore, nRiga, intTipoDocumento)
                frmStorico.ShowDialog()
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            bitmodificaInRiga = False
        End Try

    End Sub
    Sub Tab_FileAllegati()

        Dim r As Integer
        Dim rs As DataSet
        Dim IDallegato As Integer
        Dim Percorso As String
        Dim NomeFIle As String
        Dim NomeTabella As String
        Dim IDtabella As Integer
        Dim EsportaInFatturaPa As Boolean
        Dim IDFattura As Integer

        If Len2(txtIDFattura.Text) = 0 Then Exit Sub

        IDFattura = Convert.ToInt32(txtIDFattura.Text)

        Me.dgFileAllegati.Rows.Clear()
        r = 0
        rs = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & CStr(IDFattura) & "' AND NomeTabella = 'TabDocumenti'", "TabFileAllegati")

        For I As Integer = 0 To rs.Tables(0).Rows.Count - 1

            IDallegato = rs.Tables(0).Rows(I).Item("IDallegato")
            Percorso = rs.Tables(0).Rows(I).Item("Percorso").ToString
            NomeFIle = rs.Tables(0).Rows(I).Item("NomeFile").ToString
            NomeTabella = rs.Tables(0).Rows(I).Item("NomeTabella").ToString
            IDtabella = rs.Tables(0).Rows(I).Item("IDTabella")
            If rs.Tables(0).Rows(I).Item("EsportaInFattPA") Is DBNull.Value Then
                EsportaInFatturaPa = False
            Else
                EsportaInFatturaPa = rs.Tables(0).Rows(I).Item("EsportaInFattPA")
            End If

            r = Me.dgFileAllegati.RowCount

            Me.dgFileAllegati.Rows.Add()

            Me.dgFileAllegati.Item("col_IDallegato", r).Value = CInt(IDallegato)
            Me.dgFileAllegati.Item("col_Percorso", r).Value = Percorso
            Me.dgFileAllegati.Item("col_NomeFile", r).Value = NomeFIle
            Me.dgFileAllegati.Item("col_NomeTabella", r).Value = NomeTabella
            Me.dgFileAllegati.Item("col_IDTabella", r).Value = IDtabella
            Me.dgFileAllegati.Item("col_ExpInFattPA", r).Value = EsportaInFatturaPa

            r += 1
        Next

    End Sub
    Private Sub dgFileAllegati_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFileAllegati.CellClick

        Try
            PictureBox1.Visible = False
            WebBrowser1.Visible = True
            WebBrowser1.Navigate("")

            If Me.dgFileAllegati.RowCount = 0 Then
                Exit Sub
            End If

            Dim intCol As Integer

            intCol = dgFileAllegati.CurrentCell.ColumnIndex       'X abilitare variazione in PixelView

            Dim NomeFile As String
            Dim PathFileCompleto As String
            Dim estensioneFile As String
            Dim IDallegato As Integer

            Dim nColExportaInFatturaPA As Integer = FnumCol(dgFileAllegati, "col_ExpInFattPA")
            Dim EsportaInFatturaPA As Boolean
            EsportaInFatturaPA = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            IDallegato = dgFileAllegati.Item("col_IDallegato", e.RowIndex).Value

            If intCol = nColExportaInFatturaPA Then         '-- CAMBIA VALORE ESPORTA IN FATTURAPA.
                Dim riga As Integer = dgFileAllegati.CurrentRow.Index
                If EsportaInFatturaPA = False Then
                    If Not Registra Then cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = '" & CStr(IDallegato) & "'", Nothing)
                    Me.dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True
                Else
                    If Not Registra Then cl.UpdateQuery("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = '" & CStr(IDallegato) & "'", Nothing)
                    Me.dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False
                End If
            Else

                Dim strPathFile As String = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value
                NomeFile = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value
                PathFileCompleto = strPathFile & "\" & NomeFile

                '----------------------------------------
                ' Anteprima del file al cambio della riga
                '----------------------------------------
                estensioneFile = RicavaEstensioneFileDaPATH_NomeFile(strPathFile & "\" & NomeFile)

                estensioneFile = estensioneFile.Replace(".", "").ToLower

                If estensioneFile = "pdf" Or estensioneFile = "txt" Or estensioneFile = "jpg" Or estensioneFile = "gif" Then
                    AnteprimaFIle(PathFileCompleto)
                ElseIf estensioneFile = "png" Then
                    AnteprimaFIle(PathFileCompleto)
                ElseIf estensioneFile = "docx" Or estensioneFile = "doc" Then
                    PictureBox1.Visible = True
                    WebBrowser1.Visible = False
                    WebBrowser1.Navigate("about:blank")
                Else
                    PictureBox1.Visible = True
                    WebBrowser1.Visible = False
                    WebBrowser1.Navigate("about:blank")
                End If
            End If
        Catch ex As Exception
            If e.RowIndex >= 0 Then MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub
    Sub AnteprimaFIle(ByVal strPathFileName As String)

        Try
            If strPathFileName.Length = 0 Then Exit Sub
            If Me.dgFileAllegati.Rows.Count = 0 Then Exit Sub

            WebBrowser1.Navigate(strPathFileName)


        Catch ex As Exception
            PictureBox1.Visible = True
            WebBrowser1.Visible = False
            WebBrowser1.Navigate("")
        End Try

    End Sub
    Private Sub btnApriAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnApriAllegato.Click

        If Me.dgFileAllegati.Rows.Count = 0 Then Exit Sub

        Dim riga As Integer = dgFileAllegati.CurrentRow.Index
        Dim strPathFile As String = dgFileAllegati.Item("col_Percorso", riga).Value
        Dim NomeFile As String = dgFileAllegati.Item("col_NomeFile", riga).Value
        Dim strPathFileName As String

        strPathFileName = strPathFile & "\" & NomeFile
        ApriFileSelezionato(strPathFileName)

    End Sub
    Sub ApriFileSelezionato(ByVal strPathFile As String)

        Try
            If IO.File.Exists(strPathFile) = False Then
                MessageBoxAutoClose.Show("Il file nel percorso " & strPathFile & vbCrLf & "non esiste!", "Attenzione")
                Exit Sub
            End If
            System.Diagnostics.Process.Start(strPathFile)
        Catch
            MessageBoxAutoClose.Show("Nessuna applicazione associata al file specificato", "Attenzione")
        End Try

    End Sub
    Private Sub btnInsAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnInsAllegato.Click
        SelezionaEInserisciAllegato()
    End Sub
    Sub SelezionaEInserisciAllegato()

        Dim rowIndex As Integer
        Dim path As String
        Dim nomeFile As String
        Dim lenPathComlete As Integer
        Dim lenNomeFile As Integer
        Dim nChar As Integer

        Dim IDDoc As Integer
        ' A new, unsaved document has no number yet, and its attachment only goes into the grid.
        IDDoc = If(Registra, 0, Convert.ToInt32(txtIDFattura.Text))
        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim fName As String = OpenFileDialog1.FileName
                Dim sFileName As String = OpenFileDialog1.SafeFileName

                lenPathComlete = fName.Length
                lenNomeFile = sFileName.Length

                nChar = lenPathComlete - lenNomeFile

                path = OpenFileDialog1.FileName.Remove(nChar - 1, lenNomeFile + 1)
                nomeFile = sFileName

                If fName = Nothing Then Exit Sub
            Catch ex As Exception
                Throw ex
            End Try

            If Registra = False Then

                Dim tipologiaPath As String = _tipologiaPathDocumenti()
                Dim pathDestinazione As String

                Select Case tipologiaPath
                    Case "NoCopia" '-- Non copia il file nel percorso di destinazione, ma solo nel DB
                        Sql_RegistraFileAllegato(path, nomeFile, "TabDocumenti", IDDoc, False)
                        'Copia solo nel DB....
                    Case "Locale" '-- Copia i file allegati nella cartella documenti dell'applicazione
                        pathDestinazione = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                        If Directory.Exists(pathDestinazione) = False Then
                            Directory.CreateDirectory(pathDestinazione)
                        End If

                        If Len2(path) Then
                            nomeFile = CopiaAllegatoInCartella(path, pathDestinazione, nomeFile)
                        End If
                        Sql_RegistraFileAllegato(pathDestinazione, nomeFile, "TabDocumenti", IDDoc, False)
                    Case "Personalizzato"
                        pathDestinazione = _pathAllegatoDocumenti()

                        If Directory.Exists(pathDestinazione) = False Then
                            Directory.CreateDirectory(pathDestinazione)
                        End If

                        If Len2(path) Then
                            nomeFile = CopiaAllegatoInCartella(path, pathDestinazione, nomeFile)
                        End If

                        Sql_RegistraFileAllegato(pathDestinazione, nomeFile, "TabDocumenti", IDDoc, False)
                End Select

                Tab_FileAllegati()

                rowIndex = Me.dgFileAllegati.RowCount - 1
                Me.dgFileAllegati.CurrentCell = dgFileAllegati.Item(1, rowIndex)
            Else
                Dim nr As Integer
                nr = Me.dgFileAllegati.RowCount

                Me.dgFileAllegati.Rows.Add()
                Me.dgFileAllegati.Item("col_IDallegato", nr).Value = 0
                Me.dgFileAllegati.Item("col_Percorso", nr).Value = path
                Me.dgFileAllegati.Item("col_NomeFile", nr).Value = nomeFile
                Me.dgFileAllegati.Item("col_NomeTabella", nr).Value = "TabDocumenti"
                Me.dgFileAllegati.Item("col_IDTabella", nr).Value = 0
                Me.dgFileAllegati.Item("col_ExpInFattPA", nr).Value = False

                nr += 1
            End If
        End If

    End Sub
    Private Sub btnDelAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnDelAllegato.Click
        ELiminaAllegatoInTab()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub
    Sub ELiminaAllegatoInTab()

        Try
            If dgFileAllegati.RowCount = 0 Then Exit Sub

            Dim IDDoc As Integer
            Dim IDallegato As Integer

            Integer.TryParse(txtIDFattura.Text, IDDoc)

            Dim sumSelRows As Integer

            Dim ris As Integer
            Dim sumRow As Integer
            Dim selectedRows As New Collection
            selectedRows.Clear()

            For Each row As DataGridViewRow In dgFileAllegati.SelectedRows
                sumRow = row.Index
                selectedRows.Add(sumRow)
            Next
            sumSelRows = selectedRows.Count
            If sumSelRows = 0 Then Exit Sub

            If sumSelRows = 1 Then
                ris = MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ris = DialogResult.Yes Then
                    If Not Registra Then
                        IDallegato = CInt(Me.dgFileAllegati.Item("col_IDallegato", sumRow).Value)
                        cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & CStr(IDallegato) & "'", Nothing)
                        Tab_FileAllegati()
                    Else
                        Me.dgFileAllegati.Rows.RemoveAt(sumRow)
                    End If
                Else
                    selectedRows.Clear()
                    Exit Sub
                End If
            Else
                ris = MessageBox.Show("Procedere con l'eliminazione delle " & selectedRows.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ris = DialogResult.Yes Then
                    Dim indiciOrdinati = selectedRows.Cast(Of Object).Select(Function(x) CInt(x)).OrderByDescending(Function(x) x).ToList()
                    For Each i In indiciOrdinati
                        If Not Registra Then
                            IDallegato = CInt(Me.dgFileAllegati.Item("col_IDallegato", i).Value)
                            cl.UpdateQuery("DELETE FROM TabFileAllegati WHERE IDallegato ='" & CStr(IDallegato) & "'", Nothing)
                            Tab_FileAllegati()
                        Else
                            Me.dgFileAllegati.Rows.RemoveAt(i)
                        End If
                    Next
                Else
                    selectedRows.Clear()
                    Exit Sub
                End If
            End If
            selectedRows.Clear()

        Catch ex As Exception
            MessageBoxAutoClose.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message, "Attenzione")
        End Try

    End Sub
    Private Sub btnVIsPercorso_Click(sender As System.Object, e As System.EventArgs) Handles btnVIsPercorso.Click

        Try
            If Me.dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim intCol As Integer = dgFileAllegati.CurrentCell.ColumnIndex
            Dim riga As Integer = dgFileAllegati.CurrentRow.Index
            System.Diagnostics.Process.Start(dgFileAllegati.Item("col_Percorso", riga).Value.ToString)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub
End Class
