Imports System.Text
Imports System.Data.SqlClient

Partial Public Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The four focus handlers only switch the highlight colour of the two count controls; they
    ''' store nothing.
    ''' </summary>
    Private Sub txtNumPulsanti_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumPulsanti.GotFocus
        YellowColor(Me.txtNumPulsanti)
    End Sub

    Private Sub txtNumPulsanti_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumPulsanti.LostFocus
        WhiteColor(Me.txtNumPulsanti)
    End Sub

    Private Sub CNumPulsanti_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CNumPulsanti.GotFocus
        YellowColor(Me.CNumPulsanti)
    End Sub

    Private Sub CNumPulsanti_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CNumPulsanti.LostFocus
        WhiteColor(Me.CNumPulsanti)
    End Sub

    ''' <summary>
    ''' Runs only on a committed user choice, not on programmatic changes. The new count is stored
    ''' only when it differs from the one Mod_CreaFileConfig already holds, which avoids a needless
    ''' write and a needless clear of the owner's text box.
    ''' </summary>
    Private Sub CNumPulsanti_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CNumPulsanti.SelectionChangeCommitted

        If Len2(Me.CNumPulsanti.Text) = 0 Then
            Exit Sub
        End If

        Dim NumPulsanti As Integer
        ' The combo text is converted implicitly to Integer, so the list is expected to hold only
        ' whole numbers.
        NumPulsanti = Me.CNumPulsanti.Text
        If Mod_CreaFileConfig._NumPulsantiInVB() = NumPulsanti Then
            Exit Sub
        End If
        Mod_CreaFileConfig._AggNumPulsantiInVB(NumPulsanti)
        ' Casts the owner straight to VBTouch_Screen, so this path needs that form as Owner,
        ' unlike Upd_PulsanteN, which checks the owner's name first.
        CType(Me.Owner, VBTouch_Screen).ClearTextBox()
    End Sub

    ''' <summary>
    ''' Same logic as the combo handler, fired once the typed value passes validation; the KeyPress
    ''' filter keeps the box to digits.
    ''' </summary>
    Private Sub txtNumPulsanti_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumPulsanti.Validated

        Dim NumPulsanti As Integer
        If Not Integer.TryParse(Me.txtNumPulsanti.Text, NumPulsanti) Then
            Exit Sub
        End If
        If Mod_CreaFileConfig._NumPulsantiInVB() = NumPulsanti Then
            Exit Sub
        End If
        Mod_CreaFileConfig._AggNumPulsantiInVB(NumPulsanti)
        CType(Me.Owner, VBTouch_Screen).ClearTextBox()
    End Sub

    ''' <summary>
    ''' Opens the payment-method picker for slot 1, copies the chosen ID and a label of at most 17
    ''' characters into the slot, then saves it. Slots 2 to 4 repeat this with their own controls.
    ''' Any exception is shown in a message box; a failure leaves the slot as it was or only partly updated.
    ''' </summary>
    Private Sub btnModPagPredef1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModPagPredef1.Click

        Try
            Dim DaChi As String

            'Azzero la variabile globale dell'elemento selezionato per poterla riempire
            intElementoSel = 0

            ' Saves the current label so it can be put back if the picker returns without a
            ' selection.
            DaChi = Trim(Me.txtDescrBtn1ModPagVB.Text)

            'apro la finestra delle tettura delle modalità di pagamento
            AperturaForm.visModPagamento(Me)

            'estrapolo il valore selezionato

            'Se non è stato selezionato niente lo esco 
            If intElementoSel = Nothing Then
                Me.txtDescrBtn1ModPagVB.Text = DaChi
                Exit Sub
            ElseIf intElementoSel = 0 Then
                Me.txtDescrBtn1ModPagVB.Text = DaChi
                Exit Sub
            End If

            Dim rsTabModalitaPagamento As DataSet
            Dim sSQL As String

            ' The chosen ID is built into the filter as a quoted literal, for example WHERE
            ' IDModPagamento = '3'.
            sSQL = "WHERE IDModPagamento = '" & intElementoSel & "'"
            rsTabModalitaPagamento = SQL_DSTabModalitaPagamento(sSQL)

            Dim intCont As Integer

            ' One matching ID normally gives one row. With no row the fields stay unchanged, but
            ' Upd_Pulsante1 still saves what they hold.
            For intCont = 0 To rsTabModalitaPagamento.Tables(0).Rows.Count - 1
                Me.txtIDModPag1.Text = rsTabModalitaPagamento.Tables(0).Rows(intCont)("IDModPagamento")
                Dim descr As String
                descr = Trim(rsTabModalitaPagamento.Tables(0).Rows(intCont)("descrizione"))
                Dim lunghRic As Long
                lunghRic = Len2(descr)
                ' Caps the button label at 17 characters: a 20-character description keeps only
                ' its first 17, and shorter ones are kept whole.
                If lunghRic > 17 Then
                    Me.txtDescrBtn1ModPagVB.Text = descr.Substring(0, 17)
                Else
                    Me.txtDescrBtn1ModPagVB.Text = descr
                End If
            Next
            rsTabModalitaPagamento = Nothing

            ' Saves the slot only after both text boxes are filled, because Upd_Pulsante1 reads
            ' them.
            Upd_Pulsante1()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Slot 2 version of the picker flow; it fills txtIDModPag2 and txtDescrBtn2ModPagVB and saves
    ''' through Upd_Pulsante2.
    ''' </summary>
    Private Sub btnModPagPredef2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModPagPredef2.Click
        Try
            Dim DaChi As String

            'Azzero la variabile globale dell'elemento selezionato per poterla riempire
            intElementoSel = 0

            DaChi = Trim(Me.txtDescrBtn2ModPagVB.Text)

            'apro la finestra delle tettura delle modalità di pagamento
            AperturaForm.visModPagamento(Me)

            'estrapolo il valore selezionato

            'Se non è stato selezionato niente lo esco 
            If intElementoSel = Nothing Then
                Me.txtDescrBtn2ModPagVB.Text = DaChi
                Exit Sub
            ElseIf intElementoSel = 0 Then
                Me.txtDescrBtn2ModPagVB.Text = DaChi
                Exit Sub
            End If

            Dim rsTabModalitaPagamento As DataSet
            Dim sSQL As String

            sSQL = "WHERE IDModPagamento = '" & intElementoSel & "'"
            rsTabModalitaPagamento = SQL_DSTabModalitaPagamento(sSQL)

            Dim intCont As Integer

            For intCont = 0 To rsTabModalitaPagamento.Tables(0).Rows.Count - 1
                Me.txtIDModPag2.Text = rsTabModalitaPagamento.Tables(0).Rows(intCont)("IDModPagamento")
                Dim descr As String
                descr = Trim(rsTabModalitaPagamento.Tables(0).Rows(intCont)("descrizione"))
                Dim lunghRic As Long
                lunghRic = Len2(descr)
                If lunghRic > 17 Then
                    Me.txtDescrBtn2ModPagVB.Text = descr.Substring(0, 17)
                Else
                    Me.txtDescrBtn2ModPagVB.Text = descr
                End If
            Next
            rsTabModalitaPagamento = Nothing

            Upd_Pulsante2()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 3 version of the picker flow, ending in Upd_Pulsante3.
    ''' </summary>
    Private Sub btnModPagPredef3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModPagPredef3.Click
        Try
            Dim DaChi As String

            'Azzero la variabile globale dell'elemento selezionato per poterla riempire
            intElementoSel = 0

            DaChi = Trim(Me.txtDescrBtn3ModPagVB.Text)

            'apro la finestra delle tettura delle modalità di pagamento
            AperturaForm.visModPagamento(Me)

            'estrapolo il valore selezionato

            'Se non è stato selezionato niente lo esco
            If intElementoSel = Nothing Then
                Me.txtDescrBtn3ModPagVB.Text = DaChi
                Exit Sub
            ElseIf intElementoSel = 0 Then
                Me.txtDescrBtn3ModPagVB.Text = DaChi
                Exit Sub
            End If

            Dim rsTabModalitaPagamento As DataSet
            Dim sSQL As String

            sSQL = "WHERE IDModPagamento = '" & intElementoSel & "'"
            rsTabModalitaPagamento = SQL_DSTabModalitaPagamento(sSQL)

            Dim intCont As Integer

            For intCont = 0 To rsTabModalitaPagamento.Tables(0).Rows.Count - 1
                Me.txtIDModPag3.Text = rsTabModalitaPagamento.Tables(0).Rows(intCont)("IDModPagamento")
                Dim descr As String
                descr = Trim(rsTabModalitaPagamento.Tables(0).Rows(intCont)("descrizione"))
                Dim lunghRic As Long
                lunghRic = Len2(descr)
                If lunghRic > 17 Then
                    Me.txtDescrBtn3ModPagVB.Text = descr.Substring(0, 17)
                Else
                    Me.txtDescrBtn3ModPagVB.Text = descr
                End If
            Next
            rsTabModalitaPagamento = Nothing

            Upd_Pulsante3()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Slot 4 version of the picker flow, ending in Upd_Pulsante4.
    ''' </summary>
    Private Sub btnModPagPredef4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModPagPredef4.Click
        Try
            Dim DaChi As String

            'Azzero la variabile globale dell'elemento selezionato per poterla riempire
            intElementoSel = 0

            DaChi = Trim(Me.txtDescrBtn4ModPagVB.Text)

            'apro la finestra delle tettura delle modalità di pagamento
            AperturaForm.visModPagamento(Me)

            'estrapolo il valore selezionato

            'Se non è stato selezionato niente lo esco
            If intElementoSel = Nothing Then
                Me.txtDescrBtn4ModPagVB.Text = DaChi
                Exit Sub
            ElseIf intElementoSel = 0 Then
                Me.txtDescrBtn4ModPagVB.Text = DaChi
                Exit Sub
            End If

            Dim rsTabModalitaPagamento As DataSet
            Dim sSQL As String

            sSQL = "WHERE IDModPagamento = '" & intElementoSel & "'"
            rsTabModalitaPagamento = SQL_DSTabModalitaPagamento(sSQL)

            Dim intCont As Integer

            For intCont = 0 To rsTabModalitaPagamento.Tables(0).Rows.Count - 1
                Me.txtIDModPag4.Text = rsTabModalitaPagamento.Tables(0).Rows(intCont)("IDModPagamento")
                Dim descr As String
                descr = Trim(rsTabModalitaPagamento.Tables(0).Rows(intCont)("descrizione"))
                Dim lunghRic As Long
                lunghRic = Len2(descr)
                If lunghRic > 17 Then
                    Me.txtDescrBtn4ModPagVB.Text = descr.Substring(0, 17)
                Else
                    Me.txtDescrBtn4ModPagVB.Text = descr
                End If
            Next
            rsTabModalitaPagamento = Nothing

            Upd_Pulsante4()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves slot 1. A blank label stores ID 0 and an empty description, which is how a cleared
    ''' slot is kept; otherwise it stores the ID text and the trimmed label. The owner is then told
    ''' to reload its default payments. The form is chosen by its Name, so an owner with any other
    ''' name gets no refresh.
    ''' </summary>
    Public Sub Upd_Pulsante1()
        If Len2(Me.txtDescrBtn1ModPagVB.Text) = 0 Then
            _AggiornaIDModPag1(0)
            _AggiornaDescr1("")
        Else
            ' The ID text box is passed as the ID, so it must hold a number whenever the label is
            ' not blank.
            _AggiornaIDModPag1(Me.txtIDModPag1.Text)
            _AggiornaDescr1(Trim(Me.txtDescrBtn1ModPagVB.Text))
        End If


        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of Upd_Pulsante1.
    ''' </summary>
    Public Sub Upd_Pulsante2()
        If Len2(Me.txtDescrBtn2ModPagVB.Text) = 0 Then
            _AggiornaIDModPag2(0)
            _AggiornaDescr2("")
        Else
            _AggiornaIDModPag2(Me.txtIDModPag2.Text)
            _AggiornaDescr2(Trim(Me.txtDescrBtn2ModPagVB.Text))
        End If


        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 counterpart of Upd_Pulsante1.
    ''' </summary>
    Public Sub Upd_Pulsante3()
        If Len2(Me.txtDescrBtn3ModPagVB.Text) = 0 Then
            _AggiornaIDModPag3(0)
            _AggiornaDescr3("")
        Else
            _AggiornaIDModPag3(Me.txtIDModPag3.Text)
            _AggiornaDescr3(Trim(Me.txtDescrBtn3ModPagVB.Text))
        End If


        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 counterpart of Upd_Pulsante1.
    ''' </summary>
    Public Sub Upd_Pulsante4()
        If Len2(Me.txtDescrBtn4ModPagVB.Text) = 0 Then
            _AggiornaIDModPag4(0)
            _AggiornaDescr4("")
        Else
            _AggiornaIDModPag4(Me.txtIDModPag4.Text)
            _AggiornaDescr4(Trim(Me.txtDescrBtn4ModPagVB.Text))
        End If


        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub

    ''' <summary>
    ''' Clears slot 1 by blanking its label, which sends Upd_Pulsante1 down the branch that stores
    ''' ID 0 and an empty description.
    ''' </summary>
    Private Sub lnkCancModPagPredef1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Del1.Click
        Me.txtIDModPag1.Text = 0
        Me.txtDescrBtn1ModPagVB.Text = Nothing
        Upd_Pulsante1()
    End Sub

    ''' <summary>
    ''' Clears slot 2 in the same way.
    ''' </summary>
    Private Sub lnkCancModPagPredef2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Del2.Click
        Me.txtIDModPag2.Text = 0
        Me.txtDescrBtn2ModPagVB.Text = Nothing
        Upd_Pulsante2()
    End Sub

    ''' <summary>
    ''' Clears slot 3 in the same way.
    ''' </summary>
    Private Sub lnkCancModPagPredef3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Del3.Click
        Me.txtIDModPag3.Text = 0
        Me.txtDescrBtn3ModPagVB.Text = Nothing
        Upd_Pulsante3()
    End Sub

    ''' <summary>
    ''' Clears slot 4 in the same way.
    ''' </summary>
    Private Sub lnkCancModPagPredef4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Del4.Click
        Me.txtIDModPag4.Text = 0
        Me.txtDescrBtn4ModPagVB.Text = Nothing
        Upd_Pulsante4()
    End Sub

    Private Sub txtNumPulsanti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumPulsanti.KeyPress
        ' Drops every key except digits and backspace (character code 8), so typed text stays
        ' numeric. Pasted text is not filtered here.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the departments grid to a fresh read of the whole table; every add, delete and
    ''' insert calls it to show the database state.
    ''' </summary>
    Public Sub VisReparti()

        ' Only the designer columns are shown, so the grid's column indexes stay fixed at ID 0,
        ' NumReparto 1, IDCodiceIva 3 and Aliquota 4, as the handlers below expect.
        Me.dgReparti.AutoGenerateColumns = False

        Me.dgReparti.DataSource = SQL_DS_ARTICOLI_REPARTI(Nothing)
        ' Must match the table name SQL_DS_ARTICOLI_REPARTI passes to Fill, or no rows appear.
        Me.dgReparti.DataMember = "ARTICOLI_REPARTI"

    End Sub

    ''' <summary>
    ''' Counts department rows matching strCondiz, which is added as-is after the table name, so it
    ''' must be empty or start with WHERE. If anything throws, the message goes to the console and
    ''' the error is passed on, so a duplicate check that hits an error never reads it as no rows.
    ''' </summary>
    Public Function SQL_ContaRecord_ARTICOLI_REPARTI(ByVal strCondiz As String) As Integer
        Try
            Dim sbSql As New System.Text.StringBuilder
            Dim sSQL As String = ""

            sSQL = " SELECT COUNT(*) FROM ARTICOLI_REPARTI " & strCondiz

            Using DbConn As New SqlConnection(GetConnectionString())
                Dim cmd As SqlCommand = New SqlCommand(sSQL, DbConn)
                DbConn.Open()
                Dim count As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                DbConn.Close()
                Return count
            End Using
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Next department number is the highest stored one plus 1, so numbers 1, 2 and 5 give 6; gaps
    ''' are never reused. An empty table makes MAX return NULL, which comes back as DBNull and gives
    ''' 1. On error the message is printed and the error is passed on.
    ''' </summary>
    Public Function SQL_NuovoNumeroReparto() As Integer
        Dim sSQL As String
        Dim intNumReparto As Integer

        sSQL = "SELECT MAX(NumReparto) AS LastNumReparto FROM ARTICOLI_REPARTI "

        Using dbCon As New SqlConnection(GetConnectionString())
            Dim cmd As SqlCommand = New SqlCommand(sSQL, dbCon)
            Try
                dbCon.Open()
                If cmd.ExecuteScalar() Is DBNull.Value Then
                    intNumReparto = 1
                Else
                    intNumReparto = Convert.ToInt32(cmd.ExecuteScalar())
                    intNumReparto = intNumReparto + 1
                End If
                dbCon.Close()
                Return intNumReparto
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Throw
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Adds a department for the VAT code chosen in cmbCodiceIVA. The code is refused if any
    ''' department already uses it, so each VAT code maps to at most one department. The new number
    ''' comes from SQL_NuovoNumeroReparto.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiAlDoc.Click
        Dim intIDCodIva As Integer
        Dim aliqIva As Decimal
        Dim intNumRep As Integer

        intIDCodIva = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        Dim intContaIva As Integer
        Try
            intContaIva = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE IDCodiceIva = '" & intIDCodIva & "'")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        If intContaIva > 0 Then
            MessageBox.Show("Un codice iva può essere associato ad un solo reparto.", "ATTENZIONE: Codice Iva già associato!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        ' Reads the rate before the insert, because it is stored in the Aliquota column and shown
        ' on the owner's button.
        aliqIva = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIva)

        Try
            intNumRep = SQL_NuovoNumeroReparto()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Me.Inserisci(intNumRep, intIDCodIva, aliqIva)

        ' Only departments 1 to 3 have buttons on the owner. The rate is rounded with CInt, so a
        ' 10.00 rate gives the label "Rep 1", a new line, then "10%".
        If Me.Owner.Name = "VBTouch_Screen" Then
            If intNumRep = 1 Then
                CType(Me.Owner, VBTouch_Screen).btnRep1.Text = "Rep 1 " & vbCrLf & (CInt(aliqIva) & "%")
            End If

            If intNumRep = 2 Then
                CType(Me.Owner, VBTouch_Screen).btnRep2.Text = "Rep 2 " & vbCrLf & (CInt(aliqIva) & "%")
            End If

            If intNumRep = 3 Then
                CType(Me.Owner, VBTouch_Screen).btnRep3.Text = "Rep 3 " & vbCrLf & (CInt(aliqIva) & "%")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts one department with the default description "Reparto n" through a parameterised
    ''' command, then reloads the grid and moves to the last row. A failed insert shows its message
    ''' but the grid is still reloaded.
    ''' </summary>
    Public Sub Inserisci(ByVal numRep As Integer, ByVal intIDCodIva As Integer, ByVal aliqIva As Decimal)
        Try
            Dim sSQL As String
            Dim countrecord As Integer

            sSQL = "INSERT INTO ARTICOLI_REPARTI (" _
            & "[NumReparto],[Descrizione],[IDCodiceIva],[Aliquota])" _
            & " VALUES (@NumReparto,@Descrizione,@IDCodiceIva,@Aliquota) "

            Using dbConn As New SqlConnection(GetConnectionString())
                Dim cmd As SqlCommand = New SqlCommand(sSQL, dbConn)
                cmd.Parameters.AddWithValue("@NumReparto", numRep)
                cmd.Parameters.AddWithValue("@Descrizione", "Reparto " & numRep)
                cmd.Parameters.AddWithValue("@IDCodiceIva", intIDCodIva)
                cmd.Parameters.AddWithValue("@Aliquota", aliqIva)

                Try
                    dbConn.Open()
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    dbConn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            Me.VisReparti()

            ' Rows are ordered by ID, so the last row is taken to be the one just inserted; focus
            ' goes to its department-number cell at column 1.
            countrecord = Me.dgReparti.Rows.Count - 1

            Me.dgReparti.CurrentCell = Me.dgReparti(1, countrecord)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads departments ordered by ID into a table named ARTICOLI_REPARTI. The condition is joined
    ''' straight before ORDER BY, so a non-empty one must end with a space. Nothing adds nothing,
    ''' leaving "... ARTICOLI_REPARTI ORDER BY ID".
    ''' </summary>
    Public Function SQL_DS_ARTICOLI_REPARTI(ByVal strCondWHERE As String) As DataSet
        Dim sbSql As New System.Text.StringBuilder
        Dim sSQL As String = ""

        sSQL = "SELECT * FROM ARTICOLI_REPARTI " & strCondWHERE & "ORDER BY ID"

        Dim dbConn As New SqlConnection(GetConnectionString())
        Dim sqlDA As SqlDataAdapter = New SqlDataAdapter(sSQL, dbConn)
        Dim GestDS As New DataSet
        Try
            dbConn.Open()
            sqlDA.Fill(GestDS, "ARTICOLI_REPARTI")
            dbConn.Close()
        Finally
            dbConn.Dispose()
        End Try

        Return GestDS
    End Function

    ''' <summary>
    ''' Binds the VAT combo: it shows each Descrizione and returns its IDCodiceIva as SelectedValue.
    ''' </summary>
    Public Sub PopolaCmbIva()

        Dim objDS As DataSet

        objDS = SQL_DSTabellaCodiciIva(Nothing)

        Me.cmbCodiceIVA.DataSource = objDS.Tables("TabellaCodiciIva")
        Me.cmbCodiceIVA.DisplayMember = "Descrizione"
        Me.cmbCodiceIVA.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Binds the grid's IDCodiceIva column to the VAT code list, so stored IDs show as descriptions
    ''' and edits pick valid IDs.
    ''' </summary>
    Public Sub PopolaCmbIvaInDgrid()

        Dim objDS As DataSet
        objDS = SQL_DSTabellaCodiciIva(Nothing)

        Dim cmbIva As New DataGridViewComboBoxColumn
        ' The designer's existing column replaces the new one, so the binding below applies to the
        ' column the grid really shows.
        cmbIva = CType(dgReparti.Columns("IDCodiceIva"), DataGridViewComboBoxColumn)

        cmbIva.DataSource = objDS.Tables("TabellaCodiciIva")
        cmbIva.DisplayMember = "Descrizione"
        cmbIva.ValueMember = "IDCodiceIva"
    End Sub

    ''' <summary>
    ''' A click in column 5 deletes that row's department at once. All rows with its NumReparto are
    ''' removed, the owner's button for departments 1 to 3 goes back to its bare label, and the grid
    ''' is reloaded.
    ''' </summary>
    Private Sub dgReparti_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReparti.CellClick
        If Me.dgReparti.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim curcell As DataGridViewCell
        Dim intColIndex As Integer
        Dim intNumReparto As Integer
        Dim RowIndex As Integer

        curcell = Me.dgReparti.CurrentCell

        'Ricavo l'indice della colonna e della riga che contengono la cella
        intColIndex = curcell.ColumnIndex
        RowIndex = curcell.RowIndex

        If intColIndex = 5 Then
            intNumReparto = Me.dgReparti("NumReparto", RowIndex).Value
            Dim sSQL As String
            'ELIMINAZIONE DEL RECORD DAL DB
            Dim dbConn As SqlConnection
            dbConn = New SqlConnection(GetConnectionString())
            Try
            dbConn.Open()
            ' The delete matches on NumReparto rather than ID, so the number-uniqueness check in
            ' the edit handler is what keeps this to one row.
            sSQL = "DELETE FROM ARTICOLI_REPARTI  WHERE NumReparto = '" & intNumReparto & "'"
            Dim cmd As SqlCommand
            cmd = New SqlCommand(sSQL, dbConn)
            cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                dbConn.Close()
            End Try

            If Me.Owner.Name = "VBTouch_Screen" Then
                If intNumReparto = 1 Then
                    CType(Me.Owner, VBTouch_Screen).btnRep1.Text = "Rep 1 "
                End If

                If intNumReparto = 2 Then
                    CType(Me.Owner, VBTouch_Screen).btnRep2.Text = "Rep 2 "
                End If

                If intNumReparto = 3 Then
                    CType(Me.Owner, VBTouch_Screen).btnRep3.Text = "Rep 3 "
                End If
            End If

            VisReparti()
            'fine ELIMINAZIONE RECORD
        End If
    End Sub

    ''' <summary>
    ''' Having this handler, even an empty one, stops the grid showing its default error dialog, for
    ''' example when a lookup cell holds an ID missing from the VAT list.
    ''' </summary>
    Private Sub dgReparti_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgReparti.DataError

    End Sub

    ''' <summary>
    ''' Returns the NumReparto from the first row matching strCondiz, or 0 when the query yields
    ''' nothing; an error is passed on after the connection is closed. The condition is added as given, so it must start with WHERE.
    ''' </summary>
    Public Function SQL_Seleziona_NumReparto(ByVal strCondiz As String) As Integer

        Dim sSQL As String
        Dim NumReparto As Integer

        sSQL = "SELECT NumReparto FROM ARTICOLI_REPARTI " & strCondiz

        Dim dbConn As New SqlConnection(GetConnectionString())
        Dim cmd As SqlCommand = New SqlCommand(sSQL, dbConn)

        Try
            dbConn.Open()
            If cmd.ExecuteScalar = Nothing Then
                NumReparto = 0
            Else
                NumReparto = cmd.ExecuteScalar
            End If

        Finally
            dbConn.Close()
        End Try

        Return NumReparto

    End Function

    ''' <summary>
    ''' Returns the IDCodiceIva from the first row matching strCondiz, with the same 0 on no
    ''' result and the same error handling as SQL_Seleziona_NumReparto.
    ''' </summary>
    Public Function SQL_Seleziona_IDCodiceIva(ByVal strCondiz As String) As Integer

        Dim sSQL As String
        Dim iDCodiceIva As Integer

        sSQL = "SELECT IDCodiceIva FROM ARTICOLI_REPARTI " & strCondiz

        Dim dbConn As New SqlConnection(GetConnectionString())
        Dim cmd As SqlCommand = New SqlCommand(sSQL, dbConn)

        Try
            dbConn.Open()
            If cmd.ExecuteScalar = Nothing Then
                iDCodiceIva = 0
            Else
                iDCodiceIva = cmd.ExecuteScalar
            End If

        Finally
            dbConn.Close()
        End Try

        Return iDCodiceIva

    End Function

    ''' <summary>
    ''' Validates and saves a grid edit as soon as the cell turns dirty. Column 1 changes the
    ''' department number and column 3 changes the VAT code. Each is checked against the other rows
    ''' before being written, and rejected values are put back in the cell. Any exception is
    ''' shown to the user.
    ''' </summary>
    Private Sub dgReparti_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgReparti.CurrentCellDirtyStateChanged
        Try
            If Me.dgReparti.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim curcell As DataGridViewCell = Me.dgReparti.CurrentCell
            Dim intColIndex As Integer
            Dim valcellaCor As String
            Dim rigaIndex As Integer
            Dim aliqIva As Decimal

            Dim idReparto As Integer
            Dim numReparto As Integer
            Dim node As Integer
            Dim idCodiceIva As Integer

            'Ricavo l'indice della colonna e della riga che contengono la cella
            intColIndex = curcell.ColumnIndex
            valcellaCor = curcell.Value
            rigaIndex = curcell.RowIndex

            ' Column 0 holds the row's database ID, which both branches use to find the stored
            ' values for this row.
            idReparto = dgReparti.Item(0, rigaIndex).Value

            Select Case intColIndex

                Case 1

                    ' Empty input, non-numeric characters or zero are all rejected, and the cell
                    ' is refilled from txtValoreCella with no decimals.
                    If Len2(valcellaCor) = 0 Then
                        dgReparti.Item(intColIndex, rigaIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Exit Sub
                    End If

                    Dim VerificaCarErr As Boolean

                    VerificaCarErr = VerificaCaratteriErratiInCellaNumerica(valcellaCor)

                    If VerificaCarErr = True Then
                        dgReparti.Item(intColIndex, rigaIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Exit Sub
                    End If

                    If valcellaCor.Trim("0"c, ","c, "."c) = "" Then
                        dgReparti.Item(intColIndex, rigaIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Exit Sub
                    End If

                    numReparto = Me.dgReparti(1, rigaIndex).Value

                    Dim Occorrenza1 As Integer

                    ' node is the number stored for this row before the edit; it is left out of
                    ' the count so a row keeping its own number does not match itself.
                    node = SQL_Seleziona_NumReparto("WHERE ID = '" & idReparto & "'")

                    ' Example: row ID 7 stores 2 and the user types 3. If another row has 3 the
                    ' count is 1, the warning shows and the cell goes back to 2. Typing 2 again
                    ' counts 0, because the second condition excludes it.
                    Occorrenza1 = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE NumReparto = '" & numReparto & "' AND NumReparto <> '" & node & "'")

                    If Occorrenza1 > 0 Then
                        'record duplicato, esco dalla procedura di aggiornamento
                        MessageBox.Show("Numero di reparto già esistente.", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        dgReparti.Item(intColIndex, rigaIndex).Value = node
                        Exit Sub
                    End If

                    ' Only reached once the number is unique; the row ID and new number are passed
                    ' on to be written.
                    ModificaNUmReparto(idReparto, numReparto)

                Case 3
                    idReparto = dgReparti.Item(0, rigaIndex).Value

                    ' The lookup column's value is the selected IDCodiceIva, not its description.
                    idCodiceIva = dgReparti.Item(3, rigaIndex).Value

                    Dim idCodIvaDB As Integer
                    idCodIvaDB = SQL_Seleziona_IDCodiceIva("WHERE ID = '" & idReparto & "'")

                    Dim Occorrenza As Integer
                    ' Same pattern as the number check: rows using the new VAT code are counted,
                    ' leaving out the code this row already stores, and a hit puts that stored
                    ' code back.
                    Occorrenza = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE IDCodiceIva = '" & idCodiceIva & "' AND IDCodiceIva <> '" & idCodIvaDB & "'")

                    If Occorrenza > 0 Then
                        'record duplicato, esco dalla procedura di aggiornamento
                        MessageBox.Show("Un codice iva può essere associato ad un solo reparto.", "ATTENZIONE: Codice Iva già associato!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        dgReparti.Item(3, rigaIndex).Value = idCodIvaDB
                        Exit Sub
                    End If

                    ' The rate is looked up again for the new code and shown in column 4 before
                    ' being saved, so the grid and the database agree without a reload.
                    aliqIva = Mod_TabCodiciIva.SQL_RicavaAliqIva(idCodiceIva)

                    dgReparti.Item(4, rigaIndex).Value = CDec(aliqIva)

                    ModificaAliquota(idReparto, idCodiceIva, aliqIva)

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
