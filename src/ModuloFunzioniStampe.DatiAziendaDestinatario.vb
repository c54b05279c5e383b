Imports System.Text
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports ClosedXML.Excel
Imports StampeFatt
Imports GestModelliEmail.Mod_Mail
Imports ClosedXML

Partial Module ModuloFunzioniStampe

#Region "Aziende con più sedi"

    ''' <summary>
    ''' Builds the company header for one company and one document. Each non-empty column becomes a
    ''' labelled piece ending in a space, so pieces on the same line join with no extra separators;
    ''' for example Telefono1 "0123" and Fax "0456" give "Tel. 0123 Fax. 0456 ". The bank line uses
    ''' the document's own bank when the document has one and the company's default account
    ''' otherwise.
    ''' </summary>
    Public Function RecuperaDatiAzienda_BraraRen(ByVal intIDAzienda As Integer, ByVal intIDDocFattura As Integer) As String

        Dim strCBraraRen As String
        Dim strNome, strIndirizzo, strCap, strCitta, strProvincia, strTelefono1, strTelefono2, strFax As String
        Dim strIndirizzoSede As String, strCAPSede As String, strLocalitaSede As String, strProvinciaSede As String
        Dim strIndirizzoSede2 As String, strCAPSede2 As String, strLocalitaSede2 As String, strProvinciaSede2 As String
        Dim strPartitaIVA, strEMail, strSitoWeb, strCF, strNumCCIAA As String
        Dim strIBAN As String, strSWIFT As String, strBanca As String

        'Apertura del database
        Dim sSQL As String = "SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAzienda & "'"
        Dim SSQLconnection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim daa As New SqlDataAdapter(sSQL, SSQLconnection)
        Dim dta As New DataSet
        SSQLconnection.Open()
        daa.Fill(dta, "AZIENDA")
        SSQLconnection.Close()

        ' With a unique IDAzienda this runs once; if several rows match, each pass overwrites
        ' strCBraraRen, so the last row wins.
        For i As Integer = 0 To dta.Tables(0).Rows.Count - 1

            ' Indirizzo and Città are checked only for DBNull, so an empty string is kept and
            ' still adds its trailing space.
            If (dta.Tables(0).Rows(i).Item("Indirizzo") Is DBNull.Value) Then
                strIndirizzo = Nothing
            Else
                strIndirizzo = dta.Tables(0).Rows(i).Item("Indirizzo") & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Cap") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Cap") = "" Then
                strCap = Nothing
            Else
                strCap = dta.Tables(0).Rows(i).Item("Cap") & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Città") Is DBNull.Value) Then
                strCitta = Nothing
            Else
                strCitta = dta.Tables(0).Rows(i).Item("Città") & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Provincia") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Provincia") = "" Then
                strProvincia = Nothing
            Else
                strProvincia = "(" & Trim(dta.Tables(0).Rows(i).Item("Provincia")) & ") "
            End If

            If (dta.Tables(0).Rows(i).Item("Telefono1") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Telefono1") = "" Then
                strTelefono1 = Nothing
            Else
                strTelefono1 = "Tel. " & Trim(dta.Tables(0).Rows(i).Item("Telefono1")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Telefono2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Telefono2") = "" Then
                strTelefono2 = Nothing
            Else
                strTelefono2 = "Tel. " & Trim(dta.Tables(0).Rows(i).Item("Telefono2")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Fax") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Fax") = "" Then
                strFax = Nothing
            Else
                strFax = "Fax. " & Trim(dta.Tables(0).Rows(i).Item("Fax")) & " "
            End If

            ' SO and Sede2 fields are trimmed and end in a space, so the four pieces of each
            ' address join into one line, for example "Via X 1 Milano (MI) 20100 ".
            If (dta.Tables(0).Rows(i).Item("IndirizzoSO") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("IndirizzoSO") = "" Then
                strIndirizzoSede = Nothing
            Else
                strIndirizzoSede = Trim(dta.Tables(0).Rows(i).Item("IndirizzoSO")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("CapSO") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("CapSO") = "" Then
                strCAPSede = Nothing
            Else
                strCAPSede = Trim(dta.Tables(0).Rows(i).Item("CapSO")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("CittàSO") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("CittàSO") = "" Then
                strLocalitaSede = Nothing
            Else
                strLocalitaSede = Trim(dta.Tables(0).Rows(i).Item("CittàSO")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("ProvinciaSO") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("ProvinciaSO") = "" Then
                strProvinciaSede = Nothing
            Else
                strProvinciaSede = "(" & Trim(dta.Tables(0).Rows(i).Item("ProvinciaSO")) & ") "
            End If

            If (dta.Tables(0).Rows(i).Item("Indirizzo_Sede2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Indirizzo_Sede2") = "" Then
                strIndirizzoSede2 = Nothing
            Else
                strIndirizzoSede2 = Trim(dta.Tables(0).Rows(i).Item("Indirizzo_Sede2")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Cap_Sede2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Cap_Sede2") = "" Then
                strCAPSede2 = Nothing
            Else
                strCAPSede2 = Trim(dta.Tables(0).Rows(i).Item("Cap_Sede2")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Città_Sede2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Città_Sede2") = "" Then
                strLocalitaSede2 = Nothing
            Else
                strLocalitaSede2 = Trim(dta.Tables(0).Rows(i).Item("Città_Sede2")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Provincia_Sede2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Provincia_Sede2") = "" Then
                strProvinciaSede2 = Nothing
            Else
                strProvinciaSede2 = "(" & Trim(dta.Tables(0).Rows(i).Item("Provincia_Sede2")) & ") "
            End If

            If (dta.Tables(0).Rows(i).Item("PartitaIVA") Is DBNull.Value) OrElse VerificaLunghezzaNulla.Len2(dta.Tables(0).Rows(i).Item("PartitaIVA")) = 0 Then
                strPartitaIVA = Nothing
            Else
                strPartitaIVA = "P.Iva: " & Trim(dta.Tables(0).Rows(i).Item("PartitaIVA")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("SitoWeb") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("SitoWeb") = "" Then
                strSitoWeb = Nothing
            Else
                strSitoWeb = " web: " & Trim(dta.Tables(0).Rows(i).Item("SitoWeb")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("Email") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Email") = "" Then
                strEMail = Nothing
            Else
                strEMail = "e-mail: " & Trim(dta.Tables(0).Rows(i).Item("Email")) & " "
            End If

            If (dta.Tables(0).Rows(i).Item("NumCCIAA") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("NumCCIAA") = "" Then
                strNumCCIAA = Nothing
            Else
                ' NumCCIAA gets no label and no trailing space, so it is printed directly between
                ' the VAT piece and the tax-code piece on the same line.
                strNumCCIAA = Trim(dta.Tables(0).Rows(i).Item("NumCCIAA"))
            End If

            '*********** BANCA modifica Destinaz. pagamento ************

            Dim dtt As New DataSet
            ' Reads the document so that its IDBanca, when set, can replace the company's default
            ' account on the printed bank line.
            dtt = VariabiliGlobali.cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDDocFattura & "'", "TabDocumenti")

            For j As Integer = 0 To dtt.Tables(0).Rows.Count - 1
                ' With no IDBanca on the document, the company's own CodIBAN, NomeBanca and CodBIC
                ' are used; otherwise the account comes from TabBanche.
                If VerificaLunghezzaNulla.Len2(dtt.Tables(0).Rows(j).Item("IDBanca")) = 0 Or dtt.Tables(0).Rows(j).Item("IDBanca") Is DBNull.Value Then
                    'Varibili disponibili per stampe sia fatture che ordini:      

                    If (dta.Tables(0).Rows(i).Item("CodIBAN") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("CodIBAN") = "" Then
                        strIBAN = Nothing
                    Else
                        strIBAN = "IBAN: " & Trim(dta.Tables(0).Rows(i).Item("CodIBAN"))
                        ' strIBAN_Azienda stores the bare IBAN without the "IBAN: " label, and the
                        ' bank name is then appended after " - ", so IBAN X and bank Y give "X -
                        ' Y".
                        strIBAN_Azienda = Trim(dta.Tables(0).Rows(i).Item("CodIBAN")).ToString
                    End If

                    If (dta.Tables(0).Rows(i).Item("NomeBanca") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("NomeBanca") = "" Then
                        strBanca = Nothing
                    Else
                        strBanca = Trim(dta.Tables(0).Rows(i).Item("NomeBanca"))
                        strIBAN_Azienda = strIBAN_Azienda & " - " & strBanca
                    End If


                    If (dta.Tables(0).Rows(i).Item("CodBIC") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("CodBIC") = "" Then
                        strSWIFT = Nothing
                    Else
                        strSWIFT = "- Swift: " & Trim(dta.Tables(0).Rows(i).Item("CodBIC"))
                    End If
                Else
                    ' The TabBanche row supplies IBAN, NomeBanca and BIC with the same labels as
                    ' the company default, so the printed line has the same shape whichever source
                    ' is used.
                    Dim intIDBanca As Integer = dtt.Tables(0).Rows(j).Item("IDBanca")
                    Dim dtAnag As New DataSet
                    dtAnag = VariabiliGlobali.cl._DataSet("SELECT * FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'", "TabBanche")

                    ' If no TabBanche row matches, strIBAN, strBanca and strSWIFT keep their
                    ' earlier values (Nothing on the first pass), and the bank line prints only
                    ' its two separating spaces.
                    For k As Integer = 0 To dtAnag.Tables(0).Rows.Count - 1

                        If (dtAnag.Tables(0).Rows(k).Item("IBAN") Is DBNull.Value) OrElse dtAnag.Tables(0).Rows(k).Item("IBAN") = "" Then
                            strIBAN = Nothing
                        Else
                            strIBAN = "IBAN: " & Trim(dtAnag.Tables(0).Rows(k).Item("IBAN"))
                            strIBAN_Azienda = Trim(dtAnag.Tables(0).Rows(k).Item("IBAN")).ToString
                        End If

                        If (dtAnag.Tables(0).Rows(k).Item("NomeBanca") Is DBNull.Value) OrElse dtAnag.Tables(0).Rows(k).Item("NomeBanca") = "" Then
                            strBanca = Nothing
                        Else
                            strBanca = Trim(dtAnag.Tables(0).Rows(k).Item("NomeBanca"))
                            strIBAN_Azienda = strIBAN_Azienda & " - " & strBanca
                        End If


                        If (dtAnag.Tables(0).Rows(k).Item("BIC") Is DBNull.Value) OrElse dtAnag.Tables(0).Rows(k).Item("BIC") = "" Then
                            strSWIFT = Nothing
                        Else
                            strSWIFT = "- Swift: " & Trim(dtAnag.Tables(0).Rows(k).Item("BIC"))
                        End If
                    Next
                End If
            Next

            If (dta.Tables(0).Rows(i).Item("CodiceFiscale") Is DBNull.Value) OrElse VerificaLunghezzaNulla.Len2(dta.Tables(0).Rows(i).Item("CodiceFiscale")) = 0 Then
                strCF = Nothing
            Else
                strCF = "Codice Fiscale: " & Trim(dta.Tables(0).Rows(i).Item("CodiceFiscale")) & " "
            End If

            ' Chooses the layout from which address lines are present. With no Sede2 data, only
            ' the SO line is printed; with no SO data, only the Sede2 line is; with both, both
            ' appear. When both are empty the first case applies, leaving an empty line where the
            ' SO address would be.
            If Len(strIndirizzoSede2) = 0 And VerificaLunghezzaNulla.Len2(strLocalitaSede2) = 0 And VerificaLunghezzaNulla.Len2(strProvinciaSede2) = 0 And VerificaLunghezzaNulla.Len2(strCAPSede2) = 0 Then

                ' Six lines: main address, phones and fax, tax and registry numbers, web and
                ' e-mail, the SO address, then bank name, IBAN and SWIFT, for example "Y IBAN: X -
                ' Swift: Z".
                strCBraraRen =
           strIndirizzo & strCitta & strProvincia & strCap & vbNewLine &
           strTelefono1 & strTelefono2 & strFax & vbNewLine &
           strPartitaIVA & strNumCCIAA & strCF & vbNewLine &
           strSitoWeb & strEMail & vbNewLine &
           strIndirizzoSede & strLocalitaSede & strProvinciaSede & strCAPSede & vbNewLine &
           strBanca & " " & strIBAN & " " & strSWIFT

            ElseIf Len(strIndirizzoSede) = 0 And VerificaLunghezzaNulla.Len2(strLocalitaSede) = 0 And VerificaLunghezzaNulla.Len2(strProvinciaSede) = 0 And VerificaLunghezzaNulla.Len2(strCAPSede) = 0 Then

                strCBraraRen =
                strIndirizzo & strCitta & strProvincia & strCap & vbNewLine &
                strTelefono1 & strTelefono2 & strFax & vbNewLine &
                strPartitaIVA & strNumCCIAA & strCF & vbNewLine &
                strSitoWeb & strEMail & vbNewLine &
                strIndirizzoSede2 & strLocalitaSede2 & strProvinciaSede2 & strCAPSede2 & vbNewLine &
         strBanca & " " & strIBAN & " " & strSWIFT

            Else

                ' Seven lines, because both the SO and the Sede2 addresses are printed, one under
                ' the other, before the bank line.
                strCBraraRen =
                strIndirizzo & strCitta & strProvincia & strCap & vbNewLine &
                strTelefono1 & strTelefono2 & strFax & vbNewLine &
                strPartitaIVA & strNumCCIAA & strCF & vbNewLine &
                strSitoWeb & strEMail & vbNewLine &
                strIndirizzoSede & strLocalitaSede & strProvinciaSede & strCAPSede & vbNewLine &
                strIndirizzoSede2 & strLocalitaSede2 & strProvinciaSede2 & strCAPSede2 & vbNewLine &
                strBanca & " " & strIBAN & " " & strSWIFT

            End If

        Next

        ' Returns Nothing when AZIENDA has no row for intIDAzienda, because strCBraraRen is only
        ' assigned inside the loop.
        Return strCBraraRen

    End Function
#End Region

#Region "Informazioni sul destinatario"

    ''' <summary>
    ''' Builds the customer block of a document from its TabDocumenti row, with phone and fax taken
    ''' from the customer's ANAGRAFICA record. The lines are: the name (optionally with the customer
    ''' code), the address, "CAP   City (PR) Country", the VAT and tax codes, then an optional
    ''' phone/fax line and, last, an optional agent-code line.
    ''' </summary>
    Public Function RecuperaDestinatario(ByVal intIDDoc As Integer) As String

        Dim strDestinatario As String
        Dim stNom, strInd, strCap, strCit, strPro, strPaese, strCodFisc, strPartita, strTelefono, strFax As String
        Dim strCodiceAgente As String, intIDAgente As Integer, intIDAnagrafica As Integer, strCodiceCliente As String, strTelefonoCli As String, strFaxCLi As String
        Dim strTelFax As String
        ' Collects the trailing agent-code line, which is always placed at the very end of the
        ' block, after the phone and fax line.
        Dim vsInfoDestinatario As New StringBuilder

        Dim sSQL As String = "SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'" & "ORDER BY IDDocumento"
        Dim SSQLconnection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim daa As New SqlDataAdapter(sSQL, SSQLconnection)
        Dim dta As New DataSet
        SSQLconnection.Open()
        daa.Fill(dta, "TabDocumenti")
        SSQLconnection.Close()

        For i As Integer = 0 To dta.Tables(0).Rows.Count - 1

            ' Unlike the company header, these pieces have no labels or trailing spaces;
            ' Indirizzo, Cap and Città are copied untrimmed, and only DBNull becomes Nothing.
            If (dta.Tables(0).Rows(i).Item("Indirizzo") Is DBNull.Value) Then
                strInd = Nothing
            Else
                strInd = dta.Tables(0).Rows(i).Item("Indirizzo")
            End If

            If (dta.Tables(0).Rows(i).Item("Cap") Is DBNull.Value) Then
                strCap = Nothing
            Else
                strCap = dta.Tables(0).Rows(i).Item("Cap")
            End If

            If (dta.Tables(0).Rows(i).Item("Città") Is DBNull.Value) Then
                strCit = Nothing
            Else
                strCit = dta.Tables(0).Rows(i).Item("Città")
            End If

            If (dta.Tables(0).Rows(i).Item("Provincia") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Provincia") = "" Then
                strPro = Nothing
            Else
                strPro = "(" & Trim(dta.Tables(0).Rows(i).Item("Provincia")) & ")"
            End If

            If (dta.Tables(0).Rows(i).Item("CodiceFiscale") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("CodiceFiscale") = "" Then
                strPartita = Nothing
            Else
                ' The label has two spaces after the colon; the Replace below must match it
                ' exactly to swap in the English label when the FattAccEN option is on.
                strCodFisc = "C.F:  " & Trim(dta.Tables(0).Rows(i).Item("CodiceFiscale"))
                If Mod_CreaFileConfig._VisStatoCheckBox("FattAccEN", "") Then strCodFisc = strCodFisc.Replace("C.F:  ", "Fiscal Code: ")
            End If

            If (dta.Tables(0).Rows(i).Item("Piva") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Piva") = "" Then
                strPartita = Nothing
            Else
                strPartita = "P.Iva: " & Trim(dta.Tables(0).Rows(i).Item("Piva"))
                ' When FattAccEN is on, "P.Iva: 123" becomes "VAT number: 123"; the Italian label
                ' is built first and then replaced.
                If Mod_CreaFileConfig._VisStatoCheckBox("FattAccEN", "") Then strPartita = strPartita.Replace("P.Iva: ", "VAT number: ")
            End If

            ' A null Nazione becomes Nothing; otherwise the country is printed as stored, after
            ' the province.
            If dta.Tables(0).Rows(i).Item("Nazione") Is DBNull.Value Then strPaese = Nothing Else strPaese = dta.Tables(0).Rows(i).Item("Nazione")

            ' The agent code is printed only when _StampaCodiceAgenteInFattura is on and
            ' opzReportFattAccPA is off; an IDAgente of 0 or null counts as no agent.
            If Mod_CreaFileConfigStampe._StampaCodiceAgenteInFattura() And Not Mod_CreaFileConfig._VisStatoCheckBox("opzReportFattAccPA", "") Then
                If (dta.Tables(0).Rows(i).Item("IDAgente") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("IDAgente") = 0 Then
                    intIDAgente = Nothing
                    strCodiceAgente = Nothing
                Else
                    intIDAgente = dta.Tables(0).Rows(i).Item("IDAgente")
                    ' The agent's code is read from ANAGRAFICA with IDAgente as the IDAnagrafica
                    ' key, and it is added as a new line "Cod. Agente:..." only when non-empty.
                    strCodiceAgente = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAgente & "' "))
                    If VerificaLunghezzaNulla.Len2(strCodiceAgente) > 0 Then
                        vsInfoDestinatario.Append(vbNewLine & "Cod. Agente:" & strCodiceAgente)
                    End If
                End If
            Else
                strCodiceAgente = Nothing
            End If

            If (dta.Tables(0).Rows(i).Item("RagSociale_Nominativo") Is DBNull.Value) Then
                stNom = Nothing
            Else
                stNom = dta.Tables(0).Rows(i).Item("RagSociale_Nominativo")
            End If

            '*************************Aggiunto 24/10/2019 - gestione info anagrafica sul destinatario*************************
            intIDAnagrafica = dta.Tables(0).Rows(i).Item("IDAnagrafica")

            ' When opzStampaCodiceCliente is on, the customer code is appended to the name, so
            ' name N with code C01 becomes "N - Cod. Cliente:C01".
            If Mod_CreaFileConfig._VisStatoCheckBox("opzStampaCodiceCliente", "") Then
                strCodiceCliente = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Codice FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagrafica & "' "))
                If VerificaLunghezzaNulla.Len2(strCodiceCliente) > 0 Then
                    stNom = stNom & " - Cod. Cliente:" & strCodiceCliente
                End If
            End If

            ' Phone and fax come from the customer's ANAGRAFICA record, not from the document,
            ' using two separate scalar queries.
            strTelefonoCli = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Telefono FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagrafica & "' "))
            strFaxCLi = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Fax FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagrafica & "' "))
            ' Builds an optional line that starts with a line break. Both values give "Tel: T Fax:
            ' F", one value gives only its own label, and neither gives Nothing, so no empty line
            ' is added.
            If VerificaLunghezzaNulla.Len2(strTelefonoCli) > 0 And VerificaLunghezzaNulla.Len2(strFaxCLi) > 0 Then
                strTelFax = vbNewLine & strTelFax & "Tel: " & strTelefonoCli & " Fax: " & strFaxCLi
            ElseIf VerificaLunghezzaNulla.Len2(strTelefonoCli) > 0 And VerificaLunghezzaNulla.Len2(strFaxCLi) = 0 Then
                strTelFax = vbNewLine & strTelFax & "Tel: " & strTelefonoCli
            ElseIf VerificaLunghezzaNulla.Len2(strTelefonoCli) = 0 And VerificaLunghezzaNulla.Len2(strFaxCLi) > 0 Then
                strTelFax = vbNewLine & strTelFax & "Fax: " & strFaxCLi
            Else
                strTelFax = Nothing
            End If
            '*************************Aggiunto 24/10/2019 - FINE gestione info anagrafica sul destinatario*********************

        Next

        ' Any field holding the text "False" is cleared, so that word is never printed in the
        ' block.
        If stNom = "False" Then
            stNom = Nothing
        End If

        If strInd = "False" Then
            strInd = Nothing
        End If

        If strCap = "False" Then
            strCap = Nothing
        End If

        If strCit = "False" Then
            strCit = Nothing
        End If

        If strPro = "False" Then
            strPro = Nothing
        End If

        If strPaese = "False" Then
            strPaese = Nothing
        End If

        If strPartita = "False" Then
            strPartita = Nothing
        End If

        If strCodFisc = "False" Then
            strCodFisc = Nothing
        End If

        ' The branches differ only by strTelFax. Blank fields leave their separators, so Cap
        ' "20100", Città "Milano", Provincia "MI" and Nazione "IT" give "20100   Milano (MI) IT",
        ' and no VAT or tax code still gives a line of three spaces.
        If strTelFax <> Nothing Then
            strDestinatario = stNom & vbNewLine & strInd & vbNewLine & strCap & "   " & strCit & " " & strPro & " " & strPaese & vbNewLine & strPartita & "   " & strCodFisc & strTelFax & vsInfoDestinatario.ToString.Substring(0)
        Else
            strDestinatario = stNom & vbNewLine & strInd & vbNewLine & strCap & "   " & strCit & " " & strPro & " " & strPaese & vbNewLine & strPartita & "   " & strCodFisc & vsInfoDestinatario.ToString.Substring(0)
        End If

        Return strDestinatario

    End Function

#End Region

#Region "Informazioni sull'indirizzo di spedizione"

    ''' <summary>
    ''' Builds the shipping block from the document's _D2 columns: name, address, then "CAP   City
    ''' (PR) Country". It follows the rules of RecuperaDestinatario: null columns become Nothing,
    ''' the province is put in brackets, and the text "False" is cleared.
    ''' </summary>
    Public Function RecuperaDestinazione(ByVal intIDDoc As Integer) As String
        Dim strDestinazione As String
        Dim stNom_D2, strInd_D2, strCap_D2, strCit_D2, strPro_D2, strPaese_D2 As String

        Dim sSQL As String = "SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'" & "ORDER BY IDDocumento"
        Dim SSQLconnection As New SqlConnection(DB_connessione.GetConnectionString())
        Dim daa As New SqlDataAdapter(sSQL, SSQLconnection)
        Dim dta As New DataSet
        SSQLconnection.Open()
        daa.Fill(dta, "TabDocumenti")
        SSQLconnection.Close()

        For i As Integer = 0 To dta.Tables(0).Rows.Count - 1

            ' Only DBNull is mapped to Nothing here, so empty strings pass through and keep their
            ' line in the block.
            If (dta.Tables(0).Rows(i).Item("Denominazione_D2") Is DBNull.Value) Then
                stNom_D2 = Nothing
            Else
                stNom_D2 = dta.Tables(0).Rows(i).Item("Denominazione_D2")
            End If

            If (dta.Tables(0).Rows(i).Item("Indirizzo_D2") Is DBNull.Value) Then
                strInd_D2 = Nothing
            Else
                strInd_D2 = dta.Tables(0).Rows(i).Item("Indirizzo_D2")
            End If

            If (dta.Tables(0).Rows(i).Item("Cap_D2") Is DBNull.Value) Then
                strCap_D2 = Nothing
            Else
                strCap_D2 = dta.Tables(0).Rows(i).Item("Cap_D2")
            End If

            If (dta.Tables(0).Rows(i).Item("Città_D2") Is DBNull.Value) Then
                strCit_D2 = Nothing
            Else
                strCit_D2 = dta.Tables(0).Rows(i).Item("Città_D2")
            End If

            If (dta.Tables(0).Rows(i).Item("Provincia_D2") Is DBNull.Value) OrElse dta.Tables(0).Rows(i).Item("Provincia_D2") = "" Then
                strPro_D2 = Nothing
            Else
                strPro_D2 = "(" & Trim(dta.Tables(0).Rows(i).Item("Provincia_D2")) & ")"
            End If

            ' A null Nazione_D2 becomes Nothing, like the other columns.
            If dta.Tables(0).Rows(i).Item("Nazione_D2") Is DBNull.Value Then strPaese_D2 = Nothing Else strPaese_D2 = dta.Tables(0).Rows(i).Item("Nazione_D2")

        Next

        If stNom_D2 = "False" Then
            stNom_D2 = Nothing
        End If

        If strPro_D2 = "False" Then
            strPro_D2 = Nothing
        End If

        If strCap_D2 = "False" Then
            strCap_D2 = Nothing
        End If

        If strCit_D2 = "False" Then
            strCit_D2 = Nothing
        End If

        If strPaese_D2 = "False" Then
            strPaese_D2 = Nothing
        End If

        ' The line breaks and spaces are always present, so with every field empty the result is
        ' two line breaks followed by five spaces.
        strDestinazione = stNom_D2 & vbNewLine & strInd_D2 & vbNewLine & strCap_D2 & "   " & strCit_D2 & " " & strPro_D2 & " " & strPaese_D2

        ' The block is always built and then replaced by an empty string when
        ' _StampaDestinazione("TuttiDoc") returns False, so callers get "" rather than Nothing.
        If Mod_CreaFileConfigStampe._StampaDestinazione("TuttiDoc") = False Then
            strDestinazione = ""
        End If

        Return strDestinazione
    End Function
#End Region

End Module
