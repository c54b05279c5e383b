Imports System.IO
Imports System.Management
''' <summary>
''' Every routine here is a free-standing helper. The ones that touch the database go through the
''' shared cl object, and most of them filter by the shared intIDAziendaCorrente, so that value must
''' hold the active company before they are called.
''' </summary>
Module ModuloFunzioniVarie2

    ''---------------------------------------------------------------------------------------
    ' Procedura : ManualeWeb
    ' Data      : 16/05/2023
    ' Scopo     : Apertura del manuale online
    '   
    '---------------------------------------------------------------------------------------
    Public Sub ManualeWeb(frm As Form, path As String)
        ' The path argument is appended after a slash, so "articoli/nuovo" gives the base address
        ' followed by "/articoli/nuovo"; a path that starts with a slash would produce a double
        ' slash.
        Dim link As String = "https://manuale-gestionale.example/knowledge-base"
        link = link & "/" & path

        ' The help page is opened only when StatoConnessione.ConnessioneInternet is True;
        ' otherwise the user gets an informational message and nothing is opened.
        If StatoConnessione.ConnessioneInternet Then
            ' frm.Owner, not frm itself, is passed as the parent control, so the help window is
            ' tied to the owner of the calling form.
            System.Windows.Forms.Help.ShowHelp(frm.Owner, link, HelpNavigator.Topic)
        Else
            MessageBox.Show("Verificare la connessione e Internet", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedura : _NomeArchivioCorrente
    ' Data      : 16/10/2023
    ' Scopo     : Restituisce il nome dell'archivio corrente
    '   
    '---------------------------------------------------------------------------------------
    Public Function _NomeArchivioCorrente() As String

        ' Two queries run in turn: first the lowest IDAzienda in AZIENDA, then the NomeArchivio of
        ' that row. The result follows the company with the smallest ID whatever
        ' intIDAziendaCorrente holds, e.g. IDs 3, 5 and 9 give the archive name of company 3.
        Dim i As Integer = cl._sqlScalar_int_ConnCorrente("SELECT MIN(IDAzienda) AS PrimoID FROM AZIENDA")
        ' The ID is concatenated into a quoted literal, and this call is given the connection
        ' string from DB_connessione.GetConnectionString explicitly, while the first call receives
        ' none.
        _NomeArchivioCorrente = cl.sqlScalar_str_stringaConnCorrente("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & i & "'", DB_connessione.GetConnectionString)

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedura : Recuperacoordinate_Oggetto
    ' Data      : 22/04/2023
    ' Scopo     : Restituisce le coordinate di un controllo rispetto al suo Parent
    '             può essere X oppure Y
    '---------------------------------------------------------------------------------------
    Public Function Recuperacoordinate_Oggetto(Oggetto As Object, coordinata As String) As String
        ' Oggetto is late bound, so at run time it must expose Parent and Location, as any Windows
        ' Forms control does; anything else fails with a run-time error.
        Dim X As String = ""
        Dim Y As String = ""
        Dim Separa As String()
        Dim Coord As Object

        ' PointToScreen turns the parent-relative location into screen coordinates, so the value
        ' returned is on-screen, not relative to the parent: a control at (10, 20) in a parent
        ' whose client origin is at screen (100, 200) yields 110 and 220.
        Coord = Oggetto.Parent.PointToScreen(Oggetto.Location)

        ' The Point text has the form "{X=110,Y=220}"; removing the markers leaves "110,220",
        ' which splits on the comma into the X and Y strings.
        Separa = Coord.ToString.Replace("{X=", "").Replace("Y=", "").Replace("}", "").Split(",")
        X = Separa(0)
        Y = Separa(1)

        ' Only the exact upper-case "X" selects X; any other text, including "x", returns Y.
        If coordinata = "X" Then Return X Else Return Y

    End Function

    ''---------------------------------------------------------------------------------------
    '' Procedura : GetHddID
    '' Data      : 05/04/2023
    '' Scopo     : Recupera le informazioni necessarie a formare l'ID della scheda su Sharepoint
    ''             Riceve il serialnumber dell'Hard disk principale 
    ' ----------------------------------------------------------------------------------------
    Public Function GetHddID() As String
        '--------------------------------------------------------------------------------
        ' Questo codice restituisce il serialnumber dell'Hard disk principale
        '--------------------------------------------------------------------------------
        Dim cod As String = String.Empty
        ' Walks the WMI associations from each logical disk to its partition, then to the physical
        ' drive behind it, then to that drive's physical media, which carries the serial number.
        Dim searcher As New System.Management.ManagementObjectSearcher( _
            "SELECT * FROM Win32_LogicalDisk")

        For Each queryObj As System.Management.ManagementObject In searcher.Get()

            For Each partition As ManagementObject In queryObj.GetRelated("Win32_DiskPartition")

                For Each disk As ManagementObject In partition.GetRelated("Win32_DiskDrive")

                    For Each physical As ManagementObject In disk.GetRelated("Win32_PhysicalMedia")
                        ' The drive letter is put in front of the serial so that the next test can
                        ' tell which logical disk the serial belongs to, e.g. "C: AB-12_3".
                        cod = queryObj.Properties("DeviceID").Value + " " + physical.Properties("SerialNumber").Value

                        ' The first pair that mentions "C:" wins and ends the search, and other
                        ' drive letters are skipped. If nothing matches, the loops finish without
                        ' assigning, so the function returns Nothing.
                        If cod.Contains("C:") Then
                            ' Removes the drive letter, the listed punctuation and all spaces, so
                            ' "C: AB-12_3" becomes "AB123".
                            GetHddID = Trim(cod.Replace("C:", "").Replace(".", "").Replace("_", "").Replace("-", "").Replace("#", "").Replace("!", "").Replace("*", "").Replace(" ", ""))
                            Exit Function
                        End If
                    Next
                Next
            Next
        Next
    End Function

    '---------------------------------------------------------------------------------------
    ' Procedura : GetMotherBoardID
    ' Data      : 05/04/2023
    ' Scopo     : Ricva l'ID della scheda madre
    '   
    '---------------------------------------------------------------------------------------
    Public Function GetMotherBoardID() As String
        '--------------------------------------------------------------------------------
        ' Questo codice restituisce il serialnumber della scheda madre
        '--------------------------------------------------------------------------------

        Dim cod As String = String.Empty
        ' Win32_BaseBoard normally has one instance; if several come back, the loop keeps the
        ' serial of the last one.
        Dim query As SelectQuery = New SelectQuery("Win32_BaseBoard")
        Dim vbSearch As New ManagementObjectSearcher(query)

        Dim info As ManagementObject
        For Each info In vbSearch.Get()
            cod = info("SerialNumber").ToString()
        Next
        ' When no board is found, or its serial is blank or only spaces, a fixed English text is
        ' returned instead, so the result is never empty.
        If Trim(cod) = "" Then cod = "Cannot retrieve the serial number"

        Return cod

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione  : Intero
    ' Data      : 31/10/2023
    ' Scopo     : Verifica se il valore passato nella FSTringa è un INTEGER oppure no
    '   
    ' Ritorna   : True se Intero
    '   
    ' Argomenti :  Tringa da verificare
    '---------------------------------------------------------------------------------------
    Public Function Intero(Valore As Object) As Boolean

        ' Int rounds down toward negative infinity, so the test is True only for whole values: 3.0
        ' gives True, 3.5 gives False, and -2.5 gives False because Int yields -3. The comparison
        ' is late bound, so Valore must convert to a number.
        Return IIf(Valore = Int(Valore), True, False)

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedura : AbilitaPErCodiceLicenza
    ' Data      : 09/11/2023
    ' Scopo     : Abilita le funzioni aggiuntive x Cod.Lic
    '   
    '---------------------------------------------------------------------------------------
    Public Function AbilitaPerCodiceLicenza() As Boolean
        ' Reads the stored activation code once and compares it with each entry of a fixed list;
        ' any equal entry enables the extra functions.
        Dim cas As String = _LeggiCodAttivazLicenza()
        Dim _ElencchiCodi As New ArrayList
        _ElencchiCodi.Add("CODICE_LICENZA_1")
        _ElencchiCodi.Add("CODICE_LICENZA_2")
        _ElencchiCodi.Add("CODICE_LICENZA_3")
        ' The loop variable is inferred as Object from the ArrayList, so each test is a late-bound
        ' equality comparison against cas.
        For Each i In _ElencchiCodi
            If i = cas Then
                Return True
            End If
        Next
        ' Reached only when no listed code matched, which includes an empty stored code.
        AbilitaPerCodiceLicenza = False
    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione   : FormattaDimensione
    ' Data       : 24/11/2023
    ' Scopo      : Restituisce la dimensione in byte o Kb o Mb o GB partendo da numero di byte
    '   
    ' Ritorna    : Stringa formattata
    '   
    ' Argomenti  : Numero di byte dal quale partire per formattare
    '---------------------------------------------------------------------------------------
    Public Function FormattaDimensione(DimensioneInBytes As Double) As String

        ' Each branch divides by the unit of its range, and exactly 1024 already counts as 1.00
        ' KB. N0 and N2 use the current culture's separators: 500 gives "500 B", and 1536 gives
        ' "1.50 KB" ("1,50 KB" under an Italian culture). Negative values come back as plain
        ' numbers with no unit.
        If DimensioneInBytes < 0 Then
            ' Valore negativo (errore)
            Return DimensioneInBytes.ToString()
        ElseIf DimensioneInBytes < 1024 Then
            ' Byte
            Return String.Format("{0:N0} B", DimensioneInBytes)
        ElseIf DimensioneInBytes < 1024 * 1024 Then
            ' Kilobytes
            Return String.Format("{0:N2} KB", DimensioneInBytes / 1024)
        ElseIf DimensioneInBytes < 1024 * 1024 * 1024 Then
            ' Megabytes
            Return String.Format("{0:N2} MB", DimensioneInBytes / (1024 * 1024))
        Else
            ' Gigabytes
            Return String.Format("{0:N2} GB", DimensioneInBytes / (1024 * 1024 * 1024))
        End If
    End Function

    '---------------------------------------------------------------------------------------
    ' Sub       : RicavaFormattazioneNumeri
    ' Data      : 14/02/2024
    ' Scopo     : Ricava la sttringa di formattazione dei dati numerici
    '   
    ' Ritorna   : 
    '   
    ' Note      : 
    '---------------------------------------------------------------------------------------
    Public Function RicavaFormattazioneNumeri(IntNumDecimali As Integer, strTipoValuta As String) As String

        ' Builds a custom .NET numeric format with a positive section and a negative section,
        ' separated by ";".
        Dim str As String
        ' Starts as "0." and gains one "0" per requested decimal, so 2 gives "0.00". With 0
        ' decimals it stays "0." and the pattern ends in a bare decimal point.
        Dim strAppoggio As String = "0."

        For i = 1 To IntNumDecimali
            strAppoggio &= "0"
        Next

        str = " "

        ' The currency text is wrapped in single quotes so it prints literally. With "€" and 2
        ' decimals the result is "'€' #,0.00;'€' -#,0.00", which formats -1234.5 as "€ -1,234.50"
        ' using the culture's separators.
        Return If("'" & strTipoValuta & "'" & str & "#," & strAppoggio & ";" & "'" & strTipoValuta & "'" & str & "-" & "#," & strAppoggio, "")

    End Function


    '-----------------------------------------------------------------
    ' Funzione   : Codifica il file in base64
    ' Data       : 07/06/2024
    ' Scopo      : 
    '   
    ' Ritorna    : Stringa in codifica 64
    '   
    ' Argomenti  : Str. del PATH, nome file
    '-----------------------------------------------------------------
    Public Function CodificaInBase64(strPath As String, strNomeFIle As String) As String

        ' Converti il file in base64
        Return Convert.ToBase64String(File.ReadAllBytes(strPath & "\" & strNomeFIle))

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : RicavaEstensioneFileDaPATH_NomeFile
    ' DAta     : 08/06/2024
    ' Scopo    : Restituisce solo l'estensione del file da un PATH_NOMeFile Completo
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: 
    '---------------------------------------------------------------------------------------
    Public Function RicavaEstensioneFileDaPATH_NomeFile(strPath As String) As String

        ' Returns the extension with its leading dot, e.g. "C:\Doc\fattura.pdf" gives ".pdf"; a
        ' name without an extension gives an empty string.
        Return Path.GetExtension(strPath)

    End Function

    '-----------------------------------------------------------------
    ' Funzione   : Codificga l'enumerata della Tipologia Artticolo
    ' Data       : 22/10/2024
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function RIcavaIDTipologiaArt(ByVal strValore As String) As Integer

        ' The input is trimmed first, so surrounding spaces are ignored, but otherwise it must
        ' equal one of the six labels. These labels and numbers mirror RIcavaNomeTipologiaArt, so
        ' the two functions must change together.
        Select Case Trim(strValore)
            Case "Articolo con Magazzino"
                RIcavaIDTipologiaArt = 0
            Case "Articolo Assemblato"
                RIcavaIDTipologiaArt = 1
            Case "Articolo Con Lotti/Scadenze"
                RIcavaIDTipologiaArt = 2
            Case "Articolo con Numero Seriale"
                RIcavaIDTipologiaArt = 3
            Case "Articolo Taglie e Colori"
                RIcavaIDTipologiaArt = 4
            Case "Articolo/Servizio Senza Magazzino"
                ' There is no Case Else, so an unmatched label leaves the Integer result at its
                ' default 0, the same value as "Articolo con Magazzino".
                RIcavaIDTipologiaArt = 5
        End Select

    End Function 'RIcavaIDTipologiaArt

    '-----------------------------------------------------------------
    ' Funzione   : Scodifica il campo TipologiaArt Numerico in Descr. 
    ' Data       : 22/10/2024
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function RIcavaNomeTipologiaArt(intIDTipologia As Integer) As String

        ' Inverse of RIcavaIDTipologiaArt; an ID outside 0 to 5 matches no Case and the function
        ' returns Nothing.
        Select Case intIDTipologia
            Case 0
                RIcavaNomeTipologiaArt = "Articolo con Magazzino"
            Case 1
                RIcavaNomeTipologiaArt = "Articolo Assemblato"
            Case 2
                RIcavaNomeTipologiaArt = "Articolo Con Lotti/Scadenze"
            Case 3
                RIcavaNomeTipologiaArt = "Articolo con Numero Seriale"
            Case 4
                RIcavaNomeTipologiaArt = "Articolo Taglie e Colori"
            Case 5
                RIcavaNomeTipologiaArt = "Articolo/Servizio Senza Magazzino"
        End Select

    End Function 'RIcavaNomeTipologiaArt

    '-----------------------------------------------------------------
    ' Funzione   : ChiusuraDelleFormAPErte
    ' Data       : 15/11/2024
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Sub ChiusuraForm_PerNome(strNomeFormDaChiudere As String)

        ' Walks the open forms from the last down to index 1, so the form at index 0 is never
        ' closed. Going backwards keeps the indexes still to be visited valid when a disposed form
        ' leaves the collection.
        For i As Integer = Application.OpenForms.Count() - 1 To 1 Step -1
            ' Every open form whose Name equals the argument is disposed, not only the first one
            ' found.
            If Application.OpenForms(i).Name = strNomeFormDaChiudere Then
                Application.OpenForms(i).Dispose()
            End If
        Next

    End Sub 'ChiusuraDelleFormAPErte

    '-----------------------------------------------------------------
    ' Funzione   : Visualizza in alto l'Azioenda Corrente
    ' Data       : 18/11/2024
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function TitoloFormPannello(str As String) As String

        Dim Parola As String
        ' The caption starts with the assembly title when one is set, otherwise with the assembly
        ' name without its extension.
        If My.Application.Info.Title <> "" Then
            Parola = My.Application.Info.Title
        Else
            Parola = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' The company name is looked up for intIDAziendaCorrente on every call. Example: title
        ' "Gestionale", company "Azienda Demo" and str "- Clienti" give "Gestionale - Azienda
        ' Corrente: Azienda Demo - Clienti".
        Return String.Format(Parola & " - Azienda Corrente: " & ModSQL_TabAZIENDA.SQL_NOmeAziendaCorrente(intIDAziendaCorrente) & " " & str)

    End Function 'TitoloFormPannello

    '-----------------------------------------------------------------
    ' Funzione  : OrdinaCollection
    ' Data      : 10/11/2024
    ' Scopo     : 
    '   
    ' Ritorna   : 
    '   
    ' Argomenti : 
    '-----------------------------------------------------------------
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)
        ' Sorts the collection in ascending order by copying it into an array, sorting the array,
        ' and refilling the same Collection object the caller passed.
        Dim vdato As Object
        Dim i As Integer, j As Integer
        Dim vetLoc() As Object
        ' The array is sized to Count, so indexes 1 to Count mirror the 1-based Collection and
        ' slot 0 stays unused. For an empty collection the array has only slot 0 and every loop is
        ' skipped.
        ReDim vetLoc(COLLDAORDINARE.Count)
        For i = 1 To COLLDAORDINARE.Count     '1
            vetLoc(i) = COLLDAORDINARE.Item(i)
        Next i
        ' Exchange sort: for each position i, any later element smaller than the current one is
        ' swapped in, so after pass i slot i holds the smallest remaining value. This takes
        ' n(n-1)/2 late-bound comparisons, so the items must be comparable with <.
        For i = 1 To UBound(vetLoc) - 1      '2
            For j = (i + 1) To UBound(vetLoc)   '3
                If vetLoc(j) < vetLoc(i) Then    '4
                    vdato = vetLoc(i)              '5
                    vetLoc(i) = vetLoc(j)          '6
                    vetLoc(j) = vdato              '7
                End If                           '8
            Next j                               '9
        Next i                                  '10
        ' Each pass removes the current first item and appends the next sorted one, so after Count
        ' passes all original items are gone: [3,1,2] becomes [1,2,1], then [2,1,2], then [1,2,3].
        ' Items are re-added without keys, so any keys are dropped.
        For i = 1 To UBound(vetLoc)
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(vetLoc(i))
        Next i
    End Sub

    '---------------------------------------------------------------------------------------
    ' Funzione  : VerificaEsecuzione
    ' Data      : 27/12/2024
    ' Scopo     : Verifica se il programma è in esecuzione
    '   
    ' Ritorna   : True se il programma e' in esecuzione
    '   
    ' Argomenti : Nome del programma
    '---------------------------------------------------------------------------------------
    Public Function VerificaEsecuzioneRTWPOS() As Boolean

        ' GetProcessesByName matches the process name without its ".exe" extension on the local
        ' machine; one or more matches count as running.
        Dim procId As Process() = Process.GetProcessesByName("wppos1")
        If procId.Length() = 0 Then
            Return False
        Else
            Return True
        End If

    End Function 'VerificaEsecuzioneRTWPOS

    '---------------------------------------------------------------------------------------
    ' Funzione  : FnumCol
    ' Data      : 27/01/2025
    ' Scopo     : Ricava il numero della colonna dal nome colonna
    '   
    ' Ritorna   : 
    '   
    ' Argomenti : 
    '---------------------------------------------------------------------------------------
    Function FnumCol(ByVal dg As System.Windows.Forms.DataGridView, ByVal nomeColonna As String) As Integer
        
        ' Returns the column's Index, or 0 when anything fails.
        Try
            ' Reading Name throws when dg is Nothing, so a missing grid also ends in the Catch.
            dg.Name.ToString()
            ' Columns returns Nothing for an unknown name, and reading Index on it then throws.
            FnumCol = dg.Columns(nomeColonna).Index
            Return FnumCol
        Catch ex As Exception
            ' FnumCol was never assigned on this path, so it returns 0, the same as the index of
            ' the first column; callers cannot tell a missing column from column 0.
            Return FnumCol
        End Try

    End Function 'FnumCol

    '---------------------------------------------------------------------------------------
    ' Funzione  : VerEsistenzaNomeCOl
    ' Data      : 18/02/2025
    ' Scopo     : Verifica se la colonna indicato è presente nel DGV oppure no
    '   
    ' Ritorna   : True o false
    '   
    ' Argomenti : 
    '---------------------------------------------------------------------------------------
    Function VerEsistenzaNomeCOl(ByVal dg As System.Windows.Forms.DataGridView, ByVal nomeColonna As String) As Boolean

        Try
            ' The result reflects presence in the grid, visible or hidden.
            If dg.Columns.Contains(nomeColonna) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads one cell by column name and row index and returns its raw Value, which can be Nothing.
    ''' There is no error handling, so an unknown column or a row outside 0 to RowCount-1 throws to
    ''' the caller.
    ''' </summary>
    Function F_ValCella(ByVal dg As System.Windows.Forms.DataGridView _
                          , ByVal nomeColonna As String _
                          , ByVal numRIga As Integer) As Object

        Dim numCol As Integer
        ' The name is resolved to an index first because DataGridView.Item takes the column index
        ' before the row index.
        numCol = dg.Columns(nomeColonna).Index
        F_ValCella = dg.Item(numCol, numRIga).Value

    End Function

    '-----------------------------------------------------------------
    ' Funzione   : 
    ' Data       : 05/02/2025
    ' Scopo      : VErifica se deve proporre il lotto con scadenza Immediata
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function verificaProponiLottoConScadImmed()

        ' No return type is declared, so the result is an Object holding a Boolean. The query has
        ' no WHERE clause.
        If cl.sqlScalar_bit("SELECT ProponiLottoScadImmediata FROM TAB_PARAMETRI") = True Then
            verificaProponiLottoConScadImmed = True
        Else
            verificaProponiLottoConScadImmed = False
        End If

    End Function

    '-----------------------------------------------------------------
    ' Funzione   : 
    ' Data       : 05/02/2025
    ' Scopo      : Verifica se deve incrementare la qta nelle righe dei documenti
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function verificaIncremQtaNeiDoc()

        ' Same pattern as verificaProponiLottoConScadImmed, reading the IncrementaQtaInRigaDoc
        ' flag, and the result is again a boxed Boolean.
        If cl.sqlScalar_bit("SELECT IncrementaQtaInRigaDoc FROM TAB_PARAMETRI") = True Then
            verificaIncremQtaNeiDoc = True
        Else
            verificaIncremQtaNeiDoc = False
        End If

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione  : verEsistenzaMovimentiPerNominativo
    ' Data      : 27/02/2025
    ' Scopo     : Verifica se esistono movimenti per il nominativo indicato
    '   
    ' Ritorna   : True o false
    '   
    ' Argomenti : 
    '---------------------------------------------------------------------------------------
    Public Function verEsistenzaMovimentiPerNominativo(ByVal intIDAnagrafica As Integer) As Boolean

        ' Builds the WHERE clause by concatenating the ID into a quoted literal and passes it to
        ' the record counter; any count above zero means the contact has movements.
        If SQL_ContaRecord_MovimentazioneArticoli("Where IDAnagrafica = '" & intIDAnagrafica & "'") > 0 Then

            verEsistenzaMovimentiPerNominativo = True

        Else

            verEsistenzaMovimentiPerNominativo = False

        End If

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : SQL_SommaQtaDaConsegnare
    ' Data     : 28/02/2025
    ' Scopo    : Calcola e restituisce la sommadi tutte le qta Da consegnare per ogni documento
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: 
    '---------------------------------------------------------------------------------------
    Public Function SQL_SommaQtaDaConsegnare(ByVal intIDDoc As Integer) As Single

        ' Ris starts at 0 and is what comes back when the query fails.
        Dim Ris As Single = 0, sTemp As String = "", str As New System.Text.StringBuilder
        ' Sums QtaDaConsegnare over all detail rows of the document, with the ID concatenated as a
        ' quoted literal.
        sTemp = "SELECT SUM(QtaDaConsegnare) AS SommaQtaResidua " &
                "FROM TabDocumenti_Dettaglio " &
                "WHERE (IDDocumento = '" & intIDDoc & "') "

        Try

            Ris = cl._sqlScalar_snl(sTemp, Nothing)
            SQL_SommaQtaDaConsegnare = Ris

        Catch ex As Exception

            ' On failure the error is shown to the user and 0 is returned, which is
            ' indistinguishable from a document with nothing left to deliver.
            MessageBox.Show(String.Format("Errore nella Sub SQL_SommaQtaDaConsegnare: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Ris

        End Try

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : SQl_RicavaIDDocGenerato
    ' Data     : 28/02/2025
    ' Scopo    :  Ricava l'IDDoc da IDDocumento venendo dal Doc Tipo FAttura
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: 
    '---------------------------------------------------------------------------------------
    Function SQL_RicavaIDDocGenerato(ByVal intIDDoc As Integer) As Integer

        ' intIDDocGenerato stays 0 if the query throws, and that 0 is what the Catch returns.
        Dim intIDDocGenerato As Integer = 0, str As String
        ' Filters by the current company as well as the document ID, so a document of another
        ' company yields no match.
        str = "SELECT IDDocGenerato FROM TabDocumenti WHERE IDAzienda = '" & intIDAziendaCorrente & "' AND IDDocumento = '" & intIDDoc & "'"

        Dim DN As New SqlClient.SqlConnection(GetConnectionString)
        Dim cmd As New SqlClient.SqlCommand(str, DN)

        Try
            intIDDocGenerato = cl._sqlScalar_int(str, Nothing)
            SQL_RicavaIDDocGenerato = intIDDocGenerato

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub SQL_RicavaIDDocGenerato: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return intIDDocGenerato
        End Try

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : SQL_RicavaIDTipoDocGenerato
    ' Data     : 28/02/2025
    ' Scopo    : Ricava l'IDTipoDocGenerato in relazione all'IDDOc
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: intIDDoc = IDDocumento
    '---------------------------------------------------------------------------------------
    Public Function SQL_RicavaIDTipoDocGenerato(ByVal intIDDoc As Integer) As Integer

        ' Same lookup as SQL_RicavaIDDocGenerato but reads IDTipoDocGenerato; 0 comes back when
        ' the query fails.
        Dim strSQL As String = "SELECT IDTipoDocGenerato FROM TabDocumenti " &
                "WHERE IDAzienda = '" & intIDAziendaCorrente & "' AND IDDocumento = '" & intIDDoc & "'"
        Dim intIDDocGenerato As Integer

        Try
            intIDDocGenerato = cl._sqlScalar_int(strSQL, Nothing)
            SQL_RicavaIDTipoDocGenerato = intIDDocGenerato

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub SQL_RicavaIDTipoDocGenerato: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return intIDDocGenerato
        End Try

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : SQL_RicavaTipoDocGenerato
    ' Data     : 28/02/2025
    ' Scopo    :  Ricava Descrizione del tipo Documento corrente
    '           IDDocGenerato = IDDocumento 
    ' Ritorna  : Descrizione Tipo Doc
    '   
    ' Argomenti: 
    '---------------------------------------------------------------------------------------
    Function SQL_RicavaTipoDocGenerato(intIDDoc As Integer) As String

        Dim intIDDocGenerato As Integer, strTipoDocGenerato As String = "", str As String

        ' Two-step lookup: first the ID of the document generated from intIDDoc, then the
        ' description of that generated document rather than of intIDDoc. If the first step fails
        ' it yields 0, and the second query then looks for document 0.
        intIDDocGenerato = SQL_RicavaIDDocGenerato(intIDDoc)

        ' Uses the same company filter as the first step, so both documents must belong to
        ' intIDAziendaCorrente.
        str = "SELECT DescrizioneDoc FROM TabDocumenti WHERE IDAzienda = '" & intIDAziendaCorrente & "' AND IDDocumento = '" & intIDDocGenerato & "'"

        Try
            strTipoDocGenerato = cl.sqlScalar_str(str)
            SQL_RicavaTipoDocGenerato = strTipoDocGenerato

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub SQL_RicavaTipoDocGenerato: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' strTipoDocGenerato is still empty here, so a failure returns an empty description.
            Return strTipoDocGenerato
        End Try

    End Function

    '---------------------------------------------------------------------------------------
    ' Funzione : ImpostaBancaPredefinita
    ' Data     : 19/03/2025
    ' Scopo    : Annulla vecchia banca predefinita e Imposta banca di propria scelta predefinita
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: ID Anagrafica + ID banca predefinita
    '---------------------------------------------------------------------------------------
    Public Sub ImpostaBancaPredefinita(intIDAnagrafica As Integer, intIDbancaPredef As Integer)

        ' The old default of this contact is cleared before the chosen bank is flagged; in the
        ' reverse order, the clearing query would also unset the new bank when it belongs to the
        ' same contact. The two updates are separate statements, each shows its own error, and the
        ' second runs even if the first failed.
        SQL_AnnullaBancaPredefinita(intIDAnagrafica)
        SQL_IMpostaBancaPredefinita(intIDbancaPredef)

    End Sub

    '---------------------------------------------------------------------------------------
    ' Funzione : SQL_AnnullaBancaPredefinita
    ' Data     : 19/03/2025
    ' Scopo    : Annulla vecchio campo banca predefinita
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: ID Anagrafica
    '---------------------------------------------------------------------------------------
    Public Sub SQL_AnnullaBancaPredefinita(intIDAnagrafica As Integer)

        Dim str As String
        ' Only rows of this contact in the current company that are currently flagged are changed;
        ' all values travel as parameters.
        str = "UPDATE TabBanche SET [Predefinito] = @bitFalse WHERE IDAzienda = @intIDAziendaCorrente AND IDAnagrafica = @intIDAnagrafica AND Predefinito = @bitTrue"
        Dim prmt As New Dictionary(Of String, Object) From {
                    {"@bitFalse", False},
                    {"@intIDAziendaCorrente", intIDAziendaCorrente},
                    {"@intIDAnagrafica", intIDAnagrafica},
                    {"@bitTrue", True}
                }

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub SQL_AnnullaBancaPredefinita: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    '---------------------------------------------------------------------------------------
    ' Funzione : SQL_IMpostaBancaPredefinita
    ' Data     : 19/03/2025
    ' Scopo    : Imposta banca Predefinita 
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: ID Banca 
    '---------------------------------------------------------------------------------------
    Public Sub SQL_IMpostaBancaPredefinita(intIDbancaPredef As Integer)

        Dim str As String
        ' Selects the bank by IDBanca alone, without checking company or contact, so the caller
        ' must pass a bank that belongs to the intended contact.
        str = "UPDATE TabBanche SET [Predefinito] = @Predefinito WHERE IDBanca = @IDBanca"
        Dim prmt As New Dictionary(Of String, Object) From {
                    {"@Predefinito", True},
                    {"@IDBanca", intIDbancaPredef}
                }

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub SQL_IMpostaBancaPredefinita: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    '--------------------------------------------------------------------------------
    ' Procedura : InserisciinTabBanche
    ' Data      : 23/09/2025
    ' Scopo     : Inserisce la BAnca in Tab banche e Restituisce l'ID banca nuovo
    '   
    '--------------------------------------------------------------------------------
    Public Function InserisciinTabBanche(bitPredefinito As Boolean _
                                       , txtBanca As String _
                                       , txtIBAN As String _
                                       , txtCIN As String _
                                       , txtABI As String _
                                       , txtCAB As String _
                                       , txtCCNum As String _
                                       , txtBIC As String _
                                       , txtIDAnagrafica As Integer _
                                       , intTipoContatto As Integer _
                                       , txtTipoNominativo As String _
                                       , txtHomeBanking As String _
                                       , txtCodiceSIA As String) As Integer

        Dim str As String
        ' HomeBanking is written only when text was given; with empty text the column is left out
        ' of the INSERT and gets whatever the table supplies for an omitted column. Both
        ' statements must keep the same placeholders as the parameter dictionary below.
        If VerificaLunghezzaNulla.Len2(txtHomeBanking) = 0 Then
            str = "INSERT INTO TabBanche ([NomeBanca],[IBAN],[CIN],[ABI],[CAB],[CCNum],[BIC],[IDAzienda],[IDAnagrafica],[IDTipoContatto],[DescrizioneContatto],[Predefinito], [CodiceSIA]) " &
                "VALUES (@NomeBanca,@IBAN,@CIN,@ABI,@CAB,@CCNum,@BIC,@IDAzienda,@IDAnagrafica,@IDTipoContatto,@DescrizioneContatto,@Predefinito, @CodiceSIA) "
        Else
            str = "INSERT INTO TabBanche ([NomeBanca],[IBAN],[CIN],[ABI],[CAB],[CCNum],[BIC],[IDAzienda],[IDAnagrafica],[IDTipoContatto],[DescrizioneContatto],[Predefinito],[HomeBanking], [CodiceSIA]) " &
                "VALUES (@NomeBanca,@IBAN,@CIN,@ABI,@CAB,@CCNum,@BIC,@IDAzienda,@IDAnagrafica,@IDTipoContatto,@DescrizioneContatto,@Predefinito,@HomeBanking, @CodiceSIA) "
        End If

        ' Every text value is trimmed, and IDAzienda always comes from intIDAziendaCorrente, never
        ' from the caller.
        Dim prmt As New Dictionary(Of String, Object) From {
            {"@NomeBanca", Trim(txtBanca)},
            {"@IBAN", Trim(txtIBAN)},
            {"@CIN", Trim(txtCIN)},
            {"@ABI", Trim(txtABI)},
            {"@CAB", Trim(txtCAB)},
            {"@CCNum", Trim(txtCCNum)},
            {"@BIC", Trim(txtBIC)},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDAnagrafica", txtIDAnagrafica},
            {"@IDTipoContatto", intTipoContatto},
            {"@DescrizioneContatto", Trim(txtTipoNominativo)},
            {"@Predefinito", bitPredefinito},
            {"@CodiceSIA", Trim(txtCodiceSIA)}
        }

        ' Adds @HomeBanking under the same test that chose the statement, so the placeholder and
        ' its parameter always appear together.
        If VerificaLunghezzaNulla.Len2(txtHomeBanking) <> 0 Then
            prmt.Add("@HomeBanking", Trim(txtHomeBanking))
        End If

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

            ' The new ID is taken as the highest IDBanca for this contact, which relies on the row
            ' just inserted having the largest ID for it; the filter does not include the company.
            InserisciinTabBanche = cl._sqlScalar_int("SELECT MAX(IDBanca) AS UltimoID FROM TabBanche WHERE IDAnagrafica='" & txtIDAnagrafica & "'", Nothing)

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub InserisciinTabBanche: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' -1 tells the caller the insert failed, after the error has been shown.
            Return -1

        End Try

    End Function 'InserisciinTabBanche

    '--------------------------------------------------------------------------------
    ' Procedura : MOdificaInTabBanche
    ' Data      : 23/09/2025
    ' Scopo     : Modifica in tab Banche
    '--------------------------------------------------------------------------------
    Public Sub MOdificaInTabBanche(bitPredefinito As Boolean _
                                       , txtBanca As String _
                                       , txtIBAN As String _
                                       , txtCIN As String _
                                       , txtABI As String _
                                       , txtCAB As String _
                                       , txtCCNum As String _
                                       , txtBIC As String _
                                       , txtIDAnagrafica As Integer _
                                       , intTipoContatto As Integer _
                                       , txtTipoNominativo As String _
                                       , txtHomeBanking As String _
                                       , txtCodiceSIA As String _
                                       , intIDBanca As Integer)

        ' Uses Len here, whereas the insert uses VerificaLunghezzaNulla.Len2. With empty text
        ' HomeBanking is not in the SET list, so its stored value is kept rather than cleared.
        Dim portHomeBanking As String = String.Empty
        If Len(txtHomeBanking) <> 0 Then
            portHomeBanking = ",[HomeBanking] = @HomeBanking "
        End If
        ' Overwrites every other column of the row chosen by IDBanca, including IDAzienda, which
        ' is reset to the current company.
        Dim str As String = "UPDATE TabBanche SET " &
                    "[NomeBanca] = @NomeBanca " &
                    ",[IBAN] = @IBAN " &
                    ",[CIN] = @CIN " &
                    ",[ABI] = @ABI " &
                    ",[CAB] = @CAB " &
                    ",[CCNum] = @CCNum " &
                    ",[BIC] = @BIC " &
                    ",[IDAzienda] = @IDAzienda " &
                    ",[IDAnagrafica] = @IDAnagrafica " &
                    ",[IDTipoContatto] = @IDTipoContatto " &
                    ",[DescrizioneContatto] = @DescrizioneContatto " &
                    ",[Predefinito] = @Predefinito " & portHomeBanking &
                    ",[CodiceSIA] = @CodiceSIA " &
                     " WHERE IDBanca = @IDBanca"
        Dim prmt As New Dictionary(Of String, Object) From {
            {"@NomeBanca", Trim(txtBanca)},
            {"@IBAN", Trim(txtIBAN)},
            {"@CIN", Trim(txtCIN)},
            {"@ABI", Trim(txtABI)},
            {"@CAB", Trim(txtCAB)},
            {"@CCNum", Trim(txtCCNum)},
            {"@BIC", Trim(txtBIC)},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDAnagrafica", txtIDAnagrafica},
            {"@IDTipoContatto", intTipoContatto},
            {"@DescrizioneContatto", Trim(txtTipoNominativo)},
            {"@Predefinito", bitPredefinito},
            {"@CodiceSIA", Trim(txtCodiceSIA)},
            {"@IDBanca", intIDBanca}
        }

        ' Same condition as the SET fragment above, so @HomeBanking is supplied exactly when the
        ' statement refers to it.
        If Len(txtHomeBanking) <> 0 Then
            prmt.Add("@HomeBanking", Trim(txtHomeBanking))
        End If

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Sub MOdificaInTabBanche: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub 'MOdificaInTabBanche

    '-----------------------------------------------------------------
    ' Funzione   : INSERISCI IN DESTINAZIONE MERCE
    ' Data       : 23/09/2025
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Function InsDestinazioneMerce(intIDAnagrafica As Integer _
                                , txtDest_Denominazione As String _
                                , cmbTipoDestinazione As String _
                                , txtDest_Indirizzo As String _
                                , txtDest_CAP As String _
                                , txtDest_Città As String _
                                , txtDest_Prov As String _
                                , txtDest_Tel1 As String _
                                , txtDest_Tel2 As String _
                                , txtDest_Fax As String _
                                , txtDest_Stato As String) As Integer

        Dim str As String
        ' Parameter names mirror the column names, accented letters included, so the dictionary
        ' keys must match them character for character.
        str = "INSERT INTO DestinazioneMerce ([IDAnagrafica],[SocietàCL2],[Indirizzo2],[Città2],[Provincia2],[CAP2],[Nazione2],[TipoDestinazione],[Telefono],[Telefono2],[Fax]) " &
            "VALUES (@IDAnagrafica,@SocietàCL2,@Indirizzo2,@Città2,@Provincia2,@CAP2,@Nazione2,@TipoDestinazione,@Telefono,@Telefono2,@Fax) "

        ' Maps the form values onto the columns, e.g. txtDest_Denominazione goes to SocietàCL2 and
        ' txtDest_Stato to Nazione2; every text value is trimmed.
        Dim prmt As New Dictionary(Of String, Object) From {
            {"@IDAnagrafica", intIDAnagrafica},
            {"@SocietàCL2", Trim(txtDest_Denominazione)},
            {"@Indirizzo2", Trim(txtDest_Indirizzo)},
            {"@Città2", Trim(txtDest_Città)},
            {"@Provincia2", Trim(txtDest_Prov)},
            {"@CAP2", Trim(txtDest_CAP)},
            {"@Nazione2", Trim(txtDest_Stato)},
            {"@TipoDestinazione", Trim(cmbTipoDestinazione)},
            {"@Telefono", Trim(txtDest_Tel1)},
            {"@Telefono2", Trim(txtDest_Tel2)},
            {"@Fax", Trim(txtDest_Fax)}
        }

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

            ' As in InserisciinTabBanche, the new ID is taken as the highest IDDestinazione for
            ' the contact; -1 comes back if either the insert or this read fails.
            InsDestinazioneMerce = cl._sqlScalar_int("SELECT MAX(IDDestinazione) AS UltimoID FROM DestinazioneMerce WHERE IDAnagrafica ='" & intIDAnagrafica & "'", Nothing)

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore nella Funzione InsDestinazioneMerce: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1

        End Try

    End Function 'InsDestinazioneMerce

    '-----------------------------------------------------------------
    ' Funzione   : UPDATE DESTINAZIONE MERCE
    ' Data       : 23/09/2025
    ' Scopo      : 
    '   
    ' Ritorna    : 
    '   
    ' Argomenti  : 
    '-----------------------------------------------------------------
    Public Sub UpdDestinazioneMerce(intIDAnagrafica As Integer _
                                , txtDest_Denominazione As String _
                                , cmbTipoDestinazione As String _
                                , txtDest_Indirizzo As String _
                                , txtDest_CAP As String _
                                , txtDest_Città As String _
                                , txtDest_Prov As String _
                                , txtDest_Tel1 As String _
                                , txtDest_Tel2 As String _
                                , txtDest_Fax As String _
                                , txtDest_Stato As String _
                                , intIDDestinazioneMerce As Integer)

        ' Rewrites every column of the row chosen by IDDestinazione, including IDAnagrafica, so
        ' the address can be reassigned to another contact.
        Dim str As String = "UPDATE DestinazioneMerce SET " &
                    "[IDAnagrafica] = @IDAnagrafica " &
                    ",[SocietàCL2] = @SocietàCL2 " &
                    ",[Indirizzo2] = @Indirizzo2 " &
                    ",[Città2] = @Città2 " &
                    ",[Provincia2] = @Provincia2 " &
                    ",[Nazione2] = @Nazione2 " &
                    ",[CAP2] = @CAP2 " &
                    ",[TipoDestinazione] = @TipoDestinazione " &
                    ",[Telefono] = @Telefono " &
                    ",[Telefono2] = @Telefono2 " &
                    ",[Fax] = @Fax " &
                     " WHERE IDDestinazione = @IDDestinazione"
        ' Same mapping as InsDestinazioneMerce, plus @IDDestinazione for the WHERE clause.
        Dim prmt As New Dictionary(Of String, Object) From {
            {"@IDAnagrafica", intIDAnagrafica},
            {"@SocietàCL2", Trim(txtDest_Denominazione)},
            {"@Indirizzo2", Trim(txtDest_Indirizzo)},
            {"@Città2", Trim(txtDest_Città)},
            {"@Provincia2", Trim(txtDest_Prov)},
            {"@CAP2", Trim(txtDest_CAP)},
            {"@Nazione2", Trim(txtDest_Stato)},
            {"@TipoDestinazione", Trim(cmbTipoDestinazione)},
            {"@Telefono", Trim(txtDest_Tel1)},
            {"@Telefono2", Trim(txtDest_Tel2)},
            {"@Fax", Trim(txtDest_Fax)},
            {"@IDDestinazione", intIDDestinazioneMerce}
        }

        Try
            cl._ExecuteNonQueryParam(str, prmt, "")

        Catch ex As Exception
            ' The caller receives no result either way; a failure is reported only through the
            ' message box.
            MessageBox.Show(String.Format("Errore nella Sub UpdDestinazioneMerce: {0}", ex.Message), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub 'UpdDestinazioneMerce
    '---------------------------------------------------------------------------------------
    ' Funzione : CalcolaUltimaRata
    ' Data     : 18/11/2025
    ' Scopo    : Calcola l'ultima rata  di un set di rate e ne restituisce l'esatto importo
    '   
    ' Ritorna  : 
    '   
    ' Argomenti: 
    '---------------------------------------------------------------------------------------
    Public Function CalcolaUltimaRata(intNumDiRate As Integer, intNumRataCorr As Integer, valImportoRata As Decimal, valImportoDoc As Decimal) As Decimal

        ' The instalment is rounded to two decimals through FormatNumber, which yields text in the
        ' current culture that is converted back to Decimal. Every instalment is returned rounded,
        ' not only the last.
        valImportoRata = FormatNumber(valImportoRata, 2)
        ' Only the last instalment absorbs the rounding remainder; earlier ones return the rounded
        ' amount unchanged.
        If intNumDiRate = intNumRataCorr Then

            ' Multiplies the rounded instalment by the number of instalments, so the difference
            ' below is exactly the rounding left over.
            Dim valTotParzialeRate As Decimal = intNumDiRate * valImportoRata
            Dim valDifferenza2 As Decimal = valImportoDoc - valTotParzialeRate
            ' Example: 100.00 in 3 instalments of 33.333 rounds to 33.33. Then 3 × 33.33 = 99.99,
            ' the difference is 0.01, and the last instalment becomes 33.34, so 33.33 + 33.33 +
            ' 33.34 = 100.00. The difference can also be negative, which makes the last instalment
            ' smaller.
            Dim valRataImpFinale = valImportoRata + valDifferenza2

            Return valRataImpFinale

        Else
            Return valImportoRata

        End If

    End Function

    ''' <summary>
    ''' Data scadenza di un barcode GS1 (AI 17) nel formato AAMMGG; il giorno 00 indica l'ultimo
    ''' giorno del mese. Restituisce Nothing se il testo non è una data valida.
    ''' </summary>
    Public Function JulianToDate(strData As String) As Date?
        If strData Is Nothing OrElse strData.Length <> 6 OrElse Not IsNumeric(strData) Then Return Nothing
        Dim intAnno As Integer = 2000 + CInt(strData.Substring(0, 2))
        Dim intMese As Integer = CInt(strData.Substring(2, 2))
        Dim intGiorno As Integer = CInt(strData.Substring(4, 2))
        If intMese < 1 OrElse intMese > 12 Then Return Nothing
        If intGiorno = 0 Then intGiorno = Date.DaysInMonth(intAnno, intMese)
        If intGiorno > Date.DaysInMonth(intAnno, intMese) Then Return Nothing
        Return New Date(intAnno, intMese, intGiorno)
    End Function

    ''' <summary>
    ''' Reads a dot in a price box as the decimal comma, except in text that already has a comma or
    ''' that is grouped in thousands as FormatNumber writes it (1.220,00 or 1.220).
    ''' </summary>
    Public Sub PuntoComeVirgolaDecimale(box As TextBox)
        If Not box.Text.Contains(",") AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(box.Text, "^-?\d{1,3}(\.\d{3})+$") Then
            box.Text = box.Text.Replace(".", ",")
        End If
    End Sub

    ''' <summary>
    ''' True for the keys that open an article or contact search seeded with their own character:
    ''' a letter, a digit of the main row or the space bar (their key code is that character's code).
    ''' </summary>
    Public Function TastoDiRicerca(ByVal tasto As Keys) As Boolean
        Return (tasto >= Keys.A AndAlso tasto <= Keys.Z) OrElse (tasto >= Keys.D0 AndAlso tasto <= Keys.D9) OrElse tasto = Keys.Space
    End Function

    ''' <summary>
    ''' One field of a CSV row with ";" as separator: a value holding ";", a quote or a line break is
    ''' written between quotes, with its quotes doubled, so it stays one field under its header.
    ''' </summary>
    Public Function CampoCsv(ByVal valore As String) As String
        If valore.IndexOfAny(New Char() {";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & valore.Replace("""", """""") & """"
        End If
        Return valore
    End Function

    ''' <summary>
    ''' Copies a file chosen as an attachment from strDaCartella into the attachments folder
    ''' strCartella and returns the name to register. A file of that name already there is not
    ''' replaced: a file picked in that folder itself is registered as it is, one from another
    ''' folder is copied under the first free name (name_1.ext, name_2.ext and so on).
    ''' </summary>
    Public Function CopiaAllegatoInCartella(ByVal strDaCartella As String, ByVal strCartella As String, ByVal strNome As String) As String
        Dim strNuovo As String = strNome
        If System.IO.File.Exists(strCartella & "\" & strNome) Then
            If String.Compare(System.IO.Path.GetFullPath(strDaCartella), System.IO.Path.GetFullPath(strCartella), True) = 0 Then Return strNome
            Dim n As Integer = 1
            Do While System.IO.File.Exists(strCartella & "\" & strNuovo)
                strNuovo = System.IO.Path.GetFileNameWithoutExtension(strNome) & "_" & n & System.IO.Path.GetExtension(strNome)
                n += 1
            Loop
        End If
        System.IO.File.Copy(strDaCartella & "\" & strNome, strCartella & "\" & strNuovo, True)
        Return strNuovo
    End Function

End Module
