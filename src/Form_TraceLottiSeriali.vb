Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms

''' <summary>
''' Searches stock movements of articles whose IDTipologiaArticolo is 2 or 3, by lot text, by a
''' chosen article, or by both, and shows them in a grid bound to the one table
''' MovimentazioneArticoli held in DSSituazLottiSeriali. FiltraRecord rebuilds that table on every
''' search and puts a '+' marker on production rows. Clicking the marker makes CellContentClick
''' query related movements, and AddRowsChild inserts them under the clicked row, tagged with the
''' parent's IDMovArticoli in AddChild so that a second click can remove exactly those rows.
''' Double-clicking a Causale cell opens either the production detail or the source document, chosen
''' by document type. Article lookup goes through a floating dlgArticoli placed over the filter box,
''' and printing hands the same DataSet, expanded rows included, to the report preview.
''' </summary>
Public Class Form_TraceLottiSeriali
    'ID tipo documento (come in Form_Articoli.ApriDocumento): 2 fattura di vendita, 3 fattura
    'fornitore, 5 ordine cliente, 7 proforma, 8 vendita banco, 10 fattura di carico,
    '11 DDT da fornitore, 13 nota accredito da fornitore
    Private Enum TipoDoc As Integer
        DocumentoDiVendita = 2
        FatturaFornitore = 3
        Ordineadclienti = 5
        Fatturaproforma = 7
        Venditabanco = 8
        RegFattDiCarico = 10
        DDTIngresso = 11
        RegNdiCredito = 13
    End Enum
    ''' <summary>
    ''' Starts with no tables, which is why the clear handlers check Tables.Count first.
    ''' FiltraRecord replaces it with a new DataSet on each search, AddRowsChild inserts child rows
    ''' into it, and btnStampa_Click passes it to the report as it stands.
    ''' </summary>
    Dim DSSituazLottiSeriali As New System.Data.DataSet
    Private bitVisLottiEScadenze As Boolean
    Private Sub Form_SituazioneLottiSeriali_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        ' The quantity columns follow the global decimal setting, so a setting of 3 gives the
        ' format "N3" and 12.5 displays as 12.500.
        dgSerialiLotti.Columns("col_Caricato").DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
        dgSerialiLotti.Columns("col_Scaricato").DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
        ' The expand-marker column stays hidden until a search with a lot or article filter makes
        ' it visible.
        dgSerialiLotti.Columns("colDettMovimenti").Visible = False

        PulisciCampi()

        bitVisLottiEScadenze = True


    End Sub
    Public Sub PulisciCampi()
    End Sub
    Private Sub txtLottoSeriale_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub
    Private Sub txtLottoSeriale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLottoSeriale.TextChanged
        ' An emptied lot box empties the grid at once rather than leaving results from the
        ' previous search on screen.
        If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
            ' Before the first search the DataSet has no tables, so indexing
            ' "MovimentazioneArticoli" must not be attempted.
            If DSSituazLottiSeriali.Tables.Count > 0 Then
                DSSituazLottiSeriali.Tables.Item("MovimentazioneArticoli").Clear()
            End If
            dgSerialiLotti.DataSource = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Every key press closes an open article dropdown, so the dropdown never stays on screen while
    ''' the user types a lot.
    ''' </summary>
    Private Sub txtLottoSeriale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLottoSeriale.KeyDown

        ' se la form ListArticoli è aperta la chiudiamo..
        If VerificaFormAperto("dlgArticoli") = True Then
            Call ChiusuraForm_PerNome("dlgArticoli")
        End If


        If e.KeyCode = Keys.Enter Then

            ' Enter clears the article selection so that the search filters on the lot alone.
            txtIDArticolo.Text = Nothing
            txtFiltraPerCodArtDescr.Text = Nothing

            'per verifica eventuali sottolotti dei prodotti finiti o sottocomponenti...
            FiltraRecord()


        End If

    End Sub
    ''' <summary>
    ''' Counts the movements that name the given lot as their parent and returns True when there is
    ''' at least one. For example, a finished lot P10 whose three component movements carry
    ''' SerialeLottoPadre = 'P10' gives a count of 3 and returns True, while a lot that no movement
    ''' points to gives 0 and returns False.
    ''' </summary>
    Public Function VerificaSeTipoLottoProduzione(ByVal lotto As String) As Boolean
        ' utilizzata quando dgSerialiLotti ha, nella colonna [SerialeLotto] un prodotto finito originato 
        ' da una produzione propria, quindi con il valore filtrato è presente solo un movimento
        ' ovvero il prodotto finito
        ' render TRUE (@numRecords <> 0) se il lotto passato come paramtro è un lotto di PRODUZIONE

        Dim sqlCheckProd As String = "SELECT COUNT(*) FROM MovimentazioneArticoli WHERE (SerialeLottoPadre ='" & Replace(Trim(lotto), "'", "''") & "')"

        ' Single quotes in the lot are doubled before it is placed in the literal, so a lot such
        ' as AB'1 is sent as 'AB''1'.
        Dim numRecords As Integer = VariabiliGlobali.cl._sqlScalar_int(sqlCheckProd, Nothing)

        If numRecords = 0 Then

            Return False

        Else

            Return True

        End If

    End Function
    ''' <summary>
    ''' Each optional clause starts with AND because it is appended after the fixed type condition
    ''' in the WHERE. A lot of A1 with no article gives "WHERE (A.IDTipologiaArticolo IN (2, 3)) AND
    ''' (A.SerialeLotto ='A1')". With both boxes empty, the query returns every type 2 or 3
    ''' movement.
    ''' </summary>
    Public Sub FiltraRecord()

        ' The column is hidden first and shown again only when a filter clause is actually added.
        dgSerialiLotti.Columns("colDettMovimenti").Visible = False

        Dim strWhr As New System.Text.StringBuilder


        If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) <> 0 Then
            dgSerialiLotti.Columns("colDettMovimenti").Visible = True
            strWhr.Append(" AND (A.SerialeLotto ='" & Replace(Trim(txtLottoSeriale.Text), "'", "''") & "') ")
        Else
            dgSerialiLotti.Columns("colDettMovimenti").Visible = False
        End If

        ' "0" counts as no article. A non-empty value must be numeric, because Convert.ToInt32
        ' throws on any other text.
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) <> 0 And txtIDArticolo.Text <> "0" Then
            strWhr.Append(" AND (A.IDArticolo ='" & Convert.ToInt32(txtIDArticolo.Text) & "') ")
            dgSerialiLotti.Columns("colDettMovimenti").Visible = True
        End If

        Dim sqlSerialeLotto As String

        ' The LEFT JOIN to the document detail keeps movements that have no detail row, and
        ' CodProduzioneDett becomes 0 for them. The later component test depends on that default.
        sqlSerialeLotto = " SELECT A.IDMovArticoli, A.DataOperazione, A.IDArticolo, A.CodiceArticolo, A.Descrizione, A.Caricato, A.Scaricato, A.Causale, " _
            & "ISNULL(A.IDDocumento, 0) AS IDDocumento, A.IDTipoDoc, A.IDArtAssemblato, A.TipoMovimento, A.SerialeLotto, " _
            & "  A.Scadenza, A.IDTipologiaArticolo, A.DataFattFornitore, A.NumFattFornitore, A.SerialeLottoPadre, A.IdFornitoreRiferimento, " _
            & "A.NomeFornitoreRiferimento, A.DataProduzioneLotto, ISNULL(A.CodProduzione, 0) AS CodProduzione,  " _
            & "A.RagSociale_DescNominativo, ISNULL(B.CodProduzione, 0) AS CodProduzioneDett " _
            & " FROM  " _
            & "   MovimentazioneArticoli AS A LEFT OUTER JOIN " _
            & " TabDocumenti_Dettaglio AS B ON A.IDDettDoc = B.IDRiga " _
            & " WHERE (A.IDTipologiaArticolo IN (2, 3)) " & strWhr.ToString.Substring(0)


        ' Replaces the whole DataSet, so any rows expanded earlier are discarded along with the
        ' previous results.
        DSSituazLottiSeriali = cl._DataSet(sqlSerialeLotto, "MovimentazioneArticoli")

        ' A Hidden mapping only leaves the column out of the DataSet's XML output. The grid still
        ' reads the column through col_IDMovArticoli.
        DSSituazLottiSeriali.Tables("MovimentazioneArticoli").Columns("IDMovArticoli").ColumnMapping = MappingType.Hidden

        'aggiungo un campo alle colonne che mi serve per indentificare l' ID di aggancio delle chiamate ricorsive...
        DSSituazLottiSeriali.Tables("MovimentazioneArticoli").Columns.Add("AddChild", System.Type.GetType("System.String"))
        ' "-1" marks a row as top level. Child rows store their parent's IDMovArticoli here, and
        ' collapsing deletes rows by that value, so top-level rows are never removed unless some
        ' movement has ID -1.
        Array.ForEach(DSSituazLottiSeriali.Tables("MovimentazioneArticoli").AsEnumerable.ToArray, Sub(row) row("AddChild") = "-1")

        ' Only the designer columns appear, each bound by DataPropertyName. Extra query columns
        ' such as CodProduzioneDett stay in the table but are not shown.
        dgSerialiLotti.AutoGenerateColumns = False

        dgSerialiLotti.DataSource = DSSituazLottiSeriali.Tables("MovimentazioneArticoli")
        DSSituazLottiSeriali = DSSituazLottiSeriali

        ' Rows that are not expandable have no marker, so their cell shows blank instead of a
        ' default value.
        colDettMovimenti.DefaultCellStyle.NullValue = Nothing

        'colonna utilizzata per aggiungere le freccette di expand
        DSSituazLottiSeriali.Tables("MovimentazioneArticoli").Columns.Add("DettMovimenti", System.Type.GetType("System.String"))

        'colonna utilizzata nella function di delete child rows
        DSSituazLottiSeriali.Tables("MovimentazioneArticoli").Columns.Add("nomeImg", System.Type.GetType("System.String"))

        ' marchiamo tutti gli articoli che voglio vengano ESPANSI con la freccia...
        ' che sono quelli che hanno come campi SerialeLottoPadre valorizzato...

        ' condizione marchiatura linea prodotto finito...


        Dim righeProdFinito As DataRow() =
            (From dr As DataRow In DSSituazLottiSeriali.Tables("MovimentazioneArticoli")
             Where dr("NomeFornitoreRiferimento").ToString = "Produzione Propria" And dr("IDDocumento").ToString = 0
             Select dr).ToArray
        ' DettMovimenti holds the symbol the user sees, and nomeImg holds the expand state that
        ' CellContentClick reads. Both must be set together, because the click handler reacts only
        ' to nomeImg. Finished-product rows are those with "Produzione Propria" as the reference
        ' supplier and IDDocumento 0; the string-to-number comparison in the query is converted by
        ' VB, so "0" equals 0.
        Array.ForEach(righeProdFinito, _
                    Sub(row)
                        row("DettMovimenti") = "+"
                    End Sub
        )
        Array.ForEach(righeProdFinito, _
                    Sub(row)
                        row("nomeImg") = "Nodo+"
                    End Sub
        )

        ' condizione marchiatura linea lotto componente carico di produzione...
        Dim righeComponenti As DataRow() =
            (From dr As DataRow In DSSituazLottiSeriali.Tables("MovimentazioneArticoli")
             Where dr("SerialeLottoPadre").ToString <> "" And dr("IDDocumento").ToString = 0 And dr("CodProduzioneDett") <> 0
             Select dr).ToArray
        ' A component row has a parent lot, no document, and a linked document-detail row with a
        ' non-zero production code, so a movement with no detail row (CodProduzioneDett 0) is not
        ' marked.
        Array.ForEach(righeComponenti, _
                Sub(row)
                    row("DettMovimenti") = "+"
                End Sub
        )
        Array.ForEach(righeComponenti, _
                Sub(row)
                    row("nomeImg") = "Nodo+"
                End Sub
        )


    End Sub
    ''' <summary>
    ''' Toggles expansion when the marker cell is clicked. The row and column come from CurrentRow
    ''' and CurrentCell rather than from e, so a click elsewhere does nothing because the column
    ''' index does not match.
    ''' </summary>
    Private Sub dgSerialiLotti_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSerialiLotti.CellContentClick

        ' prendiamo riga e colonna della cella
        Dim nRiga As Integer = dgSerialiLotti.CurrentRow.Index
        Dim nCol As Integer = dgSerialiLotti.CurrentCell.ColumnIndex


        Dim SerialeLotto As String
        Dim SerialeLottoPadre As String
        Dim CodProduzione As Integer

        If dgSerialiLotti.Rows(nRiga).Cells("colDettMovimenti").ColumnIndex = nCol Then

            ' Rows inserted by AddRowsChild never get nomeImg, so its value is DBNull and the
            ' child rows cannot be expanded. The tree is therefore only one level deep.
            If Not IsDBNull(dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value) Then

                If VerificaLunghezzaNulla.Len2(dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value) = 0 Then
                Else

                    ' The state is switched to "Nodo-" before the query runs, so a second click on
                    ' the same row takes the collapse branch.
                    If dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value = "Nodo+" Then

                        SerialeLotto = dgSerialiLotti.Rows(nRiga).Cells("col_SerialeLotto").Value
                        Dim bitTrovataLottoProd As Boolean = VerificaSeTipoLottoProduzione(Trim(SerialeLotto))

                        dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value = "Nodo-"
                        dgSerialiLotti.Rows(nRiga).Cells("colDettMovimenti").Value = "-"

                        Dim sqlSerialeLotto As String

                        ' For a production lot, the query fetches its components (rows that name
                        ' this lot as parent and share its production code) and takes Causale,
                        ' IDDocumento and IDTipoDoc from the document whose detail line carries
                        ' the same lot. For example, lot P10 with CodProduzione 7 gives
                        ' "SerialeLottoPadre = 'P10' AND ISNULL(A.CodProduzione, 0) = '7'".
                        If bitTrovataLottoProd = True Then

                            SerialeLotto = dgSerialiLotti.Rows(nRiga).Cells("col_SerialeLotto").Value
                            CodProduzione = CInt(dgSerialiLotti.Rows(nRiga).Cells("col_CodProduzione").Value)

                            Dim strWhr As String = " WHERE (A.IDTipologiaArticolo IN (2, 3)) AND (A.SerialeLottoPadre = '" & Replace(Trim(SerialeLotto), "'", "''") & "') AND (ISNULL(A.CodProduzione, 0) = '" & Trim(CodProduzione) & "') "

                            sqlSerialeLotto = "SELECT  A.IDMovArticoli, A.DataOperazione, A.IDArticolo, A.CodiceArticolo, A.Descrizione, " _
                                & " A.Caricato, A.Scaricato,  A.IDArtAssemblato, A.TipoMovimento, A.SerialeLotto, A.Scadenza, A.IDTipologiaArticolo,  " _
                                & " A.DataFattFornitore, A.NumFattFornitore, A.SerialeLottoPadre, A.IdFornitoreRiferimento,   " _
                                & " A.NomeFornitoreRiferimento, A.DataProduzioneLotto, ISNULL(A.CodProduzione,0) AS CodProduzione, " _
                                & " C.DescrizioneDoc AS Causale, C.IDDocumento AS IDDocumento, C.TipoDocumento AS IDTipoDoc, A.RagSociale_DescNominativo" _
                                & " FROM MovimentazioneArticoli A INNER JOIN  " _
                                & " TabDocumenti_Dettaglio B ON A.SerialeLotto = B.SerialeLotto INNER JOIN  " _
                                & " TabDocumenti C ON B.IDDocumento = C.IDDocumento  " & strWhr

                        Else

                            ' For a component row, the query instead fetches the document-bearing
                            ' movements (IDDocumento <> 0) of its parent lot under the same
                            ' production code, showing where the parent lot came from or went.
                            SerialeLottoPadre = dgSerialiLotti.Rows(nRiga).Cells("col_SerialeLottoPadre").Value
                            CodProduzione = CInt(dgSerialiLotti.Rows(nRiga).Cells("col_CodProduzione").Value)

                            Dim strWhr As String = " WHERE (IDTipologiaArticolo IN (2, 3)) AND (SerialeLotto  = '" & Replace(Trim(SerialeLottoPadre), "'", "''") & "') AND (IDDocumento <> 0) AND (ISNULL(CodProduzione, 0) = '" & Trim(CodProduzione) & "')"

                            sqlSerialeLotto = "SELECT IDMovArticoli, DataOperazione, IDArticolo, CodiceArticolo, Descrizione, Caricato," _
                               & " Scaricato, IDArtAssemblato, TipoMovimento, SerialeLotto, Scadenza, IDTipologiaArticolo, DataFattFornitore," _
                               & " NumFattFornitore, SerialeLottoPadre, " _
                               & "  IdFornitoreRiferimento, NomeFornitoreRiferimento, DataProduzioneLotto, ISNULL(CodProduzione,0) AS CodProduzione," _
                               & " Causale, IDDocumento, IDTipoDoc, RagSociale_DescNominativo " _
                               & " FROM MovimentazioneArticoli " & strWhr
                        End If

                        sqlSerialeLotto.ToString()

                        'Riga selezionata
                        Dim nPosRiga As Integer = Convert.ToInt32(dgSerialiLotti.CurrentRow.Index)

                        ' Children are placed directly below the clicked row, in the order the
                        ' reader returns them. The row's IDMovArticoli becomes their AddChild tag.
                        AddRowsChild(sqlSerialeLotto, nPosRiga, dgSerialiLotti.Rows(nRiga).Cells("col_IDMovArticoli").Value)

                        Exit Sub

                    End If


                    ' Collapse: every row tagged with this row's IDMovArticoli is removed. Because
                    ' children cannot be expanded, this removes the whole subtree.
                    If dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value = "Nodo-" Then

                        dgSerialiLotti.Rows(nRiga).Cells("col_nomeImg").Value = "Nodo+"
                        dgSerialiLotti.Rows(nRiga).Cells("colDettMovimenti").Value = "+"

                        ' AddChild is a string column and this ID is an Integer, so the comparison
                        ' below relies on VB converting between the two.
                        Dim intIDMovPadre As Integer = dgSerialiLotti.Rows(nRiga).Cells("col_IDMovArticoli").Value

                        Dim RigheOpen = From dr As DataRow In DSSituazLottiSeriali.Tables("MovimentazioneArticoli")
                                        Where dr.Field(Of String)("AddChild") = intIDMovPadre
                                        Select dr
                        ' The matching rows are copied to an array first, because removing rows
                        ' while the query still enumerates the same table would change the
                        ' collection being read.
                        For Each chiudiRighe In RigheOpen.ToArray
                            DSSituazLottiSeriali.Tables("MovimentazioneArticoli").Rows.Remove(chiudiRighe)
                        Next

                        Exit Sub
                    End If
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads each result row into a new DataRow and inserts it at the next position after the
    ''' parent. nPosRiga is ByRef and ends on the last inserted index: a parent at index 4 with
    ''' three results gets rows at 5, 6 and 7, and nPosRiga ends at 7.
    ''' </summary>
    Private Sub AddRowsChild(Sql As String, ByRef nPosRiga As Integer, intIDMovPadre As Integer)

        Dim cmd As SqlCommand
        ' The grid sort is cleared so that grid rows follow the table order again, and the
        ' parent's grid index is turned into its table index.
        Dim dtMov As DataTable = CType(dgSerialiLotti.DataSource, DataTable)
        Dim rigaPadre As DataRow = CType(dgSerialiLotti.Rows(nPosRiga).DataBoundItem, DataRowView).Row
        dtMov.DefaultView.Sort = String.Empty
        nPosRiga = dtMov.Rows.IndexOf(rigaPadre)
        ' apriamo la connessione con il db

        cmd = cl._command_for_SqlDataReader(Sql, Nothing, Nothing, 0)
        ' CloseConnection ties the connection's life to the reader, so reader.Close at the end
        ' also closes the connection.
        Dim reader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Try

        ' leggiamo il risultato della query
        While reader.Read

            ' creiamo un nuovo record sul datatable con i dati del DataReader
            Dim intIDMovArticoli As Integer = CType(reader("IDMovArticoli"), Integer)
            ' These direct casts expect non-null values in the database. A DBNull in any of these
            ' columns throws InvalidCastException and stops the loop.
            Dim dteDataOperazione As DateTime = CType(reader("DataOperazione"), DateTime)
            Dim intIDArticolo As Integer = CType(reader("IDArticolo"), Integer)
            Dim strCodiceArticolo As String = CType(reader("CodiceArticolo"), String)
            Dim strDescrizione As String = CType(reader("Descrizione"), String)
            Dim decCaricato As Decimal = CType(reader("Caricato"), Decimal)
            Dim decScaricato As Decimal = CType(reader("Scaricato"), Decimal)
            ' Text columns go through ToString, so DBNull becomes an empty string instead of
            ' throwing.
            Dim Causale As String = reader("Causale").ToString
            Dim IDDocumento As Int32 = CType(reader("IDDocumento"), Int32)
            Dim IDTipoDoc As Integer = CType(reader("IDTipoDoc"), Integer)
            Dim IDArtAssemblato As Integer = CType(reader("IDArtAssemblato"), Integer)
            Dim TipoMovimento As String = reader("TipoMovimento").ToString
            Dim SerialeLotto As String = reader("SerialeLotto").ToString
            Dim IDTipologiaArticolo As Integer = CType(reader("IDTipologiaArticolo"), Integer)

            Dim NumFattFornitore As String = reader("NumFattFornitore").ToString
            Dim SerialeLottoPadre As String = reader("SerialeLottoPadre").ToString
            Dim IdFornitoreRiferimento As Int32 = CType(reader("IdFornitoreRiferimento"), Int32)
            Dim NomeFornitoreRiferimento As String = reader("NomeFornitoreRiferimento").ToString
            Dim RagSociale_DescNominativo As String = reader("RagSociale_DescNominativo").ToString

            Dim CodProduzione As Integer

            ' Both child queries already apply ISNULL to CodProduzione, so this DBNull check only
            ' matters if some other query is passed in.
            If reader("CodProduzione") Is DBNull.Value Then
                CodProduzione = 0
            Else
                CodProduzione = CType(reader("CodProduzione"), Integer)
            End If

            With dgSerialiLotti
                Dim dtNuovaRiga As DataRow

                dtNuovaRiga = DSSituazLottiSeriali.Tables("MovimentazioneArticoli").NewRow

                dtNuovaRiga("IDMovArticoli") = intIDMovArticoli
                dtNuovaRiga("DataOperazione") = dteDataOperazione
                dtNuovaRiga("IDArticolo") = intIDArticolo
                dtNuovaRiga("CodiceArticolo") = strCodiceArticolo
                dtNuovaRiga("Descrizione") = strDescrizione
                dtNuovaRiga("Caricato") = decCaricato
                dtNuovaRiga("Scaricato") = decScaricato
                dtNuovaRiga("Causale") = Causale
                dtNuovaRiga("IDDocumento") = IDDocumento
                dtNuovaRiga("IDTipoDoc") = IDTipoDoc
                dtNuovaRiga("IDArtAssemblato") = IDArtAssemblato
                dtNuovaRiga("TipoMovimento") = TipoMovimento
                dtNuovaRiga("SerialeLotto") = SerialeLotto
                Dim dataScadenza As DateTime
                ' A date is written only when the reader value is a date. Otherwise the column
                ' keeps its DBNull default, and the "d" cell format shows nothing.
                If Not IsDate(reader.Item("Scadenza")) Then
                    dataScadenza = Nothing
                Else
                    dataScadenza = CType(reader("Scadenza"), DateTime)
                    dtNuovaRiga("Scadenza") = dataScadenza
                End If

                dtNuovaRiga("IDTipologiaArticolo") = IDTipologiaArticolo
                Dim DataFattFornitore As DateTime
                If Not IsDate(reader.Item("DataFattFornitore")) Then
                    DataFattFornitore = Nothing
                Else
                    DataFattFornitore = CType(reader("DataFattFornitore"), DateTime)
                    dtNuovaRiga("DataFattFornitore") = DataFattFornitore
                End If


                dtNuovaRiga("NumFattFornitore") = NumFattFornitore
                dtNuovaRiga("SerialeLottoPadre") = SerialeLottoPadre
                dtNuovaRiga("IdFornitoreRiferimento") = IdFornitoreRiferimento
                dtNuovaRiga("NomeFornitoreRiferimento") = NomeFornitoreRiferimento
                dtNuovaRiga("RagSociale_DescNominativo") = RagSociale_DescNominativo

                Dim DataProduzioneLotto As DateTime
                If Not IsDate(reader.Item("DataProduzioneLotto")) Then
                    DataProduzioneLotto = Nothing
                Else
                    DataProduzioneLotto = CType(reader("DataProduzioneLotto"), DateTime)
                    dtNuovaRiga("DataProduzioneLotto") = DataProduzioneLotto
                End If


                dtNuovaRiga("CodProduzione") = CodProduzione

                ' The position is advanced before the insert, so the first child lands right after
                ' the parent and not in its place.
                nPosRiga = nPosRiga + 1

                ' agganciamo la riga al nodo padre...
                dtNuovaRiga("AddChild") = intIDMovPadre

                ' "|" marks a child row visually. With nomeImg left unset, clicking this marker
                ' does nothing.
                dtNuovaRiga("DettMovimenti") = "|"
                ' Inserting into the bound DataTable updates the grid. The styling lines that
                ' follow assume that grid row nPosRiga is the row just inserted, which holds only
                ' while the grid order matches the table order.
                CType(.DataSource, DataTable).Rows.InsertAt(dtNuovaRiga, nPosRiga)
                ' Child rows get a light cyan background and a blue underlined Causale, which
                ' marks that text as the double-click target that opens the document.
                .Rows(nPosRiga).DefaultCellStyle.BackColor = Color.LightCyan
                .Item("col_Causale", nPosRiga).Style.ForeColor = Color.Blue
                .Item("col_Causale", nPosRiga).Style.Font = New System.Drawing.Font(.DefaultCellStyle.Font, FontStyle.Underline)

            End With

        End While
        Finally
            reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the Descrizione of the first movement whose SerialeLotto equals the given lot,
    ''' through a parameterised query. A Nothing lot is sent as an empty string. When no row
    ''' matches, ExecuteScalar yields Nothing, and any exception is swallowed, so the result is also
    ''' Nothing.
    ''' </summary>
    Function RecuperaDescrizioneLottoPadre(lottoPadre As String) As String

        Dim sql As String = "SELECT Descrizione FROM MovimentazioneArticoli WHERE SerialeLotto = @lottoPadre"

        Dim myConn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim myComm As New SqlCommand(sql, myConn)
        myComm.Parameters.AddWithValue("@lottoPadre", If(lottoPadre, String.Empty))

        Dim descrizione As String
        Try
            myConn.Open()
            descrizione = myComm.ExecuteScalar

        Catch ex As Exception

        Finally
            myConn.Dispose()
        End Try

        Return descrizione

    End Function


    ''' <summary>
    ''' Resets the lot search and empties the grid. The same Tables.Count guard applies because the
    ''' DataSet may not have a table yet.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        txtLottoSeriale.Text = Nothing

        If DSSituazLottiSeriali.Tables.Count > 0 Then
            DSSituazLottiSeriali.Tables.Item("MovimentazioneArticoli").Clear()
        End If
        dgSerialiLotti.DataSource = Nothing

    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

        ' With an empty grid there is nothing to print, so the report is not built.
        If dgSerialiLotti.RowCount = 0 Then
            Exit Sub
        End If

        Dim ZoomAdattaPagina As Integer = 2

        Dim StampaLotti As New StampaLottiSeriali
        ' The report receives the current DataSet as displayed, including any expanded child rows,
        ' together with the trimmed lot text.
        StampaLotti.StampaLottiESeriali(DSSituazLottiSeriali, ZoomAdattaPagina, Trim(txtLottoSeriale.Text), True)
        StampaLotti.ShowDialog()


    End Sub

    ''' <summary>
    ''' Opens the serial list dialog modally with this form as caller. If the lot box holds text
    ''' once the dialog closes, a lot-only search runs, exactly as pressing Enter in that box does.
    ''' </summary>
    Private Sub btnElencoSeriali_Click(sender As System.Object, e As System.EventArgs) Handles btnElencoSeriali.Click

        If VerificaFormAperto("dlgArticoli") = True Then
            Call ChiusuraForm_PerNome("dlgArticoli")
        End If

        Dim f As New serialeXarticolo
        f.InizializzaFormChiamante(Me)
        f.Owner = Me
        f.ShowDialog()

        If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) <> 0 Then
            txtIDArticolo.Text = Nothing
            txtFiltraPerCodArtDescr.Text = Nothing
            FiltraRecord()
        End If

    End Sub

    Private Sub txtFiltraPerCodArtDescr_GotFocus(sender As Object, e As System.EventArgs) Handles txtFiltraPerCodArtDescr.GotFocus
        YellowColor(txtFiltraPerCodArtDescr)
    End Sub

    Private Sub txtFiltraPerCodArtDescr_LostFocus(sender As Object, e As System.EventArgs) Handles txtFiltraPerCodArtDescr.LostFocus
        WhiteColor(txtFiltraPerCodArtDescr)
    End Sub

    ''' <summary>
    ''' Turns key presses in the article box into lookup dialog openings. A typed character becomes
    ''' the dialog's initial search text, and Backspace clears both the visible text and the hidden
    ''' article ID.
    ''' </summary>
    Private Sub txtFiltraPerCodArtDescr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFiltraPerCodArtDescr.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtFiltraPerCodArtDescr.Text = Nothing
                txtIDArticolo.Text = Nothing
            Case Keys.Down
                If VerificaLunghezzaNulla.Len2(txtFiltraPerCodArtDescr.Text) = 0 Then
                    ApriDLgRicercaArticolo(Nothing)
                Else
                    ApriDLgRicercaArticolo(txtFiltraPerCodArtDescr.Text)
                End If

            Case Keys.Enter
                ' Enter opens an unseeded lookup only when no article has been chosen yet. With an
                ' article already chosen, it does nothing.
                If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                    ApriDLgRicercaArticolo(Nothing)
                End If
                Exit Sub
            Case Else
                ' Numeric keypad codes sit 48 above the digit characters: NumPad5 is 101, and 101
                ' - 48 = 53, which is '5'. Letter, digit and space keys are converted directly, so
                ' Keys.A (65) seeds the search with 'A'; other keys open nothing.
                If e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                    ApriDLgRicercaArticolo(Convert.ToChar(e.KeyCode - 48))
                ElseIf TastoDiRicerca(e.KeyCode) Then
                    ApriDLgRicercaArticolo(Convert.ToChar(e.KeyCode))
                End If
                Exit Sub
        End Select
    End Sub

    Sub ApriDLgRicercaArticolo(strCarattere As String)

        ' Opening is skipped while a dlgArticoli is already shown, so repeated key presses never
        ' stack several dropdowns. intElementoSel is reset to 0 before each new opening.
        If VerificaFormAperto("dlgArticoli") = False Then
            intElementoSel = 0
            VisualizzaFormDlgArticoli(strCarattere)
        End If

    End Sub

    ''' <summary>
    ''' Opens the dropdown at the filter box's coordinates, with the box's width and a height of
    ''' 300, searching by article code or by description according to the selected radio button. The
    ''' seed character goes into the dialog's search box with the caret placed after it, so further
    ''' typing continues the text.
    ''' </summary>
    Sub VisualizzaFormDlgArticoli(ByVal strCarattere As String)

        Dim strCampoRic As String
        If opzFiltraCodArt.Checked = True Then
            strCampoRic = "Codice Articolo"
        Else
            strCampoRic = "Descrizione"
        End If


        Dim nX As String = Recuperacoordinate_Oggetto(txtFiltraPerCodArtDescr, "X")
        Dim nY As String = Recuperacoordinate_Oggetto(txtFiltraPerCodArtDescr, "Y")
        Dim txtW As Integer = txtFiltraPerCodArtDescr.Width

        Dim f As New dlgArticoli
        f.Owner = Me

        f.Location = New Point(nX, nY)
        f.ClientSize = New Size(txtW, 300)

        f.txtCercaXDescr.Text = Trim(strCarattere)
        f.txtCercaXDescr.SelectionStart = f.txtCercaXDescr.Text.Length
        f.Visualizza(Me, 0, 1, Trim(txtFiltraPerCodArtDescr.Text), strCampoRic)
        f.Show()

    End Sub
    ''' <summary>
    ''' The dropdown is positioned from the filter box's coordinates when it opens, so moving the
    ''' form closes it instead of leaving it at the old spot.
    ''' </summary>
    Private Sub Form_TraceLottiSeriali_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        ChiusuraForm_PerNome("dlgArticoli")
    End Sub

    Private Sub opzFiltraCodArt_Click(sender As System.Object, e As System.EventArgs) Handles opzFiltraCodArt.Click
        txtFiltraPerCodArtDescr.Focus()
    End Sub

    Private Sub opzFiltraDescr_Click(sender As System.Object, e As System.EventArgs) Handles opzFiltraDescr.Click
        txtFiltraPerCodArtDescr.Focus()
    End Sub

    Private Sub btnApriDlgArticolo_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDlgArticolo.Click
        ApriDLgRicercaArticolo(Nothing)
        txtFiltraPerCodArtDescr.Focus()
    End Sub

    ''' <summary>
    ''' Emptying the article box also clears the hidden ID, so FiltraRecord will not keep filtering
    ''' on an article the user has removed, and the grid is emptied as well.
    ''' </summary>
    Private Sub txtFiltraPerCodArtDescr_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFiltraPerCodArtDescr.TextChanged
        If VerificaLunghezzaNulla.Len2(txtFiltraPerCodArtDescr.Text) = 0 Then
            txtIDArticolo.Text = Nothing

            If DSSituazLottiSeriali.Tables.Count > 0 Then
                DSSituazLottiSeriali.Tables.Item("MovimentazioneArticoli").Clear()
            End If
            dgSerialiLotti.DataSource = Nothing

        End If
    End Sub

    ''' <summary>
    ''' A double-click on Causale opens the source of the movement. IDDocumento 0 means a production
    ''' movement and opens the production detail; any other value is dispatched by IDTipoDoc to the
    ''' matching document form. A wait window and cursor are shown meanwhile, and the Catch restores
    ''' both if opening fails.
    ''' </summary>
    Private Sub dgSerialiLotti_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSerialiLotti.CellContentDoubleClick

        Try

            Dim nOpenDatagrigRow As Integer ' memorizza la riga selezionata (quella espansa...)

            ' prendiamo riga e colonna della cella
            Dim nRiga As Integer = dgSerialiLotti.CurrentRow.Index
            Dim nCol As Integer = dgSerialiLotti.CurrentCell.ColumnIndex

            If dgSerialiLotti.Rows(nRiga).Cells("col_Causale").ColumnIndex = nCol Then

                ' appoggio la riga selezionata
                nOpenDatagrigRow = dgSerialiLotti.CurrentRow.Index

                Dim IDDocumento As Integer
                Dim IDTipoDoc As Integer
                Dim strDocVendita As String
                Dim strDataOperazione As String
                Dim CodProduzione As Integer
                Dim strLottoProduzione As String

                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' apre Documento...
                IDDocumento = dgSerialiLotti("col_IDDocumento", nRiga).Value
                CodProduzione = dgSerialiLotti("col_CodProduzione", nRiga).Value

                ' IDDocumento is 0 here either because the database value was 0 or because the
                ' search query turned NULL into 0 with ISNULL.
                If IDDocumento = 0 Then

                    strDataOperazione = dgSerialiLotti("col_DataOperazione", nRiga).Value

                    ' The production detail needs the finished lot, which is taken as the
                    ' SerialeLottoPadre of a movement with the same production code that has a
                    ' non-empty parent lot.
                    strLottoProduzione = VariabiliGlobali.cl.sqlScalar_str("SELECT SerialeLottoPadre FROM MovimentazioneArticoli WHERE CodProduzione ='" & CodProduzione & "' AND Len(SerialeLottoPadre) <> 0")

                    Dim f As New frmDettProduzione
                    f.Owner = Me
                    f.intCodProduzione = CodProduzione
                    f.strDataOperazione = strDataOperazione
                    f.strLottoProduzione = strLottoProduzione
                    f.ShowDialog()

                Else

                    If Not IDDocumento = 0 Then

                        IDTipoDoc = dgSerialiLotti("col_IDTipoDoc", nRiga).Value
                        ' prelevo dal db, la tipologia fattura
                        strDocVendita = SQL_RicavaTipoFatt(IDDocumento)

                        Select Case IDTipoDoc


                            Case TipoDoc.DocumentoDiVendita
                                AperturaForm.ApriDocumentoDiVendita(Me, IDDocumento, IDTipoDoc, strDocVendita)

                            Case TipoDoc.DDTIngresso
                                AperturaForm.ApriDDTDaFornitore(Me, IDDocumento)

                            Case TipoDoc.Venditabanco
                                AperturaForm.ApriVenditaBanco(Me, IDDocumento)

                            Case TipoDoc.FatturaFornitore
                                AperturaForm.ApriFatturaFornitore(Me, IDDocumento)

                            Case TipoDoc.RegFattDiCarico
                                AperturaForm.ApriRegFattCarico(Me, IDDocumento, IDTipoDoc)


                            Case TipoDoc.Ordineadclienti
                                AperturaForm.ApriDocumentoDiVendita(Me, IDDocumento, IDTipoDoc, Nothing)

                            ' Pro-forma invoices are matched but open nothing, and document types
                            ' not listed here are ignored the same way.
                            Case TipoDoc.Fatturaproforma

                            Case TipoDoc.RegNdiCredito
                                AperturaForm.ApriRegNotaAccFornitore(Me, IDDocumento)

                        End Select

                    End If
                End If

                ' Cursor and wait window are restored before the row selection is reset, so they
                ' are cleaned up even if the selection lines throw and the Catch takes over.
                Me.Cursor = Cursors.Default
                Attendere.Close()

                ' de-seleziona la prima riga del datagriris
                dgSerialiLotti.Rows(0).Selected = False
                ' seleziona la riga precedentemente selezionata e espansa...
                dgSerialiLotti.Rows(nOpenDatagrigRow).Selected = True


            End If

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            Attendere.Close()

        End Try

    End Sub


End Class
