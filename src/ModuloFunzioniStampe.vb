Imports System.Data.SqlClient

Partial Module ModuloFunzioniStampe

    Dim strIBAN_Azienda As String
    Dim strFormattaz As String = RicavaFormattazioneNumeri(2, _TipoValuta())

    ''' <summary>
    ''' Returns the multi-line company header for the company intIDAzienda, with bank details taken
    ''' from the document intIDDocFattura when that document's type calls for them. Every non-empty
    ''' piece ends in a space, so the pieces can be joined with no separators. An empty or null
    ''' field adds nothing, because a Nothing string joins as "" in VB.
    ''' </summary>
    Public Function RecuperaDatiAzienda(ByVal intIDAzienda As Integer, ByVal intIDDocFattura As Integer) As String
        strIBAN_Azienda = vbNullString
        ' When the "BraraRen" report type is active, a separate layout builds the whole header and
        ' none of the code below runs.
        If _StampaTipoReport("BraraRen") = True Then
            RecuperaDatiAzienda = RecuperaDatiAzienda_BraraRen(intIDAzienda, intIDDocFattura)
            Exit Function
        End If

        Dim DatiAzienda As String
        ' The query selects the company row by its numeric ID written as a quoted literal. Every
        ' column read below must exist in AZIENDA, or Item throws.
        Dim strSQL As String = "SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAzienda & "'"
        Dim myConnection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim myAdapter As New SqlDataAdapter(strSQL, myConnection)
        Dim myDataset As New DataSet

        ' The connection is opened only for the Fill and closed straight after. The rows are then
        ' read from the disconnected DataSet.
        myConnection.Open()
        Try
            myAdapter.Fill(myDataset, "AZIENDA")
        Finally
            myConnection.Close()
        End Try

        Dim DesIndirizzo, desCAP, desCitta, desProvincia, DesTelefono1, DesTelefono2, DesFax, DesIndirizzoSO, _
            DesCAPSO, DesCittaSO, DesProvinciaSO, DesIndirizzoSedeOperativa2, DesCAPSedeOperativa2, DesCittaSedeOperativa2, DesProvinciaSedeOperativa2, DesEmail, DesCCIAA, _
            DesPartitaIVA, desCodFiscale, DesSitoWeb, DesCapitaleSociale As String

        ' These stay Nothing for document types that get no bank block. They then add nothing to
        ' the header, but the two " " separators around DesIBAN are still printed.
        Dim DesIBAN, DesBanca, DesBIC As String

        ' With no matching row the loop never runs and the function returns Nothing. With several
        ' rows, each pass overwrites the pieces and only the last row's text is returned.
        For i As Integer = 0 To myDataset.Tables(0).Rows.Count - 1
            ' Indirizzo is only tested for DBNull. An empty string therefore still yields a single
            ' space, unlike the fields below.
            DesIndirizzo = If(myDataset.Tables(0).Rows(i).Item("Indirizzo") Is System.DBNull.Value, vbNullString, myDataset.Tables(0).Rows(i).Item("Indirizzo") & " ")
            ' OrElse makes the DBNull test run first, so the comparison with "" is never made on a
            ' DBNull value. That comparison would throw.
            desCAP = If(((myDataset.Tables(0).Rows(i).Item("Cap") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Cap") = "")), vbNullString, myDataset.Tables(0).Rows(i).Item("Cap") & " ")
            desCitta = If(myDataset.Tables(0).Rows(i).Item("Città") Is System.DBNull.Value, vbNullString, myDataset.Tables(0).Rows(i).Item("Città") & " ")
            ' Province codes are trimmed and wrapped in brackets. For example, " MI " becomes
            ' "(MI) ".
            desProvincia = If(((myDataset.Tables(0).Rows(i).Item("Provincia") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Provincia") = "")), vbNullString, "(" & Trim(myDataset.Tables(0).Rows(i).Item("Provincia")) & ") ")
            DesTelefono1 = If(((myDataset.Tables(0).Rows(i).Item("Telefono1") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Telefono1") = "")), vbNullString, "Tel. " & Trim(myDataset.Tables(0).Rows(i).Item("Telefono1")) & " ")
            DesTelefono2 = If(((myDataset.Tables(0).Rows(i).Item("Telefono2") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Telefono2") = "")), vbNullString, "Tel. " & Trim(myDataset.Tables(0).Rows(i).Item("Telefono2")) & " ")
            DesFax = If(((myDataset.Tables(0).Rows(i).Item("Fax") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Fax") = "")), vbNullString, "Fax. " & Trim(myDataset.Tables(0).Rows(i).Item("Fax")) & " ")
            DesIndirizzoSO = If(((myDataset.Tables(0).Rows(i).Item("IndirizzoSO") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("IndirizzoSO") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("IndirizzoSO")) & " ")
            DesCAPSO = If(((myDataset.Tables(0).Rows(i).Item("CapSO") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("CapSO") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("CapSO")) & " ")
            DesCittaSO = If(((myDataset.Tables(0).Rows(i).Item("CittàSO") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("CittàSO") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("CittàSO")) & " ")
            DesProvinciaSO = If(((myDataset.Tables(0).Rows(i).Item("ProvinciaSO") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("ProvinciaSO") = "")), vbNullString, "(" & Trim(myDataset.Tables(0).Rows(i).Item("ProvinciaSO")) & ") ")
            DesIndirizzoSedeOperativa2 = If(((myDataset.Tables(0).Rows(i).Item("Indirizzo_Sede2") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Indirizzo_Sede2") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("Indirizzo_Sede2")) & " ")
            DesCAPSedeOperativa2 = If(((myDataset.Tables(0).Rows(i).Item("Cap_Sede2") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Cap_Sede2") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("Cap_Sede2")) & " ")
            DesCittaSedeOperativa2 = If(((myDataset.Tables(0).Rows(i).Item("Città_Sede2") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Città_Sede2") = "")), vbNullString, Trim(myDataset.Tables(0).Rows(i).Item("Città_Sede2")) & " ")
            DesProvinciaSedeOperativa2 = If(((myDataset.Tables(0).Rows(i).Item("Provincia_Sede2") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Provincia_Sede2") = "")), vbNullString, "(" & Trim(myDataset.Tables(0).Rows(i).Item("Provincia_Sede2")) & ") ")
            DesEmail = If(((myDataset.Tables(0).Rows(i).Item("Email") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("Email") = "")), vbNullString, "e-mail: " & Trim(myDataset.Tables(0).Rows(i).Item("Email")) & " ")
            DesCCIAA = If(((myDataset.Tables(0).Rows(i).Item("NumCCIAA") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("NumCCIAA") = "")), vbNullString, "REA/CCIAA: " & Trim(myDataset.Tables(0).Rows(i).Item("NumCCIAA")) & " ")
            ' The VAT number and tax code are checked with Len2 instead of comparing to "". When
            ' the FattAccEN option is checked, their Italian labels are replaced with English
            ' ones.
            If myDataset.Tables(0).Rows(i).Item("PartitaIVA") Is DBNull.Value OrElse Len2(myDataset.Tables(0).Rows(i).Item("PartitaIVA")) = 0 Then
                DesPartitaIVA = vbNullString
            Else
                DesPartitaIVA = "P.Iva: " & Trim(myDataset.Tables(0).Rows(i).Item("PartitaIVA")) & " "
                If _VisStatoCheckBox("FattAccEN", "") Then
                    DesPartitaIVA = DesPartitaIVA.Replace("P.Iva: ", "VAT number: ")
                End If
            End If
            If ((myDataset.Tables(0).Rows(i).Item("CodiceFiscale") Is System.DBNull.Value) OrElse (Len2(myDataset.Tables(0).Rows(i).Item("CodiceFiscale")) = 0)) Then
                desCodFiscale = vbNullString
            Else
                desCodFiscale = "Cod.Fiscale: " & Trim(myDataset.Tables(0).Rows(i).Item("CodiceFiscale")) & " "
                If _VisStatoCheckBox("FattAccEN", "") Then
                    desCodFiscale = desCodFiscale.Replace("Cod.Fiscale: ", "Fiscal Code: ")
                End If
            End If
            DesSitoWeb = If(((myDataset.Tables(0).Rows(i).Item("SitoWeb") Is System.DBNull.Value) OrElse (myDataset.Tables(0).Rows(i).Item("SitoWeb") = "")), vbNullString, "web: " & Trim(myDataset.Tables(0).Rows(i).Item("SitoWeb")) & " ")

            ' DesCapitaleSociale 
            If myDataset.Tables(0).Rows(i).Item("CapitaleSociale") Is System.DBNull.Value OrElse myDataset.Tables(0).Rows(i).Item("CapitaleSociale") = "" Then
                DesCapitaleSociale = vbNullString
            ElseIf myDataset.Tables(0).Rows(i).Item("CapitaleSociale").ToString = "0,00" Then
                DesCapitaleSociale = vbNullString
            Else
                DesCapitaleSociale = "Capitale sociale: " + Trim(myDataset.Tables(0).Rows(i).Item("CapitaleSociale")) + " "
            End If

            'Qui cerco l'iban della banca predefinita 
            Dim TipoDoc As Integer = cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDocFattura & "'", Nothing)
            'FATTURA, Note di debito, note di credito, Parcella
            If TipoDoc = 2 Or TipoDoc = 6 Or TipoDoc = 7 Or TipoDoc = 5 Or TipoDoc = 16 Then
                ' An IDBanca of 0 means the document names no bank. The query then falls back to
                ' the bank flagged Predefinito whose IDAnagrafica is 0.
                Dim intIDBanca As Integer = cl._sqlScalar_int("SELECT IDBanca FROM TabDocumenti WHERE IDDocumento = '" & intIDDocFattura & "'", Nothing)
                Dim myDatasetBanca As New DataSet
                Dim strSQLBanca As String
                If Not intIDBanca = 0 Then
                    strSQLBanca = "SELECT IBAN, BIC, NomeBanca FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'"
                Else
                    strSQLBanca = "SELECT IBAN, BIC, NomeBanca FROM TabBanche WHERE IDAnagrafica = '0' AND Predefinito = 'True'"
                End If
                myDatasetBanca = cl._DataSet(strSQLBanca, "TabBanche")
                ' If several bank rows come back, each overwrites the previous one, so the last
                ' row's values are printed.
                For i1 As Integer = 0 To myDatasetBanca.Tables(0).Rows.Count - 1
                    If myDatasetBanca.Tables(0).Rows(i1).Item("IBAN") Is DBNull.Value OrElse myDatasetBanca.Tables(0).Rows(i1).Item("IBAN") = "" Then
                        DesIBAN = vbNullString
                        strIBAN_Azienda = vbNullString
                    Else
                        DesIBAN = "IBAN: " & Trim(myDatasetBanca.Tables(0).Rows(i1).Item("IBAN"))
                        ' strIBAN_Azienda is module-level, so it keeps its value after this
                        ' function returns and can be read by other code in the module. It holds
                        ' the bare IBAN, followed by " - " and the bank name when a name is
                        ' present.
                        strIBAN_Azienda = Trim(myDatasetBanca.Tables(0).Rows(i1).Item("IBAN")).ToString 'funziona!
                    End If
                    If myDatasetBanca.Tables(0).Rows(i1).Item("NomeBanca") Is DBNull.Value OrElse myDatasetBanca.Tables(0).Rows(i1).Item("NomeBanca") = "" Then
                        DesBanca = vbNullString
                    Else
                        DesBanca = Trim(myDatasetBanca.Tables(0).Rows(i1).Item("NomeBanca"))
                        strIBAN_Azienda = strIBAN_Azienda & " - " & DesBanca
                    End If
                    If myDatasetBanca.Tables(0).Rows(i1).Item("BIC") Is DBNull.Value OrElse myDatasetBanca.Tables(0).Rows(i1).Item("BIC") = "" Then
                        DesBIC = vbNullString
                    Else
                        ' The leading "- " puts a dash between the IBAN and the BIC. For example,
                        ' "Banca X IBAN: AB12 - Swift: CD34".
                        DesBIC = "- Swift: " & Trim(myDatasetBanca.Tables(0).Rows(i1).Item("BIC"))
                    End If
                Next
            End If

            ' The layout depends on which addresses are filled. If the second operating office is
            ' empty, only the SO office line is printed. If instead the SO office is empty, only
            ' the second office line is printed. If both are filled, both lines are printed, SO
            ' first. Len returns 0 for a Nothing string, so unset pieces count as empty.
            If (Len(DesIndirizzoSedeOperativa2) = 0 And Len2(DesCittaSedeOperativa2) = 0 And Len2(DesProvinciaSedeOperativa2) = 0 And Len2(DesCAPSedeOperativa2) = 0) Then
                ' The line order is: main address; phones and fax; VAT, tax code and REA; web and
                ' e-mail; office address; bank, IBAN and BIC; share capital. Empty pieces still
                ' leave their line break, so blank lines can appear.
                DatiAzienda = DesIndirizzo & desCitta & desProvincia & desCAP & vbCrLf & DesTelefono1 & DesTelefono2 & DesFax & vbNewLine & _
                    DesPartitaIVA & desCodFiscale & DesCCIAA & vbNewLine & DesSitoWeb & DesEmail & vbNewLine & _
                     DesIndirizzoSO & DesCittaSO & DesProvinciaSO & DesCAPSO & vbNewLine & DesBanca & " " & DesIBAN & " " & DesBIC & vbNewLine & DesCapitaleSociale
            ElseIf Len(DesIndirizzoSO) = 0 And Len2(DesCittaSO) = 0 And Len2(DesProvinciaSO) = 0 And Len2(DesCAPSO) = 0 Then
                ' Same order as above, with the second operating office in place of the SO office.
                DatiAzienda = DesIndirizzo & desCitta & desProvincia & desCAP & vbCrLf & DesTelefono1 & DesTelefono2 & DesFax & vbNewLine & _
                    DesPartitaIVA & desCodFiscale & DesCCIAA & vbNewLine & DesSitoWeb & DesEmail & vbNewLine & _
                    DesIndirizzoSedeOperativa2 & DesCittaSedeOperativa2 & DesProvinciaSedeOperativa2 & DesCAPSedeOperativa2 & vbNewLine & DesBanca & " " & DesIBAN & " " & DesBIC & vbNewLine & DesCapitaleSociale
            Else
                ' Both office lines are printed, each ending in its own line break, before the
                ' bank line.
                DatiAzienda = DesIndirizzo & desCitta & desProvincia & desCAP & vbCrLf & DesTelefono1 & DesTelefono2 & DesFax & vbNewLine & _
                    DesPartitaIVA & desCodFiscale & DesCCIAA & vbNewLine & DesSitoWeb & DesEmail & vbNewLine & _
                     DesIndirizzoSO & DesCittaSO & DesProvinciaSO & DesCAPSO & vbNewLine & DesIndirizzoSedeOperativa2 & DesCittaSedeOperativa2 & DesProvinciaSedeOperativa2 & DesCAPSedeOperativa2 & vbNewLine & DesBanca & " " & DesIBAN & " " & DesBIC & vbNewLine & DesCapitaleSociale
            End If
        Next
        ' The result is the text built for the last company row, or Nothing when the company query
        ' returned no rows.
        RecuperaDatiAzienda = DatiAzienda
    End Function

End Module
