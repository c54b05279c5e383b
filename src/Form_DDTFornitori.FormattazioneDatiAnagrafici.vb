Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid raises this for every cell it paints, so the code runs many times per row. Besides
    ''' styling, it writes back into cell values: it inserts placeholders for missing serial or lot
    ''' numbers and rewrites decimals typed with a leading comma. Any exception is caught and
    ''' ignored, so the cell is simply left as it is.
    ''' </summary>
    Private Sub dgDettagli_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgDettagli.CellFormatting

        Try
            Dim nRow As Integer = e.RowIndex
            Dim nCol As Integer = e.ColumnIndex

            If nRow >= 0 Then
                Dim row As DataGridViewRow
                row = dgDettagli.Rows(nRow)

                Dim NomeColonna As String = dgDettagli.Columns(nCol).Name



                ' Importo is repainted gray on each formatting pass of any cell in the row, not
                ' only when Importo itself is formatted.
                dgDettagli.Rows(nRow).Cells("Importo").Style.BackColor = Color.Gainsboro

                '###########################################
                '#### VERIFICO SERIALE / LOTTO SE OBBLIGATORIO IN RECORD
                Dim intIDArticolo_Controllo As Integer
                Dim nIDTipoArt As Integer

                ' Both values are assigned to Integer variables. A cell that cannot convert throws
                ' here, and the Catch skips all the remaining steps for that cell.
                intIDArticolo_Controllo = dgDettagli.Item(nCol_IDarticolo, nRow).Value
                nIDTipoArt = dgDettagli.Item(nCol_IDTipologiaArt, nRow).Value

                ' Type 3 rows require a serial. The placeholder text is stored in the cell value
                ' itself, so later passes recognise it by comparing strings.
                If nIDTipoArt = 3 Then  'Bene

                    If NomeColonna = "SerialeLotto" Then
                        ' Example trace for a type 3 row with an empty SerialeLotto. The first
                        ' pass writes "Seriale mancante" in red on light yellow. Later repaints
                        ' reach the third branch and keep it red. Once the user types a real
                        ' serial, the second branch turns the text black.
                        If IsDBNull(dgDettagli.Item("SerialeLotto", nRow).Value) Or Len2(dgDettagli.Item("SerialeLotto", nRow).Value) = 0 Then
                            dgDettagli.Item("SerialeLotto", nRow).Value = "Seriale mancante"
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red 'Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", nRow).Value <> "Seriale mancante" Then
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Black
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", nRow).Value = "Seriale mancante" Then
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red 'Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        End If
                    End If


                ElseIf nIDTipoArt = 2 Then 'Farmaco

                    ' Type 2 rows follow the same three-way rule, using "Lotto mancante" as the
                    ' placeholder. Rows of any other type get no SerialeLotto styling from this
                    ' handler.
                    If NomeColonna = "SerialeLotto" Then
                        If IsDBNull(dgDettagli.Item("SerialeLotto", nRow).Value) Or Len2(dgDettagli.Item("SerialeLotto", nRow).Value) = 0 Then
                            dgDettagli.Item("SerialeLotto", nRow).Value = "Lotto mancante"
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red 'Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", nRow).Value <> "Lotto mancante" Then
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Black
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", nRow).Value = "Lotto mancante" Then
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red 'Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        End If
                    End If


                End If


                '#### IMPOSTO A ZERO I CAMPI DECIMALI QUANDO È PRIMO CARATTERE
                If NomeColonna = "Quantità" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Quantità, nRow).Value).ToString.StartsWith(",") Then
                        ' The write uses the nCol_Quantità index, but the read uses the column
                        ' name "Quantità". Both must refer to the same column.
                        dgDettagli.Item(nCol_Quantità, nRow).Value = FormatNumber(dgDettagli.Item("Quantità", nRow).Value)
                    End If
                End If
                If NomeColonna = "Sconto1" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto1, nRow).Value).ToString.StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto1, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto1, nRow).Value)
                    End If
                End If
                If NomeColonna = "Sconto2" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto2, nRow).Value).ToString.StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto2, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto2, nRow).Value)
                    End If
                End If
                If NomeColonna = "Sconto3" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto3, nRow).Value).ToString.StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto3, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto3, nRow).Value)
                    End If
                End If
                If NomeColonna = "Sconto4" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto4, nRow).Value).ToString.StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto4, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto4, nRow).Value)
                    End If
                End If
                If NomeColonna = "Sconto5" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto5, nRow).Value).ToString.StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto5, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto5, nRow).Value)
                    End If
                End If

            Else
                ' For negative row indexes (the header), the event is marked as already formatted
                ' so the grid skips its own formatting.
                e.FormattingApplied = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Once the detail grid holds any row, every typed character is replaced with Chr(0). This
    ''' blocks free typing of the nominative after lines have been entered.
    ''' </summary>
    Private Sub cmbNominativo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim b As Short = Asc(e.KeyChar)
        If Me.dgDettagli.RowCount > 0 Then
            b = 0
        End If
        e.KeyChar = Chr(b)
    End Sub

    Private Sub lnkApriSkFornitore_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkApriSkFornitore.LinkClicked

        ' An empty id or the literal "0" means no supplier has been chosen from the registry, so
        ' the editor is not opened.
        If Len2(Me.txtIDFornitore.Text) = 0 Or Me.txtIDFornitore.Text = "0" Then
            MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "Attenzione")
            Exit Sub
        End If

        Dim idFornitoreModifica As Integer
        idFornitoreModifica = CInt(Me.txtIDFornitore.Text)
        ' The supplier editor is opened for this id. txtNomInModifica is read only afterwards, so
        ' its current text is what gets kept or cleared.
        AperturaForm.ModificaFornitoreInDocumento(Me, idFornitoreModifica)
        Dim strModifica As String
        strModifica = Trim(Me.txtNomInModifica.Text)

        If Me.Registra Then 'Fornituore nuovo verificare se mi da un id fornitore
            ' For an Integer, Nothing equals 0, so both tests check the same thing.
            If idFornitoreModifica = 0 Or idFornitoreModifica = Nothing Then
                If Len2(strModifica) = 0 Then
                    Me.txtNomInModifica.Text = vbNullString
                Else
                    Me.txtNomInModifica.Text = strModifica
                End If
            Else
                Me.txtIDFornitore.Text = idFornitoreModifica
                ' The id is written back to the text box before FiltraDatiFornitore reloads the
                ' supplier's data for it.
                FiltraDatiFornitore(idFornitoreModifica)
            End If
        Else
            ' For an existing document, a difference between the registry and the document's copy
            ' shows the update panel and starts the blinking. No difference hides the panel and
            ' stops the timer.
            If DatiAnagraficaModificati(idFornitoreModifica) = True Then
                pan_AggiornaDatiAnagrafici.Visible = True
                Timer1.Start()
            Else
                pan_AggiornaDatiAnagrafici.Visible = False
                Timer1.Stop()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This flag is flipped on every tick and picks the link colour.
    ''' </summary>
    Private fe As Boolean
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' After the first tick the interval is 500 ms, so the link alternates between red and blue
        ' once per second.
        Timer1.Interval = 500
        Timer1.Enabled = True
        Timer1.Start()

        fe = Not fe
        If fe Then
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Red
        Else
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Blue
        End If

    End Sub

    ''' <summary>
    ''' Loads the supplier's ANAGRAFICA row and the document's TabDocumenti row. It then compares
    ''' eight address and tax fields as raw strings and returns True at the first mismatch. An empty
    ''' txtIDBolla queries document 0.
    ''' </summary>
    Public Function DatiAnagraficaModificati(ByVal intIDAnagrafica As Integer) As Boolean
        Dim strIDDocumento As Integer

        If Len2(txtIDBolla.Text) = 0 Then
            strIDDocumento = 0
        Else
            strIDDocumento = Convert.ToInt32(txtIDBolla.Text)
        End If

        Dim strNominativo As String
        Dim strIndirizzo As String
        Dim strCittà As String
        Dim strProv As String
        Dim strCap As String
        Dim strNazione As String
        Dim strPiva As String
        Dim strCodice As String
        Dim blnIvaSospesa As Boolean

        Dim ds_ As New DataSet
        ds_ = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", "ANAGRAFICA")
        ' If several rows come back, the last one wins. If none come back, the strings stay
        ' Nothing. In VB string comparison Nothing equals "", so a missing record only counts as
        ' different from non-empty fields.
        For i As Integer = 0 To ds_.Tables(0).Rows.Count - 1

            strNominativo = ds_.Tables(0).Rows(i)("DescrizioneNominativo").ToString
            strIndirizzo = ds_.Tables(0).Rows(i)("Indirizzo").ToString
            strCittà = ds_.Tables(0).Rows(i)("Città").ToString
            strProv = ds_.Tables(0).Rows(i)("Provincia").ToString
            strCap = ds_.Tables(0).Rows(i)("Cap").ToString
            strNazione = ds_.Tables(0).Rows(i)("Nazione").ToString
            strPiva = ds_.Tables(0).Rows(i)("Piva").ToString
            strCodice = ds_.Tables(0).Rows(i)("CodiceFiscale").ToString
            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If ds_.Tables(0).Rows(i)("IvaSospesa") IsNot DBNull.Value Then
                    blnIvaSospesa = ds_.Tables(0).Rows(i)("IvaSospesa")
                End If
            End If
        Next

        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = '" & strIDDocumento & "'", "TabDocumenti")
        Dim strNominativo_Doc As String
        Dim strIndirizzo_Doc As String
        Dim strCittà_Doc As String
        Dim strProv_Doc As String
        Dim strCap_Doc As String
        Dim strNazione_Doc As String
        Dim strPiva_Doc As String
        Dim strCodice_Doc As String


        For j As Integer = 0 To ds.Tables(0).Rows.Count - 1
            strNominativo_Doc = ds.Tables(0).Rows(j)("RagSociale_Nominativo").ToString
            strIndirizzo_Doc = ds.Tables(0).Rows(j)("Indirizzo").ToString
            strCittà_Doc = ds.Tables(0).Rows(j)("Città").ToString
            strProv_Doc = ds.Tables(0).Rows(j)("Provincia").ToString
            strCap_Doc = ds.Tables(0).Rows(j)("Cap").ToString
            strNazione_Doc = ds.Tables(0).Rows(j)("Nazione").ToString
            strPiva_Doc = ds.Tables(0).Rows(j)("Piva").ToString
            strCodice_Doc = ds.Tables(0).Rows(j)("CodiceFiscale").ToString
        Next


        ' The comparison is on untrimmed database values. For example, a Cap of "00100" against
        ' "100" returns True. Trailing spaces also count as a difference.
        If strNominativo <> strNominativo_Doc Then
            Return True
        ElseIf strIndirizzo <> strIndirizzo_Doc Then
            Return True
        ElseIf strCittà <> strCittà_Doc Then
            Return True
        ElseIf strProv <> strProv_Doc Then
            Return True
        ElseIf strCap <> strCap_Doc Then
            Return True
        ElseIf strNazione <> strNazione_Doc Then
            Return True
        ElseIf strPiva <> strPiva_Doc Then
            Return True
        ElseIf strCodice <> strCodice_Doc Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Copies the supplier's current registry fields into the TabDocumenti row through a
    ''' parameterised UPDATE. It then mirrors them, trimmed, into the form and clears the blinking
    ''' notice. txtIDFornitore must hold an integer, or Convert.ToInt32 throws before anything runs.
    ''' </summary>
    Private Sub lnk_AggiornaDatiAnagrafica_Click(sender As Object, e As EventArgs) Handles lnk_AggiornaDatiAnagrafica.Click

        Dim strIDDocumento As Integer

        If Len2(txtIDBolla.Text) = 0 Then
            strIDDocumento = 0
        Else
            strIDDocumento = Convert.ToInt32(txtIDBolla.Text)
        End If

        intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)

        Dim strNominativo As String
        Dim strIndirizzo As String
        Dim strCittà As String
        Dim strProv As String
        Dim strCap As String
        Dim strNazione As String
        Dim strPiva As String
        Dim strCodice As String
        Dim blnIvaSospesa As Boolean

        Dim ds_ As New DataSet
        ds_ = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDFornitore & "'", "ANAGRAFICA")
        ' All the work happens inside this loop. If the supplier row is not found, nothing is
        ' updated, no message appears, and the panel stays visible.
        For i As Integer = 0 To ds_.Tables(0).Rows.Count - 1

            strNominativo = ds_.Tables(0).Rows(i)("DescrizioneNominativo").ToString
            strIndirizzo = ds_.Tables(0).Rows(i)("Indirizzo").ToString
            strCittà = ds_.Tables(0).Rows(i)("Città").ToString
            strProv = ds_.Tables(0).Rows(i)("Provincia").ToString
            strCap = ds_.Tables(0).Rows(i)("Cap").ToString
            strNazione = ds_.Tables(0).Rows(i)("Nazione").ToString
            strPiva = ds_.Tables(0).Rows(i)("Piva").ToString
            strCodice = ds_.Tables(0).Rows(i)("CodiceFiscale").ToString
            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If ds_.Tables(0).Rows(i)("IvaSospesa") IsNot DBNull.Value Then
                    blnIvaSospesa = ds_.Tables(0).Rows(i)("IvaSospesa")
                End If
            End If

            Dim sql As String = "UPDATE TabDocumenti SET [RagSociale_Nominativo] = @RagSociale_Nominativo ,[Indirizzo] = @Indirizzo ,[Città] = @Città ,[Provincia] = @Provincia ,[Cap] = @Cap ,[Nazione] = @Nazione ,[Piva] = @Piva ,[CodiceFiscale] = @CodiceFiscale  WHERE IDDocumento = @IDDocumento"
            ' Each registry row opens and disposes its own connection. The command is only run
            ' inside the Try.
            Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlClient.SqlCommand(sql, connection)
                command.Parameters.AddWithValue("@RagSociale_Nominativo", strNominativo)

                command.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
                command.Parameters.AddWithValue("@Città", strCittà)
                command.Parameters.AddWithValue("@Provincia", strProv)
                command.Parameters.AddWithValue("@Cap", strCap)
                command.Parameters.AddWithValue("@Nazione", strNazione)
                command.Parameters.AddWithValue("@Piva", strPiva)
                command.Parameters.AddWithValue("@CodiceFiscale", strCodice)
                command.Parameters.AddWithValue("@IDDocumento", strIDDocumento)
                ' A database error is shown in an auto-closing message and ends the update, so the
                ' text boxes, the panel and the timer stay as they were.
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                    Exit Sub
                End Try
            End Using

            ' Only the form gets trimmed values. The database receives the raw ones, so a later
            ' DatiAnagraficaModificati call compares equal database strings and returns False.
            Me.txtRagSoc_D.Text = Trim(strNominativo)
            Me.txtIndirizzo_D.Text = Trim(strIndirizzo)
            Me.txtCittà_D.Text = Trim(strCittà)
            Me.txtProvincia_D.Text = Trim(strProv)
            Me.txtCap_D.Text = Trim(strCap)
            Me.cmbNazione_D.Text = Trim(strNazione)
            Me.txtPIVA_D.Text = Trim(strPiva)
            Me.txtCF_D.Text = Trim(strCodice)
            Me.txtNomInModifica.Text = Trim(strNominativo)

            Me.pan_AggiornaDatiAnagrafici.Visible = False
            Me.Timer1.Stop()


            MessageBoxAutoClose.Show("Dati Anagrafici modificati nel documento", "Attenzione")

        Next

    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        ' Clearing the text removes the cost centre from the document without touching the list
        ' items.
        Me.cmbCentriDiCosto.Text = vbNullString
        Me.cmbCentriDiCosto.Text = vbNullString ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    Private Sub btnCentriDiCosto_Click(sender As Object, e As EventArgs) Handles btnCentriDiCosto.Click

        Try

            ' The selection is reset before the dialog opens. After the dialog closes, a nonzero
            ' intElementoSel is the only sign that an item was chosen.
            intElementoSel = 0

            Dim dlg As New DlgCentriDiCosto
            dlg.Owner = Me
            ' The dialog is modal, with this form as owner, so the lines below run only after it
            ' closes.
            dlg.ShowDialog()

            Dim txtVal As String
            ' The typed text is saved before PopolaCentroDiCosto reloads the list, so that it can
            ' be put back if nothing was chosen.
            txtVal = Me.cmbCentriDiCosto.Text

            Call PopolaCentroDiCosto()

            ' With no selection, the earlier text is restored, or left empty if it was empty.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(txtVal) = 0 Then
                    Me.cmbCentriDiCosto.Text = vbNullString
                Else
                    Me.cmbCentriDiCosto.Text = txtVal
                End If
            Else
                ' A chosen item is selected by matching intElementoSel against the combo's values
                ' after the list has been refreshed.
                Me.cmbCentriDiCosto.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
