Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Shows one article's details and rebuilds its stock and supplier figures whenever the user
''' changes an option. The caller calls VisualizzaDati with the article ID and, optionally, a
''' customer ID. VisualizzaDati fills the price-list grid, the code and description, and the
''' customer section. Filtra holds the warehouse and supplier logic and is reached only through
''' control events. The selected article is shared through intIDArtSelezionato, which must be set
''' before any control event can run Filtra. The chosen supplier passes from the supplier combo to
''' Filtra through the hidden txtIDFornitore box.
''' </summary>
Public Class FormInfoArticolo
    ''' <summary>
    ''' Article currently shown. VisualizzaDati sets it, and Filtra and the supplier combo read it
    ''' for every query.
    ''' </summary>
    Dim intIDArtSelezionato As Integer
    Dim intIDCodIva As Integer
    Dim intIDFornitore As Integer
    ''' <summary>
    ''' Last supplier cost without VAT. Filtra first takes it from the article row and replaces it
    ''' with SQL_UltimoPrezzoFornitore only when a supplier is picked in cmbFornitore.
    ''' </summary>
    Dim PrezzoFornitore As Decimal
    Dim PrezzoFornitoreIvato As Decimal
    ''' <summary>
    ''' Supplier name from the article row. It is displayed only while lblUltimoFornitore is
    ''' visible, that is, while opzCambiaFornitore is unchecked.
    ''' </summary>
    Dim strUltimoFornitore As String

    Private Sub FormInfoArticolo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        'Settaggio formato colonna prezzo
        Dim dataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle
        dataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Builds a standard numeric format from the configured price decimals. For example,
        ' SQL_intNumDecPrz = 3 gives "N3", so 12.5 displays as 12.500 with the current culture's
        ' separators.
        dataGridViewCellStyle4.Format = "N" & Convert.ToString(SQL_intNumDecPrz)
        dataGridViewCellStyle4.NullValue = "0"
        col_PrzIvaEsclusa.DefaultCellStyle = dataGridViewCellStyle4
        ' Both price columns share this one style object, so a change to it affects both columns.
        col_PrzIvati.DefaultCellStyle = dataGridViewCellStyle4
    End Sub

    Sub PopolaCmbMagazzino()
        'Popola combo Magazzino
        Dim tabMagazzini As Data.DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = tabMagazzini.Tables("TabMagazzini")
        ' This runs on every opzSelezionaMagazzino click, so the list is reloaded each time.
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' Returns each anagrafica that has movements of the article in the current company, whatever
    ''' the movement type. An empty or Nothing argument drops that filter. A non-numeric argument
    ''' makes Convert.ToInt32 throw before any query runs.
    ''' </summary>
    Public Function SQL_DSMovimentiPerFornitore(ByVal strIntIDAnagrafica As String, ByVal strIntIDArticolo As String) As Data.DataSet
        Dim strCondizione As New StringBuilder
        If strIntIDAnagrafica <> Nothing Then
            Dim intTmp As Integer = Convert.ToInt32(strIntIDAnagrafica)
            strCondizione.Append(" AND (MovimentazioneArticoli.IDAnagrafica = '" & intTmp & "')")
        End If
        If strIntIDArticolo <> Nothing Then
            Dim intTmp As Integer = Convert.ToInt32(strIntIDArticolo)
            strCondizione.Append(" AND (MovimentazioneArticoli.IDArticolo = '" & intTmp & "')")
        End If

        ' The company test sits in HAVING because the rows are grouped. IDArticolo is among the
        ' grouping columns, so without an article filter one name can appear once per article.
        Dim strSQL As String = "SELECT ANAGRAFICA.DescrizioneNominativo, MovimentazioneArticoli.IDAnagrafica " & _
                               "FROM  MovimentazioneArticoli " & _
                               "INNER JOIN ANAGRAFICA ON MovimentazioneArticoli.IDAnagrafica = ANAGRAFICA.IDAnagrafica " & _
                               "GROUP BY MovimentazioneArticoli.IDAnagrafica, MovimentazioneArticoli.IDAzienda, " & _
                               "ANAGRAFICA.DescrizioneNominativo, MovimentazioneArticoli.IDArticolo " & _
                               "HAVING (MovimentazioneArticoli.IDAzienda = '" & intIDAziendaCorrente & "') " & strCondizione.ToString.Substring(0) & _
                               " ORDER BY ANAGRAFICA.DescrizioneNominativo"

        Dim objConnectionString As New SqlConnection(GetConnectionString())
        Dim objDataAdapter As New SqlDataAdapter(strSQL, objConnectionString)
        Dim objDataSet As New DataSet()
        objConnectionString.Open()
        Try
            objDataAdapter.Fill(objDataSet, "ANAGRAFICA")
        Finally
            objConnectionString.Close()
            objConnectionString.Dispose()
        End Try
        Return objDataSet
    End Function

    Sub PopolaCmbFornitore(ByVal strIDAnagrafica As String, strintIDArticolo As String)
        'Popola combo Fornitore
        Dim ds As Data.DataSet = SQL_DSMovimentiPerFornitore(strIDAnagrafica, strintIDArticolo)
        ' The table name "ANAGRAFICA" must match the name used by Fill in
        ' SQL_DSMovimentiPerFornitore.
        cmbFornitore.DataSource = ds.Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"
    End Sub

    Sub VisualizzaDati(ByVal intIDArt As Integer, ByVal intIDAnagraficaINdoc As Integer)
        ' Unchecking here can raise opzCambiaFornitore_CheckedChanged, which runs Filtra while
        ' intIDArtSelezionato still holds the previous article.
        opzCambiaFornitore.Checked = False
        lblInfoPrezzo.Text = "Ultimo prezzo aggiornato"
        ' Stored before the warehouse combo is rebound, because rebinding and clearing that combo
        ' can raise its change events and reach Filtra with this ID.
        intIDArtSelezionato = intIDArt
        PopolaCmbMagazzino()
        intIDCodIva = SQL_IDCodIvaArt(intIDArt, 0)
        'Recupera IDCodIva
        Dim strSQl1 As String = " SELECT TabListiniDescrizione.IDListino, TabListiniDescrizione.Descrizione," & _
                                "TabListiniDescrizione.abilitato, TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, " & _
                                "TabListiniPrezzi.IDArticolo FROM  TabListiniDescrizione LEFT OUTER JOIN " & _
                                "TabListiniPrezzi ON TabListiniDescrizione.IDListino = TabListiniPrezzi.IDListino " & _
                                "WHERE  (TabListiniPrezzi.IDArticolo ='" & intIDArt & "') AND (TabListiniDescrizione.abilitato = 1) "
        Dim ds As New DataSet
        ds = cl._DataSet(strSQl1, "TabListiniDescrizione")
        ' With auto-generation off, only the three designer columns appear, matched by
        ' DataPropertyName to Descrizione, Prezzo and PrezzoIvato.
        dgListini.AutoGenerateColumns = False
        dgListini.DataSource = ds
        dgListini.DataMember = "TabListiniDescrizione"

        Dim strDescr As String
        Dim strCodArt As String
        Dim ds2 As System.Data.DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArt & "' ", intIDArt)
        ' Each row overwrites the previous one, so the last row wins. With no rows both strings
        ' stay Nothing and the labels end up empty.
        For intIndice As Integer = 0 To ds2.Tables(0).Rows.Count - 1
            strDescr = Trim(ds2.Tables(0).Rows(intIndice)("Descrizione"))
            strCodArt = Trim(ds2.Tables(0).Rows(intIndice)("CodiceArticolo"))

        Next
        lblArticolo.Text = strDescr
        lblCodArt.Text = strCodArt

        ' Puts the radio colours back to the "all warehouses" look and disables the warehouse
        ' combo for each new article.
        opzTuttiMagazzini.BackColor = Color.FromArgb(44, 149, 207)
        opzTuttiMagazzini.ForeColor = Color.White
        opzSelezionaMagazzino.BackColor = Color.Transparent
        opzSelezionaMagazzino.ForeColor = Color.Black
        cmbMagazzino.Text = Nothing
        cmbMagazzino.Enabled = False

        'è arrivata da info cliente
        If intIDAnagraficaINdoc <> 0 Then
            GroupBoxStoricoCLiente.Visible = True
            lblNominativo.Text = RecuperaRagioneSociale(intIDAnagraficaINdoc)
            ' TOP 1 with IDDocumento DESC picks the customer's highest-numbered document with an
            ' outgoing line (Scarica = 'True') for this article.
            Dim strSQL As String = "SELECT TOP (1) TabDocumenti.IDAnagrafica, TabDocumenti.DataDocumento, " & _
                                   "TabDocumenti_Dettaglio.IDarticolo, TabDocumenti_Dettaglio.PrezzoUnitario, " & _
                                   "TabDocumenti_Dettaglio.Sconto1, TabDocumenti_Dettaglio.Sconto2, TabDocumenti_Dettaglio.Sconto3, " & _
                                   "TabDocumenti_Dettaglio.Sconto4, TabDocumenti_Dettaglio.Sconto5, TabDocumenti_Dettaglio.AliquotaIVA " & _
                                   "FROM  TabDocumenti LEFT OUTER JOIN TabDocumenti_Dettaglio ON TabDocumenti.IDDocumento = TabDocumenti_Dettaglio.IDDocumento " & _
                                   "WHERE  (TabDocumenti.IDAnagrafica = '" & intIDAnagraficaINdoc & "') AND (TabDocumenti_Dettaglio.IDArticolo = '" & intIDArt & "') " & _
                                   "AND TabDocumenti_Dettaglio.Scarica = 'True'  ORDER BY TabDocumenti.IDDocumento DESC"

            Dim objConnectionString As New SqlConnection(GetConnectionString())
            Dim objDataAdapter As New SqlDataAdapter(strSQL, objConnectionString)
            Dim objDataSet As New DataSet()
            objConnectionString.Open()
            Try
                objDataAdapter.Fill(objDataSet, "TabDocumenti")
            Finally
                objConnectionString.Close()
                objConnectionString.Dispose()
            End Try

            Dim decS1, decS2, decS3, decS4, decS5, decAliquota, decTmpPrzUnitario As Decimal
            Dim decTmpImportoScontoEuro, decPrezzoInIVA, decTmpPrzScontoArt As Decimal
            Dim decTmpImportoScontoEuro2, decPrezzoInIVA2, decTmpPrzScontoArt2 As Decimal
            ' Because of TOP 1 this loop runs at most once. With no matching row every decimal
            ' stays 0 and both labels show 0.
            For intIndice As Integer = 0 To objDataSet.Tables(0).Rows.Count - 1
                decS1 = objDataSet.Tables(0).Rows(intIndice)("Sconto1")
                decS2 = objDataSet.Tables(0).Rows(intIndice)("Sconto2")
                decS3 = objDataSet.Tables(0).Rows(intIndice)("Sconto3")
                decS4 = objDataSet.Tables(0).Rows(intIndice)("Sconto4")
                decS5 = objDataSet.Tables(0).Rows(intIndice)("Sconto5")
                decAliquota = objDataSet.Tables(0).Rows(intIndice)("AliquotaIVA")

                decTmpPrzUnitario = objDataSet.Tables(0).Rows(intIndice)("PrezzoUnitario")
                decTmpImportoScontoEuro = decTmpPrzUnitario * decAliquota / 100
                decPrezzoInIVA = decTmpPrzUnitario + decTmpImportoScontoEuro
                ' Applies the five line discounts in cascade, then adds VAT at the line's rate.
                ' For example, price 100, discounts 10 and 5, and VAT 22 give 85.5 net, 18.81 VAT
                ' and 104.31 gross.
                decTmpPrzScontoArt = CalcPrzScontato(decTmpPrzUnitario, decS1, decS2, decS3, decS4, decS5)
                decTmpImportoScontoEuro2 = decTmpPrzScontoArt * decAliquota / 100
                decPrezzoInIVA2 = decTmpPrzScontoArt + decTmpImportoScontoEuro2
            Next
            lblPrezzoScontato.Text = FormatNumber(decTmpPrzScontoArt, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            lblPrezzoScontatoivato.Text = FormatNumber(decPrezzoInIVA2, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        Else
            GroupBoxStoricoCLiente.Visible = False
            ' Shrinks the window to the two upper boxes plus 50 pixels (265 + 297 + 50 = 612) so
            ' the hidden customer box leaves no blank space.
            Me.Height = GroupBoxlistini.Height + GroupBoxMagazzino.Height + 50

        End If
    End Sub

    ''' <summary>
    ''' Each discount applies to the result of the previous one, so the discounts are not added
    ''' together. For example, 10% then 10% on 100 gives 81, not 80. A 0 discount changes nothing,
    ''' 100 gives 0, and a negative value raises the price.
    ''' </summary>
    Function CalcPrzScontato(ByVal przUnitario As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal

        Dim tmp1 As Decimal
        tmp1 = przUnitario - ((przUnitario * valSc1) / 100)
        Dim tmp2 As Decimal
        tmp2 = tmp1 - ((tmp1 * valsc2) / 100)
        Dim tmp3 As Decimal
        tmp3 = tmp2 - ((tmp2 * valsc3) / 100)
        'Quarto sconto
        Dim tmp4 As Decimal
        tmp4 = tmp3 - ((tmp3 * valsc4) / 100)
        'Quinto sconto
        Return tmp4 - ((tmp4 * valsc5) / 100)
    End Function

    ''' <summary>
    ''' By the time Click runs the radio button is already checked, so Filtra sees
    ''' opzSelezionaMagazzino unchecked and uses warehouse 0.
    ''' </summary>
    Private Sub opzTuttiMagazzini_Click(sender As Object, e As EventArgs) Handles opzTuttiMagazzini.Click
        opzTuttiMagazzini.BackColor = Color.FromArgb(44, 149, 207)
        opzTuttiMagazzini.ForeColor = Color.White
        opzSelezionaMagazzino.BackColor = Color.Transparent
        opzSelezionaMagazzino.ForeColor = Color.Black
        cmbMagazzino.Text = Nothing
        cmbMagazzino.Enabled = False
        Filtra()
    End Sub


    Private Sub opzSelezionaMagazzino_Click(sender As Object, e As EventArgs) Handles opzSelezionaMagazzino.Click
        opzSelezionaMagazzino.BackColor = Color.FromArgb(44, 149, 207)
        opzSelezionaMagazzino.ForeColor = Color.White
        opzTuttiMagazzini.BackColor = Color.Transparent
        opzTuttiMagazzini.ForeColor = Color.Black
        ' Reloading the list can itself raise the combo's change events. Filtra may therefore run
        ' several times per click, and each run repeats all the queries.
        PopolaCmbMagazzino()
        cmbMagazzino.Enabled = True
        Filtra()
    End Sub

    Private Sub cmbMagazzino_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectedIndexChanged

        ' Selecting an item and changing the text both recompute the figures, so one user action
        ' can trigger two recalculations.
        Filtra()
    End Sub

    Private Sub cmbMagazzino_TextChanged(sender As Object, e As EventArgs) Handles cmbMagazzino.TextChanged
        Filtra()
    End Sub

    Sub Filtra()
        ' This value is overwritten below. Convert.ToInt32 turns a missing selection into 0.
        Dim intIDMagazzino As Integer = Convert.ToInt32(cmbMagazzino.SelectedValue)
        Dim intIDAnagrafica As Integer
        ' The hidden box carries the supplier ID chosen in cmbFornitore. An empty box or 0 means
        ' the cost figures come from the article row.
        If Len2(txtIDFornitore.Text) = 0 Then
            intIDAnagrafica = 0
        Else
            intIDAnagrafica = Convert.ToInt32(txtIDFornitore.Text)
        End If
        ' The article row supplies the default supplier and costs. Database nulls become 0 or an
        ' empty name, so the labels never receive DBNull.
        Dim dsArt As System.Data.DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArtSelezionato & "' ", intIDArtSelezionato)
        For intIndice As Integer = 0 To dsArt.Tables(0).Rows.Count - 1
            If dsArt.Tables(0).Rows(intIndice).Item("IDAnagraficaFornitore") Is DBNull.Value Then
                intIDFornitore = 0
            Else
                intIDFornitore = CInt(dsArt.Tables(0).Rows(intIndice)("IDAnagraficaFornitore"))
            End If
            If dsArt.Tables(0).Rows(intIndice).Item("PrezzoFornitore") Is DBNull.Value Then
                PrezzoFornitore = 0
            Else
                PrezzoFornitore = CDec(dsArt.Tables(0).Rows(intIndice)("PrezzoFornitore"))
            End If
            If dsArt.Tables(0).Rows(intIndice).Item("PrezzoFornitoreIvato") Is DBNull.Value Then
                PrezzoFornitoreIvato = 0
            Else
                PrezzoFornitoreIvato = CDec(dsArt.Tables(0).Rows(intIndice)("PrezzoFornitoreIvato"))
            End If
            If dsArt.Tables(0).Rows(intIndice).Item("UltimoFornitore") Is DBNull.Value Then
                strUltimoFornitore = ""
            Else
                strUltimoFornitore = dsArt.Tables(0).Rows(intIndice)("UltimoFornitore")
            End If

        Next
        ' 0 is what this form passes to the quantity queries when "all warehouses" is selected.
        If opzSelezionaMagazzino.Checked = True Then
            intIDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        Else
            intIDMagazzino = 0
        End If
        ' An explicitly chosen supplier replaces both stored costs with that supplier's last
        ' prices. The name label still holds the article's supplier, but it is hidden while the
        ' combo is shown.
        If intIDAnagrafica <> 0 Then
            PrezzoFornitore = SQL_UltimoPrezzoFornitore(intIDAnagrafica, intIDArtSelezionato)
            PrezzoFornitoreIvato = SQL_UltimoPrezzoFornitoreIvato(intIDAnagrafica, intIDArtSelezionato)
        End If

        lblUltimoFornitore.Text = Trim(strUltimoFornitore)
        lblCostoUltimo.Text = FormatNumber(PrezzoFornitore, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblCostoUltimoIvato.Text = FormatNumber(PrezzoFornitoreIvato, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' Quantities use SQL_intNumDecQta, not the price decimals.
        lblTotQtaCaricata.Text = FormatNumber(SQL_SommaCaricato(intIDArtSelezionato, intIDMagazzino), SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblTotQtaScaricata.Text = FormatNumber(SQL_SommaScaricato(intIDArtSelezionato, intIDMagazzino), SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        lblGiacenza.Text = FormatNumber(SQL_RicavaGiacenzaArticolo(intIDArtSelezionato, intIDMagazzino), SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub opzCambiaFornitore_CheckedChanged(sender As Object, e As EventArgs) Handles opzCambiaFornitore.CheckedChanged
        ' Clearing the combo text raises cmbFornitore_TextChanged, which writes 0 to
        ' txtIDFornitore and runs Filtra, so the article's stored costs show until a supplier is
        ' picked.
        If opzCambiaFornitore.Checked Then
            cmbFornitore.Visible = True
            lblUltimoFornitore.Visible = False
            PopolaCmbFornitore(Nothing, intIDArtSelezionato)
            cmbFornitore.Text = Nothing
            cmbFornitore.Focus()
            lblInfoPrezzo.Text = "Ultimo prezzo aggiornato da Fattura Acquisto"
        Else
            cmbFornitore.Visible = False
            lblUltimoFornitore.Visible = True
            ' Resets the supplier ID to 0 before Filtra runs, so the costs and name return to the
            ' article row's values.
            intIDFornitore = 0
            txtIDFornitore.Text = 0
            lblInfoPrezzo.Text = "Ultimo prezzo aggiornato"
            Filtra()
        End If
    End Sub

    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub

    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub

    ''' <summary>
    ''' This writes the selected ID into txtIDFornitore and recomputes. A SelectedValue that
    ''' cannot convert to Integer, as while the list is being bound, is ignored; any other
    ''' exception is shown to the user.
    ''' </summary>
    Private Sub cmbFornitore_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedValueChanged
        Try

            Dim intValore As Integer

            If Len2(cmbFornitore.Text) = 0 Then
                intValore = 0
                txtIDFornitore.Text = 0
            Else
                intValore = CInt(cmbFornitore.SelectedValue)
                txtIDFornitore.Text = intValore
            End If

            Filtra()

        Catch ex As InvalidCastException

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Repeats the SelectedValueChanged logic so that typing with autocomplete also updates the
    ''' costs. One selection can therefore run Filtra twice.
    ''' </summary>
    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        Try

            Dim intValore As Integer

            If Len2(cmbFornitore.Text) = 0 Then
                intValore = 0
                txtIDFornitore.Text = 0
            Else
                intValore = CInt(cmbFornitore.SelectedValue)
                txtIDFornitore.Text = intValore
            End If

            Filtra()

        Catch ex As InvalidCastException

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
