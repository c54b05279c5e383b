Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form


    Function DSTabArticoli_DaEsportare(strCondizWhere As String) As DataSet

        Dim strIDRubrica As String
        strIDRubrica = Convert.ToString(intIDUtenteConnesso)

        Dim strSQL As String = ""

        strSQL = "SELECT A.IDArticolo, A.CodiceArticolo, A.CodiceArtSostituito, A.CodiceFornitore, A.Barcode, A.Descrizione, A.UM, A.UMPeso, " _
               & "A.PrezzoFornitore,A.PrezzoFornitoreIvato, CATEGORIE.categoria, SOTTOCATEGORIE.SottoCategoria, A.UltimoFornitore, A.QtàMinima, A.QtàDisponibile, " _
               & "A.Peso, A.Misure, A.Sc1Art, A.Sc2Art, A.Sc3Art, A.NoteArticolo, A.Provvigione, A.AliquotaIva, A.IDTipologiaArticolo, A.IDContoAcquisti, A.IDContoVendita " _
               & "FROM ARTICOLI A LEFT OUTER JOIN SOTTOCATEGORIE ON A.IDSottocategoria = SOTTOCATEGORIE.IDSottoCategoria " _
               & "LEFT OUTER JOIN CATEGORIE ON A.IDcategorie  = CATEGORIE.IDcategorie " _
               & "WHERE 1=1  " _
               & " " & strCondizWhere _
               & " ORDER BY Descrizione"


        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        Dim da As New SqlClient.SqlDataAdapter(strSQL, conn)

        Dim ds As New DataSet
        conn.Open()
        da.Fill(ds, "ARTICOLI")
        conn.Close()
        Return ds
        End Using
    End Function

    Private Sub CheckBoxCodArticolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FiltraRecord()
    End Sub

    Private Sub lnkAggiornaGiacenze_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAggiornaGiacenze.LinkClicked
        Try
            If dgArticolo.RowCount = 0 Then
                Exit Sub
            End If
            Dim risposta As String = MessageBox.Show("Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo)
            If risposta = vbYes Then '---------------- SI ------------------
                SQL_AggiornaGiacenzaECostoMedio()
                SQL_AggiornaDoveGiacenzaENUlla()
                AggiornaQTAImpegnata()

                SQL_AggiornaaZeroArticoliConQtaNegativa()

                If clUSB.USB_Serv_Backup_Active = True Then
                    If clUSB.USB_Drive_Backup_IsGone = True Then
                        If MessageBox.Show("Vuoi aggiornare anche i prodotti backup ?" _
                                         & vbNewLine & "L'operazione richiederà un pò di tempo", "Conferma operazione", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                            Me.Cursor = Cursors.WaitCursor
                            Attendere.Show()

                            clUSB.SQL_AggiornaGiacenzaArticolo()

                            Me.Cursor = Cursors.Default
                            Attendere.Close()
                        End If
                    End If
                End If


                MessageBox.Show("aggiornamento eseguito!")
                FiltraRecord()

            ElseIf risposta = vbNo Then '----NO -------

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub AggiornaQTAImpegnata()

        Dim strSQL = "UPDATE ARTICOLI " _
        & "SET [QtàImpegnata] = (SELECT SUM(QtaDaConsegnare) AS [Qtàimpegnata] " _
        & "FROM  TabDocumenti_Dettaglio " _
        & "GROUP BY IDTipoDocumento, IDTipoDocumento, IDarticolo " _
        & "HAVING (IDArticolo = ARTICOLI.IDArticolo) AND (IDTipoDocumento = 5)) "

        cl._sql_comando(strSQL, "")


    End Sub
    Private Sub lnkAggPrezziArtCompsto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAggPrezziArtCompsto.LinkClicked
        Try
            If dgArticolo.RowCount = 0 Then
                Exit Sub
            End If
            Dim risposta As String = MessageBox.Show("Aggiorna i prezzi dei singoli componenti degli articoli assemblati " _
                    & vbNewLine & vbNewLine & "Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If risposta = vbYes Then '---------------- SI ------------------
                SQL_AggiornaTuttiIPrezziComponenti()
                MessageBox.Show("aggiornamento eseguito!")
                FiltraRecord()

            ElseIf risposta = vbNo Then '----NO -------

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lnkRicalcolaCostoArtAssemblato_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRicalcolaCostoArtAssemblato.LinkClicked
        Try
            If dgArticolo.RowCount = 0 Then
                Exit Sub
            End If
            Dim risposta As String = MessageBox.Show("Ricalcola il costo finale del prodotto assemblato  " _
                & vbNewLine & "sommando i costi di tutti gli articoli che lo compongono " _
                & vbNewLine & vbNewLine & "Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If risposta = vbYes Then '---------------- SI ------------------
                SQL_AggiornaCostoFinaleProdAssembl(Nothing)
                SQL_AggiornaCostoIvatoFinaleProdAssembl(Nothing)
                SQL_AggiornaListiniPrezzi(Nothing)
                MessageBox.Show("aggiornamento eseguito!")
                FiltraRecord()

            ElseIf risposta = vbNo Then '----NO -------

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub opzVisAssemblati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzVisAssemblati.Click
        FiltraRecord()
    End Sub

    Private Sub ToolStripIncludiDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lnkAggUltimoFornitore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAggUltimoFornitore.LinkClicked
        Try
            If dgArticolo.RowCount = 0 Then
                Exit Sub
            End If
            Dim risposta As String = MessageBox.Show("Aggiorna l'Ultimo Fornitore in base all'ultimo carico effettuato " _
                    & vbNewLine & vbNewLine & "Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If risposta = vbYes Then '---------------- SI ------------------
                SQl_AggInArticoliUltimoNomeFornitoreDaDataCarico()
                SQl_AggInArticoliIDUltimoNomeFornitoreDaDataCarico()
                MessageBox.Show("aggiornamento eseguito!")
                FiltraRecord()

            ElseIf risposta = vbNo Then '----NO -------

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub LinkAnnulla_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAnnulla.LinkClicked
        cmbTipologiaArticolo.Text = "Visualizza Tutti"
    End Sub
    Private Sub cmbTipologiaArticolo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipologiaArticolo.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()

        End If
    End Sub
    Private Sub opzCheIniziaPerCodArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheIniziaPerCodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub
    Private Sub opzCheContieneCodArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheContieneCodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub
    Private Sub opzUgualeACodArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzUgualeACodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub
    Private Sub opzCheiniziaPerDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizione.Text) <> 0 Then
                FiltraRecord()
            End If
            txtDescrizione.Focus()
        End If
    End Sub
    Private Sub opzCheContieneDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheContieneDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizione.Text) <> 0 Then
                FiltraRecord()
            End If
            txtDescrizione.Focus()
        End If
    End Sub
    Private Sub MnuStampaVisualizzati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStampaVisualizzati.Click
        StampaFiltrati()
    End Sub
    Private Sub MnuStampaSelezionati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStampaSelezionati.Click
        StampaSelezionati()
    End Sub
    Private Sub MnuEsportaSelezionati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEsportaSelezionati.Click
        EsportaSelezionati()
    End Sub
    Private Sub MnuEsportaFiltrati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEsportaFiltrati.Click
        EsportaFiltrati()
    End Sub
    Sub EsportaSelezionati()
        If dgArticolo.RowCount <> 0 Then
            Dim QtaSelezionata As Integer
            Dim IDRecordSelezionato As Integer
            Dim conta As Integer
            For conta = 0 To dgArticolo.RowCount - 1 Step 1
                If (dgArticolo.Rows(conta).Cells("seleziona").Value IsNot DBNull.Value) _
                    AndAlso (dgArticolo.Rows(conta).Cells("seleziona").Value = True) Then
                    IDRecordSelezionato = dgArticolo.Rows(conta).Cells("IDArticolo").Value
                    'aggiungo il check=true all'elenco della select utile per la clausola where della variabile strCondizWhere nella query
                    ImpostSelect_True(IDRecordSelezionato)
                    QtaSelezionata = QtaSelezionata + 1
                End If
            Next
            If IDRecordSelezionato = 0 Then 'se non ho selezionato nessun articolo dalla datagridview
                MsgBox("Selezionare gli articoli cliccando sugli appositi check.", MsgBoxStyle.Information, "Nessun Articolo selezionato")
                Exit Sub
            End If
            Dim strSQLrub As String
            strSQLrub = Convert.ToString(intIDUtenteConnesso)
            Dim ImpostSelTrue As Boolean = True
            strCondizWhereSelezionati = "AND A." & _nomeCol & "  = '" & ImpostSelTrue & "'"
            strCondizWhere = strCondizWhereSelezionati
            AperturaForm.ApriEsportaArticoli(Me, DSTabArticoli_DaEsportare(strCondizWhere), QtaSelezionata, strCondizWhere)
        End If
    End Sub
    Sub EsportaFiltrati()
        If dgArticolo.RowCount <> 0 Then
            Dim QtaSelezionata As Integer
            QtaSelezionata = dgArticolo.RowCount
            strCondizWhere = strCondizWhereFiltrati
            AperturaForm.ApriEsportaArticoli(Me, DSTabArticoli_DaEsportare(strCondizWhere), QtaSelezionata, strCondizWhere)
        End If
    End Sub
    Sub StampaSelezionati()
        If dgArticolo.RowCount <> 0 Then
            Dim QtaSelezionata As Integer
            Dim IDRecordSelezionato As Integer
            Dim conta As Integer
            For conta = 0 To dgArticolo.RowCount - 1 Step 1
                If (dgArticolo.Rows(conta).Cells("seleziona").Value IsNot DBNull.Value) _
                    AndAlso (dgArticolo.Rows(conta).Cells("seleziona").Value = True) Then
                    IDRecordSelezionato = dgArticolo.Rows(conta).Cells("IDArticolo").Value
                    'aggiungo il check=true all'elenco della select utile per la clausola where della variabile strCondizWhere nella query
                    ImpostSelect_True(IDRecordSelezionato)
                    QtaSelezionata = QtaSelezionata + 1
                End If
            Next
            If IDRecordSelezionato = 0 Then 'se non ho selezionato nessun articolo dalla datagridview
                MsgBox("Selezionare gli articoli cliccando sugli appositi check.", MsgBoxStyle.Information, "Nessun Articolo selezionato")
                Exit Sub
            End If

            Dim strSQLrub As String
            strSQLrub = Convert.ToString(intIDUtenteConnesso)
            Dim ImpostSelTrue As Boolean = True
            strCondizWhereSelezionati = "AND A." & _nomeCol & "  = '" & ImpostSelTrue & "'"
            strCondizWhere = strCondizWhereSelezionati
            Dim QuantitàTotale As String = Convert.ToString(Me.txtTotQtaDisponibile.Text)
            Dim ValoreTotale As String = Convert.ToString(Me.txtTotValoreTotale.Text)
            Dim frm As New StampaElencoArt()
            frm.fd(Me.DSTabArticoli_DaEsportare(strCondizWhere), QuantitàTotale, ValoreTotale)
            frm.ShowDialog()
        End If

    End Sub
    Sub StampaFiltrati()
        If dgArticolo.RowCount <> 0 Then
            Dim QtaSelezionata As Integer
            QtaSelezionata = dgArticolo.RowCount
            strCondizWhere = strCondizWhereFiltrati
            Dim QuantitàTotale As String = Convert.ToString(Me.txtTotQtaDisponibile.Text)
            Dim ValoreTotale As String = Convert.ToString(Me.txtTotValoreTotale.Text)
            Dim frm As New StampaElencoArt()
            frm.fd(Me.DSTabArticoli_DaEsportare(strCondizWhere), QuantitàTotale, ValoreTotale)
            frm.ShowDialog()
        End If

    End Sub
    Private Sub lnkConfermaSelezionati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkConfermaSelezionati.Click
        IMpostaATrueLeRigheSelezionate()
    End Sub
    Private Sub lnkDeseleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkDeseleziona.Click
        IMpostaAFalseLeRigheSelezionate()
    End Sub
    Private Sub lnkSeleziona_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSeleziona.LinkClicked
        SelezionaTutti()
    End Sub
    Sub IMpostaAFalseLeRigheSelezionate()
        Dim strIDArt As String
        Try
            If dgArticolo.SelectedRows.Count = 0 Then Exit Sub
            Dim oRows As DataGridViewRow
            For Each oRows In dgArticolo.SelectedRows
                If oRows.Cells("seleziona").Value IsNot DBNull.Value Then
                    If Not oRows.Cells("seleziona").Value = False Then
                        oRows.Cells("seleziona").Value = False
                        Dim idArt As Integer = oRows.Cells("IDArticolo").Value
                        strIDArt = Convert.ToString(idArt)
                        oRows.DefaultCellStyle.BackColor = Color.White
                        CollectionArtInDoc.Remove(strIDArt)

                        cl._sql_comando(String.Format("UPDATE ARTICOLI SET {0} = 'False' WHERE IDArticolo = {1}", _nomeCol, idArt), "")
                    End If
                End If
            Next
            txtArtSelezionati.Text = CollectionArtInDoc.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Sub IMpostaATrueLeRigheSelezionate()
        Dim strIDArt As String
        Try
            If dgArticolo.SelectedRows.Count = 0 Then Exit Sub
            Dim oRows As DataGridViewRow
            For Each oRows In dgArticolo.SelectedRows
                If oRows.Cells("seleziona").Value Is DBNull.Value Then
                    oRows.Cells("seleziona").Value = True
                    Dim idArt As Integer = oRows.Cells("IDArticolo").Value
                    strIDArt = Convert.ToString(idArt)
                    CollectionArtInDoc.Add(idArt, strIDArt)
                    oRows.DefaultCellStyle.BackColor = Color.Yellow
                    cl._sql_comando(String.Format("UPDATE ARTICOLI SET {0} = 'True' WHERE IDArticolo = {1}", _nomeCol, idArt), "")
                ElseIf oRows.Cells("seleziona").Value = False Then
                    oRows.Cells("seleziona").Value = True

                    Dim idArt As Integer = oRows.Cells("IDArticolo").Value
                    strIDArt = Convert.ToString(idArt)
                    CollectionArtInDoc.Add(idArt, strIDArt)
                    oRows.DefaultCellStyle.BackColor = Color.Yellow

                    cl._sql_comando(String.Format("UPDATE ARTICOLI SET {0} = 'True' WHERE IDArticolo = {1}", _nomeCol, idArt), "")
                End If
            Next
            txtArtSelezionati.Text = CollectionArtInDoc.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Sub SelezionaTutti()
        Try
            Dim Riga As DataGridViewCell = dgArticolo.CurrentCell

            Dim intIDArt As Integer
            Dim strIDArt As String
            Dim n As Integer = 0

            If CollectionArtInDoc.Count > 0 Then
                Call DeselezionaTutti()
                Exit Sub
            End If

            CollectionArtInDoc.Clear()

            If dgArticolo.RowCount > 0 Then
                Attendere.Show()
            End If

            While n <> dgArticolo.RowCount
                dgArticolo.Rows(n).Cells("seleziona").Value = True 'visualizza il check

                intIDArt = dgArticolo.Item("IDArticolo", n).Value
                strIDArt = Convert.ToString(intIDArt)
                CollectionArtInDoc.Add(intIDArt, strIDArt)
                dgArticolo.Rows(n).DefaultCellStyle.BackColor = Color.Yellow

                cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'True' WHERE IDArticolo = '" & intIDArt & "'", "")

                n = n + 1
            End While

            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
                Me.Cursor = Cursors.Default
            End If

            txtArtSelezionati.Text = CollectionArtInDoc.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Sub DeselezionaTutti()
        Dim Riga As DataGridViewCell = dgArticolo.CurrentCell
        Dim n As Integer = 0
        Dim intIDArt As Integer
        Dim strIDArt As String

        CollectionArtInDoc.Clear()

        If dgArticolo.RowCount > 0 Then
            Attendere.Show()
        End If

        While n <> dgArticolo.RowCount
            dgArticolo.Rows(n).Cells("seleziona").Value = False 'NASCONDE il check

            intIDArt = dgArticolo.Item("IDArticolo", n).Value
            strIDArt = Convert.ToString(intIDArt)
            dgArticolo.Rows(n).DefaultCellStyle.BackColor = Color.White
            cl._sql_comando(String.Format("UPDATE ARTICOLI SET {0} = 'False' WHERE IDArticolo = {1}", _nomeCol, intIDArt), "")

            n = n + 1
        End While

        If VerificaFormAperto("Attendere") = True Then
            Attendere.Close()
            Me.Cursor = Cursors.Default
        End If

        txtArtSelezionati.Text = CollectionArtInDoc.Count

    End Sub
    Private Sub lnkSeleziona_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkSeleziona.MouseEnter
        lnkSeleziona.BackColor = Color.Yellow
    End Sub
    Private Sub lnkSeleziona_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkSeleziona.MouseLeave
        lnkSeleziona.BackColor = Color.Transparent
    End Sub
    Private Sub lnkConfermaSelezionati_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkConfermaSelezionati.MouseEnter
        lnkConfermaSelezionati.BackColor = Color.Yellow
    End Sub
    Private Sub lnkConfermaSelezionati_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkConfermaSelezionati.MouseLeave
        lnkConfermaSelezionati.BackColor = Color.Transparent
    End Sub
    Private Sub lnkDeseleziona_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkDeseleziona.MouseEnter
        lnkDeseleziona.BackColor = Color.Yellow
    End Sub
    Private Sub lnkDeseleziona_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkDeseleziona.MouseLeave
        lnkDeseleziona.BackColor = Color.Transparent
    End Sub
    Private Sub lnkDeselezionaTutti_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkDeselezionaTutti.MouseEnter
        lnkDeselezionaTutti.BackColor = Color.Yellow
    End Sub
    Private Sub lnkDeselezionaTutti_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkDeselezionaTutti.MouseLeave
        lnkDeselezionaTutti.BackColor = Color.Transparent
    End Sub
    Private Sub lnkAggiornaDatiProdotto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkAggiornaDatiProdotto.Click
        If dgArticolo.RowCount <> 0 Then

            If CollectionArtInDoc.Count = 0 Then
                MsgBox("Selezionare gli articoli cliccando sugli appositi check." & vbNewLine _
                       & "Oppure: " & vbNewLine _
                       & vbNewLine & "Cliccare su 'Seleziona' per impostare il segno di spunta solo sui prodotti selezionati in giallo con il mouse" _
                       & vbNewLine & vbNewLine & "Cliccare su 'Seleziona tutti' per selezionare / deselezionare i prodotto per le varie operazione", MsgBoxStyle.Information, "Nessun Articolo selezionato")
                Exit Sub
            End If
            If CollectionArtInDoc.Count > 1000 Then
                MsgBox("Sono stati selezionati troppi record! " & vbNewLine _
                       & "Il numero max di record selezionabili per questa operazione è 1000", MsgBoxStyle.Exclamation, "attenzione")
                Exit Sub
            ElseIf CollectionArtInDoc.Count > 1000 Then
                MsgBox("Sono stati selezionati più di " & CollectionArtInDoc.Count & " record " & vbNewLine _
                       & "L'operazione richiederà molto tempo", MsgBoxStyle.Information, "attenzione")

            ElseIf CollectionArtInDoc.Count > 100 Then
                MsgBox("Sono stati selezionati più di " & CollectionArtInDoc.Count & " record " & vbNewLine _
                       & "L'operazione richiederà un pò di tempo", MsgBoxStyle.Information, "attenzione")
            End If

            Dim frmAgg As New Form_AggiornaDatiProdotto
            frmAgg.Owner = Me
            frmAgg.CollElemSelezionati = CollectionArtInDoc
            frmAgg.ShowDialog()
        End If
    End Sub
    Private Sub btnImpostaCaratteriInDG_Click(sender As Object, e As EventArgs) Handles btnImpostaCaratteriInDG.Click
        Dim frm As New frmCarattereInDg
        frm.Owner = Me
        frm.ShowDialog()
        ImpostaFontEDimensioniInDg()
    End Sub
    Sub CreaColonnaSelect()
        dgArticolo.Columns("seleziona").DataPropertyName = _nomeCol
        If VerificaEsistColonnaInDB("ARTICOLI", _nomeCol) = 0 Then
            CreaColonnaInDB("ARTICOLI", _nomeCol, "bit NULL")
        End If
        cl._sql_comando("UPDATE ARTICOLI" _
                                    & " SET " & _nomeCol & " = 'False' " _
                                    & " WHERE " & _nomeCol & " = 'True' ", "")
    End Sub
    Sub ImpostSelect_True(intIDArt As Integer)

        cl._sql_comando("UPDATE ARTICOLI" _
                        & " SET " & _nomeCol & " = 'True' " _
                        & " WHERE IDArticolo ='" & intIDArt & "'", "")

    End Sub

End Class
