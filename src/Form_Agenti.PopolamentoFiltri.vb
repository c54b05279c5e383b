Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing
Imports Bukimedia.PrestaSharp
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities

Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Filters keys so only a decimal number can be typed. Any rejected key is replaced with Chr(0)
    ''' instead of the typed character. Digits pass, and so do backspace (8), code 24, the period
    ''' and the comma.
    ''' </summary>
    Private Sub txtScontoArt3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoArt3.KeyPress
        ' verifica che sia stato introdotto solo un numero
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' The period (46) and the comma (44) are both below 48, so they are let through here
        ' explicitly. Other low codes are cancelled. For example '-' (45) is cancelled in this box
        ' but allowed in txtPercProvvSuArt.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            'annulla immissione 
            KeyAscii = 0
        Else
            ' Anything above '9' (57) is cancelled, which covers all letters: 'a' (97) becomes 0
            ' while '5' (53) is kept.
            If KeyAscii > 57 Then 'se non è numero esce
                KeyAscii = 0
            Else

            End If
        End If
        ' A typed period is turned into a comma, so the box only ever receives commas. This is why
        ' the two checks below only need to look for ",".
        If e.KeyChar = "." Then KeyAscii = 44
        ' A separator is refused as the first character of an empty box, so ",5" cannot be
        ' started.
        If txtScontoArt3.TextLength = 0 And KeyAscii = 44 Then 'se eprimo carattere
            KeyAscii = 0
        End If
        ' A second separator is refused once a comma already sits after position 0. With "12,5"
        ' IndexOf returns 2, so another comma or period typed afterwards is cancelled.
        If KeyAscii = 44 And txtScontoArt3.Text.IndexOf(",") > 0 Then 'se è già stato inserito
            KeyAscii = 0
        End If
        ' Writes back the possibly changed code, so a cancelled key becomes Chr(0) and a typed
        ' period arrives as Chr(44).
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Every GotFocus handler in this form passes its control to YellowColor, and the matching
    ''' LostFocus passes the same control to WhiteColor.
    ''' </summary>
    Private Sub txtScontoArt1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt1.GotFocus
        YellowColor(txtScontoArt1)

    End Sub
    Private Sub txtScontoArt1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt1.LostFocus
        WhiteColor(txtScontoArt1)

    End Sub
    Private Sub txtScontoArt2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt2.GotFocus
        YellowColor(txtScontoArt2)

    End Sub
    Private Sub txtScontoArt2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt2.LostFocus
        WhiteColor(txtScontoArt2)

    End Sub
    Private Sub txtScontoArt3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt3.GotFocus
        YellowColor(txtScontoArt3)

    End Sub
    Private Sub txtScontoArt3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoArt3.LostFocus
        WhiteColor(txtScontoArt3)

    End Sub
    ''' <summary>
    ''' SqlDataAdapter.Fill opens and closes the closed connection by itself. The combo lists
    ''' Descrizione in Codice order while its SelectedValue carries IDNaturaGiuridica.
    ''' </summary>
    Public Sub PopolaNaturaGiuridica()
        Dim DbConn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim sqlselect As String = "SELECT * FROM Tab_NaturaGiuridica ORDER BY Codice"
        Dim DbComm As SqlCommand = New SqlCommand(sqlselect, DbConn)
        Dim DbAdap As SqlDataAdapter = New SqlDataAdapter(DbComm)
        Dim ds As DataSet = New DataSet()
        DbAdap.Fill(ds, "Tab_NaturaGiuridica")
        cmbNaturaGiuridica.DataSource = ds.Tables("Tab_NaturaGiuridica")
        cmbNaturaGiuridica.DisplayMember = "Descrizione"   'cosa mostrare cliccando sulla dwopdownlist
        cmbNaturaGiuridica.ValueMember = "IDNaturaGiuridica"      'descrizione del valore valore descrizione corrisp al codice nella tabella fidati oppure con nome Codice
    End Sub
    ''' <summary>
    ''' Loads every article sorted by description into cmbDescrArticolo. The text shown is
    ''' Descrizione and the SelectedValue is IDArticolo.
    ''' </summary>
    Public Sub PopolaArticoliAssoc()
        Dim DbConn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim sqlselect As String = "SELECT Descrizione, IDArticolo FROM ARTICOLI ORDER BY Descrizione"
        Dim DbComm As SqlCommand = New SqlCommand(sqlselect, DbConn)
        Dim DbAdap As SqlDataAdapter = New SqlDataAdapter(DbComm)
        Dim ds As DataSet = New DataSet()
        DbAdap.Fill(ds, "ARTICOLI")
        cmbDescrArticolo.DataSource = ds.Tables("ARTICOLI")
        cmbDescrArticolo.DisplayMember = "Descrizione"   'cosa mostrare cliccando sulla dwopdownlist
        cmbDescrArticolo.ValueMember = "IDArticolo"      'descrizione del valore valore descrizione corrisp al codice nella tabella fidati oppure con nome Codice
    End Sub
    ''' <summary>
    ''' The Descrizione texts bound here are what FiltraTipologiaNominativo compares against. Only
    ''' entries reading exactly "Società", "Ditta Individuale" or "Persona Fisica" change the layout
    ''' of the personal and company fields.
    ''' </summary>
    Public Sub PopolaTipologia()
        Dim DbConn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim sqlselect As String = "SELECT * FROM Tab_TipologiaSoggetto ORDER BY Descrizione"
        Dim DbComm As SqlCommand = New SqlCommand(sqlselect, DbConn)
        Dim DbAdap As SqlDataAdapter = New SqlDataAdapter(DbComm)
        Dim ds As DataSet = New DataSet()
        DbAdap.Fill(ds, "Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DataSource = ds.Tables("Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DisplayMember = "Descrizione"   'cosa mostrare cliccando sulla dwopdownlist
        cmbTipologiaSoggetto.ValueMember = "IDTipologia"      'descrizione del valore valore descrizione corrisp al codice nella tabella fidati oppure con nome Codice

    End Sub
    ''' <summary>
    ''' Every key is replaced with Chr(0), so no typing is accepted in the combo through this
    ''' handler.
    ''' </summary>
    Private Sub cmbPagamenti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtRifPersona_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRifPersona.GotFocus
        YellowColor(txtRifPersona)
    End Sub

    Private Sub txtRifPersona_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRifPersona.LostFocus
        WhiteColor(txtRifPersona)

    End Sub
    ''' <summary>
    ''' Turns on balloon tooltips with an info icon and the title "Help" for the list button and the
    ''' search box. Active must be True for them to show.
    ''' </summary>
    Private Sub init_tooltip()
        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipIcon = ToolTipIcon.Info
        ToolTip1.ToolTipTitle = "Help"

        ToolTip1.SetToolTip(btnSelElenco, "Visualizza l'Elenco dei Fornitori registrati in Anagrafica")
        ToolTip1.SetToolTip(txtRicerca, "Dopo aver inserito il testo da cercare premere INVIO o fare clic su Conferma")
        ToolTip1.Active = True

    End Sub


    Private Sub txtCodFiscale_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodFiscale.GotFocus
        YellowColor(txtCodFiscale)

    End Sub
    ''' <summary>
    ''' Checks the fiscal code on leaving the box. The text is only trimmed for the check and is
    ''' never rewritten, so the outcome is shown only through lblErrCF.
    ''' </summary>
    Private Sub txtCodFiscale_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodFiscale.LostFocus
        Dim Stringa As String
        WhiteColor(txtCodFiscale)
        Stringa = Trim(txtCodFiscale.Text)
        ' An empty fiscal code is accepted and hides the error label. Only a non-empty code that
        ' Verifica_CodiceFiscale rejects shows it.
        If Len2(Stringa) = 0 Then
            lblErrCF.Visible = False
        Else

            If Verifica_CodiceFiscale(Stringa) = True Then
                lblErrCF.Visible = False

            Else
                lblErrCF.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Passes vbNullString as the filter to SQL_DSTabCATEGORIE. The returned DataSet must hold a
    ''' table named "CATEGORIE" with the columns categoria and IDcategorie for the binding to work.
    ''' </summary>
    Public Sub PopolaCategorie2()

        Dim ds As DataSet

        ds = SQL_DSTabCATEGORIE(vbNullString)

        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"   'cosa mostrare cliccando sulla dwopdownlist
        cmbCategoria.ValueMember = "IDcategorie"      'descrizione del valore valore descrizione corrisp al codice nella tabella fidati oppure con nome Codice
    End Sub

    ''' <summary>
    ''' Of the three date options, only opzFiltraXDate enables the date range panel. The other two
    ''' disable it.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click
        panDateRicerca.Enabled = False

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is bound to opzMeseCorrente.Click.
    ''' </summary>
    Private Sub opzFinoAdOggi_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        panDateRicerca.Enabled = False
    End Sub

    Private Sub opzFiltraXDate_Click(sender As Object, e As EventArgs) Handles opzFiltraXDate.Click
        panDateRicerca.Enabled = True
    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged

    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged

    End Sub

    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged

    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        Dim ValidaCategorie As Integer
        Dim Stringa As String = cmbCategoria.Text
        ValidaCategorie = Len2(Stringa)

    End Sub

    Private Sub txtDescrArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtDescrArticolo.TextChanged

    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged

    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.GotFocus
        YellowColor(txtDescrArticolo)
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.LostFocus
        WhiteColor(txtDescrArticolo)
    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    ''' <summary>
    ''' Opens the bank list for the agent shown and then reloads cmbBanca from the database. A saved
    ''' agent is required, because the ID comes from txtIDAgente.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click

        Try
            If txtIDAgente.Text = String.Empty Then
                MessageBox.Show("Selezionare o Registrare prima il Nominativo!")
                Exit Sub
            End If

            ' A non-numeric ID makes Convert.ToInt32 throw. The Catch then shows the error and ends
            ' the handler with nothing changed.
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
            ' intElementoSel is reset before the list opens and is read back after visElencoBanche
            ' returns. Zero means no bank was picked, so a value left over from an earlier list
            ' cannot be taken as a new choice.
            intElementoSel = 0
            ' The current text is kept because PopolaBancheXNominativo rebinds the combo and can
            ' replace what was displayed.
            Dim strBU As String = cmbBanca.Text

            visElencoBanche(Me, intIDAgente)
            PopolaBancheXNominativo(intIDAgente)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                ' When no bank was chosen, the text the user had before opening the list is
                ' restored.
                If Len2(strBU) = 0 Then cmbBanca.Text = vbNullString Else cmbBanca.Text = strBU
                Exit Sub
            End If
            ' Selects the chosen bank by IDBanca, the combo's ValueMember. This raises
            ' cmbBanca_SelectedIndexChanged, which fills ABI, CAB and the other fields.
            cmbBanca.SelectedValue = intElementoSel

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the WHERE text here and passes it to SQL_DSTabBanche with the ORDER BY clause. The
    ''' result must contain a "TabBanche" table. For agent 7 in company 1 the filter reads "WHERE
    ''' IDAnagrafica = '7' AND IDAzienda = '1' ".
    ''' </summary>
    Public Sub PopolaBancheXNominativo(ByVal intIDAgente As Integer)

        Dim ds As DataSet
        Dim StringaSQL As String = "WHERE IDAnagrafica = '" & intIDAgente & "' AND IDAzienda = '" & intIDAziendaCorrente & "' "

        ds = SQL_DSTabBanche(StringaSQL, "Order by NomeBanca")

        cmbBanca.DataSource = ds.Tables("TabBanche")
        cmbBanca.DisplayMember = "NomeBanca"
        cmbBanca.ValueMember = "IDBanca"      'descrizione del valore valore descrizione corrisp al codice nella tabella fidati oppure con nome Codice
    End Sub
    ''' <summary>
    ''' Clears the bank fields first, so an agent with no default bank ends up with them empty. It
    ''' then loads the banks marked Predefinito for that agent and company.
    ''' </summary>
    Public Sub visualizzaBancaPredefinita(ByVal intIDCl As Integer)
        Dim ds As DataSet
        ' Assigning True to a String stores the text "True", which is the value placed in the
        ' Predefinito filter.
        Dim Defaultt As String = True
        Dim num As Integer
        cmbBanca.Text = vbNullString
        txtABI.Text = vbNullString
        txtCAB.Text = vbNullString
        txtCCNum.Text = vbNullString
        txtCIN.Text = vbNullString
        txtIBAN.Text = vbNullString
        txtBIC.Text = vbNullString

        Dim StringaSQL As String = "WHERE IDAnagrafica = '" & intIDCl & "' AND IDAzienda = '" & intIDAziendaCorrente & "' AND Predefinito = '" & Defaultt & "' "
        ds = SQL_DSTabBanche(StringaSQL, "Order by NomeBanca")

        ' If more than one default bank comes back, each row overwrites the previous one. The last
        ' row in NomeBanca order is what stays on screen.
        For num = 0 To ds.Tables.Item(0).Rows.Count - 1
            If ds.Tables.Item(0).Rows(num).Item("IDBanca") Is DBNull.Value Then
                cmbBanca.Text = vbNullString
            Else
                ' This only selects an entry if cmbBanca is already bound to a list holding this
                ' IDBanca, as PopolaBancheXNominativo provides.
                cmbBanca.SelectedValue = ds.Tables.Item(0).Rows(num).Item("IDBanca")
            End If
            txtABI.Text = ds.Tables.Item(0).Rows(num).Item("ABI").ToString()
            txtCAB.Text = ds.Tables.Item(0).Rows(num).Item("CAB").ToString()
            txtCCNum.Text = ds.Tables.Item(0).Rows(num).Item("CCNum").ToString()
            txtCIN.Text = ds.Tables.Item(0).Rows(num).Item("CIN").ToString()
            txtIBAN.Text = ds.Tables.Item(0).Rows(num).Item("IBAN").ToString()
            txtBIC.Text = ds.Tables.Item(0).Rows(num).Item("BIC").ToString()
        Next
    End Sub

    ''' <summary>
    ''' Reloads the account details of whichever bank is selected, looking it up by IDBanca alone.
    ''' </summary>
    Private Sub cmbBanca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBanca.SelectedIndexChanged
        Dim intIDBanca As Integer = 0
        Try
            Dim num As Integer
            ' With no selection, SelectedValue is Nothing and Convert gives 0. A value that is not
            ' a number, such as the row object during binding before ValueMember is set, throws,
            ' and the Catch leaves the fields untouched.
            intIDBanca = Convert.ToInt32(cmbBanca.SelectedValue)

            Dim StringaSQL As String = "WHERE IDBanca = '" & intIDBanca & "' "
            Dim ds As DataSet = SQL_DSTabBanche(StringaSQL, "Order by NomeBanca")

            For num = 0 To ds.Tables.Item(0).Rows.Count - 1
                If ds.Tables.Item(0).Rows(num).Item("IDBanca") Is DBNull.Value Then
                    cmbBanca.Text = vbNullString
                Else
                    cmbBanca.SelectedValue = ds.Tables.Item(0).Rows(num).Item("IDBanca")
                End If
                txtABI.Text = ds.Tables.Item(0).Rows(num).Item("ABI").ToString()
                txtCAB.Text = ds.Tables.Item(0).Rows(num).Item("CAB").ToString()
                txtCCNum.Text = ds.Tables.Item(0).Rows(num).Item("CCNum").ToString()
                txtCIN.Text = ds.Tables.Item(0).Rows(num).Item("CIN").ToString()
                txtIBAN.Text = ds.Tables.Item(0).Rows(num).Item("IBAN").ToString()
                txtBIC.Text = ds.Tables.Item(0).Rows(num).Item("BIC").ToString()
            Next
        Catch ex As Exception
            If intIDBanca <> 0 Then
                txtABI.Text = vbNullString
                txtCAB.Text = vbNullString
                txtCCNum.Text = vbNullString
                txtCIN.Text = vbNullString
                txtIBAN.Text = vbNullString
                txtBIC.Text = vbNullString
                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Emptying the text triggers cmbBanca_TextChanged, which also clears ABI, CAB, account number,
    ''' CIN, IBAN and BIC.
    ''' </summary>
    Private Sub lnkAnnullaBanca_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaBanca.LinkClicked
        cmbBanca.Text = vbNullString


    End Sub

    ''' <summary>
    ''' Clears the account fields whenever the bank text becomes empty, whether by typing,
    ''' lnkAnnullaBanca or code. Non-empty text does not fill them; only
    ''' cmbBanca_SelectedIndexChanged does.
    ''' </summary>
    Private Sub cmbBanca_TextChanged(sender As Object, e As EventArgs) Handles cmbBanca.TextChanged

        Dim ValidaCampo As Integer
        Dim Stringa As String = cmbBanca.Text
        ValidaCampo = Len2(Stringa)
        If ValidaCampo = 0 Then
            txtABI.Text = vbNullString
            txtCAB.Text = vbNullString
            txtCCNum.Text = vbNullString
            txtCIN.Text = vbNullString
            txtIBAN.Text = vbNullString
            txtBIC.Text = vbNullString
        End If
    End Sub

    ''' <summary>
    ''' Only a double-click in column 1 opens the document. Other columns do nothing, and both an
    ''' empty grid and a missing agent stop the handler first.
    ''' </summary>
    Private Sub dgElencoDoc_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoDoc.CellDoubleClick
        If dgElencoDoc.RowCount = 0 Then Exit Sub
        If Len2(txtIDAgente.Text) = 0 Then
            MessageBox.Show("Selezionare l'agente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strNomeColonna As String
        Dim index, indexRiga As Integer
        Dim rigaSel, IDCausaleDoc, intIDDoc As Integer
        index = dgElencoDoc.CurrentCell.ColumnIndex            'recupera  il numero della colonna  
        indexRiga = dgElencoDoc.CurrentRow.Index               'recupera il numero della riga 
        ' Column 0 is read as the document ID and column 4 as the type code. The grid's column
        ' order must keep these positions.
        intIDDoc = CInt(dgElencoDoc.Item(0, indexRiga).Value)
        IDCausaleDoc = CInt(dgElencoDoc.Item(4, indexRiga).Value)
        Select Case index
            Case 1  'corpo doc dgElencoDoc
                ' The row position is remembered because the grid is rebound below and would
                ' otherwise lose the selection.
                rigaSel = dgElencoDoc.CurrentRow.Index        'mantiene il riferimento sulla riga su cui è stato fatto il doppio clic 

                VisualizzaDoc(IDCausaleDoc, intIDDoc)
                ' Rebinding resets the grid. The first row is then unselected and the remembered
                ' position is reselected, so the clicked row stays highlighted.
                FiltraElencoDocumentiXIDAnagrafica(CInt(txtIDAgente.Text))  'Ripristina l'origine del datagridview  dopo la riduzione del filtro
                If dgElencoDoc.RowCount = 0 Then Exit Sub
                dgElencoDoc.Rows(0).Selected = False
                dgElencoDoc.Rows(rigaSel).Selected = True
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Opens a document with the opener that matches its type code. For example, type 2 with ID 350
    ''' calls ApriDocumentoDiVendita(Me, 350, 2, TipoFatt). Codes not listed open nothing, but the
    ''' wait form is still shown and closed.
    ''' </summary>
    Private Sub VisualizzaDoc(intIDTipoDoc As Integer, ByVal intIDDoc As Integer)

        Try
            Dim TipoFatt As String

            ' TipoFatt is read for every document but is passed on only for type 2.
            TipoFatt = SQL_RicavaTipoFatt(intIDDoc)    'tipofatt è relativo alle fatture accompagnatorie 
            ' The wait form and the wait cursor are undone on both the normal path and the
            ' exception path, so a failing opener never leaves them on screen.
            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor
            Select Case intIDTipoDoc
                ' This case matches code 1 or code 14, and passes the code itself on as the type.
                Case Is = 1, 14 'preventivo
                    ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, vbNullString)
                Case Is = 2 'fattura 
                    ApriDocumentoDiVendita(Me, intIDDoc, 2, TipoFatt)
                Case Is = 12 'ordini
                    ApriDocumentoDiVendita(Me, intIDDoc, 12, vbNullString)
                Case Is = 5 'pro forma
                    ApriDocumentoDiVendita(Me, intIDDoc, 5, vbNullString)
                Case Is = 6 'conferme ordine
                    ApriDocumentoDiVendita(Me, intIDDoc, 6, vbNullString)
                Case Is = 8
                    ApriVenditaBanco(Me, intIDDoc)
                Case Is = 10
                    ApriRegFattCarico(Me, intIDDoc, intIDTipoDoc)
                Case Is = 16
                    ApriResoDaCliente(Me, intIDDoc, intIDTipoDoc)

            End Select
            Attendere.Close()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Attendere.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try
        Exit Sub
    End Sub
    ''' <summary>
    ''' Opens the town list seeded with the trimmed city text. A chosen town fills city, postcode
    ''' and province, and sets the nation.
    ''' </summary>
    Private Sub btnElencoComuni_Click(sender As Object, e As EventArgs) Handles btnElencoComuni.Click
        Dim NomeComP, Nazione As String
        Try
            intElementoSel = 0
            NomeComP = Trim(txtCittà.Text)
            FiltraElencoComuni(Me, NomeComP)
            ' When nothing was chosen, the typed text is put back as it was.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCittà.Text = NomeComP
                Exit Sub
            Else

                'ricavo il rec del comune scelto
                Dim dsT As DataSet = DSFiltraDatiComune("", intElementoSel)
                Dim num As Integer
                ' The town is fetched by its ID with an empty name. If several rows came back, the
                ' last row would be the one left in the fields.
                For num = 0 To dsT.Tables.Item(0).Rows.Count - 1
                    txtCittà.Text = dsT.Tables.Item(0).Rows(num).Item("Comune").ToString()
                    txtCapF.Text = dsT.Tables.Item(0).Rows(num).Item("CAP").ToString()
                    txtPrF.Text = dsT.Tables.Item(0).Rows(num).Item("Sigla").ToString()
                Next
                ' A town picked from the list always sets the nation to the description stored for
                ' ISO code IT.
                Nazione = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
                txtNazione.Text = Nazione

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub


        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the city box resolves the town. Other keys, or an empty box, do nothing.
    ''' </summary>
    Private Sub txtCittà_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCittà.KeyDown

        Dim strCit, Nazione As String
        Dim Valore As Integer
        Dim num As Integer

        Valore = Len2(txtCittà.Text)
        If Valore = 0 Then Exit Sub
        strCit = Trim(txtCittà.Text)
        Select Case e.KeyCode
            Case Keys.Enter
                '[1]Trovato intDGResult (conta i comuni esatti)
                Dim intDGResult As Integer = ContaNumRecord_Comuni(strCit)
                If intDGResult <> 1 Then   '[1] 
                    '[2]Non Trovato
                    intElementoSel = 0

                    'Tentativo di RICERCA
                    FiltraElencoComuni(Me, strCit)
                    If intElementoSel = 0 Or intElementoSel = 0 Then
                    Else
                        Dim dsT As DataSet = DSFiltraDatiComune("", intElementoSel)
                        'ricavo il rec del comune scelto
                        For num = 0 To dsT.Tables.Item(0).Rows.Count - 1
                            txtCittà.Text = dsT.Tables.Item(0).Rows(num).Item("Comune").ToString()
                            txtCapF.Text = dsT.Tables.Item(0).Rows(num).Item("CAP").ToString()
                            txtPrF.Text = dsT.Tables.Item(0).Rows(num).Item("Sigla").ToString()
                        Next
                        Nazione = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
                        txtNazione.Text = Nazione

                    End If


                Else  '[1]Trovato intDGResult

                    ' With exactly one exact match, the town is loaded by name with ID 0; several
                    ' matches open the list above.
                    ' txtNazione is left as it was, unlike the list path.
                    Dim ds As DataSet
                    ds = DSFiltraDatiComune(strCit, 0)


                    For num = 0 To ds.Tables.Item(0).Rows.Count - 1

                        txtPrF.Text = ds.Tables.Item(0).Rows(num).Item("Sigla").ToString()
                        txtCittà.Text = ds.Tables.Item(0).Rows(num).Item("Comune").ToString()
                        txtCapF.Text = ds.Tables.Item(0).Rows(num).Item("CAP").ToString()    'CAP
                    Next
                End If

            Case Else
                Exit Sub

        End Select


    End Sub

    ''' <summary>
    ''' Reapplies the field layout each time a different type is selected.
    ''' </summary>
    Private Sub cmbTipologiaSoggetto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipologiaSoggetto.SelectedIndexChanged
        FiltraTipologiaNominativo()
    End Sub
    ''' <summary>
    ''' Enables or disables the company and personal fields according to the type's display text.
    ''' Any other text, including an empty one, leaves every control as it is.
    ''' </summary>
    Public Sub FiltraTipologiaNominativo()
        Dim Tipologia As String = Trim(cmbTipologiaSoggetto.Text)
        Select Case Tipologia
            ' A company keeps its company name and VAT number. The personal group is disabled and
            ' its four boxes are greyed, and focus goes to the company name.
            Case Is = "Società"
                txtRagSocialeF.Enabled = True
                txtRagSocialeF.BackColor = Color.White
                txtPIVAF.Enabled = True
                txtPIVAF.BackColor = Color.White
                groupPersonaFisica.Enabled = False

                txtCognome.BackColor = Color.LightGray
                txtNome.BackColor = Color.LightGray
                txtDataNascita.BackColor = Color.LightGray
                txtLuogoDiNascita.BackColor = Color.LightGray

                txtRagSocialeF.Focus()
            ' A sole trader needs both sets of fields, so everything is enabled and white.
            Case Is = "Ditta Individuale"
                txtRagSocialeF.Enabled = True
                txtRagSocialeF.BackColor = Color.White
                txtPIVAF.Enabled = True
                txtPIVAF.BackColor = Color.White
                groupPersonaFisica.Enabled = True
                txtCognome.BackColor = Color.White
                txtNome.BackColor = Color.White
                txtDataNascita.BackColor = Color.White
                txtLuogoDiNascita.BackColor = Color.White
                txtRagSocialeF.Focus()
            ' For a private person, the company name and VAT number are emptied before they are
            ' disabled. This way no hidden value stays in them, and focus moves to the surname.
            Case Is = "Persona Fisica"
                txtRagSocialeF.Text = vbNullString
                txtRagSocialeF.Enabled = False
                txtRagSocialeF.BackColor = Color.LightGray
                txtPIVAF.Text = vbNullString
                txtPIVAF.Enabled = False
                txtPIVAF.BackColor = Color.LightGray
                groupPersonaFisica.Enabled = True
                txtCognome.BackColor = Color.White
                txtNome.BackColor = Color.White
                txtDataNascita.BackColor = Color.White
                txtLuogoDiNascita.BackColor = Color.White
                txtCognome.Focus()
            Case Else

                Exit Sub
        End Select

    End Sub

    Private Sub txtPersDiRiferimento_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPersDiRiferimento.GotFocus
        YellowColor(txtPersDiRiferimento)
    End Sub

    Private Sub txtPersDiRiferimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPersDiRiferimento.LostFocus
        WhiteColor(txtPersDiRiferimento)

    End Sub

    Private Sub txtProvviggione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvviggione.GotFocus
        YellowColor(txtProvviggione)
    End Sub

    ''' <summary>
    ''' Leaving the commission box empty puts back zero, formatted with two decimals in the current
    ''' culture.
    ''' </summary>
    Private Sub txtProvviggione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvviggione.LostFocus
        WhiteColor(txtProvviggione)
        If Len2(txtProvviggione.Text) = 0 Then
            txtProvviggione.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Loads every document whose IDAgente matches and binds it to dgElencoDoc. AutoGenerateColumns
    ''' is False, so only the grid's own columns are shown. Any error empties the grid and is shown.
    ''' </summary>
    Public Sub FiltraElencoDocumentiXIDAnagrafica(ByVal intID As Integer)
        Try

            Dim strSQL As String
            strSQL = "SELECT  IDDocumento, Numerazione, IDAnagrafica, RagSociale_Nominativo, TipoContatto, DataDocumento, AnnoDocumento, DescrizioneDoc, TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM  TabDocumenti WHERE  IDAgente = '" & intID & "'"
            Dim DbConn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            Dim DbAdap As SqlDataAdapter = New SqlDataAdapter(strSQL, DbConn)

            Dim dsT1 As DataSet = New DataSet()

            DbConn.Open()
            Try
                DbAdap.Fill(dsT1, "TabDocumenti")
            Finally
                DbConn.Close()
            End Try

            dgElencoDoc.AutoGenerateColumns = False

            dgElencoDoc.DataSource = dsT1
            dgElencoDoc.DataMember = "TabDocumenti"

        Catch ex As Exception
            dgElencoDoc.DataSource = Nothing
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub


        End Try
    End Sub
    ''' <summary>
    ''' Binds the agent's commission rows, ordered by DataDoc, to dgElencoProvv. It also sums
    ''' TotImpDoc into the invoiced total and TotProvvigione into the commission total.
    ''' </summary>
    Public Sub FiltraElencoProvvXIDAgente(ByVal intID_Agente As Integer)

        Dim dsT As DataSet = ModSQL_ElencoProvvigioni.SQL_DSElencoProvvigioni("WHERE IDAgente = '" & intID_Agente & "'", "DataDoc")

        Dim TotGen, imponibile, ProvvigioniTot, IVA As Decimal
        Dim lCount As Integer
        For lCount = 0 To dsT.Tables.Item(0).Rows.Count - 1
            ''totale doc
            imponibile = imponibile + dsT.Tables.Item(0).Rows(lCount).Item("TotImpDoc")

            'totale provvigiono doc
            ProvvigioniTot = ProvvigioniTot + dsT.Tables.Item(0).Rows(lCount).Item("TotProvvigione")

        Next
        dgElencoProvv.AutoGenerateColumns = False

        dgElencoProvv.DataSource = dsT
        ' The DataSet returned above must name its table "ElencoProvvigioni" for the grid to show
        ' rows.
        dgElencoProvv.DataMember = "ElencoProvvigioni"
        ' Decimal rounding here is to even. Rows of 100.005 and 200 add up to 300.005, which shows
        ' as 300.00, not 300.01.
        imponibile = Math.Round(imponibile, 2)
        ProvvigioniTot = Math.Round(ProvvigioniTot, 2)
        IVA = Math.Round(IVA, 2)

        txtTotaleFatturato.Text = FormatNumber(imponibile, 2)
        txtTotProvvigione.Text = FormatNumber(ProvvigioniTot, 2)
    End Sub
    ''' <summary>
    ''' Lists the per-article commission percentages set for this agent. The inner join means only
    ''' articles with an ARTICOLI_AGENTE row for the agent appear.
    ''' </summary>
    Public Sub FiltraElencoProvvSuArticoli(ByVal intID_Agente As Integer)
        ' For an Integer, Nothing equals 0, so an agent ID of 0 returns before any query runs.
        If intID_Agente = Nothing Then Exit Sub
        Dim strSQLprovv As String = "SELECT ARTICOLI_AGENTE.ID, ARTICOLI_AGENTE.IDAgente, ARTICOLI.IDarticolo, ARTICOLI.CodiceArticolo, " &
                                    "ARTICOLI.Descrizione, ARTICOLI_AGENTE.percProvv FROM ARTICOLI " &
                                    "INNER JOIN ARTICOLI_AGENTE ON ARTICOLI.IDArticolo = ARTICOLI_AGENTE.IDArticolo " &
                                    "WHERE (ARTICOLI_AGENTE.IDAgente = '" & intID_Agente & "')"

        Dim DbConn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim DbAdap As SqlDataAdapter = New SqlDataAdapter(strSQLprovv, DbConn)
        Dim dsT1 As DataSet = New DataSet()
        DbConn.Open()
        Try
            DbAdap.Fill(dsT1, "ARTICOLI")
        Finally
            DbConn.Close()
        End Try

        dgProvvSuArticoli.AutoGenerateColumns = False
        dgProvvSuArticoli.DataSource = dsT1
        dgProvvSuArticoli.DataMember = "ARTICOLI"

    End Sub

    ''' <summary>
    ''' Works like the discount filter, but also lets '-' through. The minus is accepted at any
    ''' position and any number of times, while the comma is still limited to one.
    ''' </summary>
    Private Sub txtPercProvvSuArt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercProvvSuArt.KeyPress
        'verifica che sia stato introdotto solo un numero
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            'annulla immissione 
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then 'se non è numero esce
                KeyAscii = 0
            Else

            End If
        End If
        ' A typed period becomes a comma, so the single-separator check below only needs to search
        ' for ",".
        If e.KeyChar = "." Then KeyAscii = 44
        If txtPercProvvSuArt.TextLength = 0 And KeyAscii = 44 Then 'se eprimo carattere
            KeyAscii = 0
        End If

        ' Refuses a second separator once a comma is already present after the first character.
        If KeyAscii = 44 And txtPercProvvSuArt.Text.IndexOf(",") > 0 Then 'se è già stato inserito
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub
End Class
