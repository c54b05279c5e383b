Imports System.Data.SqlClient
Imports System.Text   ' 🚀 Per usare StringBuilder
Imports Newtonsoft
Imports System.Web
Imports System.Text.RegularExpressions
Imports System.Runtime.CompilerServices
Imports ClosedXML.Excel
Imports System.Windows.Forms
Imports Newtonsoft.Json.Linq

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assembles one SQL string from five builders joined in a fixed order: SELECT, FROM, WHERE,
    ''' GROUP BY, ORDER BY. It runs that string and returns a new DataSet holding a single table
    ''' named "ARTICOLI". Each string filter is skipped when it is null or empty, so passing no
    ''' filters returns every movement in the chosen period. strIDAgente, strIDCategoria,
    ''' strIDTipoCOnto and strTopNumRec go through CInt, so a non-numeric value throws before any
    ''' connection is opened.
    ''' </summary>
    Public Function _datestare_DSStatisticheVendita(StrPeriodo As String, strCLiente As String, strDescrizionaArt As String, strIDCategoria As String, strData As String,
                                                    Data_Inizio As Date, Data_fine As Date, ByVal strTopNumRec As String,
                                                   ByVal cercaArtPerPrimaLettera As Boolean, ByVal bitRaggruppaDati As Boolean, ByVal strCodArt As String,
                                                   ByVal cercaArtPerPrimaLetteraCodArt As Boolean, ByVal intIDMag As Integer, ByVal strOrdinamento As String,
                                                   ByVal strFornitoreRiferimento As String, ByVal strTipoMovimento As String, ByVal strLottoSeriale As String,
                                                    ByVal strTaglia As String, ByVal strColore As String, ByVal cercaLottoSerialeCheIniziaPer As Boolean, strCodArtSost As String,
                                                    strIDTipoCOnto As String, strIDAgente As String) As DataSet

        '#######################################################GESTIONE DATE###############################################################################################
        Dim giorno As Integer = DataNow().Day
        ' Today's day, month and year are used only by the GiornoCorr and MeseCorr cases below.
        Dim month As Integer = DataNow().Month
        Dim YEAR As Integer = DataNow().Year
        ' Starting with "1=1" lets every later filter begin with " AND " whatever combination is
        ' present; with no filters the clause matches all rows.
        Dim strWhere As New System.Text.StringBuilder(" WHERE 1=1 ")

        ' Any StrPeriodo value other than the three cases adds no date condition, so the whole
        ' history is read.
        Select Case StrPeriodo
            Case "GiornoCorr"
                ' GiornoCorr needs all three parts to match; day alone would also match that day
                ' number in every other month and year.
                strWhere.AppendFormat(" AND DAY(MovimentazioneArticoli.DataOperazione) = {0}", giorno)
                strWhere.AppendFormat(" AND MONTH(MovimentazioneArticoli.DataOperazione) = {0}", month)
                strWhere.AppendFormat(" AND YEAR(MovimentazioneArticoli.DataOperazione) = {0}", YEAR)

            Case "MeseCorr"
                strWhere.AppendFormat(" AND MONTH(MovimentazioneArticoli.DataOperazione) = {0}", month)
                strWhere.AppendFormat(" AND YEAR(MovimentazioneArticoli.DataOperazione) = {0}", YEAR)

            Case "PerDate"
                ' Both bounds are inclusive, and the FormattaDataISO output is embedded inside
                ' quotes as a literal.
                strWhere.AppendFormat(" AND MovimentazioneArticoli.DataOperazione >= '{0}'", FormattaDataISO(Data_Inizio))
                strWhere.AppendFormat(" AND MovimentazioneArticoli.DataOperazione <= '{0}'", FormattaDataISO(Data_fine))

        End Select
        ' Zero means no warehouse filter, i.e. all warehouses.
        If intIDMag <> 0 Then
            strWhere.AppendFormat(" AND MovimentazioneArticoli.IDMagazzino = {0}", intIDMag)
        End If

        ' The TabDocumenti join is added only with an agent filter, because an INNER JOIN would
        ' otherwise also drop movements with no matching document.
        Dim strJoinTabDoc As String = ""
        If Not String.IsNullOrEmpty(strIDAgente) Then
            strJoinTabDoc = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento = TabDocumenti.IDDocumento "
            strWhere.AppendFormat(" AND TabDocumenti.IDAgente = {0}", CInt(strIDAgente))
        End If
        If Not String.IsNullOrEmpty(strTaglia) Then
            ' Size and colour are always prefix matches: "4" becomes LIKE '4%', matching both 4
            ' and 42.
            strWhere.AppendFormat(" AND MovimentazioneArticoli.Taglia LIKE '{0}%'", Apici(strTaglia))
        End If

        If Not String.IsNullOrEmpty(strColore) Then
            strWhere.AppendFormat(" AND MovimentazioneArticoli.Colore LIKE '{0}%'", Apici(strColore))
        End If

        If Not String.IsNullOrEmpty(strLottoSeriale) Then
            ' The flag picks a prefix match or an exact equality for the lot or serial.
            If cercaLottoSerialeCheIniziaPer = True Then
                strWhere.AppendFormat(" AND MovimentazioneArticoli.SerialeLotto LIKE '{0}%'", Apici(strLottoSeriale))
            Else
                strWhere.AppendFormat(" AND MovimentazioneArticoli.SerialeLotto = '{0}'", Apici(strLottoSeriale))
            End If

        End If

        'CODICE_ARTICOLO
        If Not String.IsNullOrEmpty(strCodArt) Then
            ' Prefix versus contains: "AB" gives 'AB%', which matches AB12 but not XAB, while
            ' '%AB%' matches both.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strWhere.AppendFormat(" AND ARTICOLI.CodiceArticolo LIKE '{0}%'", Apici(strCodArt))
            Else
                strWhere.AppendFormat(" AND ARTICOLI.CodiceArticolo LIKE '%{0}%'", Apici(strCodArt))
            End If
        End If

        If Not String.IsNullOrEmpty(strCodArtSost) Then
            ' The replaced-code filter reuses the article-code flag, so both codes are matched the
            ' same way.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strWhere.AppendFormat(" AND ARTICOLI.CodiceArtSostituito LIKE '{0}%'", Apici(strCodArtSost))
            Else
                strWhere.AppendFormat(" AND ARTICOLI.CodiceArtSostituito LIKE '%{0}%'", Apici(strCodArtSost))
            End If
        End If

        'DESCRIZIONIE
        If Not String.IsNullOrEmpty(strDescrizionaArt) Then
            ' The description has its own flag, independent of the one used for the codes.
            If cercaArtPerPrimaLettera = True Then
                strWhere.AppendFormat(" AND ARTICOLI.Descrizione LIKE '{0}%'", Apici(strDescrizionaArt))
            Else
                strWhere.AppendFormat(" AND ARTICOLI.Descrizione LIKE '%{0}%'", Apici(strDescrizionaArt))
            End If
        End If
        If Not String.IsNullOrEmpty(strIDCategoria) Then
            ' Category, account type and agent are compared as integers and are not quoted.
            strWhere.AppendFormat(" AND ARTICOLI.IDcategorie = {0}", CInt(strIDCategoria))
        End If

        If Not String.IsNullOrEmpty(strIDTipoCOnto) Then
            strWhere.AppendFormat(" AND MovimentazioneArticoli.IDTipoConto = {0}", CInt(strIDTipoCOnto))
        End If

        If Not String.IsNullOrEmpty(strCLiente) Then
            ' Customer and reference supplier are matched by prefix on the stored name text, not
            ' by ID.
            strWhere.AppendFormat(" AND MovimentazioneArticoli.RagSociale_DescNominativo LIKE '{0}%'", Apici(strCLiente))
        End If

        If Not String.IsNullOrEmpty(strFornitoreRiferimento) Then
            strWhere.AppendFormat(" AND MovimentazioneArticoli.NomeFornitoreRiferimento LIKE '{0}%'", Apici(strFornitoreRiferimento))
        End If

        Dim topClause As String = ""
        If Not String.IsNullOrEmpty(strTopNumRec) Then
            ' "50" yields "TOP (50) "; the result is spliced right after SELECT in either query
            ' shape.
            topClause = "TOP (" & CInt(strTopNumRec) & ") "
        End If

        ' ===============================
        ' 🔹 Costruzione query dinamica
        ' ===============================

        Dim strSQLSelect As New System.Text.StringBuilder
        ' A builder that is never filled adds an empty string, so an unmatched strOrdinamento
        ' simply leaves out ORDER BY.
        Dim strSQLGroup As New System.Text.StringBuilder
        Dim strSQLOrderBy As New System.Text.StringBuilder

        ' Grouped mode returns one row per code, description, movement type and warehouse, with
        ' quantities and amounts summed. MAX picks one value for each remaining column so it can
        ' appear without being a group key.
        If bitRaggruppaDati = True Then

            strSQLSelect.AppendLine("
        SELECT " & topClause & "
            ARTICOLI.CodiceArticolo,
            ARTICOLI.Descrizione,
            MovimentazioneArticoli.TipoMovimento,
            MovimentazioneArticoli.Magazzino,

            SUM(MovimentazioneArticoli.Caricato) AS Caricato,
            SUM(MovimentazioneArticoli.Scaricato) AS Scaricato,
            SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale,
            SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato,
            SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo,

            -- valori singoli che servono a SommaTotali
            MAX(MovimentazioneArticoli.IDTipoDoc) AS IDTipoDoc,
            MAX(MovimentazioneArticoli.TipologiaConto) AS TipologiaConto,
            MAX(Tab_TipoConto.CodContropartita) AS CodContropartita,

            MAX(Tab_TipoConto.Descrizione) AS TipoConto
    ")

            ' These keys must be exactly the non-aggregated columns of the grouped SELECT above,
            ' or SQL Server rejects the query.
            strSQLGroup.AppendLine("
        GROUP BY
            ARTICOLI.CodiceArticolo,
            ARTICOLI.Descrizione,
            MovimentazioneArticoli.TipoMovimento,
            MovimentazioneArticoli.Magazzino
    ")

        Else
            ' ➤ RIEPILOGO NON RAGGRUPPATO
            strSQLSelect.AppendLine("
        SELECT " & topClause & "
            ARTICOLI.IDArticolo,
            ARTICOLI.Barcode,
            ARTICOLI.CodiceArticolo,
            ARTICOLI.Descrizione,
            ARTICOLI.UM,
            ARTICOLI.IDTipologiaArticolo,
            ARTICOLI.IDcategorie,

            MovimentazioneArticoli.IDMagazzino,
            MovimentazioneArticoli.Magazzino,
            MovimentazioneArticoli.Taglia,
            MovimentazioneArticoli.Colore,
            MovimentazioneArticoli.SerialeLotto,
            MovimentazioneArticoli.Causale,
            MovimentazioneArticoli.IDTipoDoc,
            MovimentazioneArticoli.TipoMovimento,

            MovimentazioneArticoli.IdFornitoreRiferimento,
            MovimentazioneArticoli.NomeFornitoreRiferimento,
            MovimentazioneArticoli.RagSociale_DescNominativo,

            MovimentazioneArticoli.IDTipoConto,
            MovimentazioneArticoli.TipologiaConto,
            Tab_TipoConto.CodContropartita,

            MovimentazioneArticoli.PrezzoUnitario,
            MovimentazioneArticoli.PrzUnitarioIvato,
            MovimentazioneArticoli.TotImponibileRicavo,

            MovimentazioneArticoli.Caricato,
            MovimentazioneArticoli.Scaricato,
            (MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato) AS Qta,

            MovimentazioneArticoli.ImportoTotale,
            (MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotaleIvato,

            MovimentazioneArticoli.IDDocumento,

            MAX(Tab_TipoConto.Descrizione) AS TipoConto
    ")

            ' Every non-aggregated column is listed here, as MAX on TipoConto requires, so
            ' grouping only merges rows identical in all of them. Qta above adds Caricato and
            ' Scaricato, e.g. 5 and 0 give 5.
            strSQLGroup.AppendLine("
        GROUP BY
            ARTICOLI.IDArticolo,
            ARTICOLI.Barcode,
            ARTICOLI.CodiceArticolo,
            ARTICOLI.Descrizione,
            ARTICOLI.UM,
            ARTICOLI.IDTipologiaArticolo,
            ARTICOLI.IDcategorie,

            MovimentazioneArticoli.IDMagazzino,
            MovimentazioneArticoli.Magazzino,
            MovimentazioneArticoli.Taglia,
            MovimentazioneArticoli.Colore,
            MovimentazioneArticoli.SerialeLotto,
            MovimentazioneArticoli.Causale,
            MovimentazioneArticoli.IDTipoDoc,
            MovimentazioneArticoli.TipoMovimento,

            MovimentazioneArticoli.IdFornitoreRiferimento,
            MovimentazioneArticoli.NomeFornitoreRiferimento,
            MovimentazioneArticoli.RagSociale_DescNominativo,

            MovimentazioneArticoli.IDTipoConto,
            MovimentazioneArticoli.TipologiaConto,
            Tab_TipoConto.CodContropartita,

            MovimentazioneArticoli.PrezzoUnitario,
            MovimentazioneArticoli.PrzUnitarioIvato,
            MovimentazioneArticoli.TotImponibileRicavo,
            MovimentazioneArticoli.ImportoTotale,
            MovimentazioneArticoli.ImportoTotIvato,

            MovimentazioneArticoli.Caricato,
            MovimentazioneArticoli.Scaricato,
            MovimentazioneArticoli.IDDocumento
    ")

        End If

        ' ➤ ORDER BY dinamico
        Select Case strOrdinamento
            ' The cases compare against display labels, so the caller must pass these exact
            ' strings.
            Case "Descrizione"
                strSQLOrderBy.AppendLine(" ORDER BY ARTICOLI.Descrizione")
            Case "Codice Articolo"
                strSQLOrderBy.AppendLine(" ORDER BY ARTICOLI.CodiceArticolo")
            ' In grouped mode DataOperazione is neither selected nor grouped, so this choice adds
            ' no ORDER BY there.
            Case "Data Operazione"
                'qui non ordino se sono raggruppati per data operazione
                If bitRaggruppaDati = False Then
                    strSQLOrderBy.AppendLine(" ORDER BY MAX(MovimentazioneArticoli.DataOperazione)")
                End If
            Case "Fornitore di riferimento"
                strSQLOrderBy.AppendLine(" ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)")
            Case "Rag.Sociale"
                strSQLOrderBy.AppendLine(" ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)")
        End Select
        Dim strSQLFrom As New System.Text.StringBuilder
        ' Every query shape reads from the same joins; the WHERE clause refers to ARTICOLI and,
        ' when present, TabDocumenti.
        strSQLFrom.AppendLine(" FROM MovimentazioneArticoli")
        strSQLFrom.AppendLine(" INNER JOIN ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo")
        ' An INNER JOIN on Tab_TipoConto leaves out movements whose IDTipoConto has no row in that
        ' table.
        strSQLFrom.AppendLine(" INNER JOIN Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto")
        If strJoinTabDoc <> "" Then
            ' The document join is appended before WHERE is concatenated, as the
            ' TabDocumenti.IDAgente condition requires.
            strSQLFrom.AppendLine(strJoinTabDoc)
        End If

        ' ✅ Query completa
        Dim SQLD4 As String = strSQLSelect.ToString() & strSQLFrom.ToString() & _
                              strWhere.ToString() & strSQLGroup.ToString() & strSQLOrderBy.ToString()
        Dim cn4 As New SqlConnection(GetConnectionString)
        ' The adapter named codiciSconti runs the assembled SELECT on cn4.
        Dim codiciSconti As New SqlDataAdapter(SQLD4, cn4)
        Dim ds4 As New DataSet
        Try
            cn4.Open()
            ' Callers read the rows from the table named "ARTICOLI". Fill leaves an already open
            ' connection open, so the Close below is what releases it.
            codiciSconti.Fill(ds4, "ARTICOLI")
        Finally
            cn4.Close()
            codiciSconti.Dispose()
        End Try
        Return ds4

    End Function

End Class
