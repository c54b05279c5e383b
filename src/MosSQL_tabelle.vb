''' <summary>
''' Builds SELECT * queries over the program's lookup and master tables and returns the DataSet that
''' cl._DataSet gives back for each query, passing the same name as the table being read. Most
''' functions take an optional ID as a string. Nothing or "" returns the whole table, and any other
''' value is converted to Int32 and added as an equality filter. A few functions instead take WHERE,
''' AND or ORDER BY fragments written by the caller and insert them as they are. In every function
''' the cl._DataSet call sits in a Try: a failure shows a MessageBox prefixed with the function name
''' and returns Nothing. The only outside names used are cl and, in SQL_DSTabMemo,
''' intIDAziendaCorrente.
''' </summary>
Module MosSQL_tabelle

    ''' <summary>
    ''' Always filters TabVociLibere on Tipo = tipo and sorts by Descrizione. A non-empty strIntID
    ''' narrows the result further: tipo 2 with strIntID "7" gives the conditions Tipo = '2' and id
    ''' = '7'.
    ''' </summary>
    Public Function SQL_DSTabVociLibere(ByVal strIntID As String, ByVal tipo As Integer) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        ' With <> on a String, VB treats Nothing as "", so both Nothing and an empty string skip
        ' the id filter and return every row of that Tipo.
        If strIntID <> Nothing Then
            ' Convert.ToInt32 runs before the Try, so text such as "abc" throws FormatException to
            ' the caller instead of reaching the message box. A valid value enters the SQL as the
            ' formatted integer, for example "007" becomes 7.
            Dim intID As Integer = Convert.ToInt32(strIntID)
            ' Starts with AND because the fixed Tipo condition has already opened the WHERE
            ' clause.
            sb.Append("AND id = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabVociLibere " & _
          "WHERE Tipo = '" & tipo & "'" & _
          sb.ToString.Substring(0) & _
          "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabVociLibere")

            Return _DS

        Catch ex As Exception
            ' The exception is not rethrown, so a Nothing result is the caller's only sign that
            ' the query failed.
            MessageBox.Show(String.Format("Errore in SQL_DSTabVociLibere: {0}", ex.Message))
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns TabCategoriaCliente sorted by CategoriaCliente: all rows for Nothing or "",
    ''' otherwise only the row whose IDcategoriaCliente equals the converted number.
    ''' </summary>
    Public Function SQL_DSCategoriaCliente(ByVal strIDcategoriaCliente As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDcategoriaCliente <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDcategoriaCliente)
            ' No fixed condition comes before this one, so the filter opens the WHERE clause
            ' itself.
            sb.Append("WHERE IDcategoriaCliente = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM TabCategoriaCliente " &
          sb.ToString.Substring(0) &
          "ORDER BY CategoriaCliente"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabCategoriaCliente")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSCategoriaCliente: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pattern over TabeAmezzo, keyed on IDAMezzo and sorted by Descrizione. The string passed
    ''' to cl._DataSet matches the FROM table spelled as TabeAmezzo.
    ''' </summary>
    Public Function SQL_DSTabAMezzo(ByVal strIntIDAMezzo As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDAMezzo <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDAMezzo)
            sb.Append("WHERE IDAMezzo = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM TabeAmezzo " &
          sb.ToString.Substring(0) &
          "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabeAmezzo")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabAMezzo: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TAbePorto, optionally filtered on IDPorto and sorted by Descrizione. The same spelling
    ''' is used as the table name handed to cl._DataSet.
    ''' </summary>
    Public Function SQL_DSTAbePorto(ByVal strIntIDPorto As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDPorto <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDPorto)
            sb.Append("WHERE IDPorto = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM TAbePorto " &
          sb.ToString.Substring(0) &
          "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TAbePorto")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTAbePorto: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads SpeseDocumento, optionally filtered on IDSpesaDoc. DS_SpeseDoc below reads the same
    ''' table and can also filter by Tipologia and take a caller-chosen sort.
    ''' </summary>
    Public Function SQL_DSTabSpeseDocumento(ByVal strIntIDSpesa As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDSpesa <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDSpesa)
            sb.Append("WHERE IDSpesaDoc = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM SpeseDocumento " &
          sb.ToString.Substring(0) &
          "ORDER BY descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "SpeseDocumento")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabSpeseDocumento: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabDocumenti, optionally filtered on IDDocumento. No ORDER BY is added, so the
    ''' database decides the row order.
    ''' </summary>
    Public Function SQL_DSTabDocumenti(ByVal strIntIDDocumento As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDDocumento <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDDocumento)
            sb.Append("WHERE IDDocumento = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM TabDocumenti " &
          sb.ToString.Substring(0)

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabDocumenti")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabDocumenti: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads Tab_TipoConto by IDTipoConto sorted by Descrizione. DS_Tab_TipoConto offers the same
    ''' lookup plus filtering by account kind.
    ''' </summary>
    Public Function SQL_DSTab_TipoConto(ByVal strIntIDTipoConto As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDTipoConto <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDTipoConto)
            sb.Append("WHERE IDTipoConto = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM Tab_TipoConto " &
          sb.ToString.Substring(0) &
          "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "Tab_TipoConto")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTab_TipoConto: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabNumerazioneSec, optionally filtered on IDNumSec and sorted by Descrizione.
    ''' DS_TabNum builds the same query with extra spaces around the fragments.
    ''' </summary>
    Public Function SQL_DSTabNumerazSec(ByVal strIntIDNumSec As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDNumSec <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDNumSec)
            sb.Append("WHERE IDNumSec = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM TabNumerazioneSec " &
          sb.ToString.Substring(0) &
          "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabNumerazioneSec")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabNumerazSec: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabListiniPrezzi sorted by IDListino. Calling with ("12", "3") yields IDArticolo =
    ''' '12' AND IDListino = '3'. Calling with ("12", Nothing) returns every price list row for
    ''' article 12.
    ''' </summary>
    Public Function SQL_TabListiniPrezzi(ByVal strintIDart As String, ByVal strintIDListino As String) As DataSet
        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strintIDart <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strintIDart)
            sb.Append("WHERE IDArticolo = '" & intID & "'")
        End If

        ' `And` evaluates both sides, but the list filter is added only when an article is also
        ' given. A list ID passed on its own is ignored, and the whole table is returned.
        If strintIDListino <> Nothing And strintIDart <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strintIDListino)
            ' The leading space and AND are needed because this condition always follows the
            ' article condition.
            sb.Append(" AND IDListino = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabListiniPrezzi " & sb.ToString.Substring(0) & "ORDER BY IDListino"

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabListiniPrezzi")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_TabListiniPrezzi: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads ANAGRAFICA rows whose TipoContatto equals intIDTipoCOntatto, sorted by
    ''' DescrizioneNominativo. A non-empty strIntIDvettore narrows the result to one IDAnagrafica.
    ''' </summary>
    Public Function SQL_DSAnagraficaVettore(ByVal strIntIDvettore As String, ByVal intIDTipoCOntatto As Integer) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDvettore <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDvettore)
            ' Begins with AND because the TipoContatto condition is always present.
            sb.Append("AND IDAnagrafica = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM ANAGRAFICA " &
        "WHERE TipoContatto = '" & intIDTipoCOntatto & "'" &
        sb.ToString.Substring(0) &
        "ORDER BY DescrizioneNominativo"


        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "ANAGRAFICA")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSAnagraficaVettore: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads Tab_SkTrasporto, optionally for one IDDocumento, sorted by IDDocumento. When the
    ''' filter is applied, every returned row shares that one ID.
    ''' </summary>
    Public Function SQL_DSTab_SkTrasporto(ByVal strIntIDDocumento As String) As DataSet


        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIntIDDocumento <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIntIDDocumento)
            sb.Append("WHERE IDDocumento = '" & intID & "'")
        End If


        strQuery = "SELECT * FROM Tab_SkTrasporto " &
        sb.ToString.Substring(0) &
        "ORDER BY IDDocumento"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "Tab_SkTrasporto")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTab_SkTrasporto: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Always keeps only rows whose IDMagazzino compares greater than '0'. An optional ID adds one
    ''' more condition.
    ''' </summary>
    Public Function SQL_DSTabMagazzini(ByVal strIDMagazzino As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDMagazzino <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDMagazzino)

            ' The optional warehouse condition starts with AND because the fixed IDMagazzino > '0'
            ' test already opened the WHERE clause.
            sb.Append(" AND IDMagazzino = '" & intID & "'")

        End If

        strQuery = "SELECT * FROM TabMagazzini " & " WHERE IDMagazzino > '0' " & sb.ToString.Substring(0) & " ORDER BY IDMagazzino "

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabMagazzini")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabMagazzini: {0}", ex.Message))

            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The two filters exclude each other. strID alone filters on IDSpesaDoc, strTipologia alone
    ''' filters on Tipologia, and both given or both empty return all of SpeseDocumento.
    ''' strOrdinaPer, when given, becomes the sort column list.
    ''' </summary>
    Public Function DS_SpeseDoc(ByVal strID As String, ByVal strTipologia As String, ByVal strOrdinaPer As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        ' Only strID is passed to Convert.ToInt32, so only this branch can throw FormatException
        ' before the Try.
        If strID <> Nothing And strTipologia = Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" WHERE IDSpesaDoc = '" & intID & "'")
        End If

        If strTipologia <> Nothing And strID = Nothing Then
            ' Single quotes are doubled so that text such as l'imballo becomes the SQL literal
            ' 'l''imballo'.
            sb.Append(" WHERE Tipologia = '" & strTipologia.Replace("'", "''") & "'")
        End If


        If strOrdinaPer <> Nothing Then
            ' strOrdinaPer is inserted after ORDER BY exactly as given, for example "Descrizione
            ' DESC". The caller supplies column names and direction.
            sb.Append(" ORDER BY " & strOrdinaPer)
        End If

        strQuery = "SELECT * FROM SpeseDocumento " & sb.ToString.Substring(0)

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "SpeseDocumento")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_SpeseDoc: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists TabNumerazioneSec rows except the two numbering IDs stored in TAB_PARAMETRI columns
    ''' IDNumPredefFV and IDNumPredefNC. A non-empty strID narrows the list to one IDNumSec.
    ''' </summary>
    Public Function dsNumerazPerFattPA(ByVal strID As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strID <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" AND IDNumSec = '" & intID & "'")
        End If

        ' Both cl._sqlScalar_int calls run before the Try, so any exception they raise reaches the
        ' caller instead of the message box.
        Dim idNumSecFV As Integer = cl._sqlScalar_int("select IDNumPredefFV FROM TAB_PARAMETRI", Nothing)
        Dim idNumSecNC As Integer = cl._sqlScalar_int("select IDNumPredefNC FROM TAB_PARAMETRI", Nothing)

        ' If the two parameter values are 4 and 9, rows with IDNumSec 4 or 9 are dropped, and the
        ' optional AND filter is then applied to what remains.
        strQuery = "SELECT * FROM TabNumerazioneSec WHERE " &
                   "(IDNumSec <> '" & idNumSecFV & "') AND " &
                   "(IDNumSec <> '" & idNumSecNC & "')" &
                   sb.ToString.Substring(0) & " ORDER BY Descrizione"


        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabNumerazioneSec")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in dsNumerazPerFattPA: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabNumerazioneSec sorted by Descrizione: all rows for Nothing or "", otherwise the row
    ''' with the converted IDNumSec.
    ''' </summary>
    Public Function DS_TabNum(ByVal strID As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strID <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" WHERE IDNumSec = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabNumerazioneSec " & sb.ToString.Substring(0) & " ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabNumerazioneSec")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_TabNum: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Always keeps CATEGORIE rows whose IDcategorie compares greater than '0', sorted by
    ''' categoria. An optional ID adds an AND condition.
    ''' </summary>
    Public Function SQL_DSTabCATEGORIE(ByVal strIDcategorie As String) As DataSet
        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDcategorie <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDcategorie)
            sb.Append(" AND IDcategorie = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM CATEGORIE WHERE IDcategorie > '0'" & sb.ToString.Substring(0) & "ORDER BY categoria"

        Try
            Dim _DS As New DataSet
            _DS = cl._DataSet(strQuery, "CATEGORIE")

            Return _DS
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabCATEGORIE: {0}", ex.Message))
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Reads TabNotePieDiPagina, optionally filtered on the key column IDNotePieDiagina, which is
    ''' used with this spelling in both the filter and the sort.
    ''' </summary>
    Public Function DS_TabNotePieDiPagina(ByVal strID As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strID <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" WHERE IDNotePieDiagina = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabNotePieDiPagina " & sb.ToString.Substring(0) & " ORDER BY IDNotePieDiagina"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabNotePieDiPagina")


            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_TabNotePieDiPagina: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabNoteDocumento, optionally filtered on IDNoteDoc and sorted by that key.
    ''' </summary>
    Public Function DS_TabNoteDocumento(ByVal strID As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strID <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" WHERE IDNoteDoc = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabNoteDocumento " & sb.ToString.Substring(0) & " ORDER BY IDNoteDoc"


        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabNoteDocumento")


            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_TabNoteDocumento: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The ID filter applies only when strTipoConto is empty, and the kind filter applies only when
    ''' strIDTipologia is empty. Both given or both empty return all of Tab_TipoConto sorted by
    ''' Descrizione.
    ''' </summary>
    Public Function DS_Tab_TipoConto(ByVal strIDTipologia As String, ByVal strTipoConto As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDTipologia <> Nothing And strTipoConto = Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDTipologia)
            sb.Append(" WHERE IDTipoConto = '" & intID & "'")
        End If

        If strTipoConto <> Nothing And strIDTipologia = Nothing Then
            ' "Ricavo" also returns Attività rows and "Costo" also returns Passività rows. Any
            ' other text adds no condition, so the whole table comes back.
            If strTipoConto = "Ricavo" Then
                sb.Append(" WHERE (Tipologia = 'Ricavo') OR (Tipologia = 'Attività') ")
            ElseIf strTipoConto = "Costo" Then
                sb.Append(" WHERE (Tipologia = 'Costo') OR (Tipologia = 'Passività') ")
            End If
        End If

        strQuery = "SELECT * FROM Tab_TipoConto " & sb.ToString.Substring(0) & " ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "Tab_TipoConto")


            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_Tab_TipoConto: {0}", ex.Message))
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Reads TabServerSMTP, optionally for one IDServer, sorted by Descrizione.
    ''' </summary>
    Public Function DS_TabServerSMTP(ByVal strID As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strID <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strID)
            sb.Append(" WHERE IDServer = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabServerSMTP " & sb.ToString.Substring(0) & " ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabServerSMTP")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in DS_TabServerSMTP: {0}", ex.Message))

            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Reads TabellaUnitaMisura, optionally for one IDUnitaMisura, sorted by Descrizione.
    ''' </summary>
    Public Function SQL_DSTabellaUnitaMisura(ByVal strIDUnitaMisura As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDUnitaMisura <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDUnitaMisura)
            sb.Append("WHERE IDUnitaMisura = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabellaUnitaMisura " & sb.ToString.Substring(0) & "ORDER BY Descrizione"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabellaUnitaMisura")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabellaUnitaMisura: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabMarketing, optionally for one IDMarketing, sorted by IDMarketing.
    ''' </summary>
    Public Function SQL_DSTabellaMarketing(ByVal strIDMarketing As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDMarketing <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDMarketing)
            sb.Append("WHERE IDMarketing = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabMarketing " & sb.ToString.Substring(0) & "ORDER BY IDMarketing"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabMarketing")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabellaMarketing: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabCausaleTrasporto, optionally for one IDCausale, sorted by CausaleTrasporto.
    ''' </summary>
    Public Function SQL_DSTabCausaleTrasporto(ByVal strIDCausale As String) As DataSet
        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDCausale <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDCausale)
            sb.Append("WHERE IDCausale = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabCausaleTrasporto " & sb.ToString.Substring(0) & "ORDER BY CausaleTrasporto"

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabCausaleTrasporto")

            Return _DS
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabCausaleTrasporto: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabAspettoBeni, optionally for one IDAspettoBeni, sorted by AspettoBeni.
    ''' </summary>
    Public Function SQL_DSTabAspettoBeni(ByVal strIDAspettoBeni As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDAspettoBeni <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDAspettoBeni)
            sb.Append("WHERE IDAspettoBeni = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM TabAspettoBeni " & sb.ToString.Substring(0) & "ORDER BY AspettoBeni"

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabAspettoBeni")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabAspettoBeni: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The caller must write both clauses in full, keywords included, for example "WHERE
    ''' IDAnagrafica = '5'" and "ORDER BY Descrizione". With &amp; a Nothing argument adds nothing,
    ''' so leaving both out returns the whole table unsorted.
    ''' </summary>
    Public Function SQL_DSDestinazioneMerce(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet

        Dim sb As New System.Text.StringBuilder()
        Dim strQuery As String

        strQuery = "SELECT * FROM DestinazioneMerce " & strCondizWhere & " " & strOrdinaPer

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "DestinazioneMerce")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSDestinazioneMerce: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads DestinazioneTipo, optionally for one IDTipoDestinazione, sorted by TipoDestinazione.
    ''' </summary>
    Public Function SQL_DSDestinazioneTipo(ByVal strIDTipoDestinazione As String) As DataSet

        Dim strQuery As String
        Dim sb As New System.Text.StringBuilder()

        If strIDTipoDestinazione <> Nothing Then
            Dim intID As Integer = Convert.ToInt32(strIDTipoDestinazione)
            sb.Append("WHERE IDTipoDestinazione = '" & intID & "'")
        End If

        strQuery = "SELECT * FROM DestinazioneTipo " & sb.ToString.Substring(0) & "ORDER BY TipoDestinazione"

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "DestinazioneTipo")

            Return _DS
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSDestinazioneTipo: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes the same full-clause arguments as SQL_DSDestinazioneMerce: a complete WHERE clause and
    ''' a complete ORDER BY clause, each inserted as it stands.
    ''' </summary>
    Public Function SQL_DSTabPromemoriaConti(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet

        Dim strQuery As String = "SELECT * FROM TabPromemoriaConti " & strCondizWhere & " " & strOrdinaPer

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabPromemoriaConti")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabPromemoriaConti: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads TabBanche with a WHERE clause and an ORDER BY clause written in full by the caller,
    ''' keywords included.
    ''' </summary>
    Public Function SQL_DSTabBanche(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet

        Dim sb As New System.Text.StringBuilder()
        Dim strQuery As String

        strQuery = "SELECT * FROM TabBanche " & strCondizWhere & " " & strOrdinaPer

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabBanche")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabBanche: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The WHERE on IDAzienda is fixed, so strCondizAND must be empty or begin with AND, for
    ''' example " AND Data &gt;= '...'". The sort by Data is also fixed.
    ''' </summary>
    Public Function SQL_DSTabMemo(ByVal strCondizAND As String) As DataSet

        Dim sb As New System.Text.StringBuilder()
        Dim strQuery As String

        ' Only memos whose IDAzienda matches intIDAziendaCorrente are returned, so that value must
        ' be set before this runs.
        strQuery = "SELECT * FROM TabMemo " & " WHERE IDAzienda = '" & intIDAziendaCorrente & "' " & strCondizAND & " ORDER BY Data"

        Try
            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabMemo")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabMemo: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' strCondizWhere must include the WHERE keyword, while strOrdinaPer is only a column list
    ''' because " Order By " is added here. For example, "Taglia" produces Order By Taglia.
    ''' </summary>
    Public Function SQL_DSTabTaglie(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet

        Dim sb As New System.Text.StringBuilder()
        If strCondizWhere <> Nothing Then
            sb.Append(strCondizWhere)
        End If
        If strOrdinaPer <> Nothing Then
            ' Skipped when strOrdinaPer is Nothing or "", which leaves the rows unsorted.
            sb.Append(" Order By " & strOrdinaPer)
        End If
        Dim strQuery As String = "SELECT * FROM TabTaglie " & sb.ToString.Substring(0) & " "

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabTaglie")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabTaglie: {0}", ex.Message))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike SQL_DSTabTaglie, strOrdinaPer is appended as it stands, so the caller must include
    ''' ORDER BY. strCondizWhere must likewise carry its own WHERE keyword.
    ''' </summary>
    Public Function SQL_DSTabColori(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet

        Dim sb As New System.Text.StringBuilder()
        If strCondizWhere <> Nothing Then
            sb.Append(strCondizWhere)
        End If

        ' A Nothing strOrdinaPer adds nothing to the query, so leaving out the sort is allowed.
        Dim strQuery As String = "SELECT * FROM TabColori " & sb.ToString.Substring(0) & " " & strOrdinaPer

        Try

            Dim _DS As New DataSet

            _DS = cl._DataSet(strQuery, "TabColori")

            Return _DS

        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_DSTabColori: {0}", ex.Message))
            Return Nothing
        End Try
    End Function


End Module
