' Builds and runs SQL against the ARTICOLI table and two related tables, ARTICOLI_SINC_PSHOP and
' ARTICOLI_CLIENTE. Callers can count or list articles with a filter fragment they supply, read an
' article's weight and weight unit, insert a new article and get its identity back, update an
' existing article, and flag an article for e-commerce resynchronisation. The insert and update
' methods read two pieces of shared state from VariabiliGlobali: intIDAziendaCorrente, which is
' written into IDAzienda, and clUSB.USB_Serv_Backup_Active, which decides whether the colBACK
' column is part of the statement. Most methods catch exceptions, show a message box and return a
' default value. SQL_Registra_ARTICOLO has no handler, so its errors reach the caller.
Imports System.Data.SqlClient
Imports System.Text

Module ModSQL_ARTICOLI

    ''' <summary>
    ''' Acts only when _ServAttivoPrestaShop equals 1 and the article's PsECommerce bit reads True.
    ''' It then makes sure ARTICOLI_SINC_PSHOP marks the article with SincronizzaEComm = True. For
    ''' example, article 42 with PsECommerce set and no sync row gets a new row (True, 42). A later
    ''' call finds COUNT = 1 and takes the UPDATE path, which resets the flag to True after
    ''' something else has cleared it.
    ''' </summary>
    Public Sub ReimpStatoSincrPrestaShop(intIDArt As Integer)
        Try
            ' Any value other than exactly 1 skips the whole method silently, including the
            ' table-creation fallback.
            If _ServAttivoPrestaShop = 1 Then
                Dim bitStatoSync As Boolean = False
                ' The integer ID is placed inside a quoted literal, for example '42'. SQL Server
                ' converts it implicitly to compare it with the integer IDArticolo column.
                bitStatoSync = cl.sqlScalar_bit("SELECT PsECommerce FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'")

                If bitStatoSync = True Then

                    Dim strsql As String = ""

                    ' The count chooses between insert and update. If several rows exist for the
                    ' same article, the UPDATE path sets the flag on all of them.
                    Dim conta As Integer = cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM ARTICOLI_SINC_PSHOP WHERE IDArticolo = '" & intIDArt & "' ", Nothing)
                    If conta = 0 Then
                        ' This inner Try catches every exception from the INSERT. Those errors
                        ' show a message and never reach the outer SqlException handler below, so
                        ' only failures outside this block can trigger table creation.
                        Try
                            strsql = "INSERT INTO ARTICOLI_SINC_PSHOP ([SincronizzaEComm], [IDArticolo]) VALUES (@SincronizzaEComm, @IDArticolo) "
                            Dim Param As New Dictionary(Of String, Object) From {
                                {"@SincronizzaEComm", True},
                                {"@IDArticolo", intIDArt}
                            }
                            cl._ExecuteNonQueryParam(strsql, Param, "")
                        Catch ex As Exception
                            MessageBox.Show(String.Format("Errore: {0}", ex.Message))
                        End Try
                    Else

                        ' SQL Server converts the string 'True' to bit 1. The UPDATE therefore
                        ' sets the flag the same way the parameterised INSERT does with a Boolean.
                        strsql = "UPDATE ARTICOLI_SINC_PSHOP SET [SincronizzaEComm] = 'True' WHERE IDArticolo = '" & intIDArt & "' "
                        cl._sql_UpdateStatoSync(strsql)

                    End If

                End If
            End If
        Catch ex_1 As SqlException
            ' Reached on a SqlException from the reads or the update, for example when
            ' ARTICOLI_SINC_PSHOP does not exist yet. The message is shown before the existence
            ' check. The current article is not flagged in this call.
            MessageBox.Show("Errore: " & "SqlException " + ex_1.Message + vbCrLf + "Tabella ARTICOLI_SINC_PSHOP creata." + vbCrLf & " Riavviare il programma. ")
            ' The table is created only when verificaEsistTabellaInDB returns 0. It gets an
            ' identity ID and nullable IDArticolo and SincronizzaEComm columns, which is the shape
            ' the INSERT above expects.
            If verificaEsistTabellaInDB("ARTICOLI_SINC_PSHOP") = 0 Then
                Dim strsql2 As String = "CREATE TABLE ARTICOLI_SINC_PSHOP ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDArticolo] [int] NULL, [SincronizzaEComm] [bit] NULL); "
                Dim ds2 As New DataSet
                ' The CREATE TABLE text is sent through the same _DataSet call used for queries;
                ' here only the side effect on the database matters.
                ds2 = cl._DataSet(strsql2, "Information_SCHEMA.tables")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts ARTICOLI rows that match a caller-built condition. strCondizAND is appended verbatim,
    ''' so it must be empty or start with AND. For example, " AND IDcategorie = 3" produces "...
    ''' WHERE 1=1  AND IDcategorie = 3". Any exception shows a message and returns 0, which looks
    ''' the same as an empty match.
    ''' </summary>
    Public Function ContaNumRecord_Articoli(strCondizAND As String, Optional backupArtActive As Boolean = False) As Integer
        Dim intRigheTrovate As Integer
        Dim sbCondiz As New StringBuilder
        Try
            Dim str As String
            ' "1=1" is always true and lets every filter fragment begin with AND. An empty
            ' strCondizAND therefore counts the whole table.
            str = "SELECT COUNT(*) AS Count FROM ARTICOLI WHERE 1=1 " + strCondizAND
            intRigheTrovate = cl._sqlScalar_int(str, Nothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            intRigheTrovate = 0
        End Try
        Return intRigheTrovate
    End Function

    ''' <summary>
    ''' Returns every column of ARTICOLI ordered by Descrizione, as a DataSet whose table is named
    ''' "ARTICOLI". strcondizAND follows the same leading-AND convention as ContaNumRecord_Articoli.
    ''' On an exception dsArticoli is never assigned, so the function returns Nothing and callers
    ''' must check for it.
    ''' </summary>
    Public Function SQL_DSArticoli(strcondizAND As String, IntIDArticolo As Integer) As DataSet
        Dim dsArticoli As DataSet
        Dim str As String
        Dim strcondiz As New StringBuilder
        strcondiz.Append(strcondizAND)
        Try
            ' IDArticolo > '0' takes the place of the 1=1 anchor and matches every article with a
            ' positive ID. Substring(0) returns the whole string, so the filter goes in unchanged.
            str = "SELECT * " &
                     " FROM ARTICOLI" &
                     " WHERE IDArticolo > '0' " + strcondiz.ToString.Substring(0) &
                     " ORDER BY Descrizione"
            Dim dsArt As New DataSet
            dsArticoli = cl._DataSet(str, "ARTICOLI")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return dsArticoli
    End Function

    ''' <summary>
    ''' Writes the new description into every ARTICOLI_CLIENTE row that has this IDArticolo. If no
    ''' row matches, nothing changes and no error is raised. Errors are shown to the user and not
    ''' rethrown.
    ''' </summary>
    Public Sub UpdateDescrizioneArtInARTICOLI_CLIENTE(ByVal intIDArt As Integer, strDescrizione As String)
        Dim StrSQL As String
        StrSQL = "UPDATE ARTICOLI_CLIENTE " &
                " SET [Descrizione] = @Descrizione " &
                " WHERE IDArticolo = @IDArticolo"

        Try
            Dim Param As New Dictionary(Of String, Object) From
                                {
                                                            {"@Descrizione", strDescrizione},
                                                            {"@IDArticolo", intIDArt}
                                                            }
            cl._ExecuteNonQueryParam(StrSQL, Param, "")
        Catch ex As System.Exception
            MessageBox.Show($"{ex.Message + vbCrLf + " Errore in ModSQL_ARTICOLO "}")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the Peso column for one article through _sqlScalar_snl. After an exception it returns
    ''' 0, so callers cannot tell a zero weight from a failed read.
    ''' </summary>
    Public Function SQL_PesoArticolo(ByVal intidart As Integer) As Single
        Dim sngPeso As Single
        Try
            Dim strsql As String
            ' The ID is quoted in the same way as in ReimpStatoSincrPrestaShop and relies on the
            ' same implicit conversion.
            strsql = "SELECT Peso FROM ARTICOLI WHERE IDArticolo = '" & intidart & "'"
            sngPeso = cl._sqlScalar_snl(strsql, Nothing)
        Catch ex As System.Exception
            MessageBox.Show($"{ex.Message + vbCrLf + "Errore in ModSQL_ARTICOLI"}")
            sngPeso = 0
        End Try
        Return sngPeso
    End Function

    ''' <summary>
    ''' Reads UMPeso for one article and trims surrounding spaces, for example padding from a
    ''' fixed-width column. VB's Trim returns an empty string for Nothing, so the result is never
    ''' Nothing. On an exception it is also "".
    ''' </summary>
    Public Function SQL_UMPesoArticolo(ByVal intidart As Integer) As String
        Dim strUMPeso As String
        Try
            strUMPeso = Nothing
            Dim strsql As String
            strsql = "SELECT UMPeso FROM ARTICOLI WHERE IDArticolo = '" & intidart & "'"
            strUMPeso = Trim(cl.sqlScalar_str(strsql))
        Catch ex As System.Exception
            MessageBox.Show($"{ex.Message + vbCrLf + "Errore in ModSQL_ARTICOLI"}")
            strUMPeso = ""
        End Try
        Return strUMPeso
    End Function

    ''' <summary>
    ''' Inserts one ARTICOLI row and returns its new IDArticolo. All values are positional, and many
    ''' adjacent parameters share a type (Single discounts, Decimal dimensions), so swapped
    ''' arguments still compile and land in the wrong column. Three columns are set here rather than
    ''' from arguments: selezionato and ProdottoSfuso are always False, and IDAzienda comes from the
    ''' current company. There is no Try, so SQL errors propagate to the caller.
    ''' </summary>
    Public Function SQL_Registra_ARTICOLO(ByVal intIDTipologiaArt As Integer, ByVal strCodiceArticolo As String, ByVal strCodArticoloSost As String, ByVal strCodFornitore As String, ByVal intCategoria As Integer, ByVal strDescrizione As String, ByVal strUM As String,
                                          ByVal intIDCodiceIva As Integer, ByVal intIDFornitore As Integer, ByVal valPrezzoFornitore As Decimal, ByVal valPrezzoFornitoreIvato As Decimal, ByVal strBarcode As String,
                                          ByVal strNoteArticolo As String, ByVal valQtàMinima As Single, ByVal prodAssemblato As Boolean, ByVal strFinitura As String,
                                          ByVal strCodFinitura As String, ByVal strMisure As String, ByVal valProvvigione As Single,
                                          ByVal intIDContoAcquisti As Integer, ByVal intIDContoVendita As Integer, ByVal strCampoLibero1 As String, ByVal strCampoLibero2 As String, ByVal valEcoContributo As Decimal, ByVal valqtaDisponibile As Single,
                                          ByVal valsc1 As Single, ByVal valsc2 As Single, ByVal valsc3 As Single, ByVal strCodIva As String, ByVal valAliqIva As Decimal, ByVal valPeso As Decimal, ByVal strUMPeso As String, ByVal intIDTaglie As Integer,
                                          ByVal strNomeFIleIMg As String, ByVal valCostoEffettivo As Decimal, ByVal valImportoProvvigione As Decimal, ByVal bitSoggDetrFiscale As Boolean,
                                          ByVal bitScaricaPrzListinoConDetrFisc As Boolean, ByVal valPercDetrFiscale As Single, ByVal bitGestQtaPerConfezione As Boolean,
                                          ByVal valQtaPerConfezione As Single, ByVal bitAbilitaCalcMInFatt As Boolean, ByVal valMisuraMinimFatt As Single, ByVal strMarca As String,
                                          ByVal IntIDSottocategoria As Integer, ByVal strCollezione As String, ByVal strUltimoFornitore As String, ByVal intIDmagAssoc As Integer,
                                          ByVal valQtàRiordino As Single, ByVal valsc4 As Single, ByVal valsc5 As Single,
                                          ByVal valAltezza As Decimal, ByVal valLunghezza As Decimal, ByVal valProfondità As Decimal, ByVal valDiametro As Decimal, ByVal bitECommerce As Boolean, ByVal _colBack As Boolean, Optional ByVal strCodRDM As String = Nothing) As Integer

        Dim StrSQL As String
        Dim intIDArt As Integer
        Dim valCostoMedio As Decimal
        ' A new article's average cost starts equal to its supplier price; for example,
        ' PrezzoFornitore 12.50 gives CostoMedio 12.50. The update methods recompute this value
        ' from movements instead.
        valCostoMedio = valPrezzoFornitore
        Dim bitselez As Boolean = False
        Dim bitProdSfusoo As Boolean = False
        Dim Dscion As String = ""
        Dim strBackupCol As String = ""
        Dim strBackupVal As String = ""
        StrSQL = ""

        ' The colBACK column, its placeholder and its parameter at the Param.Add below all depend
        ' on this flag. All three must change together. A placeholder without a matching parameter
        ' makes SQL Server reject the statement for an undeclared variable.
        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then

            strBackupCol = ",[colBACK]"
            strBackupVal = ", @colBACK"

        End If

        ' The column list and the VALUES list are matched by position, so a column added or moved
        ' in one list must be mirrored in the other. strBackupCol and strBackupVal close both
        ' lists when backup is active. Dscion is appended after the closing parenthesis and is
        ' empty here.
        StrSQL = StrSQL & " INSERT INTO ARTICOLI " &
                      "([IDAzienda], [IDMagazzinoAssociato], [CodiceArticolo], [CodiceArtSostituito], [CodiceFornitore], [IDcategorie], [Descrizione], [UM], [UMPeso],[IDCodiceIva] ,[IDAnagraficaFornitore], [PrezzoFornitore], [EcoContributo], [CostoMedio], [Barcode], [NoteArticolo] ,[QtàMinima], [QtàDisponibile], [Assemblato], [selezionato], [ProdottoSfuso], [Finitura], [CodFinitura], [Misure]" &
                      ", [PsECommerce]" &
                      " ,[Provvigione], [Sc1Art], [Sc2Art], [Sc3Art], [IDContoAcquisti], [IDContoVendita], [CampoLibero1], [CampoLibero2] ,[PrezzoFornitoreIvato], [IDTipologiaArticolo], [AliquotaIva], [Peso], [IDTaglia], [NomeFileImmagine], [CostoEffettivo], [ImportoProvvigione] ,[SoggDetrFiscale], [PercDetrFiscale], [ScaricaPrzListinoConDetrFisc],[QtàPerConfezione],[GestQtaPerConfezione], [MisuraMinimFatt], [CalcPrzFInaleXMisuraMinFatt]" &
                      " ,[Marca],[CodRDM], [IDSottocategoria], [Collezione], [UltimoFornitore]" &
                      " ,[QtàRiordino], [Sc4Art], [Sc5Art]" &
                      ", [Altezza], [Lunghezza], [Profondità], [Diametro] " & strBackupCol & " ) " &
                      " VALUES (@IDAzienda, @IDMagazzinoAssociato, @CodiceArticolo, @CodiceArtSostituito, @CodiceFornitore, @IDcategorie, @Descrizione, @UM, " &
                      " @UMPeso, @IDCodiceIva, @IDAnagraficaFornitore, @PrezzoFornitore, @EcoContributo, @CostoMedio, @Barcode, @NoteArticolo, @QtàMinima, @QtàDisponibile, @Assemblato, @selezionato, @ProdottoSfuso, @Finitura, @CodFinitura, @Misure" &
                      ", @PsECommerce" &
                      ", @Provvigione, @Sc1Art, @Sc2Art, @Sc3Art, @IDContoAcquisti, @IDContoVendita, @CampoLibero1, @CampoLibero2, @PrezzoFornitoreIvato, @IDTipologiaArticolo, @AliquotaIva, @Peso, @IDTaglia, @NomeFileImmagine, @CostoEffettivo, @ImportoProvvigione, @SoggDetrFiscale, @PercDetrFiscale, @ScaricaPrzListinoConDetrFisc, @QtàPerConfezione, @GestQtaPerConfezione, @MisuraMinimFatt, @CalcPrzFInaleXMisuraMinFatt" &
                      ", @Marca, @CodRDM, @IDSottocategoria, @Collezione, @UltimoFornitore" &
                      ", @QtàRiordino, @Sc4Art, @Sc5Art" &
                      "," & " @Altezza, @Lunghezza, @Profondità, @Diametro " & strBackupVal & " ) " & Dscion

        ' Keys must match the placeholder names exactly; the dictionary's order does not follow
        ' the column list. CodiceArtSostituito, CodiceFornitore and NomeFileImmagine are replaced
        ' by "" whenever Len2 returns 0, so those columns get an empty string rather than NULL.
        ' The update methods map Nothing to DBNull instead.
        Dim Param As New Dictionary(Of String, Object) From
                         {{"@IDMagazzinoAssociato", intIDmagAssoc},
                          {"@PsECommerce", bitECommerce},
                        {"@QtàRiordino", valQtàRiordino},
                          {"@IDAzienda", VariabiliGlobali.intIDAziendaCorrente},
                          {"@CodiceArticolo", strCodiceArticolo},
                                        {"@CodiceArtSostituito", If(Len2(strCodArticoloSost) = 0, "", strCodArticoloSost)},
                                        {"@CodiceFornitore", If(Len2(strCodFornitore) = 0, "", strCodFornitore)},
                                        {"@IDcategorie", intCategoria},
                                        {"@Descrizione", strDescrizione},
                                        {"@Peso", valPeso},
                                        {"@UMPeso", strUMPeso},
                                        {"@UM", strUM},
                                        {"@Misure", strMisure},
                          {"@Altezza", valAltezza},
                          {"@Lunghezza", valLunghezza},
                          {"@Profondità", valProfondità},
                          {"@Diametro", valDiametro},
                                        {"@IDCodiceIva", intIDCodiceIva},
                                        {"@IDAnagraficaFornitore", intIDFornitore},
                                        {"@PrezzoFornitore", valPrezzoFornitore},
                                        {"@EcoContributo", valEcoContributo},
                                        {"@CostoMedio", valCostoMedio},
                                        {"@Barcode", strBarcode},
                                        {"@NoteArticolo", strNoteArticolo},
                                        {"@QtàMinima", valQtàMinima},
                                        {"@QtàDisponibile", valqtaDisponibile},
                                        {"@Assemblato", prodAssemblato},
                                        {"@selezionato", bitselez},
                                        {"@ProdottoSfuso", bitProdSfusoo},
                                        {"@Finitura", strFinitura},
                                        {"@CodFinitura", strCodFinitura},
                                        {"@Provvigione", valProvvigione},
                                        {"@Sc1Art", valsc1},
                                        {"@Sc2Art", valsc2},
                                        {"@Sc3Art", valsc3},
                          {"@Sc4Art", valsc4},
                          {"@Sc5Art", valsc5},
                                        {"@IDContoAcquisti", intIDContoAcquisti},
                                        {"@IDContoVendita", intIDContoVendita},
                                        {"@CampoLibero1", strCampoLibero1},
                                        {"@CampoLibero2", strCampoLibero2},
                                        {"@PrezzoFornitoreIvato", valPrezzoFornitoreIvato},
                                        {"@IDTipologiaArticolo", intIDTipologiaArt},
                                        {"@AliquotaIva", valAliqIva},
                                        {"@NomeFileImmagine", If(Len2(strNomeFIleIMg) = 0, "", strNomeFIleIMg)},
                                        {"@IDTaglia", intIDTaglie},
                                        {"@CostoEffettivo", valCostoEffettivo},
                                        {"@ImportoProvvigione", valImportoProvvigione},
                                        {"@SoggDetrFiscale", bitSoggDetrFiscale},
                                        {"@PercDetrFiscale", valPercDetrFiscale},
                                        {"@ScaricaPrzListinoConDetrFisc", bitScaricaPrzListinoConDetrFisc},
                                        {"@QtàPerConfezione", valQtaPerConfezione},
                                        {"@GestQtaPerConfezione", bitGestQtaPerConfezione},
                                        {"@MisuraMinimFatt", valMisuraMinimFatt},
                                        {"@CalcPrzFInaleXMisuraMinFatt", bitAbilitaCalcMInFatt},
                                        {"@Marca", strMarca},
                                        {"@IDSottocategoria", IntIDSottocategoria},
                                        {"@Collezione", strCollezione},
                                        {"@UltimoFornitore", strUltimoFornitore},
                                        {"@CodRDM", strCodRDM}
                                        }
        ' Added only under the same flag that put colBACK into both lists above, so the parameter
        ' set always matches the placeholders.
        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then
            Param.Add("@colBACK", _colBack)
        End If
        ' The new ID is read in the same batch as the insert, so another user's article
        ' inserted meanwhile is never returned.
        intIDArt = cl._ScalarIntParam(StrSQL & "; SELECT SCOPE_IDENTITY()", Param)

        Return intIDArt

    End Function

    ''' <summary>
    ''' Overwrites every listed column of the row whose IDArticolo equals intIDArt, so fields the
    ''' caller leaves at their defaults replace stored values. CostoMedio is not taken from the
    ''' caller; it is recomputed before writing. selezionato is reset to False on every save. Image
    ''' name and path are left untouched. QtàMinima is an Integer here but a Single in the insert,
    ''' so a fractional minimum cannot pass through this method.
    ''' </summary>
    Public Sub SQL_AggARTICOLI(ByVal intIDArt As Integer, ByVal intIDTipologiaArt As Integer, ByVal strCodiceArticolo As String, ByVal strCodArticoloSost As String, ByVal strCodFornitore As String, ByVal intCategoria As Integer, ByVal strDescrizione As String, ByVal strUM As String,
                             ByVal intIDCodiceIva As Integer, ByVal valPrezzoFornitore As Decimal, ByVal valPrezzoFornitoreIvato As Decimal, ByVal strBarcode As String,
                           ByVal strNoteArticolo As String, ByVal intQtàMinima As Integer, ByVal prodAssemblato As Boolean, ByVal bitProdottoSfuso As Boolean, ByVal strFinitura As String,
                           ByVal strCodFinitura As String, ByVal strMisure As String, ByVal valProvvigione As Single,
                           ByVal intIDContoAcquisti As Integer, ByVal intIDContoVendita As Integer, ByVal strCampoLibero1 As String, ByVal strCampoLibero2 As String, ByVal valEcoContributo As Decimal, ByVal strCodIva As String,
                                ByVal valSc1Art As Single, ByVal valSc2Art As Single, ByVal valSc3Art As Single, ByVal valAliqIva As Decimal, ByVal valPeso As Single, ByVal strUMPeso As String,
                                ByVal intIDTaglie As Integer, ByVal valCostoEffettivo As Decimal,
                                ByVal valImportoProvvigione As Decimal, ByVal bitSoggDetrFiscale As Boolean, ByVal bitScaricaPrzListinoConDetrFisc As Boolean, ByVal valPercDetrFiscale As Single, ByVal bitGestQtaPerConfezione As Boolean,
                                ByVal valQtaPerConfezione As Single, ByVal bitAbilitaCalcMInFatt As Boolean, ByVal valMisuraMinimFatt As Single, ByVal strMarca As String,
                                ByVal IntIDSottocategoria As Integer, ByVal strCollezione As String, ByVal strUltimoFornitore As String, ByVal intIDFornitore As Integer, ByVal intIDMagAssoc As Integer, ByVal valQtàRiordino As Single,
                                ByVal valSc4Art As Single, ByVal valSc5Art As Single, ByVal valAltezza As Decimal, ByVal valLunghezza As Decimal, ByVal valProfondità As Decimal, ByVal valDiametro As Decimal, ByVal bitECommerce As Boolean, ByVal _colBack As Boolean, Optional ByVal strCodRDM As String = Nothing)

        Dim StrSQL As String
        Dim valCostoMedio As Decimal
        Dim strlistId As String = Nothing
        ' The average purchase price is derived from stock movements by ModSQL_MOvimentazione on
        ' every save. Any CostoMedio value shown in the edit form therefore does not reach the
        ' database through this method.
        valCostoMedio = ModSQL_MOvimentazione.SQL_RicavaPrzMedioAcquisto(intIDArt, strlistId)
        Dim bitselez As Boolean = False
        ' When backup is inactive, strBackupCol stays Nothing. VB's & operator treats Nothing as
        ' an empty string, so the SET clause simply omits colBACK.
        Dim strBackupCol As String

        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then
            strBackupCol = ",[colBACK]= @colBACK "
        End If

        ' colBACK is inserted right after the first assignment, which is why its fragment starts
        ' with a comma. The single WHERE on IDArticolo means a nonexistent ID updates zero rows
        ' without an error.
        StrSQL = "UPDATE ARTICOLI " &
                 " SET [IDAzienda] = @IDAzienda " & strBackupCol &
                                 ",[CodiceArticolo]= @CodiceArticolo " &
                                 ",[CodiceArtSostituito] = @CodiceArtSostituito " &
                                 ",[CodiceFornitore] = @CodiceFornitore " &
                                 ",[IDcategorie] = @IDcategorie " &
                                 ",[Descrizione] = @Descrizione " &
                                 ",[UM] = @UM " &
                                 ",[UMPeso] = @UMPeso " &
                                 ",[IDCodiceIva] = @IDCodiceIva " &
                                 ",[PrezzoFornitore] = @PrezzoFornitore " &
                                 ",[EcoContributo] = @EcoContributo " &
                                 ",[CostoMedio] = @CostoMedio " &
                                 ",[Barcode] = @Barcode " &
                                 ",[NoteArticolo] = @NoteArticolo " &
                                 ",[QtàMinima] = @QtàMinima " &
                                 ",[QtàPerConfezione] = @QtàPerConfezione " &
                                 ",[GestQtaPerConfezione] = @GestQtaPerConfezione " &
                                 ",[MisuraMinimFatt] = @MisuraMinimFatt " &
                                 ",[CalcPrzFInaleXMisuraMinFatt] = @CalcPrzFInaleXMisuraMinFatt " &
                                 ",[Assemblato] = @Assemblato " &
                                 ",[selezionato] = @selezionato " &
                                 ",[ProdottoSfuso] = @ProdottoSfuso " &
                                 ",[Finitura] = @Finitura " &
                                 ",[CodFinitura] = @CodFinitura " &
                                 ",[Misure] = @Misure " &
                                 ",[Provvigione] = @Provvigione " &
                                 ",[IDContoAcquisti] = @IDContoAcquisti " &
                                 ",[IDContoVendita] = @IDContoVendita " &
                                 ",[CampoLibero1] = @CampoLibero1 " &
                                 ",[CampoLibero2] = @CampoLibero2 " &
                                 ",[PrezzoFornitoreIvato] = @PrezzoFornitoreIvato " &
                                 ",[IDTipologiaArticolo] = @IDTipologiaArticolo " &
                                 ",[Sc1Art] = @Sc1Art " &
                                 ",[Sc2Art] = @Sc2Art " &
                                 ",[Sc3Art] = @Sc3Art " &
                                 ",[Sc4Art] = @Sc4Art " &
                                 ",[Sc5Art] = @Sc5Art " &
                                 ",[AliquotaIva] = @AliquotaIva " &
                                 ",[Peso] = @Peso " &
                                 ",[IDTaglia] = @IDTaglia " &
                                 ",[CostoEffettivo] = @CostoEffettivo " &
                                 ",[ImportoProvvigione] = @ImportoProvvigione " &
                                 ",[SoggDetrFiscale] = @SoggDetrFiscale " &
                                 ",[ScaricaPrzListinoConDetrFisc] = @ScaricaPrzListinoConDetrFisc " &
                                 ",[PercDetrFiscale] = @PercDetrFiscale " &
                                 ",[Marca] = @Marca " &
                                 ",[IDSottocategoria] = @IDSottocategoria " &
                                 ",[Collezione] = @Collezione " &
                                 ",[UltimoFornitore] = @UltimoFornitore " &
                                 ",[IDAnagraficaFornitore] = @IDAnagraficaFornitore " &
                                 ",[IDMagazzinoAssociato] = @IDMagazzinoAssociato " &
                                 ",[QtàRiordino] = @QtàRiordino " &
                                 ",[Altezza] = @Altezza " &
                                 ",[Lunghezza] = @Lunghezza " &
                                 ",[Profondità] = @Profondità " &
                                 ",[Diametro] = @Diametro " &
                                 ",[PsECommerce] = @PsECommerce " &
                                 ",[CodRDM] = @CodRDM " &
                                 " WHERE IDArticolo = @IDArticolo "

        ' @colBACK is always in the dictionary, holding DBNull when backup is inactive, although
        ' its placeholder appears only when active. This differs from the insert, which adds the
        ' parameter conditionally. CodiceArtSostituito and CodiceFornitore become NULL when
        ' Nothing, whereas the insert stores "".
        Dim Param As New Dictionary(Of String, Object) From
                                 {{"@IDArticolo", intIDArt},
                                    {"@colBACK", If(VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True, _colBack, DBNull.Value)},
                                    {"@PsECommerce", bitECommerce},
                                       {"@QtàRiordino", valQtàRiordino},
                                       {"@IDAzienda", VariabiliGlobali.intIDAziendaCorrente},
                                       {"@IDMagazzinoAssociato", intIDMagAssoc},
                                       {"@CodiceArticolo", strCodiceArticolo},
                                      {"@CodiceArtSostituito", If(strCodArticoloSost Is Nothing, DBNull.Value, strCodArticoloSost)},
                                      {"@CodiceFornitore", If(strCodFornitore Is Nothing, DBNull.Value, strCodFornitore)},
                                       {"@IDcategorie", intCategoria},
                                       {"@Descrizione", strDescrizione},
                                       {"@UMPeso", strUMPeso},
                                       {"@Peso", valPeso},
                                       {"@UM", strUM},
                                       {"@Misure", strMisure},
                              {"@Altezza", valAltezza},
                              {"@Lunghezza", valLunghezza},
                              {"@Profondità", valProfondità},
                              {"@Diametro", valDiametro},
                                       {"@IDCodiceIva", intIDCodiceIva},
                                       {"@IDAnagraficaFornitore", intIDFornitore},
                                       {"@CodiceIva", strCodIva},
                                       {"@PrezzoFornitore", valPrezzoFornitore},
                                       {"@EcoContributo", valEcoContributo},
                                       {"@CostoMedio", valCostoMedio},
                                       {"@Barcode", strBarcode},
                                       {"@NoteArticolo", strNoteArticolo},
                                       {"@QtàMinima", intQtàMinima},
                                       {"@Assemblato", prodAssemblato},
                                       {"@selezionato", bitselez},
                                       {"@ProdottoSfuso", bitProdottoSfuso},
                                       {"@Finitura", strFinitura},
                                       {"@CodFinitura", strCodFinitura},
                                       {"@Provvigione", valProvvigione},
                                       {"@IDContoAcquisti", intIDContoAcquisti},
                                       {"@IDContoVendita", intIDContoVendita},
                                       {"@CampoLibero1", strCampoLibero1},
                                       {"@CampoLibero2", strCampoLibero2},
                                       {"@PrezzoFornitoreIvato", valPrezzoFornitoreIvato},
                                       {"@IDTipologiaArticolo", intIDTipologiaArt},
                                       {"@Sc1Art", valSc1Art},
                                       {"@Sc2Art", valSc2Art},
                                       {"@Sc3Art", valSc3Art},
                              {"@Sc4Art", valSc4Art},
                              {"@Sc5Art", valSc5Art},
                                       {"@AliquotaIva", valAliqIva},
                                       {"@IDTaglia", intIDTaglie},
                                       {"@CostoEffettivo", valCostoEffettivo},
                                       {"@ImportoProvvigione", valImportoProvvigione},
                                       {"@SoggDetrFiscale", bitSoggDetrFiscale},
                                       {"@PercDetrFiscale", valPercDetrFiscale},
                                       {"@ScaricaPrzListinoConDetrFisc", bitScaricaPrzListinoConDetrFisc},
                                       {"@QtàPerConfezione", valQtaPerConfezione},
                                       {"@GestQtaPerConfezione", bitGestQtaPerConfezione},
                                       {"@MisuraMinimFatt", valMisuraMinimFatt},
                                       {"@CalcPrzFInaleXMisuraMinFatt", bitAbilitaCalcMInFatt},
                                       {"@Marca", strMarca},
                                       {"@IDSottocategoria", IntIDSottocategoria},
                                       {"@Collezione", strCollezione},
                                       {"@UltimoFornitore", strUltimoFornitore},
                                            {"@CodRDM", strCodRDM}
                                            }

        ' Failures are shown in a message box and swallowed, so the caller cannot tell whether the
        ' row was updated.
        Try
            cl._ExecuteNonQueryParam(StrSQL, Param, "")
        Catch ex As System.Exception
            MessageBox.Show("Errore in: SQL_AggARTICOLI " & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same update as SQL_AggARTICOLI, with two differences: it also writes PathFileImmagine and
    ''' NomeFileImmagine, and it does not touch CodRDM. The extra strPathFileImmagine argument after
    ''' valPeso and strNomeFIleIMg after intIDTaglie shift every later position. A call cannot be
    ''' switched between the two methods without reordering its arguments.
    ''' </summary>
    Public Sub SQL_AggARTICOLI_back(ByVal intIDArt As Integer, ByVal intIDTipologiaArt As Integer, ByVal strCodiceArticolo As String, ByVal strCodArticoloSost As String, ByVal strCodFornitore As String, ByVal intCategoria As Integer, ByVal strDescrizione As String, ByVal strUM As String,
                               ByVal intIDCodiceIva As Integer, ByVal valPrezzoFornitore As Decimal, ByVal valPrezzoFornitoreIvato As Decimal, ByVal strBarcode As String,
                             ByVal strNoteArticolo As String, ByVal intQtàMinima As Integer, ByVal prodAssemblato As Boolean, ByVal bitProdottoSfuso As Boolean, ByVal strFinitura As String,
                             ByVal strCodFinitura As String, ByVal strMisure As String, ByVal valProvvigione As Single,
                             ByVal intIDContoAcquisti As Integer, ByVal intIDContoVendita As Integer, ByVal strCampoLibero1 As String, ByVal strCampoLibero2 As String, ByVal valEcoContributo As Decimal, ByVal strCodIva As String,
                                  ByVal valSc1Art As Single, ByVal valSc2Art As Single, ByVal valSc3Art As Single, ByVal valAliqIva As Decimal, ByVal valPeso As Single, ByVal strPathFileImmagine As String, ByVal strUMPeso As String,
                                  ByVal intIDTaglie As Integer, ByVal strNomeFIleIMg As String, ByVal valCostoEffettivo As Decimal,
                                  ByVal valImportoProvvigione As Decimal, ByVal bitSoggDetrFiscale As Boolean, ByVal bitScaricaPrzListinoConDetrFisc As Boolean, ByVal valPercDetrFiscale As Single, ByVal bitGestQtaPerConfezione As Boolean,
                                  ByVal valQtaPerConfezione As Single, ByVal bitAbilitaCalcMInFatt As Boolean, ByVal valMisuraMinimFatt As Single, ByVal strMarca As String,
                                  ByVal IntIDSottocategoria As Integer, ByVal strCollezione As String, ByVal strUltimoFornitore As String, ByVal intIDFornitore As Integer, ByVal intIDMagAssoc As Integer, ByVal valQtàRiordino As Single,
                                  ByVal valSc4Art As Single, ByVal valSc5Art As Single, ByVal valAltezza As Decimal, ByVal valLunghezza As Decimal, ByVal valProfondità As Decimal, ByVal valDiametro As Decimal, ByVal bitECommerce As Boolean, ByVal _colBack As Boolean)

        Dim StrSQL As String
        Dim valCostoMedio As Decimal
        Dim strlistId As String = Nothing
        ' As in SQL_AggARTICOLI, CostoMedio comes from the movement-based average purchase price,
        ' not from the caller.
        valCostoMedio = ModSQL_MOvimentazione.SQL_RicavaPrzMedioAcquisto(intIDArt, strlistId)
        Dim bitselez As Boolean = False
        Dim strBackupCol As String
        ' Left as Nothing when backup is inactive; & turns it into an empty fragment.
        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then
            strBackupCol = ",[colBACK]= @colBACK "
        End If

        ' Compared with SQL_AggARTICOLI, this SET list adds PathFileImmagine and NomeFileImmagine
        ' and has no CodRDM assignment. Every placeholder here needs a matching key in the
        ' dictionary below.
        StrSQL = "UPDATE ARTICOLI " &
                " SET [IDAzienda] = @IDAzienda " & strBackupCol &
                                ",[CodiceArticolo]= @CodiceArticolo " &
                                ",[CodiceArtSostituito] = @CodiceArtSostituito " &
                                ",[CodiceFornitore] = @CodiceFornitore " &
                                ",[IDcategorie] = @IDcategorie " &
                                ",[Descrizione] = @Descrizione " &
                                ",[UM] = @UM " &
                                 ",[UMPeso] = @UMPeso " &
                                ",[IDCodiceIva] = @IDCodiceIva " &
                                ",[PrezzoFornitore] = @PrezzoFornitore " &
                                ",[EcoContributo] = @EcoContributo " &
                                ",[CostoMedio] = @CostoMedio " &
                                ",[Barcode] = @Barcode " &
                                ",[NoteArticolo] = @NoteArticolo " &
                                ",[QtàMinima] = @QtàMinima " &
                                ",[QtàPerConfezione] = @QtàPerConfezione " &
                                ",[GestQtaPerConfezione] = @GestQtaPerConfezione " &
                                ",[MisuraMinimFatt] = @MisuraMinimFatt " &
                                ",[CalcPrzFInaleXMisuraMinFatt] = @CalcPrzFInaleXMisuraMinFatt " &
                                ",[Assemblato] = @Assemblato " &
                                ",[selezionato] = @selezionato " &
                                ",[ProdottoSfuso] = @ProdottoSfuso " &
                                ",[Finitura] = @Finitura " &
                                ",[CodFinitura] = @CodFinitura " &
                                ",[Misure] = @Misure " &
                                ",[Provvigione] = @Provvigione " &
                                ",[IDContoAcquisti] = @IDContoAcquisti " &
                                ",[IDContoVendita] = @IDContoVendita " &
                                ",[CampoLibero1] = @CampoLibero1 " &
                                ",[CampoLibero2] = @CampoLibero2 " &
                                ",[PrezzoFornitoreIvato] = @PrezzoFornitoreIvato " &
                                ",[IDTipologiaArticolo] = @IDTipologiaArticolo " &
                                ",[Sc1Art] = @Sc1Art " &
                                ",[Sc2Art] = @Sc2Art " &
                                ",[Sc3Art] = @Sc3Art " &
                                ",[Sc4Art] = @Sc4Art " &
                                ",[Sc5Art] = @Sc5Art " &
                                ",[AliquotaIva] = @AliquotaIva " &
                                ",[Peso] = @Peso " &
                                ",[PathFileImmagine] = @PathFileImmagine " &
                                ",[IDTaglia] = @IDTaglia " &
                                ",[NomeFileImmagine] = @NomeFileImmagine " &
                                ",[CostoEffettivo] = @CostoEffettivo " &
                                ",[ImportoProvvigione] = @ImportoProvvigione " &
                                ",[SoggDetrFiscale] = @SoggDetrFiscale " &
                                ",[ScaricaPrzListinoConDetrFisc] = @ScaricaPrzListinoConDetrFisc " &
                                ",[PercDetrFiscale] = @PercDetrFiscale " &
                                ",[Marca] = @Marca " &
                                ",[IDSottocategoria] = @IDSottocategoria " &
                                ",[Collezione] = @Collezione " &
                                ",[UltimoFornitore] = @UltimoFornitore " &
                                ",[IDAnagraficaFornitore] = @IDAnagraficaFornitore " &
                                ",[IDMagazzinoAssociato] = @IDMagazzinoAssociato " &
                                ",[QtàRiordino] = @QtàRiordino " &
                                ",[Altezza] = @Altezza " &
                                ",[Lunghezza] = @Lunghezza " &
                                ",[Profondità] = @Profondità " &
                                ",[Diametro] = @Diametro " &
                                ",[PsECommerce] = @PsECommerce " &
                                " WHERE IDArticolo = @IDArticolo "

        ' An empty or Nothing file name is stored as NULL, while the insert stores "" for it. A
        ' Nothing path also becomes NULL. @colBACK is present in every case and holds DBNull when
        ' backup is off.
        Dim Param As New Dictionary(Of String, Object) From
                                {{"@IDArticolo", intIDArt},
                                {"@colBACK", If(VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True, _colBack, DBNull.Value)},
                                {"@PsECommerce", bitECommerce},
                                   {"@QtàRiordino", valQtàRiordino},
                                   {"@IDAzienda", VariabiliGlobali.intIDAziendaCorrente},
                                   {"@IDMagazzinoAssociato", intIDMagAssoc},
                                   {"@CodiceArticolo", strCodiceArticolo},
                                      {"@CodiceArtSostituito", If(strCodArticoloSost Is Nothing, DBNull.Value, strCodArticoloSost)},
                                      {"@CodiceFornitore", If(strCodFornitore Is Nothing, DBNull.Value, strCodFornitore)},
                                   {"@IDcategorie", intCategoria},
                                   {"@Descrizione", strDescrizione},
                                       {"@UMPeso", strUMPeso},
                                       {"@Peso", valPeso},
                                   {"@UM", strUM},
                                   {"@Misure", strMisure},
                              {"@Altezza", valAltezza},
                              {"@Lunghezza", valLunghezza},
                              {"@Profondità", valProfondità},
                              {"@Diametro", valDiametro},
                                   {"@IDCodiceIva", intIDCodiceIva},
                                   {"@IDAnagraficaFornitore", intIDFornitore},
                                   {"@CodiceIva", strCodIva},
                                   {"@PrezzoFornitore", valPrezzoFornitore},
                                   {"@EcoContributo", valEcoContributo},
                                   {"@CostoMedio", valCostoMedio},
                                   {"@Barcode", strBarcode},
                                   {"@NoteArticolo", strNoteArticolo},
                                   {"@QtàMinima", intQtàMinima},
                                   {"@Assemblato", prodAssemblato},
                                   {"@selezionato", bitselez},
                                   {"@ProdottoSfuso", bitProdottoSfuso},
                                   {"@Finitura", strFinitura},
                                   {"@CodFinitura", strCodFinitura},
                                   {"@Provvigione", valProvvigione},
                                   {"@IDContoAcquisti", intIDContoAcquisti},
                                   {"@IDContoVendita", intIDContoVendita},
                                   {"@CampoLibero1", strCampoLibero1},
                                   {"@CampoLibero2", strCampoLibero2},
                                   {"@PrezzoFornitoreIvato", valPrezzoFornitoreIvato},
                                   {"@IDTipologiaArticolo", intIDTipologiaArt},
                                   {"@Sc1Art", valSc1Art},
                                   {"@Sc2Art", valSc2Art},
                                   {"@Sc3Art", valSc3Art},
                              {"@Sc4Art", valSc4Art},
                              {"@Sc5Art", valSc5Art},
                                   {"@AliquotaIva", valAliqIva},
                                   {"@PathFileImmagine", If(strPathFileImmagine Is Nothing, DBNull.Value, strPathFileImmagine)},
                                    {"@NomeFileImmagine", If(Not String.IsNullOrEmpty(strNomeFIleIMg), strNomeFIleIMg, DBNull.Value)},
                                   {"@IDTaglia", intIDTaglie},
                                   {"@CostoEffettivo", valCostoEffettivo},
                                   {"@ImportoProvvigione", valImportoProvvigione},
                                   {"@SoggDetrFiscale", bitSoggDetrFiscale},
                                   {"@PercDetrFiscale", valPercDetrFiscale},
                                   {"@ScaricaPrzListinoConDetrFisc", bitScaricaPrzListinoConDetrFisc},
                                   {"@QtàPerConfezione", valQtaPerConfezione},
                                   {"@GestQtaPerConfezione", bitGestQtaPerConfezione},
                                   {"@MisuraMinimFatt", valMisuraMinimFatt},
                                   {"@CalcPrzFInaleXMisuraMinFatt", bitAbilitaCalcMInFatt},
                                   {"@Marca", strMarca},
                                   {"@IDSottocategoria", IntIDSottocategoria},
                                   {"@Collezione", strCollezione},
                                   {"@UltimoFornitore", strUltimoFornitore}
                                        }
        ' Errors are shown and swallowed, exactly as in SQL_AggARTICOLI, so a failed save leaves
        ' the row unchanged with no signal to the caller.
        Try
            cl._ExecuteNonQueryParam(StrSQL, Param, "")
        Catch ex As System.Exception
            MessageBox.Show("Errore in: SQL_AggARTICOLI " & vbCrLf & ex.Message)
        End Try

    End Sub

End Module
