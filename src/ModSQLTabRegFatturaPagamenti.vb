''' <summary>
''' Reads, deletes and inserts the rows of TabRegFatturaPagamenti_Dettaglio that belong to one
''' document, keyed by IDDocumento. The read builds an optional WHERE on the document id and returns
''' a DataSet. Delete removes every row of one document at once, and insert adds one row per call
''' from twelve values. On failure each method shows a message box: the read then returns Nothing,
''' while delete and insert rethrow so the caller sees the error.
''' </summary>
Module ModSQLTabRegFatturaPagamenti

    Public Function SQL_DSTabRegFatturaPagamenti_Dettaglio(strIDDocumento As String) As DataSet

        Dim sSQL As String
        Dim sbWhere As New System.Text.StringBuilder

        Dim intIDDocumento As Integer
        ' A String compared with Nothing through <> also matches the empty string, so both Nothing
        ' and "" skip the filter and the query returns every row. A non-numeric id makes
        ' Convert.ToInt32 throw here, before the Try, so that error reaches the caller with no
        ' message box.
        If strIDDocumento <> Nothing Then
            intIDDocumento = Convert.ToInt32(strIDDocumento)
            sbWhere.Append("WHERE IDDocumento = '" & intIDDocumento & "'")

        End If

        sSQL = "SELECT * FROM TabRegFatturaPagamenti_Dettaglio " & sbWhere.ToString.Substring(0)


        Try
            Dim ds As New DataSet
            ds = cl._DataSet(sSQL, "TabRegFatturaPagamenti_Dettaglio")
            Return ds
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_DSTabRegFatturaPagamenti_Dettaglio: {ex.Message}")
            ' Callers get Nothing rather than an empty DataSet on failure, so they must check for
            ' it before reading any table.
            Return Nothing
        End Try

    End Function

    Public Sub SQL_DeleteInTabRegFatturaPagamenti_Dettaglio(intIDDoc As Integer)
        Try
            ' Every detail row of the document goes in one statement and none is kept; the Throw
            ' below passes the failure on after the message.
            Dim sSQLFatturaInc As String = "DELETE FROM TabRegFatturaPagamenti_Dettaglio  WHERE IDDocumento = '" & intIDDoc & "'"
            cl._sql_comando(sSQLFatturaInc, "")
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_DeleteInTabRegFatturaPagamenti_Dettaglio: {ex.Message}")
            Throw
        End Try
    End Sub

    Public Sub SQl_InsertInTabRegFatturaPagamenti_Dettaglio(intIDDocumento As Integer, valImporto As Decimal, intIDCodiceIva As Integer, valAliquotaIva As Decimal, strDescrizione As String, valTotaleImponibile As Decimal, valTotaleImposta As Decimal, intIDTipoCOnto As Integer, bitCalcRitAcconto As Boolean, intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer, intIDCentroDicosto As Integer)

        Dim sSQLins As String = "INSERT INTO TabRegFatturaPagamenti_Dettaglio ([IDDocumento],[Importo],[IDCodiceIva],[AliquotaIva],[Descrizione],[TotaleImponibile], [TotaleImposta],[IDTipoCOnto],[CalcRitAcconto],[IDDocIncluso],[IDTipoDocIncluso], [IDCentroDicosto]) VALUES (@IDDocumento, @Importo, @IDCodiceIva, @AliquotaIva, @Descrizione, @TotaleImponibile,  @TotaleImposta, @IDTipoCOnto, @CalcRitAcconto, @IDDocIncluso, @IDTipoDocIncluso, @IDCentroDicosto)"

        ' Keys must match the @ names in the statement above one for one, and each value travels
        ' in this dictionary rather than inside the SQL text.
        Dim sqlParamIN As New Dictionary(Of String, Object) From {{"@IDDocumento", intIDDocumento},
                                                                 {"@Importo", valImporto},
                                                                 {"@IDCodiceIva", intIDCodiceIva},
                                                                 {"@AliquotaIva", valAliquotaIva},
                                                                 {"@Descrizione", strDescrizione},
                                                                 {"@TotaleImponibile", valTotaleImponibile},
                                                                 {"@TotaleImposta", valTotaleImposta},
                                                                 {"@IDTipoCOnto", intIDTipoCOnto},
                                                                 {"@CalcRitAcconto", bitCalcRitAcconto},
                                                                 {"@IDDocIncluso", intIDDocIncluso},
                                                                 {"@IDTipoDocIncluso", intIDTipoDocIncluso},
                                                                 {"@IDCentroDicosto", intIDCentroDicosto}
                                                                 }
        Try
            cl._ExecuteNonQueryParam(sSQLins, sqlParamIN, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in Sql_ModificaStatoPagamentoInPrimaNOtaContabile: {ex.Message}")
            Throw

        End Try
    End Sub

End Module
