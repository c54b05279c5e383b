' Windows form for managing user accounts: it creates, loads, edits and deletes a user along with
' 38 permission check boxes and an optional associated warehouse. Permissions move to and from the
' database as a positional string of '0' and '1' characters. btnInserisci_Click builds that string
' and FiltraDati decodes it, so both must keep the same check-box order. The Registra field picks
' the save mode: Nuovo and a completed delete set it to True (insert), while loading a user or
' finishing an insert sets it to False (update). Users are found either through two combos bound
' to the UTENTI table or through a selection form that returns its choice in
' VariabiliGlobali.intElementoSel, and IDUtente 1 gets locked permission groups and cannot be
' deleted.
Imports System.Text

Public Class Form_Utenti

#Region "Variabili"
    ''' <summary>
    ''' Save mode read by btnInserisci_Click: True inserts a new user, False updates the user whose
    ''' ID is in txtIDUtente2.
    ''' </summary>
    Dim Registra As Boolean
    ''' <summary>
    ''' Result of the last verificaInserimento call; btnInserisci_Click stops before any database
    ''' call while it is False.
    ''' </summary>
    Dim campiOK As Boolean
    Dim intVerificaEsistenza As Integer
    Dim CodiceEsistente As Boolean
    Dim intCatAgente As Integer
    Dim sqlVL As String
    Dim strNominativo As String

#End Region


#Region "Generali"

    ''' <summary>
    ''' Clears the user-name combo again once the form is on screen, so binding a DataSource, which
    ''' selects the first row, does not leave a user name showing in the search box.
    ''' </summary>
    Private Sub Form_Utenti_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        cmbUsername.Text = Nothing
    End Sub

    ''' <summary>
    ''' PulisciCampi empties identity, note, password and warehouse fields on close; most permission
    ''' boxes are not touched by it.
    ''' </summary>
    Private Sub Form_Utenti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        PulisciCampi()
    End Sub
    ''' <summary>
    ''' Order matters: both search combos are bound first, then the text they auto-select is
    ''' cleared, and Nuovo finally puts the form in insert mode with every permission unchecked.
    ''' </summary>
    Private Sub Form_Utenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma

        PopolaNominativo()
        PopolaUsername()
        cmbNominativo.Text = Nothing
        cmbUsername.Text = Nothing
        Nuovo()

    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnCloseArt_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the typed password into lblPassInserita; txtPassword_TextChanged does the same for
    ''' changes not made by typing.
    ''' </summary>
    Private Sub txtPassword_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyUp
        lblPassInserita.Text = txtPassword.Text

    End Sub
    ''' <summary>
    ''' A user click on the administrator box switches the permission panel between administrator
    ''' mode and individual permissions.
    ''' </summary>
    Private Sub opzAmministratore_Click(sender As Object, e As EventArgs) Handles opzAmministratore.Click

        SelezionaOpzAmministratore()


    End Sub

