Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.SqlTypes
Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form

    Private Sub btStampa_Click(sender As Object, e As EventArgs) Handles btStampa.Click
        ' Nothing is printed for an empty grid.
        If (Me.dgMovimenti.RowCount = 0) Then Return

        Dim sM As New StampaMovimenti()
        Dim QtaCaricataAcquistata As Decimal
        Dim QtaScaricataVenduta As Decimal
        Dim QtaCaricataPerSpostamento As Decimal
        Dim QtaScaricataPerSpostamento As Decimal
        Dim QtaCaricataPerRettifica As Decimal
        Dim QtaScaricataPerRettifica As Decimal
        Dim TotaleVenduto As Decimal
        Dim TotaleCosto As Decimal
        Dim TotaleVendutoSenzaIva As Decimal
        Dim TotaleCostoSenzaIva As Decimal

        ' The totals are parsed back from the label text with CDec, so each label must hold a
        ' number in the current culture's format; any other text throws before the report opens.
        QtaCaricataAcquistata = CDec(Me.lblQtaCaricataAcquistata.Text)
        QtaScaricataVenduta = CDec(Me.lblQtaScaricataVenduta.Text)
        QtaCaricataPerSpostamento = CDec(Me.lblQtaCaricataPerSpostamento.Text)
        QtaScaricataPerSpostamento = CDec(Me.lblQtaScaricataPerSpostamento.Text)
        QtaCaricataPerRettifica = CDec(Me.lblQtaCaricataPerRettifica.Text)
        QtaScaricataPerRettifica = CDec(Me.lblQtaScaricataPerRettifica.Text)

        ' Only one pair of totals is filled, chosen by the VAT checkbox. For example, with the box
        ' checked and lblTotaleVenduto showing 120, TotaleVendutoSenzaIva is 120 and TotaleVenduto
        ' is 0; with it unchecked, the reverse holds.
        If (Me.opzInsPrzIvato.Checked = True) Then
            TotaleVenduto = 0
            TotaleCosto = 0
            TotaleVendutoSenzaIva = CDec(Me.lblTotaleVenduto.Text)
            TotaleCostoSenzaIva = CDec(Me.lblTotaleCosto.Text)
        Else
            TotaleVenduto = CDec(Me.lblTotaleVenduto.Text)
            TotaleCosto = CDec(Me.lblTotaleCosto.Text)
            TotaleVendutoSenzaIva = 0
            TotaleCostoSenzaIva = 0
        End If
        sM.StampaMovimentiMagazzino(Me.DSFiltraMovimenti, Me.opzInsPrzIvato.Checked, QtaCaricataAcquistata, QtaScaricataVenduta, QtaCaricataPerSpostamento, QtaScaricataPerSpostamento, QtaCaricataPerRettifica, QtaScaricataPerRettifica, TotaleVenduto, TotaleCosto, TotaleVendutoSenzaIva, TotaleCostoSenzaIva, Me.opzVisualizzaNotaInStampa.Checked)
        sM.ShowDialog()
    End Sub
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        If (Me.dgMovimenti.RowCount = 0) Then Return
        Elimina()
    End Sub
    Sub Elimina()

        Dim Messaggio As String
        Dim intRighe As Integer = 0
        Dim selRows As DataGridViewSelectedRowCollection
        Dim strRigaCorrente As DataGridViewRow
        Dim intIDMov As Integer
        Dim _colBack As Boolean = False
        Dim intIDArt As Integer
        Dim i As Integer = 0
        intRighe = Me.dgMovimenti.SelectedRows.Count

        ' The prompt depends on the selection size. For example, three selected rows give
        ' "Procedere con l'eliminazione delle 3 voci selezionate?".
        If intRighe = 1 Then
            Messaggio = "Eliminare il movimento corrente?"
        Else
            Messaggio = "Procedere con l'eliminazione delle " & intRighe & " voci selezionate?"
        End If

        If MessageBox.Show(Messaggio, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' A False result means the user refused to go on past linked documents, so no row is
            ' deleted.
            Dim reply As Boolean = ConsentiEliminazione()
            If reply = True Then
                Me.ProgressBar1.Visible = True
                Me.ProgressBar1.Minimum = 0
                Me.ProgressBar1.Value = Me.ProgressBar1.Minimum
                ' The maximum equals the number of selected rows, so the bar reaches full after
                ' the last delete.
                Me.ProgressBar1.Maximum = intRighe
                i = 0

                selRows = Me.dgMovimenti.SelectedRows

                For Each strRigaCorrente In selRows
                    ' The first cell is read as the movement ID that
                    ' SQL_EliminaMovimentiSelezionati deletes by.
                    intIDMov = CInt(strRigaCorrente.Cells(0).Value)
                    ' An unset checkbox cell can hold DBNull, and CBool on DBNull throws, so it is
                    ' treated as False.
                    If strRigaCorrente.Cells("colBack").Value Is DBNull.Value Then
                        _colBack = False
                    Else
                        _colBack = CBool(strRigaCorrente.Cells("colBack").Value)
                    End If

                    intIDArt = CInt(strRigaCorrente.Cells("IDArticolo").Value)
                    ' A failing delete shows its own message and returns, so the loop goes on with
                    ' the next row and the bar still advances.
                    SQL_EliminaMovimentiSelezionati(intIDMov, _colBack, intIDArt)
                    i = i + 1
                    Me.ProgressBar1.Value = i
                Next

                ' Stock and average cost are recomputed once after all deletes, not once per row,
                ' and FiltraRecord then reloads the grid without the removed movements.
                Mod_FunzioniSQL.SQL_AggiornaGiacenzaECostoMedio()

                FiltraRecord()
                MessageBox.Show("Operazione conclusa!")
                Me.ProgressBar1.Visible = False
            End If
        End If
    End Sub
    Sub SQL_EliminaMovimentiSelezionati(ByVal intIDMOv As Integer, ByVal _colBack As Boolean, ByVal intIDArt As Integer)
        Try
            Dim sCmd As String
            Dim strIDUtente As String

            ' Takes one of three routes. With the backup server active and chkArtBackup checked,
            ' it deletes on the backup database and refreshes that article's stock there. In every
            ' other case, it deletes on the main database.
            If (Me._Serv_Backup_Active = True) Then
                If (Me.chkArtBackup.Checked = True) Then
                    'SE SERVER BACKUP ATTACCATO E SELEZIONATO CHECK ELIMINAZIONE

                    strIDUtente = Convert.ToString(intIDUtenteConnesso)
                    Dim cnSQL As SqlClient.SqlConnection
                    cnSQL = New SqlClient.SqlConnection(_USB_ConnStringDb)
                    Using cnSQL
                        cnSQL.Open()
                        sCmd = "DELETE FROM MovimentazioneArticoli WHERE IDMovArticoli = @IDMovArticoli"
                        Dim cmdSQL As New SqlClient.SqlCommand(sCmd, cnSQL)
                        ' The ID is passed as a parameter, not joined into the SQL text.
                        cmdSQL.Parameters.AddWithValue("@IDMovArticoli", intIDMOv)
                        cmdSQL.ExecuteNonQuery()
                        cnSQL.Close()
                    End Using

                    ' Only the one article is refreshed on the backup side; main-database stock is
                    ' recomputed once by Elimina after the loop.
                    clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArt)
                Else
                    'SE SERVER BACKUP ATTACCATO MA NON SELEZIONATO CHECK ELIMINAZIONE

                    strIDUtente = Convert.ToString(intIDUtenteConnesso)
                    Dim cnSQL As SqlClient.SqlConnection
                    cnSQL = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

                    Using cnSQL
                        cnSQL.Open()
                        sCmd = "DELETE FROM MovimentazioneArticoli WHERE IDMovArticoli = @IDMovArticoli"
                        Dim cmdSQL As New SqlClient.SqlCommand(sCmd, cnSQL)
                        cmdSQL.Parameters.AddWithValue("@IDMovArticoli", intIDMOv)
                        cmdSQL.ExecuteNonQuery()
                        cnSQL.Close()
                    End Using
                End If
            Else
                'SE SERVER BACKUP NON COLLEGATO
                strIDUtente = Convert.ToString(intIDUtenteConnesso)
                Dim cnSQL As SqlClient.SqlConnection
                cnSQL = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

                Using cnSQL
                    cnSQL.Open()
                    sCmd = "DELETE FROM MovimentazioneArticoli WHERE IDMovArticoli = @IDMovArticoli"
                    Dim cmdSQL As New SqlClient.SqlCommand(sCmd, cnSQL)
                    cmdSQL.Parameters.AddWithValue("@IDMovArticoli", intIDMOv)
                    cmdSQL.ExecuteNonQuery()
                    cnSQL.Close()
                End Using
            End If


        Catch ex As Exception
            ' Errors are only reported. The caller is not told, so Elimina still runs its refresh
            ' and shows "Operazione conclusa!".
            MessageBox.Show("Errore nelle sub : SQL_EliminaMovimento(" & vbNewLine & ex.Message)
        End Try
    End Sub
    Function ConsentiEliminazione() As Boolean
        Dim _ConsentiEliminazione As Boolean = True
        Dim r As Integer
        Dim intIDMov As Integer
        Dim intIDDocOrigine As Integer
        Dim intIDTipoDocOrigine As Integer
        Dim DS As DataSet

        'Devono essere consentite la movimentazioni che sono state generate da Documenti cancellati !
        For Each row As DataGridViewRow In Me.dgMovimenti.SelectedRows
            intIDMov = CInt(row.Cells(0).Value)
            ' Reads the movement's own row to learn which document produced it; when several rows
            ' come back, the loop keeps the values from the last one.
            DS = SQL_DSMovimentazioneArticoli(" AND IDMovArticoli = '" & intIDMov & "'", "Order By IDMovArticoli DESC")

            For r = 0 To DS.Tables(0).Rows.Count - 1
                intIDDocOrigine = CInt(DS.Tables(0).Rows(r).Item("IDDocumento"))
                intIDTipoDocOrigine = CInt(DS.Tables(0).Rows(r).Item("IDTipoDoc"))
            Next

            ' For an Integer, Nothing is 0, so a movement whose IDDocumento is 0 skips the
            ' document-existence check.
            If (intIDDocOrigine <> Nothing) Then
                ' One movement whose source document still exists is enough to require
                ' confirmation for the whole selection.
                If (SQL_verificaEsistenzaDoc(intIDDocOrigine, intIDTipoDocOrigine) = True) Then
                    _ConsentiEliminazione = False
                End If
            End If

        Next

        If _ConsentiEliminazione = False Then
            If MessageBox.Show("Esistono dei Documenti associati ai movimenti selezionati!" & vbNewLine & "Vuoi proseguire comunque? ", "Attenzione: ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Return True
            Else
                ' On No, CollectionMovimenti is emptied and False is returned, so Elimina deletes
                ' nothing.
                CollectionMovimenti.Clear()
                Return False
            End If
        Else
            Return True
        End If

    End Function
    Private Sub BtmCarico_Click(sender As Object, e As EventArgs) Handles BtmCarico.Click
        ' FiltraRecord runs once visCarico returns, so movements added by the dialog appear in the
        ' grid.
        AperturaForm.visCarico(Me, 0, 0, 0)
        FiltraRecord()
    End Sub

    Private Sub btnScarico_Click(sender As Object, e As EventArgs) Handles btnScarico.Click
        AperturaForm.visSCarica(Me, 0, 0, 0)
        FiltraRecord()
    End Sub

    Private Sub btnSpostaInMag_Click(sender As Object, e As EventArgs) Handles btnSpostaInMag.Click
        ' ShowDialog is modal, so the refilter happens only after the transfer dialog closes.
        FormSpostaTraMagazzini.ShowDialog()
        FiltraRecord()
    End Sub

    Private Sub opzInsPrzIvato_CheckedChanged(sender As Object, e As EventArgs) Handles opzInsPrzIvato.CheckedChanged
        SelezionaIvatoNonIvato()
    End Sub
    Sub SelezionaIvatoNonIvato()
        ' Exactly one pair of price columns is visible at a time: the VAT-included pair when
        ' checked, the plain pair otherwise.
        If Me.opzInsPrzIvato.Checked = True Then
            Me.dgMovimenti.Columns("PrzUnitarioIvato").Visible = True
            Me.dgMovimenti.Columns("ImportoTotIvato").Visible = True
            Me.dgMovimenti.Columns("PrezzoUnitario").Visible = False
            Me.dgMovimenti.Columns("ImportoTotale").Visible = False
        Else
            Me.dgMovimenti.Columns("PrezzoUnitario").Visible = True
            Me.dgMovimenti.Columns("ImportoTotale").Visible = True
            Me.dgMovimenti.Columns("PrzUnitarioIvato").Visible = False
            Me.dgMovimenti.Columns("ImportoTotIvato").Visible = False
        End If
        ' Totals are recomputed because the label values depend on which prices are shown, and
        ' btStampa_Click reads them back from those labels.
        If Me.bitAvviaFiltro = True Then SommaTotali(Me.DSFiltraMovimenti)

    End Sub


    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        ' Highlights the barcode box while it has focus, and the LostFocus handler restores white.
        YellowColor(Me.txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(Me.txtBarcode)
    End Sub


End Class
