Imports System.Data.SqlClient
Imports ClosedXML.Excel

''' <summary>
''' Carrier window: a read-only grid lists the ANAGRAFICA records of type 4, and the panel on the
''' right edits one of them. Entering a row loads that record from the database and puts the form in
''' update mode, and Nuovo puts it back in insert mode. Registra, intIDVettore and txtID carry this
''' state between the handlers, so any path that changes one of them has to keep the others in step.
''' </summary>
Public Class frmVettore

    ''' <summary>
    ''' ID of the record shown in the panel, read from hidden grid column 0 by RowEnter. A value of
    ''' 0 means no record, and EliminaRigaCorrente does nothing while it is 0.
    ''' </summary>
    Private intIDVettore As Integer
    ''' <summary>
    ''' Set only by SelezionaVoce when it leaves a choice in intElementoSel. FormClosing reads it to
    ''' decide whether that choice survives the close.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' True makes the next save insert and False makes it update. RowEnter sets it False, while
    ''' Nuovo and VisTutto set it True.
    ''' </summary>
    Private Registra As Boolean 'SE true inserisce, se false UPDATE
    Private CampiOK As Boolean
    ''' <summary>
    ''' Index of the last row entered. SelezionaVoce reads the ID from this row when the owner is
    ''' frmNuovaSpedizione.
    ''' </summary>
    Private numRiga As Integer

    Public Sub FiltraNominativo(ByVal intIDVettore As Integer)

    End Sub

    ''' <summary>
    ''' Closing without a choice resets intElementoSel to 0, so nothing counts as chosen. For
    ''' example, pressing Esci after entering a row leaves intElementoSel holding that row's ID from
    ''' RowEnter, and this handler turns it back into 0.
    ''' </summary>
    Private Sub frmVettore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If

        txtID.Text = Nothing
    End Sub

    Private Sub frmVettore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Overrides the row height of 18 set in the designer.
        dgGrid.RowTemplate.Height = 22

        ' The order matters: the grid is filled first, then Nuovo empties the panel and returns to
        ' insert mode. The window therefore opens ready for a new carrier, whatever row the
        ' binding made current.
        VisTutto()
        Registra = True 'alla prima entrata, remove TRUE
        Nuovo()
    End Sub

    ''' <summary>
    ''' Reloads the whole list by rebinding the grid to a fresh DataSet. AutoGenerateColumns is off,
    ''' so only the designer columns, bound by DataPropertyName, appear.
    ''' </summary>
    Sub VisTutto()
        Dim DS As DataSet
        DS = SQL_DSAnagraficaVettore(Nothing, 4)

        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = DS
        dgGrid.DataMember = "ANAGRAFICA"

        ' This runs after the rebinding, so the form leaves here in insert mode even if a RowEnter
        ' fired during binding. The next save inserts until RowEnter switches back to update.
        Registra = True
    End Sub

    ''' <summary>
    ''' Entry point of the Salva/Modifica button. Nothing reaches the database unless verificaCampi
    ''' passes, and Registra decides between insert and update.
    ''' </summary>
    Sub InserisciModificaRiga()
        Dim risposta As String

        If verificaCampi() = True Then

            If Registra = True Then 'se la gridriga è vuota, salva
                Inserisci() 'inserisce nuova riga nella tabella()
                txtDescrizione.Clear()
                txtID.Clear()
                txtDescrizione.Focus()

                ' After an insert the last grid row is selected, then Nuovo empties the panel and
                ' returns to insert mode. A second click on Salva therefore creates another record
                ' rather than updating the new one.
                SpostaUltimoRecord()
                Nuovo()

            Else
                'ATTENZIONE: QUI SOVRASCRIVE I DATI NELLA TABELLA ANAGRAFICA anche se il cliente è la fonte di documenti!
                'è UNA PROCEDURA PERICOLOSA!
                'per evitarlo, farei impostare il cliente come fornitore e in quel caso non può modificarlo
                risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
                ' The DialogResult is stored in a String and compared numerically with vbYes,
                ' which has the same value as DialogResult.Yes.
                If risposta = vbYes Then
                    Modifica() 'modifica una riga nella tabella anagrafica()
                    ' Answering No leaves the panel and the mode untouched, so the user can keep
                    ' editing and save again.
                    Exit Sub
                End If

                If risposta = vbNo Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new record from the panel. Only the fields on the form carry data; every other
    ''' argument of SQL_RegistraNominativo is an empty string, zero or False.
    ''' </summary>
    Sub Inserisci()
        Dim intPrivilegioArticolo As Integer = 0
        Dim intPrivilegioDocumento As Integer = 0
        Dim intPrivilegioAnagrafica As Integer = 0
        Dim strTipoPagamento As String = ""
        Dim StrBanca As String = ""
        Dim STRSottoconto As String = ""
        Dim strNata As String = ""
        Dim sngScontoGenerico As Single = 0
        Dim StrScontoGenerico As String = ""
        Dim intIDPagamento As Integer = 0
        Dim Strpagamento As String = ""
        Dim sngBollo As Single = 0
        Dim strvaluta8 As String = ""
        Dim sngPrezzoIVA As Single = 0
        Dim sngScont As Single = 0 'sconto CONTRATTO
        Dim sngAliquotaRitenuta As Single = 0
        Dim intCompagnaAssicuraz1 As Integer = 0
        Dim intIDSottoFamiglia1 As Integer = 0
        Dim intIDFamiglia1 As Integer = 0
        Dim intAppControllo As Integer = 0
        Dim sngSconto As Single
        ' This is the same type code 4 that VisTutto and PopolaTextBox pass to
        ' SQL_DSAnagraficaVettore, which is what puts the new record in this window's list.
        Dim intTipoAnagrafica As Integer = 4
        Dim intAttivo As Integer = 1
        Dim strCodice As String = ""
        Dim strDescrizioneNominativo As String = ""
        Dim strRagSociale As String = ""
        Dim strZonaEnte As String = ""
        Dim strZonaCoimp As String = ""
        Dim strCodiceFiscaleCoimp As String = ""
        Dim strCodiceFiscale As String

        Dim strFax As String
        Dim strTelefono As String
        Dim strTelefono2 As String
        Dim strCellulare As String
        Dim strEmail As String
        Dim strSitoWeb As String = ""
        Dim strLogopath As String = ""
        Dim strNomignoloDitta As String = ""
        Dim strTargaVeicolo As String

        Dim strDescrizione As String
        Dim strIndirizzo As String
        Dim strNote As String
        Dim strPiva As String
        Dim strCittà As String
        Dim strProvincia As String
        Dim strCap As String

        strTelefono = Trim(txtTelefono.Text) 'txtTelefono
        strTelefono2 = "" 'txtTelefono2
        strFax = Trim(txtFax.Text) 'txtFax
        strCellulare = "" 'info: attivare!
        strEmail = "" 'info: attivare!

        strDescrizione = Trim(txtDescrizione.Text) 'txtDescrizione
        strIndirizzo = Trim(txtIndirizzo.Text) 'txtIndirizzo
        strNote = Trim(txtNote.Text) 'txtNote
        strPiva = Trim(txtPIVA.Text) 'txtPiva
        strCodiceFiscale = Trim(txtCF.Text) 'txtCodiceFiscale

        strCittà = Trim(txtCittà.Text)  'txtCittà
        strProvincia = Trim(txtProv.Text)  'txtProvincia
        strCap = Trim(txtCAP.Text) 'txtCap

        sngSconto = 0 'query N_sconti
        Dim struffDimPar As String = ""
        Dim StrDicPar As String = ""
        strTargaVeicolo = Trim(txtTargaVeicolo.Text)
        Dim strNomeOpTrasp As String = ""
        ' The trimmed name is passed twice while strDescrizioneNominativo stays empty. The
        ' arguments are positional, so any change to SQL_RegistraNominativo's parameter list must
        ' be mirrored here.
        Call SQL_RegistraNominativo(strCodice, intTipoAnagrafica, intAttivo, 0, strDescrizione, strDescrizioneNominativo, strDescrizione, strRagSociale, strZonaEnte,
                                    strZonaCoimp, strCodiceFiscaleCoimp, "", strPiva, strCodiceFiscale, strIndirizzo, strCap, strCittà, strProvincia, strTelefono, strTelefono2, strCellulare, strFax,
                                    strEmail, strSitoWeb, 1, intPrivilegioAnagrafica, False, "", 0, strLogopath, strTipoPagamento, StrBanca, STRSottoconto, strNata,
                                    strNomignoloDitta, intPrivilegioArticolo, strNote, intPrivilegioDocumento, sngScontoGenerico, StrScontoGenerico,
                                    intIDPagamento, Strpagamento, sngBollo, strvaluta8, sngPrezzoIVA, sngScont, sngAliquotaRitenuta,
                                    intCompagnaAssicuraz1, intIDSottoFamiglia1, intIDFamiglia1, intAppControllo, False, False,
                                    sngSconto, 0, 0, False, False, "", "",
                                    struffDimPar, StrDicPar, strTargaVeicolo, strNomeOpTrasp, False, False, False, "")

        'recupera autoincrement
        txtID.Text = SQL_UltimoIDAnagrafica(intTipoAnagrafica)

        ' Reloads the list, then selects the last row through column 1. Column 0 holds the ID and
        ' is hidden, and a hidden cell cannot become the current cell.
        VisTutto()
        Dim rowIndex As Integer = dgGrid.Rows.Count - 1
        dgGrid.CurrentCell = dgGrid.Item(1, rowIndex)  'selects the last row
    End Sub

    ''' <summary>
    ''' Runs every check before deciding, so a single message lists all the failing fields at once.
    ''' For example, an empty name with CAP "2010" gives two lines, " -Ragione sociale \
    ''' Denominazione" and " -C.A.P.", and the function returns False.
    ''' </summary>
    Public Function verificaCampi() As Boolean
        Dim inserito As Boolean
        Dim bd As Boolean
        Dim msg As String = Nothing

        Dim campo1 As String
        Dim OK1 As Boolean 'CAMPI descrizione nominativo

        If Len2(txtDescrizione.Text) = 0 Then
            campo1 = "Ragione sociale \ Denominazione "
            msg = msg & " -" & campo1 & ControlChars.CrLf
            OK1 = False
        Else
            campo1 = Nothing
            OK1 = True
        End If

        Dim campo2 As String
        Dim OK2 As Boolean 'CAMPO cap
        Dim numCifreCAP As Integer = 5

        ' An empty CAP is accepted, because VB treats Nothing as "" when comparing strings.
        ' Otherwise exactly 5 characters are required: "20100" passes and "201" fails, and the
        ' digits themselves are not checked.
        If txtCAP.Text <> Nothing And txtCAP.Text.Length <> numCifreCAP Then
            campo2 = "C.A.P."
            msg = msg & " -" & campo2 & ControlChars.CrLf
            OK2 = False
        Else
            campo2 = Nothing
            OK2 = True
        End If

        Dim VerEsistenzaPiva As String
        Dim OK3 As Boolean 'CAMPO partita iva

        Dim Id As String

        ' A blank or "0" ID means a new record, so the lookups receive Nothing. An edited record
        ' passes its own ID along with the value.
        If Len2(txtID.Text) = 0 Or txtID.Text = "0" Then
            Id = Nothing
        Else

            Id = txtID.Text
        End If

        If Len2(txtPIVA.Text) <> 0 Then
            ' Only duplicates are checked here. The format check of ControllaPartitaIva runs when
            ' the field is left and only shows lblErrPiva, so it never blocks a save.
            If SQL_VerEsistenzaPiva(Trim(txtPIVA.Text), Id) = True Then 'if esistenza
                VerEsistenzaPiva = "Partita iva esistente."
                msg = msg & " -" & VerEsistenzaPiva & ControlChars.CrLf
                OK3 = False
            Else
                VerEsistenzaPiva = Nothing
                OK3 = True
            End If
        Else
            VerEsistenzaPiva = Nothing
            OK3 = True
        End If

        Dim OK5 As Boolean
        If Len2(txtCF.Text) <> 0 Then
            ' The tax code goes through Apici before its lookup, while the VAT number above is
            ' only trimmed.
            If SQL_VerEsistenzaCodFiscale(Trim(Apici(txtCF.Text)), Id) = True Then
                msg = msg & " -" & "Codice fiscale esistente." & ControlChars.CrLf
                OK5 = False
            Else
                OK5 = True
            End If
        Else
            OK5 = True
        End If

        ' The order of this chain does not matter: any False flag makes bd False.
        If OK1 = False Then
            bd = False
        ElseIf OK2 = False Then
            bd = False
        ElseIf OK3 = False Then
            bd = False
        ElseIf OK5 = False Then
            bd = False
        Else
            bd = True
        End If

        If bd = False Then
            MessageBox.Show("I seguenti campi non sono corretti: " & ControlChars.CrLf & ControlChars.CrLf & msg & "", " ATTENZIONE  ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            inserito = False
            ' Leaving here keeps the function's default return value of False.
            Exit Function
        Else
            inserito = True
        End If

        verificaCampi = inserito

    End Function

    ''' <summary>
    ''' Updates the record of the grid's current row, taking the ID from hidden column 0 rather than
    ''' from txtID, then reloads the list.
    ''' </summary>
    Sub Modifica()
        Dim r As Integer

        r = dgGrid.CurrentRow.Index
        intIDVettore = dgGrid.Item(0, r).Value

        ' For an Integer, comparing with Nothing is the same test as comparing with 0, so a zero
        ' ID leaves without writing.
        If intIDVettore = 0 Or intIDVettore = Nothing Then
            Exit Sub
        End If

        Dim strDescrizioneNominativo As String
        strDescrizioneNominativo = Trim(txtDescrizione.Text) 'txtDescrizione
        Dim strTelefono2 As String
        Dim strCellulare As String

        Dim strTelefono As String
        strTelefono = Trim(txtTelefono.Text) 'txtTelefono
        strTelefono2 = "" 'txtTelefono2
        Dim strFax As String
        strFax = Trim(txtFax.Text) 'txtFax
        strCellulare = "" 'info: attivare!
        Dim strEmail As String
        strEmail = "" 'info: attivare!
        Dim strSitoWeb As String = ""

        Dim strIndirizzo As String
        Dim strNote As String
        Dim strPiva As String
        Dim strCodiceFiscale As String

        strIndirizzo = Trim(txtIndirizzo.Text) 'txtIndirizzo
        strNote = Trim(txtNote.Text) 'txtNote
        strPiva = Trim(txtPIVA.Text) 'txtPiva
        strCodiceFiscale = Trim(txtCF.Text) 'txtCodiceFiscale

        Dim strCittà As String
        Dim strProvincia As String
        Dim strCap As String
        Dim strTargaVeicolo As String

        strCittà = Trim(txtCittà.Text)
        strProvincia = Trim(txtProv.Text)
        strCap = Trim(txtCAP.Text) 'txtCap
        strTargaVeicolo = Trim(txtTargaVeicolo.Text)

        ' Inside SQL_ModificaVettore, RagSociale receives the same text as DescrizioneNominativo.
        SQL_ModificaVettore(intIDVettore, strDescrizioneNominativo,
                            strPiva, strCodiceFiscale, strIndirizzo, strCap, strCittà, strProvincia, strTelefono, strTelefono2,
                            strCellulare, strFax, strEmail, strSitoWeb, strNote, strTargaVeicolo)
        txtID.Text = intIDVettore
        VisTutto()
        Registra = False

    End Sub


    ''' <summary>
    ''' Writes all the panel fields of one ANAGRAFICA row in a single UPDATE. The values are passed
    ''' as parameters, and AddWithValue types each one from its .NET String.
    ''' </summary>
    Sub SQL_ModificaVettore(ByVal intIDAnagrafica As Integer, ByVal strDescrizioneNominativo As String,
                      ByVal strPiva As String, ByVal strCodiceFiscale As String, ByVal strIndirizzo As String,
                      ByVal strCap As String, ByVal strCittà As String, ByVal strProvincia As String,
                      ByVal strTelefono As String, ByVal strTelefono2 As String, ByVal strCellulare As String,
                      ByVal strFax As String, ByVal strEmail As String, ByVal strSitoWeb As String, ByVal strNote As String, ByVal strTargaVettore As String)


        ' Create the Command and Adapter
        Dim strSql As String = "UPDATE ANAGRAFICA SET " &
                                            "[DescrizioneNominativo] = @DescrizioneNominativo " &
                                           " ,[RagSociale] = @RagSociale " &
                                           " ,[Piva] = @Piva " &
                                           " ,[CodiceFiscale] = @CodiceFiscale " &
                                           " ,[Indirizzo] = @Indirizzo " &
                                           " ,[Cap] = @Cap " &
                                           " ,[Città] = @Città " &
                                           " ,[Provincia] = @Provincia " &
                                           " ,[Telefono] = @Telefono " &
                                           " ,[Telefono2] = @Telefono2 " &
                                           " ,[Cellulare] = @Cellulare " &
                                           " ,[Fax] = @Fax " &
                                           " ,[Email] = @Email " &
                                           " ,[SitoWeb] = @SitoWeb " &
                                           " ,[Note] = @Note" &
                                           " ,[TargaVettore] = @TargaVettore" &
                                          " WHERE IDAnagrafica = '" & intIDAnagrafica & "'"

        ' The ID is an Integer, so the WHERE text built above only ever holds digits, for example
        ' IDAnagrafica = '12'. Using closes the connection even if ExecuteNonQuery throws, and the
        ' exception still reaches the caller.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(strSql, connection)

            command.Parameters.AddWithValue("@DescrizioneNominativo", strDescrizioneNominativo)
            command.Parameters.AddWithValue("@RagSociale", strDescrizioneNominativo)
            command.Parameters.AddWithValue("@Piva", strPiva)
            command.Parameters.AddWithValue("@CodiceFiscale", strCodiceFiscale)
            command.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
            command.Parameters.AddWithValue("@Cap", strCap)
            command.Parameters.AddWithValue("@Città", strCittà)
            command.Parameters.AddWithValue("@Provincia", strProvincia)
            command.Parameters.AddWithValue("@Telefono", strTelefono)
            command.Parameters.AddWithValue("@Telefono2", strTelefono2)
            command.Parameters.AddWithValue("@Cellulare", strCellulare)
            command.Parameters.AddWithValue("@Fax", strFax)
            command.Parameters.AddWithValue("@Email", strEmail)
            command.Parameters.AddWithValue("@SitoWeb", strSitoWeb)
            command.Parameters.AddWithValue("@Note", strNote)
            command.Parameters.AddWithValue("@TargaVettore", strTargaVettore)
            connection.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            ' The affected-row count only goes to the console. An update that touches 0 rows
            ' raises nothing, and the grid simply reloads.
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
        End Using

    End Sub

    ''' <summary>
    ''' Deletes, after confirmation, the record whose ID RowEnter left in intIDVettore.
    ''' </summary>
    Sub EliminaRigaCorrente()
        Dim msg As String


        If intIDVettore = 0 Or intIDVettore = Nothing Then
            Exit Sub
        Else
            msg = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        End If

        If msg = vbYes Then
            Dim i As Integer = dgGrid.CurrentRow.Index
            SQL_EliminaNominativo(intIDVettore) 'cancella cliente dal database
            ' The grid is still bound to the old DataSet at this point. The Delete key path never
            ' reloads it, while btnDel_Click calls VisTutto afterwards.
            dgGrid.CurrentCell = dgGrid.Item(1, i)  'selects the  row

            txtDescrizione.Clear()
            ' Zeroing the ID means a second Delete press does nothing until another row is
            ' entered.
            intIDVettore = 0
        End If

        If msg = vbNo Then
            'nothing
        End If
    End Sub

    ''' <summary>
    ''' Column 1 is the first visible column, and RowCount - 1 is the index of the last row.
    ''' </summary>
    Sub SpostaUltimoRecord()
        Dim rowIndex As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, rowIndex)  'selects the last row
    End Sub

    ''' <summary>
    ''' Fires whenever a row becomes current, including when code sets CurrentCell. It copies the
    ''' row's ID into intElementoSel, intIDVettore and txtID, reloads the record and switches to
    ''' update mode.
    ''' </summary>
    Private Sub dgGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' An empty grid leaves all state untouched.
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If

        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDVettore = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = 0
        ' Kept for the frmNuovaSpedizione branch of SelezionaVoce.
        numRiga = e.RowIndex

        ' The fields come from a fresh query by ID rather than from the grid cells, because the
        ' grid only holds name, address and VAT number.
        PopolaTextBox()
        btnInsert.Text = "Modifica"
        Registra = False

    End Sub

    ''' <summary>
    ''' Fills the panel from the database row of intIDVettore. If several rows come back the last
    ''' one wins; if none do, the fields keep their values, except that an ID of 0 first clears the
    ''' ID and the name.
    ''' </summary>
    Sub PopolaTextBox()

        If intIDVettore = Nothing Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        Dim DS As DataSet
        DS = SQL_DSAnagraficaVettore(intIDVettore, 4)

        Dim i As Integer
        For i = 0 To DS.Tables(0).Rows.Count - 1
            txtID.Text = DS.Tables(0).Rows(i).Item("IDAnagrafica")
            txtDescrizione.Text = DS.Tables(0).Rows(i).Item("DescrizioneNominativo")
            txtIndirizzo.Text = DS.Tables(0).Rows(i).Item("Indirizzo")
            txtPIVA.Text = DS.Tables(0).Rows(i).Item("Piva")
            txtCF.Text = DS.Tables(0).Rows(i).Item("CodiceFiscale")
            txtTelefono.Text = DS.Tables(0).Rows(i).Item("Telefono")
            txtFax.Text = DS.Tables(0).Rows(i).Item("Fax")
            txtCittà.Text = DS.Tables(0).Rows(i).Item("Città")
            txtCAP.Text = DS.Tables(0).Rows(i).Item("Cap")
            txtProv.Text = DS.Tables(0).Rows(i).Item("Provincia")
            txtNote.Text = DS.Tables(0).Rows(i).Item("Note")
            ' The column is TargaVettore, the same name that SQL_ModificaVettore writes.
            txtTargaVeicolo.Text = DS.Tables(0).Rows(i).Item("TargaVettore")
        Next

    End Sub

    ''' <summary>
    ''' Returns to insert mode: clears the panel, resets the ID and puts the focus on the name so
    ''' typing starts there.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        intIDVettore = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        ' Hides a VAT warning left over from the previous record.
        lblErrPiva.Visible = False
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtIndirizzo.Text = Nothing
        txtPIVA.Text = Nothing
        txtCF.Text = Nothing
        txtTelefono.Text = Nothing
        txtFax.Text = Nothing
        txtCittà.Text = Nothing
        txtCAP.Text = Nothing
        txtProv.Text = Nothing
        txtNote.Text = Nothing
        txtTargaVeicolo.Text = Nothing
    End Sub

    ''' <summary>
    ''' Pressing Delete in the grid removes the record without reloading the list.
    ''' </summary>
    Private Sub dgGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    ''' <summary>
    ''' Each field pairs a GotFocus handler calling YellowColor with a LostFocus handler calling
    ''' WhiteColor. Only txtPIVA's LostFocus does more than that.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtIndirizzo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndirizzo.GotFocus
        YellowColor(txtIndirizzo)
    End Sub

    Private Sub txtIndirizzo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndirizzo.LostFocus
        WhiteColor(txtIndirizzo)
    End Sub

    Private Sub txtPIVA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIVA.GotFocus
        YellowColor(txtPIVA)
    End Sub


    Private Sub txtCF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCF.GotFocus
        YellowColor(txtCF)
    End Sub

    Private Sub txtCF_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCF.LostFocus
        WhiteColor(txtCF)
    End Sub

    Private Sub txtTelefono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.GotFocus
        YellowColor(txtTelefono)
    End Sub

    Private Sub txtTelefonoF_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.LostFocus
        WhiteColor(txtTelefono)
    End Sub

    Private Sub txtFax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.GotFocus
        YellowColor(txtFax)
    End Sub

    Private Sub ttxtFax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.LostFocus
        WhiteColor(txtFax)
    End Sub

    Private Sub txtCittà_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCittà.GotFocus
        YellowColor(txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCittà.LostFocus
        WhiteColor(txtCittà)
    End Sub

    Private Sub txtProv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProv.GotFocus
        YellowColor(txtProv)
    End Sub

    Private Sub txtProv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProv.LostFocus
        WhiteColor(txtProv)
    End Sub

    Private Sub txtCAP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCAP.GotFocus
        YellowColor(txtCAP)
    End Sub

    Private Sub txtCAP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCAP.LostFocus
        WhiteColor(txtCAP)
    End Sub

    Private Sub txtNote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.GotFocus
        YellowColor(txtNote)
    End Sub

    Private Sub txtNote_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.LostFocus
        WhiteColor(txtNote)
    End Sub

    Private Sub txtTargaVeicolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTargaVeicolo.GotFocus
        YellowColor(txtTargaVeicolo)
    End Sub

    Private Sub txtTargaVeicolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTargaVeicolo.LostFocus
        WhiteColor(txtTargaVeicolo)
    End Sub

    ''' <summary>
    ''' Runs the VAT format check when the field is left; an empty field hides the warning without
    ''' being checked. The result only drives lblErrPiva and never stops the user leaving the field.
    ''' </summary>
    Private Sub txtPIVA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIVA.LostFocus
        WhiteColor(txtPIVA)

        Dim strPartitaIVA As String, VerificaOK As Boolean
        strPartitaIVA = Trim(txtPIVA.Text)


        If Len2(strPartitaIVA) = 0 Then
            lblErrPiva.Visible = False
            Exit Sub
        End If

        VerificaOK = VerificaPartitaIva.ControllaPartitaIva(strPartitaIVA)

        If (VerificaOK = False) Then
            lblErrPiva.Visible = True
            Exit Sub
        Else
            lblErrPiva.Visible = False
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Performs the same check as txtPIVA_LostFocus, but without resetting the field colour.
    ''' </summary>
    Sub VerificaPartitaIvaOK()
        Dim strPartitaIVA As String, VerificaOK As Boolean
        strPartitaIVA = Trim(txtPIVA.Text)


        If Len2(strPartitaIVA) = 0 Then
            lblErrPiva.Visible = False
            Exit Sub
        End If

        VerificaOK = VerificaPartitaIva.ControllaPartitaIva(strPartitaIVA)

        If (VerificaOK = False) Then
            lblErrPiva.Visible = True
            Exit Sub
        Else
            lblErrPiva.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Double click and the Scegli button both end in SelezionaVoce.
    ''' </summary>
    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' Hands the chosen carrier back and closes the window. Me.Owner must be set, because its Name
    ''' chooses the route.
    ''' </summary>
    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If

        ' A frmNuovaSpedizione owner receives the ID directly, taken from the row last entered
        ' (numRiga). VoceSelezionata is not set on this route, so FormClosing may reset
        ' intElementoSel, which this route does not use.
        If Me.Owner.Name = "frmNuovaSpedizione" Then
            Dim intIDVettore As Integer = dgGrid.Item(0, numRiga).Value

            CType(Me.Owner, frmNuovaSpedizione)._VettoreSelezionato(intIDVettore)
            Me.Close()
        Else
            'se documento è chiamato da dentro al programma chiamato documenti, fa la sottostante riga:
            VoceSelezionata = True
            ' Setting VoceSelezionata just above stops FormClosing from zeroing intElementoSel.
            ' Here the ID is taken from the current row rather than from numRiga.
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item(0, numRiga).Value
            Me.Close()
        End If

    End Sub
    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' This button's caption follows Registra: Nuovo sets it to "Salva" and RowEnter sets it to
    ''' "Modifica".
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        InserisciModificaRiga()

    End Sub

    ''' <summary>
    ''' Unlike the Delete key, this button reloads the list afterwards, which also sets Registra to
    ''' True.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
        VisTutto()
    End Sub

    ''' <summary>
    ''' Closing runs FormClosing, which zeroes intElementoSel, because VoceSelezionata is still
    ''' False on this path.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub


End Class
