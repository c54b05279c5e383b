Imports System.Data.SqlClient
Imports GalsaNor.Mod_FunzioniSQL

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from txtIDAnagrafica when the registry data are copied into the document, and used as
    ''' the key of the ANAGRAFICA query in that step.
    ''' </summary>
    Dim intIDAnagrafica As Integer

    ''' <summary>
    ''' intElementoSel is cleared before the dialog opens. A non-zero value after ShowDialog is then
    ''' taken as the ID of the centre picked there, not one left over from an earlier pick.
    ''' </summary>
    Private Sub btnCentriDiCosto_Click(sender As Object, e As EventArgs) Handles btnCentriDiCosto.Click
        Try
            intElementoSel = 0
            Dim MyDlgCentriCosto As New DlgCentriDiCosto
            'With this Set to the parent form
            MyDlgCentriCosto.Owner = Me
            MyDlgCentriCosto.ShowDialog()
            ' The typed text is saved before the list is rebound, because replacing DataSource
            ' resets the combo's text and selection.
            Dim strCC As String = cmbCentriDiCosto.Text
            ' The list is reloaded so that centres added or changed in the dialog appear and
            ' SelectedValue can find the new ID.
            PopolaCentroDiCosto()
            ' With no pick, the earlier text is put back, or the box is cleared if it was empty.
            ' Otherwise the combo is positioned by ID through ValueMember.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strCC) = 0 Then
                    cmbCentriDiCosto.Text = Nothing
                Else
                    cmbCentriDiCosto.Text = strCC
                End If
            Else
                cmbCentriDiCosto.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every row of TabRifCodici with Oggetto 'CentriCosto' is bound to the combo. Users see
    ''' Descrizione, and SelectedValue returns the row's ID.
    ''' </summary>
    Sub PopolaCentroDiCosto()
        Dim strSql As String = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        Dim ds As DataSet = cl._DataSet(strSql, "TabRifCodici")
        With cmbCentriDiCosto
            .DataSource = ds.Tables("TabRifCodici")
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With
    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        ' Clearing the text leaves the bound list in place, so the user can pick again without a
        ' reload.
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    Private Sub lnkApriSkDestinatario_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkApriSkDestinatario.LinkClicked
        ' Both an empty box and the text "0" mean no party has been chosen yet, so no editor can
        ' be opened.
        If Len2(txtIDAnagrafica.Text) = 0 Or txtIDAnagrafica.Text = "0" Then
            MessageBoxAutoClose.Show("Selezionare un Nominativo dall'Archivio!", "Attenzione")
            Exit Sub
        End If
        Dim intAnag As Integer = txtIDAnagrafica.Text
        ' Documents of type 14 or 4 belong to suppliers and open the supplier editor. All other
        ' types open the customer editor, with the same ID in both cases.
        If intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Or intTipoDocumento = eTipoDoc.OrdineAlFornitore Then
            AperturaForm.ModificaFornitoreInDocumento(Me, intAnag)
        Else
            AperturaForm.ModificaClienteInDocumento(Me, intAnag)
        End If

        ' Saved before refreshing so that the name being edited can be restored when no ID
        ' applies.
        Dim txt As String = Trim(txtNomInModifica.Text)
        If Registra = True Then
            If intAnag = 0 Or intAnag = 0 Then
                'Svuoto tutto
                If Len2(txt) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = txt
                End If
            Else
                FiltraDatiCliente(intAnag)
            End If
        Else
            ' The panel with the blinking link replaces the normal update button only while the
            ' registry and the document disagree. Timer1 drives the blinking and is stopped as
            ' soon as they match again.
            If DatiAnagraficaModificati(intAnag) = True Then
                pan_AggiornaDatiAnagrafici.Visible = True
                Timer1.Start()
                btnAggiornaDatiAnagrafici.Visible = False
            Else
                pan_AggiornaDatiAnagrafici.Visible = False
                Timer1.Stop()
                btnAggiornaDatiAnagrafici.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blink phase toggled on each Timer1 tick. True paints the link red and False paints it blue.
    ''' </summary>
    Dim ew As Boolean

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The first tick comes at the timer's designer interval, and every later tick every 500
        ' ms. The link therefore changes colour twice a second, one full red-blue cycle per
        ' second.
        Timer1.Interval = 500
        Timer1.Enabled = True
        Timer1.Start()
        ew = Not ew
        If ew Then
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Red
        Else
            lnk_AggiornaDatiAnagrafica.LinkColor = Color.Blue
        End If
    End Sub
    ''' <summary>
    ''' The current registry record is compared field by field with the copy saved in TabDocumenti,
    ''' and the function returns True at the first difference. An empty txtIDDoc gives document ID
    ''' 0.
    ''' </summary>
    Public Function DatiAnagraficaModificati(intIDAnagrafica As Integer) As Boolean

        Dim intIDDocumento As Integer
        If Len2(txtIDDoc.Text) = 0 Then
            intIDDocumento = 0
        Else
            intIDDocumento = Convert.ToInt32(txtIDDoc.Text)
        End If
        Dim strRagSoc As String
        Dim strIndirizzo As String
        Dim strCittà As String
        Dim strProvincia As String
        Dim strCap As String
        Dim strNazione As String
        Dim strPIVA As String
        Dim strCodFisc As String
        Dim BoolIvaSospesa As Boolean
        Dim strCodDestinatario As String
        Dim strPEC As String

        Dim ds As New DataSet
        ' If the query returns several rows, each row overwrites the previous one, so the last
        ' row's values are compared. With no row the strings stay Nothing, and VB's <> treats
        ' Nothing as an empty string.
        ds = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDAnagrafica & "", "ANAGRAFICA")
        For nn As Integer = 0 To ds.Tables(0).Rows.Count - 1
            strRagSoc = ds.Tables(0).Rows(nn)("DescrizioneNominativo").ToString
            strIndirizzo = ds.Tables(0).Rows(nn)("Indirizzo").ToString
            strCittà = ds.Tables(0).Rows(nn)("Città").ToString
            strProvincia = ds.Tables(0).Rows(nn)("Provincia").ToString
            strCap = ds.Tables(0).Rows(nn)("Cap").ToString
            strNazione = ds.Tables(0).Rows(nn)("Nazione").ToString
            strPIVA = ds.Tables(0).Rows(nn)("Piva").ToString
            strCodFisc = ds.Tables(0).Rows(nn)("CodiceFiscale").ToString
            strCodDestinatario = ds.Tables(0).Rows(nn)("CodUfficioPA").ToString
            strPEC = ds.Tables(0).Rows(nn)("PEC").ToString
            ' Suspended VAT is read only for types 2 and 12, and DBNull counts as False. For every
            ' other type both sides are False, so this field can never report a change.
            If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then
                If ds.Tables(0).Rows(nn)("IvaSospesa") Is DBNull.Value Then
                    BoolIvaSospesa = False
                Else
                    BoolIvaSospesa = ds.Tables(0).Rows(nn)("IvaSospesa")
                End If
            Else
                BoolIvaSospesa = False
            End If
        Next

        Dim dss As New DataSet
        ' Same rule on the document side: if no TabDocumenti row is found, every _Doc value
        ' compares as empty. For example, a registry name "Rossi" against a missing document gives
        ' True.
        dss = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento & "", "TabDocumenti")
        Dim strRagSoc_Doc As String
        Dim strIndirizzo_Doc As String
        Dim strCittà_Doc As String
        Dim strProvincia_Doc As String
        Dim strCap_Doc As String
        Dim strNazione_Doc As String
        Dim strPIVA_Doc As String
        Dim strCodFisc_Doc As String
        Dim BoolIvaSospesa_Doc As Boolean
        For nn As Integer = 0 To dss.Tables(0).Rows.Count - 1
            strRagSoc_Doc = dss.Tables(0).Rows(nn)("RagSociale_Nominativo").ToString
            strIndirizzo_Doc = dss.Tables(0).Rows(nn)("Indirizzo").ToString
            strCittà_Doc = dss.Tables(0).Rows(nn)("Città").ToString
            strProvincia_Doc = dss.Tables(0).Rows(nn)("Provincia").ToString
            strCap_Doc = dss.Tables(0).Rows(nn)("Cap").ToString
            strNazione_Doc = dss.Tables(0).Rows(nn)("Nazione").ToString
            strPIVA_Doc = dss.Tables(0).Rows(nn)("Piva").ToString
            strCodFisc_Doc = dss.Tables(0).Rows(nn)("CodiceFiscale").ToString

            If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then
                If dss.Tables(0).Rows(nn)("IvaSospesa") Is DBNull.Value Then
                    BoolIvaSospesa_Doc = False
                Else
                    BoolIvaSospesa_Doc = dss.Tables(0).Rows(nn)("IvaSospesa")
                End If
            Else
                BoolIvaSospesa_Doc = False
            End If
        Next

        ' PEC and CodUfficioPA are not read from the document row. They are compared with what the
        ' form's text boxes show now, and the box values are trimmed while the registry values are
        ' not.
        Dim strcodDestinatario_anagrafica_attuale As String = Trim(txtCodiceDestinatario.Text)
        Dim strPEC_anagrafica_attuale As String = Trim(txtPEC.Text)
        ' The order of the checks only decides which difference ends the chain. The result is True
        ' if any one field differs. The comparisons are exact and case sensitive, so "Roma" and
        ' "ROMA" count as a change.
        If strRagSoc <> strRagSoc_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strIndirizzo <> strIndirizzo_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strCittà <> strCittà_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strProvincia <> strProvincia_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strCap <> strCap_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strNazione <> strNazione_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strPIVA <> strPIVA_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strCodFisc <> strCodFisc_Doc Then
            DatiAnagraficaModificati = True
        ElseIf strPEC <> strPEC_anagrafica_attuale Then
            DatiAnagraficaModificati = True
        ElseIf strCodDestinatario <> strcodDestinatario_anagrafica_attuale Then
            DatiAnagraficaModificati = True
        ElseIf BoolIvaSospesa <> BoolIvaSospesa_Doc Then
            DatiAnagraficaModificati = True
        Else
            DatiAnagraficaModificati = False
        End If
    End Function

    ''' <summary>
    ''' Copies the party's current registry data into the saved document row and into the form's
    ''' fields, then hides the alert. txtIDAnagrafica must hold a number, because Convert.ToInt32 is
    ''' applied to it directly.
    ''' </summary>
    Private Sub lnk_AggiornaDatiAnagrafica_Click(sender As Object, e As EventArgs) Handles lnk_AggiornaDatiAnagrafica.Click
        Dim intIDDocumento As Integer
        If Len2(txtIDDoc.Text) = 0 Then
            intIDDocumento = 0
        Else
            intIDDocumento = Convert.ToInt32(txtIDDoc.Text)
        End If
        intIDAnagrafica = Convert.ToInt32(txtIDAnagrafica.Text)
        Dim strRagSoc As String
        Dim strIndirizzo As String
        Dim strCittà As String
        Dim strProvincia As String
        Dim strCap As String
        Dim strNazione As String
        Dim strPIVA As String
        Dim strCodFisc As String
        Dim BoolIvaSospesa As Boolean
        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDAnagrafica & "", "ANAGRAFICA")
        ' All of the work, including the update, the field refresh and the message, happens inside
        ' this loop. If the ID has no registry row, nothing is written and no message appears.
        For nn As Integer = 0 To ds.Tables(0).Rows.Count - 1
            strRagSoc = ds.Tables(0).Rows(nn)("DescrizioneNominativo").ToString
            strIndirizzo = ds.Tables(0).Rows(nn)("Indirizzo").ToString
            strCittà = ds.Tables(0).Rows(nn)("Città").ToString
            strProvincia = ds.Tables(0).Rows(nn)("Provincia").ToString
            strCap = ds.Tables(0).Rows(nn)("Cap").ToString
            strNazione = ds.Tables(0).Rows(nn)("Nazione").ToString
            strPIVA = ds.Tables(0).Rows(nn)("Piva").ToString
            strCodFisc = ds.Tables(0).Rows(nn)("CodiceFiscale").ToString
            If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then
                If ds.Tables(0).Rows(nn)("IvaSospesa") Is DBNull.Value Then
                    BoolIvaSospesa = False
                Else
                    BoolIvaSospesa = ds.Tables(0).Rows(nn)("IvaSospesa")
                End If
            Else
                BoolIvaSospesa = False
            End If
            ' The registry values go in as parameters. The document ID comes from Convert.ToInt32,
            ' so only an integer can reach the WHERE clause. PEC and CodUfficioPA are not part of
            ' this update.
            Dim SQLUpdate As String = "UPDATE TabDocumenti SET [RagSociale_Nominativo] = @RagSociale_Nominativo ,[Indirizzo] = @Indirizzo ,[Città] = @Città ,[Provincia] = @Provincia ,[Cap] = @Cap ,[Nazione] = @Nazione ,[Piva] = @Piva ,[CodiceFiscale] = @CodiceFiscale ,[IvaSospesa] = @IvaSospesa  WHERE IDDocumento = " & intIDDocumento & ""
            Using cn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim cmd As New SqlCommand(SQLUpdate, cn)
                cmd.Parameters.AddWithValue("@RagSociale_Nominativo", strRagSoc)
                cmd.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
                cmd.Parameters.AddWithValue("@Città", strCittà)
                cmd.Parameters.AddWithValue("@Provincia", strProvincia)
                cmd.Parameters.AddWithValue("@Cap", strCap)
                cmd.Parameters.AddWithValue("@Nazione", strNazione)
                cmd.Parameters.AddWithValue("@Piva", strPIVA)
                cmd.Parameters.AddWithValue("@CodiceFiscale", strCodFisc)
                cmd.Parameters.AddWithValue("@IvaSospesa", BoolIvaSospesa)
                ' Opening the connection and running the query are inside the Try, so a database
                ' error is shown as a message. The form fields are still overwritten below.
                Try
                    cn.Open()
                    Dim nRowsInserted As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", nRowsInserted)
                    cn.Close()
                Catch ex As Exception
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                End Try
            End Using
            ' The form shows trimmed copies, while the database keeps the untrimmed values. The
            ' comparison in DatiAnagraficaModificati reads both sides from the database, so the
            ' trimming does not affect it.
            txtRagSoc_D.Text = Trim(strRagSoc)
            txtIndirizzo_D.Text = Trim(strIndirizzo)
            txtCittà_D.Text = Trim(strCittà)
            txtProvincia_D.Text = Trim(strProvincia)
            txtCap_D.Text = Trim(strCap)
            cmbNazione_D.Text = Trim(strNazione)
            txtPIVA_D.Text = Trim(strPIVA)
            txtCF_D.Text = Trim(strCodFisc)
            opzIvaSospesa.Checked = BoolIvaSospesa
            txtNomInModifica.Text = Trim(strRagSoc)
            Dim intID As Integer
            Dim strCodISO As String
            If Len2(txtIDAnagrafica.Text) = 0 Then
                intID = 0
            Else
                intID = txtIDAnagrafica.Text
            End If

            ' Reloading PEC and CodUfficioPA into the text boxes makes the two comparisons in
            ' DatiAnagraficaModificati that read these boxes match the registry again.
            txtCodiceDestinatario.Text = Trim(cl.sqlScalar_str("SELECT CodUfficioPA FROM ANAGRAFICA WHERE IDAnagrafica = " & intID).ToString)
            txtPEC.Text = Trim(cl.sqlScalar_str("SELECT PEC FROM ANAGRAFICA WHERE IDAnagrafica = " & intID).ToString)
            ' The country's ISO code is looked up by its exact description. The name passes
            ' through Apici before it goes inside the quoted SQL literal.
            strCodISO = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione ='" & Apici(strNazione) & "'"))
            txtCodNazione_Committente.Text = strCodISO

            ' Reverses what lnkApriSkDestinatario does when it finds a difference: the panel is
            ' hidden, blinking stops and the normal button comes back.
            pan_AggiornaDatiAnagrafici.Visible = False
            Timer1.Stop()
            btnAggiornaDatiAnagrafici.Visible = True
            MessageBoxAutoClose.Show("Dati Anagrafici modificati nel documento", "Attenzione")
        Next
    End Sub

    ''' <summary>
    ''' Sums the package column over every grid row and writes the total to txtNumColli, whatever
    ''' the state of opzCalcolaColliAut. For example, rows with 2, 0 and 1.5 packages give 3.5.
    ''' </summary>
    Private Sub btnCalcolaNColli_Click(sender As Object, e As EventArgs) Handles btnCalcolaNColli.Click
        If dgDettagli.RowCount = 0 Then Exit Sub
        ' Declared as Single so that fractional counts are kept. The text written to txtNumColli
        ' follows the current culture's decimal separator, so 3.5 shows as "3,5" on an Italian
        ' system.
        Dim intNumeroColli As Single = 0
        Dim intIDArticolo As Integer
        For Y As Integer = 0 To dgDettagli.RowCount - 1

            intIDArticolo = dgDettagli.Item(nCol_IDarticolo, Y).Value

            ' Only zero values are skipped. A value CSng cannot convert stops the loop with an
            ' exception.
            If CSng(dgDettagli.Item(ncol_NumColli, Y).Value) <> 0 Then
                intNumeroColli += dgDettagli.Item(ncol_NumColli, Y).Value
            End If
        Next
        txtNumColli.Text = intNumeroColli
    End Sub
    ''' <summary>
    ''' Same sum as btnCalcolaNColli_Click, but only when opzCalcolaColliAut is checked. Otherwise
    ''' txtNumColli keeps any value the user typed.
    ''' </summary>
    Public Sub CalcNumColli()
        If dgDettagli.RowCount = 0 Then Exit Sub
        Dim intNumeroColli As Single = 0
        Dim intIDArticolo As Integer
        If opzCalcolaColliAut.Checked = True Then
            For Y As Integer = 0 To dgDettagli.RowCount - 1

                intIDArticolo = dgDettagli.Item(nCol_IDarticolo, Y).Value

                If CSng(dgDettagli.Item(ncol_NumColli, Y).Value) <> 0 Then
                    intNumeroColli += dgDettagli.Item(ncol_NumColli, Y).Value
                End If
            Next
            txtNumColli.Text = intNumeroColli
        End If
    End Sub

    Private Sub txtCF_D_TextChanged(sender As Object, e As EventArgs) Handles txtCF_D.TextChanged

    End Sub

    ''' <summary>
    ''' Checked already holds the new state when Click fires, because the CheckBox toggles itself
    ''' first. The label therefore always matches the box, and the totals are recalculated through
    ''' CalcoloTotali after each toggle.
    ''' </summary>
    Private Sub opzIvaSospesa_Click(sender As Object, e As EventArgs) Handles opzIvaSospesa.Click
        If opzIvaSospesa.Checked = True Then
            lblSplitPayment.Visible = True
        Else
            lblSplitPayment.Visible = False
        End If
        CalcoloTotali()
    End Sub

End Class
