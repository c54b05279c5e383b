''' <summary>
''' Reads and maintains the AZIENDA company records and the TAB_PARAMETRI settings that go with
''' them. The lookups fetch one company's name, the current company's row, all companies, the number
''' of companies and the lowest and highest IDAzienda, and the update rewrites the row of the
''' company in intIDAziendaCorrente. Removing a company takes two separate calls, one per table. The
''' AZIENDA delete runs through _connectStringBelbeRel and the TAB_PARAMETRI delete through cl's
''' default connection, so if one fails the other table's row remains. Most errors are shown in a
''' MessageBox and replaced by an empty string, 0 or Nothing.
''' </summary>
Module ModSQL_TabAZIENDA

    ''' <summary>
    ''' Returns the Denominazione of intIDAzienda as read by cl.sqlScalar_str. On an error it
    ''' returns the empty string it started with.
    ''' </summary>
    Public Function SQL_NOmeAziendaCorrente(ByVal intIDAzienda As Integer) As String
        'serve per mostrare nella descrizione di GRIGLIA CONTATTI il nome dell'azienda corrente
        Dim strDenomAzienda As String = ""

        Dim strsql As String = "SELECT Denominazione FROM AZIENDA WHERE IDAzienda = '" & intIDAzienda & "'"

        Try

            strDenomAzienda = cl.sqlScalar_str(strsql)
            Return strDenomAzienda
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_NOmeAziendaCorrente " & vbCrLf & ex.Message)
            Return strDenomAzienda
        End Try
    End Function

    ''' <summary>
    ''' There is no Try here, so a database error reaches the caller. The query filters on
    ''' intIDAziendaCorrente, so the flag is read from the current company's TAB_PARAMETRI row
    ''' through cl.sqlScalar_bit.
    ''' </summary>
    Public Function SQL_VerifIcaMultiaziendaPerAziendaCorrente() As Boolean
        'serve a far verificare se da Avanzate è stata inserita l'attivazione della funzione DI MULTI AZIENDA CORRENTE

        Return cl.sqlScalar_bit("SELECT AttivaMultiAzienda FROM TAB_PARAMETRI WHERE IDAzienda = '" & intIDAziendaCorrente & "'")

    End Function

    Public Sub SQL_Elimina_InTabAZIENDA(ByVal intID As Integer)
        'serve per la FINESTRA GESTIONE AZIENDE - elimino dalla tab AZIENDA e dalla tab TAB_PARAMETRI

        Dim strsql As String = "DELETE FROM AZIENDA " & " WHERE IDAzienda = '" & intID & "'"

        Try
            ' Runs against the connection named by _connectStringBelbeRel, unlike the
            ' TAB_PARAMETRI delete below.
            cl._sql_comando(strsql, _connectStringBelbeRel)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Elimina_InTabAZIENDA " & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub SQL_Elimina_InTAB_PARAMETRI(ByVal intID As Integer)
        'serve per la FINESTRA GESTIONE AZIENDE - elimino dalla tab AZIENDA e dalla tab TAB_PARAMETRI

        Dim strsql As String = "DELETE FROM TAB_PARAMETRI " & " WHERE IDAzienda = '" & intID & "'"

        Try
            ' Uses cl's default connection, so it does not share a transaction with the AZIENDA
            ' delete.
            cl._sql_comando(strsql)
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Elimina_InTAB_PARAMETRI " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A database error returns 0, the same value as an empty table, so a zero count alone does not
    ''' prove that no companies exist.
    ''' </summary>
    Public Function SQL_ContaNumRecord_AZIENDA() As Integer
        'serve x vedere quaante aziende sono registrate all'interno della tabella AZIENDA

        Dim intNumRecord As Integer = 0

        Dim strsql As String = " SELECT COUNT(*) FROM AZIENDA"

        Try

            intNumRecord = cl._sqlScalar_int(strsql)
            Return intNumRecord

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_ContaNumRecord_AZIENDA " & vbCrLf & ex.Message)
            Return intNumRecord
        End Try

    End Function


    ''' <summary>
    ''' Loads only the row of intIDAziendaCorrente into a table named AZIENDA, so the ORDER BY has
    ''' one key value to sort. Nothing is returned on error, and callers must check for it.
    ''' </summary>
    Public Function DSAziendaCorrente() As DataSet
        Dim strSQL As String
        Dim builder As New System.Text.StringBuilder

        strSQL = "SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "' ORDER BY IDAzienda"
        Try
            Dim ds As New DataSet

            ds = cl._DataSet(strSQL, "AZIENDA")
            Return ds


        Catch ex As Exception
            MessageBox.Show("Errore in: DSAziendaCorrente " & vbCrLf & ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Selects every AZIENDA row with no filter and no ORDER BY, so the database decides the row
    ''' order. Nothing is returned on error.
    ''' </summary>
    Public Function DSAziende() As DataSet
        Dim strSQL As String
        Dim builder As New System.Text.StringBuilder


        'Costruisce la query passando le condizioni del FILTRO
        strSQL = "SELECT * FROM AZIENDA " & builder.ToString.Substring(0)
        Try
            Dim ds As New DataSet

            ds = cl._DataSet(strSQL, "AZIENDA")
            Return ds


        Catch ex As Exception
            MessageBox.Show("Errore in: DSAziende " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' MAX(IDAzienda) gives the highest stored ID. Example: with IDs 1, 3 and 7 it returns 7, while
    ''' SQL_ContaNumRecord_AZIENDA returns 3, so the two are not interchangeable once companies have
    ''' been deleted. A database error returns 0.
    ''' </summary>
    Public Function SQL_UltimoIDAziendaRegistrato() As Integer
        'serve x vedere quale è stato l'ultimo ID registrato all'interno della tabella AZIENDA
        Dim intID As Integer = 0

        Dim strsql As String = "SELECT MAX(IDAzienda) AS UltimoID FROM AZIENDA "
        Try
            intID = cl._sqlScalar_int(strsql)
            Return intID

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_ContaNumRecord_AZIENDA " & vbCrLf & ex.Message)
            Return intID
        End Try
    End Function
    ''' <summary>
    ''' MIN(IDAzienda) gives the lowest stored ID. Example: after company 1 is deleted from IDs 1, 3
    ''' and 7, it returns 3. A database error returns 0, which a caller setting the combo must not
    ''' take for a real company.
    ''' </summary>
    Public Function SQL_PrimoIDAziendaRegistrato() As Integer
        'serve per far settare al form SETTINGS il primo inserito se all'apertura il combo dell'azienda corrente è vuoto
        Dim builder As New System.Text.StringBuilder
        Dim intID As Integer = 0

        Dim strsql As String = "SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA "

        Try
            intID = cl._sqlScalar_int(strsql)
            Return intID

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_PrimoIDAziendaRegistrato " & vbCrLf & ex.Message)
            Return intID
        End Try
    End Function

    ''' <summary>
    ''' Rewrites all 43 data columns of one AZIENDA row. The target is always intIDAziendaCorrente,
    ''' not a parameter, so the company being edited must be made current first. Every column is
    ''' written, so a caller changing one field must pass the existing values for all the others.
    ''' </summary>
    Public Sub SQL_UPDATE_AZIENDA(ByVal strDenominazione As String, ByVal strTelefono1 As String, ByVal strTelefono2 As String,
  ByVal strFax As String, ByVal strEmail As String, ByVal strSitoWeb As String, ByVal strIndirizzo As String,
  ByVal strCittà As String, ByVal strProvincia As String, ByVal strCap As String, ByVal strIndirizzoSO As String,
  ByVal strCittàSO As String, ByVal strProvinciaSO As String, ByVal strCapSO As String, ByVal strTelefono1SO As String,
  ByVal strFaxSO As String, ByVal strIndirizzo_Sede2 As String, ByVal strCittà_Sede2 As String, ByVal strProvincia_Sede2 As String,
  ByVal strCap_Sede2 As String, ByVal strTelefono_Sede2 As String, ByVal strFax_Sede2 As String, ByVal strPartitaIVA As String,
  ByVal strCodiceFiscale As String, ByVal strNumCCIAA As String, ByVal strSettore As String, ByVal strAmministratore As String,
  ByVal intIDBancaPredef As Integer, ByVal strNomeBanca As String, ByVal strCodIBAN As String, ByVal strCodCIN As String,
  ByVal strCodABI As String, ByVal strCodCAB As String, ByVal strNumeroCC As String, ByVal strCodBIC As String,
  ByVal strHomebanking As String, ByVal strPathFileLogo As String, ByVal biIvaPerCassa As Boolean, ByVal strNazione As String,
  ByVal strCodStato As String, ByVal strCapitaleSociale As String, ByVal strPECAziendale As String, ByVal strCodAzienda As String)

        Dim strSql As String = "
            UPDATE AZIENDA 
            SET 
                [Denominazione] = @Denominazione,
                [Telefono1] = @Telefono1,
                [Telefono2] = @Telefono2,
                [Fax] = @Fax,
                [Email] = @Email,
                [SitoWeb] = @SitoWeb,
                [Indirizzo] = @Indirizzo,
                [Città] = @Città,
                [Provincia] = @Provincia,
                [Cap] = @Cap,
                [Nazione] = @Nazione,
                [CodStato] = @CodStato,
                [IndirizzoSO] = @IndirizzoSO,
                [CittàSO] = @CittàSO,
                [ProvinciaSO] = @ProvinciaSO,
                [CapSO] = @CapSO,
                [Telefono1SO] = @Telefono1SO,
                [FaxSO] = @FaxSO,
                [Indirizzo_Sede2] = @Indirizzo_Sede2,
                [Città_Sede2] = @Città_Sede2,
                [Provincia_Sede2] = @Provincia_Sede2,
                [Cap_Sede2] = @Cap_Sede2,
                [Telefono_Sede2] = @Telefono_Sede2,
                [Fax_Sede2] = @Fax_Sede2,
                [PartitaIVA] = @PartitaIVA,
                [CodiceFiscale] = @CodiceFiscale,
                [NumCCIAA] = @NumCCIAA,
                [Settore] = @Settore,
                [Amministratore] = @Amministratore,
                [IDBancaPredef] = @IDBancaPredef,
                [NomeBanca] = @NomeBanca,
                [CodIBAN] = @CodIBAN,
                [CodCIN] = @CodCIN,
                [CodABI] = @CodABI,
                [CodCAB] = @CodCAB,
                [NumeroCC] = @NumeroCC,
                [CodBIC] = @CodBIC,
                [Homebanking] = @Homebanking,
                [PathFileLogo] = @PathFileLogo,
                [IvaPerCassa] = @IvaPerCassa,
                [CapitaleSociale] = @CapitaleSociale,
                [PECAziendale] = @PECAziendale,
                [CodAzienda] = @CodAzienda  
            WHERE IDAzienda = @IDAzienda
        "

        ' IvaPerCassa goes in as a Boolean and IDBancaPredef as an Integer. Every other value is
        ' passed exactly as the string received.
        Dim param As New Dictionary(Of String, Object) From {
    {"@Denominazione", strDenominazione},
    {"@Telefono1", strTelefono1},
    {"@Telefono2", strTelefono2},
    {"@Fax", strFax},
    {"@Email", strEmail},
    {"@SitoWeb", strSitoWeb},
    {"@Indirizzo", strIndirizzo},
    {"@Città", strCittà},
    {"@Provincia", strProvincia},
    {"@Cap", strCap},
    {"@Nazione", strNazione},
    {"@CodStato", strCodStato},
    {"@IndirizzoSO", strIndirizzoSO},
    {"@CittàSO", strCittàSO},
    {"@ProvinciaSO", strProvinciaSO},
    {"@CapSO", strCapSO},
    {"@Telefono1SO", strTelefono1SO},
    {"@FaxSO", strFaxSO},
    {"@Indirizzo_Sede2", strIndirizzo_Sede2},
    {"@Città_Sede2", strCittà_Sede2},
    {"@Provincia_Sede2", strProvincia_Sede2},
    {"@Cap_Sede2", strCap_Sede2},
    {"@Telefono_Sede2", strTelefono_Sede2},
    {"@Fax_Sede2", strFax_Sede2},
    {"@PartitaIVA", strPartitaIVA},
    {"@CodiceFiscale", strCodiceFiscale},
    {"@NumCCIAA", strNumCCIAA},
    {"@Settore", strSettore},
    {"@Amministratore", strAmministratore},
    {"@IDBancaPredef", intIDBancaPredef},
    {"@NomeBanca", strNomeBanca},
    {"@CodIBAN", strCodIBAN},
    {"@CodCIN", strCodCIN},
    {"@CodABI", strCodABI},
    {"@CodCAB", strCodCAB},
    {"@NumeroCC", strNumeroCC},
    {"@CodBIC", strCodBIC},
    {"@Homebanking", strHomebanking},
    {"@PathFileLogo", strPathFileLogo},
    {"@IvaPerCassa", biIvaPerCassa},
    {"@CapitaleSociale", strCapitaleSociale},
    {"@PECAziendale", strPECAziendale},
    {"@CodAzienda", strCodAzienda},
    {"@IDAzienda", intIDAziendaCorrente}
}


        ' A failed update is reported only in the message box; the caller gets no return value or
        ' exception to react to.
        Try
            cl._ExecuteNonQueryParam(strSql, param)
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_UPDATE_AZIENDA " & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
