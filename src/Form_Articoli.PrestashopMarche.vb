Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ClosedXML
Imports Bukimedia.PrestaSharp.Entities
Imports ClosedXML.Excel
Imports System.Security.AccessControl
Imports System.Reflection.Emit
Imports Zen.Barcode

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form


#Region "Prestashop"

    ''' <summary>
    ''' Loads and edits the online-shop side of an article. PopolaAttributi_Prestashop reads the
    ''' ARTICOLI row into the Prestashop tab, looks up the parent combined product, sets the
    ''' e-commerce radio pair, then shows the article's TabPshopCombinazioni attributes. The clear
    ''' links and the LostFocus handlers write single columns back, keyed by the intIDArticolo
    ''' field. AggiornaSkPrestaShop runs on each timer tick and re-reads only the group named by
    ''' nomeBtnSkCombinPShop. The brand and subcategory pickers work through the shared
    ''' intElementoSel value, which is reset before a dialog opens and read after it closes.
    ''' </summary>
    Public Sub PopolaAttributi_Prestashop(ByVal intIDArticolo As Integer)

        ' 05/10/2020
    
        Dim ds As DataSet

        Dim CodiceProdCombinato As String
        ' A Boolean starts as False, so if no ARTICOLI row is read the False radio button ends up
        ' checked.
        Dim PsEcommerce As Boolean

        Try

            ' Exit Sub leaves the whole method, so with the service off the combinations below are
            ' not loaded either.
            If _ServAttivoPrestaShop = 0 Then Exit Sub


            ' Verifico se esiste la tabella nel DB
            Dim nomeTabella As String = "TabPshopCategorie"
            Dim EsisteTabella As Integer


            ' The category table is created on first use, when the check returns 0, so later code
            ' can rely on it existing.
            EsisteTabella = Mod_AggiornamentiTabella.verificaEsistTabellaInDB(nomeTabella)

            If EsisteTabella = 0 Then

                ' The columns are an identity primary key ID, plus IDArticolo, id_category and
                ' name, all nullable.
                Dim procSQL As String = "CREATE TABLE " & nomeTabella & " ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDArticolo] [int] NULL, [id_category] [int] NULL, [name] [nvarchar](200) NULL, " & _
                        " PRIMARY KEY (ID)) "

                Dim ds1 As New DataSet
                ds1 = cl._DataSet(procSQL, "Information_SCHEMA.tables")

            End If


            ' The query is meant to return one row per IDArticolo. If it returned more, each row
            ' would overwrite the controls and the last one would stay on screen.
            Dim Sql_str As String = "SELECT PSCodRifPadreCombin, PsECommerce, IDCategoriaECommerce, CategoriaEcommerce, DescrizioneLunga, DescrizioneBreve, NomeProdotto, nomeGroupAttribColor, id_attribute_group_color, nomeGroupAttribSize, id_attribute_group_size, IDCategoriaColore " & _
                " FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & ""


            Dim reader As SqlClient.SqlDataReader
            ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader, so the
            ' connection closes when the reader is closed.
            reader = cl._command_for_SqlDataReader(Sql_str, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
            Try
            While reader.Read

                ' When the parent code is NULL, only the local variable is set to empty.
                ' txtCodProdCombinato keeps whatever text it already had.
                If reader.Item("PSCodRifPadreCombin") Is System.DBNull.Value Then
                    CodiceProdCombinato = ""
                Else
                    CodiceProdCombinato = Trim(reader.Item("PSCodRifPadreCombin"))

                    txtCodProdCombinato.Text = CodiceProdCombinato

                End If

                If reader.Item("PsECommerce") Is System.DBNull.Value Then
                    PsEcommerce = False
                Else
                    ' The column value is converted implicitly to Boolean. A bit value of 1 gives
                    ' True.
                    PsEcommerce = reader.Item("PsECommerce")
                End If

                '# CATEGORIA ECOMMERCE
                If reader.Item("IDCategoriaECommerce") Is System.DBNull.Value Then
                    txtIDCategEcommerce.Text = ""
                Else
                    txtIDCategEcommerce.Text = Trim(reader.Item("IDCategoriaECommerce"))
                End If

                If reader.Item("CategoriaEcommerce") Is System.DBNull.Value Then
                    txtCategECommerce.Text = ""
                Else
                    txtCategECommerce.Text = Trim(reader.Item("CategoriaEcommerce"))
                End If

                ' 11/02/2021
                If reader.Item("DescrizioneLunga") Is System.DBNull.Value Then
                    txtDescrizioneLunga.Text = ""
                Else
                    txtDescrizioneLunga.Text = Trim(reader.Item("DescrizioneLunga"))
                End If
                ' 11/02/2021
                If reader.Item("DescrizioneBreve") Is System.DBNull.Value Then
                    txtDescrizioneBreve.Text = ""
                Else
                    txtDescrizioneBreve.Text = Trim(reader.Item("DescrizioneBreve"))
                End If

                If reader.Item("NomeProdotto") Is System.DBNull.Value Then
                    txtNomeProdotto.Text = ""
                Else
                    txtNomeProdotto.Text = Trim(reader.Item("NomeProdotto"))
                End If


                '#GRUPPO ATTRIBUTO COLORE (GENITORE)
                If reader.Item("nomeGroupAttribColor") Is System.DBNull.Value Then
                    txtGruppoAttribColore.Text = ""
                Else
                    txtGruppoAttribColore.Text = Trim(reader.Item("nomeGroupAttribColor"))
                End If
                If reader.Item("id_attribute_group_color") Is System.DBNull.Value Then
                    txt_id_attribute_group_color.Text = ""
                Else
                    txt_id_attribute_group_color.Text = Trim(reader.Item("id_attribute_group_color"))
                End If


                '#GRUPPO ATTRIBUTO TAGLIA MISURE (GENITORE)
                If reader.Item("nomeGroupAttribSize") Is System.DBNull.Value Then
                    txtClasseAttribMisure.Text = ""
                Else
                    txtClasseAttribMisure.Text = Trim(reader.Item("nomeGroupAttribSize"))
                End If
                If reader.Item("id_attribute_group_size") Is System.DBNull.Value Then
                    txt_id_attribute_group_size.Text = ""
                Else
                    txt_id_attribute_group_size.Text = Trim(reader.Item("id_attribute_group_size"))
                End If

            End While
            Finally
                reader.Close()
            End Try

            ' The parent code is looked up by text with quotes doubled, so a code such as A'B is
            ' sent as 'A''B'. Both lookups use the same code, so the ID and the description come
            ' from the same row.
            txtIDProdComb.Text = cl.sqlScalar_str("SELECT IDProdComb FROM TabPshopProdCombinati WHERE CodProdCombinato = '" & Replace(CodiceProdCombinato, "'", "''") & "'")
            txtDescrizCombinato.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabPshopProdCombinati WHERE CodProdCombinato = '" & Replace(CodiceProdCombinato, "'", "''") & "'")

            ' Exactly one radio button of the pair is checked. This is the state that
            ' _ImpostaProdottoECommerce later writes back.
            If PsEcommerce = True Then
                opzEcommerceTrue.Checked = True
            Else
                opzEcommerceFalse.Checked = True

            End If

        Catch ex As Exception
            ' Any error while loading hands over to UpdateCampiPrestashop. Execution then goes on
            ' to load the combinations below.
            UpdateCampiPrestashop()


        End Try

        '################  CARICA LE COMBINAZIONI ############################

        ds = New DataSet
        ' Every combination row of the article is read, and each row overwrites the same text
        ' boxes, so only the last row stays shown. With zero rows the boxes keep their previous
        ' values. A NULL id or name is shown as 0; for example, a row with nameColor NULL puts "0"
        ' in txtAttrColore.
        ds = cl._DataSet("SELECT * FROM TabPshopCombinazioni WHERE IDArticolo = " & intIDArticolo & "", "TabPshopCombinazioni")

        For j = 0 To ds.Tables(0).Rows.Count - 1

            If ds.Tables(0).Rows(j)("id_attribute_color") Is System.DBNull.Value Then
                txtIDAttrColore.Text = 0

            Else
                txtIDAttrColore.Text = ds.Tables(0).Rows(j)("id_attribute_color")

            End If

            If ds.Tables(0).Rows(j)("id_attribute_group_color") Is System.DBNull.Value Then
                txtIDAttGroupColor.Text = 0
            Else
                txtIDAttGroupColor.Text = ds.Tables(0).Rows(j)("id_attribute_group_color")
            End If

            If ds.Tables(0).Rows(j)("nameColor") Is System.DBNull.Value Then
                txtAttrColore.Text = 0
            Else
                txtAttrColore.Text = ds.Tables(0).Rows(j)("nameColor")
            End If

            If ds.Tables(0).Rows(j)("id_attribute_size") Is System.DBNull.Value Then
                txtIDAttrSize.Text = 0
            Else
                txtIDAttrSize.Text = ds.Tables(0).Rows(j)("id_attribute_size")

            End If

            If ds.Tables(0).Rows(j)("id_attribute_group_size") Is System.DBNull.Value Then
                txtIDAttGroupSize.Text = 0
            Else
                txtIDAttGroupSize.Text = ds.Tables(0).Rows(j)("id_attribute_group_size")
            End If


            If ds.Tables(0).Rows(j)("nameSize") Is System.DBNull.Value Then
                txtAttrSize.Text = 0

            Else
                txtAttrSize.Text = ds.Tables(0).Rows(j)("nameSize")

            End If
        Next

    End Sub

    ''' <summary>
    ''' Does nothing until an article ID is shown, so the radio buttons can change on a blank form
    ''' without writing anything.
    ''' </summary>
    Private Sub _impostaProdEcommerce(sender As Object, e As EventArgs)

        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub

        _ImpostaProdottoECommerce()

    End Sub

    Private Sub _ImpostaProdottoECommerce()

        Dim strPsECommerce As String

        ' The flag is written as the text 'True' or 'False', which SQL Server converts to a bit.
        ' Val turns non-numeric ID text into 0.
        If opzEcommerceTrue.Checked = True Then
            strPsECommerce = "True"
        Else
            strPsECommerce = "False"

        End If

        '# AGGIORNA DB STORICO
        cl._sql_comando("UPDATE ARTICOLI SET [PsECommerce] = '" & strPsECommerce & "' WHERE IDArticolo = " & Val(txtIDArticolo.Text) & "", "")

    End Sub

    Private Sub btnAssociaAttributo_Click(sender As Object, e As EventArgs) Handles btnAssociaAttributo.Click

        ' Opens the attribute synchronisation with mode 1. AggiornaSkPrestaShop re-reads the shown
        ' data on each timer tick according to nomeBtnSkCombinPShop.
        ApriSyncPrestaShopAttributi(1)


    End Sub

    Private Sub btnCategECommerce_Click(sender As Object, e As EventArgs) Handles btnCategECommerce.Click
        ' The category dialog needs an article, so it is only opened when an ID is shown. The
        ' trimmed ID text is passed to it, and it is shown modally with this form as owner.
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Selezionare un articolo.", "Attenzione")
            Exit Sub
        End If

        Dim _intIdArticolo As String
        _intIdArticolo = txtIDArticolo.Text.Trim

        Dim _wn As New frmCategoriePrestaShop
        _wn._idArticolo = _intIdArticolo

        _wn.Owner = Me
        _wn.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clears the parent link on screen and in ARTICOLI, using the intIDArticolo field rather than
    ''' the text box. The column gets an empty string, not NULL, so a reload takes the non-NULL
    ''' branch and shows an empty code.
    ''' </summary>
    Private Sub lblPulisciProdottoPadre_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciProdottoPadre.LinkClicked

        txtCodProdCombinato.Text = Nothing
        txtDescrizCombinato.Text = Nothing
        txtIDProdComb.Text = Nothing


        cl._sql_comando("UPDATE ARTICOLI SET PSCodRifPadreCombin = ''  WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub

    ''' <summary>
    ''' Resets the colour fields of every TabPshopCombinazioni row of the article: ids become 0 and
    ''' the name becomes empty. Each column is cleared by its own UPDATE statement.
    ''' </summary>
    Private Sub lblPulisciAttributoColore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciAttributoColore.LinkClicked

        txtAttrColore.Text = Nothing
        txtIDAttrColore.Text = Nothing
        txtIDAttGroupColor.Text = Nothing


        cl._sql_comando("UPDATE TabPshopCombinazioni SET id_attribute_color = 0  WHERE IDArticolo = " & intIDArticolo & "", "")
        cl._sql_comando("UPDATE TabPshopCombinazioni SET id_attribute_group_color = 0  WHERE IDArticolo = " & intIDArticolo & "", "")
        cl._sql_comando("UPDATE TabPshopCombinazioni SET nameColor = ''  WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub

    ''' <summary>
    ''' Does the same as the colour reset, for the size ids and the size name of every combination
    ''' row of the article.
    ''' </summary>
    Private Sub lblPulisciAttributoSize_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciAttributoSize.LinkClicked

        txtAttrSize.Text = Nothing
        txtIDAttrSize.Text = Nothing
        txtIDAttGroupSize.Text = Nothing

        cl._sql_comando("UPDATE TabPshopCombinazioni SET id_attribute_size = 0  WHERE IDArticolo = " & intIDArticolo & "", "")
        cl._sql_comando("UPDATE TabPshopCombinazioni SET id_attribute_group_size = 0  WHERE IDArticolo = " & intIDArticolo & "", "")
        cl._sql_comando("UPDATE TabPshopCombinazioni SET nameSize = ''  WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub

    ''' <summary>
    ''' Stores 0 and an empty name, so on reload the ID box shows "0" rather than staying empty.
    ''' </summary>
    Private Sub lblPulisciAttributoCategoria_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciAttributoCategoria.LinkClicked

        txtIDCategEcommerce.Text = Nothing
        txtCategECommerce.Text = Nothing

        cl._sql_comando("UPDATE ARTICOLI SET IDCategoriaECommerce = 0 WHERE IDArticolo = " & intIDArticolo & "", "")
        cl._sql_comando("UPDATE ARTICOLI SET CategoriaEcommerce = '' WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub

    ''' <summary>
    ''' Only the text box is cleared. The column is rewritten only by this box's LostFocus handler.
    ''' </summary>
    Private Sub lblPulisciDescrizioneLunga_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciDescrizioneLunga.LinkClicked

        txtDescrizioneLunga.Text = Nothing

    End Sub

    ''' <summary>
    ''' The NomeProdotto column is written only by txtNomeProdotto_LostFocus, not here.
    ''' </summary>
    Private Sub lblPulisciNomeProdotto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

        txtNomeProdotto.Text = Nothing

    End Sub

    Private Sub lblPulisciDescrizioneBreve_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPulisciDescrizioneBreve.LinkClicked

        txtDescrizioneBreve.Text = Nothing

    End Sub

    ''' <summary>
    ''' Reset before the dialog, so that a value of 0 after it closes means no brand was chosen.
    ''' </summary>
    Private Sub BtnMarcaArt_Click(sender As Object, e As EventArgs) Handles BtnMarcaArt.Click

        intElementoSel = 0

        Dim intFornitore As Integer

        intFornitore = cmbUltimoFornitore.SelectedValue

        ' When the box is unchecked, the dialog gets supplier 0 instead of the selected supplier.
        If chkMarcheAssociata.Checked = False Then intFornitore = 0

        Dim _wn As New DlgMarche
        _wn.Owner = Me
        _wn.idfornitore = intFornitore
        _wn.ShowDialog()

        ' The chosen index and the current brand text are saved before PopolaCmbMarcaArticolo
        ' rebinds the combo, because rebinding replaces the list and its selection.
        Dim i As Integer = _wn.IndiceSelezionato
        Dim strMarca As String = cmbMarca.Text

        PopolaCmbMarcaArticolo()

        intElementoSel = i

        ' If no brand was chosen, the text shown before the dialog is put back. Otherwise the
        ' brand is selected by its IDMarca; for example, 12 selects that brand and the label reads
        ' "IDMarca:12".
        If intElementoSel <= 0 Or intElementoSel = 0 Then
            If Len2(strMarca) = 0 Then
                cmbMarca.Text = Nothing
            Else
                cmbMarca.Text = strMarca

            End If

            Exit Sub
        End If


        cmbMarca.SelectedValue = (intElementoSel)
        lblIDMarca.Text = String.Format("IDMarca:{0}", intElementoSel)


    End Sub
    ''' <summary>
    ''' The supplier filter is tried first, and the full brand list is bound only when it returns no
    ''' rows. For example, a supplier with 3 linked brands shows those 3, while a supplier with
    ''' none, or an empty supplier box, shows every brand.
    ''' </summary>
    Public Sub _PopolaCmbMarcaArticolo()

        Dim NMarche As Integer
        Dim IntFornitore As Integer = 0

        If Len2(cmbUltimoFornitore.Text) <> 0 Then

            IntFornitore = cmbUltimoFornitore.SelectedValue

            NMarche = FiltraTab_Marche_Fornitori(IntFornitore)

        End If


        If NMarche = 0 Then
            Dim ds As DataSet = cl._DataSet("SELECT * FROM Tab_Marche ORDER BY Marca", "Tab_Marche")

            cmbMarca.DataSource = ds.Tables("Tab_Marche")
            cmbMarca.DisplayMember = "Marca"
            cmbMarca.ValueMember = "IDMarca"

        End If

        ' The selection is cleared after binding, and the labels report the supplier used (0 for
        ' none) and the selected brand (0 when the text is empty).
        cmbMarca.Text = Nothing

        lblIDFornitore.Text = String.Format("IDFornitore:{0}", IntFornitore)

        Dim intIDMarca As Integer = 0
        If Len2(cmbMarca.Text) <> 0 Then intIDMarca = cmbMarca.SelectedValue

        lblIDMarca.Text = String.Format("IDMarca:{0}", intIDMarca)

    End Sub

    ''' <summary>
    ''' The list is filtered only when chkMarcheAssociata is checked and a supplier is set. The
    ''' count returned by the filter is ignored, so a supplier with no linked brands leaves an empty
    ''' list, with no fallback to all brands.
    ''' </summary>
    Public Sub PopolaCmbMarcaArticolo()

        Dim IntFornitore As Integer = 0
        If Len2(cmbUltimoFornitore.Text) <> 0 Then
            IntFornitore = cmbUltimoFornitore.SelectedValue
        End If


        If chkMarcheAssociata.Checked = True And IntFornitore <> 0 Then
            FiltraTab_Marche_Fornitori(IntFornitore)

        Else

            Dim ds As DataSet = cl._DataSet("SELECT * FROM Tab_Marche ORDER BY Marca", "Tab_Marche")

            cmbMarca.DataSource = ds.Tables("Tab_Marche")
            cmbMarca.DisplayMember = "Marca"
            cmbMarca.ValueMember = "IDMarca"
        End If

        ' IDMarca is read only when the combo shows text; otherwise the label reads 0.
        Dim intIDMarca As Integer = 0
        If Len2(cmbMarca.Text) <> 0 Then
            intIDMarca = cmbMarca.SelectedValue

        End If

        lblIDMarca.Text = String.Format("IDMarca:{0}", intIDMarca)

    End Sub
    ''' <summary>
    ''' Binds every brand, sorted by name, with IDMarca as the value and Marca as the text.
    ''' </summary>
    Public Sub Filtra_Tutte_LeMarche()

        Dim ds As DataSet = cl._DataSet("SELECT * FROM Tab_Marche ORDER BY Marca", "Tab_Marche")

        cmbMarca.DataSource = ds.Tables("Tab_Marche")
        cmbMarca.DisplayMember = "Marca"
        cmbMarca.ValueMember = "IDMarca"

    End Sub

    ''' <summary>
    ''' Counts the supplier-to-brand links of one supplier, with the count computed by SQL Server.
    ''' </summary>
    Public Function NMarcheAssociateAlFornitore(ByVal intIDAnagrafica As Integer) As Integer

        Dim Sql_Str As String = String.Format("SELECT  COUNT(ID) AS Conta FROM  Tab_Marche_Fornitori WHERE  (IDFornitore = {0})", intIDAnagrafica)
        Dim NumeroTotale As Integer = cl._sqlScalar_int(Sql_Str, Nothing)

        Return NumeroTotale

    End Function
    ''' <summary>
    ''' Joins the brand names onto the supplier's links and binds the result. ValueMember is
    ''' IDMarca, so SelectedValue is the brand id, not the link ID. The row count is returned so
    ''' that callers can fall back to the full list when it is 0.
    ''' </summary>
    Public Function FiltraTab_Marche_Fornitori(ByVal intIDAnagrafica As Integer) As Integer

        Dim cmd1 As String

        cmd1 = " SELECT Tab_Marche.Marca, Tab_Marche_Fornitori.IDFornitore, Tab_Marche_Fornitori.CodFornitore, Tab_Marche_Fornitori.IDMarca, Tab_Marche_Fornitori.ID " & _
    " FROM Tab_Marche INNER JOIN  Tab_Marche_Fornitori ON Tab_Marche.IDMarca = Tab_Marche_Fornitori.IDMarca " & _
    " WHERE (Tab_Marche_Fornitori.IDFornitore = '" & intIDAnagrafica & "') " & _
    "ORDER BY Tab_Marche.Marca"

        Dim ds As New DataSet
        ds = cl._DataSet(cmd1, "Tab_Marche_Fornitori")

        cmbMarca.DataSource = ds.Tables("Tab_Marche_Fornitori")
        cmbMarca.DisplayMember = "Marca"

        cmbMarca.ValueMember = "IDMarca"

        Return ds.Tables("Tab_Marche_Fornitori").Rows.Count

    End Function

    ''' <summary>
    ''' Highlights the brand combo while it has focus; cmbMarca_LostFocus restores the colour.
    ''' </summary>
    Private Sub cmbMarca_GotFocus(sender As Object, e As EventArgs) Handles cmbMarca.GotFocus
        YellowColor(cmbMarca)
    End Sub

    Private Sub cmbMarca_LostFocus(sender As Object, e As EventArgs) Handles cmbMarca.LostFocus
        WhiteColor(cmbMarca)
    End Sub

#End Region

    ''' <summary>
    ''' On each tick, re-reads from the database whichever group of fields nomeBtnSkCombinPShop
    ''' names. TabPanello_SelectedIndexChanged stops the timer when another tab is selected.
    ''' </summary>
    Private Sub TimerVerAttributiInseriti_Tick(sender As Object, e As EventArgs) Handles TimerVerAttributiInseriti.Tick

        AggiornaSkPrestaShop()

    End Sub

    ''' <summary>
    ''' Each case re-reads only its own group of columns. A name that no case matches changes
    ''' nothing.
    ''' </summary>
    Public Sub AggiornaSkPrestaShop()

        Select Case nomeBtnSkCombinPShop

            Case "CodiceProdCombinato"  '# Verifico se associare il RIF. PADRE articolo


                ' 11/02/2021
                Dim CodProdCombinato As String

                ' The stored parent code is read first, because the ID and description lookups
                ' below depend on it.
                CodProdCombinato = cl.sqlScalar_str("SELECT PSCodRifPadreCombin FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")

                txtCodProdCombinato.Text = CodProdCombinato

                ' 11/02/2021
                txtIDProdComb.Text = cl.sqlScalar_str("SELECT IDProdComb FROM TabPshopProdCombinati WHERE CodProdCombinato = '" & Replace(CodProdCombinato, "'", "''") & "'")
                ' 11/02/2021
                txtDescrizCombinato.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabPshopProdCombinati WHERE CodProdCombinato = '" & Replace(CodProdCombinato, "'", "''") & "'")

            ' Uses the same row loop and NULL-to-0 rule as PopolaAttributi_Prestashop, so the last
            ' combination row wins.
            Case "Attributi"


                Dim ds As New DataSet
                ds = cl._DataSet("SELECT * FROM TabPshopCombinazioni WHERE IDArticolo = " & intIDArticolo & "", "TabPshopCombinazioni")

                For i = 0 To ds.Tables(0).Rows.Count - 1

                    If ds.Tables(0).Rows(i)("id_attribute_color") Is System.DBNull.Value Then
                        txtIDAttrColore.Text = 0
                    Else
                        txtIDAttrColore.Text = ds.Tables(0).Rows(i)("id_attribute_color")
                    End If

                    If ds.Tables(0).Rows(i)("id_attribute_group_color") Is System.DBNull.Value Then
                        txtIDAttGroupColor.Text = 0
                    Else
                        txtIDAttGroupColor.Text = ds.Tables(0).Rows(i)("id_attribute_group_color")
                    End If

                    If ds.Tables(0).Rows(i)("nameColor") Is System.DBNull.Value Then
                        txtAttrColore.Text = 0
                    Else
                        txtAttrColore.Text = ds.Tables(0).Rows(i)("nameColor")
                    End If

                    If ds.Tables(0).Rows(i)("id_attribute_size") Is System.DBNull.Value Then
                        txtIDAttrSize.Text = 0
                    Else
                        txtIDAttrSize.Text = ds.Tables(0).Rows(i)("id_attribute_size")
                    End If

                    If ds.Tables(0).Rows(i)("id_attribute_group_size") Is System.DBNull.Value Then
                        txtIDAttGroupSize.Text = 0
                    Else
                        txtIDAttGroupSize.Text = ds.Tables(0).Rows(i)("id_attribute_group_size")
                    End If

                    If ds.Tables(0).Rows(i)("nameSize") Is System.DBNull.Value Then
                        txtAttrSize.Text = 0
                    Else
                        txtAttrSize.Text = ds.Tables(0).Rows(i)("nameSize")
                    End If
                Next

            ' The category ID and name are read with two separate queries on the same ARTICOLI
            ' row.
            Case "Categoria"

                Dim _idCATEG As String

                _idCATEG = cl.sqlScalar_str("SELECT IDCategoriaECommerce FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txtIDCategEcommerce.Text = _idCATEG

                Dim _categ As String

                _categ = cl.sqlScalar_str("SELECT CategoriaEcommerce FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txtCategECommerce.Text = _categ

            ' The group ids and group names for colour and size are read back one column at a
            ' time.
            Case "GruppoAttributi"

                Dim _idAttributeGroupColor As String
                Dim _idAttributeGroupSize As String

                Dim _groupAttrColor As String
                Dim _groupAttrSize As String


                _idAttributeGroupColor = cl.sqlScalar_str("SELECT id_attribute_group_color FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txt_id_attribute_group_color.Text = _idAttributeGroupColor


                _idAttributeGroupSize = cl.sqlScalar_str("SELECT id_attribute_group_size FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txt_id_attribute_group_size.Text = _idAttributeGroupSize

                _groupAttrColor = cl.sqlScalar_str("SELECT nomeGroupAttribColor FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txtGruppoAttribColore.Text = _groupAttrColor

                _groupAttrSize = cl.sqlScalar_str("SELECT nomeGroupAttribSize FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & "")
                txtClasseAttribMisure.Text = _groupAttrSize

            Case Else


        End Select

    End Sub


    ''' <summary>
    ''' Apici is applied only to non-empty text. For empty text the variable stays Nothing,
    ''' Trim(Nothing) gives "", and the column is set to an empty string.
    ''' </summary>
    Private Sub txtNomeProdotto_LostFocus(sender As Object, e As EventArgs) Handles txtNomeProdotto.LostFocus

        Dim nomeProdotto As String

        ' 27/01/2021 - aggiunta funzione per togliere apostrofi e virgolette
        If Len2(txtNomeProdotto.Text) <> 0 Then nomeProdotto = Apici(txtNomeProdotto.Text)

        If intIDArticolo = 0 Then Exit Sub

        cl._sql_comando("UPDATE ARTICOLI SET NomeProdotto = '" & Trim(nomeProdotto) & "' WHERE IDArticolo = " & intIDArticolo & "", "")


    End Sub

    ''' <summary>
    ''' Follows the same rule as the product name: empty text stores an empty string, and any other
    ''' text passes through Apici first.
    ''' </summary>
    Private Sub txtDescrizioneBreve_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneBreve.LostFocus

        Dim DescrizioneBreve As String

        ' 27/01/2021 - aggiunta funzione per togliere apostrofi e virgolette
        If Len2(txtDescrizioneBreve.Text) <> 0 Then DescrizioneBreve = Apici(txtDescrizioneBreve.Text)


        If intIDArticolo = 0 Then Exit Sub

        cl._sql_comando("UPDATE ARTICOLI SET DescrizioneBreve = '" & Trim(DescrizioneBreve) & "' WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub

    Private Sub txtDescrizioneLunga_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneLunga.LostFocus

        Dim descrizioneLunga As String

        ' The article check comes before Apici here, so nothing is processed while no article is
        ' loaded.
        If intIDArticolo = 0 Then Exit Sub

        ' 27/01/2021 - aggiunta funzione per togliere apostrofi e virgolette
        If Len2(txtDescrizioneLunga.Text) <> 0 Then descrizioneLunga = Apici(txtDescrizioneLunga.Text)


        cl._sql_comando("UPDATE ARTICOLI SET DescrizioneLunga = '" & Trim(descrizioneLunga) & "' WHERE IDArticolo = " & intIDArticolo & "", "")

    End Sub


    Private Sub btnMOstraDatiAggiornati_Click(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' The timer is stopped only when TabPrestashop belongs to TabPanello and another tab becomes
    ''' selected. Selecting the Prestashop tab does not restart it here.
    ''' </summary>
    Private Sub TabPanello_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabPanello.SelectedIndexChanged

        ' 25/02/2021
        ' Se non sono più presente nel pannello Prestashop...

        If TabPanello.Contains(TabPrestashop) Then
            If TabPanello.SelectedTab IsNot TabPrestashop Then
                TimerVerAttributiInseriti.Stop()

            End If
        End If

    End Sub

    Private Sub btnViewSottoCat_Click(sender As Object, e As EventArgs) Handles btnViewSottoCat.Click

        Try

            ' Reset so that a value still 0 after the dialog means no subcategory was chosen.
            intElementoSel = 0

            DlgSottocategorie.ShowDialog()

            Dim _SottocatSel As Integer

            ' The current subcategory is saved, so that it can be restored if the dialog returns
            ' nothing.
            If Len2(cmbSottoCat.Text) = 0 Then
                _SottocatSel = 0
            Else
                _SottocatSel = cmbSottoCat.SelectedValue

            End If

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If _SottocatSel = 0 Then
                    cmbSottoCat.Text = Nothing
                Else
                    cmbSottoCat.SelectedValue = _SottocatSel
                End If

                Exit Sub
            End If

            ' The parent category is found first. PopolaSottocategoria then loads only that
            ' category's subcategories and clears the text, so the chosen value has to be set
            ' after it. For example, subcategory 7 under category 3 selects 3, loads its list,
            ' then selects 7.
            Dim _idCateGr As Integer = cl._sqlScalar_int("SELECT IDcategorie FROM SOTTOCATEGORIE WHERE IDSottoCategoria = " & intElementoSel & "", Nothing)

            cmbCat.SelectedValue = _idCateGr

            PopolaSottocategoria(_idCateGr)

            cmbSottoCat.SelectedValue = intElementoSel


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills the subcategory combo with the subcategories of one category, sorted by name. Any
    ''' error is swallowed and leaves the previous list in place.
    ''' </summary>
    Public Sub PopolaSottocategoria(intIdCateg As Integer)

        Try


            ' 16/02/2021
            Dim Sql_srt As String = "SELECT * FROM SOTTOCATEGORIE WHERE IDcategorie = " & intIdCateg & " order by SottoCategoria"


            ' A separate connection is opened and closed around Fill, with the table named
            ' SOTTOCATEGORIE in the DataSet.
            Dim Connessione As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            Dim adapter As SqlDataAdapter = New SqlDataAdapter(Sql_srt, Connessione)
            Dim ds As New DataSet()

            Connessione.Open()

            ' fill the DataSet 
            adapter.Fill(ds, "SOTTOCATEGORIE")
            Connessione.Close()


            cmbSottoCat.DataSource = ds.Tables("SOTTOCATEGORIE")

            cmbSottoCat.DisplayMember = "SottoCategoria"


            ' The value is IDSottoCategoria, and clearing the text leaves no subcategory selected
            ' until the caller sets SelectedValue.
            cmbSottoCat.ValueMember = "IDSottoCategoria"

            cmbSottoCat.Text = Nothing


        Catch ex As Exception

        End Try

    End Sub


End Class
