''' <summary>
''' Manages the barcodes kept in BARCODE_VARIANTI, where each row links a barcode to an article and
''' is tagged Variante, Articolo or StockArticoli. It also reads stock per colour and size from
''' MovimentazioneArticoli. New codes start from a number (an article counter, or the article,
''' colour and size-column ids added together). That number is padded to eight digits and prefixed
''' with the year of VariabiliGlobali.DataNow, and for EAN 13 it also gets a check digit. Generation
''' loops call SQL_verEsistenzaBarcode and raise the number until the code is unused. The two stock
''' queries share module fields holding the backup state, and they query clUSB instead of cl when
''' that state and the article's colBACK flag call for it.
''' </summary>
Module Mod_GestBarcodeEVarianti


    ''' <summary>
    ''' Copied from VariabiliGlobali.clUSB only while its backup service is active; otherwise these
    ''' fields keep the values of the last call that copied them.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean
    Private _paramFilterBackup As String
    Private _Drive_Backup_IsGone As Boolean
    Private _USB_ConnStringDb As String

#Region "Varianti"


    Public Function VerificaEsistenzaCOloreInTab(intIDArt As Integer, intIDCol As Integer) As Boolean

        ' True when at least one row pairs this article with this colour, whatever the size; a
        ' failed query shows a message and counts as not found.
        Dim strQuery As String = "SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE (IDArticolo = '" & intIDArt & "') AND (IDColore = '" & intIDCol & "')"
        Try
            If cl._sqlScalar_int(strQuery, Nothing) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Errore nella sub VerificaEsistenzaCOloreInTab: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    Public Sub insInARTICOLI_VARIANTI(intIDColore As Integer, intIDtaglia As Integer, strCOlore As String, strTaglia As String, intIDArt As Integer)


        ' The three ids are summed inside GeneraBarcodePerVarianti, so for article 12, colour 3
        ' with column 4 and colour 4 with column 3 both start from 19; the loop below moves the
        ' second one on.
        Dim strBarcodeInsert As String = GeneraBarcodePerVarianti(intIDArt, intIDColore, intIDtaglia, strTaglia)
        Dim IdArtconLoop As Integer = intIDArt

        ' Each taken code is retried with the article id plus one, two and so on, but the row
        ' below still stores the original intIDArt as IDArticolo.
        While SQL_verEsistenzaBarcode(strBarcodeInsert) = True
            IdArtconLoop = IdArtconLoop + 1
            strBarcodeInsert = GeneraBarcodePerVarianti(IdArtconLoop, intIDColore, intIDtaglia, strTaglia)
        End While

        Dim sSQLins As String = "INSERT INTO BARCODE_VARIANTI ([IDArticolo], [IDColore], [IDTaglia], [Colore], [Taglia], [Barcode], [Tipologia]) VALUES (@IDArticolo, @IDColore, @IDTaglia, @Colore, @Taglia, @Barcode, @Tipologia) "


        Dim sqlParamIN As New Dictionary(Of String, Object) From {{"@IDArticolo", intIDArt},
                                                                 {"@IDColore", intIDColore},
                                                                 {"@IDTaglia", intIDtaglia},
                                                                 {"@Colore", strCOlore},
                                                                 {"@Taglia", strTaglia},
                                                                 {"@Barcode", strBarcodeInsert},
                                                                 {"@Tipologia", "Variante"}}
        ' Errors are only shown here, not rethrown, so callers carry on as if the row had been
        ' inserted.
        Try
            cl._ExecuteNonQueryParam(sSQLins, sqlParamIN, "")

        Catch ex As Exception
            MessageBox.Show("Errore nella sub insInARTICOLI_VARIANTI: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Function RecuperaIDArtDaBarcode(strBarcode As String) As Integer
        Try
            RecuperaIDArtDaBarcode = cl._sqlScalar_int("SELECT IDArticolo FROM BARCODE_VARIANTI WHERE Barcode = '" & Trim(Apici(strBarcode)) & "'", Nothing)
        Catch ex As Exception
            MessageBox.Show("Errore nella sub RecuperaIDArtDaBarcode: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try



    End Function

    Public Function SQL_verEsistenzaBarcode(strBarcode As String, Optional strIDArticolo As String = Nothing) As Boolean
        Dim sbWhere As New System.Text.StringBuilder
        ' A Nothing or empty barcode leaves the function without assigning a result, so it returns
        ' False, which callers read as free.
        If (VerificaLunghezzaNulla.Len2(strBarcode) = 0 Or strBarcode = Nothing) Then
            Exit Function
        End If
        Dim VerBack As Boolean
        Dim IDArticolo As Integer

        ' With an article id, that article's own rows are excluded, so the check asks whether
        ' another article already uses the barcode. For example, when editing article 5, its own
        ' code is not reported as taken.
        If strIDArticolo <> Nothing Then
            IDArticolo = Convert.ToInt32(strIDArticolo)
            sbWhere.Append(" AND (IDArticolo <> '" & IDArticolo & "')")
        End If

        Dim sSQL As String = " SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE Barcode = '" & Trim(Apici(strBarcode)) & "' " & sbWhere.ToString.Substring(0)


        Try
            ' A count of zero yields False and any other count True; an exception also yields
            ' False, so generation loops treat a failed check as a free code.
            If cl._sqlScalar_int(sSQL, Nothing) = 0 Then
                VerBack = False
            Else
                VerBack = True
                SQL_verEsistenzaBarcode = True
                Exit Function
            End If
            If VerBack = False Then
                SQL_verEsistenzaBarcode = False
            Else
                SQL_verEsistenzaBarcode = True
            End If


        Catch ex As Exception
            MessageBox.Show("Errore nella sub SQL_verEsistenzaBarcode: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    Public Function DsQueryUnioneBarcode(strBarcode As String, Optional strIDArticolo As String = Nothing) As DataSet

        Dim sSQL As String
        Dim sbWhere As New System.Text.StringBuilder

        Dim IDArticolo As Integer
        If strIDArticolo <> Nothing Then
            IDArticolo = Convert.ToInt32(strIDArticolo)
            sbWhere.Append(" AND (IDArticolo <> '" & IDArticolo & "')")

        End If

        sSQL = "SELECT IDArticolo, Barcode, IDColore, Colore, IDTaglia, Taglia, NPezzi, Tipologia" &
            " FROM BARCODE_VARIANTI WHERE (Barcode = '" & Trim(Apici(strBarcode)) & "')" & sbWhere.ToString.Substring(0)



        Try

            Dim ds As New DataSet
            ds = cl._DataSet(sSQL, "BARCODE_VARIANTI")
            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore nella sub DsQueryUnioneBarcode: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function

    Public Sub InserisciVarianteColoreDopoCaricoMerce(intIDColore As Integer, intIDtaglia As Integer, intIDArticolo As Integer)

        ' The colour text is read once and reused for every size row inserted below.
        Dim strColore As String = cl.sqlScalar_str("SELECT DescrizioneColore FROM TabColori WHERE IDColore ='" & intIDColore & "'")
        Dim strTaglia As String
        Dim ds As DataSet
        ds = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & intIDtaglia & "'", Nothing)

        If ds.Tables("TabTaglie").Rows.Count <> 0 Then
            For Each column As DataColumn In ds.Tables("TabTaglie").Columns
                ' Ordinals 0 and 1 are not read as size names. Each non-empty value from the third
                ' column on becomes its own variant row, e.g. values S, M and L insert three rows
                ' for this colour.
                If column.Ordinal > 1 Then
                    If ds.Tables(0).Rows(0).Item(column.ColumnName).ToString IsNot DBNull.Value AndAlso VerificaLunghezzaNulla.Len2(ds.Tables(0).Rows(0).Item(column.ColumnName).ToString) <> 0 Then
                        strTaglia = ds.Tables(0).Rows(0).Item(column.ColumnName).ToString

                        insInARTICOLI_VARIANTI(intIDColore, intIDtaglia, strColore, strTaglia, intIDArticolo) 'inserisci il record nella tabella varianti

                    End If

                End If

            Next
            ' strTaglia stays Nothing when no column held a value. When TabTaglie has no row for
            ' the id, nothing is inserted and no message appears.
            If strTaglia = Nothing Then
                MessageBox.Show("Non sono state inserite Taglie")
            End If

        End If

    End Sub

#End Region

#Region "Movimentazione Articoli Varianti"
    ''' <summary>
    ''' Stock per article, colour and size for one size id, limited to article type 4. Giacenza sums
    ''' Caricato minus Scaricato, e.g. movements of 10 in and 3 out give 7.
    ''' </summary>
    Public Function SQL_DSMovColori(strIntIDArticolo As String, strOrdinaPer As String, intIDTaglia As Integer, IntIDMagazzino As Integer) As DataSet
        Dim sbWhere As New System.Text.StringBuilder
        Dim sSQL As String
        Dim VerBack As Boolean
        Dim IDArticolo As Integer
        Dim strRaggr As String = ""

        ' A non-zero warehouse adds IDMagazzino to both the select list and GROUP BY through
        ' strRaggr, because the filter goes into HAVING, which can only test grouped columns. Zero
        ' sums all warehouses together.
        If IntIDMagazzino <> 0 Then
            sbWhere.Append(" AND (IDMagazzino = '" & IntIDMagazzino & "') ")
            strRaggr = ",IDMagazzino "
        End If
        If strIntIDArticolo <> Nothing Then
            IDArticolo = Convert.ToInt32(strIntIDArticolo)
            sbWhere.Append(" AND (IDArticolo = '" & IDArticolo & "') ")
        End If

        ' VerBack is local and stays False unless this block runs, so stale module fields from an
        ' earlier call can never send the query to clUSB on their own.
        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then


            _Serv_Backup_Active = VariabiliGlobali.clUSB.USB_Serv_Backup_Active
            _paramFilterBackup = VariabiliGlobali.clUSB._paramFilterBackup
            _Drive_Backup_IsGone = VariabiliGlobali.clUSB.USB_Drive_Backup_IsGone()
            _USB_ConnStringDb = VariabiliGlobali.clUSB.USB_ConnStringDb

            VerBack = cl.sqlScalar_bit(String.Format("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = '{0}'", strIntIDArticolo))

        End If

        ' strOrdinaPer is appended verbatim after the HAVING filters, so the caller passes a
        ' complete ORDER BY clause or an empty string.
        sSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza,  Colore, IDTaglia, IDColore " & strRaggr &
            "FROM MovimentazioneArticoli GROUP BY IDArticolo,  Colore, IDTaglia, IDColore, IDTipologiaArticolo " & strRaggr &
            "HAVING (IDTipologiaArticolo = '4') AND (IDTaglia = '" & intIDTaglia & "') " & sbWhere.ToString.Substring(0) & " " & strOrdinaPer

        Dim ds As New DataSet

        ' clUSB is queried only when the backup service is active, USB_Drive_Backup_IsGone
        ' returned True and the article's colBACK is set; every other case uses cl.
        If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True And VerBack = True Then
            ds = clUSB._DataSet(sSQL, "MovimentazioneArticoli")
        Else
            ds = cl._DataSet(sSQL, "MovimentazioneArticoli")
        End If


        Return ds
    End Function

    ''' <summary>
    ''' Same backup routing as SQL_DSMovColori, but for every article type and with Carico and
    ''' Scarico totals added. Grouping also by IDAzienda and Taglia splits the sums along those
    ''' columns.
    ''' </summary>
    Public Function SQL_DSMovTaglie(strIntIDArticolo As String, strOrdinaPer As String, intIDTaglia As Integer, IntIDMagazzino As Integer) As DataSet
        Dim sbWhere As New System.Text.StringBuilder
        Dim sSQL As String
        Dim VerBack As Boolean
        Dim IDArticolo As Integer
        Dim strRaggr As String = ""

        If IntIDMagazzino <> 0 Then
            sbWhere.Append(" AND (IDMagazzino = '" & IntIDMagazzino & "') ")
            strRaggr = ",IDMagazzino "
        End If
        If strIntIDArticolo <> Nothing Then
            IDArticolo = Convert.ToInt32(strIntIDArticolo)
            sbWhere.Append(" AND (IDArticolo = '" & IDArticolo & "') ")
        End If

        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then


            _Serv_Backup_Active = VariabiliGlobali.clUSB.USB_Serv_Backup_Active
            _paramFilterBackup = VariabiliGlobali.clUSB._paramFilterBackup
            _Drive_Backup_IsGone = VariabiliGlobali.clUSB.USB_Drive_Backup_IsGone()
            _USB_ConnStringDb = VariabiliGlobali.clUSB.USB_ConnStringDb

            VerBack = cl.sqlScalar_bit(String.Format("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = '{0}'", strIntIDArticolo))

        End If

        sSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza, SUM(Caricato) AS Carico, SUM(Scaricato) AS Scarico ,Colore, IDTaglia, Taglia, IDColore, IDAzienda " & strRaggr &
            "FROM MovimentazioneArticoli GROUP BY IDArticolo,  Colore, IDTaglia, IDColore, IDAzienda, Taglia " & strRaggr &
            "HAVING (IDTaglia = '" & intIDTaglia & "') " & sbWhere.ToString.Substring(0) & " " & strOrdinaPer

        Dim ds As New DataSet

        If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True And VerBack = True Then
            ds = clUSB._DataSet(sSQL, "MovimentazioneArticoli")
        Else
            ds = cl._DataSet(sSQL, "MovimentazioneArticoli")
        End If

        Return ds
    End Function

#End Region

#Region "Generazione ArchivioBarcode passando per Variabile Codice (al momento nn generalizzato)"

    ''' <summary>
    ''' Must run before the new barcode is saved to ARTICOLI. It compares against the stored code
    ''' and deletes the image named after it; once the new code is stored, the check finds no change
    ''' and the old image stays.
    ''' </summary>
    Public Sub ProcedAggiornImgBarcode(intIDArticolo As Integer, strBarcodeNew As String)

        If VerificaBarcodeModificato(intIDArticolo, strBarcodeNew) = False Then
            Exit Sub
        End If

        Dim strCodice As String = cl.sqlScalar_str("SELECT Barcode FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'")
        ' Images sit under ArchivioBarcode next to the executable, one .jpg per barcode, and a
        ' missing file is simply skipped.
        Dim strPathBarcode As String = Application.StartupPath & "\ArchivioBarcode" & "\" & strCodice & ".jpg"
        If IO.File.Exists(strPathBarcode) Then
            IO.File.Delete(strPathBarcode)
        End If

    End Sub

#End Region

    Public Function VerificaBarcodeModificato(intIDArticolo As Integer, strBarcode As String) As Boolean
        Dim strBarcodeOLd As String

        strBarcodeOLd = cl.sqlScalar_str("SELECT Barcode FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'")
        ' Plain string comparison, so a change of case or spacing counts as modified, while
        ' Nothing and the empty string compare equal.
        If strBarcodeOLd <> strBarcode Then
            Return True

        Else
            Return False

        End If

    End Function

    Public Function GeneraBarcodePerVarianti(intIDArt As Integer, intIDColore As Integer, intIDTaglia As Integer, strTaglia As String) As String
        Dim EAN As New EAN13
        Dim LunghezzaBarcodeIniz As Integer

        Dim intNumeroColonna As Integer
        Dim strBarcode As String

        intNumeroColonna = RecuperaNUmeroColonna(intIDTaglia, strTaglia)
        ' This is Integer addition before the string conversion: article 12, colour 3 and column 4
        ' give 19, not 1234. Then 19 is padded to 00000019, and a four-digit year in front makes
        ' 12 digits. The digit from ChecksumEAN13 makes 13.
        strBarcode = intIDArt + intIDColore + intNumeroColonna

        If VerificaLunghezzaNulla.Len2(strBarcode) < 12 Then
            LunghezzaBarcodeIniz = strBarcode.Length
            strBarcode = VariabiliGlobali.DataNow.Year & CompletaCampiBarcodeEAN13(LunghezzaBarcodeIniz, 8, strBarcode)
            Dim strCheckSum As Integer = EAN.ChecksumEAN13(strBarcode)
            strBarcode = strBarcode & strCheckSum
        ElseIf VerificaLunghezzaNulla.Len2(strBarcode) = 12 Then
            Dim strCheckSum As Integer = EAN.ChecksumEAN13(strBarcode)
            strBarcode = strBarcode & strCheckSum

        Else
            MessageBox.Show("Barcode non corretto!", "Attenzione2", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End If
        GeneraBarcodePerVarianti = strBarcode
    End Function

    Function RecuperaNUmeroColonna(intIDTaglia As Integer, strTagliaSelez As String) As Integer
        Dim intNumeroColonna As Integer

        Try
            Dim dsTaglie As DataSet = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & intIDTaglia & "'", Nothing)


            If dsTaglie.Tables("TabTaglie").Rows.Count = 0 Then
                Exit Function



            End If

            Dim strTaglia As String
            ' Every column is scanned, the first two included, and the ordinal of the first one
            ' whose value equals the size text is returned. No row or no match ends the function
            ' with 0, and an error returns the ordinal reached so far.
            For Each col As DataColumn In dsTaglie.Tables("TabTaglie").Columns
                strTaglia = col.ColumnName
                intNumeroColonna = col.Ordinal
                If dsTaglie.Tables(0).Rows(0).Item(col.ColumnName).ToString = strTagliaSelez Then

                    Return intNumeroColonna
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Errore nella sub RecuperaNUmeroColonna: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return intNumeroColonna
        End Try
    End Function

#Region "Generazione Barcode"

    ''' <summary>
    ''' Prepends LunghezzaBarcodeFIn minus LunghezzaBarcodeIniz zeros when the start length is
    ''' smaller, e.g. lengths 3 and 8 give five zeros. An equal or larger start length leaves the
    ''' text unchanged.
    ''' </summary>
    Public Function CompletaCampiBarcodeEAN13(ByVal LunghezzaBarcodeIniz As Integer, ByVal LunghezzaBarcodeFIn As Integer, ByVal CampoCompleto As String) As String
        Dim i As Integer
        i = LunghezzaBarcodeFIn - 1
        If LunghezzaBarcodeIniz <> LunghezzaBarcodeFIn Then
            Dim cnt As Integer = 0
            Do While cnt - 1 < i - LunghezzaBarcodeIniz
                CampoCompleto = "0" & CampoCompleto
                cnt = cnt + 1
            Loop
        End If
        CompletaCampiBarcodeEAN13 = CampoCompleto
    End Function

    Function AutoGeneraBarcode(intLastCountBarcode As Integer) As String
        Dim strQuery As String
        Dim strTipoBarcode = cl.sqlScalar_str("SELECT Tipo FROM TabTipiBarcode WHERE predefinito = 'True' ")

        ' With 0 (Integer Nothing is also 0), the counter starts at LastCountBarcode from
        ' TAB_PARAMETRI plus one. The counter reached is not written back here.
        If intLastCountBarcode = 0 Or intLastCountBarcode = Nothing Then
            strQuery = "SELECT LastCountBarcode FROM TAB_PARAMETRI"
            intLastCountBarcode = cl._sqlScalar_intAllDB(strQuery) + 1

        End If


        Dim strNewBarcode = GeneraBarcode_PerArticoli(intLastCountBarcode, strTipoBarcode)

        ' Each taken code moves the counter on by one, e.g. if 57 is taken then 58 is tried. The
        ' check passes no article id, so a code used by any article counts as taken.
        While SQL_verEsistenzaBarcode(strNewBarcode) = True
            intLastCountBarcode = intLastCountBarcode + 1
            strNewBarcode = GeneraBarcode_PerArticoli(intLastCountBarcode, strTipoBarcode)
        End While

        Return Trim(strNewBarcode)

    End Function

    Function GeneraBarcode_PerArticoli(intLastCountBarcode As Integer, strTipoBarcode As String) As String


        Dim EAN As New EAN13
        Dim strBarcode As String = ""
        Dim LunghezzaBarcodeIniz As Integer = 0

        Select Case strTipoBarcode
            Case "EAN 13"
                ' Example: count 57 becomes 00000057, and the year in front gives 12 digits before
                ' the check digit is appended.
                strBarcode = intLastCountBarcode
                If VerificaLunghezzaNulla.Len2(strBarcode) < 12 Then
                    LunghezzaBarcodeIniz = strBarcode.Length
                    strBarcode = VariabiliGlobali.DataNow.Year & CompletaCampiBarcodeEAN13(LunghezzaBarcodeIniz, 8, strBarcode)
                    Dim strCheckSum As Integer = EAN.ChecksumEAN13(strBarcode)
                    strBarcode = strBarcode & strCheckSum
                ElseIf VerificaLunghezzaNulla.Len2(strBarcode) = 12 Then
                    Dim strCheckSum As Integer = EAN.ChecksumEAN13(strBarcode)
                    strBarcode = strBarcode & strCheckSum

                Else
                    MessageBox.Show("Barcode non corretto!", "Attenzione2", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If

            ' Same padding and year prefix, but no check digit, so counts of up to eight digits
            ' give 12 characters; type names matching neither case return the empty string.
            Case "CODE128 B"
                strBarcode = intLastCountBarcode

                LunghezzaBarcodeIniz = strBarcode.Length
                strBarcode = VariabiliGlobali.DataNow.Year & CompletaCampiBarcodeEAN13(LunghezzaBarcodeIniz, 8, strBarcode)

        End Select


        Return strBarcode
    End Function




#End Region
    Public Sub Sql_InserisciInTabBARCODE_VARIANTI_StockArticoli(intIDArticolo As Integer, strBarcode As String, NPezzi As Single)

        ' Only StockArticoli rows carry NPezzi; errors are shown and not rethrown.
        Dim sSQLins As String = "INSERT INTO BARCODE_VARIANTI ([IDArticolo], [Barcode],[NPezzi],[Tipologia])VALUES (@IDArticolo, @Barcode, @NPezzi, @Tipologia) "
        Dim sqlParamIN As New Dictionary(Of String, Object) From {{"@IDArticolo", intIDArticolo},
                                                                  {"@Barcode", strBarcode},
                                                                  {"@NPezzi", NPezzi},
                                                                  {"@Tipologia", "StockArticoli"}}

        Try

            cl._ExecuteNonQueryParam(sSQLins, sqlParamIN, "")
        Catch ex As Exception
            MessageBox.Show("Errore nella sub Sql_InserisciInTabBARCODE_VARIANTI_StockArticoli: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub Sql_InserisciInTabBARCODE_VARIANTI_Articoli(intIDArticolo As Integer, strBarcode As String)

        ' Tipologia Articolo marks the article's own barcode, as opposed to Variante and
        ' StockArticoli rows; errors are shown and not rethrown.
        Dim sSQLins As String = "INSERT INTO BARCODE_VARIANTI ([IDArticolo], [Barcode], [Tipologia])VALUES (@IDArticolo, @Barcode, @Tipologia) "
        Dim sqlParamIN As New Dictionary(Of String, Object) From {{"@IDArticolo", intIDArticolo},
                                                                  {"@Barcode", strBarcode},
                                                                  {"@Tipologia", "Articolo"}}

        Try

            cl._ExecuteNonQueryParam(sSQLins, sqlParamIN, "")
        Catch ex As Exception
            MessageBox.Show("Errore nella sub Sql_InserisciInTabBARCODE_VARIANTI_Articoli: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Function VerificaTaglieInseritePerTipologiaTaglie(intIDtaglia As Integer) As Boolean


        ' True as soon as any column after the first two holds a non-empty value, the same test
        ' InserisciVarianteColoreDopoCaricoMerce uses before inserting. No row, or no such value,
        ' gives False.
        Dim dsTaglie As DataSet = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & intIDtaglia & "'", Nothing)
        If dsTaglie.Tables("TabTaglie").Rows.Count <> 0 Then
            For Each column As DataColumn In dsTaglie.Tables("TabTaglie").Columns
                If column.Ordinal > 1 Then
                    If dsTaglie.Tables(0).Rows(0).Item(column.ColumnName).ToString IsNot DBNull.Value AndAlso VerificaLunghezzaNulla.Len2(dsTaglie.Tables(0).Rows(0).Item(column.ColumnName).ToString) <> 0 Then
                        Return True


                    End If

                End If

            Next
            Return False

        End If

    End Function


End Module