#End Region
#Region "Registrazione"
    ''' <summary>
    ''' Checks the two mandatory fields in order, user name then password. At the first empty one it
    ''' warns, focuses that box, sets campiOK to False and returns; otherwise campiOK becomes True.
    ''' A field counts as empty when VerificaLunghezzaNulla.Len2 reports zero for it.
    ''' </summary>
    Sub verificaInserimento()
        If VerificaLunghezzaNulla.Len2(txtUserName.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire La Username.")
            txtUserName.Focus()
            campiOK = False
            Exit Sub

        ElseIf VerificaLunghezzaNulla.Len2(txtPassword.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire La Password.")
            txtPassword.Focus()
            campiOK = False
            Exit Sub
        End If
        campiOK = True
    End Sub

    Private Sub txtIDUtente_GotFocus(sender As Object, e As EventArgs)
        VariabiliGlobali.YellowColor(txtIDUtente2)
    End Sub

    Private Sub txtIDUtente_LostFocus(sender As Object, e As EventArgs)
        VariabiliGlobali.WhiteColor(txtIDUtente2)
    End Sub
    Private Sub btnSelUtenti_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Puts the form in insert mode. PulisciCampi runs first because it re-enables panPrivilegi and
    ''' shows grp_MagAssociato. The explicit deselect follows because PulisciCampi unchecks only two
    ''' permission boxes. Registra is set last so the next save inserts.
    ''' </summary>
    Sub Nuovo()
        PulisciCampi()
        DeselezionaTUttiIPrivilegi()
        abilitaCampi()
        AzzeraVariabili()
        Me.btnInserisci.Text = "Salva"
        TabUtenti.SelectedIndex = 0
        txtUserName.Focus()
        Registra = True
    End Sub

    ''' <summary>
    ''' Resets identity, note, password and warehouse fields and unchecks only the administrator and
    ''' settings options. It also undoes the administrator-mode layout by re-enabling panPrivilegi
    ''' and showing grp_MagAssociato again.
    ''' </summary>
    Sub PulisciCampi()
        lblUtente.Text = Nothing

        txtIDUtente2.Clear()
        txtNominativo.Clear()
        txtNote.Clear()
        opzSospendiAccount.Checked = False
        txtUserName.Clear()
        txtPassword.Clear()
        lblPassInserita.Text = Nothing

        opzAmministratore.Checked = False
        opzImpostazioni.Checked = False
        txtIDMagazzinoAssoc.Text = Nothing
        txtMagazzino.Text = Nothing

        panPrivilegi.Enabled = True

        grp_MagAssociato.Visible = True

        cmbUsername.Text = Nothing
    End Sub
    Sub AzzeraVariabili()

    End Sub
    ''' <summary>
    ''' Overwrites the Code column of one UTENTI row with strCode followed by 'ID' and the user ID;
    ''' for strCode '1010' and strIDUtente '7' the stored value is '1010ID7'. Both values are sent
    ''' as command parameters, and a Nothing ID is sent as an empty string.
    ''' </summary>
    Sub SQL_AggiornaCodeConIDUtente(ByVal strCode As String, ByVal strIDUtente As String)
        Dim c As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        c.Open()
        Dim richiestaSql As String
        Dim risultato As String
        Dim Text As String = strCode & "ID" & strIDUtente

        richiestaSql = "UPDATE UTENTI SET Code = @Code WHERE IDUtente = @IDUtente"

        Dim dr As SqlClient.SqlDataReader
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(richiestaSql, c)
        cmd.Parameters.AddWithValue("@Code", Text)
        cmd.Parameters.AddWithValue("@IDUtente", If(strIDUtente, String.Empty))
        dr = cmd.ExecuteReader
        c.Close()

    End Sub
    Private Sub txtUserName_GotFocus(sender As Object, e As EventArgs) Handles txtUserName.GotFocus
        VariabiliGlobali.YellowColor(txtUserName)


    End Sub

    Private Sub txtUserName_LostFocus(sender As Object, e As EventArgs) Handles txtUserName.LostFocus
        VariabiliGlobali.WhiteColor(txtUserName)

    End Sub

    Private Sub txtPassword_GotFocus(sender As Object, e As EventArgs) Handles txtPassword.GotFocus
        VariabiliGlobali.YellowColor(txtPassword)

    End Sub

    Private Sub txtPassword_LostFocus(sender As Object, e As EventArgs) Handles txtPassword.LostFocus
        VariabiliGlobali.WhiteColor(txtPassword)

    End Sub
    ''' <summary>
    ''' Loads one user by ID into the form and switches it to update mode. All fields are cleared
    ''' first, then each returned row fills the controls. With no matching row the form stays blank,
    ''' but Registra still becomes False and the save button still reads 'Salva modifiche'.
    ''' </summary>
    Private Sub FiltraDati(ByVal intIDUtente As Integer)

        PulisciCampi()

        Dim DsTabUtenti As DataSet = Mod_SQL_UTENTI.SQL_DSTabUTENTI(" WHERE IDUtente ='" & intIDUtente & "'", Nothing)
        Dim strCode As String

        For i = 0 To DsTabUtenti.Tables(0).Rows.Count - 1
            ' The nullable columns (last access date, warehouse, suspension flag) are checked
            ' against DBNull first; a null leaves the control empty or unchecked.
            If DsTabUtenti.Tables(0).Rows(i)("DataUltimoAccesso") Is System.DBNull.Value Then
                txtDataUltimoAccesso.Text = Nothing
            Else
                txtDataUltimoAccesso.Text = DsTabUtenti.Tables(0).Rows(i)("DataUltimoAccesso")
            End If

            If DsTabUtenti.Tables(0).Rows(i)("IDMagazzino") Is System.DBNull.Value Then
                txtMagazzino.Text = Nothing
                txtIDMagazzinoAssoc.Text = Nothing
            Else

                ' When a warehouse ID is present, its name is fetched separately from
                ' TabMagazzini, using the ID converted to Int32.
                txtIDMagazzinoAssoc.Text = DsTabUtenti.Tables(0).Rows(i)("IDMagazzino")
                txtMagazzino.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Magazzino From TabMagazzini Where IDMagazzino ='" & Convert.ToInt32(txtIDMagazzinoAssoc.Text) & "'")
            End If
            txtIDUtente2.Text = DsTabUtenti.Tables(0).Rows(i)("IDUtente")
            ' IDUtente 1 is the protected account: its administrator box is locked, every
            ' permission group is disabled and the warehouse group is hidden. Any other user gets
            ' the groups enabled again.
            If DsTabUtenti.Tables(0).Rows(i)("IDUtente") = 1 Then
                opzAmministratore.Enabled = False
                disabilitaPerAmministratore()
            Else
                opzAmministratore.Enabled = True
                abilitaCampi()
            End If
            txtNominativo.Text = DsTabUtenti.Tables(0).Rows(i)("Nominativo").ToString
            txtUserName.Text = DsTabUtenti.Tables(0).Rows(i)("NomeUtente").ToString
            ' The stored password is shown both in the text box and as readable text in
            ' lblPassInserita.
            txtPassword.Text = DsTabUtenti.Tables(0).Rows(i)("Password").ToString
            lblPassInserita.Text = DsTabUtenti.Tables(0).Rows(i)("Password").ToString
            txtNote.Text = DsTabUtenti.Tables(0).Rows(i)("Note").ToString
            If DsTabUtenti.Tables(0).Rows(i)("SospendiAccount") Is System.DBNull.Value Then
                opzSospendiAccount.Checked = False
            Else
                opzSospendiAccount.Checked = DsTabUtenti.Tables(0).Rows(i)("SospendiAccount")
            End If


            ' The Administrator column is assigned straight to Checked, so it must hold a value
            ' convertible to Boolean.
            opzAmministratore.Checked = DsTabUtenti.Tables(0).Rows(i)("Administrator")
            ' Code holds one character per permission, and after trimming, character x drives
            ' check box x below. For example, '10001…' checks Clienti (0) and Agenti (4) and
            ' unchecks Fornitori, Articoli and Utenti (1 to 3).
            strCode = Trim(DsTabUtenti.Tables(0).Rows(i)("Code"))

            Dim lunghezza As Integer = strCode.Length

            ' Only positions present in the string are visited, and any character other than '1'
            ' unchecks its box. If the string is shorter than 38, the remaining boxes keep their
            ' earlier state; characters past position 37 are ignored.
            For x As Integer = 0 To lunghezza - 1

                Dim sCarattereCode As String = strCode.Substring(x, 1)

                ' Positions 0 to 37 follow the exact order in which btnInserisci_Click appends the
                ' bits. That order is not the visual grouping used in SelezionaTuttiPrivilegi: the
                ' table options take 31 to 36, after the accounting options at 26 to 30.
                Select Case x

                    Case 0
                        If sCarattereCode = "1" Then
                            opzClienti.Checked = True
                        Else
                            opzClienti.Checked = False
                        End If

                    Case 1
                        If sCarattereCode = "1" Then
                            opzFornitori.Checked = True
                        Else
                            opzFornitori.Checked = False
                        End If
                    Case 2
                        If sCarattereCode = "1" Then
                            opzArticoli.Checked = True
                        Else
                            opzArticoli.Checked = False
                        End If

                    Case 3
                        If sCarattereCode = "1" Then
                            opzUtenti.Checked = True
                        Else
                            opzUtenti.Checked = False
                        End If

                    Case 4
                        If sCarattereCode = "1" Then
                            opzAgenti.Checked = True
                        Else
                            opzAgenti.Checked = False
                        End If
                    Case 5
                        If sCarattereCode = "1" Then
                            opzFattVendita.Checked = True
                        Else
                            opzFattVendita.Checked = False
                        End If
                    Case 6
                        If sCarattereCode = "1" Then
                            opzPrevVendita.Checked = True
                        Else
                            opzPrevVendita.Checked = False
                        End If
                    Case 7
                        If sCarattereCode = "1" Then
                            opzDDTVendita.Checked = True
                        Else
                            opzDDTVendita.Checked = False
                        End If
                    Case 8
                        If sCarattereCode = "1" Then
                            opzDDtDaFornitore.Checked = True
                        Else
                            opzDDtDaFornitore.Checked = False
                        End If
                    Case 9
                        If sCarattereCode = "1" Then
                            opzRegFattCarico.Checked = True
                        Else
                            opzRegFattCarico.Checked = False
                        End If
                    Case 10
                        If sCarattereCode = "1" Then
                            opzRegFattFOrnitore.Checked = True
                        Else
                            opzRegFattFOrnitore.Checked = False
                        End If
                    Case 11
                        If sCarattereCode = "1" Then
                            opzOrdiniVendita.Checked = True
                        Else
                            opzOrdiniVendita.Checked = False
                        End If
                    Case 12
                        If sCarattereCode = "1" Then
                            opzOrdiniAcquisto.Checked = True
                        Else
                            opzOrdiniAcquisto.Checked = False
                        End If
                    Case 13
                        If sCarattereCode = "1" Then
                            opzVenditaBanco.Checked = True
                        Else
                            opzVenditaBanco.Checked = False
                        End If
                    Case 14
                        If sCarattereCode = "1" Then
                            opzNotaAccredito.Checked = True
                        Else
                            opzNotaAccredito.Checked = False
                        End If
                    Case 15
                        If sCarattereCode = "1" Then
                            opzRicFiscale.Checked = True
                        Else
                            opzRicFiscale.Checked = False
                        End If
                    Case 16
                        If sCarattereCode = "1" Then
                            opzMovimenti.Checked = True
                        Else
                            opzMovimenti.Checked = False
                        End If
                    Case 17
                        If sCarattereCode = "1" Then
                            opzInventario.Checked = True
                        Else
                            opzInventario.Checked = False
                        End If
                    Case 18
                        If sCarattereCode = "1" Then
                            opzSpostaMerci.Checked = True
                        Else
                            opzSpostaMerci.Checked = False
                        End If
                    Case 19
                        If sCarattereCode = "1" Then
                            opzCarico.Checked = True
                        Else
                            opzCarico.Checked = False
                        End If

                    Case 20
                        If sCarattereCode = "1" Then
                            opzScarico.Checked = True
                        Else
                            opzScarico.Checked = False
                        End If

                    Case 21
                        If sCarattereCode = "1" Then
                            opzImpostazioni.Checked = True
                        Else
                            opzImpostazioni.Checked = False
                        End If
                    Case 22
                        If sCarattereCode = "1" Then
                            opzModificaPrezzi.Checked = True
                        Else
                            opzModificaPrezzi.Checked = False
                        End If
                    Case 23
                        If sCarattereCode = "1" Then
                            opzElencoProvvigioni.Checked = True
                        Else
                            opzElencoProvvigioni.Checked = False
                        End If
                    Case 24
                        If sCarattereCode = "1" Then
                            opzInvioEmail.Checked = True
                        Else
                            opzInvioEmail.Checked = False
                        End If
                    Case 25
                        If sCarattereCode = "1" Then
                            opzMemo.Checked = True
                        Else
                            opzMemo.Checked = False
                        End If

                    Case 26
                        If sCarattereCode = "1" Then
                            opzPrimaNotaContabile.Checked = True
                        Else
                            opzPrimaNotaContabile.Checked = False
                        End If

                    Case 27
                        If sCarattereCode = "1" Then
                            opzPrimaNotaIva.Checked = True
                        Else
                            opzPrimaNotaIva.Checked = False
                        End If

                    Case 28
                        If sCarattereCode = "1" Then
                            opzScadenzarioIVA.Checked = True
                        Else
                            opzScadenzarioIVA.Checked = False
                        End If

                    Case 29
                        If sCarattereCode = "1" Then
                            opzGestPagClienti.Checked = True
                        Else
                            opzGestPagClienti.Checked = False
                        End If
                    Case 30
                        If sCarattereCode = "1" Then
                            opzGestPagamFornitori.Checked = True
                        Else
                            opzGestPagamFornitori.Checked = False
                        End If
                    Case 31
                        If sCarattereCode = "1" Then
                            opzTabAliqIva.Checked = True
                        Else
                            opzTabAliqIva.Checked = False
                        End If

                    Case 32
                        If sCarattereCode = "1" Then
                            opzTabModPagamenti.Checked = True
                        Else
                            opzTabModPagamenti.Checked = False
                        End If

                    Case 33
                        If sCarattereCode = "1" Then
                            opzTabElencoBanche.Checked = True
                        Else
                            opzTabElencoBanche.Checked = False
                        End If

                    Case 34
                        If sCarattereCode = "1" Then
                            opzTabTipologiaConti.Checked = True
                        Else
                            opzTabTipologiaConti.Checked = False
                        End If

                    Case 35
                        If sCarattereCode = "1" Then
                            opzTabMagazzini.Checked = True
                        Else
                            opzTabMagazzini.Checked = False
                        End If

                    Case 36
                        If sCarattereCode = "1" Then
                            opzTabDescrListini.Checked = True
                        Else
                            opzTabDescrListini.Checked = False
                        End If

                    Case 37
                        If sCarattereCode = "1" Then
                            opzGestPlanning.Checked = True
                        Else
                            opzGestPlanning.Checked = False
                        End If

                End Select



            Next

        Next
        ' Reached even when no row matched, so every lookup leaves the form in update mode.
        Registra = False
        Me.btnInserisci.Text = "Salva" & vbCrLf & "modifiche"

    End Sub

    Private Sub cmbNominativo_GotFocus(sender As Object, e As EventArgs) Handles cmbNominativo.GotFocus
        VariabiliGlobali.YellowColor(cmbNominativo)
    End Sub

    Private Sub cmbNominativo_LostFocus(sender As Object, e As EventArgs) Handles cmbNominativo.LostFocus
        VariabiliGlobali.WhiteColor(cmbNominativo)
    End Sub

    Private Sub cmbUsername_GotFocus(sender As Object, e As EventArgs) Handles cmbUsername.GotFocus
        VariabiliGlobali.YellowColor(cmbUsername)
    End Sub

    Private Sub cmbUsername_LostFocus(sender As Object, e As EventArgs) Handles cmbUsername.LostFocus
        VariabiliGlobali.WhiteColor(cmbUsername)
    End Sub
    Private Sub LinkDisattivaTutto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkDisattivaTutto.LinkClicked
        DeselezionaTUttiIPrivilegi()
    End Sub

    Private Sub LinkSelezionaTutto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkSelezionaTutto.LinkClicked
        SelezionaTuttiPrivilegi()
    End Sub

    ''' <summary>
    ''' Checks all 38 permission boxes; used by the select-all link and by administrator mode. A new
    ''' permission box has to be added here, in DeselezionaTUttiIPrivilegi, in the bit builder of
    ''' btnInserisci_Click and in the Select Case of FiltraDati, at the same position in each.
    ''' </summary>
    Sub SelezionaTuttiPrivilegi()
        opzClienti.Checked = True
        opzFornitori.Checked = True
        opzArticoli.Checked = True
        opzUtenti.Checked = True
        opzAgenti.Checked = True

        opzTabAliqIva.Checked = True
        opzTabModPagamenti.Checked = True
        opzTabElencoBanche.Checked = True
        opzTabTipologiaConti.Checked = True
        opzTabMagazzini.Checked = True
        opzTabDescrListini.Checked = True

        opzFattVendita.Checked = True
        opzPrevVendita.Checked = True
        opzDDTVendita.Checked = True
        opzDDtDaFornitore.Checked = True
        opzRegFattCarico.Checked = True
        opzRegFattFOrnitore.Checked = True
        opzOrdiniVendita.Checked = True
        opzOrdiniAcquisto.Checked = True
        opzVenditaBanco.Checked = True
        opzNotaAccredito.Checked = True
        opzRicFiscale.Checked = True

        opzMovimenti.Checked = True
        opzInventario.Checked = True
        opzSpostaMerci.Checked = True
        opzCarico.Checked = True
        opzScarico.Checked = True

        opzImpostazioni.Checked = True
        opzModificaPrezzi.Checked = True
        opzElencoProvvigioni.Checked = True
        opzInvioEmail.Checked = True
        opzMemo.Checked = True

        opzPrimaNotaContabile.Checked = True
        opzPrimaNotaIva.Checked = True
        opzScadenzarioIVA.Checked = True
        opzGestPagClienti.Checked = True
        opzGestPagamFornitori.Checked = True
        opzGestPlanning.Checked = True
    End Sub
    ''' <summary>
    ''' Unchecks the same 38 boxes that SelezionaTuttiPrivilegi checks.
    ''' </summary>
    Sub DeselezionaTUttiIPrivilegi()
        opzClienti.Checked = False
        opzFornitori.Checked = False
        opzArticoli.Checked = False
        opzUtenti.Checked = False
        opzAgenti.Checked = False

        opzTabAliqIva.Checked = False
        opzTabModPagamenti.Checked = False
        opzTabElencoBanche.Checked = False
        opzTabTipologiaConti.Checked = False
        opzTabMagazzini.Checked = False
        opzTabDescrListini.Checked = False

        opzFattVendita.Checked = False
        opzPrevVendita.Checked = False
        opzDDTVendita.Checked = False
        opzDDtDaFornitore.Checked = False
        opzRegFattCarico.Checked = False
        opzRegFattFOrnitore.Checked = False
        opzOrdiniVendita.Checked = False
        opzOrdiniAcquisto.Checked = False
        opzVenditaBanco.Checked = False
        opzNotaAccredito.Checked = False
        opzRicFiscale.Checked = False

        opzMovimenti.Checked = False
        opzInventario.Checked = False
        opzSpostaMerci.Checked = False
        opzCarico.Checked = False
        opzScarico.Checked = False

        opzImpostazioni.Checked = False
        opzModificaPrezzi.Checked = False
        opzElencoProvvigioni.Checked = False
        opzInvioEmail.Checked = False
        opzMemo.Checked = False

        opzPrimaNotaContabile.Checked = False
        opzPrimaNotaIva.Checked = False
        opzScadenzarioIVA.Checked = False
        opzGestPagClienti.Checked = False
        opzGestPagamFornitori.Checked = False
        opzGestPlanning.Checked = False
    End Sub
    Private Sub SelezionaOpzAmministratore()

        ' Leaving administrator mode: the panel is enabled and cleared. If a user is loaded, its
        ' stored permissions are reloaded through FiltraDati. The box is then forced back to
        ' unchecked, because FiltraDati copies the stored Administrator flag into it.
        If opzAmministratore.Checked = False Then
            panPrivilegi.Enabled = True

            DeselezionaTUttiIPrivilegi()
            LinkDisattivaTutto.Enabled = True
            LinkSelezionaTutto.Enabled = True

            Dim intIDutente As Integer
            ' An empty ID field means no saved user is loaded (insert mode), so there is nothing
            ' to reload.
            If VerificaLunghezzaNulla.Len2(txtIDUtente2.Text) = 0 Then intIDutente = 0 Else intIDutente = txtIDUtente2.Text

            If intIDutente <> 0 Then
                FiltraDati(intIDutente)
                opzAmministratore.Checked = False
            End If
            Exit Sub

        Else
            ' Entering administrator mode: every permission is checked and the panel and both
            ' links are locked, so a save writes a string of 38 ones. The associated warehouse is
            ' cleared too.
            panPrivilegi.Enabled = False
            SelezionaTuttiPrivilegi()

            LinkDisattivaTutto.Enabled = False
            LinkSelezionaTutto.Enabled = False
            txtIDMagazzinoAssoc.Text = Nothing
            txtMagazzino.Text = Nothing


            Dim intIDutente As Integer

            If VerificaLunghezzaNulla.Len2(txtIDUtente2.Text) = 0 Then Exit Sub Else intIDutente = txtIDUtente2.Text

        End If

    End Sub


    ''' <summary>
    ''' Keeps lblPassInserita equal to the password on every change, including changes made from
    ''' code.
    ''' </summary>
    Private Sub txtPassword_TextChanged(sender As Object, e As EventArgs) Handles txtPassword.TextChanged

        If VerificaLunghezzaNulla.Len2(txtPassword.Text) = 0 Then
            lblPassInserita.Text = Nothing
        End If
        lblPassInserita.Text = txtPassword.Text

    End Sub
    ''' <summary>
    ''' Locks all seven permission groups and hides the warehouse group for the protected account.
    ''' abilitaCampi re-enables the groups but does not show grp_MagAssociato again; PulisciCampi
    ''' does that.
    ''' </summary>
    Sub disabilitaPerAmministratore()
        GroupAnagrafica.Enabled = False
        GroupTabelle.Enabled = False
        GroupDocumenti.Enabled = False
        GroupMagazzino.Enabled = False

        GroupImpostazioniVarie.Enabled = False
        GroupContabEPag.Enabled = False
        GroupPlanning.Enabled = False

        grp_MagAssociato.Visible = False

    End Sub
    Sub abilitaCampi()
        GroupAnagrafica.Enabled = True
        GroupTabelle.Enabled = True
        GroupDocumenti.Enabled = True
        GroupMagazzino.Enabled = True

        GroupImpostazioniVarie.Enabled = True
        GroupContabEPag.Enabled = True
        GroupPlanning.Enabled = True

    End Sub
