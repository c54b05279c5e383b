Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Xml
Partial Public Class selezionaArt
    Inherits System.Windows.Forms.Form

    Public Sub UPDATE_DataUltimoCarico()

        ' A return of 0 is taken to mean the column is missing, so the nullable date column is
        ' created before the first UPDATE writes to it.
        If verificaEsistColonnaInDB("ARTICOLI", "DataUltimoCarico") = 0 Then
            CreaColonnaInDB("ARTICOLI", "DataUltimoCarico", "date NULL")
        End If

        ' Correlated subquery on each ARTICOLI row. It groups the article's movements, keeps
        ' CARICO groups with a non-zero IDDocumento, and takes the newest MAX(DataOperazione). An
        ' article with no such movement gets NULL.
        Dim strTOP_DataUltimoCarico As String = " (SELECT TOP (1) MAX(DataOperazione) AS Data  " & _
                                      " FROM MovimentazioneArticoli " & _
                                      " WHERE IDArticolo = ARTICOLI.IDArticolo " & _
                                      "  GROUP BY IDArticolo, TipoMovimento, IDDocumento, IDAzienda, IDAnagrafica " & _
                                      " HAVING (TipoMovimento = 'CARICO') AND (IDDocumento <> 0) AND (ARTICOLI.IDArticolo = IDArticolo) " & _
                                      " ORDER BY Data DESC) "
        ' The UPDATE has no WHERE clause, so every article row is recalculated on each call.
        cl._sql_comando("UPDATE ARTICOLI SET [DataUltimoCarico] =  " & strTOP_DataUltimoCarico, "")
    End Sub


    Public Sub UPDATE_QtàOrdinata()

        ' A newly created column is first set to 0 on all rows, so it holds a number even before
        ' the sum below is written.
        If verificaEsistColonnaInDB("ARTICOLI", "QtàOrdinata") = 0 Then
            CreaColonnaInDB("ARTICOLI", "QtàOrdinata", "real")
            cl._sql_comando("UPDATE ARTICOLI SET [QtàOrdinata] = '0'", "")
        End If
        ' Sums QtaDaConsegnare over detail rows of document type 4 for the current article. ISNULL
        ' turns "no matching rows" into 0 rather than NULL.
        Dim strQtàOrdinata As String = " ISNULL((SELECT SUM(QtaDaConsegnare) AS Qtà FROM TabDocumenti_Dettaglio GROUP BY IDTipoDocumento,  " & _
                               " IDTipoDocumento, IDarticolo HAVING (ARTICOLI.IDArticolo = IDarticolo) AND (IDTipoDocumento = '4')), 0) "

        cl._sql_comando("UPDATE ARTICOLI SET [QtàOrdinata] =  " & strQtàOrdinata, "")

    End Sub


