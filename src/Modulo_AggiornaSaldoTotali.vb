Module Modulo_AggiornaSaldoTotali

    ''' <summary>
    ''' Sums ImportoSaldato for the given document over payments flagged Saldato. Because rows are
    ''' also grouped by TipoDocumento, the query yields one row per document type sharing that
    ''' IDDocumento, and no row when nothing is settled.
    ''' </summary>
    Public Function SQL_SommaImportoSaldato(ByVal intIDDOc As Integer) As Decimal

        Dim valR As Decimal = 0

        Dim _sql As String = "SELECT SUM(ImportoSaldato) AS ImportoSaldato, Saldato " &
                             "FROM  TabPagamenti " &
                             "GROUP BY TipoDocumento, IDDocumento, Saldato " &
                             "HAVING (Saldato = 'True') AND (IDDocumento = '" & intIDDOc & "')"

        ' If the query throws, the error is shown and then passed on to the caller, so no total is
        ' written from a failed lookup.
        Try
            valR = cl._sqlScalar_dec(_sql)
            SQL_SommaImportoSaldato = valR
        Catch ex As System.Exception
            MessageBox.Show($"Errore in SQL_SommaImportoSaldato: {ex.Message}")
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Returns the contact's net balance: unsettled incoming instalments, minus unsettled outgoing
    ''' instalments (document types 7 and 12 excluded), minus settled outgoing instalments of type
    ''' 12. Example: 1,000 incoming, 300 outgoing and 200 of type 12 give 1,000 − 300 − 200 =
    ''' 500.00.
    ''' </summary>
    Public Function SQL_SommaTotDocResiduoPerIDAnagrafica(ByVal intIDAnagrafica As Integer) As Decimal

        Dim valR As Decimal = 0

        'calcolo la somma dei pagamenti in USCITA che hanno gia' 
        'il Totale residuo uguale a 0 quindi gia' saldato
        Dim valSAldatoCalcolato As Decimal = 0
        Dim _sql1 As String = "SELECT SUM(ImportoRata) AS ImportoResiduo FROM  TabPagamenti  " &
                               "WHERE (IDAnagrafica = '" & intIDAnagrafica & "') " &
                               "AND (Uscita = 1) " &
                               "AND (Saldato = 1) " &
                               "AND (TipoDocumento = 12)  "

        ' None of the three queries is wrapped in Try, so unlike the other functions here a
        ' database error propagates to the caller.
        valSAldatoCalcolato = cl._sqlScalar_dec(_sql1)


        'calcolo la somma dei pagamenti in ENTRATA non ancora saldati
        Dim valEntrateSaldate As Decimal = 0
        Dim _sql2 As String = "SELECT SUM(ImportoRata) AS ImportoResiduo FROM  TabPagamenti  " &
                               "WHERE (IDAnagrafica = '" & intIDAnagrafica & "') " &
                               "AND (Entrata = 1) " &
                               "AND (Saldato = 0) " &
                               "AND (TipoDocumento <> 7)  "

        valEntrateSaldate = cl._sqlScalar_dec(_sql2)


        'calcolo la somma dei pagamenti in USCITA che hanno ancora un 
        'totale residuo maggiore a 0 quindi da saldare
        Dim valRes As Decimal = 0
        Dim _sql5 As String = "SELECT SUM(ImportoRata) AS ImportoResiduo FROM  TabPagamenti  " &
                               "WHERE (IDAnagrafica = '" & intIDAnagrafica & "') " &
                               "AND (Uscita = 1) " &
                               "AND (Saldato = 0) " &
                               "AND (TipoDocumento <> 7) " &
                               "AND (TipoDocumento <> 12) "

        valRes = cl._sqlScalar_dec(_sql5)


        'sottraggo dalle entrate da saldare le uscite da saldare e quelle gia' saldate
        valR = FormatNumber((valEntrateSaldate - valRes) - valSAldatoCalcolato, 2)

        Return CType(valR, Decimal)

    End Function


    ''' <summary>
    ''' Adds up ImportoSaldato across all of the contact's payments, settled or not, leaving out
    ''' document types 7 and 12; errors show a message and yield 0.
    ''' </summary>
    Public Function SQL_SommaTotDocSaldatoPerIDAnagrafica(ByVal intIDAnagrafica As Integer) As Decimal

        Dim valR As Decimal = 0

        Dim _sql As String = "SELECT SUM(ImportoSaldato) AS ImportoSaldato FROM  TabPagamenti " &
                             "WHERE (IDAnagrafica = '" & intIDAnagrafica & "') " &
                             "AND (TipoDocumento <> 7) " &
                             "AND (TipoDocumento <> 12) "

        Try
            valR = cl._sqlScalar_dec(_sql)
            SQL_SommaTotDocSaldatoPerIDAnagrafica = valR
        Catch ex As System.Exception
            MessageBox.Show($"Errore in SQL_SommaTotDocSaldatoPerIDAnagrafica: {ex.Message}")
            SQL_SommaTotDocSaldatoPerIDAnagrafica = valR
        End Try

    End Function


    ''' <summary>
    ''' Recomputes the document's paid and remaining totals from TabPagamenti and marks it Pagato
    ''' when nothing remains. An overpayment also counts: ImportoDoc 100 with 120 paid gives a
    ''' residual of −20 and Pagato True.
    ''' </summary>
    Public Sub SQL_AggiornaTotaleSaldatoNeiDoc(ByVal intIDTipoDoc As Integer, ByVal intIDDoc As Integer, ByVal ImportoDoc As Decimal)

        Dim valPagato As Boolean
        ' SQL_SommaImportoSaldato shows and passes on its errors, so a failed lookup stops here
        ' before anything is written.
        Dim valTotaleSaldato As Decimal
        Try
            valTotaleSaldato = SQL_SommaImportoSaldato(intIDDoc)
        Catch ex As System.Exception
            Exit Sub
        End Try
        Dim valTotaleSaldoresiduo As Decimal = ImportoDoc - valTotaleSaldato

        If valTotaleSaldoresiduo <= 0 Then
            valPagato = True
        Else
            valPagato = False
        End If

        Dim _sql As String = "UPDATE TabDocumenti " &
                             "SET " &
                             "[TotaleSaldato] = @TotaleSaldato " &
                             ",[TotaleSaldoResiduo] = @TotaleSaldoResiduo " &
                             ",[Pagato] = @Pagato " &
                             " WHERE IDDocumento = @IDDocumento"

        Dim dctSQL As New Dictionary(Of String, Object) From {
            {"@TotaleSaldato", valTotaleSaldato},
            {"@TotaleSaldoResiduo", valTotaleSaldoresiduo},
            {"@Pagato", valPagato},
            {"@IDDocumento", intIDDoc}
        }

        Try
            cl._ExecuteNonQueryParam(_sql, dctSQL, "")
        Catch ex As System.Exception
            MessageBox.Show($"Errore in SQL_AggiornaTotaleSaldatoNeiDoc: {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same paid test as SQL_AggiornaTotaleSaldatoNeiDoc but writes only DataSaldoDoc.
    ''' It stores the given date when the document is fully paid and NULL otherwise, so a later
    ''' partial state clears an earlier payment date.
    ''' </summary>
    Public Sub SQL_AggiornaDataSaldoTotNeiDoc(ByVal intIDDoc As Integer, ByVal ImportoDoc As Decimal, ByVal _DataSaldoDoc As Date?)

        Dim valPagato As Boolean
        Dim valTotaleSaldato As Decimal
        Try
            valTotaleSaldato = SQL_SommaImportoSaldato(intIDDoc)
        Catch ex As System.Exception
            Exit Sub
        End Try
        Dim valTotaleSaldoresiduo As Decimal = ImportoDoc - valTotaleSaldato

        If valTotaleSaldoresiduo <= 0 Then
            valPagato = True
        Else
            valPagato = False
        End If

        Dim _sql As String = "UPDATE TabDocumenti " &
                             "SET " &
                             "[DataSaldoDoc] = @DataSaldoDoc " &
                             " WHERE IDDocumento = @IDDocumento"

        Dim dctSQL As New Dictionary(Of String, Object) From {
            {"@IDDocumento", intIDDoc}
        }

        If valPagato = True Then
            dctSQL.Add("@DataSaldoDoc", Mod_SqlDataHelper.DbDateValue(_DataSaldoDoc))
        Else
            dctSQL.Add("@DataSaldoDoc", DBNull.Value)
        End If

        Try
            cl._ExecuteNonQueryParam(_sql, dctSQL, "")
        Catch ex As System.Exception
            MessageBox.Show($"Errore in SQL_AggiornaDataSaldoTotNeiDoc: {ex.Message}")
        End Try

    End Sub


    ''' <summary>
    ''' Each row overwrites Esiste, so the result reflects only the last row returned for the
    ''' document, and it is False when the DataSet's first table has no rows.
    ''' </summary>
    Public Function VerificaEsistenzadataSaldointabDoc(ByVal intidDoc As Integer) As Boolean

        Dim Esiste As Boolean

        Dim ds As DataSet
        ds = MosSQL_tabelle.SQL_DSTabDocumenti(intidDoc)

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            If ds.Tables(0).Rows(i).Item("DataSaldoDoc") Is DBNull.Value Then
                Esiste = False
            Else
                Esiste = True
            End If

        Next i

        Return Esiste

    End Function


End Module