#End Region
#Region "Ricerca"
    ''' <summary>
    ''' Opens the search-mode menu just below the label. X comes from the label, and Y is the top of
    ''' PanRicerca plus the label height; for example, a panel at Y 40 with a 20-pixel label puts
    ''' the menu at Y 60.
    ''' </summary>
    Private Sub lblRicercaPer_Click(sender As Object, e As EventArgs) Handles lblRicercaPer.Click
        Dim MenuLeft As Integer = lblRicercaPer.Location.X
        Dim MenuTop As Integer = PanRicerca.Location.Y
        Dim panelheight As Integer = lblRicercaPer.Height
        MenuTop = MenuTop + panelheight

        ContextMenuRicerca.Show(Me, MenuLeft, MenuTop)
    End Sub
    ''' <summary>
    ''' Switches the search mode. The clicked entry's check is toggled first. For the two known
    ''' captions, the checks are then set exclusively (item 0 user name, item 1 full name), the
    ''' matching combo is shown, rebound and cleared, and lblRicerca gets the caption that Ricerca
    ''' later switches on. Captions must match the menu item texts exactly.
    ''' </summary>
    Private Sub ContextMenuRicerca_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuRicerca.ItemClicked
        Dim itemCollection As ToolStripItemCollection

        If TryCast(e.ClickedItem, ToolStripMenuItem).Checked Then
            TryCast(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            TryCast(e.ClickedItem, ToolStripMenuItem).Checked = True
        End If

        Select Case e.ClickedItem.ToString

            Case "Nome Utente"
                itemCollection = ContextMenuRicerca.Items
                cmbUsername.Visible = True
                cmbNominativo.Visible = False
                txtRicerca.Visible = False
                PopolaUsername()
                cmbUsername.Focus()
                cmbUsername.Text = Nothing
                TryCast(itemCollection.Item(0), ToolStripMenuItem).Checked = True
                TryCast(itemCollection.Item(1), ToolStripMenuItem).Checked = False
                lblRicerca.Text = "Nome Utente"
                Exit Sub

            Case "Nominativo"
                itemCollection = ContextMenuRicerca.Items
                cmbNominativo.Visible = True
                cmbUsername.Visible = False
                txtRicerca.Visible = False
                PopolaNominativo()
                txtRicerca.Text = Nothing

                cmbNominativo.Focus()
                cmbNominativo.Text = Nothing
                TryCast(itemCollection.Item(0), ToolStripMenuItem).Checked = False
                TryCast(itemCollection.Item(1), ToolStripMenuItem).Checked = True
                lblRicerca.Text = "Nominativo"
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' Binds the full-name combo to the UTENTI table, displaying Nominativo and exposing IDUtente
    ''' as SelectedValue for Ricerca. It runs again after every insert, update and delete so the
    ''' list follows the database.
    ''' </summary>
    Sub PopolaNominativo()
        Dim ds As DataSet = Mod_SQL_UTENTI.SQL_DSTabUTENTI(Nothing, "IDUtente")
        cmbNominativo.DataSource = ds.Tables.Item("UTENTI")
        cmbNominativo.DisplayMember = "Nominativo"
        cmbNominativo.ValueMember = "IDUtente"
    End Sub
    ''' <summary>
    ''' Same binding for the user-name combo, displaying NomeUtente.
    ''' </summary>
    Sub PopolaUsername()
        Dim ds As DataSet = Mod_SQL_UTENTI.SQL_DSTabUTENTI(Nothing, "IDUtente")
        cmbUsername.DataSource = ds.Tables.Item("UTENTI")
        cmbUsername.DisplayMember = "NomeUtente"
        cmbUsername.ValueMember = "IDUtente"
    End Sub

    ''' <summary>
    ''' Enter in either search combo runs the same lookup as the search button.
    ''' </summary>
    Private Sub cmbNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbNominativo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ricerca()
        End If
    End Sub
    Private Sub cmbUsername_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbUsername.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ricerca()
        End If
    End Sub

    ''' <summary>
    ''' Loads the user chosen in whichever combo lblRicerca marks as active. Empty combo text
    ''' aborts. Otherwise SelectedValue is converted to Int32, and a null SelectedValue converts to
    ''' 0. If lblRicerca holds neither caption, execution falls through to the label with
    ''' intIDUtente still 0, so FiltraDati(0) runs. Any exception is shown in a message box.
    ''' </summary>
    Sub Ricerca()


        Dim intIDUtente As Integer
        Try


            Select Case lblRicerca.Text
                Case "Nome Utente"
                    If VerificaLunghezzaNulla.Len2(cmbUsername.Text) = 0 Then
                        Exit Sub
                    End If

                    intIDUtente = Convert.ToInt32(cmbUsername.SelectedValue)
                    GoTo chiamaFunzione
                Case "Nominativo"
                    If VerificaLunghezzaNulla.Len2(cmbNominativo.Text) = 0 Then
                        Exit Sub
                    End If
                    intIDUtente = Convert.ToInt32(cmbNominativo.SelectedValue)
                    GoTo chiamaFunzione
            End Select



