Imports System.Data.SqlClient
Imports System.Text

Public Class RegistraConto
    ''' <summary>
    ''' Key of the Tab_TipoConto row being edited. SQL_ModificaInTab_TipoConto runs its UPDATE only
    ''' when this key is nonzero, and PopolaTextBox treats zero as a new account.
    ''' </summary>
    Public intIDTipoConto As Integer
    ''' <summary>
    ''' Chooses the save path. True sends btnSalva to the INSERT and runs the duplicate checks over
    ''' all rows. False sends it to the UPDATE and runs checks that exclude the row whose ID is in
    ''' txtID.
    ''' </summary>
    Public Registra As Boolean 'se true = inserimento, altrimenti modifica
    Public numRiga As Integer
    Public _codConto1, _codConto2 As String
    ''' <summary>
    ''' Selection state shared by the handlers. _SelezBilancio and _TipologiaConto hold the section
    ''' and type texts, and _A holds the level A code built from them ("PA", "PP" or "EC"). _B, _C
    ''' and _D hold the selected level IDs as text. The radio and combo handlers keep these in step,
    ''' and the INSERT reads them.
    ''' </summary>
    Public _SelezBilancio, _TipologiaConto, _A, _B, _C, _D As String
    ''----------------------
    Private Sub RegistraConto_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus is set here rather than in Load because a control can take focus only once the
        ' form is visible.
        txtDescrizione.Focus()
    End Sub
    ''------------------
    Private Sub RegistraConto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only insert mode prepares the form here. In edit mode Load fills nothing, and
        ' PopolaTextBox is the method that loads the row and the type list.
        If Registra = True Then 'se inserimento

            chkVisible.Checked = True

            ' The section decides which pair of types the list offers. Any other value, for
            ' example an empty _SelezBilancio, falls back to Patrimoniale with Attività
            ' preselected.
            Select Case _SelezBilancio
                Case "Economico"
                    opzEconomico.Checked = True
                    cmbTipologia.Items.Add("Costo")
                    cmbTipologia.Items.Add("Ricavo")
                Case "Patrimoniale"
                    opzPatrimoniale.Checked = True
                    cmbTipologia.Items.Add("Attività")
                    cmbTipologia.Items.Add("Passività")
                Case Else
                    opzPatrimoniale.Checked = True
                    _SelezBilancio = "Patrimoniale"
                    _TipologiaConto = "Attività"
                    cmbTipologia.Items.Add("Attività")
                    cmbTipologia.Items.Add("Passività")
            End Select

            ' With DropDownList style, setting Text selects the item with that text, so
            ' _TipologiaConto must be one of the two entries just added.
            cmbTipologia.Text = _TipologiaConto

            ' _A is rebuilt from the section and type. Patrimoniale with Attività gives "PA" and
            ' with Passività gives "PP", while Economico always gives "EC".
            _RicavaA()
            ' Binding the level B list raises SelectedIndexChanged, whose handler already cascades
            ' to C and D. The steps below then settle each level explicitly, from the given ID or
            ' from the first row.
            _CaricaLivelloB(_A)
            If Len2(_B) Then
                ' A given _B must be numeric text, or Convert.ToUInt32 throws. Without one, the
                ' first bound row's ID becomes both the shown ID and _B.
                cmbLivelloB.SelectedValue = Convert.ToUInt32(_B)
                txtIDB.Text = _B
            Else
                txtIDB.Text = cmbLivelloB.SelectedValue
                _B = txtIDB.Text
            End If
            ' Level C is filtered by the level B ID just settled, and level D by level C, so the
            ' three must load in this order.
            _CaricaLivelloC(_B)
            If Len2(_C) Then
                cmbLivelloC.SelectedValue = Convert.ToUInt32(_C)
                txtIDC.Text = _C
            Else
                txtIDC.Text = cmbLivelloC.SelectedValue
                _C = txtIDC.Text
            End If
            _CaricaLivelloD(_C)
            If Len2(_D) Then
                cmbLivelloD.SelectedValue = Convert.ToUInt32(_D)
                txtIDD.Text = _D
            Else
                ' Here _cmbLivelloD's SelectedValue supplies the level D ID when none was passed
                ' in.
                txtIDD.Text = _cmbLivelloD.SelectedValue
                _D = txtIDD.Text
            End If
        End If
    End Sub
    '------------------
    Private Function _CaricaDataSet(ByVal strSql As String, ByVal tabella As String, ByVal ParamArray parametri() As SqlParameter) As DataSet
        ' Fill opens and closes the connection itself, so no Open call is needed. The result
        ' always holds one table named by tabella, which may have no rows.
        Dim ds As New DataSet
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Using adapter As New SqlDataAdapter(strSql, connection)
                ' An empty parameter array adds nothing, which is how the unfiltered queries run.
                adapter.SelectCommand.Parameters.AddRange(parametri)
                adapter.Fill(ds, tabella)
            End Using
        End Using
        Return ds
    End Function
    '------------------
    Private Function _EseguiScalare(ByVal strSql As String, ByVal ParamArray parametri() As SqlParameter) As Object
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Using cmd As New SqlCommand(strSql, connection)
                cmd.Parameters.AddRange(parametri)
                connection.Open()
                ' ExecuteScalar gives the first column of the first row, Nothing when there are no
                ' rows, and DBNull for a NULL value. Returning inside the Using blocks still
                ' disposes the command and the connection.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
    '------------------
    Private Sub _CaricaLivelloB(ByVal id_a As String)
        Dim where As New StringBuilder
        Dim ds_B As New DataSet
        Dim parametri As New List(Of SqlParameter)
        ' With an empty A code no WHERE clause is added and every row of PianoConti_B is loaded.
        ' Otherwise only rows whose ID_A matches are loaded, e.g. "PA".
        If Len2(id_a) Then
            where.Append(" WHERE ID_A = @ID_A")
            parametri.Add(New SqlParameter("@ID_A", SqlDbType.NVarChar) With {.Value = id_a})
        End If
        ds_B = _CaricaDataSet("SELECT * FROM PianoConti_B " & where.ToString.Substring(0), "PianoConti_B", parametri.ToArray())

        ' The list binds to the table rows, shows LivelloB and yields ID_B as SelectedValue. The
        ' level C and D loaders repeat this pattern one level down.
        cmbLivelloB.DataSource = ds_B.Tables(0)
        cmbLivelloB.DisplayMember = "LivelloB" 'Il campo che viene visualizzato
        cmbLivelloB.ValueMember = "ID_B"
    End Sub
    '------------------
    Private Sub _CaricaLivelloC(ByVal id_b As String)
        Dim where As New StringBuilder
        Dim ds_C As New DataSet
        Dim parametri As New List(Of SqlParameter)
        ' An empty level B ID drops the filter, so every level C row appears.
        If Len2(id_b) Then
            where.Append(" WHERE ID_B = @ID_B")
            parametri.Add(New SqlParameter("@ID_B", SqlDbType.NVarChar) With {.Value = id_b})
        End If
        ds_C = _CaricaDataSet("SELECT * FROM PianoConti_C " & where.ToString.Substring(0), "PianoConti_C", parametri.ToArray())

        cmbLivelloC.DataSource = ds_C.Tables(0)
        cmbLivelloC.DisplayMember = "LivelloC" 'Il campo che viene visualizzato
        cmbLivelloC.ValueMember = "ID_C"
    End Sub
    '------------------
    Private Sub _CaricaLivelloD(ByVal id_c As String)
        Dim where As New StringBuilder
        Dim ds_D As New DataSet
        Dim parametri As New List(Of SqlParameter)
        ' The same rule holds for level D: no level C ID means no filter.
        If Len2(id_c) Then
            where.Append(" WHERE ID_C = @ID_C")
            parametri.Add(New SqlParameter("@ID_C", SqlDbType.NVarChar) With {.Value = id_c})
        End If
        ds_D = _CaricaDataSet("SELECT * FROM PianoConti_D " & where.ToString.Substring(0), "PianoConti_D", parametri.ToArray())

        cmbLivelloD.DataSource = ds_D.Tables(0)
        cmbLivelloD.DisplayMember = "LivelloD" 'Il campo che viene visualizzato
        cmbLivelloD.ValueMember = "ID_D"
    End Sub
    '------------------
    Private Sub GeneraCodici()
        Dim W, strsql, Val, strMax As String
        Dim where, where1 As New StringBuilder
        Dim Max As Integer
        ' Both maximums are taken within the current A code and level B ID, with Nothing sent as
        ' an empty string.
        where.Append(" AND (B = @B) ")
        strsql = "SELECT MAX(CodConto1) AS Expr1 FROM Tab_TipoConto WHERE (A = @A)" & where.ToString.Substring(0)
        Val = Convert.ToString(_EseguiScalare(strsql,
            New SqlParameter("@A", SqlDbType.NVarChar) With {.Value = If(_A, "")},
            New SqlParameter("@B", SqlDbType.NVarChar) With {.Value = If(_B, "")}))
        ' Code 1 receives the group's highest CodConto1 unchanged, or an empty string when the
        ' group has no rows. Only code 2 is advanced.
        txtCodConto1.Text = Val
        where1.Append(" AND (B = @B) ")
        W = "SELECT MAX(CodConto2) AS Expr1 FROM Tab_TipoConto WHERE (A = @A)" & where1.ToString.Substring(0)
        strMax = Convert.ToString(_EseguiScalare(W,
            New SqlParameter("@A", SqlDbType.NVarChar) With {.Value = If(_A, "")},
            New SqlParameter("@B", SqlDbType.NVarChar) With {.Value = If(_B, "")}))

        ' When no row matches, MAX returns NULL, which converts to an empty string, so counting
        ' starts from 0 and the proposal is 1. A maximum of 41 gives a proposal of 42. A
        ' non-numeric maximum makes Convert.ToInt32 throw.
        If Len2(strMax) Then
            Max = Convert.ToInt32(strMax)
        Else
            Max = 0
        End If

        Max = Max + 1
        strMax = Convert.ToString(Max)

        txtCodConto2.Text = strMax
    End Sub
    '------------------
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
    '------------------
    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        'Controlli sui campi obbligatori
        If Len2(txtCodConto1.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il Codice Conto 1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodConto1.Focus()
            Return
        End If
        If Len2(txtCodConto2.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il Codice Conto 2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodConto2.Focus()
            Return
        End If
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Return
        End If
        If Len2(cmbTipologia.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire Tipologia di Conto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipologia.Focus()
            Return
        End If
        If Len2(cmbLivelloB.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Specificare Livello B", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbLivelloB.Focus()
            Return
        End If
        If Len2(cmbLivelloC.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Specificare Livello C", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbLivelloC.Focus()
            Return
        End If

        ' The counterpart code is optional, but when given it must be unique. In edit mode the row
        ' itself is excluded through the ID kept in txtID, which must hold a whole number or CType
        ' throws.
        If Len2(txtCodContropartita.Text) Then
            Dim strsql, varID As String
            Dim parContr As New SqlParameter("@CodContropartita", SqlDbType.NVarChar) With {.Value = Trim(txtCodContropartita.Text)}
            If Registra = True Then
                strsql = " SELECT COUNT(*) FROM Tab_TipoConto WHERE CodContropartita  = @CodContropartita"
                varID = Convert.ToString(_EseguiScalare(strsql, parContr))
            Else
                Dim ID = CType(txtID.Text, Integer)
                strsql = " SELECT COUNT(*) FROM Tab_TipoConto WHERE CodContropartita  = @CodContropartita AND IDTipoConto <> @IDTipoConto"
                varID = Convert.ToString(_EseguiScalare(strsql, parContr, New SqlParameter("@IDTipoConto", SqlDbType.Int) With {.Value = ID}))
            End If
            ' varID holds the count as text, and VB converts it back to a number for this
            ' comparison.
            If varID > 0 Then
                MessageBox.Show("ATTENZIONE: Codice Contropartita Esistente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCodContropartita.Focus()
                Return
            End If
        End If

        'controllo se codice conto non è già stato inserito
        Dim strsql2, varID2, Cod1, Cod2 As String
        ' Uniqueness is checked on the two codes joined as text, the same value stored in
        ' CodConto. So "10" with "05" and "100" with "5" both give "1005" and count as the same
        ' code.
        Cod1 = Trim(txtCodConto1.Text)
        Cod2 = Trim(txtCodConto2.Text)
        Dim Cod = Cod1 + Cod2
        Dim parCod As New SqlParameter("@CodConto", SqlDbType.NVarChar) With {.Value = Trim(Cod)}
        If Registra = True Then
            strsql2 = " SELECT COUNT(*) FROM Tab_TipoConto WHERE CodConto  = @CodConto"
            varID2 = Convert.ToString(_EseguiScalare(strsql2, parCod))
        Else
            Dim ID = CType(txtID.Text, Integer)
            strsql2 = " SELECT COUNT(*) FROM Tab_TipoConto WHERE CodConto  = @CodConto AND IDTipoConto <> @IDTipoConto"
            varID2 = Convert.ToString(_EseguiScalare(strsql2, parCod, New SqlParameter("@IDTipoConto", SqlDbType.Int) With {.Value = ID}))
        End If
        If varID2 > 0 Then
            MessageBox.Show("ATTENZIONE: Codice Conto Esistente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodConto2.Focus()
            Return
        End If
        ' The dialog closes after this call whether or not a row was written, including when the
        ' privilege check inside refuses the change.
        InserisciModificaRiga()

        Close() 'Esci
    End Sub
    '----------------
    Public Sub InserisciModificaRiga()
        ' Without privilege 35 for the connected user, the method returns silently and nothing is
        ' written.
        If Mod_SQL_UTENTI.verificaPrivilegi(35, intIDUtenteConnesso) = True Then
            If Registra = True Then
                SQL_InserisciInTab_TipoConto()
            Else
                Dim strContr As String = Trim(txtCodContropartita.Text)
                ' An account whose counterpart code is one of these four values cannot be edited
                ' here. This check sits only on the edit path, so inserts do not pass through it.
                If strContr = "SOST" Or strContr = "RESIV" Or strContr = "COMG" Or strContr = "USOINT" Then
                    MessageBox.Show("Conto associato a procedure di sistema.", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Visualizza un messaggio e acquisisci il risultato in una variabile
                Dim msg As String
                ' The DialogResult is stored as text and compared with vbYes through VB's late
                ' conversion. DialogResult.Yes and vbYes share the same underlying value, so the
                ' test holds for Yes.
                msg = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

                ' Verifica del pulsante selezionato
                If msg = vbYes Then
                    SQL_ModificaInTab_TipoConto()
                ElseIf msg = vbNo Then
                    Exit Sub
                End If
            End If
        End If
    End Sub
    '----------------
    Public Sub SQL_InserisciInTab_TipoConto()

        Try
            LeggiLivelli()
            ' Construct the SQL INSERT statement
            Dim strSql As String = "INSERT INTO Tab_TipoConto ([CodConto], [CodConto1], [CodConto2], [Descrizione],[SezioneBilancio], [Tipologia], [A], [B], [C], [D],[Visibile],[CodContropartita]) VALUES (@CodConto, @CodConto1, @CodConto2, @Descrizione,@SezioneBilancio, @Tipologia, @A, @B, @C, @D, @Visibile, @CodContropartita) "

            ' Use a using statement to ensure that the connection is properly closed
            Using connection As New SqlConnection(DB_connessione.GetConnectionString())
                ' Create a SqlCommand object and pass in the SQL INSERT statement and the SqlConnection object
                Dim myCommand As New SqlCommand(strSql, connection)
                ' Parameters to be inserted
                Dim Conto1 As String = Trim(txtCodConto1.Text)
                Dim Conto2 As String = Trim(txtCodConto2.Text)
                myCommand.Parameters.AddWithValue("@CodConto1", Conto1)
                myCommand.Parameters.AddWithValue("@CodConto2", Conto2)
                ' CodConto is stored as the plain concatenation of the two trimmed codes, matching
                ' the value btnSalva checked for duplicates.
                myCommand.Parameters.AddWithValue("@CodConto", Conto1 + Conto2)
                myCommand.Parameters.AddWithValue("@Descrizione", Trim(txtDescrizione.Text))
                myCommand.Parameters.AddWithValue("@Tipologia", Trim(cmbTipologia.Text))
                ' Level fields that are still Nothing are written as empty strings.
                If _A Is Nothing Then
                    myCommand.Parameters.AddWithValue("@A", "")
                Else
                    myCommand.Parameters.AddWithValue("@A", _A)
                End If
                If _B Is Nothing Then
                    myCommand.Parameters.AddWithValue("@B", "")
                Else
                    myCommand.Parameters.AddWithValue("@B", _B)
                End If
                If _C Is Nothing Then
                    myCommand.Parameters.AddWithValue("@C", "")
                Else
                    myCommand.Parameters.AddWithValue("@C", _C)
                End If
                If _D Is Nothing Then
                    myCommand.Parameters.AddWithValue("@D", "")
                Else
                    myCommand.Parameters.AddWithValue("@D", _D)
                End If
                myCommand.Parameters.AddWithValue("@Visibile", chkVisible.Checked)
                myCommand.Parameters.AddWithValue("@CodContropartita", Trim(txtCodContropartita.Text))
                ' Sezione Bilancio
                Dim strSez As String
                ' The section text comes from whichever radio button is checked, not from
                ' _SelezBilancio.
                If opzEconomico.Checked = True Then
                    strSez = "Economico"
                ElseIf opzPatrimoniale.Checked = True Then
                    strSez = "Patrimoniale"
                End If
                myCommand.Parameters.AddWithValue("@SezioneBilancio", strSez)

                ' A database error is shown here and execution continues, so the owner's list is
                ' refreshed even after the INSERT throws.
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = myCommand.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show((ex.Message))
                End Try
            End Using

            ' The dialog must be owned by a DlgTipoConto. Any other owner, or none, raises an
            ' exception that the outer handler shows in a message.
            CType(Owner, DlgTipoConto).FiltraRecord()

        Catch ex As Exception
            MessageBox.Show((ex.Message))
        End Try
    End Sub
    '----------------
    Public Sub SQL_ModificaInTab_TipoConto()
        ' The UPDATE runs only for a nonzero row key. A zero key leaves both the database and
        ' txtID untouched.
        If intIDTipoConto <> 0 Or intIDTipoConto <> 0 Then 'modifica
            Dim Descrizione = Trim(txtDescrizione.Text)
            _TipologiaConto = Trim(cmbTipologia.Text)
            LeggiLivelli()
            ' Only the columns named in SET change, and only on the row whose IDTipoConto matches.
            Dim strSql As String = "UPDATE Tab_TipoConto SET [Descrizione] = @Descrizione ,[Tipologia] = @Tipologia ,[CodContropartita] = @CodContropartita ,[CodConto] = @CodConto ,[CodConto1] = @CodConto1 ,[CodConto2] = @CodConto2 ,[A] = @A ,[B] = @B ,[C] = @C ,[D] = @D ,[SezioneBilancio] = @SezioneBilancio ,[Visibile] = @Visibile  WHERE IDTipoConto = @IDTipoConto"
            Using connection As New SqlConnection(DB_connessione.GetConnectionString())
                Dim myCommand As New SqlCommand(strSql, connection)
                myCommand.Parameters.Add("@IDTipoConto", SqlDbType.Int).Value = intIDTipoConto
                Dim Conto1 As String = Trim(txtCodConto1.Text)
                Dim Conto2 As String = Trim(txtCodConto2.Text)
                myCommand.Parameters.AddWithValue("@CodConto1", Conto1)
                myCommand.Parameters.AddWithValue("@CodConto2", Conto2)
                myCommand.Parameters.AddWithValue("@CodConto", Conto1 + Conto2)
                myCommand.Parameters.AddWithValue("@Descrizione", Trim(txtDescrizione.Text))
                myCommand.Parameters.AddWithValue("@Tipologia", Trim(cmbTipologia.Text))
                If _A Is Nothing Then
                    myCommand.Parameters.AddWithValue("@A", "")
                Else
                    myCommand.Parameters.AddWithValue("@A", _A)
                End If
                If _B Is Nothing Then
                    myCommand.Parameters.AddWithValue("@B", "")
                Else
                    myCommand.Parameters.AddWithValue("@B", _B)
                End If
                If _C Is Nothing Then
                    myCommand.Parameters.AddWithValue("@C", "")
                Else
                    myCommand.Parameters.AddWithValue("@C", _C)
                End If
                If _D Is Nothing Then
                    myCommand.Parameters.AddWithValue("@D", "")
                Else
                    myCommand.Parameters.AddWithValue("@D", _D)
                End If
                myCommand.Parameters.AddWithValue("@Visibile", chkVisible.Checked)
                myCommand.Parameters.AddWithValue("@CodContropartita", Trim(txtCodContropartita.Text))
                Dim strSez As String
                If opzEconomico.Checked = True Then
                    strSez = "Economico"
                ElseIf opzPatrimoniale.Checked = True Then
                    strSez = "Patrimoniale"
                End If
                myCommand.Parameters.AddWithValue("@SezioneBilancio", strSez)
                Try
                    connection.Open()
                    ' AggiornaRiga on the owner is reached only if ExecuteNonQuery returns without
                    ' error, since both sit in the same Try. It receives the trimmed field values,
                    ' except the type text, which is passed as is.
                    Dim rowsAffected As Integer = myCommand.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                    ' update DlgTipoConto
                    CType(Owner, DlgTipoConto).AggiornaRiga(Trim(txtCodConto1.Text), Trim(txtCodConto2.Text), Trim(txtDescrizione.Text), strSez, cmbTipologia.Text, Trim(txtCodContropartita.Text), chkVisible.Checked)
                Catch ex As Exception
                    MessageBox.Show((ex.Message))
                End Try
            End Using
            ' txtID takes the edited key even when the UPDATE raised an error.
            txtID.Text = intIDTipoConto
        End If 'fine modifica
    End Sub
    '----------------
    Public Sub PopolaTextBox()
        ' Comparing with Nothing tests for zero, so a zero key clears the ID and description
        ' before loading.
        If intIDTipoConto = Nothing Then ' inserimento
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        ' Every returned row is copied into the fields, so with several rows the last one wins. A
        ' NULL in any copied column makes the string assignment throw.
        Dim ds As DataSet = MosSQL_tabelle.DS_Tab_TipoConto(intIDTipoConto, Nothing)

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            txtID.Text = ds.Tables(0).Rows(i)("IDTipoConto")
            txtCodConto1.Text = ds.Tables(0).Rows(i)("CodConto1")
            txtCodConto2.Text = ds.Tables(0).Rows(i)("CodConto2")
            txtDescrizione.Text = ds.Tables(0).Rows(i)("Descrizione")
            txtCodContropartita.Text = ds.Tables(0).Rows(i)("CodContropartita")

            Dim SezBil As String = ds.Tables(0).Rows(i)("SezioneBilancio")
            ' The type list is filled to match the stored section before the stored type is
            ' selected. Any other section leaves the list empty and leaves both radio buttons
            ' unchanged.
            If SezBil = "Economico" Then
                cmbTipologia.Items.Add("Costo")
                cmbTipologia.Items.Add("Ricavo")
                opzEconomico.Checked = True
            ElseIf SezBil = "Patrimoniale" Then
                cmbTipologia.Items.Add("Attività")
                cmbTipologia.Items.Add("Passività")
                opzPatrimoniale.Checked = True
            End If
            Dim A = Trim(ds.Tables(0).Rows(i)("Tipologia"))
            cmbTipologia.Text = A
        Next
        ds = Nothing
    End Sub
    '----------------
    Private Sub PulisciCampi()
        ' Resets only the key, description and counterpart code. The levels, account codes and
        ' radio buttons keep their values.
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtCodContropartita.Text = Nothing
    End Sub
    '----------------
    Private Sub txtCodContropartita_GotFocus(sender As Object, e As EventArgs) Handles txtCodContropartita.GotFocus
        ' Each GotFocus and LostFocus pair calls VariabiliGlobali.YellowColor and WhiteColor on
        ' the same control, so a field's look changes on entry and is restored on exit. The level
        ' combos have no such pair.
        VariabiliGlobali.YellowColor(txtCodContropartita)
    End Sub
    Private Sub txtCodContropartita_LostFocus(sender As Object, e As EventArgs) Handles txtCodContropartita.LostFocus
        VariabiliGlobali.WhiteColor(txtCodContropartita)
    End Sub
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        VariabiliGlobali.YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        VariabiliGlobali.WhiteColor(txtDescrizione)
    End Sub
    Private Sub cmbTipologia_GotFocus(sender As Object, e As EventArgs) Handles cmbTipologia.GotFocus
        VariabiliGlobali.YellowColor(cmbTipologia)
    End Sub
    Private Sub cmbTipologia_LostFocus(sender As Object, e As EventArgs) Handles cmbTipologia.LostFocus
        VariabiliGlobali.WhiteColor(cmbTipologia)
    End Sub
    Private Sub txtCodConto1_GotFocus(sender As Object, e As EventArgs) Handles txtCodConto1.GotFocus
        VariabiliGlobali.YellowColor(txtCodConto1)
    End Sub
    Private Sub txtCodConto1_LostFocus(sender As Object, e As EventArgs) Handles txtCodConto1.LostFocus
        VariabiliGlobali.WhiteColor(txtCodConto1)
    End Sub
    Private Sub txtCodConto2_GotFocus(sender As Object, e As EventArgs) Handles txtCodConto2.GotFocus
        VariabiliGlobali.YellowColor(txtCodConto2)
    End Sub
    Private Sub txtCodConto2_LostFocus(sender As Object, e As EventArgs) Handles txtCodConto2.LostFocus
        VariabiliGlobali.WhiteColor(txtCodConto2)
    End Sub
    '------------------------
    ''' <summary>
    ''' _RicavaA refreshes _SelezBilancio and _A from the radio buttons and _TipologiaConto. Level B
    ''' keeps its earlier value when its list shows nothing, while empty C and D lists store an
    ''' empty string.
    ''' </summary>
    Private Sub LeggiLivelli()
        _RicavaA()
        If Len2(cmbLivelloB.Text) Then _B = Convert.ToString(cmbLivelloB.SelectedValue)
        If Len2(cmbLivelloC.Text) Then
            _C = Convert.ToString(cmbLivelloC.SelectedValue)
        Else
            _C = ""
        End If
        If Len2(cmbLivelloD.Text) Then
            _D = Convert.ToString(cmbLivelloD.SelectedValue)
        Else
            _D = ""
        End If
    End Sub

    Private Function _RicavaA() As String
        ' If neither radio button is checked, _SelezBilancio keeps its earlier value. Patrimoniale
        ' with a type other than Attività or Passività leaves _A unchanged, so the result can come
        ' from an earlier selection.
        If opzEconomico.Checked = True Then
            _SelezBilancio = "Economico"

        ElseIf opzPatrimoniale.Checked = True Then
            _SelezBilancio = "Patrimoniale"
        End If
        Select Case _SelezBilancio
            Case "Patrimoniale"
                If _TipologiaConto = "Attività" Then
                    _A = "PA"
                ElseIf _TipologiaConto = "Passività" Then
                    _A = "PP"
                End If
            Case "Economico"
                _A = "EC"
        End Select
        Return _A
    End Function
    '------------------------
    Private Sub opzEconomico_Click(sender As Object, e As EventArgs) Handles opzEconomico.Click, opzPatrimoniale.Click
        ' Handles both radio buttons. The type list is emptied and the level IDs are reset before
        ' the new section is applied.
        cmbTipologia.Items.Clear()
        cmbLivelloB.SelectedValue = 0
        cmbLivelloC.SelectedValue = 0
        cmbLivelloD.SelectedValue = 0
        txtIDB.Text = Nothing
        txtIDC.Text = Nothing
        txtIDD.Text = Nothing
        ' _SezioneBilancio must refill the list before SelectedIndex is set to 0, because that
        ' assignment throws on an empty list.
        _SezioneBilancio()
        cmbTipologia.SelectedIndex = 0 'Attività o Costo
        _TipologiaConto = cmbTipologia.Text

        Select Case _SelezBilancio
            Case "Patrimoniale"
                If _TipologiaConto = "Attività" Then
                    _A = "PA"
                ElseIf _TipologiaConto = "Passività" Then
                    _A = "PP"
                End If
            Case "Economico"
                _A = "EC"
        End Select
        ' The cascade reloads B for the new A code, then C from the resulting B ID, then D from
        ' the C ID. Each level takes its first row when nothing else is chosen.
        _AggiornaLivelloB()
        Dim IDb = Convert.ToString(txtIDB.Text)
        _AggiornaLivelloC(IDb)
        Dim IDc = Convert.ToString(txtIDC.Text)
        _AggiornaLivelloD(IDc)
    End Sub
    '------------------------
    Private Sub cmbTipologia_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipologia.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user choice, so the Text changes made in Load
        ' or PopolaTextBox do not reload the levels.
        _TipologiaConto = cmbTipologia.Text

        Select Case _SelezBilancio
            Case "Patrimoniale"
                If _TipologiaConto = "Attività" Then
                    _A = "PA"
                ElseIf _TipologiaConto = "Passività" Then
                    _A = "PP"
                End If
            Case "Economico"
                _A = "EC"
        End Select
        _AggiornaLivelloB()
        Dim IDb = Convert.ToString(txtIDB.Text)
        _AggiornaLivelloC(IDb)
        Dim IDc = Convert.ToString(txtIDC.Text)
        _AggiornaLivelloD(IDc)
    End Sub
    '------------------------
    Private Sub _SezioneBilancio()        'Sezione bilancio di appartenenza del conto
        ' Sets _SelezBilancio and appends the section's two types. The list must be cleared
        ' beforehand or the entries accumulate.
        If opzEconomico.Checked = True Then
            _SelezBilancio = "Economico"
            cmbTipologia.Items.Add("Costo")
            cmbTipologia.Items.Add("Ricavo")
        ElseIf opzPatrimoniale.Checked = True Then
            _SelezBilancio = "Patrimoniale"
            cmbTipologia.Items.Add("Attività")
            cmbTipologia.Items.Add("Passività")
        End If
    End Sub
    '-------------------------------
    Private Sub cmbLivelloB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloB.SelectedIndexChanged
        ' Exceptions are swallowed, so a failed conversion while a list is being rebound leaves
        ' the ID boxes and lower levels as they were.
        Try
            ' Only when a B row is shown does its ID go to txtIDB, and then levels C and D reload
            ' beneath it.
            If Len2(cmbLivelloB.Text) Then
                txtIDB.Text = cmbLivelloB.SelectedValue
                Dim IDb = Convert.ToString(txtIDB.Text)
                _AggiornaLivelloC(IDb)
                Dim IDc = Convert.ToString(txtIDC.Text)
                _AggiornaLivelloD(IDc)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbLivelloC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloC.SelectedIndexChanged
        Try
            ' Picking a C row records its ID and reloads level D filtered by it.
            If Len2(cmbLivelloC.Text) Then
                txtIDC.Text = cmbLivelloC.SelectedValue
                Dim IDc = Convert.ToString(txtIDC.Text)
                _AggiornaLivelloD(IDc)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbLivelloD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloD.SelectedIndexChanged
        Try
            If Len2(cmbLivelloD.Text) Then
                ' Level D has nothing beneath it, so only its ID is recorded.
                txtIDD.Text = cmbLivelloD.SelectedValue
            End If
        Catch ex As Exception

        End Try
    End Sub
    '------------------------
    Private Sub _AggiornaLivelloB()
        _CaricaLivelloB(_A)
        ' After the reload the list's first row is current, so _B becomes that row's ID.
        ' Re-selecting it keeps the list, text box and field equal, and an empty list leaves all
        ' three empty.
        _B = Convert.ToString(cmbLivelloB.SelectedValue)
        If Len2(_B) Then
            cmbLivelloB.SelectedValue = Convert.ToUInt32(_B)
            txtIDB.Text = _B
        Else
            txtIDB.Text = cmbLivelloB.SelectedValue
            _B = txtIDB.Text
        End If
    End Sub
    ''' <summary>
    ''' Same steps as level B, one level down, filtered by the level B ID passed in.
    ''' </summary>
    Private Sub _AggiornaLivelloC(ByVal b As String)
        _CaricaLivelloC(b)
        _C = Convert.ToString(cmbLivelloC.SelectedValue)
        If Len2(_C) Then
            cmbLivelloC.SelectedValue = Convert.ToUInt32(_C)
            txtIDC.Text = _C
        Else
            txtIDC.Text = cmbLivelloC.SelectedValue
            _C = txtIDC.Text
        End If
    End Sub
    Private Sub _AggiornaLivelloD(ByVal c As String)
        _CaricaLivelloD(c)
        _D = Convert.ToString(cmbLivelloD.SelectedValue)
        If Len2(_D) Then
            cmbLivelloD.SelectedValue = Convert.ToUInt32(_D)
            txtIDD.Text = _D
        Else
            txtIDD.Text = _cmbLivelloD.SelectedValue
            _D = txtIDD.Text
        End If
    End Sub
    '------------------------
    Private Sub _AggiornaLivelli()
        ' Unlike _AggiornaLivelloB, an ID already held in _B, _C or _D is kept and selected. Only
        ' the empty ones take the first loaded row.
        _CaricaLivelloB(_A)
        If Len2(_B) Then
            cmbLivelloB.SelectedValue = Convert.ToUInt32(_B)
            txtIDB.Text = _B
        Else
            txtIDB.Text = cmbLivelloB.SelectedValue
            _B = txtIDB.Text
        End If

        _CaricaLivelloC(_B)
        If Len2(_C) Then
            cmbLivelloC.SelectedValue = Convert.ToUInt32(_C)
            txtIDC.Text = _C
        Else
            txtIDC.Text = cmbLivelloC.SelectedValue
            _C = txtIDC.Text
        End If

        _CaricaLivelloD(_C)
        If Len2(_D) Then
            cmbLivelloD.SelectedValue = Convert.ToUInt32(_D)
            txtIDD.Text = _D
        Else
            txtIDD.Text = _cmbLivelloD.SelectedValue
            _D = txtIDD.Text
        End If
    End Sub

    Private Sub lnkGeneraCod_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkGeneraCod.LinkClicked
        ' The suggested codes depend on _A and _B as last set by the section, type and level B
        ' handlers.
        GeneraCodici()
    End Sub
End Class
