' Reads and writes ARTICOLI_PROD, which links a product article (IDArticolo) to its component
' articles (IDArtProd), each with a quantity and a supplier price. The two SELECT functions join
' ARTICOLI on IDArtProd to bring in each component's supplier and available stock.
' SQL_DistintaProduzione scales component quantities by a production quantity to compute how much
' is required and how much is still to order. Callers supply WHERE and ORDER BY fragments that are
' appended as given. Inserts and updates bind values through parameter dictionaries passed to
' cl._ExecuteNonQueryParam, and errors are shown in a MessageBox.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Module ModSQL_TabArticoli_Prod

    ''' <summary>
    ''' strCondizione is appended right after the join with no separator, so it must begin with a
    ''' space and its own WHERE. Empty or Nothing arguments add no clause. Returns Nothing on error.
    ''' </summary>
    Public Function SQL_DSTabARTICOLI_PROD(ByVal strCondizione As String, ByVal strOrdinaPer As String) As DataSet
        Dim strConsultazione As New StringBuilder
        If strCondizione <> Nothing Then
            strConsultazione.Append(strCondizione)
        End If
        If strOrdinaPer <> Nothing Then
            strConsultazione.Append(" ORDER BY " & strOrdinaPer)
        End If
        ' The LEFT OUTER JOIN keeps component lines whose article has no ARTICOLI row; for those
        ' lines the supplier and stock columns are NULL.
        Dim strSQL As String = "SELECT ARTICOLI_PROD.ID, ARTICOLI_PROD.IDArticolo, ARTICOLI_PROD.IDArtProd, ARTICOLI_PROD.CodArticoloProd,  ARTICOLI_PROD.DescrizioneProd, ARTICOLI_PROD.Quantità, ARTICOLI_PROD.PrezzoFornitore, ARTICOLI_PROD.IDCodiceIva, ARTICOLI.UltimoFornitore, ARTICOLI.IDAnagraficaFornitore, ARTICOLI_PROD.Provvigione, ARTICOLI_PROD.IDMovArticoli, ARTICOLI_PROD.IDTipoConto, ARTICOLI_PROD.IDCategoriaProd, ARTICOLI_PROD.IDTipologia, ARTICOLI.QtàDisponibile FROM  ARTICOLI_PROD LEFT OUTER JOIN ARTICOLI ON ARTICOLI_PROD.IDArtProd = ARTICOLI.IDArticolo" & strConsultazione.ToString.Substring(0)
        Try
            Dim ds As New DataSet

            ds = cl._DataSet(strSQL, "ARTICOLI_PROD")

            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DSTabARTICOLI_PROD(" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    Public Sub SQL_EliminaInArticolo_Prod(ByVal intIDArticolo As Integer)
        Try
            ' Removes every component line of the given product's bill, the same rows
            ' SQL_EliminaTuttiComponentiInARTICOLI_PROD removes.
            Dim strSQL As String = "DELETE FROM ARTICOLI_PROD  WHERE IDArticolo = '" & intIDArticolo & "'"
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInArticolo_Prod(" & vbCrLf & ex.Message)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------
    'AGGIORNA PREZZO E DATI DEL COMPONENTE IN TAB ARTICOLI PROD
    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_AggiornaPrezzoInARTICOLI_PROD(ByVal intIDArt As Integer, ByVal valPrezzoImponibile As Decimal, ByVal intidCodIva As Integer, ByVal strCodArticolo As String, ByVal strDescrizioneProd As String, ByVal intIDCategoriaProd As Integer, ByVal intIDTipologia As Integer)
        Dim cnn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cnn.Open()

        ' Under a comma-decimal culture, 12,50 becomes "12.50" before being bound as
        ' @PrezzoFornitore.
        Dim strVal As String = Convert.ToString(valPrezzoImponibile)
        strVal = strVal.ToString.Replace(",", ".")


        ' The WHERE uses IDArtProd, so one call updates this component in every product bill that
        ' contains it. Quantity and commission are left untouched.
        Dim strSQL As String = "UPDATE ARTICOLI_PROD SET [PrezzoFornitore] = @PrezzoFornitore ,[IDCodiceIva] = @IDCodiceIva ,[CodArticoloProd] = @CodArticoloProd ,[DescrizioneProd] = @DescrizioneProd ,[IDCategoriaProd] = @IDCategoriaProd ,[IDTipologia] = @IDTipologia  WHERE IDArtProd = @IDArtProd "
        Dim parameters As New Dictionary(Of String, Object) From {
            {"@PrezzoFornitore", strVal},
            {"@IDCodiceIva", intidCodIva},
            {"@CodArticoloProd", strCodArticolo},
            {"@DescrizioneProd", Trim(strDescrizioneProd)},
            {"@IDCategoriaProd", intIDCategoriaProd},
            {"@IDTipologia", intIDTipologia},
            {"@IDArtProd", intIDArt}
        }

        Try
            cl._ExecuteNonQueryParam(strSQL, parameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_AggiornaPrezzoInARTICOLI_PROD " & vbCrLf & ex.Message)
        End Try
        cnn.Close()
    End Sub


    '---------------------------
    Public Function SQL_VerifEsistIDArtInARTICOLI_PROD(ByVal strIDArticolo As String) As Boolean
        Dim ind As Integer = 0
        Dim strConsultazione As New StringBuilder
        ' With no id supplied the whole table is counted, so the result is True whenever
        ' ARTICOLI_PROD has any row.
        If strIDArticolo <> Nothing Then
            Dim idArt As Integer = Convert.ToInt32(strIDArticolo)
            strConsultazione.Append(" WHERE IDArticolo = '" & idArt & "'")
        End If
        Dim strSQL As String = " SELECT COUNT(*) FROM ARTICOLI_PROD " & strConsultazione.ToString.Substring(0)
        Try
            ind = cl._sqlScalar_int(strSQL, Nothing)
            If ind = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_VerifEsistIDArtInARTICOLI_PROD " & vbCrLf & ex.Message)
            Return ind
        End Try
    End Function

    '---------------------------
    'INSERISCE IN TAB ARTICOLI PROD
    Public Sub SQL_RegistraInTabARTICOLI_PROD(ByVal intIDArt As Integer, ByVal intIDartProd As Integer, ByVal strCodProd As String,
                                              ByVal strDescrizioneProd As String, ByVal valQta As Decimal, ByVal valPrezzoFornitore As Decimal,
                                              ByVal intIDCodIva As Integer, ByVal valprovviggione As Decimal,
                                              ByVal intIDModArticolo As Integer, ByVal intIDTipoConto As Integer,
                                              ByVal intIDCategoriaProd As Integer, ByVal intIDTipologia As Integer)
        ' Adds one component line to a product's bill. Nothing here checks whether the same
        ' IDArticolo/IDArtProd pair already exists, so repeated calls add repeated lines.
        Dim strSQL As String = "
            INSERT INTO ARTICOLI_PROD (
                [IDArticolo], 
                [IDArtProd], 
                [CodArticoloProd], 
                [DescrizioneProd], 
                [Quantità], 
                [PrezzoFornitore], 
                [IDCodiceIva], 
                [Provvigione], 
                [IDMovArticoli], 
                [IDTipoConto], 
                [IDCategoriaProd], 
                [IDTipologia]
            ) VALUES (
                @IDArticolo, 
                @IDArtProd, 
                @CodArticoloProd, 
                @DescrizioneProd, 
                @Quantità, 
                @PrezzoFornitore, 
                @IDCodiceIva, 
                @Provvigione, 
                @IDMovArticoli, 
                @IDTipoConto, 
                @IDCategoriaProd, 
                @IDTipologia
            )
        "
        Dim parameters As New Dictionary(Of String, Object) From {
            {"@IDArticolo", intIDArt},
            {"@IDArtProd", intIDartProd},
            {"@CodArticoloProd", strCodProd},
            {"@DescrizioneProd", strDescrizioneProd},
            {"@Quantità", valQta},
            {"@PrezzoFornitore", valPrezzoFornitore},
            {"@IDCodiceIva", intIDCodIva},
            {"@Provvigione", valprovviggione},
            {"@IDMovArticoli", intIDModArticolo},
            {"@IDTipoConto", intIDTipoConto},
            {"@IDCategoriaProd", intIDCategoriaProd},
            {"@IDTipologia", intIDTipologia}
        }

        Try
            cl._ExecuteNonQueryParam(strSQL, parameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_RegistraInTabARTICOLI_PROD " & vbCrLf & ex.Message)
        End Try
    End Sub

    '---------------------------
    Public Function SQL_DistintaProduzione(ByVal strCondizione As String, ByVal strOrdinaPer As String, ByVal intQtaDaProdurre As Integer) As DataSet
        Dim strConsultazione As New StringBuilder

        ' An Integer's text never contains a comma or a decimal point, so the value goes into the
        ' SELECT as a plain whole number.
        Dim strVal As String = Convert.ToString(intQtaDaProdurre)
        strVal = strVal.ToString.Replace(",", ".")

        If strCondizione <> Nothing Then
            strConsultazione.Append(strCondizione)
        End If
        If strOrdinaPer <> Nothing Then
            strConsultazione.Append(" ORDER BY " & strOrdinaPer)
        End If
        ' QtaRichiesta = Quantità × production quantity, and QtaDaOrdinare = QtaRichiesta −
        ' QtàDisponibile. Example: Quantità 2.5, producing 4 and 6 in stock gives 10 required and
        ' 4 to order. When stock covers the need, QtaDaOrdinare is negative. When the component
        ' has no ARTICOLI row, QtaDaOrdinare is NULL.
        Dim strSQL As String = "SELECT ARTICOLI_PROD.ID,ARTICOLI_PROD.IDArticolo, ARTICOLI_PROD.IDArtProd, ARTICOLI_PROD.CodArticoloProd, ARTICOLI_PROD.DescrizioneProd, ARTICOLI_PROD.Quantità * " & strVal & " AS QtaRichiesta, ARTICOLI_PROD.PrezzoFornitore, ARTICOLI.QtàDisponibile, ARTICOLI_PROD.Quantità * " & strVal & " - ARTICOLI.QtàDisponibile AS QtaDaOrdinare FROM ARTICOLI_PROD LEFT OUTER JOIN ARTICOLI ON ARTICOLI_PROD.IDArtProd = ARTICOLI.IDArticolo " & strConsultazione.ToString.Substring(0)

        Try
            Dim ds As New DataSet
            ds = cl._DataSet(strSQL, "ARTICOLI_PROD")
            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DistintaProduzione(" & vbCrLf & ex.Message)
            ' Callers receive Nothing on failure and must check for it before reading the tables.
            Return Nothing
        End Try
    End Function

End Module
