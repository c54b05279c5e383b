Imports System.Data.Common
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Management
Imports System.Net.NetworkInformation

Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every row of TabRegFatturaPagamenti_Dettaglio from the active database into the same
    ''' table of the backup database, which it reaches through the connection string returned by
    ''' _PercorsoFileDbBackup. It sends one parameterised INSERT per row. The other Aggiorna methods
    ''' follow the same sequence of clear, read, insert and advance for their own table.
    ''' </summary>
    Public Sub AggiornaTabRegFatturaPagamenti_Dettaglio()

        ' Clearing runs before the read and the inserts, so the backup table holds only this run's
        ' rows and not rows from an earlier backup as well.
        EliminaRecordIntabelle("TabRegFatturaPagamenti_Dettaglio")

        ' Only the first table of the returned DataSet is read. Its column names must match the
        ' names used in the parameter lines below, or the row indexer throws.
        Dim DsStand As DataSet = DSTabRegFatturaPagamenti_Dettaglio(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        ' The adapter never fills or updates anything. It only holds each row's command as
        ' InsertCommand, which is then executed directly.
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' Every column goes in as a named parameter, never concatenated into the SQL text.
        ' SqlClient binds parameters by name, so the order of the AddWithValue calls does not have
        ' to follow the column list.
        str = "INSERT INTO TabRegFatturaPagamenti_Dettaglio ([IDDocumento], [Importo], [IDCodiceIva], " & _
                "[AliquotaIva], [Descrizione], [TotaleImponibile], [TotaleImposta], [IDTipoCOnto], [CalcRitAcconto] ," & _
                "[IDDocIncluso], [IDTipoDocIncluso]) " & _
                "VALUES (@IDDocumento, @Importo, @IDCodiceIva, @AliquotaIva, @Descrizione, @TotaleImponibile, @TotaleImposta, @IDTipoCOnto, " & _
                "@CalcRitAcconto, @IDDocIncluso, @IDTipoDocIncluso)"

        ' When the source has zero rows the loop body never runs: the backup table stays empty and
        ' the bar does not move.
        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            ' A new command for each row keeps its parameter collection to exactly this row's
            ' eleven values.
            cmd = New SqlCommand(str, cn)

            ' AddWithValue infers each SQL type from the .NET type of the cell, and a DBNull cell
            ' is sent as NULL, so nullable source columns copy across as they are.
            cmd.Parameters.AddWithValue("@IDDocumento", DsStand.Tables(0).Rows(i)("IDDocumento"))
            cmd.Parameters.AddWithValue("@Importo", DsStand.Tables(0).Rows(i)("Importo"))
            cmd.Parameters.AddWithValue("@IDCodiceIva", DsStand.Tables(0).Rows(i)("IDCodiceIva"))
            cmd.Parameters.AddWithValue("@AliquotaIva", DsStand.Tables(0).Rows(i)("AliquotaIva"))
            cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
            cmd.Parameters.AddWithValue("@TotaleImponibile", DsStand.Tables(0).Rows(i)("TotaleImponibile"))
            cmd.Parameters.AddWithValue("@TotaleImposta", DsStand.Tables(0).Rows(i)("TotaleImposta"))
            ' DataRow lookup by name ignores case unless two columns differ only by case, so this
            ' finds the column however the source spells IDTipoCOnto.
            cmd.Parameters.AddWithValue("@IDTipoCOnto", DsStand.Tables(0).Rows(i)("IDTipoCOnto"))
            cmd.Parameters.AddWithValue("@CalcRitAcconto", DsStand.Tables(0).Rows(i)("CalcRitAcconto"))
            cmd.Parameters.AddWithValue("@IDDocIncluso", DsStand.Tables(0).Rows(i)("IDDocIncluso"))
            cmd.Parameters.AddWithValue("@IDTipoDocIncluso", DsStand.Tables(0).Rows(i)("IDTipoDocIncluso"))
            da.InsertCommand = cmd
            ' The INSERT runs at once on the open connection. Any error it raises, such as a
            ' constraint violation in the backup table, propagates to the caller.
            da.InsertCommand.ExecuteNonQuery()

            ' The counter moves only after the insert has returned, so the bar counts rows
            ' actually written.
            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub
    ''' <summary>
    ''' Copies document detail lines with the same flow, but wraps the copy in a Try and shortens
    ''' two text columns before sending them.
    ''' </summary>
    Public Sub AggiornaTabDocumenti_Dettaglio()

        EliminaRecordIntabelle("TabDocumenti_Dettaglio")

        ' Passes False unchanged as the second argument of DSTabDocumenti_Dettaglio; only the
        ' first table of the result is used.
        Dim DsStand As DataSet = DSTabDocumenti_Dettaglio(Nothing, False)
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        ' Any exception in the loop jumps to the Catch with i still set to the index of the row
        ' being processed. This covers both a failed insert and a failed conversion.
        Try


            str = "INSERT INTO TabDocumenti_Dettaglio ([IDDocumento], [IDTipoDocumento], [NumeroDocumento], " & _
                    "[CodiceArticolo], [Descrizione], [Categoria], [UnitàMisura], [AliquotaIVA], [Quantità], [Listino] ," & _
                    "[PrezzoUnitario], [EcoContributo], [Sconto1], [Sconto2], [Sconto3], [TotaleImposta], [TotaleImponibile], [IDarticolo] ," & _
                    "[IDCodiceIva], [AnnoDocumento], [IDCategorie] ,[percRicarico], [PrezzoAcquisto], [Provvigione], [CalcRitAcconto], " & _
                    "[IDMagazzino], [IDTipoConto], [IDDocIncluso], [IDTipoDocIncluso], [Scarica], [Carica] ,[SerialeLotto], [Scadenza], " & _
                    "[IDTipologiaArticolo], [NumReparto]) VALUES " & _
                    "(@IDDocumento, @IDTipoDocumento, @NumeroDocumento, " & _
                    "@CodiceArticolo, @Descrizione, @Categoria, @UnitàMisura, @AliquotaIVA, @Quantità, @Listino, " & _
                    "@PrezzoUnitario, @EcoContributo, @Sconto1, @Sconto2, @Sconto3, @TotaleImposta, @TotaleImponibile, @IDarticolo, " & _
                    "@IDCodiceIva, @AnnoDocumento, @IDCategorie, @percRicarico, @PrezzoAcquisto, @Provvigione, @CalcRitAcconto, " & _
                    "@IDMagazzino, @IDTipoConto, @IDDocIncluso, @IDTipoDocIncluso, @Scarica, @Carica, @SerialeLotto, @Scadenza, " & _
                    "@IDTipologiaArticolo, @NumReparto)"

            For i = 0 To DsStand.Tables(0).Rows.Count - 1

                cmd = New SqlCommand(str, cn)

                cmd.Parameters.AddWithValue("@IDDocumento", DsStand.Tables(0).Rows(i)("IDDocumento"))
                cmd.Parameters.AddWithValue("@IDTipoDocumento", DsStand.Tables(0).Rows(i)("IDTipoDocumento"))
                cmd.Parameters.AddWithValue("@NumeroDocumento", DsStand.Tables(0).Rows(i)("NumeroDocumento"))
                cmd.Parameters.AddWithValue("@CodiceArticolo", DsStand.Tables(0).Rows(i)("CodiceArticolo"))

                ' A description longer than 300 characters (the length reported by Len2) is cut to
                ' its first 300. For example, a 350-character text is sent as characters 0 to 299,
                ' while one of exactly 300 characters passes whole. A DBNull description reads as
                ' an empty string here and is sent as NULL.
                If VerificaLunghezzaNulla.Len2(DsStand.Tables(0).Rows(i)("Descrizione").ToString) > 300 Then

                    cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione").ToString.Substring(0, 300))
                Else
                    cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
                End If

                cmd.Parameters.AddWithValue("@Categoria", DsStand.Tables(0).Rows(i)("Categoria"))

                ' The same rule applies here with a limit of 2: a three-character unit such as
                ' "abc" is sent as "ab", and one or two characters pass unchanged.
                If VerificaLunghezzaNulla.Len2(DsStand.Tables(0).Rows(i)("UnitàMisura").ToString) > 2 Then

                    cmd.Parameters.AddWithValue("@UnitàMisura", DsStand.Tables(0).Rows(i)("UnitàMisura").ToString.Substring(0, 2))
                Else
                    cmd.Parameters.AddWithValue("@UnitàMisura", DsStand.Tables(0).Rows(i)("UnitàMisura"))
                End If

                cmd.Parameters.AddWithValue("@AliquotaIVA", DsStand.Tables(0).Rows(i)("AliquotaIVA"))
                cmd.Parameters.AddWithValue("@Quantità", DsStand.Tables(0).Rows(i)("Quantità"))
                cmd.Parameters.AddWithValue("@Listino", DsStand.Tables(0).Rows(i)("Listino"))
                cmd.Parameters.AddWithValue("@PrezzoUnitario", DsStand.Tables(0).Rows(i)("PrezzoUnitario"))
                cmd.Parameters.AddWithValue("@EcoContributo", DsStand.Tables(0).Rows(i)("EcoContributo"))
                cmd.Parameters.AddWithValue("@Sconto1", DsStand.Tables(0).Rows(i)("Sconto1"))
                cmd.Parameters.AddWithValue("@Sconto2", DsStand.Tables(0).Rows(i)("Sconto2"))
                cmd.Parameters.AddWithValue("@Sconto3", DsStand.Tables(0).Rows(i)("Sconto3"))
                cmd.Parameters.AddWithValue("@TotaleImposta", DsStand.Tables(0).Rows(i)("TotaleImposta"))
                cmd.Parameters.AddWithValue("@TotaleImponibile", DsStand.Tables(0).Rows(i)("TotaleImponibile"))
                cmd.Parameters.AddWithValue("@IDarticolo", DsStand.Tables(0).Rows(i)("IDarticolo"))
                cmd.Parameters.AddWithValue("@IDCodiceIva", DsStand.Tables(0).Rows(i)("IDCodiceIva"))
                cmd.Parameters.AddWithValue("@AnnoDocumento", DsStand.Tables(0).Rows(i)("AnnoDocumento"))
                cmd.Parameters.AddWithValue("@IDCategorie", DsStand.Tables(0).Rows(i)("IDCategorie"))
                cmd.Parameters.AddWithValue("@percRicarico", DsStand.Tables(0).Rows(i)("percRicarico"))
                cmd.Parameters.AddWithValue("@PrezzoAcquisto", DsStand.Tables(0).Rows(i)("PrezzoAcquisto"))
                cmd.Parameters.AddWithValue("@Provvigione", DsStand.Tables(0).Rows(i)("Provvigione"))
                cmd.Parameters.AddWithValue("@CalcRitAcconto", DsStand.Tables(0).Rows(i)("CalcRitAcconto"))
                cmd.Parameters.AddWithValue("@IDMagazzino", DsStand.Tables(0).Rows(i)("IDMagazzino"))
                cmd.Parameters.AddWithValue("@IDTipoConto", DsStand.Tables(0).Rows(i)("IDTipoConto"))
                cmd.Parameters.AddWithValue("@IDDocIncluso", DsStand.Tables(0).Rows(i)("IDDocIncluso"))
                cmd.Parameters.AddWithValue("@IDTipoDocIncluso", DsStand.Tables(0).Rows(i)("IDTipoDocIncluso"))
                cmd.Parameters.AddWithValue("@Scarica", DsStand.Tables(0).Rows(i)("Scarica"))
                cmd.Parameters.AddWithValue("@Carica", DsStand.Tables(0).Rows(i)("Carica"))
                cmd.Parameters.AddWithValue("@SerialeLotto", DsStand.Tables(0).Rows(i)("SerialeLotto"))
                cmd.Parameters.AddWithValue("@Scadenza", DsStand.Tables(0).Rows(i)("Scadenza"))
                cmd.Parameters.AddWithValue("@IDTipologiaArticolo", DsStand.Tables(0).Rows(i)("IDTipologiaArticolo"))
                cmd.Parameters.AddWithValue("@NumReparto", DsStand.Tables(0).Rows(i)("NumReparto"))

                da.InsertCommand = cmd
                da.InsertCommand.ExecuteNonQuery()

                ' Continues from wherever the previous table's copy left the shared counter.
                IncrNumProgBar += 1
                ProgressBarBackup.Value = IncrNumProgBar
            Next

            ' Close and the release of DsStand sit inside the Try; on an error the Catch closes the
            ' connection as well.
            cn.Close()
            DsStand = Nothing

        Catch ex As Exception
            ' Shows the IDDocumento of row i, the row whose processing raised the exception, with
            ' the error text, then closes the connection and passes the error on to the caller; rows
            ' before i stay in the backup and rows from i onward are not copied.
            MessageBox.Show(CStr(DsStand.Tables(0).Rows(i)("IDDocumento")) & " - " & ex.Message)
            cn.Close()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies payment methods. IDModPagamento is inserted from the source value rather than
    ''' generated, so each backup row keeps the source's identifier.
    ''' </summary>
    Public Sub AggiornaTabModalitaPagamento()

        EliminaRecordIntabelle("TabModalitaPagamento")

        Dim DsStand As DataSet = SQL_DSTabModalitaPagamento(Nothing)
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' Scad1 to Scad8 are eight separate columns, each bound to its own parameter and copied as
        ' is.
        str = "INSERT INTO TabModalitaPagamento (IDModPagamento, descrizione, PagamentoFineMese, " & _
                "Scad1, Scad2, Scad3, Scad4, Scad5, Scad6, Scad7, Scad8, Predefinito, AccreditoIn, " & _
                "PagamentoImmediato) VALUES " & _
                "(@IDModPagamento, @descrizione, @PagamentoFineMese, @Scad1, @Scad2, @Scad3, @Scad4, @Scad5, @Scad6, @Scad7, @Scad8, " & _
                "@Predefinito, @AccreditoIn, @PagamentoImmediato)"

        ' An empty source table leaves the backup table empty after the clear above.
        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            ' Unlike the document lines copy, no text here is shortened, so every value must
            ' already fit the backup table's columns or the insert fails.
            cmd.Parameters.AddWithValue("@IDModPagamento", DsStand.Tables(0).Rows(i)("IDModPagamento"))
            cmd.Parameters.AddWithValue("@descrizione", DsStand.Tables(0).Rows(i)("descrizione"))
            cmd.Parameters.AddWithValue("@PagamentoFineMese", DsStand.Tables(0).Rows(i)("PagamentoFineMese"))
            cmd.Parameters.AddWithValue("@Scad1", DsStand.Tables(0).Rows(i)("Scad1"))
            cmd.Parameters.AddWithValue("@Scad2", DsStand.Tables(0).Rows(i)("Scad2"))
            cmd.Parameters.AddWithValue("@Scad3", DsStand.Tables(0).Rows(i)("Scad3"))
            cmd.Parameters.AddWithValue("@Scad4", DsStand.Tables(0).Rows(i)("Scad4"))
            cmd.Parameters.AddWithValue("@Scad5", DsStand.Tables(0).Rows(i)("Scad5"))
            cmd.Parameters.AddWithValue("@Scad6", DsStand.Tables(0).Rows(i)("Scad6"))
            cmd.Parameters.AddWithValue("@Scad7", DsStand.Tables(0).Rows(i)("Scad7"))
            cmd.Parameters.AddWithValue("@Scad8", DsStand.Tables(0).Rows(i)("Scad8"))
            cmd.Parameters.AddWithValue("@Predefinito", DsStand.Tables(0).Rows(i)("Predefinito"))
            cmd.Parameters.AddWithValue("@AccreditoIn", DsStand.Tables(0).Rows(i)("AccreditoIn"))
            cmd.Parameters.AddWithValue("@PagamentoImmediato", DsStand.Tables(0).Rows(i)("PagamentoImmediato"))

            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ' The bar is assigned the shared running total, not a per-table count.
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub


    ''' <summary>
    ''' Copies secondary numbering, two columns per row, with the same clear, read, insert and
    ''' advance sequence.
    ''' </summary>
    Public Sub AggiornaTabNumerazioneSec()

        EliminaRecordIntabelle("TabNumerazioneSec")

        Dim DsStand As DataSet = SQL_DSTabNumerazSec(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' IDNumSec is copied from the source row, not generated by the backup database.
        str = "INSERT INTO TabNumerazioneSec (IDNumSec, Descrizione) VALUES (@IDNumSec, @Descrizione)"

        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            cmd.Parameters.AddWithValue("@IDNumSec", DsStand.Tables(0).Rows(i)("IDNumSec"))
            cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ' Each inserted numbering row adds one to the shared counter, like every other table.
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub
    ''' <summary>
    ''' Copies calculated expenses. The table cleared and filled is SpeseCalcolate, which has no Tab
    ''' prefix.
    ''' </summary>
    Public Sub AggiornaTabSpeseCalcolate()

        EliminaRecordIntabelle("SpeseCalcolate")

        Dim DsStand As DataSet = SQL_DSSpeseCalcolate(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' Both flags, CalcolaSuImponibile and CalcolaSuTotale, are copied as stored; nothing here
        ' checks how they combine.
        str = "INSERT INTO SpeseCalcolate (IDSpesaC, Descrizione, percSuTotale, " & _
                "AliquotaIVA, IDCodiceIva, CalcolaSuImponibile, CalcolaSuTotale, RitAcconto, " & _
                "IDTipoConto) VALUES (@IDSpesaC, @Descrizione, @percSuTotale, @AliquotaIVA, @IDCodiceIva, " & _
                "@CalcolaSuImponibile, @CalcolaSuTotale, @RitAcconto, @IDTipoConto)"

        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            ' IDSpesaC is taken from the source so each backup row keeps its original identifier.
            cmd.Parameters.AddWithValue("@IDSpesaC", DsStand.Tables(0).Rows(i)("IDSpesaC"))
            cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
            cmd.Parameters.AddWithValue("@percSuTotale", DsStand.Tables(0).Rows(i)("percSuTotale"))
            cmd.Parameters.AddWithValue("@AliquotaIVA", DsStand.Tables(0).Rows(i)("AliquotaIVA"))
            cmd.Parameters.AddWithValue("@IDCodiceIva", DsStand.Tables(0).Rows(i)("IDCodiceIva"))
            cmd.Parameters.AddWithValue("@CalcolaSuImponibile", DsStand.Tables(0).Rows(i)("CalcolaSuImponibile"))
            cmd.Parameters.AddWithValue("@CalcolaSuTotale", DsStand.Tables(0).Rows(i)("CalcolaSuTotale"))
            cmd.Parameters.AddWithValue("@RitAcconto", DsStand.Tables(0).Rows(i)("RitAcconto"))
            cmd.Parameters.AddWithValue("@IDTipoConto", DsStand.Tables(0).Rows(i)("IDTipoConto"))
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub
    ''' <summary>
    ''' Copies document expenses into SpeseDocumento with the same per-row INSERT pattern.
    ''' </summary>
    Public Sub AggiornaTabSpeseDocumento()

        EliminaRecordIntabelle("SpeseDocumento")

        Dim DsStand As DataSet = SQL_DSTabSpeseDocumento(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' IDTipoconto is spelled with a lowercase c here and in the parameter lines; the name
        ' lookup on the DataRow ignores case, so it still matches the source column.
        str = "INSERT INTO SpeseDocumento (IDSpesaDoc, Descrizione, AliquotaIVA, " & _
                "IDCodiceIva, Prezzo, IDTipoconto, Tipologia) VALUES " & _
                "(@IDSpesaDoc, @Descrizione, @AliquotaIVA, @IDCodiceIva, @Prezzo, @IDTipoconto, @Tipologia)"

        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            cmd.Parameters.AddWithValue("@IDSpesaDoc", DsStand.Tables(0).Rows(i)("IDSpesaDoc"))
            cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
            cmd.Parameters.AddWithValue("@AliquotaIVA", DsStand.Tables(0).Rows(i)("AliquotaIVA"))
            cmd.Parameters.AddWithValue("@IDCodiceIva", DsStand.Tables(0).Rows(i)("IDCodiceIva"))
            ' Prezzo is passed with the .NET type the source column holds, so the SQL type follows
            ' whatever the reading query returned.
            cmd.Parameters.AddWithValue("@Prezzo", DsStand.Tables(0).Rows(i)("Prezzo"))
            cmd.Parameters.AddWithValue("@IDTipoconto", DsStand.Tables(0).Rows(i)("IDTipoconto"))
            cmd.Parameters.AddWithValue("@Tipologia", DsStand.Tables(0).Rows(i)("Tipologia"))
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub

    ''' <summary>
    ''' Copies units of measure. UM is passed as it is, with no two-character cut like the one
    ''' applied to UnitàMisura in the document lines copy.
    ''' </summary>
    Public Sub AggiornaTabellaUnitaMisura()

        EliminaRecordIntabelle("TabellaUnitaMisura")

        Dim DsStand As DataSet = SQL_DSTabellaUnitaMisura(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' IDUnitaMisura is inserted explicitly alongside the code and its description.
        str = "INSERT INTO TabellaUnitaMisura (IDUnitaMisura, UM, Descrizione) VALUES (@IDUnitaMisura, @UM, @Descrizione)"

        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            cmd.Parameters.AddWithValue("@IDUnitaMisura", DsStand.Tables(0).Rows(i)("IDUnitaMisura"))
            cmd.Parameters.AddWithValue("@UM", DsStand.Tables(0).Rows(i)("UM"))
            cmd.Parameters.AddWithValue("@Descrizione", DsStand.Tables(0).Rows(i)("Descrizione"))
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub
    ''' <summary>
    ''' Copies categories, the last table in this group, using the same clear, read, insert and
    ''' advance sequence.
    ''' </summary>
    Public Sub AggiornaCategorie()

        EliminaRecordIntabelle("CATEGORIE")

        Dim DsStand As DataSet = SQL_DSTabCATEGORIE(Nothing) ' 'database attivo
        Dim cn As SqlConnection = New SqlConnection(_PercorsoFileDbBackup())

        Dim cmd As SqlCommand
        Dim da As New SqlDataAdapter()
        Dim str As String
        Dim i As Integer

        cn.Open()
        Try

        ' IDcategorie is copied from the source so each backup row keeps its original identifier.
        str = "INSERT INTO CATEGORIE (IDcategorie, categoria) VALUES (@IDcategorie, @categoria)"

        For i = 0 To DsStand.Tables(0).Rows.Count - 1

            cmd = New SqlCommand(str, cn)

            cmd.Parameters.AddWithValue("@IDcategorie", DsStand.Tables(0).Rows(i)("IDcategorie"))
            cmd.Parameters.AddWithValue("@categoria", DsStand.Tables(0).Rows(i)("categoria"))

            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ' The counter ends this method at the previous total plus the number of category rows;
            ' for example, 150 plus 12 categories gives 162.
            ProgressBarBackup.Value = IncrNumProgBar
        Next

        ' Reached after the last category row, or when an insert throws.
        Finally
            cn.Close()
        End Try
        DsStand = Nothing
    End Sub
End Class
