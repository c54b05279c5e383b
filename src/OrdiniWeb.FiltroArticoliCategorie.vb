Imports GalsaNor.ModConnessioneHTTP
Imports Newtonsoft.Json
Imports System.ComponentModel
Imports System.Text
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports PrestaSharp
Imports PrestaSharp.Factories
Imports GalsaNor.Mod_GestEcommerce


Partial Public Class OrdiniWeb
    Inherits System.Windows.Forms.Form

    Private Sub btnAddCategoria_Click(sender As Object, e As EventArgs) Handles btnAddCategoria.Click
        If Len2(txtIDMenu.Text) = 0 Or Len2(txtIDName.Text) = 0 Then
            MessageBox.Show("Selezionare il menu principale", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim _idMenuPadre As String = Trim(txtIDName.Text)

        Dim frm As New frmInsCategoria()
        With frm
            .Owner = Me
            .idMenuPadre = _idMenuPadre
            .ShowDialog()
        End With

        PopolaSottomenuCategorie(_idMenuPadre)

    End Sub

    Private Sub btnDelCategoria_Click(sender As Object, e As EventArgs) Handles btnDelCategoria.Click

        If dgCategorie.RowCount = 0 Then
            Exit Sub
        End If

        If Len2(txtIDMenu.Text) = 0 Or Len2(txtIDName.Text) = 0 Then
            MessageBox.Show("Selezionare il menu principale", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim _idMenuPadre As String = Trim(txtIDName.Text)

        Dim i As Integer = dgCategorie.CurrentRow.Index
        Dim idCategWeb As Integer = dgCategorie.Item("col_idCategWeb", i).Value

        Dim sql As String = "DELETE FROM Categorie where idCategWeb ='" & idCategWeb & "'"

        Me.cloud._sqlCommand(sql)


        AggiornaIndiciCategoria()

        PopolaSottomenuCategorie(_idMenuPadre)

    End Sub
    Private Sub linkApp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkAppWebUrl.LinkClicked

        Dim connessione As Boolean = ConnessioneInternet()
        If connessione = False Then
            MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            System.Diagnostics.Process.Start(_UrlWebApp)
        End If

    End Sub

    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAttivaFiltro = True Then
            FiltraArticoli()
        End If
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAttivaFiltro = True Then
            FiltraArticoli()
        End If
    End Sub


    Public Sub FiltraArticoli()

        Dim SQL_filtro As New StringBuilder

        ' Filtro in base alla scelta della categoria   
        If Len2(cmbCategoria.Text) = 0 Then
            txtIDCategoria.Text = "0"
        Else
            txtIDCategoria.Text = Convert.ToInt32(cmbCategoria.SelectedValue)
        End If

        '' Ricerca per descrizione
        If Trim(txtDescrizione.Text) <> String.Empty Then
            If opzCheiniziaPerDescr.Checked = True Then
                SQL_filtro.Append(" AND ARTICOLI.Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%'")
            Else
                SQL_filtro.Append(" AND ARTICOLI.Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%'")
            End If
        End If

        'Ricerca per categoria
        If Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
            SQL_filtro.Append(" AND ARTICOLI.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
        End If


        ' Ricerca per barcode: verifica se è barcode o codice articolo
        If Trim(txtBarcode.Text) <> String.Empty Then

            Dim ris As Integer = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))

            If ris <> 0 Then
                SQL_filtro.Append(" AND ARTICOLI.IDArticolo = '" & ris & "'")
            Else
                If opzCheIniziaPerBarcode.Checked = True Then
                    SQL_filtro.Append(" AND ARTICOLI.Barcode LIKE '" & Trim(Apici(txtBarcode.Text)) & "%'")
                Else
                    SQL_filtro.Append(" AND ARTICOLI.Barcode LIKE '%" & Trim(Apici(txtBarcode.Text)) & "%'")
                End If
            End If
        End If
        'Ricerca per categoria
        If Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
            SQL_filtro.Append(" AND ARTICOLI.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
        End If

        ' Ricerca per Codice Articolo
        Dim QueryRicercaTraCodArtSostituito As String
        Dim _SQLWhereCodArtEritrova As New StringBuilder

        If Trim(txtCodArticolo.Text) <> String.Empty Then
            If opzCheIniziaPerCodArt.Checked = True Then
                _SQLWhereCodArtEritrova.Append(" AND ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'")

                QueryRicercaTraCodArtSostituito = " OR (ARTICOLI.CodiceArtSostituito LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'" & SQL_filtro.ToString.Substring(0) & ")"

            ElseIf opzCheContieneCodArt.Checked = True Then
                _SQLWhereCodArtEritrova.Append(" AND ARTICOLI.CodiceArticolo LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%'")
                QueryRicercaTraCodArtSostituito = " OR (ARTICOLI.CodiceArtSostituito LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%'" & SQL_filtro.ToString.Substring(0) & ")"

            ElseIf opzUgualeACodArt.Checked = True Then
                _SQLWhereCodArtEritrova.Append(" AND ARTICOLI.CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "'")
                QueryRicercaTraCodArtSostituito = " OR (ARTICOLI.CodiceArtSostituito = '" & Trim(Apici(txtCodArticolo.Text)) & "'" & SQL_filtro.ToString.Substring(0) & ")"
            End If
        End If

        '' filtro articoliWebOrdini
        If opzArticolEcommerce.Checked = True Then
            SQL_filtro.Append(" AND ARTICOLI.ArticoloWebOrdini = 'True' ")
        ElseIf opzArticoliNonECommerce.Checked = True Then
            SQL_filtro.Append(" AND ARTICOLI.ArticoloWebOrdini = 'False' ")
        End If


        '''  comando sql per il datagrid
        Dim sql As String
        If _bitMostraPrezziListini = False Then

            sql = "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Marca, ARTICOLI.IDcategorie, CATEGORIE.categoria, " &
                        "ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.ArticoloWebOrdini, ARTICOLI.PrezzoFornitore, " &
                        "ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.IDCodiceIva, ARTICOLI.IDAnagraficaFornitore, ARTICOLI.NoteArticolo, " &
                        "ARTICOLI.UltimoFornitore, ARTICOLI.Barcode, ARTICOLI.Assemblato, ARTICOLI." & _nomeCol & ", ARTICOLI.QtàMinima, " &
                        "ARTICOLI.Provvigione, ARTICOLI.QtàDisponibile, ARTICOLI.CostoMedio, ARTICOLI.CodiceArtSostituito, " &
                        "ARTICOLI.IDTipologiaArticolo, ARTICOLI.AliquotaIva, ARTICOLI.Finitura, ARTICOLI.CodFinitura, ARTICOLI.Misure, " &
                        "ARTICOLI.Sc1Art, ARTICOLI.Sc2Art, ARTICOLI.Sc3Art, ARTICOLI.CodiceFornitore, ARTICOLI.TempConsegnaOrdWeb" &
                        " FROM  ARTICOLI LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie" &
                        " WHERE (ARTICOLI.IDArticolo >'0') " & SQL_filtro.ToString.Substring(0) &
                        _SQLWhereCodArtEritrova.ToString.Substring(0) & QueryRicercaTraCodArtSostituito &
                        " ORDER BY ARTICOLI.Descrizione"


        Else
            Dim _IDlistino As Integer = CType(cmbListino.SelectedValue, Integer)

            sql = "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Marca, ARTICOLI.IDcategorie, CATEGORIE.categoria, " &
                        "ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.ArticoloWebOrdini, ARTICOLI.PrezzoFornitore, " &
                        "ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.IDCodiceIva, ARTICOLI.IDAnagraficaFornitore, ARTICOLI.NoteArticolo, " &
                        "ARTICOLI.UltimoFornitore, ARTICOLI.Barcode, ARTICOLI.Assemblato, ARTICOLI." & _nomeCol & ", ARTICOLI.QtàMinima, " &
                        "ARTICOLI.Provvigione, ARTICOLI.QtàDisponibile, ARTICOLI.CostoMedio, ARTICOLI.CodiceArtSostituito, " &
                        "ARTICOLI.IDTipologiaArticolo, ARTICOLI.AliquotaIva, ARTICOLI.Finitura, ARTICOLI.CodFinitura, ARTICOLI.Misure, " &
                        "ARTICOLI.Sc1Art, ARTICOLI.Sc2Art, ARTICOLI.Sc3Art, ARTICOLI.CodiceFornitore, ARTICOLI.TempConsegnaOrdWeb, " &
                        "TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, TabListiniPrezzi.IDListino" &
                        " FROM  ARTICOLI LEFT OUTER JOIN TabListiniPrezzi ON ARTICOLI.IDArticolo = TabListiniPrezzi.IDArticolo" &
                        " LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie =CATEGORIE.IDcategorie" &
                        " WHERE (ARTICOLI.IDArticolo >'0') AND (TabListiniPrezzi.IDListino = '" & _IDlistino & "') AND (1=1 " &
                        SQL_filtro.ToString.Substring(0) & _SQLWhereCodArtEritrova.ToString.Substring(0) & QueryRicercaTraCodArtSostituito & ")" &
                        " ORDER BY ARTICOLI.Descrizione"
        End If

        Dim myDataTable As DataTable = New DataTable()
        myDataTable = cl._DataTable(sql, GetConnectionString())

        dgArticolo.AutoGenerateColumns = False
        dgArticolo.DataSource = myDataTable

        ' Visualizzo il numero di articoli selezionati filtrati
        Dim myDataSet = New DataSet()
        myDataSet.Tables.Add(myDataTable)
        Dim numRecord As Integer = myDataSet.Tables(0).Rows.Count
        lblNumArtFiltrati.Text = "N° Articoli Filtrati: " & Convert.ToInt32(numRecord)

    End Sub

    Private Sub dgArticolo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.CellContentClick

    End Sub


    Private Sub cmbListino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbListino.SelectionChangeCommitted
        Dim valoreCmb As String
        valoreCmb = Convert.ToString(cmbListino.SelectedValue)

        txtIDListino.Text = Convert.ToString(valoreCmb)
        _AggIndicePredefinito("listnoPredefVenditaOrdiniWeb", valoreCmb)

    End Sub
    Private Sub opzArticolEcommerce_Click(sender As Object, e As EventArgs) Handles opzArticolEcommerce.Click
        FiltraArticoli()
    End Sub


    Private Sub opzArticoliNonECommerce_Click(sender As Object, e As EventArgs) Handles opzArticoliNonECommerce.Click
        FiltraArticoli()
    End Sub

    Private Sub opzArticoliTutti_Click(sender As Object, e As EventArgs) Handles opzArticoliTutti.Click
        FiltraArticoli()

    End Sub

    Private Sub btnReimposta_Click(sender As Object, e As EventArgs) Handles btnReimposta.Click

        Dim bitEcommerce As String = ""

        For Each dgrRow As DataGridViewRow In dgArticolo.SelectedRows
            Dim IDart As String = Convert.ToString(dgrRow.Cells("IDArticolo").Value)

            If opzEcommerceTrue.Checked = True Then
                bitEcommerce = "True"
            Else
                bitEcommerce = "False"
            End If
            cl._sql_comando("UPDATE ARTICOLI SET [ArticoloWebOrdini] = '" & bitEcommerce & "' WHERE IDArticolo = '" + IDart.Trim + "'", "")

        Next

        FiltraArticoli()

    End Sub
    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        If bitAttivaFiltro = True Then
            FiltraArticoli()
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        If bitAttivaFiltro = True Then
            FiltraArticoli()
        End If
    End Sub

    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
        If bitAttivaFiltro = True Then
            FiltraArticoli()
        End If
    End Sub
    ' Conta e visualizza gli articoli selezionati
    Private Sub dgArticolo_SelectionChanged(sender As Object, e As EventArgs) Handles dgArticolo.SelectionChanged

        Dim numRecord As Integer = dgArticolo.SelectedRows.Count
        lblNumArtSel.Text = "N° Articoli  selezionati: " & numRecord

    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click

    End Sub

    Private Sub dgMenuPrincipale_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMenuPrincipale.CellContentClick
        If dgMenuPrincipale.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim righeDgdMenuPrincipale As Integer = dgMenuPrincipale.CurrentRow.Index
        Dim ColonneDataGridview As Integer = dgMenuPrincipale.CurrentCell.ColumnIndex

        If dgMenuPrincipale.Rows(righeDgdMenuPrincipale).Cells("colModMenuPrincipale").ColumnIndex = ColonneDataGridview Then
            If dgMenuPrincipale.RowCount <> 0 Then

                Dim _idMenu As Integer = dgMenuPrincipale.Item("_idMenu", righeDgdMenuPrincipale).Value
                Dim _nomeMenu As String = dgMenuPrincipale.Item("Colname", righeDgdMenuPrincipale).Value.ToString

                Dim frm As New frmModMenu()
                With frm
                    .Owner = Me
                    ._idMenu = _idMenu
                    ._nomeMenu = Trim(_nomeMenu)
                    .ShowDialog()
                End With

            End If

        End If
    End Sub

    Private Sub dgCategorie_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCategorie.CellContentClick

        If dgCategorie.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim righeDgdCategorie As Integer = dgCategorie.CurrentRow.Index
        Dim ColonneDataGridview As Integer = dgCategorie.CurrentCell.ColumnIndex

        If dgCategorie.Rows(righeDgdCategorie).Cells("colModMenu2").ColumnIndex = ColonneDataGridview Then
            If dgCategorie.RowCount <> 0 Then

                Dim _idCategWeb As Integer = dgCategorie.Item("col_idCategWeb", righeDgdCategorie).Value
                Dim _nomeCateg As String = dgCategorie.Item("col_nomeCateg", righeDgdCategorie).Value.ToString
                Dim _idMenuPadre As String = dgCategorie.Item("col_idMenuPadre", righeDgdCategorie).Value.ToString


                Dim frm As New frmModMenu()
                With frm
                    .Owner = Me
                    ._idCategWeb = _idCategWeb
                    ._idMenuPadre = _idMenuPadre
                    ._nomeMenu = Trim(_nomeCateg)
                    .ShowDialog()
                End With

            End If

        End If
    End Sub

    ' Valida i dati di accesso e riporta lo stato del servizio
    Private Sub btnAccedi_Click(sender As Object, e As EventArgs) Handles btnAccedi.Click

        Dim _userOrdiniWeb As String = Trim(txtPivaLoginOrdiniWeb.Text)
        Dim _passOrdiniWeb As String = Trim(txtPasswordLoginOrdiniWeb.Text)


        If Len2(_userOrdiniWeb) = 0 And Len2(_passOrdiniWeb) = 0 Then
            MessageBox.Show("Dati inseriti non validi!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not StatoConnessione.ConnessioneInternet Then
            MessageBox.Show("Connessione a Internet assente." & vbNewLine,
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim _CodAttivazLicenza As String = _LeggiCodAttivazLicenza()

        Dim _idCliente As Integer = myServiceWeb.SqlScalar_int("SELECT IDCliente FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & Apici(_CodAttivazLicenza) & "'")

        '' verifico se il servizio è attivo e ricevo l'esito relativo '''''''''''''''''''''''''''
        _servizioAttivo = myServiceWeb.SqlScalar_int("SELECT `AbilitaOrdiniWeb` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & Apici(_userOrdiniWeb) & "' AND `PassOrdiniWeb` = '" & Apici(_passOrdiniWeb) & "'")
        If _servizioAttivo = 0 Then

            lblStatoServizio.Text = "NON ATTIVO"
            lblStatoServizio.ForeColor = System.Drawing.Color.Red
            TabConfigurazione.SelectedIndex = 4
            txtPivaLoginOrdiniWeb.Focus()
            MessageBox.Show("Servizio non attivo/credenziali errate." & vbCrLf & vbCrLf &
                            "Consultare il supporto tecnico", "Operazione sospesa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            linkAppWebUrl.Visible = False
            Exit Sub

        Else
            ' salvo i dati di accesso nel db locale
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [UserLoginOrdiniWeb] ='" & Apici(_userOrdiniWeb) & "', [PassLoginOrdiniWeb] ='" & Apici(_passOrdiniWeb) & "'", "")

            lblStatoServizio.Text = "ATTIVO"
            lblStatoServizio.ForeColor = System.Drawing.Color.DarkSeaGreen

            txtPivaLoginOrdiniWeb.Text = _userOrdiniWeb
            txtPasswordLoginOrdiniWeb.Text = _passOrdiniWeb

            btnAccedi.Visible = False

            '' Recupero da server remoto i dati (URL) per accedere al servizio ordini web 
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            _UrlWebApp = myServiceWeb.SqlScalar_str("SELECT `UrlWebApp` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & Apici(_userOrdiniWeb) & "' AND `PassOrdiniWeb` = '" & Apici(_passOrdiniWeb) & "'")
            linkAppWebUrl.Text = _UrlWebApp

            _UrlServOrdiniWeb = myServiceWeb.SqlScalar_str("SELECT `UrlServOrdiniWeb` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & Apici(_userOrdiniWeb) & "' AND `PassOrdiniWeb` = '" & Apici(_passOrdiniWeb) & "'")

            UpdateApplicationSetting(_UrlServOrdiniWeb)

            txtPivaLoginOrdiniWeb.ReadOnly = True
            txtPasswordLoginOrdiniWeb.ReadOnly = True

            ''' -------------------------------------------------------------------------------------
            PopolaOrdini()
            PopolaMenuPrincipale()
            bitAttivaFiltro = False
            FiltraArticoli()
            PopolaCategorie()
            cmbCategoria.Text = Nothing
            bitAttivaFiltro = True
            PopolaListino()
            cmbListino.SelectedValue = _IndicePredefinito("listnoPredefVenditaOrdiniWeb")

            Dim _qtaArticoli As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI", Nothing)
            ' Visualizzo il numero di articoli selezionati 
            lblNumArt.Text = "N° Tot. Articoli: " & _qtaArticoli

            MessageBox.Show("Servizio attivato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TabConfigurazione.SelectedIndex = 0

        End If

    End Sub
    Public Sub UpdateApplicationSetting(value As String)
        Try
            If Not ConfigAppHelper.AggiornaImpostazioneApplicazioneSicura("EvraLix_cloud_teldadex_www_Service1", value, True) Then Exit Sub
            My.Settings.Reload()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Configurazione servizio", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    Private Sub lnkDelArtWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelArtWeb.LinkClicked

        If dgArticolo.RowCount = 0 Then
            Exit Sub
        End If

        Dim ris As DialogResult = MessageBox.Show("Confermi l'eliminazione dei prodotti selezionati?", "Eliminazione prodotti", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ris = DialogResult.Yes Then

            Dim _codiceArt As String

            For Each dgrRow As DataGridViewRow In dgArticolo.SelectedRows
                _codiceArt = CType(dgrRow.Cells("col_CodiceArticolo").Value, String)

                Dim sql As String = "DELETE FROM ARTICOLI where CodiceArticolo ='" & Apici(_codiceArt) & "'"
                Me.cloud._sqlCommand(sql)

            Next
            MessageBox.Show("I prodotti selezionati sonoi stati eliminati nel database remoto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub lnkOrderMnuByName_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOrderMnuByName.LinkClicked
        If Len2(txtIDMenu.Text) = 0 Or Len2(txtIDName.Text) = 0 Then
            MessageBox.Show("Selezionare il menu principale", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim _IDMenuPadre As String = Trim(txtIDName.Text)

        dgCategorie.Sort(dgCategorie.Columns("col_nomeCateg"), ListSortDirection.Ascending)

        AggiornaIndiciCategoria()

        PopolaSottomenuCategorie(_IDMenuPadre)

    End Sub
    Private Sub AggiornaIndiciCategoria()
        Dim _IDMenuPadre As String = Trim(txtIDName.Text)
        Dim myDataSet As New DataSet
        myDataSet = cloud._Dataset("select * from Categorie where idMenuPadre = '" & Apici(_IDMenuPadre) & "' ORDER BY nomeCateg", "Categorie")

        For i As Integer = 0 To myDataSet.Tables(0).Rows.Count - 1
            Dim idCategWeb As Integer = myDataSet.Tables(0).Rows(i)("idCategWeb")
            Dim sql_upd As String = "UPDATE Categorie SET indice ='" & i + 1 & "' WHERE idCategWeb = '" & idCategWeb & "'"
            cloud._sqlCommand(sql_upd)
        Next
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If thread_import.IsBusy AndAlso thread_import.WorkerSupportsCancellation Then

            thread_import.CancelAsync()

        End If

        lblCompletato.Visible = False
        lblAvanzamento.Visible = False
        ProgressBar1.Visible = False

        lblCompletato.Text = ""
        lblAvanzamento.Text = ""

        If Not thread_import.IsBusy Then

            thread_import.RunWorkerAsync()

        End If
    End Sub

    Private Sub Timer_Ordini_Tick(sender As Object, e As EventArgs) Handles Timer_Ordini.Tick
        ' Conta gli ordini presenti sul server non ancora importati e li riporta sul pulsante di importazione

        Try

            Dim myDataSet As New DataSet
            myDataSet = cloud._Dataset("SELECT * FROM Ordini WHERE Importato = 'False'", "Ordini")
            _totOrdiniDaImportare = myDataSet.Tables(0).Rows.Count

            If _totOrdiniDaImportare > 0 Then
                btnImport.Text = "Importa Ordini: " & _totOrdiniDaImportare
            Else
                btnImport.Text = "Importa Ordini"
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
