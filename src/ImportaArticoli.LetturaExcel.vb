Imports System.Data.OleDb
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Partial Public Class ImportaArticoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the workbook at the fixed path through Excel automation, activates it, then appends
    ''' the values of column A rows 1 to 3 of the first worksheet to txtCodExc, each followed by a
    ''' line break.
    ''' </summary>
    Sub LeggiFileExcel()
        Dim objApp As New Microsoft.Office.Interop.Excel.Application
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim objSheet As Microsoft.Office.Interop.Excel.Range = Nothing
        Try
            objBook = objApp.Workbooks.Open("C:\Esempio.xlsx")
            objBook.Activate()
            ' Cells is indexed relative to the top-left cell of the range (A1), so Cells(3, 1) reaches
            ' A3 even though the range itself spans only A1:A2.
            objSheet = objBook.Worksheets(1)("A1", "A2")
            For rIndex As Object = 1 To 3 Step 1
                txtCodExc.Text = txtCodExc.Text & objSheet.Cells(rIndex, 1).value & vbCrLf
            Next
        Finally
            If objSheet IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objSheet)
            objSheet = Nothing
            If objBook IsNot Nothing Then
                objBook.Close(False)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objBook)
            End If
            objBook = Nothing
            ' Quit ends the Excel instance created by New Application above; the workbook and
            ' application references are not used after this point.
            objApp.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(objApp)
            objApp = Nothing
        End Try
    End Sub

    Sub ScriviInTabellaArticoli()
    End Sub

    ''' <summary>
    ''' Linear scan of the collection; the Object-to-Decimal comparison is numeric, so 22 and 22.00
    ''' count as the same rate. AliquoteIvaNonPresenti relies on this to list each missing rate only
    ''' once.
    ''' </summary>
    Function verificaEsistenzaInCollection(_coll As Collection, valAlqIva As Decimal) As Boolean

        For Each item As Object In _coll
            If item = valAlqIva Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns True when the grid holds at least one VAT rate with no matching VAT code, False
    ''' otherwise. Each distinct missing rate is gathered, shown to the user, and the user can open
    ''' DlgCodiciIva to add codes. The result reflects the state before that dialog. Rates entered
    ''' in it are not rechecked here, so a caller needs a new call to see the updated state.
    ''' </summary>
    Function AliquoteIvaNonPresenti() As Boolean
        Dim _coll As New Collection

        For r As Integer = 0 To DataGridView1.RowCount - 1
            ' The column is found again on every row from the header text chosen in cmbAliqIva. An
            ' unmapped or renamed column makes this lookup, not the rate check, decide which cells
            ' are read.
            Dim intIndiceColonnaAliqIva As Integer = ModuloFunzioniVarie2.FnumCol(DataGridView1, cmbAliqIva.Text)
            ' Empty cells are skipped, so a row without a rate never counts as missing. Any other
            ' value must convert with CDec.
            If Not IsDBNull(DataGridView1(intIndiceColonnaAliqIva, r).Value) Then
                Dim valAlqIva As Decimal = CDec(DataGridView1(intIndiceColonnaAliqIva, r).Value)
                Dim intRitorno As Integer = Mod_TabCodiciIva.SQL_RicavaIDCodIvaDaAliqIva(valAlqIva)
                ' A zero ID is taken to mean no VAT code has this rate. Example: rows holding 22,
                ' 22 and 4, with only 22 on file, leave the collection holding just 4.
                If intRitorno = 0 Then
                    If Not verificaEsistenzaInCollection(_coll, valAlqIva) Then
                        _coll.Add(valAlqIva)
                    End If

                End If
            End If
        Next


        If _coll.Count > 0 Then
            AliquoteIvaNonPresenti = True
            Dim strListaAliquoteMancanti As String
            For Each item As Object In _coll
                ' N2 formats with two decimals in the current culture, so 4 appears as "4,00" on
                ' an Italian system.
                strListaAliquoteMancanti = strListaAliquoteMancanti & "Aliquota iva Mancante: " & String.Format("{0:N2}", item) & vbCrLf
            Next
            Dim risposta As DialogResult
            risposta = MessageBox.Show("Nel file da importare ci sono N° " & _coll.Count & " Aliquote iva non presenti in tabella " & vbCrLf _
               & strListaAliquoteMancanti & vbCrLf _
               & "Vuoi registrarle adesso?", My.Application.Info.Title, MessageBoxButtons.YesNo,
               MessageBoxIcon.Question)

            If risposta = Windows.Forms.DialogResult.Yes Then
                Dim F2 As New DlgCodiciIva
                F2.Text = My.Application.Info.Title & " - Codici IVA"
                ' The OK button is hidden so the dialog serves only to maintain the VAT code
                ' table, not to pick a code.
                F2.btnOK.Visible = False
                F2.ShowDialog()
            Else
                ' Declining still yields True, so the caller sees the missing rates whichever
                ' answer is given.
                AliquoteIvaNonPresenti = True
            End If
        Else
            AliquoteIvaNonPresenti = False
        End If

    End Function


    ''' <summary>
    ''' Updates one ARTICOLI row, found by article code, and writes only the fields given a value.
    ''' An empty string or a zero is read as "not supplied" and leaves that column unchanged, so
    ''' this method can never clear a field or set it to zero. The SET fragments and the parameters
    ''' are added under matching conditions in two separate blocks. A placeholder left without its
    ''' parameter makes SQL Server reject the command for an undeclared variable, so any change must
    ''' be made to both blocks together.
    ''' </summary>
    Sub SQL_UpdateARTICOLI _
      (strCodArticolo As String, strCodFornitore As String, strBarcode As String, strDescrizione As String,
        strUM As String, valEcoContributo As Decimal, strMisure As String,
        intIDCategoria As Integer, valSconto1 As Decimal, valSconto2 As Decimal, valSconto3 As Decimal,
        valPrezzoFornitore As Decimal, valPrezzoFornitoreIvato As Decimal,
        strUltimoFornitore As String, intIDFornitore As Integer)

        Dim iDArticoloDaModificare As Integer
        Dim strSQL_UPDATE As String
        ' The row is addressed by its IDArticolo. If no article has this code, no row matches and
        ' the update changes nothing.
        iDArticoloDaModificare = Mod_FunzioniSQL.SQL_RicavaIDDaCodArt(strCodArticolo)

        ' Every fragment begins with a comma because [CodiceArticolo] always opens the SET list.
        ' Example with only a description and Sconto1: "SET [CodiceArticolo] = @CodiceArticolo
        ' ,[Descrizione] = @Descrizione ,[Sc1Art] = @Sc1Art WHERE IDArticolo = '57'".
        Dim CampoDaAggiornare As New System.Text.StringBuilder
        If Len2(strCodFornitore) <> 0 Then
            CampoDaAggiornare.Append(",[CodiceFornitore] = @CodiceFornitore ")
        End If
        If Len2(strBarcode) <> 0 Then
            CampoDaAggiornare.Append(",[Barcode] = @Barcode ")
        End If
        If Len2(strDescrizione) <> 0 Then
            CampoDaAggiornare.Append(",[Descrizione] = @Descrizione ")
        End If
        If Len2(strUM) <> 0 Then
            CampoDaAggiornare.Append(",[UM] = @UM ")
        End If
        If valEcoContributo <> 0 Then
            CampoDaAggiornare.Append(",[EcoContributo] = @EcoContributo ")
        End If
        If Len2(strMisure) <> 0 Then
            CampoDaAggiornare.Append(",[Misure] = @Misure ")
        End If

        If intIDCategoria <> 0 Then
            CampoDaAggiornare.Append(",[IDcategorie] = @IDcategorie ")
        End If

        If valSconto1 <> 0 Then
            CampoDaAggiornare.Append(",[Sc1Art] = @Sc1Art ")
        End If
        If valSconto2 <> 0 Then
            CampoDaAggiornare.Append(",[Sc2Art] = @Sc2Art ")
        End If
        If valSconto3 <> 0 Then
            CampoDaAggiornare.Append(",[Sc3Art] = @Sc3Art ")
        End If
        If valPrezzoFornitore <> 0 Then
            CampoDaAggiornare.Append(",[PrezzoFornitore] = @PrezzoFornitore ")
        End If
        If valPrezzoFornitoreIvato <> 0 Then
            CampoDaAggiornare.Append(",[PrezzoFornitoreIvato] = @PrezzoFornitoreIvato ")
        End If

        If Len2(strUltimoFornitore) <> 0 Then
            CampoDaAggiornare.Append(",[UltimoFornitore] = @UltimoFornitore ")
        End If

        If intIDFornitore <> 0 Then
            CampoDaAggiornare.Append(",[IDAnagraficaFornitore] = @IDAnagraficaFornitore ")
        End If

        ' Rewriting CodiceArticolo with its own value keeps the SET clause valid when no other
        ' field is supplied. Substring(0) returns the whole builder text.
        strSQL_UPDATE = _
            "UPDATE ARTICOLI  SET [CodiceArticolo] = @CodiceArticolo " _
            & CampoDaAggiornare.ToString.Substring(0) _
            & " WHERE IDArticolo = '" & iDArticoloDaModificare & "'"

        Using conn = New SqlConnection(GetConnectionString)
            Dim command As New SqlCommand(strSQL_UPDATE, conn)
            ' strCodArticolo must not be Nothing, because ToString is called on it.
            command.Parameters.AddWithValue("@CodiceArticolo", strCodArticolo.ToString)
            If Len2(strCodFornitore) <> 0 Then
                command.Parameters.AddWithValue("@CodiceFornitore", strCodFornitore.ToString)
            End If
            If Len2(strBarcode) <> 0 Then
                command.Parameters.AddWithValue("@Barcode", strBarcode.ToString)
            End If
            If Len2(strDescrizione) <> 0 Then
                command.Parameters.AddWithValue("@Descrizione", strDescrizione.ToString)
            End If
            If Len2(strUM) <> 0 Then
                command.Parameters.AddWithValue("@UM", strUM.ToString)
            End If
            If valEcoContributo <> 0 Then
                command.Parameters.AddWithValue("@EcoContributo", valEcoContributo)
            End If

            If Len2(strMisure) <> 0 Then
                command.Parameters.AddWithValue("@Misure", strMisure.ToString)
            End If

            If intIDCategoria <> 0 Then
                command.Parameters.AddWithValue("@IDcategorie", intIDCategoria)
            End If

            If valSconto1 <> 0 Then
                command.Parameters.AddWithValue("@Sc1Art", valSconto1)
            End If
            If valSconto2 <> 0 Then
                command.Parameters.AddWithValue("@Sc2Art", valSconto2)
            End If
            If valSconto3 <> 0 Then
                command.Parameters.AddWithValue("@Sc3Art", valSconto3)
            End If
            If valPrezzoFornitore <> 0 Then
                command.Parameters.AddWithValue("@PrezzoFornitore", valPrezzoFornitore)
            End If
            If valPrezzoFornitoreIvato <> 0 Then
                command.Parameters.AddWithValue("@PrezzoFornitoreIvato", valPrezzoFornitoreIvato)
            End If
            If Len2(strUltimoFornitore) <> 0 Then
                command.Parameters.AddWithValue("@UltimoFornitore", strUltimoFornitore)
            End If

            If intIDFornitore <> 0 Then
                command.Parameters.AddWithValue("@IDAnagraficaFornitore", intIDFornitore)
            End If


            conn.Open()
            ' The affected-row count goes only to the console. Zero means no article matched the
            ' ID.
            Dim RowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", RowsAffected)
            conn.Close()
        End Using


    End Sub

    ''' <summary>
    ''' strCondizWhere is appended verbatim after the table name, so the caller must pass the whole
    ''' clause including the WHERE keyword, or an empty string. The method returns 0 when the scalar
    ''' compares equal to Nothing and 1 otherwise, never the count itself.
    ''' </summary>
    Function _CodContropartitaEsistenti(strCondizWhere As String) As Integer
        Dim strsql As String

        strsql = " SELECT COUNT(*) FROM Tab_TipoConto " & strCondizWhere

        Using conn = New SqlConnection(GetConnectionString)

            Dim command As New SqlCommand(strsql, conn)
            Dim conta As Integer
            conn.Open()

            If command.ExecuteScalar = Nothing Then
                conta = 0
                Return conta
            Else
                Return 1
            End If

        End Using

    End Function

    ''' <summary>
    ''' Reads the default sales account ID from TAB_PARAMETRI through _sqlScalar_int, passing no
    ''' parameters.
    ''' </summary>
    Function _IDTipoContoVenditaPredef() As Integer
        Dim conta As Integer = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
        Return conta
    End Function

    ''' <summary>
    ''' Same as the sales default, but reads the purchase account column IDContoAcq.
    ''' </summary>
    Function _IDTipoContoAcquistiPredef() As Integer

        Dim conta As Integer = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
        Return conta

    End Function


    ''' <summary>
    ''' Uses the same WHERE-clause contract as _CodContropartitaEsistenti. It returns IDTipoConto
    ''' from the first row the server gives back, or 0 when the scalar compares equal to Nothing.
    ''' </summary>
    Function _RicavaIDTipoCOnto(strCondizWhere As String) As Integer
        Dim strsql As String
        strsql = " SELECT IDTipoConto FROM Tab_TipoConto " & strCondizWhere

        Using conn = New SqlConnection(GetConnectionString)

            Dim command As New SqlCommand(strsql, conn)
            Dim conta As Integer
            conn.Open()

            If command.ExecuteScalar = Nothing Then
                conta = 0
                Return conta
            Else
                ' The query runs a second time here, and that second result is the one converted
                ' to Integer.
                Return System.Convert.ToInt32(command.ExecuteScalar)
            End If

        End Using

    End Function

    ''' <summary>
    ''' Inserts one trimmed brand name into Tab_Marche. No existence check is made and an empty name
    ''' is not filtered out. Failures are shown in a message box and swallowed, so the caller
    ''' continues as if the insert succeeded.
    ''' </summary>
    Sub SQL_RegistraInTabMarce(strMarca As String)

        Dim connectionString As String = GetConnectionString()
        Dim strSQL_INSERT As String
        strSQL_INSERT = "INSERT INTO Tab_Marche " _
        & "([Marca]) " _
        & "VALUES (@Marca) "
        Using conn = New SqlConnection(connectionString)
            Dim command As New SqlCommand(strSQL_INSERT, conn)
            command.Parameters.AddWithValue("@Marca", Trim(strMarca))

            Try
                conn.Open()
                Dim RowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", RowsAffected)
                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Inserts a category owned by the current company (intIDAziendaCorrente). An empty description
    ''' returns before any database work. The inner handler covers open and execute failures; the
    ''' outer one covers anything raised while the command is being built.
    ''' </summary>
    Sub SQL_RegistraInTabCATEGORIE(strDescrizione As String)
        Try

            If Len2(strDescrizione) = 0 Then Exit Sub
            Dim connectionString As String = GetConnectionString()
            Dim strSQL_INSERT As String
            strSQL_INSERT = "INSERT INTO CATEGORIE " _
            & "([categoria], [IDAzienda]) " _
            & "VALUES (@categoria, @IDAzienda) "
            Using conn = New SqlConnection(connectionString)
                Dim command As New SqlCommand(strSQL_INSERT, conn)
                command.Parameters.AddWithValue("@categoria", strDescrizione)
                ' Tagging the row with intIDAziendaCorrente scopes the category to the company in
                ' use, so the same name can exist under another company.
                command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
                Try
                    conn.Open()
                    Dim RowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", RowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a subcategory under the given category ID. The ID arrives as a String and is sent as a
    ''' text parameter, leaving the conversion to the server. Parameters are matched by name, so the
    ''' order they are added in does not matter.
    ''' </summary>
    Sub SQL_RegistraInTabSottoCATEGORIE(strDescrizione As String, intIDCategoria As String)
        Try
            If Len2(strDescrizione) = 0 Then Exit Sub
            Dim strSQL_INSERT As String
            strSQL_INSERT = "INSERT INTO SOTTOCATEGORIE " _
            & "([IDcategorie], [SottoCategoria]) " _
            & "VALUES (@IDcategorie, @SottoCategoria) "
            Dim connectionString As String = GetConnectionString()
            Using conn = New SqlConnection(connectionString)
                Dim command As New SqlCommand(strSQL_INSERT, conn)
                command.Parameters.AddWithValue("@SottoCategoria", strDescrizione)
                command.Parameters.AddWithValue("@IDcategorie", intIDCategoria)
                Try
                    conn.Open()
                    Dim RowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", RowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the workbook's tables through the ACE OLE DB schema into cmbElencoFogli and preselects
    ''' the last one. Any failure, such as a bad path or a missing provider, is silently ignored,
    ''' leaving the list as far as it got.
    ''' </summary>
    Sub CaricaNomiFigliDiLavoro()

        Try

            Dim strNomeFile As String
            Dim myStr As String
            strNomeFile = Trim(txtPercorsoFile.Text)
            Dim strc As String =
                "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strNomeFile & ";Extended Properties=Excel 12.0;"
            Using objconn As OleDb.OleDbConnection = New OleDb.OleDbConnection(strc)
                objconn.Open()
                ' The "TABLE" restriction returns worksheets, whose names end in "$", and may also
                ' return named ranges.
                Dim dt As DataTable = objconn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                objconn.Close()

                cmbElencoFogli.Items.Clear()
                cmbElencoFogli.Text = Nothing

                For i As Integer = 0 To dt.Rows.Count - 1

                    'Scorro tutte le tabelle trovate
                    myStr = dt.Rows(i)("TABLE_NAME").ToString
                    ' Removing "$" and the quotes gives a plain sheet name, e.g. "'Foglio
                    ' Prezzi$'" becomes "Foglio Prezzi". FileExcelInDatagrid appends "$" again
                    ' when it queries the sheet.
                    myStr = Trim(myStr.ToString.Replace("$", ""))
                    myStr = Trim(myStr.ToString.Replace("'", ""))
                    cmbElencoFogli.Items.Add(myStr)
                Next
                ' When the workbook has no tables, myStr is still Nothing, so the selection stays
                ' empty.
                cmbElencoFogli.Text = myStr
            End Using

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Empties every field-mapping combo before poopolaNOmiDiCoonna refills it from the grid.
    ''' </summary>
    Sub AzzeraNomiColonna()
        cmbCodArticolo.Items.Clear()
        cmbCodFornitore.Items.Clear()

        cmbBarcode.Items.Clear()
        cmbDescrizione.Items.Clear()
        cmbUM.Items.Clear()
        cmbEcoContributo.Items.Clear()
        cmbMisure.Items.Clear()
        cmbPrzFornitoreImp.Items.Clear()
        cmbSconto1.Items.Clear()
        cmbSconto2.Items.Clear()
        cmbSconto3.Items.Clear()
        cmbNote.Items.Clear()
        cmbAliqIva.Items.Clear()
        cmbCodiciIva.Items.Clear()
        cmbCategoria.Items.Clear()
        cmbSottoCategoria.Items.Clear()
        cmbCollezione.Items.Clear()
        cmbUltimoFornitore.Items.Clear()
        cmbMarca.Items.Clear()
        cmbCodContropartitaAcq.Items.Clear()
        cmbCodContropartitaVen.Items.Clear()
        cmbTipologiaArt.Items.Clear()
        cmbGiacenza.Items.Clear()
        cmbListino1.Items.Clear()
        cmbListino2.Items.Clear()
        cmbListino3.Items.Clear()
        cmbListino4.Items.Clear()
        cmbListino5.Items.Clear()
        cmbListino6.Items.Clear()
        cmbListino7.Items.Clear()
        cmbListino8.Items.Clear()
        cmbListino9.Items.Clear()
        cmbListino10.Items.Clear()

    End Sub

    ''' <summary>
    ''' Rebuilds the field-mapping combos from the current grid columns. With the default ACE
    ''' settings those columns are named after the sheet's header row. Each combo first gets a blank
    ''' entry so a field can be left unmapped. When the grid has no columns, the combos stay empty.
    ''' </summary>
    Sub poopolaNOmiDiCoonna()
        AzzeraNomiColonna()
        Dim coun As Integer = Me.DataGridView1.ColumnCount

        If coun = 0 Then Exit Sub
        Dim nomecol As String
        cmbCodArticolo.Items.Add("")
        cmbCodFornitore.Items.Add("")

        cmbBarcode.Items.Add("")
        cmbDescrizione.Items.Add("")
        cmbUM.Items.Add("")
        cmbEcoContributo.Items.Add("")
        cmbMisure.Items.Add("")
        cmbPrzFornitoreImp.Items.Add("")
        cmbSconto1.Items.Add("")
        cmbSconto2.Items.Add("")
        cmbSconto3.Items.Add("")
        cmbNote.Items.Add("")
        cmbAliqIva.Items.Add("")
        cmbCodiciIva.Items.Add("")
        cmbCategoria.Items.Add("")
        cmbSottoCategoria.Items.Add("")
        cmbCollezione.Items.Add("")
        cmbUltimoFornitore.Items.Add("")
        cmbMarca.Items.Add("")

        cmbCodContropartitaAcq.Items.Add("")
        cmbCodContropartitaVen.Items.Add("")

        cmbTipologiaArt.Items.Add("")
        cmbGiacenza.Items.Add("")
        cmbListino1.Items.Add("")
        cmbListino2.Items.Add("")
        cmbListino3.Items.Add("")
        cmbListino4.Items.Add("")
        cmbListino5.Items.Add("")
        cmbListino6.Items.Add("")
        cmbListino7.Items.Add("")
        cmbListino8.Items.Add("")
        cmbListino9.Items.Add("")
        cmbListino10.Items.Add("")

        ' The names added here are what AliquoteIvaNonPresenti later passes to FnumCol to find the
        ' column again, so they must match the grid column names.
        For j As Integer = 0 To coun - 1
            nomecol = Trim(Me.DataGridView1.Columns.Item(j).Name)
            cmbCodArticolo.Items.Add(nomecol)
            cmbCodFornitore.Items.Add(nomecol)

            cmbBarcode.Items.Add(nomecol)
            cmbDescrizione.Items.Add(nomecol)
            cmbUM.Items.Add(nomecol)
            cmbEcoContributo.Items.Add(nomecol)
            cmbMisure.Items.Add(nomecol)
            cmbPrzFornitoreImp.Items.Add(nomecol)
            cmbSconto1.Items.Add(nomecol)
            cmbSconto2.Items.Add(nomecol)
            cmbSconto3.Items.Add(nomecol)
            cmbNote.Items.Add(nomecol)
            cmbAliqIva.Items.Add(nomecol)
            cmbCodiciIva.Items.Add(nomecol)
            cmbCategoria.Items.Add(nomecol)
            cmbSottoCategoria.Items.Add(nomecol)
            cmbCollezione.Items.Add(nomecol)
            cmbMarca.Items.Add(nomecol)
            cmbUltimoFornitore.Items.Add(nomecol)

            cmbCodContropartitaVen.Items.Add(nomecol)
            cmbCodContropartitaAcq.Items.Add(nomecol)


            cmbTipologiaArt.Items.Add(nomecol)
            cmbGiacenza.Items.Add(nomecol)
            cmbListino1.Items.Add(nomecol)
            cmbListino2.Items.Add(nomecol)
            cmbListino3.Items.Add(nomecol)
            cmbListino4.Items.Add(nomecol)
            cmbListino5.Items.Add(nomecol)
            cmbListino6.Items.Add(nomecol)
            cmbListino7.Items.Add(nomecol)
            cmbListino8.Items.Add(nomecol)
            cmbListino9.Items.Add(nomecol)
            cmbListino10.Items.Add(nomecol)

        Next
    End Sub
    ''' <summary>
    ''' Clears only the path and the sheet name. The grid and the mapping combos keep their
    ''' contents.
    ''' </summary>
    Private Sub lblCancella_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblCancella.LinkClicked
        txtPercorsoFile.Text = Nothing
        cmbElencoFogli.Text = Nothing
    End Sub
    ''' <summary>
    ''' Loads the whole chosen sheet through ACE OLE DB into a DataSet, binds its first table to
    ''' DataGridView1 and shows the row count. The sheet name is kept in strNomeFoglioExcel, which
    ''' is not local and so outlives this call.
    ''' </summary>
    Sub FileExcelInDatagrid()
        Dim strNomeFile As String
        Dim conn As OleDbConnection
        Dim ds As DataSet

        strNomeFile = Trim(txtPercorsoFile.Text)
        strNomeFoglioExcel = Trim(cmbElencoFogli.Text)

        conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strNomeFile &
                ";Extended Properties=Excel 12.0;")

        Try

            ' OLE DB exposes a worksheet as a table named after the sheet plus "$". The brackets
            ' allow names with spaces.
            Dim da As New OleDbDataAdapter("select * from [" & strNomeFoglioExcel & "$]", conn)
            ' The mapping only renames the filled table to "Excel Data"; binding still picks it as
            ' Tables(0).
            da.TableMappings.Add("Table", "Excel Data")
            ds = New DataSet()
            ' Fill opens the closed connection itself and closes it again when done.
            da.Fill(ds)
            DataGridView1.DataSource = ds.Tables(0)
            conn.Close()
            ' RowCount includes the new-row placeholder when the grid allows users to add rows.
            txtNumRighe.Text = DataGridView1.RowCount

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            ' Any other exception from the read is handled as a missing ACE provider, and the user
            ' is offered the installer.
            Dim rispostaConf As System.Windows.Forms.DialogResult
            rispostaConf = MessageBox.Show("Il motore di database Microsoft Access (Microsoft.ACE.OLEDB.12.0) non è presente nel computer locale." & vbCrLf &
                              "Scaricare e installare AccessDatabaseEngine per Office2007" & vbCrLf &
                            "Si desidera scaricarlo e installarlo?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If rispostaConf = Windows.Forms.DialogResult.Yes Then

                Dim strnomeFileInstall As String
                ' A local copy of the installer is looked for first. Only when it is absent is
                ' frmDownloadAgg used to fetch it.
                strnomeFileInstall = My.Application.Info.DirectoryPath & "\Download\AccessDatabaseEngine.exe"

                If Not File.Exists(strnomeFileInstall) Then
                    Dim URL As String
                    URL = "https://downloads.example/AppDownload/"
                    Dim m_nomefile As String = "AccessDatabaseEngine.exe"
                    Dim D As New frmDownloadAgg
                    D.Owner = Me
                    D.lblInfoDownload.Text = "Download e installazione AccessDatabaseEngine per Office2007"
                    ' strNumVerSuServer is left empty because this download is not a
                    ' version-checked update.
                    D.strNumVerSuServer = Nothing
                    D.URL = URL
                    D.nomefile = m_nomefile
                    D.ShowDialog()
                    MessageBox.Show("Le modifiche avranno effetto dopo la riapertura della maschera", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    System.Diagnostics.Process.Start(strnomeFileInstall)
                    MessageBox.Show("Le modifiche avranno effetto dopo la riapertura della maschera", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes after the installer starts, since the new provider is only
                    ' picked up when the screen is reopened.
                    Me.Close()
                End If

            Else
                Exit Sub
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the total shown in txtNumRighe with the number of fully selected rows. Rows with
    ''' only some cells selected are not counted.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cellCount As Integer = Me.DataGridView1.GetCellCount(DataGridViewElementStates.Selected)
        Dim count As Integer = Me.DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        Dim count2 As Integer = Me.DataGridView1.Columns.GetColumnCount(DataGridViewElementStates.Selected)

        txtNumRighe.Text = count
    End Sub

    Private Sub lnkAssociaTipologie_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAssociaTipologie.LinkClicked
        Dim F2 As New frmAssociaTipologie
        F2.ShowDialog()
    End Sub

    Private Sub lnkAssociaCodiciIva_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAssociaCodiciIva.LinkClicked

        Dim F2 As New frmAssociaCodIva
        F2.ShowDialog()

    End Sub

    ''' <summary>
    ''' Colours each data row Azure as its cells are formatted. A RowIndex of -1 is the header,
    ''' which is left alone. The handler runs once per cell, so the same row style is set
    ''' repeatedly.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        Dim Indice As Integer = e.RowIndex
        ' Controllo che non sia l'intestazione!
        If Indice >= 0 Then
            ' Cambio il colore della riga
            DataGridView1.Rows(Indice).DefaultCellStyle.BackColor = Color.Azure
        End If
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog for cell values it
    ''' cannot display, which imported sheet data can easily produce.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

    End Sub


End Class
