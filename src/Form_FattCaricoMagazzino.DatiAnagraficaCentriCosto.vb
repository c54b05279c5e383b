Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every time the grid formats a cell. For data rows it greys the Importo cell. For serial
    ''' or lot items it turns an empty SerialeLotto value into placeholder text and colours it. In
    ''' the quantity and discount columns it rewrites values that begin with a comma. Any exception
    ''' is swallowed by the empty Catch, for example a DBNull item ID or type that cannot convert to
    ''' Integer, so painting continues.
    ''' </summary>
    Private Sub dgDettagli_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgDettagli.CellFormatting
        Try
            Dim nRow As Integer = e.RowIndex
            Dim nCol As Integer = e.ColumnIndex
            ' The header row arrives with RowIndex -1; it skips all logic and only sets
            ' FormattingApplied.
            If nRow >= 0 Then
                Dim rowCorr As DataGridViewRow = dgDettagli.Rows.Item(nRow)
                Dim ColonnaCorrente As String = dgDettagli.Columns(nCol).Name

                ' Set on every formatting call for any column of the row, not only when Importo
                ' itself is painted.
                dgDettagli.Rows(nRow).Cells("Importo").Style.BackColor = System.Drawing.Color.Gainsboro

                ' Implicit conversion to Integer, so these two columns must hold numbers on every
                ' row that gets painted.
                Dim intIDArticolo As Integer = dgDettagli.Item(nCol_IDarticolo, nRow).Value
                Dim intTipoArticolo As Integer = dgDettagli.Item(nCol_IDTipologiaArt, nRow).Value

                If intTipoArticolo = 3 Then 'seriale'

                    If ColonnaCorrente = "SerialeLotto" Then

                        ' A null or zero-length value is replaced by the placeholder text in the
                        ' cell value itself, not only in its display. Later calls therefore see a
                        ' non-empty value and take the Else branch.
                        If IsDBNull(dgDettagli("SerialeLotto", nRow).Value) Or Len2(dgDettagli("SerialeLotto", nRow).Value) = 0 Then
                            dgDettagli("SerialeLotto", nRow).Value = "Seriale mancante"
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                        Else
                            ' A real serial is shown in black. The placeholder written above stays
                            ' red through the inner branch. Either way the cell background stays
                            ' light yellow for serial items.
                            If dgDettagli("SerialeLotto", nRow).Value <> "Seriale mancante" Then
                                dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Black
                                dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow


                            Else
                                If dgDettagli("SerialeLotto", nRow).Value = "Seriale mancante" Then
                                    dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red
                                    dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                                End If
                            End If
                        End If
                    End If

                ElseIf intTipoArticolo = 2 Then 'lotto'
                    If ColonnaCorrente = "SerialeLotto" Then

                        ' Same handling as the serial branch, with the lot placeholder text. A
                        ' typed lot code turns black, and an empty cell becomes "Lotto mancante"
                        ' in red.
                        If IsDBNull(dgDettagli("SerialeLotto", nRow).Value) Or Len2(dgDettagli("SerialeLotto", nRow).Value) = 0 Then
                            dgDettagli("SerialeLotto", nRow).Value = "Lotto mancante"
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                        Else
                            If dgDettagli("SerialeLotto", nRow).Value <> "Lotto mancante" Then
                                dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Black
                                dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow


                            Else
                                If dgDettagli("SerialeLotto", nRow).Value = "Lotto mancante" Then
                                    dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.ForeColor = Color.Red
                                    dgDettagli.Rows(nRow).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                                End If
                            End If
                        End If
                    End If

                End If

                ' A value whose text starts with a comma, such as ",5" typed without the leading
                ' zero, is rewritten through FormatNumber. It gets a leading digit in the number
                ' format of the current regional settings.
                If ColonnaCorrente = "Quantità" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Quantità, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Quantità, nRow).Value = FormatNumber(dgDettagli("Quantità", nRow).Value)
                    End If
                End If

                ' The five discount columns repeat the quantity rule, each through its own stored
                ' column index.
                If ColonnaCorrente = "Sconto1" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto1, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto1, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto1, nRow).Value)
                    End If
                End If

                If ColonnaCorrente = "Sconto2" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto2, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto2, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto2, nRow).Value)
                    End If
                End If

                If ColonnaCorrente = "Sconto3" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto3, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto3, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto3, nRow).Value)
                    End If
                End If

                If ColonnaCorrente = "Sconto4" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto4, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto4, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto4, nRow).Value)
                    End If
                End If

                If ColonnaCorrente = "Sconto5" Then
                    If Convert.ToString(dgDettagli.Item(nCol_Sconto5, nRow).Value).ToString().StartsWith(",") Then
                        dgDettagli.Item(nCol_Sconto5, nRow).Value = FormatNumber(dgDettagli.Item(nCol_Sconto5, nRow).Value)
                    End If
                End If

            Else
                ' Marks header cells as already formatted, so the grid applies no further
                ' formatting to them.
                e.FormattingApplied = True

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Once the grid holds at least one detail row, every key is replaced with Chr(0), so no typed
    ''' character reaches the party box. While the grid is empty, keys pass unchanged.
    ''' </summary>
    Private Sub cmbNominativo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        Dim KeyAscii As Short = Asc(e.KeyChar)
        If dgDettagli.RowCount > 0 Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Rejects an empty or "0" party ID. Otherwise it opens the customer record for type 16 and the
    ''' supplier record for every other type. Depending on Registra, it then reloads the party into
    ''' the form or checks whether the stored details now differ from the document.
    ''' </summary>
    Private Sub lnkApriSkFornitore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkApriSkFornitore.LinkClicked
        If Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
            MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "Attenzione")
            Exit Sub
        End If

        ' Implicit conversion; the guard above only excludes empty text and the literal "0".
        Dim intIDNominativo As Integer = txtIDFornitore.Text

        If intTipoDocumento = 16 Then
            AperturaForm.ModificaClienteInDocumento(Me, intIDNominativo)
        Else
            AperturaForm.ModificaFornitoreInDocumento(Me, intIDNominativo)
        End If

        ' Trimmed current name, kept so it can be written back when the ID turns out to be zero.
        Dim NomeVecchio As String = Trim(txtNomInModifica.Text)

        If Registra Then 'cioè si è in salvataggio

            If intIDNominativo = 0 Or intIDNominativo = 0 Then

                If Len2(NomeVecchio) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = NomeVecchio
                End If

            Else
                ' Writes the ID back and lets FiltraDatiFornitore load that party's data into the
                ' form.
                txtIDFornitore.Text = intIDNominativo
                FiltraDatiFornitore(intIDNominativo)
            End If
        Else
            'Qui si è in modifica
            'qui devo gestire modifiche dati anagrafici 

            If DatiAnagraficaModificati(intIDNominativo) Then
                ' A difference shows the update panel and starts the blink; no difference hides
                ' the panel and stops the timer, so the link does not keep blinking.
                pan_AggiornaDatiAnagrafici.Visible = True
                Timer1.Start()
            Else
                pan_AggiornaDatiAnagrafici.Visible = False
                Timer1.Stop()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each tick flips fh and sets the link red or blue accordingly. Starting from fh = False,
    ''' ticks give red, blue, red and so on. The interval is set to 500 ms inside the tick, so the
    ''' blink runs at half-second steps from the second tick on.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Interval = 500
        Timer1.Enabled = True
        Timer1.Start()
        fh = Not fh
        If fh Then
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Red
        Else
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Blue
        End If

    End Sub
    ''' <summary>
    ''' Blink phase toggled by Timer1_Tick; it starts False, so the first tick paints red.
    ''' </summary>
    Private fh As Boolean

    ''' <summary>
    ''' Reads the party row from ANAGRAFICA and the document row from TabDocumenti, then compares
    ''' eight fields as strings, which gives True at the first mismatch. With several rows, the last
    ''' row's values win. With no row, the variables stay Nothing, and VB compares Nothing as equal
    ''' to "": a document that is missing, against a party with a non-empty name, gives True.
    ''' Trailing spaces count as a difference.
    ''' </summary>
    Public Function DatiAnagraficaModificati(intIDAnagrafica As Integer) As Boolean

        Dim intDoc As Integer
        ' An empty invoice ID becomes 0, so the document query then looks for IDDocumento 0.
        If Len2(txtIDFattura.Text) = 0 Then
            intDoc = 0
        Else
            intDoc = Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim strRagSoc_A As String, strIndirizzo_A As String, strCittà_A As String, strProvincia_A As String
        Dim strCap_A As String, strNazione_A As String, strPIVA_A As String, strCF_A As String
        Dim RagSoc_Nominativo_D As String, Indirizzo_D As String, Città_D As String, Provincia_D As String
        Dim Cap_D As String, strNazione_D As String, PIVA_D As String, CF_D As String

        'variabili dati anagrafici per singolo nominativo
        Dim dsFornitori As New DataSet
        dsFornitori = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", "ANAGRAFICA")
        For i As Integer = 0 To dsFornitori.Tables(0).Rows.Count - 1
            strRagSoc_A = dsFornitori.Tables(0).Rows(i)("DescrizioneNominativo").ToString
            strIndirizzo_A = dsFornitori.Tables(0).Rows(i)("Indirizzo").ToString
            strCittà_A = dsFornitori.Tables(0).Rows(i)("Città").ToString
            strProvincia_A = dsFornitori.Tables(0).Rows(i)("Provincia").ToString
            strCap_A = dsFornitori.Tables(0).Rows(i)("Cap").ToString
            strNazione_A = dsFornitori.Tables(0).Rows(i)("Nazione").ToString
            strPIVA_A = dsFornitori.Tables(0).Rows(i)("Piva").ToString
            strCF_A = dsFornitori.Tables(0).Rows(i)("CodiceFiscale").ToString

            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                ' The DBNull test is needed because converting DBNull to Boolean would throw.
                If dsFornitori.Tables(0).Rows(i)("IvaSospesa") IsNot System.DBNull.Value Then

                    Dim IvaSospesa_A As Boolean = dsFornitori.Tables(0).Rows(i)("IvaSospesa")

                End If

            End If
        Next

        'variabili dati anagrafici per singolo documento
        Dim dr As New DataSet
        dr = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intDoc & "'", "TabDocumenti")
        For i As Integer = 0 To dr.Tables(0).Rows.Count - 1
            RagSoc_Nominativo_D = dr.Tables(0).Rows(i)("RagSociale_Nominativo").ToString
            Indirizzo_D = dr.Tables(0).Rows(i)("Indirizzo").ToString
            Città_D = dr.Tables(0).Rows(i)("Città").ToString
            Provincia_D = dr.Tables(0).Rows(i)("Provincia").ToString
            Cap_D = dr.Tables(0).Rows(i)("Cap").ToString
            strNazione_D = dr.Tables(0).Rows(i)("Nazione").ToString
            PIVA_D = dr.Tables(0).Rows(i)("Piva").ToString
            CF_D = dr.Tables(0).Rows(i)("CodiceFiscale").ToString
        Next

        ' Field order does not change the result, since every mismatch returns True and only full
        ' equality returns False.
        If strRagSoc_A <> RagSoc_Nominativo_D Then
            DatiAnagraficaModificati = True
        ElseIf strIndirizzo_A <> Indirizzo_D Then
            DatiAnagraficaModificati = True
        ElseIf strCittà_A <> Città_D Then
            DatiAnagraficaModificati = True
        ElseIf strProvincia_A <> Provincia_D Then
            DatiAnagraficaModificati = True
        ElseIf strCap_A <> Cap_D Then
            DatiAnagraficaModificati = True
        ElseIf strNazione_A <> strNazione_D Then
            DatiAnagraficaModificati = True
        ElseIf strPIVA_A <> PIVA_D Then
            DatiAnagraficaModificati = True
        ElseIf strCF_A <> CF_D Then
            DatiAnagraficaModificati = True
        Else
            DatiAnagraficaModificati = False

        End If


    End Function

    ''' <summary>
    ''' Copies the party's eight stored fields into the document row and into the _D text boxes. It
    ''' then hides the update panel and stops the blink. All of this runs once per matching
    ''' ANAGRAFICA row. With no matching row, nothing is updated and no message appears.
    ''' </summary>
    Private Sub lnk_AggiornaDatiAnagrafica_Click(sender As System.Object, e As System.EventArgs) Handles lnk_AggiornaDatiAnagrafica.Click
        Dim intDoc As Integer
        If Len2(txtIDFattura.Text) = 0 Then
            intDoc = 0
        Else
            intDoc = Convert.ToInt32(txtIDFattura.Text)
        End If

        ' Convert.ToInt32 requires txtIDFornitore to hold an integer; empty or non-numeric text
        ' throws here, outside any Try.
        intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
        'variabili dati anagrafici per singolo nominativo
        Dim RagSoc_Nominativo_A, strIndirizzo_A, strCittà_A, strProvincia_A As String
        Dim strCap_A, strNazione_A, strPIVA_A, strCF_A As String

        Dim dsFornitori As New DataSet
        dsFornitori = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDFornitore & "'", "ANAGRAFICA")
        For i As Integer = 0 To dsFornitori.Tables(0).Rows.Count - 1

            RagSoc_Nominativo_A = dsFornitori.Tables(0).Rows(i)("DescrizioneNominativo").ToString
            strIndirizzo_A = dsFornitori.Tables(0).Rows(i)("Indirizzo").ToString
            strCittà_A = dsFornitori.Tables(0).Rows(i)("Città").ToString
            strProvincia_A = dsFornitori.Tables(0).Rows(i)("Provincia").ToString
            strCap_A = dsFornitori.Tables(0).Rows(i)("Cap").ToString
            strNazione_A = dsFornitori.Tables(0).Rows(i)("Nazione").ToString
            strPIVA_A = dsFornitori.Tables(0).Rows(i)("Piva").ToString
            strCF_A = dsFornitori.Tables(0).Rows(i)("CodiceFiscale").ToString

            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If dsFornitori.Tables(0).Rows(i)("IvaSospesa") IsNot System.DBNull.Value Then
                    Dim IvaSospesa_A As Boolean = dsFornitori.Tables(0).Rows(i)("IvaSospesa")
                End If

            End If


            ' The eight values travel as parameters; only the document ID is put into the SQL
            ' text.
            Dim stringa6 As String = ("UPDATE TabDocumenti SET " &
                     "[RagSociale_Nominativo] = @RagSociale_Nominativo " &
                     ",[Indirizzo] = @Indirizzo " &
                     ",[Città] = @Città " &
                     ",[Provincia] = @Provincia " &
                     ",[Cap] = @Cap " &
                     ",[Nazione] = @Nazione " &
                     ",[Piva] = @Piva " &
                     ",[CodiceFiscale] = @CodiceFiscale " &
                     " WHERE IDDocumento = '" & intDoc & "'")
            Using sqlConnection1 As New SqlClient.SqlConnection(GetConnectionString)
                Dim cmd As SqlClient.SqlCommand
                cmd = New SqlClient.SqlCommand(stringa6, sqlConnection1)

                'Documento

                cmd.Parameters.AddWithValue("@RagSociale_Nominativo", RagSoc_Nominativo_A)
                ' Values are stored untrimmed, exactly as read from ANAGRAFICA. A later
                ' DatiAnagraficaModificati check then finds them equal, even though the text boxes
                ' below receive trimmed copies.
                cmd.Parameters.AddWithValue("@Indirizzo", strIndirizzo_A)
                cmd.Parameters.AddWithValue("@Città", strCittà_A)
                cmd.Parameters.AddWithValue("@Provincia", strProvincia_A)
                cmd.Parameters.AddWithValue("@Cap", strCap_A)
                cmd.Parameters.AddWithValue("@Nazione", strNazione_A)
                cmd.Parameters.AddWithValue("@Piva", strPIVA_A)
                cmd.Parameters.AddWithValue("@CodiceFiscale", strCF_A)

                Try
                    sqlConnection1.Open()
                    ' A document ID that matches no row, such as 0 for an unsaved invoice, gives 0
                    ' rows affected. That count is only written to the console.
                    Dim rowaffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowaffected)
                    sqlConnection1.Close()

                Catch ex As Exception
                    ' After a failed update only this message is shown. The steps below do not
                    ' run, so the text boxes, the panel and the success message are left alone.
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                    Exit Sub
                End Try
            End Using

            txtRagSoc_D.Text = Trim(RagSoc_Nominativo_A)
            txtIndirizzo_D.Text = Trim(strIndirizzo_A)
            txtCittà_D.Text = Trim(strCittà_A)
            txtProvincia_D.Text = Trim(strProvincia_A)
            txtCap_D.Text = Trim(strCap_A)
            cmbNazione_D.Text = Trim(strNazione_A)
            txtPIVA_D.Text = Trim(strPIVA_A)
            txtCF_D.Text = Trim(strCF_A)


            ' The name box also gets the refreshed name, so it matches the document's new party
            ' name.
            txtNomInModifica.Text = Trim(RagSoc_Nominativo_A)

            pan_AggiornaDatiAnagrafici.Visible = False
            Timer1.Stop()

            ' Shown once for each ANAGRAFICA row the loop processes.
            MessageBoxAutoClose.Show("Dati Anagrafici modificati nel documento", "Attenzione")
        Next

    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        ' Clears only the displayed text.
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    ''' <summary>
    ''' Resets intElementoSel to 0 and shows the cost centre dialog modally. It then reloads the
    ''' combo through PopolaCentroDiCosto. A nonzero intElementoSel after the dialog becomes the
    ''' SelectedValue; with 0, the previous text is put back, or blank if it was empty. The reset
    ''' keeps a value from an earlier use from being applied again.
    ''' </summary>
    Private Sub btnCentriDiCosto_Click(sender As System.Object, e As System.EventArgs) Handles btnCentriDiCosto.Click
        Try
            intElementoSel = 0
            Dim f As New DlgCentriDiCosto
            f.Owner = Me
            f.ShowDialog()
            f.Dispose()

            ' Taken before the list is reloaded, so the old text can be restored when nothing was
            ' chosen.
            Dim VecchioNomeCentroCosto As String = cmbCentriDiCosto.Text

            PopolaCentroDiCosto()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(VecchioNomeCentroCosto) = 0 Then
                    cmbCentriDiCosto.Text = Nothing
                Else
                    cmbCentriDiCosto.Text = VecchioNomeCentroCosto
                End If
            Else
                cmbCentriDiCosto.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
