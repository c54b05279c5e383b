Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Every query here goes through cl. A query that fails is shown to the user in a message box, and
''' the function then returns a default (0, False, or simply ends for the Subs), so callers never
''' see the exception. Conversion errors outside the Try blocks are the exception to this and still
''' propagate.
''' </summary>
Module ModSQL_TabParametri

    ''' <summary>
    ''' Module-level query text that the per-column readers overwrite just before each call, so
    ''' after a call it still holds the last statement built. SQL_ContaRecInTAB_PARAMETRI_ and
    ''' SQL_ValoreIntabParametri declare their own local Sql, which hides this field, so they leave
    ''' it untouched.
    ''' </summary>
    Dim Sql As String

    ''' <summary>
    ''' Counts parameter rows, either for one company or for the whole table. Passing vbNullString
    ''' or an empty string skips the filter, because VB string comparison treats Nothing and "" as
    ''' equal. SQL_VerificaLoginAttivo uses that form to ask whether any parameters exist at all.
    ''' Passing "7" builds SELECT COUNT(*) FROM TAB_PARAMETRI WHERE IDAzienda = '7'.
    ''' </summary>
    Public Function SQL_ContaRecInTAB_PARAMETRI_(strIDAzienda As String) As Integer
        ' Holds at most the one WHERE clause; when it stays empty, Substring(0) adds an empty
        ' string and the count covers every row.
        Dim sb As New StringBuilder
        ' Left at 0 if the query throws, so a failure reaches the caller looking the same as an
        ' empty table.
        Dim mVal = 0
        '------------------------------------
        If strIDAzienda <> vbNullString Then
            ' Converting first means only an integer's text is placed in the WHERE clause. Input
            ' such as "abc" or a value beyond Int32 makes Convert.ToInt32 throw here, outside the
            ' Try, so that exception goes to the caller instead of the message box.
            Dim idAzienda = Convert.ToInt32(strIDAzienda)
            sb.Append("WHERE IDAzienda = '" & idAzienda & "'")
        End If
        '------------------------------------
        Dim Sql = " SELECT COUNT(*) FROM TAB_PARAMETRI " & sb.ToString.Substring(0)
        Try
            ' The scalar from cl is returned as the count, with no further checks.
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            ' The message names the function and the exception text. The 0 returned next cannot be
            ' told apart from a real count of zero.
            MessageBox.Show(String.Format("Errore in: SQL_ContaRecInTAB_PARAMETRI_ - {0}", ex.Message))
            Return mVal
        End Try
    End Function


    ''' <summary>
    ''' Reads NumDecTotaliDoc for the company in intIDAziendaCorrente. The builder only ever holds
    ''' WHERE IDAzienda = '&lt;ID&gt;', so company 3 gives SELECT NumDecTotaliDoc FROM TAB_PARAMETRI
    ''' WHERE IDAzienda = '3'. The text is stored in the module-level Sql before execution.
    ''' </summary>
    Public Function SQL_intNumDecTotDoc() As Integer
        ' Stays 0 when the read fails, so callers then format totals with zero decimals.
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT NumDecTotaliDoc FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            ' After the message the caller still gets a usable number (0), not an exception.
            MessageBox.Show(String.Format("Errore in: SQL_intNumDecTotDoc - {0}", ex.Message))
            Return mVal
        End Try
    End Function


    ''' <summary>
    ''' Same steps as SQL_intNumDecTotDoc but for the NumDecPrezzo column. Each call rebuilds the
    ''' module-level Sql before executing, so no text from an earlier reader is reused.
    ''' </summary>
    Public Function SQL_intNumDecPrz() As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT NumDecPrezzo FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            ' On error the user sees the function name and 0 is returned.
            MessageBox.Show(String.Format("Errore in: SQL_intNumDecPrz - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Unlike the SQL_ readers, this makes no database call. It takes the string that
    ''' _VisStatoCampoTesto returns for the key cmbNumDecimaliColli, with "" as second argument, and
    ''' turns it into an Integer.
    ''' </summary>
    Public Function _NumDecColli() As Integer
        Dim mVal = 0

        'NO SQL VERIFICO IN STATOCAMPO PERCHE PER ENTRAMBE LE DATAGRID P/COLLI E PER SCONTI VERIFICO IL CAMPO 
        Dim StrValcampo As String = _VisStatoCampoTesto("cmbNumDecimaliColli", "")
        '----------------------------------------
        If Len2(StrValcampo) = 0 Then
            ' An empty value, as measured by Len2, means no decimals: "" gives 0.
            mVal = 0
        Else
            ' A numeric string such as "2" gives 2. Text that is not an integer makes
            ' Convert.ToInt32 throw, and with no Try in this function that exception goes to the
            ' caller.
            mVal = Convert.ToInt32(StrValcampo)
        End If
        '-----------------------------------------
        Return mVal


    End Function

    ''' <summary>
    ''' Same steps as _NumDecColli, reading the key cmbNumDecimaliSconti instead. Both functions
    ''' depend only on what _VisStatoCampoTesto returns, not on TAB_PARAMETRI.
    ''' </summary>
    Public Function _NumDecSconti() As Integer
        Dim mVal = 0

        'NO SQL VERIFICO IN STATOCAMPO PERCHE PER ENTRAMBE LE DATAGRID P/COLLI E PER SCONTI VERIFICO IL CAMPO 
        Dim StrValcampo As String = _VisStatoCampoTesto("cmbNumDecimaliSconti", "")
        '----------------------------------------
        If Len2(StrValcampo) = 0 Then
            ' "" or any value whose Len2 is 0 falls back to 0 decimals.
            mVal = 0
        Else
            ' "3" gives 3. Non-numeric text throws here and is not caught in this function.
            mVal = Convert.ToInt32(StrValcampo)
        End If
        '-----------------------------------------
        Return mVal

    End Function

    ''' <summary>
    ''' Reads NumDecQta for the company in intIDAziendaCorrente, with the same WHERE clause and the
    ''' same 0-on-error result as the other decimal readers.
    ''' </summary>
    Public Function SQL_intNumDecQta() As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT NumDecQta FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_intNumDecQta - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Returns IDNumPredefFV for the current company. It is the same column that
    ''' SQL_INSERT_TabParametri and SQL_ModificaTabParametri fill from intIDNumPredefFV. A failed
    ''' read gives 0.
    ''' </summary>
    Public Function SQL_intNumerazPredefFV() As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT IDNumPredefFV FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_intNumerazPredefFV - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' The column read is IDNumPredefDDTV, which the insert and update fill from
    ''' intIDNumPredefDDTV. The method name carries no trailing V, but the filter by
    ''' intIDAziendaCorrente is the same as in the other readers.
    ''' </summary>
    Public Function SQL_intNumerazPredefDDT() As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT IDNumPredefDDTV FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_intNumerazPredefDDT - {0}", ex.Message))
            Return mVal
        End Try
    End Function


    ''' <summary>
    ''' Reads IDNumPredefPREV for the current company. It follows the same build, execute and
    ''' 0-on-failure steps as SQL_intNumerazPredefFV.
    ''' </summary>
    Public Function SQL_intNumerazPredefPREV() As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT IDNumPredefPREV FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_intNumerazPredefPREV - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Reads IDNumPredefVB for the company in intIDAziendaCorrente, with the same WHERE clause and
    ''' the same 0-on-error result as the other readers.
    ''' </summary>
    Public Function SQL_intNumerazPredefVB() As Integer
        Dim mVal = 0
        ' Holds the company filter that sb2.ToString.Substring(0) adds to the query.
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT IDNumPredefVB FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            ' As in the other readers, the user sees the error and 0 is returned.
            MessageBox.Show(String.Format("Errore in: SQL_intNumerazPredefVB - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Reads IDNumPredefNC for the company in intIDAziendaCorrente, the value written from
    ''' intIDNumPredefNC by the insert and update.
    ''' </summary>
    Public Function SQL_intNumerazPredefNC() As Integer
        ' Declared without an initializer, but VB sets an Integer to 0, so a failed read still
        ' returns 0 like the other readers.
        Dim mVal As Integer
        Dim sb2 As New StringBuilder
        '------------------------------------
        sb2.Append("WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        '------------------------------------
        Sql = "SELECT IDNumPredefNC FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)

        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_intNumerazPredefNC - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Reads MovimentaArticoloQtaZero as a bit through cl.sqlScalar_bit, not the _sqlScalar_int
    ''' used by the numeric readers. The filter IDParametri &gt; '0' is not tied to
    ''' intIDAziendaCorrente, so it matches every row with a positive IDParametri, whichever company
    ''' it belongs to.
    ''' </summary>
    Public Function SQL_ConsentiMovSottoscorta() As Boolean
        ' Starts as False, which is also what the caller receives after an error message.
        Dim mVal As Boolean
        Dim sb2 As New StringBuilder
        '----------------------------------
        sb2.Append("WHERE IDParametri > '0'")
        '----------------------------------
        Sql = "SELECT MovimentaArticoloQtaZero FROM TAB_PARAMETRI " & sb2.ToString.Substring(0)

        Try
            mVal = cl.sqlScalar_bit(Sql)
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_ConsentiMovSottoscorta - {0}", ex.Message))
            Return mVal
        End Try

    End Function

#Region "PARAMETRI"

    ''' <summary>
    ''' Writes one new TAB_PARAMETRI row carrying every setting in a single statement, tagged with
    ''' the company in intIDAziendaCorrente. Values travel as named parameters rather than being
    ''' pasted into the SQL, so note text with apostrophes needs no escaping. Nothing here checks
    ''' whether the company already has a row, so a second call adds a second one.
    ''' </summary>
    Public Sub SQL_INSERT_TabParametri(bitDBAttivaLogin As Boolean, valPercRitAcconto As Single,
                                       bitAvvisaQtaInferiore As Boolean,
                                       intListinoPredefVB As Integer, intIDCodIvaPredef As Integer, intIDContoAcq As Integer,
                                              intIDContoVend As Integer, intIDIDContoServ As Integer,
                                              intIDNumPredefFV As Integer,
                                              intIDNumPredefDDTV As Integer, intIDNumPredefPREV As Integer,
                                              intIDNumPredefVB As Integer, intIDNumPredefNC As Integer,
                                              intIDNumPredefFC As Integer, intIDNumDecPrezzo As Integer,
                                              intIDNumDecQta As Integer, intIDNumDecTotaliDoc As Integer,
                                              intIDNumListini As Integer, bitIncrementaQtaInRigaDoc As Boolean,
                                              bitProponiLottoScadImmediata As Boolean, bitEcoContributo As Boolean,
                                              strNotaStampaPieDiPagFatt As String, strNotaStampaNotaGenFatt As String,
                                              strNotaStampaPieDiPagFattProf As String,
                                              strNotaStampaNotaGenFattProf As String,
                                              strNotaStampaPieDiPagDDT As String, strNotaStampaNotaGenDDT As String,
                                              strNotaStampaPieDiPagPrev As String, strNotaStampaNotaGenPrev As String,
                                              strNotaStampaPieDiPagNC As String, strNotaStampaNotaGenNC As String,
                                              strNotaStampaPieDiPagOrdineVen As String,
                                              strNotaStampaNotaGenOrdineVen As String,
                                              strNotaStampaPieDiPagOrdineAcq As String,
                                              strNotaStampaNotaGenOrdineAcq As String,
                                              strNotaStampaPieDiPagVB As String, strNotaStampaNotaGenVB As String,
                                              intIDNumPredefOrdV As Integer, intIDNumPredefOrdAcq As Integer,
                                              bitMovimentaArticoloQtaZero As Boolean,
                                              bitInFattcaricoInsPrzDaUltimaFatt As Boolean,
                                              strImpostazScontiDettArtNeiDoc As String,
                                              intIDAzienda As Integer, intIDMagPredef As Integer, intIDcategPredef As Integer,
                                              intIDUMPredef As Integer, bitverificaInsCodFiscale As Boolean, bitverificaInsPiva As Boolean,
                                              strPathFileAllegati As String, ByVal strNumFattPA As String, bitCentriDiCosto As Boolean, ByVal bitGeneraBarcodeAutom As Boolean,
                                              ByVal strCodContoEBanca As String, ByVal strCodContoUBanca As String,
                                              ByVal strCodContoECassa As String, ByVal strCodContoUCassa As String,
                                              ByVal strPathCartellaallegatiDoc As String, ByVal bitCopiaFileAllegInCartella As Boolean, ByVal strUMPesoPredef As String)
        ' The column list and the VALUES list must keep the same order and length, because the nth
        ' column receives the nth @name. Adding a setting means editing both lists and adding a
        ' key to the dictionary below.
        Dim sqlQuery As String
        '----------------------------------
        ' MPORTANTE **** AL MOMENTO CHE MODIFICO LA STRUTTURA DEL DB
        ' DEVO ANCORA VERIFICARE GLI UPDATE DA FARE
        '----------------------------------
        sqlQuery = "INSERT INTO TAB_PARAMETRI" & " ([DBAttivaLogin],[PercRitAcconto],[AvvisaQtaInferiore],[ListinoPredefVB],[AliquotaPredef],[IDContoAcq],[IDContoVend],[IDContoServ],[IDNumPredefFV],[IDNumPredefDDTV] ," & _
          "[IDNumPredefPREV],[IDNumPredefVB] ,[IDNumPredefNC],[IDNumPredefFC],[IDNumPredefOrdV],[IDNumPredefOrdAcq],[NumDecPrezzo],[NumDecQta] ,[NumDecTotaliDoc],[NumListini] ," & _
          "[IncrementaQtaInRigaDoc] ,[ProponiLottoScadImmediata],[EcoContributo] ,[NotaStampaPieDiPagFatt],[NotaStampaNotaGenFatt],[NotaStampaPieDiPagFattProf] ,[NotaStampaNotaGenFattProf] ," & _
          "[NotaStampaPieDiPagDDT] ,[NotaStampaNotaGenDDT] ,[NotaStampaPieDiPagPrev] ,[NotaStampaNotaGenPrev] ,[NotaStampaPieDiPagNC],[NotaStampaNotaGenNC] ,[NotaStampaPieDiPagOrdineVen] ,[NotaStampaNotaGenOrdineVen] ," & _
          "[NotaStampaPieDiPagOrdineAcq] ,[NotaStampaNotaGenOrdineAcq] ,[NotaStampaPieDiPagVB] ,[NotaStampaNotaGenVB] ,[MovimentaArticoloQtaZero],[InFattcaricoInsPrzDaUltimaFatt] ,[ImpostazScontiDettArtNeiDoc], [IDAzienda], [IDMagazzinoPredef], [IDCategoriaPredef], " & _
          "[IDUmPredef], [verificaInsCodFiscale], [verificaInsPiva], [PathCartellaFileAllegati], [NumFattPA], [CentriDiCosto], [GeneraBarcode], [CodContoEBanca], [CodContoUBanca], [CodContoECassa], [CodContoUCassa], [PathCartellaAllegatiDoc], [CopiaFileInCartellaPredefinita], [UmPesoPredef]) VALUES" & _
          " (@DBAttivaLogin,  @PercRitAcconto, @AvvisaQtaInferiore, @ListinoPredefVB, @AliquotaPredef, @IDContoAcq, @IDContoVend, @IDContoServ, @IDNumPredefFV, @IDNumPredefDDTV ,@IDNumPredefPREV, @IDNumPredefVB, @IDNumPredefNC," & _
                                                        " @IDNumPredefFC, @IDNumPredefOrdV, @IDNumPredefOrdAcq, @NumDecPrezzo, @NumDecQta, @NumDecTotaliDoc, @NumListini ,@IncrementaQtaInRigaDoc, @ProponiLottoScadImmediata, @EcoContributo, @NotaStampaPieDiPagFatt, " & _
                                                            "@NotaStampaNotaGenFatt, @NotaStampaPieDiPagFattProf ,@NotaStampaNotaGenFattProf, @NotaStampaPieDiPagDDT, @NotaStampaNotaGenDDT, @NotaStampaPieDiPagPrev, @NotaStampaNotaGenPrev, @NotaStampaPieDiPagNC, @NotaStampaNotaGenNC ,@NotaStampaPieDiPagOrdineVen, @NotaStampaNotaGenOrdineVen," & _
                                                        " @NotaStampaPieDiPagOrdineAcq, @NotaStampaNotaGenOrdineAcq, @NotaStampaPieDiPagVB, @NotaStampaNotaGenVB ,@MovimentaArticoloQtaZero, @InFattcaricoInsPrzDaUltimaFatt, @ImpostazScontiDettArtNeiDoc, @IDAzienda, @IDMagazzinoPredef, @IDCategoriaPredef, @IDUmPredef, @verificaInsCodFiscale, @verificaInsPiva" & _
                                                              " ,@PathCartellaFileAllegati, @NumFattPA, @CentriDiCosto, @GeneraBarcode, @CodContoEBanca, @CodContoUBanca, @CodContoECassa, @CodContoUCassa, @PathCartellaAllegatiDoc, @CopiaFileInCartellaPredefinita, @UmPesoPredef)"
        ' Every @name in the statement needs a key spelled identically here. Only
        ' PathCartellaFileAllegati and NumFattPA are normalised: since VB's = treats Nothing as
        ' "", a Nothing argument for either is stored as "". The notes, PathCartellaAllegatiDoc,
        ' the account codes and UmPesoPredef are passed exactly as received.
        Dim parameters As New Dictionary(Of String, Object) From {
            {"@DBAttivaLogin", bitDBAttivaLogin},
            {"@PercRitAcconto", valPercRitAcconto},
            {"@AvvisaQtaInferiore", bitAvvisaQtaInferiore},
            {"@ListinoPredefVB", intListinoPredefVB},
            {"@AliquotaPredef", intIDCodIvaPredef},
            {"@IDContoAcq", intIDContoAcq},
            {"@IDContoVend", intIDContoVend},
            {"@IDContoServ", intIDIDContoServ},
            {"@IDNumPredefFV", intIDNumPredefFV},
            {"@IDNumPredefDDTV", intIDNumPredefDDTV},
            {"@IDNumPredefPREV", intIDNumPredefPREV},
            {"@IDNumPredefVB", intIDNumPredefVB},
            {"@IDNumPredefNC", intIDNumPredefNC},
            {"@IDNumPredefFC", intIDNumPredefFC},
            {"@IDNumPredefOrdV", intIDNumPredefOrdV},
            {"@IDNumPredefOrdAcq", intIDNumPredefOrdAcq},
            {"@NumDecPrezzo", intIDNumDecPrezzo},
            {"@NumDecQta", intIDNumDecQta},
            {"@NumDecTotaliDoc", intIDNumDecTotaliDoc},
            {"@NumListini", intIDNumListini},
            {"@IncrementaQtaInRigaDoc", bitIncrementaQtaInRigaDoc},
            {"@ProponiLottoScadImmediata", bitProponiLottoScadImmediata},
            {"@EcoContributo", bitEcoContributo},
            {"@NotaStampaPieDiPagFatt", strNotaStampaPieDiPagFatt},
            {"@NotaStampaNotaGenFatt", strNotaStampaNotaGenFatt},
            {"@NotaStampaPieDiPagFattProf", strNotaStampaPieDiPagFattProf},
            {"@NotaStampaNotaGenFattProf", strNotaStampaNotaGenFattProf},
            {"@NotaStampaPieDiPagDDT", strNotaStampaPieDiPagDDT},
            {"@NotaStampaNotaGenDDT", strNotaStampaNotaGenDDT},
            {"@NotaStampaPieDiPagPrev", strNotaStampaPieDiPagPrev},
            {"@NotaStampaNotaGenPrev", strNotaStampaNotaGenPrev},
            {"@NotaStampaPieDiPagNC", strNotaStampaPieDiPagNC},
            {"@NotaStampaNotaGenNC", strNotaStampaNotaGenNC},
            {"@NotaStampaPieDiPagOrdineVen", strNotaStampaPieDiPagOrdineVen},
            {"@NotaStampaNotaGenOrdineVen", strNotaStampaNotaGenOrdineVen},
            {"@NotaStampaPieDiPagOrdineAcq", strNotaStampaPieDiPagOrdineAcq},
            {"@NotaStampaNotaGenOrdineAcq", strNotaStampaNotaGenOrdineAcq},
            {"@NotaStampaPieDiPagVB", strNotaStampaPieDiPagVB},
            {"@NotaStampaNotaGenVB", strNotaStampaNotaGenVB},
            {"@MovimentaArticoloQtaZero", bitMovimentaArticoloQtaZero},
            {"@InFattcaricoInsPrzDaUltimaFatt", bitInFattcaricoInsPrzDaUltimaFatt},
            {"@ImpostazScontiDettArtNeiDoc", strImpostazScontiDettArtNeiDoc},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDMagazzinoPredef", intIDMagPredef},
            {"@IDCategoriaPredef", intIDcategPredef},
            {"@IDUmPredef", intIDUMPredef},
            {"@verificaInsCodFiscale", bitverificaInsCodFiscale},
            {"@verificaInsPiva", bitverificaInsPiva},
            {"@CodContoEBanca", strCodContoEBanca},
            {"@CodContoUBanca", strCodContoUBanca},
            {"@CodContoECassa", strCodContoECassa},
            {"@CodContoUCassa", strCodContoUCassa},
            {"@PathCartellaFileAllegati", If(strPathFileAllegati = vbNullString, "", strPathFileAllegati)},
            {"@NumFattPA", If(strNumFattPA = vbNullString, "", strNumFattPA)},
            {"@CentriDiCosto", bitCentriDiCosto},
            {"@GeneraBarcode", bitGeneraBarcodeAutom},
            {"@PathCartellaAllegatiDoc", strPathCartellaallegatiDoc},
            {"@CopiaFileInCartellaPredefinita", bitCopiaFileAllegInCartella},
            {"@UmPesoPredef", strUMPesoPredef}
        }
        '----------------------------------
        Try
            ' A single INSERT statement, so SQL Server either writes the whole row or nothing from
            ' this call.
            cl._ExecuteNonQueryParam(sqlQuery, parameters, "")
        Catch ex As Exception
            ' After the message the Sub ends normally. The caller gets no signal that the row was
            ' not written and goes on as if it had been.
            MessageBox.Show(String.Format("Errore in: SQL_INSERT_TabParametri - {0}", ex.Message))
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Overwrites the settings of every TAB_PARAMETRI row whose IDAzienda equals
    ''' intIDAziendaCorrente, in one UPDATE. The arguments match SQL_INSERT_TabParametri except for
    ''' the company, which comes only from that variable. If no row has that IDAzienda, the UPDATE
    ''' changes nothing and raises no error, so a company without parameters needs the insert first.
    ''' </summary>
    Public Sub SQL_ModificaTabParametri(bitDBAttivaLogin As Boolean, valPercRitAcconto As Single,
                                           bitAvvisaQtaInferiore As Boolean,
                                           intListinoPredefVB As Integer, intIDCodIvaPredef As Integer, intIDContoAcq As Integer,
                                               intIDContoVend As Integer, intIDIDContoServ As Integer,
                                               intIDNumPredefFV As Integer,
                                               intIDNumPredefDDTV As Integer, intIDNumPredefPREV As Integer,
                                               intIDNumPredefVB As Integer, intIDNumPredefNC As Integer,
                                               intIDNumPredefFC As Integer, intIDNumDecPrezzo As Integer,
                                               intIDNumDecQta As Integer, intIDNumDecTotaliDoc As Integer,
                                               intIDNumListini As Integer, bitIncrementaQtaInRigaDoc As Boolean,
                                               bitProponiLottoScadImmediata As Boolean, bitEcoContributo As Boolean,
                                               strNotaStampaPieDiPagFatt As String, strNotaStampaNotaGenFatt As String,
                                               strNotaStampaPieDiPagFattProf As String,
                                               strNotaStampaNotaGenFattProf As String,
                                               strNotaStampaPieDiPagDDT As String, strNotaStampaNotaGenDDT As String,
                                               strNotaStampaPieDiPagPrev As String, strNotaStampaNotaGenPrev As String,
                                               strNotaStampaPieDiPagNC As String, strNotaStampaNotaGenNC As String,
                                               strNotaStampaPieDiPagOrdineVen As String,
                                               strNotaStampaNotaGenOrdineVen As String,
                                               strNotaStampaPieDiPagOrdineAcq As String,
                                               strNotaStampaNotaGenOrdineAcq As String,
                                               strNotaStampaPieDiPagVB As String, strNotaStampaNotaGenVB As String,
                                               intIDNumPredefOrdV As Integer, intIDNumPredefOrdAcq As Integer,
                                               bitMovimentaArticoloQtaZero As Boolean,
                                               bitInFattcaricoInsPrzDaUltimaFatt As Boolean,
                                               strImpostazScontiDettArtNeiDoc As String, intIDMagPredef As Integer, intIDcategPredef As Integer,
                                            intIDUMPredef As Integer, bitverificaInsCodFiscale As Boolean, bitverificaInsPiva As Boolean, strPathFileAllegati As String, ByVal strNumFattPA As String, bitCentriDiCosto As Boolean, ByVal bitGeneraBarcodeAutom As Boolean,
                                               ByVal strCodContoEBanca As String, ByVal strCodContoUBanca As String,
                                               ByVal strCodContoECassa As String, ByVal strCodContoUCassa As String, strPathCartellaallegatiDoc As String, ByVal bitCopiaFileAllegInCartella As Boolean, ByVal strUMPesoPredef As String)
        ' Only the columns named in SET are changed; any column left out of this list keeps its
        ' stored value on every save. A column added to the insert therefore also has to be added
        ' here and to the dictionary.
        Dim sqlQuery As String
        '----------------------------------
        ' MPORTANTE **** AL MOMENTO CHE MODIFICO LA STRUTTURA DEL DB
        ' DEVO ANCORA VERIFICARE GLI UPDATE DA FARE
        '----------------------------------
        sqlQuery = "UPDATE TAB_PARAMETRI" &
              " SET [DBAttivaLogin] = @DBAttivaLogin ,[PercRitAcconto] = @PercRitAcconto ,[AvvisaQtaInferiore] = @AvvisaQtaInferiore ,[ListinoPredefVB] = @ListinoPredefVB ,[AliquotaPredef] = @AliquotaPredef ,[IDContoAcq] = @IDContoAcq ,[IDContoVend] = @IDContoVend ,[IDContoServ] = @IDContoServ ,[IDNumPredefFV] = @IDNumPredefFV ,[IDNumPredefDDTV] = @IDNumPredefDDTV ,[IDNumPredefPREV] = @IDNumPredefPREV ,[IDNumPredefVB] = @IDNumPredefVB ,[IDNumPredefNC] = @IDNumPredefNC ,[IDNumPredefFC] = @IDNumPredefFC ,[IDNumPredefOrdV] = @IDNumPredefOrdV ,[IDNumPredefOrdAcq] = @IDNumPredefOrdAcq ,[NumDecPrezzo] = @NumDecPrezzo ,[NumDecQta] = @NumDecQta ,[NumDecTotaliDoc] = @NumDecTotaliDoc ,[NumListini] = @NumListini ,[IncrementaQtaInRigaDoc] = @IncrementaQtaInRigaDoc ,[ProponiLottoScadImmediata] = @ProponiLottoScadImmediata ,[EcoContributo] = @EcoContributo ,[CentriDiCosto] = @CentriDiCosto ,[NotaStampaPieDiPagFatt] = @NotaStampaPieDiPagFatt ,[NotaStampaNotaGenFatt] = @NotaStampaNotaGenFatt ,[NotaStampaPieDiPagFattProf] = @NotaStampaPieDiPagFattProf ,[NotaStampaNotaGenFattProf] = @NotaStampaNotaGenFattProf ,[NotaStampaPieDiPagDDT] = @NotaStampaPieDiPagDDT ,[NotaStampaNotaGenDDT] = @NotaStampaNotaGenDDT ,[NotaStampaPieDiPagPrev] = @NotaStampaPieDiPagPrev ,[NotaStampaNotaGenPrev] = @NotaStampaNotaGenPrev ,[NotaStampaPieDiPagNC] = @NotaStampaPieDiPagNC ,[NotaStampaNotaGenNC] = @NotaStampaNotaGenNC ,[NotaStampaPieDiPagOrdineVen] = @NotaStampaPieDiPagOrdineVen ,[NotaStampaNotaGenOrdineVen] = @NotaStampaNotaGenOrdineVen ,[NotaStampaPieDiPagOrdineAcq] = @NotaStampaPieDiPagOrdineAcq ,[NotaStampaNotaGenOrdineAcq] = @NotaStampaNotaGenOrdineAcq ,[NotaStampaPieDiPagVB] = @NotaStampaPieDiPagVB ,[NotaStampaNotaGenVB] = @NotaStampaNotaGenVB ,[MovimentaArticoloQtaZero] = @MovimentaArticoloQtaZero ,[InFattcaricoInsPrzDaUltimaFatt] = @InFattcaricoInsPrzDaUltimaFatt ,[ImpostazScontiDettArtNeiDoc] = @ImpostazScontiDettArtNeiDoc ,[IDMagazzinoPredef] = @IDMagazzinoPredef ,[IDCategoriaPredef] = @IDCategoriaPredef ,[IDUmPredef] = @IDUmPredef ,[verificaInsCodFiscale] = @verificaInsCodFiscale ,[verificaInsPiva] = @verificaInsPiva ,[PathCartellaFileAllegati] = @PathCartellaFileAllegati ,[NumFattPA] = @NumFattPA ,[GeneraBarcode] = @GeneraBarcode ,[CodContoEBanca] = @CodContoEBanca ,[CodContoUBanca] = @CodContoUBanca ,[CodContoECassa] = @CodContoECassa ,[CodContoUCassa] = @CodContoUCassa ,[PathCartellaAllegatiDoc] = @PathCartellaAllegatiDoc ,[CopiaFileInCartellaPredefinita] = @CopiaFileInCartellaPredefinita ,[UmPesoPredef] = @UmPesoPredef " &
              "WHERE IDAzienda = @IDAzienda "
        ' The same keys as the insert. Here @IDAzienda appears only in the WHERE clause, so it
        ' selects which rows change instead of setting a value.
        Dim parameters As New Dictionary(Of String, Object) From {
            {"@IDAzienda", intIDAziendaCorrente},
            {"@DBAttivaLogin", bitDBAttivaLogin},
            {"@PercRitAcconto", valPercRitAcconto},
            {"@AvvisaQtaInferiore", bitAvvisaQtaInferiore},
            {"@ListinoPredefVB", intListinoPredefVB},
            {"@AliquotaPredef", intIDCodIvaPredef},
            {"@IDContoAcq", intIDContoAcq},
            {"@IDContoVend", intIDContoVend},
            {"@IDContoServ", intIDIDContoServ},
            {"@IDNumPredefFV", intIDNumPredefFV},
            {"@IDNumPredefDDTV", intIDNumPredefDDTV},
            {"@IDNumPredefPREV", intIDNumPredefPREV},
            {"@IDNumPredefVB", intIDNumPredefVB},
            {"@IDNumPredefNC", intIDNumPredefNC},
            {"@IDNumPredefFC", intIDNumPredefFC},
            {"@IDNumPredefOrdV", intIDNumPredefOrdV},
            {"@IDNumPredefOrdAcq", intIDNumPredefOrdAcq},
            {"@NumDecPrezzo", intIDNumDecPrezzo},
            {"@NumDecQta", intIDNumDecQta},
            {"@NumDecTotaliDoc", intIDNumDecTotaliDoc},
            {"@NumListini", intIDNumListini},
            {"@IncrementaQtaInRigaDoc", bitIncrementaQtaInRigaDoc},
            {"@ProponiLottoScadImmediata", bitProponiLottoScadImmediata},
            {"@EcoContributo", bitEcoContributo},
            {"@NotaStampaPieDiPagFatt", strNotaStampaPieDiPagFatt},
            {"@NotaStampaNotaGenFatt", strNotaStampaNotaGenFatt},
            {"@NotaStampaPieDiPagFattProf", strNotaStampaPieDiPagFattProf},
            {"@NotaStampaNotaGenFattProf", strNotaStampaNotaGenFattProf},
            {"@NotaStampaPieDiPagDDT", strNotaStampaPieDiPagDDT},
            {"@NotaStampaNotaGenDDT", strNotaStampaNotaGenDDT},
            {"@NotaStampaPieDiPagPrev", strNotaStampaPieDiPagPrev},
            {"@NotaStampaNotaGenPrev", strNotaStampaNotaGenPrev},
            {"@NotaStampaPieDiPagNC", strNotaStampaPieDiPagNC},
            {"@NotaStampaNotaGenNC", strNotaStampaNotaGenNC},
            {"@NotaStampaPieDiPagOrdineVen", strNotaStampaPieDiPagOrdineVen},
            {"@NotaStampaNotaGenOrdineVen", strNotaStampaNotaGenOrdineVen},
            {"@NotaStampaPieDiPagOrdineAcq", strNotaStampaPieDiPagOrdineAcq},
            {"@NotaStampaNotaGenOrdineAcq", strNotaStampaNotaGenOrdineAcq},
            {"@NotaStampaPieDiPagVB", strNotaStampaPieDiPagVB},
            {"@NotaStampaNotaGenVB", strNotaStampaNotaGenVB},
            {"@MovimentaArticoloQtaZero", bitMovimentaArticoloQtaZero},
            {"@InFattcaricoInsPrzDaUltimaFatt", bitInFattcaricoInsPrzDaUltimaFatt},
            {"@ImpostazScontiDettArtNeiDoc", strImpostazScontiDettArtNeiDoc},
            {"@IDMagazzinoPredef", intIDMagPredef},
            {"@IDCategoriaPredef", intIDcategPredef},
            {"@IDUmPredef", intIDUMPredef},
            {"@verificaInsCodFiscale", bitverificaInsCodFiscale},
            {"@verificaInsPiva", bitverificaInsPiva},
            {"@PathCartellaFileAllegati", If(strPathFileAllegati = vbNullString, "", strPathFileAllegati)},
            {"@NumFattPA", If(strNumFattPA = vbNullString, "", strNumFattPA)},
            {"@CentriDiCosto", bitCentriDiCosto},
            {"@GeneraBarcode", bitGeneraBarcodeAutom},
            {"@CodContoEBanca", strCodContoEBanca},
            {"@CodContoUBanca", strCodContoUBanca},
            {"@CodContoECassa", strCodContoECassa},
            {"@CodContoUCassa", strCodContoUCassa},
            {"@PathCartellaAllegatiDoc", strPathCartellaallegatiDoc},
            {"@CopiaFileInCartellaPredefinita", bitCopiaFileAllegInCartella},
            {"@UmPesoPredef", strUMPesoPredef}
        }
        '----------------------------------
        Try
            ' One UPDATE statement, so either all matching rows for the company are changed or
            ' none are.
            cl._ExecuteNonQueryParam(sqlQuery, parameters, "")
        Catch ex As Exception
            ' As with the insert, the caller continues after the message without knowing the save
            ' failed.
            MessageBox.Show(String.Format("Errore in: SQL_ModificaTabParametri - {0}", ex.Message))
            Exit Sub
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the DBAttivaLogin switch, or False without reading it in three cases, checked in
    ''' this order. They are: DisabilitaPerSmart() returns True, TAB_PARAMETRI has no rows for any
    ''' company, or SQL_ContaNumRecord_AZIENDA reports 0. Only when all three pass does it call
    ''' SQL_PrimoIDAziendaRegistrato and then read the flag.
    ''' </summary>
    Public Function SQL_VerificaLoginAttivo() As Boolean
        ' Defaults to False, so a failed read is treated the same as login being switched off.
        Dim mVal As Boolean
        '-------------------------------------
        If DisabilitaPerSmart() = True Then Return False
        '-------------------------------------
        If ModSQL_TabParametri.SQL_ContaRecInTAB_PARAMETRI_(vbNullString) = 0 Then
            ' vbNullString removes the company filter from the count, so a single parameters row
            ' for any company is enough to carry on.
            Return False
        End If
        '-------------------------------------------------AGGIUNTO 20/02/2024
        'mPER EVITARE ERRORE IN CASO NON VI SIA SELEZIONATA L' AZIENDA (GENERA ERRORE AL LOGIN IN SMARTFIDO)
        If ModSQL_TabAZIENDA.SQL_ContaNumRecord_AZIENDA = 0 Then
            ' With no company registered the function stops here, before
            ' SQL_PrimoIDAziendaRegistrato and before the flag is read.
            Return False
        Else
            '--------------------------------------------------
            ModSQL_TabAZIENDA.SQL_PrimoIDAziendaRegistrato()
        End If
        '-------------------------------------------------
        Try
            ' This query has no WHERE clause and is not filtered by intIDAziendaCorrente. With
            ' rows for several companies, the value returned depends on the table contents and on
            ' cl.sqlScalar_bit.
            mVal = cl.sqlScalar_bit("SELECT DBAttivaLogin FROM TAB_PARAMETRI")
            Return mVal
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_VerificaLoginAttivo - {0}", ex.Message))
            Return mVal
        End Try
    End Function

    ''' <summary>
    ''' Reads any integer column of TAB_PARAMETRI named at run time. The name is wrapped in square
    ''' brackets and each ] inside it is doubled, the T-SQL way of quoting an identifier, so the
    ''' whole argument is read as one column name. "NumListini" gives SELECT [NumListini] FROM
    ''' TAB_PARAMETRI, and "a]b" becomes [a]]b].
    ''' </summary>
    Public Function SQL_ValoreIntabParametri(strNomeCampo As String) As Integer
        ' Assigned only after a successful read, so on failure the function returns the Integer
        ' default of 0.
        Dim intValoreRitorno As Integer
        Dim mVal = 0
        Dim sb2 As New StringBuilder
        '------------------------------------
        Dim Sql = "SELECT [" & Replace(strNomeCampo, "]", "]]") & "] FROM TAB_PARAMETRI "

        ' No company filter applies here, as in SQL_VerificaLoginAttivo. A name that is not a
        ' column makes SQL Server reject the query, and that error lands in the Catch with a 0
        ' result.
        Try
            mVal = cl._sqlScalar_int(Sql, Nothing)
            intValoreRitorno = mVal
            Return intValoreRitorno
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in: SQL_ValoreIntabParametri: {0} ", ex.Message))
            Return intValoreRitorno
        End Try
    End Function

End Module
