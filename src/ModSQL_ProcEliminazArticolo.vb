' Deletes an article and every row that depends on it across the database, along with the barcode
' image files kept on disk. SQL_ProcEliminazioneArticolo is the entry point. It calls the
' per-table helpers in a fixed order, deletes the ARTICOLI row, and checks whether that row is
' gone before it removes variants, their images and product images. Each helper builds a DELETE
' with the id and runs it through cl._sql_comando with an empty second argument. Helpers catch
' their own exceptions and show them in a MessageBox, so a failing step does not stop the steps
' after it.
Imports System.Data.SqlClient
Imports System.Text
Module ModSQL_ProcEliminazArticolo
    '-----------------------------------------------------------------------------------------------------
    'PROCEDURA PER L'ELIMINAZIONE DI UN ARTICOLO DA TUTTE LE TABELLE
    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_ProcEliminazioneArticolo(ByVal intIDArt As Integer)
        '-------------------------------------------------------------------------------------------------------
        'tabELLA LISTINI ARTICOLI
        '-------------------------------------------------------------------------------------------------------
        SQL_EliminaListiniArticoli(intIDArt)
        '-------------------------------------------------------------------------------------------------------
        'tabELLA ARTICOLI PROD
        '-------------------------------------------------------------------------------------------------------
        SQL_EliminaTuttiComponentiInARTICOLI_PROD(intIDArt)
        ' The previous call removes the components of this article's own bill (rows keyed by
        ' IDArticolo). This call removes the rows where the article is itself a component of
        ' another product's bill (rows keyed by IDArtProd).
        SQL_EliminaElementoInARTICOLI_PROD(intIDArt)
        '-------------------------------------------------------------------------------------------------------
        'tabELLA ARTICOLI TIPO POS VarbOI
        '-------------------------------------------------------------------------------------------------------
        SQL_EliminaInARTICOLI_POS_VB(intIDArt)
        ' Customer-specific and agent-specific rows for the article are cleared here too, before
        ' the ARTICOLI row itself is deleted.
        SQL_EliminaInARTICOLI_CLIENTE(intIDArt)
        SQL_EliminaInARTICOLI_AGENTE(intIDArt)
        '-------------------------------------------------------------------------------------------------------
        'tabELLA ARTICOLO UBICAZIONE
        '-------------------------------------------------------------------------------------------------------
        SQL_EliminaArticoloInTabUbicazione(intIDArt)

        'cancella record articolo
        SQL_DeleteArticolo(intIDArt)
        ' SQL_DeleteArticolo swallows its errors, so the row is counted again here. If the article
        ' still exists, the method stops before touching variants and images. The table deletions
        ' already performed above stay in effect.
        If cl._ScalarIntParam("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = @IDArticolo", New Dictionary(Of String, Object) From {{"@IDArticolo", intIDArt}}) > 0 Then Exit Sub


        'cancellato articolo quindi se ci sono elementi in lista varianti devo cancellarli
        SQL_EliminaInBARCODE_VARIANTI(intIDArt)

        'cancella le immagini del prodotto associate
        '-------------------------------------------------------------------------------------------------------
        Dim strSQL As String = "DELETE FROM TabImmaginiProdotto  WHERE Id_Articolo ='" & intIDArt & "'"
        ' Unlike the helpers, this statement is not inside a Try, so an exception from it reaches
        ' the caller of SQL_ProcEliminazioneArticolo.
        cl._sql_comando(strSQL, "")
    End Sub

    'CANCELLA ARTICOLO
    Public Sub SQL_DeleteArticolo(ByVal intIDArt As Integer)
        ' The id is an Integer, so only digits reach the quoted literal and SQL Server converts it
        ' for the comparison.
        Dim strSQL As String = "DELETE FROM ARTICOLI  WHERE IDArticolo = '" & intIDArt & "'"
        Try
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            ' The error is only displayed and never rethrown. Callers can tell the delete failed
            ' only by querying again, as SQL_ProcEliminazioneArticolo does.
            MessageBox.Show("Errore in  SQL_DeleteArticolo" & vbCrLf & ex.Message)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_EliminaMovimento(ByVal strIntIDDoc As String, ByVal strintIDTipoDoc As String, ByVal strintIDArticolo As String)
        '-----------------------------------------------------------------------------------------------------
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' In VB a string compared with Nothing also equals "", so an empty argument skips its
            ' filter just like Nothing. Non-numeric text makes Convert.ToInt32 throw; the Catch
            ' below then shows the error and nothing is deleted.
            If strIntIDDoc <> Nothing Then
                Dim intIDDoc As Integer = Convert.ToInt32(strIntIDDoc)
                strConsultazione.Append(" AND IDDocumento = '" & intIDDoc & "'")
            End If
            If strintIDTipoDoc <> Nothing Then
                Dim intIDTipoDoc As Integer = Convert.ToInt32(strintIDTipoDoc)
                strConsultazione.Append(" AND IDTipoDoc = '" & intIDTipoDoc & "'")
            End If

            If strintIDArticolo <> Nothing Then
                Dim intIDArticolo As Integer = Convert.ToInt32(strintIDArticolo)
                strConsultazione.Append(" AND IDArticolo = '" & intIDArticolo & "'")
            End If

            ' The base condition lets every optional filter begin with AND. Example: ("12",
            ' Nothing, "7") deletes rows with IDMovArticoli > 0 AND IDDocumento = '12' AND
            ' IDArticolo = '7'. With all three arguments empty, every row with IDMovArticoli above
            ' zero is deleted.
            strSQL = "DELETE FROM MovimentazioneArticoli WHERE IDMovArticoli >'0' " & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")

            'controllo backup su BD remoto
            If clUSB.USB_Serv_Backup_Active = True And clUSB.USB_Drive_Backup_IsGone() = True Then
                ' When the backup service flag is set and the drive check returns True, the same
                ' DELETE is repeated against the database at clUSB.USB_ConnStringDb.
                cl._sql_comando(strSQL, clUSB.USB_ConnStringDb)
            End If
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaMovimento(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_EliminaListiniArticoli(ByVal intIDArt As Integer)
        '-----------------------------------------------------------------------------------------------------
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' Removes every price-list row for the article in one statement. Zero matching rows is
            ' not an error.
            strSQL = "DELETE FROM TabListiniPrezzi WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaListiniArticoli(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE CANCELLA UN COMPONENTE(STRINGA) DI UNA LISTA DI PRODUZIONE
    Public Sub SQL_EliminaElementoInARTICOLI_PROD(ByVal intIDArticolo As Integer)
        '-----------------------------------------------------------------------------------------------------
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' Matches on IDArtProd, so it removes the article wherever it appears as a component,
            ' in every product's bill.
            strSQL = "DELETE FROM ARTICOLI_PROD WHERE IDArtProd ='" & intIDArticolo & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaElementoInARTICOLI_PROD(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE CANCELLA TUTTI I COMPONENTI(STRINGA) DI UNA LISTA DI PRODUZIONE
    Public Sub SQL_EliminaTuttiComponentiInARTICOLI_PROD(ByVal intIDArticolo As Integer)
        '-----------------------------------------------------------------------------------------------------
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' Matches on IDArticolo, so it removes all component lines of the bill that belongs to
            ' this product.
            strSQL = "DELETE FROM ARTICOLI_PROD WHERE IDArticolo ='" & intIDArticolo & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaTuttiComponentiInARTICOLI_PROD(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE ELIMINA IL BARCODE IN FORMATO IMMAGINE QUANDO SI CANCELLA UN ARTICOLO
    Public Sub EliminaImmagineBarcodeArticolo(ByVal intIDArt As Integer)
        Try
            ' The barcode is read from the ARTICOLI row, so this must run before
            ' SQL_DeleteArticolo; once the row is gone there is no barcode left to build the file
            ' name from.
            Dim strBarcode As String = cl.sqlScalar_str("SELECT Barcode FROM ARTICOLI WHERE IDArticolo ='" & intIDArt & "'")
            ' Image files are stored as <barcode>.jpg in the ArchivioBarcode folder under the
            ' application's startup directory.
            Dim percorso As String = Application.StartupPath & "\ArchivioBarcode\" & strBarcode & ".jpg"
            ' A missing file is skipped rather than treated as an error.
            If System.IO.File.Exists(percorso) = True Then
                System.IO.File.Delete(percorso)
            End If
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : EliminaImmagineBarcodeArticolo(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE CANCELLA TUTTI I COMPONENTI(STRINGA) DALLA LISTA   BARCODE_VARIANTI
    Public Sub SQL_EliminaInBARCODE_VARIANTI(ByVal intIDArt As Integer)
        Try
            ' The image file names come from the BARCODE_VARIANTI rows deleted just below. Running
            ' the deletion first would leave the files orphaned on disk.
            EliminaImmagineBARCODE_VARIANTI(intIDArt)
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            strSQL = "DELETE FROM BARCODE_VARIANTI WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInBARCODE_VARIANTI(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE ELIMINA IL BARCODE IN FORMATO IMMAGINE QUANDO SI CANCELLA UN PRODOTTO IN VARIANTI BARCODE
    Public Sub EliminaImmagineBARCODE_VARIANTI(ByVal intIDArt As Integer)
        Try
            Dim ds As New DataSet
            Dim strBarcode, strNameFile As String
            ' Every variant of the article is loaded, because each variant can have its own
            ' barcode image.
            ds = cl._DataSet("SELECT Barcode FROM BARCODE_VARIANTI WHERE IDArticolo = '" & intIDArt & "'", "ARTICOLI")

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Variants with a NULL barcode have no image file and are skipped.
                If ds.Tables(0).Rows(i).Item("Barcode") Is System.DBNull.Value = False Then
                    strBarcode = ds.Tables(0).Rows(i).Item("Barcode").ToString
                    strNameFile = Application.StartupPath & "\ArchivioBarcode\" & strBarcode & ".jpg"
                    If System.IO.File.Exists(strNameFile) = True Then
                        ' Each file is deleted independently. An exception on one file jumps to
                        ' the Catch and leaves the remaining variants' files in place.
                        System.IO.File.Delete(strNameFile)
                    End If
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : EliminaImmagineBARCODE_VARIANTI(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE CANCELLA TUTTI I COMPONENTI(STRINGA) DALLA LISTA   TabUbicazioneArticolo
    Public Sub SQL_EliminaArticoloInTabUbicazione(ByVal intIDArt As Integer)
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' Removes all location rows for the article, whatever the number of locations.
            strSQL = "DELETE FROM TabUbicazioneArticolo WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaArticoloInTabUbicazione(" & vbCrLf & ex.Message)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------
    'QUESTA FUNZIONE CANCELLA TUTTI I COMPONENTI(STRINGA) DALLA LISTA   ARTICOLI_POS_VB
    Public Sub SQL_EliminaInARTICOLI_POS_VB(ByVal intIDArt As Integer)
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            ' Same single-id delete pattern, applied to the ARTICOLI_POS_VB table.
            strSQL = "DELETE FROM ARTICOLI_POS_VB WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInARTICOLI_POS_VB(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_EliminaInARTICOLI_CLIENTE(ByVal intIDArt As Integer)
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            strSQL = "DELETE FROM ARTICOLI_CLIENTE WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInARTICOLI_CLIENTE(" & vbCrLf & ex.Message)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    Public Sub SQL_EliminaInARTICOLI_AGENTE(ByVal intIDArt As Integer)
        Try
            Dim strSQL As String
            Dim strConsultazione As New StringBuilder
            strSQL = "DELETE FROM ARTICOLI_AGENTE WHERE IDArticolo ='" & intIDArt & "'" & strConsultazione.ToString.Substring(0)
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInARTICOLI_AGENTE(" & vbCrLf & ex.Message)
        End Try
    End Sub

    '----------------------------------------------------------
    Public Function LimiteMaxInserimentoSuperatoArticoli() As Boolean
        'se non è versione demo sempre false
        If verDemoLimitIns = False Then Return False
        ' The count runs only in demo mode; otherwise the function has already returned False.
        Dim strSQL As String = " SELECT COUNT(*) FROM ARTICOLI "
        Try
            Dim NUMRecord As Integer = cl._sqlScalar_int(strSQL, Nothing)
            ' The limit counts as reached when the count equals the maximum. Example: with
            ' numMaxInsVersDemo = 50, the 50th article already makes this return True.
            If NUMRecord >= numMaxInsVersDemo Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After the message the function reaches End Function without a Return, so it yields
            ' the Boolean default False.
            MessageBox.Show("Errore nella funzione : LimiteMaxInserimentoSuperatoArticoli(" & vbCrLf & ex.Message)
        End Try
    End Function

End Module