''' <summary>
''' Builds the WHERE fragment from the filter controls, wraps it in the full SELECT, loads the
''' result and binds it to the grid. Any exception is shown in a message box and the grid keeps its
''' previous contents.
''' </summary>
Private Sub _FiltraRecord_Ottimizzata_20260707()
    Try
        Dim strWHERE As String = CostruisciFiltroArticoli_SelezionaArt_20260707()

        Dim sqlSelect As String = CostruisciSqlArticoli_SelezionaArt_20260707(strWHERE)

        ' Cleared after the SQL already contains the prefix, so a TOP clause set by the caller
        ' limits this load only.
        strTop50 = ""

        ' The SQL is assembled by concatenation, so the Col_ fields and intIDListino must be set
        ' before this point.
        Dim dtArticoli As DataTable = cl._DataTable(sqlSelect, DB_connessione.GetConnectionString)

        ' With auto-generation off, only the designer's grid columns appear. Query columns with no
        ' matching DataPropertyName stay in the table but are not shown.
        dgArticolo.AutoGenerateColumns = False
        dgArticolo.DataSource = dtArticoli

        ' The label shows the grid's row count after binding.
        lblNumArtFiltrati.Text = Convert.ToInt32(dgArticolo.RowCount).ToString

    Catch ex As Exception
        MessageBox.Show("Errore durante il caricamento ottimizzato degli articoli." & vbCrLf & ex.Message,
                        "Selezione articoli",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
    End Try
End Sub


''' <summary>
''' Returns a string of " AND ..." conditions that is appended after "WHERE ARTICOLI.IDArticolo &gt;
''' 0". If an exception occurs it shows a message and returns "", which leaves only that base
''' condition.
''' </summary>
Private Function CostruisciFiltroArticoli_SelezionaArt_20260707() As String
    Dim where As String

    Try
        Dim sb As New StringBuilder

        ' Keeps txtIDCategoria in step with the combo: "0" when the combo is empty, otherwise the
        ' selected value as an integer. The category filter further down reads this textbox.
        If Len2(cmbCategoria.Text) = 0 Then
            txtIDCategoria.Text = "0"
        Else
            txtIDCategoria.Text = DbInteger(cmbCategoria.SelectedValue).ToString
        End If

        ' The ID is worked out every time but only used when the combo text is not the literal
        ' "Visualizza Tutti".
        Dim id_Tipo_Art As Integer = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))

        If cmbTipologiaArticolo.Text <> "Visualizza Tutti" Then
            sb.Append(" AND ARTICOLI.IDTipologiaArticolo = ")
            sb.Append(id_Tipo_Art)
        End If

        ' The description filter has only two modes. "Starts with" gives LIKE 'abc%'; any other
        ' option, including the exact-code option, gives LIKE '%abc%'.
        If TestoRicercaValido_SelezionaArt_20260707(txtDescrizione) Then
            If opzCheInizianoPer.Checked = True Then
                sb.Append(" AND ARTICOLI.Descrizione LIKE '")
                sb.Append(Trim(Apici(txtDescrizione.Text)))
                sb.Append("%'")
            Else
                sb.Append(" AND ARTICOLI.Descrizione LIKE '%")
                sb.Append(Trim(Apici(txtDescrizione.Text)))
                sb.Append("%'")
            End If
        End If

        ' Article code follows the three radio options: prefix, contains or exact equality. If
        ' none is checked, no code condition is added.
        If TestoRicercaValido_SelezionaArt_20260707(txtCodArticolo) Then
            If opzCheInizianoPer.Checked = True Then
                sb.Append(" AND ARTICOLI.CodiceArticolo LIKE '")
                sb.Append(Trim(Apici(txtCodArticolo.Text)))
                sb.Append("%'")
            ElseIf opzCheContengono.Checked = True Then
                sb.Append(" AND ARTICOLI.CodiceArticolo LIKE '%")
                sb.Append(Trim(Apici(txtCodArticolo.Text)))
                sb.Append("%'")
            ElseIf opzUgualeACodArt.Checked = True Then
                sb.Append(" AND ARTICOLI.CodiceArticolo = '")
                sb.Append(Trim(Apici(txtCodArticolo.Text)))
                sb.Append("'")
            End If
        End If

        ' The replaced-code filter uses the same three modes as the article code, but a plain trim
        ' test decides whether it applies, so the "Ricerca..." placeholder rule is not used here.
        If Trim(txtCodArticoloSost.Text) <> String.Empty Then
            If opzCheInizianoPer.Checked Then
                sb.Append(" AND ARTICOLI.CodiceArtSostituito LIKE '")
                sb.Append(Trim(Apici(txtCodArticoloSost.Text)))
                sb.Append("%'")
            ElseIf opzCheContengono.Checked Then
                sb.Append(" AND ARTICOLI.CodiceArtSostituito LIKE '%")
                sb.Append(Trim(Apici(txtCodArticoloSost.Text)))
                sb.Append("%'")
            ElseIf opzUgualeACodArt.Checked Then
                sb.Append(" AND ARTICOLI.CodiceArtSostituito = '")
                sb.Append(Trim(Apici(txtCodArticoloSost.Text)))
                sb.Append("'")
            End If
        End If

        If Trim(txtBarcode.Text) <> String.Empty Then
            ' A barcode that resolves to an article ID filters on that exact ID. A return of 0
            ' falls back to a prefix match on ARTICOLI.Barcode.
            Dim idBarcodeTrovatoList As Integer = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))

            If idBarcodeTrovatoList <> 0 Then
                sb.Append(" AND ARTICOLI.IDArticolo = ")
                sb.Append(idBarcodeTrovatoList)
            Else
                sb.Append(" AND ARTICOLI.Barcode LIKE '")
                sb.Append(Trim(Apici(txtBarcode.Text)))
                sb.Append("%'")
            End If
        End If

        ' The category filter needs both non-empty combo text and a non-zero ID, so a blank or
        ' unresolved selection filters nothing.
        If Len2(cmbCategoria.Text) <> 0 Then
            If DbInteger(txtIDCategoria.Text) <> 0 Then
                sb.Append(" AND ARTICOLI.IDcategorie = ")
                sb.Append(DbInteger(txtIDCategoria.Text))
            End If
        End If

        If Trim(cmbMarca.Text) <> String.Empty Then
            sb.Append(" AND ARTICOLI.Marca = '")
            sb.Append(Trim(Apici(cmbMarca.Text)))
            sb.Append("'")
        End If

        ' Returns 0 when nothing is selected or when the combo yields a whole DataRowView instead
        ' of a key, so the supplier filter below is skipped in those cases.
        Dim IDfornitore As Integer =
        ValoreComboInteger_SelezionaArt_20260707(cmbFornitore)



        If Len2(cmbFornitore.Text) <> 0 Then
            If IDfornitore <> 0 Then
                sb.Append(" AND ARTICOLI.IDAnagraficaFornitore = ")
                sb.Append(IDfornitore)
            End If
        End If

        ' Available quantity is read from ARTICOLI here. The below-minimum mode instead uses
        ' totals rebuilt from MovimentazioneArticoli.
        If chkSoloDisponibili.Checked = True Then
            sb.Append(" AND ISNULL(ARTICOLI.QtàDisponibile, 0) > 0")
        End If

        ' While the USB backup service is active and its drive is present, only rows whose colBACK
        ' is NULL or 0 are kept.
        If clUSB.USB_Serv_Backup_Active AndAlso clUSB.USB_Drive_Backup_IsGone() = False Then
            sb.Append(" AND ISNULL(ARTICOLI.colBACK, 0) = 0")
        End If

        where = sb.ToString
    Catch ex As Exception
        MessageBox.Show("Errore durante la preparazione dei filtri articoli." & vbCrLf & ex.Message,
                        "Selezione articoli",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
        where = ""
    End Try

    Return where
End Function


''' <summary>
''' Builds the full SELECT around filtroSql. The column list and joins depend on three switches:
''' purchase document type (no price list), below-minimum mode (stock from movements, supplier name)
''' and per-document column settings (last receipt date, ordered quantity).
''' </summary>
Private Function CostruisciSqlArticoli_SelezionaArt_20260707(ByVal filtroSql As String) As String
    Dim sql As String

    Try
        Dim sb As New StringBuilder

        ' Both column-visibility checks below reload Colonne.xml, so each query reads the file
        ' twice.
        Dim isDocAcquisto As Boolean = DocumentoAcquisto_SelezionaArt_20260707()
        Dim soloSottoscorta As Boolean = cbsottoscorta.Checked
        Dim backupUsbAttivo As Boolean = clUSB.USB_Serv_Backup_Active

        Dim showDefDataUltimoCarico As Boolean =
        ColonnaDgVisibile_SelezionaArt_20260707("colDataUltimoCarico")
        Dim showDefQtàOrdinata As Boolean =
        ColonnaDgVisibile_SelezionaArt_20260707("col_QtàOrdinata")

        ' This local hides the field of the same name, so the below-minimum mode always returns
        ' all matching rows.
        Dim strTop50 As String = ""
        If soloSottoscorta = False Then
            strTop50 = Me.strTop50
        End If

        ' Each name ends with ", " so the list can be placed mid-SELECT. An empty Col_ field would
        ' leave a bare "ARTICOLI." here.
        Dim campiDocInsert As String =
        "ARTICOLI." & Col_seleziona & ", " &
        "ARTICOLI." & Col_InsQtà & ", " &
        "ARTICOLI." & Col_InsPrzImp & ", " &
        "ARTICOLI." & Col_InsPrzIvato & ", " &
        "ARTICOLI." & Col_InsSc1 & ", " &
        "ARTICOLI." & Col_InsSc2 & ", " &
        "ARTICOLI." & Col_InsSc3 & ", "

        sb.Append("SELECT ")
        sb.Append(strTop50)

        sb.Append(" ARTICOLI.IDArticolo, ")
        sb.Append("ARTICOLI.CodiceArticolo, ")
        sb.Append("ARTICOLI.IDcategorie, ")
        sb.Append("ARTICOLI.Marca, ")
        sb.Append("ARTICOLI.Descrizione, ")
        sb.Append("ARTICOLI.UM, ")
        sb.Append("ARTICOLI.IDCodiceIva, ")
        sb.Append(campiDocInsert)
        sb.Append("ARTICOLI.IDAnagraficaFornitore, ")
        sb.Append("ARTICOLI.PrezzoFornitore, ")
        sb.Append("ARTICOLI.PrezzoFornitoreIvato, ")
        sb.Append("ARTICOLI.CostoMedio, ")
        sb.Append("ARTICOLI.Barcode, ")

        ' These computed columns exist only when the settings file enables them, and their
        ' matching OUTER APPLY blocks are added under the same flags.
        If showDefQtàOrdinata Then
            sb.Append("ISNULL(Ordini.QtàOrdinata, 0) AS QtàOrdinata, ")
        End If

        If showDefDataUltimoCarico Then
            sb.Append("UltCarico.DataUltimoCarico AS DataUltimoCarico, ")
        End If

        sb.Append("ARTICOLI.selezionato, ")
        sb.Append("ARTICOLI.IDTipologiaArticolo, ")
        sb.Append("ARTICOLI.CodiceArtSostituito, ")
        sb.Append("ARTICOLI.UltimoFornitore, ")

        ' The list price columns come from the INNER JOIN added further down, so they and that
        ' join must stay under the same condition.
        If isDocAcquisto = False Then
            sb.Append("ISNULL(TabListiniPrezzi.Prezzo, 0) AS PrezzoListino, ")
            sb.Append("ISNULL(TabListiniPrezzi.PrezzoIvato, 0) AS PrezzoListinoIvato, ")
            sb.Append("TabListiniPrezzi.IDListino, ")
        End If

        sb.Append("ARTICOLI.QtàMinima, ")

        ' In below-minimum mode, available and incoming quantities come from the MovAgg aggregate.
        ' The supplier name comes from ANAGRAFICA through a left join, so articles with no
        ' supplier are kept.
        If soloSottoscorta Then
            sb.Append("ISNULL(MovAgg.QtàDisponibile, 0) AS QtàDisponibile, ")
            sb.Append("ISNULL(ARTICOLI.QtàImpegnata, 0) AS QtàImpegnata, ")
            sb.Append("ISNULL(MovAgg.QtaInArrivo, 0) AS QtaInArrivo, ")
            sb.Append("MovAgg.IDMagazzino, ")
            sb.Append("ANAGRAFICA.DescrizioneNominativo")
        Else
            sb.Append("ISNULL(ARTICOLI.QtàDisponibile, 0) AS QtàDisponibile, ")
            sb.Append("ISNULL(ARTICOLI.QtàImpegnata, 0) AS QtàImpegnata")
        End If

        ' colBACK is selected whenever the service is active, even if the drive is gone and the
        ' filter on it was not added.
        If backupUsbAttivo Then
            sb.Append(", ARTICOLI.colBACK")
        End If

        sb.Append(" FROM ARTICOLI ")

        If isDocAcquisto = False Then
            sb.Append("INNER JOIN TabListiniPrezzi ON ")
            sb.Append("ARTICOLI.IDArticolo = TabListiniPrezzi.IDArticolo ")
            sb.Append("AND TabListiniPrezzi.IDListino = ")
            sb.Append(DbInteger(intIDListino))
            sb.Append(" ")
        End If

        ' MovAgg is grouped by article and warehouse, so an article stocked in two warehouses can
        ' give two result rows, each tested against the minimum on its own.
        If soloSottoscorta Then
            sb.Append("LEFT OUTER JOIN ANAGRAFICA ON ")
            sb.Append("ARTICOLI.IDAnagraficaFornitore = ANAGRAFICA.IDAnagrafica ")
            sb.Append("LEFT OUTER JOIN ")
            sb.Append("(")
            sb.Append("SELECT IDArticolo, IDMagazzino, ")
            sb.Append("SUM(ISNULL(Caricato, 0) - ISNULL(Scaricato, 0)) AS QtàDisponibile, ")
            sb.Append("SUM(ISNULL(QtaInArrivo, 0)) AS QtaInArrivo ")
            sb.Append("FROM MovimentazioneArticoli ")
            sb.Append("GROUP BY IDArticolo, IDMagazzino")
            sb.Append(") MovAgg ON ARTICOLI.IDArticolo = MovAgg.IDArticolo ")
        End If

        ' OUTER APPLY keeps articles with no CARICO movement, and their DataUltimoCarico is NULL.
        ' It works out the same value as UPDATE_DataUltimoCarico, but live at query time.
        If showDefDataUltimoCarico Then
            sb.Append("OUTER APPLY ")
            sb.Append("(")
            sb.Append("SELECT MAX(M.DataOperazione) AS DataUltimoCarico ")
            sb.Append("FROM MovimentazioneArticoli M ")
            sb.Append("WHERE M.IDArticolo = ARTICOLI.IDArticolo ")
            sb.Append("AND M.TipoMovimento = 'CARICO' ")
            sb.Append("AND ISNULL(M.IDDocumento, 0) <> 0")
            sb.Append(") UltCarico ")
        End If

        ' Works out ordered quantity live from document type 4 detail rows. No matching rows gives
        ' NULL, which the ISNULL in the select list turns into 0.
        If showDefQtàOrdinata Then
            sb.Append("OUTER APPLY ")
            sb.Append("(")
            sb.Append("SELECT SUM(ISNULL(TD.QtaDaConsegnare, 0)) AS QtàOrdinata ")
            sb.Append("FROM TabDocumenti_Dettaglio TD ")
            sb.Append("WHERE TD.IDarticolo = ARTICOLI.IDArticolo ")
            sb.Append("AND TD.IDTipoDocumento = 4")
            sb.Append(") Ordini ")
        End If

        ' The condition IDArticolo > 0 gives every appended filter a leading WHERE to attach its "
        ' AND" to.
        sb.Append("WHERE ARTICOLI.IDArticolo > 0 ")
        sb.Append(filtroSql)

        ' Keeps rows whose available quantity is strictly between 0 and QtàMinima. With QtàMinima
        ' 10, a warehouse holding 3 is listed, while one holding 0 or 12 is not.
        If soloSottoscorta Then
            sb.Append(" AND ISNULL(MovAgg.QtàDisponibile, 0) < ISNULL(ARTICOLI.QtàMinima, 0)")
            sb.Append(" AND ISNULL(MovAgg.QtàDisponibile, 0) <> 0")
            sb.Append(" AND ISNULL(MovAgg.QtàDisponibile, 0) > 0")
        End If

        ' Rows with the highest Col_seleziona value come first, then rows are sorted
        ' alphabetically by description.
        sb.Append(" ORDER BY ARTICOLI.")
        sb.Append(Col_seleziona)
        sb.Append(" DESC, ARTICOLI.Descrizione")

        sql = sb.ToString
    Catch ex As Exception
        MessageBox.Show("Errore durante la costruzione della query articoli." & vbCrLf & ex.Message,
                        "Selezione articoli",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
        sql = ""
    End Try

    Return sql
End Function


''' <summary>
''' Treats document types 4, 10, 11 and 14 as purchase types, which drops the price-list join and
''' its columns.
''' </summary>
Private Function DocumentoAcquisto_SelezionaArt_20260707() As Boolean
    Select Case intTipoDocAttivo
        Case TipoDocumento.Standard, TipoDocumento.CaricoMagazzino, TipoDocumento.DDTFornitore, TipoDocumento.BuonoConsegna
            Return True
        Case Else
            Return False
    End Select
End Function


''' <summary>
''' Treats a gray "Ricerca..." text as a placeholder rather than a search term. Any other non-blank
''' text counts as a search term.
''' </summary>
Private Function TestoRicercaValido_SelezionaArt_20260707(ByVal txt As TextBox) As Boolean
    If txt Is Nothing Then Return False

    If txt.Text = "Ricerca..." AndAlso txt.ForeColor = Color.Gray Then
        Return False
    End If

    Return Trim(txt.Text) <> String.Empty
End Function


''' <summary>
''' Returns 0 when a combo has no real selection, or when any exception is raised while reading or
''' converting its value.
''' </summary>
Private Function ValoreComboInteger_SelezionaArt_20260707(ByVal cmb As ComboBox) As Integer
    Try
        If cmb Is Nothing Then Return 0
        If cmb.SelectedValue Is Nothing Then Return 0
        If TypeOf cmb.SelectedValue Is DataRowView Then Return 0

        Return DbInteger(cmb.SelectedValue)
    Catch
        Return 0
    End Try
End Function


''' <summary>
''' Looks up whether a grid column is switched on for the active document type in Colonne.xml in the
''' config folder. A missing file, a missing node or an unreadable value all return False.
''' </summary>
Private Function ColonnaDgVisibile_SelezionaArt_20260707(ByVal nomeColonna As String) As Boolean
    Try
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then Return False

        Dim xmlDoc As New XmlDocument()
        xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

        ' Finds the dgArticolo element whose IDTipoDoc and Col attributes match the current
        ' document type and the requested column name.
        Dim nodoColonna As XmlNode =
        xmlDoc.SelectSingleNode("/ColonneDg/dgArticolo[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & nomeColonna & "']")

        If nodoColonna Is Nothing Then Return False

        ' The setting is read positionally as the fifth child node. A node with fewer children, or
        ' text that is not a Boolean, ends up in the Catch and gives False.
        Return Convert.ToBoolean(nodoColonna.ChildNodes.Item(4).InnerText.Trim())

    Catch
        Return False
    End Try
End Function


End Class
