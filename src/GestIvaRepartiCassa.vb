Imports System.Data.SqlClient
Imports System.Text
''' <summary>
''' Permette l'aggiunta e l'eliminazione dei reparti merceologici abbinandoli con le aliquote iva all'interno del negozio
''' </summary>
Public Class GestIvaRepartiCassa

    Private Sub GestIvaRepartiCassa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both VAT lists are filled before VisReparti binds the rows, so each IDCodiceIva in the
        ' grid already has a matching entry in the combo column when the data arrives.
        Me.Icon = VariabiliGlobali.IconaProgramma()
        PopolaCmbIva()

        PopolaCmbIvaInDgrid()

        Call VisReparti()
    End Sub

    ''' <summary>
    ''' Visualizza il Dataset nel Datagriw
    ''' </summary>
    Public Sub VisReparti()

        ' With AutoGenerateColumns off, only the six designer columns are shown, matched to the
        ' table by DataPropertyName. This keeps the fixed indexes used by the handlers valid: 0
        ' ID, 1 NumReparto, 3 IDCodiceIva, 4 Aliquota, 5 Elimina.
        Me.dgReparti.AutoGenerateColumns = False
        ' Each call builds a brand new DataSet and rebinds the whole grid, which resets the
        ' current cell. Callers that need a position restore it afterwards. Passing Nothing adds
        ' no condition, so every row is loaded, ordered by ID.
        Me.dgReparti.DataSource = SQL_DS_ARTICOLI_REPARTI(Nothing)

        ' The member name must match the table name given to Fill in SQL_DS_ARTICOLI_REPARTI, or
        ' the grid binds to nothing.
        Me.dgReparti.DataMember = "ARTICOLI_REPARTI"

    End Sub

    '******************************************************
    'SQL
    '******************************************************
    ''' <summary>
    ''' Esegue il conteggio dei record della tabella ARTICOLI_REPARTI ed il risultato viene restituito con RETURN
    ''' </summary>
    ''' <param name="strCondiz">Parametri della clausola WHERE meno la parola chiave WHERE</param>
    ''' <returns>Intero</returns>
    Public Function SQL_ContaRecord_ARTICOLI_REPARTI(ByVal strCondiz As String) As Integer

        ' The condition is pasted verbatim after the table name, so callers pass it with its WHERE
        ' keyword. For example, "WHERE IDCodiceIva = '3'" yields "SELECT COUNT(*) FROM
        ' ARTICOLI_REPARTI WHERE IDCodiceIva = '3'".
        Try

            Dim strSQL As New StringBuilder

            Dim strSQL1 As String = " SELECT COUNT(*) FROM ARTICOLI_REPARTI " + strCondiz

            Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())

                Dim comand As SqlCommand = New SqlCommand(strSQL1, cn)

                cn.Open()

                ' COUNT(*) always returns exactly one row, so ExecuteScalar yields a number even
                ' when nothing matches.
                Dim result As Integer = Convert.ToInt32(comand.ExecuteScalar())
                cn.Close()
                Return result

            End Using

        Catch ex As Exception
            ' After an error the exception is passed on to the caller, so a failed count is never
            ' read as no matching rows.
            Console.WriteLine(ex.Message)
            Throw

        End Try

    End Function


    ''' <summary>
    ''' Esegue la lettura dell'ultimo record più uno della tabella ARTICOLI_REPARTI
    ''' </summary>
    Public Function SQL_NuovoNumeroReparto() As Integer

        Dim lastMax As Integer

        Dim strSQL1 As String

        strSQL1 = "SELECT MAX(NumReparto) AS LastNumReparto FROM ARTICOLI_REPARTI "

        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(strSQL1, connection)
            Try
                connection.Open()

                ' MAX over an empty table returns one NULL, which arrives as DBNull.Value, so the
                ' first department gets number 1.
                If command.ExecuteScalar() Is System.DBNull.Value Then
                    lastMax = 1
                Else
                    ' Otherwise the query is run again to read the maximum. With numbers 2, 5 and
                    ' 7 present the result is 7 + 1 = 8, and gaps left by deletions are never
                    ' reused.
                    lastMax = Convert.ToInt32(command.ExecuteScalar())
                    lastMax = lastMax + 1
                End If

                connection.Close()

                Return lastMax

            Catch ex As Exception
                ' On error the exception is passed on to the caller.
                Console.WriteLine(ex.Message)
                Throw
            End Try
        End Using

    End Function
    ''' <summary>
    ''' Richiama la funzione SQL_ContaRecord_ARTICOLI_REPARTI() per verificare che il record con il valore desiderato in NumReparto non esista già nella tabella ARTICOLI_REPARTI
    ''' con la clausola WHERE IDCodiceIva sarà possibile verificare se esiste già lo stesso codice iva associato ad un altro reparto.
    ''' L'aggiunta sarà effettuata SOLO se NON esiste già un reparto che utilizza lo stesso codice Iva.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click

        Dim intReparto As Integer
        Dim intIDCodIva As Integer
        Dim decAliqIva As Decimal

        ' ValueMember makes SelectedValue the IDCodiceIva of the chosen item. With no selection it
        ' is Nothing, which Convert.ToInt32 turns into 0.
        intIDCodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue) 'ricava il codice iva da inserire nel nuovo reparto

        Dim intDatoId As Integer
        ' For code 4 this counts rows with "WHERE IDCodiceIva = '4'". Any count above zero stops
        ' the insert, keeping one department per VAT code.
        Try
            intDatoId = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE IDCodiceIva = '" & (intIDCodIva) & "'")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try

        If intDatoId > 0 Then
            MessageBox.Show("Un codice iva può essere associato ad un solo reparto.",
                            "ATTENZIONE: Codice Iva già associato!",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Return
        End If

        ' The rate is copied into the new row, so the grid's Aliquota column shows it without
        ' reading the VAT table.
        decAliqIva = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIva) 'ricava l'aliquota iva del codice iva selezionato
        'ricava il prossimo numero disponibile
        Try
            intReparto = SQL_NuovoNumeroReparto()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try

        ' Inserisci writes the row, reloads the grid and selects the new row.
        Call Inserisci(intReparto, intIDCodIva, decAliqIva) 'inserisce nella tabella il nuovo reparto presente nella combobox

    End Sub
    ''' <summary>
    ''' Inserisce nella tabella ARTICOLI_REPARTI una nuova riga passando i parametri della funzione
    ''' </summary>
    ''' <param name="numRep"></param>
    ''' <param name="intIDCodIva"></param>
    ''' <param name="aliqIva"></param>
    Public Sub Inserisci(ByVal numRep As Integer,
                         ByVal intIDCodIva As Integer,
                         ByVal aliqIva As Decimal)

        Try

            ' ID is not in the column list, so its value comes from the table itself. All other
            ' values travel as parameters.
            Dim strSQL As String = "INSERT INTO ARTICOLI_REPARTI ([NumReparto],[Descrizione],[IDCodiceIva],[Aliquota]) VALUES (@NumReparto,@Descrizione,@IDCodiceIva,@Aliquota) "

            Dim intcountRows As Integer

            Using connection As New SqlConnection(DB_connessione.GetConnectionString())
                Dim command As New SqlCommand(strSQL, connection)

                command.Parameters.AddWithValue("@NumReparto", CType(numRep, Integer))
                ' The description is derived from the number: numRep 8 gives "Reparto 8".
                command.Parameters.AddWithValue("@Descrizione", CType("Reparto " & numRep, String))
                command.Parameters.AddWithValue("@IDCodiceIva", CType(intIDCodIva, Integer))
                command.Parameters.AddWithValue("@Aliquota", CType(aliqIva, Decimal))

                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)

                    connection.Close()
                Catch ex As Exception
                    ' An insert error is shown, but the method still reloads the grid below.
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            ' VisReparti orders rows by ID, so the last grid row holds the highest ID.
            Call VisReparti()

            'sposta il cursore sull'ultima riga
            intcountRows = Me.dgReparti.Rows.Count() - 1
            ' Column 1 is used because column 0 is hidden and cannot become the current cell. On
            ' an empty grid the index is -1, the assignment throws, and the outer Catch shows the
            ' message.
            Me.dgReparti.CurrentCell = Me.dgReparti(1, intcountRows)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Restituisce un DataSet contenente l'intera tabella ARTICOLI_REPARTI con la clausola WHERE senza la parola WHERE
    ''' </summary>
    ''' <param name="strCondWHERE">Parametri della clausola WHERE senza la parola chiave WHERE</param>
    ''' <returns>DataSet</returns>
    Public Function SQL_DS_ARTICOLI_REPARTI(strCondWHERE As String) As DataSet
        Dim sB As New StringBuilder
        ' The condition is followed directly by "ORDER BY ID" with no space between them, so a
        ' non-empty condition must end with a space.
        Dim strsql = "SELECT * FROM ARTICOLI_REPARTI " + strCondWHERE + "ORDER BY ID"
        Dim connection As SqlConnection
        Dim adapter As SqlDataAdapter
        Dim dataset As New DataSet

        connection = New SqlConnection(DB_connessione.GetConnectionString())
        adapter = New SqlDataAdapter(strsql, connection)

        Try
            connection.Open()
            ' The table name given here is the one VisReparti uses as DataMember.
            adapter.Fill(dataset, "ARTICOLI_REPARTI")
            connection.Close()
        Finally
            connection.Dispose()
        End Try
        Return dataset
    End Function


    ''' <summary>
    ''' Popola la controparte TSB della ComboBox cmbCodiceIVA con i codici Iva letti dalla tabella TabellaCodiciIva
    ''' </summary>
    Public Sub PopolaCmbIva()
        Dim DS As DataSet
        DS = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)
        ' The list is reloaded from the VAT table on each call, so btnDescIVA_Click calls this
        ' again to pick up codes edited in the VAT dialog.
        cmbCodiceIVA.DataSource = DS.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        ' Descrizione is shown to the user, while SelectedValue returns IDCodiceIva for
        ' btnAggiungiAlDoc_Click.
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
    ''' <summary>
    ''' Popola nel Datagrid la controparte TSB della ComboBox IDCodiceIva con i codici Iva letti dalla tabella TabellaCodiciIva
    ''' </summary>
    Public Sub PopolaCmbIvaInDgrid()
        Dim DS As DataSet
        DS = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)

        Dim comboCodiceIVA As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn
        ' The new column built on the previous line is replaced by a reference to the designer
        ' column, so the settings below change the column already in the grid.
        comboCodiceIVA = CType(dgReparti.Columns("IDCodiceIva"), DataGridViewComboBoxColumn)

        With comboCodiceIVA
            ' This replaces the designer's BindingSource. Cells keep IDCodiceIva as their value
            ' while showing Descrizione, so column 3 edits produce an id.
            .DataSource = DS.Tables("TabellaCodiciIva")
            .DisplayMember = "Descrizione"
            .ValueMember = "IDCodiceIva"
        End With
    End Sub

    '*****************************************************
    ' Datagrid
    '*****************************************************
    Private Sub dgReparti_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgReparti.CellClick

        ' With no rows there is no CurrentCell to read.
        If dgReparti.Rows.Count = 0 Then Return
        Dim recCurr As DataGridViewCell
        recCurr = dgReparti.CurrentCell

        Dim columnIndex As Integer
        Dim rowIndex As Integer
        Dim strID As Integer

        columnIndex = recCurr.ColumnIndex ' prende il numero della colonna attuale :
        rowIndex = recCurr.RowIndex 'prende il numero della riga attuale

        ' Column 5 is the Elimina link column. A click there deletes the row at once, with no
        ' confirmation.
        If columnIndex = 5 Then 'elimina il reparto della riga

            ' The record key comes from the hidden column 0.
            strID = CType(dgReparti.Item(0, rowIndex).Value, Integer)

            Dim cnString As String
            Dim cn As SqlConnection
            Dim Comand As SqlCommand

            cn = New SqlConnection(DB_connessione.GetConnectionString())
            Try
                cn.Open()

                ' For ID 12 the statement is "DELETE FROM ARTICOLI_REPARTI  WHERE ID = '12'".
                cnString = "DELETE FROM ARTICOLI_REPARTI  WHERE ID = '" + CType(strID, String) + "'"

                Comand = New SqlCommand(cnString, cn)

                Comand.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                cn.Close()
            End Try

            ' Reloading removes the deleted row from the grid.
            Call VisReparti()

        End If

    End Sub

    ''' <summary>
    ''' Because the handler body is empty, every DataError raised by the grid is discarded without a
    ''' message, not only the deleted-code case.
    ''' </summary>
    Private Sub dgReparti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgReparti.DataError
        'EVITA LA VISUALIZZAZIONE DEL MESSAGGIO DI ERRORE Quando un codice iva viene cancellato in tabella ma era usato dal reparto
        ' se non c'era questa sub appariva un messaggio d'errore senza senso. 
    End Sub

    Public Function SQL_Seleziona_NumReparto(ByVal strCondiz As String) As Integer
        Dim strsql = "SELECT NumReparto FROM ARTICOLI_REPARTI " + strCondiz

        Dim connection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim command As New SqlCommand(strsql, connection)
        Dim datoID As Integer

        Try
            connection.Open()
            ' When no row matches, ExecuteScalar returns Nothing and the result is 0. Otherwise
            ' the query runs again and the first row's NumReparto is converted. Errors are
            ' passed on to the caller after the connection is closed.
            If command.ExecuteScalar = Nothing Then
                datoID = 0
            Else
                datoID = CType(command.ExecuteScalar, Integer)
            End If
        Finally
            connection.Close()
        End Try
        Return datoID
    End Function

    Public Function SQL_Seleziona_IDCodiceIva(ByVal strCondiz As String) As Integer
        Dim strsql = "SELECT IDCodiceIva FROM ARTICOLI_REPARTI " + strCondiz

        Dim connection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim command As New SqlCommand(strsql, connection)
        Dim datoID As Integer

        Try
            connection.Open()
            ' This follows the same pattern as SQL_Seleziona_NumReparto: no matching row gives 0,
            ' an error is passed on to the caller, otherwise the stored IDCodiceIva is returned.
            If command.ExecuteScalar = Nothing Then
                datoID = 0
            Else
                datoID = CType(command.ExecuteScalar, Integer)
            End If
        Finally
            connection.Close()
        End Try
        Return datoID
    End Function

    ''' <summary>
    ''' Every exit path of the checks below returns after writing a value back, so only a passing
    ''' edit reaches the database.
    ''' </summary>
    Private Sub dgReparti_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgReparti.CurrentCellDirtyStateChanged

        Dim strValCella As String
        Dim datoNRepOld As Integer
        Dim intIDRep As Integer
        Dim intNumReparto As Integer
        Dim decAliqIva As Decimal
        Dim intIDCodIva As Integer
        Dim intIDCodIvaOld As Integer

        'lo spazio non è contemplato. Effettua controllo anche su ogni cella che non deve essere vuota la stringa

        Try

            If dgReparti.Rows.Count = 0 Then Return

            Dim recCurr As DataGridViewCell
            recCurr = dgReparti.CurrentCell
            Dim columnIndex = recCurr.ColumnIndex ' prende il numero della colonna attuale :
            strValCella = recCurr.Value
            Dim rowIndex As Integer = recCurr.RowIndex
            ' The hidden column 0 gives the record ID used by every query below.
            Dim strID As Integer = dgReparti.Item(0, rowIndex).Value

            ' Only NumReparto (1) and IDCodiceIva (3) are handled, since Descrizione and Aliquota
            ' are read-only.
            Select Case columnIndex
                Case 1 'Num Reparto
                    If VerificaLunghezzaNulla.Len2(strValCella) = 0 Then
                        ' A blank entry is replaced by the number that CellEnter stored in the
                        ' hidden txtValoreCella; with "7" saved, the cell goes back to 7.
                        dgReparti(columnIndex, rowIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Return
                    End If
                    ' se il numero contiene valori errati ripristina il vecchio valore.
                    If VerificaCaratteriErratiInCellaNumerica(strValCella) = True Then
                        ' Any character other than a digit, comma or period brings back the saved
                        ' number. For example, "7a" is restored, while "7.0" passes this check.
                        dgReparti(columnIndex, rowIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Return
                    End If
                    'verifica che il numero nn sia zero
                    If strValCella.Trim("0"c, ","c, "."c) = "" Then
                        ' Department number 0 is refused when the text holds only zeros and separators.
                        dgReparti(columnIndex, rowIndex).Value = FormatNumber(txtValoreCella.Text, 0)
                        Return
                    End If

                    intNumReparto = dgReparti.Item(1, rowIndex).Value
                    ' The stored number is read from the database by ID, giving the value from
                    ' before this edit.
                    datoNRepOld = SQL_Seleziona_NumReparto("WHERE ID = '" & (strID) & "'") 'legge il num reparto presente nella cella prima della modifica

                    Dim intDatoId As Integer

                    ' Changing 3 to 5 counts "WHERE NumReparto = '5' AND NumReparto <> '3'", which
                    ' finds other rows already numbered 5. The <> stops the row from matching its
                    ' own stored number.
                    intDatoId = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE NumReparto = '" & (intNumReparto) & "' AND NumReparto <> '" & (datoNRepOld) & "'")
                    'verifica che non esista già un reparto con lo stesso numero
                    If intDatoId > 0 Then
                        MessageBox.Show("Numero di reparto già esistente.",
                                        "ATTENZIONE",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                        ' On a duplicate, the number read from the database is put back into the
                        ' cell.
                        dgReparti(columnIndex, rowIndex).Value = (datoNRepOld)
                        Return
                    Else
                        ' Only a unique, non-zero number is written to the database.
                        Call ModificaNUmReparto(strID, intNumReparto)
                    End If

                Case 3 'ID Codice

                    strID = CType(dgReparti.Item(0, rowIndex).Value, Integer)
                    ' The combo cell's value is the IDCodiceIva selected through ValueMember.
                    intIDCodIva = CType(dgReparti.Item(3, rowIndex).Value, Integer)
                    intIDCodIvaOld = SQL_Seleziona_IDCodiceIva("WHERE ID = '" & (strID) & "'") 'legge il codice iva presente nella cella prima della modifica

                    Dim intDatoIDCodIva As Integer
                    ' Changing code 2 to 4 counts "WHERE IDCodiceIva = '4' AND IDCodiceIva <>
                    ' '2'". A count above zero means another department already uses code 4.
                    intDatoIDCodIva = SQL_ContaRecord_ARTICOLI_REPARTI("WHERE IDCodiceIva = '" & (intIDCodIva) & "' AND IDCodiceIva <> '" & (intIDCodIvaOld) & "'")
                    'verifica che non esista già un reparto con lo stesso codice iva
                    'se esiste già lo stesso codice Iva ripristina il vecchio valore nella riga attuale
                    If intDatoIDCodIva > 0 Then
                        MessageBox.Show("Un codice iva può essere associato ad un solo reparto.",
                                        "ATTENZIONE: Codice Iva già associato!",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                        dgReparti(3, rowIndex).Value = (intIDCodIvaOld)
                        Return
                    Else
                        decAliqIva = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIva) 'ricava l'aliquota iva del codice iva selezionato
                        ' The Aliquota cell shows the new rate at once; ModificaAliquota then
                        ' saves the code and rate together and reloads the grid.
                        dgReparti(4, rowIndex).Value = Convert.ToDecimal(decAliqIva) 'inserisce l'aliquota iva nella cella
                        Call ModificaAliquota(strID, intIDCodIva, decAliqIva)

                    End If
            End Select


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Public Sub ModificaAliquota(ByVal intID As Integer,
                                ByVal intidcodiva As Integer,
                                ByVal aliqIva As Decimal)

        If Me.dgReparti.RowCount = 0 Then Return 'esci se non ci sono record in tabella
        Dim deacRec As Integer
        ' The row index is saved before VisReparti rebinds the grid and loses the current cell.
        deacRec = Me.dgReparti.CurrentRow.Index

        ' ID is joined into the text, while the code and rate travel as parameters.
        Dim strSQL As String = "UPDATE ARTICOLI_REPARTI SET [IDCodiceIva] = @IDCodiceIva , [Aliquota] = @Aliquota  WHERE ID = '" + CType(intID, String) + "'"

        Using connection As New SqlConnection(DB_connessione.GetConnectionString())

            Dim command As New SqlCommand(strSQL, connection)

            command.Parameters.AddWithValue("@IDCodiceIva", CType(intidcodiva, Integer))
            command.Parameters.AddWithValue("@Aliquota", CType(aliqIva, Decimal))

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                connection.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        ' The update does not change ID, so the ORDER BY ID reload puts the row back at the same
        ' index.
        Call VisReparti()

        ' Column 1 is used because the hidden ID column cannot hold the current cell.
        Me.dgReparti.CurrentCell = Me.dgReparti(1, deacRec)

    End Sub

    Public Sub ModificaNUmReparto(ByVal intID As Integer,
                                  ByVal intNummRep As Integer)

        If Me.dgReparti.RowCount = 0 Then Return 'esci se non ci sono record in tabella
        Dim deacRec As Integer
        ' The row index is kept for reselection after the reload, for the same reason as in
        ' ModificaAliquota.
        deacRec = Me.dgReparti.CurrentRow.Index

        Dim strSQL As String = "UPDATE ARTICOLI_REPARTI SET [NumReparto] = @NumReparto  WHERE ID = '" + CType(intID, String) + "'"

        Using connection As New SqlConnection(DB_connessione.GetConnectionString())

            Dim command As New SqlCommand(strSQL, connection)

            ' Only NumReparto changes; Descrizione keeps the text written by Inserisci.
            command.Parameters.AddWithValue("@NumReparto", CType(intNummRep, Integer))

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                connection.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        Call VisReparti()

        ' The same row is reselected, since the reload keeps ID order.
        Me.dgReparti.CurrentCell = Me.dgReparti(1, deacRec)

    End Sub
    ''' <summary>
    ''' Returns True if any character is neither a comma, a period nor a numeric character. "12a"
    ''' gives True, "1.5" gives False, and an empty string gives False because the loop never runs.
    ''' </summary>
    Public Function VerificaCaratteriErratiInCellaNumerica(ByVal valoreCella As String) As Boolean
        Dim strCarat As String
        Dim intCase As Integer
        strCarat = Nothing
        For i = 0 To (valoreCella.Length - 1)
            strCarat = valoreCella.Chars(i)
            If Not strCarat = "," And Not strCarat = "." Then
                ' Char.IsNumber accepts any Unicode numeric character, not only 0 to 9.
                If Char.IsNumber(strCarat) = False Then intCase = intCase + 1
            End If
        Next

        If intCase > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub dgReparti_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgReparti.CellEnter

        Dim strValCella As String


        Try

            If dgReparti.Rows.Count = 0 Then Return

            Dim recCurr As DataGridViewCell
            recCurr = dgReparti.CurrentCell
            Dim columnIndex = recCurr.ColumnIndex ' prende il numero della colonna attuale :
            strValCella = recCurr.Value
            Dim rowIndex As Integer = recCurr.RowIndex

            ' Entering the NumReparto cell saves its number in the hidden txtValoreCella. The
            ' dirty-state handler writes it back when an edit is rejected.
            If columnIndex = 1 Then
                ' FormatNumber with 0 decimals; a value it cannot format throws, is swallowed, and
                ' leaves the previous saved number in place.
                txtValoreCella.Text = FormatNumber(strValCella, 0)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click

        Try

            ' The code clears the shared intElementoSel before opening the dialog and reads it
            ' after the dialog returns; zero means no code was chosen.
            intElementoSel = 0
            Dim strCodice As String 'codice iva
            ' The current text is saved so it can be put back if the dialog returns nothing.
            strCodice = cmbCodiceIVA.Text

            Call AperturaForm.visCodiciIva(Me)

            ' Rebinding replaces the list so codes added in the dialog appear, and the earlier
            ' choice is then put back below.
            Call PopolaCmbIva()
            'se viene chiusa la maschera senza selezionare un elemento il campo si ripristina con il valore vecchio
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strCodice) = 0 Then
                    Me.cmbCodiceIVA.Text = Nothing
                    Return
                Else
                    Me.cmbCodiceIVA.Text = strCodice
                    Return
                End If
            Else
                ' The chosen id is matched against the IDCodiceIva values set as ValueMember.
                Me.cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        ' The form closes; no data is saved here, because every change was already written by its
        ' own handler.
        Me.Close()
    End Sub


End Class