chiamaFunzione:
            FiltraDati(intIDUtente)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows what Mod_SQL_UTENTI.verificaPrivilegi returns for the position typed in txtPos and the
    ''' loaded user ID. A non-numeric position raises an exception, which is reported in a message
    ''' box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If VerificaLunghezzaNulla.Len2(txtPos.Text) = 0 Then
                Exit Sub
            End If

            MessageBox.Show(Mod_SQL_UTENTI.verificaPrivilegi(Convert.ToInt32(txtPos.Text), txtIDUtente2.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region
#Region "Altre Informazioni"
    Private Sub txtNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtNominativo.GotFocus
        txtNominativo.BackColor = Color.Yellow
    End Sub

    Private Sub txtNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtNominativo.LostFocus
        txtNominativo.BackColor = Color.White

    End Sub
    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        txtNote.BackColor = Color.Yellow
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        txtNote.BackColor = Color.White
    End Sub

#End Region
#Region "Magazzino Assegnato"

    ''' <summary>
    ''' Removes the warehouse association; the next save then sends 0 as the warehouse ID.
    ''' </summary>
    Private Sub lnkAnnullaMag_Click(sender As Object, e As EventArgs) Handles lnkAnnullaMag.Click
        txtIDMagazzinoAssoc.Text = Nothing
        txtMagazzino.Text = Nothing
    End Sub
#End Region
#Region "Click pulsanti"
    ''' <summary>
    ''' Picks a user through the selection form. intElementoSel is reset before the form opens, so a
    ''' value left from an earlier selection is not read as the new choice; it is read back after
    ''' visSelUtente returns.
    ''' </summary>
    Private Sub btnSelUtente_Click(sender As Object, e As EventArgs) Handles btnSelUtente.Click
        VariabiliGlobali.intElementoSel = Nothing
        AperturaForm.visSelUtente(Me, Nothing)
        cmbNominativo.Text = Nothing

        ' If the ID currently shown no longer exists in UTENTI, the form returns to insert mode
        ' before the selection is handled.
        If VerificaLunghezzaNulla.Len2(txtIDUtente2.Text) <> 0 Then
            If Mod_SQL_UTENTI.SQL_ContaNumRecord_UTENTI(" WHERE IDUtente ='" & txtIDUtente2.Text & "'") = 0 Then
                Nuovo()
            End If
        End If

        ' A selection equal to Nothing means no user was chosen, and the form keeps its current
        ' content.
        If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then

            Exit Sub
        End If

        txtIDUtente2.Text = VariabiliGlobali.intElementoSel

        FiltraDati(VariabiliGlobali.intElementoSel)

    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()

    End Sub
    ''' <summary>
    ''' Saves the form: it inserts when Registra is True and otherwise updates the user whose ID is
    ''' in txtIDUtente2.
    ''' </summary>
    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click

        Dim sSelPrivilegi As New StringBuilder
        Dim strPrivilegi As String
        Dim sviNumMagazzino As Integer

        Dim strUserName As String = Trim(txtUserName.Text)
        Dim strPassword As String = Trim(txtPassword.Text)
        Dim strAmministratore As Boolean
        Dim intAmministratore As Boolean
        Dim strNominativo As String = Trim(txtNominativo.Text)
        Dim intDisAmministratore As Boolean
        Dim strSospendiAccaunt As Boolean

        ' The administrator flag sent to the database is simply the current state of the
        ' administrator box.
        If opzAmministratore.Checked = True Then
            strAmministratore = opzAmministratore.Checked
        Else
            strAmministratore = False
        End If



        ' Validation runs here, but campiOK is only tested after the bit string and warehouse
        ' value are built. An empty user name or password therefore shows its warning and then
        ' stops the save.
        verificaInserimento()

        'Costruiamo la stringa con i privilegi
        If opzClienti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")

        ' One character per box, '1' if checked and '0' if not, appended in the order FiltraDati
        ' decodes: 0 to 4 Clienti to Agenti, 5 to 15 FattVendita to RicFiscale, 16 to 20 Movimenti
        ' to Scarico, 21 to 25 Impostazioni to Memo, 26 to 30 PrimaNotaContabile to
        ' GestPagamFornitori, 31 to 36 TabAliqIva to TabDescrListini, 37 GestPlanning. With only
        ' Clienti and GestPlanning checked the result is '1', then 36 zeros, then '1'.
        If opzFornitori.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzArticoli.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzUtenti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzAgenti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")

        If opzFattVendita.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzPrevVendita.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzDDTVendita.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzDDtDaFornitore.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzRegFattCarico.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzRegFattFOrnitore.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzOrdiniVendita.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzOrdiniAcquisto.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzVenditaBanco.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzNotaAccredito.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzRicFiscale.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")


        If opzMovimenti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzInventario.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzSpostaMerci.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzCarico.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzScarico.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")

        If opzImpostazioni.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzModificaPrezzi.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzElencoProvvigioni.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzInvioEmail.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzMemo.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzPrimaNotaContabile.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzPrimaNotaIva.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzScadenzarioIVA.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzGestPagClienti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzGestPagamFornitori.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")

        If opzTabAliqIva.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzTabModPagamenti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzTabElencoBanche.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzTabTipologiaConti.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzTabMagazzini.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzTabDescrListini.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")
        If opzGestPlanning.Checked = True Then sSelPrivilegi.Append("1") Else sSelPrivilegi.Append("0")


        strSospendiAccaunt = opzSospendiAccount.Checked
        ' The finished string always has 38 characters, one per Append pair above.
        strPrivilegi = sSelPrivilegi.ToString.Substring(0)

        ' An empty warehouse field assigns Nothing to an Integer, which gives 0; so 0 is what the
        ' insert or update receives for no warehouse.
        If VerificaLunghezzaNulla.Len2(txtIDMagazzinoAssoc.Text) = 0 Then
            sviNumMagazzino = Nothing
        Else
            sviNumMagazzino = txtIDMagazzinoAssoc.Text
        End If


        intDisAmministratore = opzSospendiAccount.Checked


        If campiOK = False Then
            Exit Sub
        Else
        End If

        Try
            ' After an insert the combos are rebound, and the new ID is read back via
            ' SQL_UltimoIDUTENTI into VariabiliGlobali.intIDUtente and txtIDUtente2. The form then
            ' switches to update mode, so a second save changes the same record. The suspension
            ' flag is passed only on update.
            If Registra = True Then
                Mod_SQL_UTENTI.SQL_INSERT_InUTENTI(strNominativo, strUserName, strPassword, strAmministratore, strPrivilegi, Trim(txtNote.Text), sviNumMagazzino)
                PopolaNominativo()
                PopolaUsername()
                VariabiliGlobali.intIDUtente = Mod_SQL_UTENTI.SQL_UltimoIDUTENTI
                txtIDUtente2.Text = VariabiliGlobali.intIDUtente

                MessageBox.Show("Registrazione nuovo Utente effettuata! ", My.Application.Info.Title)
                btnInserisci.Text = "Salva" & vbCrLf & "modifiche"
                Registra = False
            Else

                ' The update path writes the edited user's ID into the shared
                ' VariabiliGlobali.intIDUtente before passing it to SQL_UPDATE_InUTENTI.
                VariabiliGlobali.intIDUtente = txtIDUtente2.Text
                Mod_SQL_UTENTI.SQL_UPDATE_InUTENTI(strNominativo, strUserName, strPassword, strAmministratore, strPrivilegi, VariabiliGlobali.intIDUtente, strSospendiAccaunt, Trim(txtNote.Text), sviNumMagazzino)

                PopolaNominativo()
                PopolaUsername()
                MessageBox.Show("Variazione dati effettuata. ", My.Application.Info.Title)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the loaded user after a Yes/No confirmation; with no ID in txtIDUtente2 nothing
    ''' happens.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click

        Try
            If VerificaLunghezzaNulla.Len2(txtIDUtente2.Text) = 0 Then
                Exit Sub
            Else
                Dim intIDUtente As Integer = txtIDUtente2.Text
                Dim risp As String

                risp = MessageBox.Show("vuoi eliminare il nominativo selezionato?", "conferma eliminazione", MessageBoxButtons.YesNo)


                Select Case risp
                    Case vbYes
                        Dim intAmministratore As Integer = 1
                        ' The filter requires IDUtente to equal both the selected ID and 1, so the
                        ' count is 1 only when the selected user is ID 1, and that deletion is
                        ' refused.
                        If Mod_SQL_UTENTI.SQL_ContaNumRecord_UTENTI("WHERE IDUtente = '" & intIDUtente & "' AND IDUtente = '" & intAmministratore & "'") = 1 Then
                            MessageBox.Show("Non è possibile cancellare l'utente Administrator.", My.Application.Info.Title, MessageBoxButtons.OK)
                            Exit Sub
                        End If
                        ' After deletion the combos are rebound, the fields cleared and the form
                        ' returned to insert mode.
                        Mod_SQL_UTENTI.SQL_DeleteInUTENTI(intIDUtente)
                        PopolaNominativo()
                        PopolaUsername()
                        PulisciCampi()
                        btnInserisci.Text = "Salva"
                        Registra = True


                    Case vbNo

                End Select
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the associated warehouse through the warehouse table form. The current name is
    ''' remembered and restored when no selection comes back. Otherwise the chosen row's ID and name
    ''' fill the two fields, and if several rows match, the last one wins.
    ''' </summary>
    Private Sub btnSelezionaMag_Click(sender As Object, e As EventArgs) Handles btnSelezionaMag.Click

        Dim rst As DataSet
        Try
            VariabiliGlobali.intElementoSel = Nothing
            Dim strMagazzino As String = Trim(txtMagazzino.Text)

            AperturaForm.visTabMagazzini()

            If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then
                txtMagazzino.Text = strMagazzino
                Exit Sub
            End If
            rst = VariabiliGlobali.cl._DataSet("SELECT * FROM TabMagazzini WHERE IDMagazzino ='" & VariabiliGlobali.intElementoSel & "'", "TabMagazzini")
            For i = 0 To rst.Tables(0).Rows.Count - 1
                txtIDMagazzinoAssoc.Text = rst.Tables(0).Rows(i)("IDMagazzino")
                txtMagazzino.Text = rst.Tables(0).Rows(i)("Magazzino")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub btnRicerca_Click(sender As Object, e As EventArgs) Handles btnRicerca.Click
        Ricerca()
    End Sub

#End Region

End Class
