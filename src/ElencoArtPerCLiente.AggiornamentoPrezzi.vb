Imports System.Text

Partial Public Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes price-list prices and the customer's own discounts into the rows of the grid's table.
    ''' It runs one query for every listed article and then matches the results to rows by article
    ''' id. It never adds or removes rows.
    ''' </summary>
    Private Sub AggiornaPrezziDaListinoEScontiNominativo(
                ByVal dtArticoli As DataTable,
                ByVal intIDListino As Integer)

        Try

            ' PREZZO DA LISTINO E SCONTI NOMINATIVO:
            ' SI USA ANCHE SE L'ARTICOLO NON HA UN PREZZO ASSOCIATO.

            If intIDListino <= 0 Then

                ' A price list id of zero or less leaves every row unchanged.
                ' RecuperaIDListinoDaOwner returns 0 when the owner is not the documents form.
                Exit Sub

            End If

            ' Builds a comma list of the distinct positive article ids in the usable rows, for
            ' example "12,15,40". It is empty when there are none, and then no query is run.
            Dim strSqlInArticoli As String = SqlInIntegerListDaDataTable(dtArticoli, "IDArticolo")

            If Len2(strSqlInArticoli) = 0 Then

                Exit Sub

            End If

            ' UNA SOLA QUERY PER TUTTI GLI ARTICOLI VISIBILI.
            ' IL PREZZO ARRIVA DAL LISTINO, L'IVA ARRIVA DAL LISTINO SE VALORIZZATA,
            ' ALTRIMENTI DALL'ASSOCIAZIONE ARTICOLO CLIENTE.

            Dim sSQL As New StringBuilder

            sSQL.AppendLine("SELECT")
            sSQL.AppendLine("    AC.IDArticolo,")
            ' The LEFT JOIN still returns articles that are linked but missing from the chosen
            ' list, with price 0. Example: article 15 is linked but not in list 3, so its row gets
            ' price 0 and the customer's discounts, rather than staying unchanged.
            sSQL.AppendLine("    ISNULL(LP.Prezzo, 0) AS Prezzo,")
            ' The VAT code falls back from the list's code to the link's code and then to 0. A 0
            ' makes ImpostaValoriPrezzoRiga keep the row's current VAT code.
            sSQL.AppendLine("    ISNULL(LP.IDCodiceIva, ISNULL(AC.IDCodiceIVA, 0)) AS IDCodiceIVA,")
            ' The discounts come from the customer record, so every article of this customer gets
            ' the same three discounts.
            sSQL.AppendLine("    ISNULL(A.Sconto1, 0) AS Sconto1,")
            sSQL.AppendLine("    ISNULL(A.Sconto2, 0) AS Sconto2,")
            sSQL.AppendLine("    ISNULL(A.Sconto3, 0) AS Sconto3")
            sSQL.AppendLine("FROM ARTICOLI_CLIENTE AC")
            sSQL.AppendLine("LEFT JOIN ANAGRAFICA A")
            sSQL.AppendLine("    ON A.IDAnagrafica = AC.IDAnagrafica")
            sSQL.AppendLine("LEFT JOIN TabListiniPrezzi LP")
            sSQL.AppendLine("    ON LP.IDArticolo = AC.IDArticolo")
            ' The list id sits in the JOIN condition, not in WHERE, so the LEFT JOIN keeps
            ' articles that have no price in this list.
            sSQL.AppendLine(String.Format("   AND LP.IDListino = {0}", intIDListino))
            sSQL.AppendLine(String.Format("WHERE AC.IDAnagrafica = {0}", _intIDCliente))
            ' Limiting the query to the ids collected above means it only returns articles already
            ' present in the grid's table.
            sSQL.AppendLine(String.Format("  AND AC.IDArticolo IN ({0})", strSqlInArticoli))

            Dim ds As DataSet =
                VariabiliGlobali.cl._DataSet(
                    sSQL.ToString(),
                    "PrezziListinoCliente")

            ' When there is no result set, the rows keep their current values and no message is
            ' shown.
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then

                Exit Sub

            End If

            ' The table is found by the same name passed with the query. If it is missing, the
            ' indexer yields Nothing and DizionarioRighePerID returns an empty dictionary, so no
            ' row changes.
            Dim dtPrezziListino As DataTable = ds.Tables("PrezziListinoCliente")

            ' Indexing by article id lets each grid row find its price row without scanning the
            ' result again. If an id repeats, the first row wins.
            Dim dizPrezziListino As Dictionary(Of Integer, DataRow) =
                DizionarioRighePerID(
                    dtPrezziListino,
                    "IDArticolo")

            ' The loop only changes values and never removes rows, so iterating the collection
            ' directly is fine here.
            For Each rowArticolo As DataRow In dtArticoli.Rows

                ' Deleted rows are skipped because reading their current values throws. Detached
                ' rows are skipped as well.
                If RigaDataTableUtilizzabile(rowArticolo) = False Then

                    Continue For

                End If

                Dim intIDArticolo As Integer =
                    DbInteger(rowArticolo("IDArticolo"))

                If intIDArticolo <= 0 Then

                    Continue For

                End If

                ' An article with no row in the result keeps whatever price it already had.
                If dizPrezziListino.ContainsKey(intIDArticolo) = False Then

                    Continue For

                End If

                Dim rowPrezzoListino As DataRow = dizPrezziListino.Item(intIDArticolo)

                Dim dblPrezzo As Decimal =
                    DbDecimal(rowPrezzoListino("Prezzo"))

                Dim dblSconto1 As Decimal =
                    DbDecimal(rowPrezzoListino("Sconto1"))

                Dim dblSconto2 As Decimal =
                    DbDecimal(rowPrezzoListino("Sconto2"))

                Dim dblSconto3 As Decimal =
                    DbDecimal(rowPrezzoListino("Sconto3"))

                Dim intIDCodiceIVA As Integer =
                    DbInteger(rowPrezzoListino("IDCodiceIVA"))

                ImpostaValoriPrezzoRiga(
                    riga:=rowArticolo,
                    prezzo:=dblPrezzo,
                    sconto1:=dblSconto1,
                    sconto2:=dblSconto2,
                    sconto3:=dblSconto3,
                    idCodiceIva:=intIDCodiceIVA
                )

            Next

        Catch ex As Exception

            ' Errors are shown and then swallowed. Rows already updated before the failure keep
            ' their new values.
            MessageBox.Show(
                "Errore durante il caricamento dei prezzi da listino e degli sconti del cliente." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' Fills rows with the price, discounts and VAT code of the most recent sales document row for
    ''' that article and customer. Without the date filter, rows with no history stay untouched.
    ''' With the filter, rows with no history in the period are first removed from the grid's table.
    ''' </summary>
    Private Sub AggiornaPrezziDaUltimoDocumentoCliente(ByVal dtArticoli As DataTable)

        Try

            ' ULTIMO PREZZO APPLICATO AL CLIENTE:
            ' VIENE VALORIZZATO SOLO PER GLI ARTICOLI ASSOCIATI TROVATI DALL'ULTIMO
            ' DOCUMENTO DI VENDITA SCARICATO PER QUEL CLIENTE. NON FILTRA LA GRIGLIA:
            ' GLI ARTICOLI SENZA PREZZO RESTANO INVARIATI.
            ' SE E' ATTIVO IL FILTRO DATA, FILTRA ANCHE GLI ULTIMI PREZZI E GLI ARTICOLI
            ' SENZA ULTIMO PREZZO NEL PERIODO VENGONO ESCLUSI DALLA GRIGLIA.

            Dim strSqlInArticoli As String = SqlInIntegerListDaDataTable(dtArticoli, "IDArticolo")

            ' With no usable article ids there is nothing to look up. This exit happens before the
            ' date filter is applied, so no row is removed either.
            If Len2(strSqlInArticoli) = 0 Then

                Exit Sub

            End If

            ' ULTIMO PREZZO REALE DEL CLIENTE PER OGNI ARTICOLO ASSOCIATO.
            ' L'ULTIMO E' INDIVIDUATO PER ARTICOLO, NON PER TIPO DOCUMENTO,
            ' CONSIDERANDO LE RIGHE SCARICATE NEI DOCUMENTI VENDITA INTESTATI AL CLIENTE.

            Dim intDataFiltro As Date? = DataFiltroUltimoPrezzoDa()
            ' The filter date is read once, so the query bound and the removal step below use the
            ' same value.
            Dim sSQL As New StringBuilder

            sSQL.AppendLine("WITH UltimoPrezzoCliente AS")
            sSQL.AppendLine("(")
            sSQL.AppendLine("    SELECT")
            sSQL.AppendLine("        DD.IDarticolo AS IDArticolo,")
            sSQL.AppendLine("        DD.IDRiga,")
            sSQL.AppendLine("        DD.IDDocumento,")
            sSQL.AppendLine("        D.DataDocumento,")
            sSQL.AppendLine("        DD.PrezzoUnitario,")
            sSQL.AppendLine("        DD.IDCodiceIva,")
            sSQL.AppendLine("        DD.Sconto1,")
            sSQL.AppendLine("        DD.Sconto2,")
            sSQL.AppendLine("        DD.Sconto3,")
            sSQL.AppendLine("        DD.Sconto4,")
            sSQL.AppendLine("        DD.Sconto5,")
            ' ROW_NUMBER numbers each article's history separately. Only the newest row, with RN =
            ' 1, is kept in the final SELECT.
            sSQL.AppendLine("        ROW_NUMBER() OVER")
            sSQL.AppendLine("        (")
            sSQL.AppendLine("            PARTITION BY DD.IDarticolo")
            ' Ties on the same date go to the higher document id, then to the higher row id.
            ' Example: two documents on one day with ids 500 and 502 both hold the article; the
            ' row from 502 gets RN = 1.
            sSQL.AppendLine("            ORDER BY D.DataDocumento DESC, D.IDDocumento DESC, DD.IDRiga DESC")
            sSQL.AppendLine("        ) AS RN")
            sSQL.AppendLine("    FROM TabDocumenti_Dettaglio DD")
            sSQL.AppendLine("    INNER JOIN TabDocumenti D")
            sSQL.AppendLine("        ON D.IDDocumento = DD.IDDocumento")
            ' Joining the link table limits the history to articles still linked to this same
            ' customer.
            sSQL.AppendLine("    INNER JOIN ARTICOLI_CLIENTE AC")
            sSQL.AppendLine("        ON AC.IDArticolo = DD.IDarticolo")
            sSQL.AppendLine("       AND AC.IDAnagrafica = D.IDAnagrafica")
            ' Only rows with Scarica = 1 count toward the last price.
            sSQL.AppendLine("    WHERE DD.Scarica = 1")
            sSQL.AppendLine(String.Format("      AND D.IDAnagrafica = {0}", _intIDCliente))
            ' The customer id is required on both the document header and the document row.
            sSQL.AppendLine(String.Format("      AND DD.IDAnagrafica = {0}", _intIDCliente))
            sSQL.AppendLine(String.Format("      AND D.TipoDocumento IN ({0})", TIPI_DOC_VENDITA_PREZZO_CLIENTE))
            ' When the row has no type of its own, the header type is used for the check.
            sSQL.AppendLine(String.Format("      AND ISNULL(DD.IDTipoDocumento, D.TipoDocumento) IN ({0})", TIPI_DOC_VENDITA_PREZZO_CLIENTE))
            ' Rows with a zero or null unit price are excluded. A free line therefore never
            ' becomes the last price, and the latest non-zero price is used instead.
            sSQL.AppendLine("      AND ISNULL(DD.PrezzoUnitario, 0) <> 0")
            sSQL.AppendLine(String.Format("      AND DD.IDarticolo IN ({0})", strSqlInArticoli))

            If intDataFiltro.HasValue Then

                ' The bound is inclusive and uses only the date part of the picker value. A
                ' document dated exactly on the chosen day counts.
                sSQL.AppendLine(String.Format("      AND D.DataDocumento >= {0}",
                                              SqlDateLiteral(intDataFiltro.Value.Date)))

            End If

            sSQL.AppendLine(")")
            sSQL.AppendLine("SELECT")
            sSQL.AppendLine("    IDArticolo,")
            sSQL.AppendLine("    IDRiga,")
            sSQL.AppendLine("    IDDocumento,")
            sSQL.AppendLine("    DataDocumento,")
            sSQL.AppendLine("    PrezzoUnitario,")
            sSQL.AppendLine("    IDCodiceIva,")
            sSQL.AppendLine("    Sconto1,")
            sSQL.AppendLine("    Sconto2,")
            sSQL.AppendLine("    Sconto3,")
            sSQL.AppendLine("    Sconto4,")
            sSQL.AppendLine("    Sconto5")
            sSQL.AppendLine("FROM UltimoPrezzoCliente")
            sSQL.AppendLine("WHERE RN = 1")

            Dim ds As DataSet =
                VariabiliGlobali.cl._DataSet(
                    sSQL.ToString(),
                    "UltimoPrezzoCliente")

            ' With no result set and the filter active, an empty dictionary is passed, which
            ' removes every usable row. Without the filter, the rows stay as they are.
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then

                If intDataFiltro.HasValue Then

                    RimuoviArticoliSenzaUltimoPrezzoNelPeriodo(
                        dtArticoli,
                        New Dictionary(Of Integer, DataRow)
                    )

                End If

                Exit Sub

            End If

            Dim dtUltimiPrezzi As DataTable = ds.Tables("UltimoPrezzoCliente")

            Dim dizUltimiPrezzi As Dictionary(Of Integer, DataRow) =
                DizionarioRighePerID(
                    dtUltimiPrezzi,
                    "IDArticolo")

            ' Removal happens before prices are written, so the loop below only touches rows that
            ' survive the filter.
            If intDataFiltro.HasValue Then

                RimuoviArticoliSenzaUltimoPrezzoNelPeriodo(
                    dtArticoli,
                    dizUltimiPrezzi
                )

            End If

            For Each rowArticolo As DataRow In dtArticoli.Rows

                If RigaDataTableUtilizzabile(rowArticolo) = False Then

                    Continue For

                End If

                Dim intIDArticolo As Integer =
                    DbInteger(rowArticolo("IDArticolo"))

                If intIDArticolo <= 0 Then

                    Continue For

                End If

                ' Without the date filter, an article with no history keeps its current price.
                ' With the filter, such rows were already removed above.
                If dizUltimiPrezzi.ContainsKey(intIDArticolo) = False Then

                    Continue For

                End If

                Dim rowUltimoPrezzo As DataRow = dizUltimiPrezzi.Item(intIDArticolo)

                Dim dblPrezzo As Decimal =
                    DbDecimal(rowUltimoPrezzo("PrezzoUnitario"))

                Dim dblSconto1 As Decimal =
                    DbDecimal(rowUltimoPrezzo("Sconto1"))

                Dim dblSconto2 As Decimal =
                    DbDecimal(rowUltimoPrezzo("Sconto2"))

                Dim dblSconto3 As Decimal =
                    DbDecimal(rowUltimoPrezzo("Sconto3"))

                ' A VAT code of 0 from the history leaves the row's current VAT code in place.
                Dim intIDCodiceIVA As Integer =
                    DbInteger(rowUltimoPrezzo("IDCodiceIva"))

                ImpostaValoriPrezzoRiga(
                    riga:=rowArticolo,
                    prezzo:=dblPrezzo,
                    sconto1:=dblSconto1,
                    sconto2:=dblSconto2,
                    sconto3:=dblSconto3,
                    idCodiceIva:=intIDCodiceIVA
                )

            Next

        Catch ex As Exception

            ' The error is reported and swallowed. Rows may already have been removed or updated
            ' before the failure.
            MessageBox.Show(
                "Errore durante il caricamento dell'ultimo prezzo applicato al cliente." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' Returns the grid's own bound DataTable, either directly or through a BindingSource, so
    ''' changes made to it show in the grid. Any other data source, or any exception, gives Nothing.
    ''' </summary>
    Private Function DataTableArticoliAssociati() As DataTable

        Try

            ' QUI PRENDIAMO DIRETTAMENTE IL DATATABLE COLLEGATO ALLA GRIGLIA.

            If TypeOf dgArtAssociati.DataSource Is DataTable Then

                Return DirectCast(dgArtAssociati.DataSource, DataTable)

            End If

            If TypeOf dgArtAssociati.DataSource Is BindingSource Then

                Dim bs As BindingSource = DirectCast(dgArtAssociati.DataSource, BindingSource)

                If TypeOf bs.DataSource Is DataTable Then

                    Return DirectCast(bs.DataSource, DataTable)

                End If

            End If

            Return Nothing

        Catch

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Maps positive ids to their first usable row. A null table or a missing column gives an empty
    ''' dictionary, never Nothing.
    ''' </summary>
    Private Function DizionarioRighePerID(
                ByVal dt As DataTable,
                ByVal nomeCampoID As String) As Dictionary(Of Integer, DataRow)

        Dim diz As New Dictionary(Of Integer, DataRow)

        If dt Is Nothing Then

            Return diz

        End If

        If dt.Columns.Contains(nomeCampoID) = False Then

            Return diz

        End If

        For Each rowCorrente As DataRow In dt.Rows

            If RigaDataTableUtilizzabile(rowCorrente) = False Then

                Continue For

            End If

            Dim intID As Integer =
                DbInteger(rowCorrente(nomeCampoID))

            ' Example: rows with ids 7, 7 and 0 give one entry for 7, holding the first row. The 0
            ' is dropped.
            If intID > 0 AndAlso diz.ContainsKey(intID) = False Then

                diz.Add(intID, rowCorrente)

            End If

        Next

        Return diz

    End Function

    ''' <summary>
    ''' Collects distinct positive ids from the usable rows, in row order, and hands them to
    ''' SqlInIntegerListDaLista for joining. A null table, a missing column or an error gives an
    ''' empty string.
    ''' </summary>
    Private Function SqlInIntegerListDaDataTable(
                ByVal dt As DataTable,
                ByVal nomeCampoID As String) As String

        Dim lstID As New List(Of Integer)

        Try

            If dt Is Nothing Then

                Return ""

            End If

            If dt.Columns.Contains(nomeCampoID) = False Then

                Return ""

            End If

            For Each rowCorrente As DataRow In dt.Rows

                If RigaDataTableUtilizzabile(rowCorrente) = False Then

                    Continue For

                End If

                Dim intID As Integer =
                    DbInteger(rowCorrente(nomeCampoID))

                If intID > 0 AndAlso lstID.Contains(intID) = False Then

                    lstID.Add(intID)

                End If

            Next

            ' SqlInIntegerListDaLista filters and removes duplicates again, then returns "" for an
            ' empty list.
            Return SqlInIntegerListDaLista(lstID)

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante la preparazione della lista articoli per la query SQL." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Joins distinct positive integers with commas in the order they first appear. Example: 5, 3,
    ''' 5, -1, 0 gives "5,3". Null or all-non-positive input gives "".
    ''' </summary>
    Private Function SqlInIntegerListDaLista(ByVal valori As IEnumerable(Of Integer)) As String

        Try

            If valori Is Nothing Then

                Return ""

            End If

            Dim lstID As New List(Of Integer)

            For Each intID As Integer In valori

                If intID > 0 AndAlso lstID.Contains(intID) = False Then

                    lstID.Add(intID)

                End If

            Next

            If lstID.Count = 0 Then

                Return ""

            End If

            ' Only positive integers reach this point, so the text holds nothing but digits and
            ' commas.
            Return String.Join(",", lstID)

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante la preparazione della lista ID per la query SQL." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Writes one price result into a grid row. Its two callers share this, so both price modes
    ''' fill the same columns the same way.
    ''' </summary>
    Private Sub ImpostaValoriPrezzoRiga(
                ByVal riga As DataRow,
                ByVal prezzo As Decimal,
                ByVal sconto1 As Decimal,
                ByVal sconto2 As Decimal,
                ByVal sconto3 As Decimal,
                ByVal idCodiceIva As Integer)

        Try

            ' LE COLONNE VENGONO VALORIZZATE SOLO SE PRESENTI NELLA TABELLA.
            ' IL PREZZO SCONTATO E' CALCOLATO SU QUANTITA' 1.
            ' IL CODICE IVA VIENE AGGIORNATO SOLO SE VALORIZZATO.

            SetDataRowValue(riga, "Prezzo", prezzo)

            SetDataRowValue(riga, "Sconto1ASS", sconto1)
            SetDataRowValue(riga, "Sconto2ASS", sconto2)
            SetDataRowValue(riga, "Sconto3ASS", sconto3)

            ' The price and the three discounts are passed with quantity 1D and 0D for the last
            ' two arguments.
            SetDataRowValue(riga, "PrezzoScontatoASS", CalcImportXQtaESconti(prezzo, 1D, sconto1, sconto2, sconto3, 0D, 0D))

            ' A VAT code of 0 from either query keeps the row's existing code instead of clearing
            ' it.
            If idCodiceIva > 0 Then

                SetDataRowValue(riga, "IDCodiceIVA", idCodiceIva)

            End If

        Catch ex As Exception

            ' Columns assigned before the failure keep their new values.
            MessageBox.Show(
                "Errore durante la valorizzazione del prezzo nella riga articolo." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' Skips unusable rows and columns the table does not have, so a table without, for example,
    ''' Sconto1ASS still takes the other values. A value the column cannot store throws back to the
    ''' caller.
    ''' </summary>
    Private Sub SetDataRowValue(
                ByVal riga As DataRow,
                ByVal nomeColonna As String,
                ByVal valore As Object)

        If RigaDataTableUtilizzabile(riga) = False Then

            Exit Sub

        End If

        If riga.Table Is Nothing Then

            Exit Sub

        End If

        If riga.Table.Columns.Contains(nomeColonna) = False Then

            Exit Sub

        End If

        riga(nomeColonna) = valore

    End Sub


    Private Function RecuperaIDListinoDaOwner() As Integer

        Try

            ' The match is on the owner form's Name. Any other owner, or none, gives 0.
            If Not Me.Owner Is Nothing AndAlso Me.Owner.Name = "Form_Documenti" Then

                Dim frmDoc As Form_Documenti = DirectCast(Me.Owner, Form_Documenti)

                ' The selected value of the owner's price list combo is converted by DbInteger. A
                ' failing cast or read is caught below and gives 0.
                Return DbInteger(frmDoc.cmbListino.SelectedValue)

            End If

            Return 0

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il recupero del listino selezionato nel documento." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

            Return 0

        End Try

    End Function

    ''' <summary>
    ''' Returns the name of the checked option. When neither of the first two is checked, including
    ''' when none is checked, it falls back to the associated-prices option.
    ''' </summary>
    Private Function OpzionePrezziCorrente() As String

        If opzPrzListinoEScNominativo.Checked Then

            Return "opzPrzListinoEScNominativo"

        ElseIf opzUltimoPrezzoCliente.Checked Then

            Return "opzUltimoPrezzoCliente"

        End If

        Return "opzPrzEScAssociati"

    End Function

    ''' <summary>
    ''' Sets the filter controls from saved state. It starts from a default of two years before
    ''' today and replaces it with the saved date if one parses. The date is then clamped into the
    ''' picker's range, and finally the saved check box state is restored.
    ''' </summary>
    Private Sub InizializzaFiltroDataUltimoPrezzo()

        Try

            _caricamentoFiltroDataUltimoPrezzo = True

            Dim dtmDataDefault As Date = Date.Today.AddYears(-2)
            Dim strDataSalvata As String =
                _VisStatoCampoTesto("dtpFiltroDataUltimoPrezzoDa",
                                    Me.Name)

            If Len2(strDataSalvata) <> 0 Then

                Dim dtmDataSalvata As Date

                ' First tries the culture-independent yyyyMMdd format that
                ' SalvaStatoFiltroDataUltimoPrezzo writes. Then it tries a free parse in the
                ' current culture. If neither works, the two-year default stays.
                If Date.TryParseExact(strDataSalvata,
                                      "yyyyMMdd",
                                      System.Globalization.CultureInfo.InvariantCulture,
                                      System.Globalization.DateTimeStyles.None,
                                      dtmDataSalvata) Then

                    dtmDataDefault = dtmDataSalvata.Date

                ElseIf Date.TryParse(strDataSalvata, dtmDataSalvata) Then

                    dtmDataDefault = dtmDataSalvata.Date

                End If

            End If

            If Not dtpFiltroDataUltimoPrezzoDa Is Nothing Then

                ' Setting a DateTimePicker Value outside MinDate or MaxDate throws
                ' ArgumentOutOfRangeException, so the date is clamped first.
                If dtmDataDefault < dtpFiltroDataUltimoPrezzoDa.MinDate Then

                    dtmDataDefault = dtpFiltroDataUltimoPrezzoDa.MinDate

                End If

                If dtmDataDefault > dtpFiltroDataUltimoPrezzoDa.MaxDate Then

                    dtmDataDefault = dtpFiltroDataUltimoPrezzoDa.MaxDate

                End If

                dtpFiltroDataUltimoPrezzoDa.Value = dtmDataDefault

            End If

            If Not chkUsaFiltroDataUltimoPrezzo Is Nothing Then

                chkUsaFiltroDataUltimoPrezzo.Checked =
                    _VisStatoCheckBox("chkUsaFiltroDataUltimoPrezzo",
                                      Me.Name)

            End If

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante l'inizializzazione del filtro data ultimo prezzo." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        Finally

            ' Cleared in Finally so the flag never stays set after an exception.
            _caricamentoFiltroDataUltimoPrezzo = False

        End Try

    End Sub

    ''' <summary>
    ''' Saves the check box state and the date under this form's name. The date is written as
    ''' invariant yyyyMMdd, so the exact parse in InizializzaFiltroDataUltimoPrezzo reads it back
    ''' under any culture.
    ''' </summary>
    Private Sub SalvaStatoFiltroDataUltimoPrezzo()

        Try

            If Not chkUsaFiltroDataUltimoPrezzo Is Nothing Then

                _Agg_StatoCheckBox("chkUsaFiltroDataUltimoPrezzo",
                                   Me.Name,
                                   chkUsaFiltroDataUltimoPrezzo.Checked)

            End If

            If Not dtpFiltroDataUltimoPrezzoDa Is Nothing Then

                _Agg_StatoCampoTesto("dtpFiltroDataUltimoPrezzoDa",
                                     Me.Name,
                                     dtpFiltroDataUltimoPrezzoDa.Value.ToString("yyyyMMdd",
                                                                                System.Globalization.CultureInfo.InvariantCulture))

            End If

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il salvataggio dello stato del filtro data ultimo prezzo." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' The filter controls are enabled only in last-price mode, and the date picker also needs the
    ''' check box to be checked. Any error is ignored silently.
    ''' </summary>
    Private Sub AggiornaVisibilitaFiltroDataUltimoPrezzo()

        Try

            Dim blnUltimoPrezzoCliente As Boolean = opzUltimoPrezzoCliente.Checked

            If Not chkUsaFiltroDataUltimoPrezzo Is Nothing Then

                chkUsaFiltroDataUltimoPrezzo.Enabled = blnUltimoPrezzoCliente

            End If

            If Not dtpFiltroDataUltimoPrezzoDa Is Nothing Then

                dtpFiltroDataUltimoPrezzoDa.Enabled =
                    blnUltimoPrezzoCliente AndAlso chkUsaFiltroDataUltimoPrezzo.Checked

            End If

            If Not lblFiltroDataUltimoPrezzo Is Nothing Then

                lblFiltroDataUltimoPrezzo.Enabled = blnUltimoPrezzoCliente

            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Returns a date only when the check box exists and is checked. Nothing makes the last-price
    ''' query unbounded and skips the row removal.
    ''' </summary>
    Private Function DataFiltroUltimoPrezzoDa() As Date?

        Try

            If chkUsaFiltroDataUltimoPrezzo Is Nothing OrElse chkUsaFiltroDataUltimoPrezzo.Checked = False Then

                Return Nothing

            End If

            If dtpFiltroDataUltimoPrezzoDa Is Nothing Then

                Return Nothing

            End If

            ' The picker value is passed through ToNullableDate. The caller keeps only its date
            ' part.
            Return ToNullableDate(dtpFiltroDataUltimoPrezzoDa.Value)

        Catch

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' A failure to show the Attendere window is ignored. The wait cursor is still set.
    ''' </summary>
    Private Sub MostraAttesaPrezzi()

        Try

            Attendere.Show()

        Catch

        End Try

        Me.Cursor = Cursors.WaitCursor

    End Sub

    ''' <summary>
    ''' A failure to close the Attendere window is ignored. The default cursor is always restored.
    ''' </summary>
    Private Sub NascondiAttesaPrezzi()

        Try

            Attendere.Close()

        Catch

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub AggiornaConteggioArticoliCliente()

        Try

            ' The tab caption counts the grid's rows, so it reflects rows removed by the date
            ' filter.
            SkArticoliCliente.Text =
                "Articoli cliente: " & dgArtAssociati.RowCount.ToString & " articoli associati"

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante l'aggiornamento del conteggio articoli cliente." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' Removes every usable row whose article id is zero or less or missing from the dictionary. A
    ''' null dictionary is treated as empty, which removes all usable rows.
    ''' </summary>
    Private Sub RimuoviArticoliSenzaUltimoPrezzoNelPeriodo(
                ByVal dtArticoli As DataTable,
                ByVal dizUltimiPrezzi As Dictionary(Of Integer, DataRow))

        Try

            If dtArticoli Is Nothing Then

                Exit Sub

            End If

            If dizUltimiPrezzi Is Nothing Then

                dizUltimiPrezzi = New Dictionary(Of Integer, DataRow)

            End If

            ' The loop walks backwards so RemoveAt does not shift rows that are still to be
            ' checked. Example: ids 4, 9, 11 with only 9 priced removes index 2, then index 0,
            ' leaving 9.
            For i As Integer = dtArticoli.Rows.Count - 1 To 0 Step -1

                Dim rowCorrente As DataRow = dtArticoli.Rows(i)

                If RigaDataTableUtilizzabile(rowCorrente) = False Then

                    Continue For

                End If

                Dim intIDArticolo As Integer =
                    DbInteger(rowCorrente("IDArticolo"))

                If intIDArticolo <= 0 OrElse dizUltimiPrezzi.ContainsKey(intIDArticolo) = False Then

                    dtArticoli.Rows.RemoveAt(i)

                End If

            Next

            ' AcceptChanges marks the remaining rows Unchanged. Prices written afterwards mark
            ' them Modified again.
            dtArticoli.AcceptChanges()

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il filtro degli articoli senza ultimo prezzo nel periodo selezionato." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    Private Sub RicaricaGrigliaDopoEliminazioneArticoloCliente()

        Try

            ' Repeats the current search, so the grid's table and its prices are rebuilt with the
            ' chosen price mode.
            Filtra(FiltroRicercaArticoliCliente())

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il ricaricamento degli articoli associati dopo l'eliminazione." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    ''' <summary>
    ''' A row is usable when it is not Nothing and is neither Deleted nor Detached. Added, Modified
    ''' and Unchanged rows all pass.
    ''' </summary>
    Private Function RigaDataTableUtilizzabile(ByVal riga As DataRow) As Boolean

        Try

            If riga Is Nothing Then

                Return False

            End If

            If riga.RowState = DataRowState.Deleted OrElse riga.RowState = DataRowState.Detached Then

                Return False

            End If

            Return True

        Catch

            Return False

        End Try

    End Function

    Private Sub btnMostraTuttiArticoli_Click(sender As Object, e As EventArgs) Handles btnMostraTuttiArticoli.Click

        Try

            _mostraTuttiArticoli = True

            ' The flag is set before the filter is applied again, so that search runs with it
            ' True.
            ApplicaFiltroRicerca()

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il caricamento completo degli articoli associati." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

    Private Sub dgArtAssociati_KeyDown(sender As Object, e As KeyEventArgs) Handles dgArtAssociati.KeyDown

        ' INVIO SULLA RIGA = PASSA ALLA QUANTITA'.

        If e.KeyCode <> Keys.Enter Then

            Exit Sub

        End If

        ' Enter is consumed before the current-row check, so it is consumed even when no row is
        ' current.
        e.Handled = True
        e.SuppressKeyPress = True

        If dgArtAssociati.CurrentRow Is Nothing Then

            Exit Sub

        End If

        txtQta.Focus()
        txtQta.SelectAll()

    End Sub

    ''' <summary>
    ''' One handler serves all three price options. It saves the chosen option as text under
    ''' PrezzoArticoloInDoc with an empty form name. It then updates which filter controls are
    ''' enabled, saves the filter state and runs the search again so prices reload in the new mode.
    ''' </summary>
    Private Sub opzUltimoPrezzoCliente_Click(sender As Object, e As EventArgs) Handles opzUltimoPrezzoCliente.Click, opzPrzListinoEScNominativo.Click, opzPrzEScAssociati.Click

        Try

            If Me.opzPrzListinoEScNominativo.Checked Then

                _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzPrzListinoEScNominativo")

            ElseIf Me.opzPrzEScAssociati.Checked Then

                _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzPrzEScAssociati")

            ElseIf Me.opzUltimoPrezzoCliente.Checked Then

                _Agg_StatoCampoTesto("PrezzoArticoloInDoc", "", "opzUltimoPrezzoCliente")

            End If

            ' The enabled state is updated before the search runs. The date filter still depends
            ' on the check box being checked, not on its Enabled state.
            AggiornaVisibilitaFiltroDataUltimoPrezzo()
            SalvaStatoFiltroDataUltimoPrezzo()

            Filtra(FiltroRicercaArticoliCliente())

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il cambio opzione prezzi articoli cliente." & vbCrLf & ex.Message,
                "Articoli cliente",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )

        End Try

    End Sub

End Class
