Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text

Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    '#############################################   ****************  PoupUm Casella di testo, Dettagli e check   *********************************************  '#######################################################
    Private Sub dgArticolo_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticolo.CellContentClick
        Try

            Dim cell As DataGridViewCell = dgArticolo.CurrentCell
            Dim rowIndex As Integer = cell.RowIndex

            Dim column As Integer
            Dim intIDArt As Integer
            ' ************************************************************  Seleziona * check box ***************************************************************
            column = cell.ColumnIndex
            If column = Me.nCol_seleziona Then
                If dgArticolo.Rows(rowIndex).Cells("seleziona").Value Is DBNull.Value Then
                    dgArticolo.Rows(rowIndex).Cells("seleziona").Value = True
                    'x popolare collection
                    intIDArt = dgArticolo.Item("IDArticolo", rowIndex).Value ' IDArt
                    Dim strIdNormaliz As String = Convert.ToString(intIDArt)
                    CollectionArtInDoc.Add(intIDArt, strIdNormaliz)
                    'colora riga
                    dgArticolo.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Yellow
                    'aggirna sul db
                    cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'True' WHERE IDArticolo = '" & intIDArt & "'", "")
                Else
                    If dgArticolo.Rows(rowIndex).Cells("seleziona").Value = True Then
                        dgArticolo.Rows(rowIndex).Cells("seleziona").Value = False
                        'x popolare collection
                        intIDArt = dgArticolo.Item("IDArticolo", rowIndex).Value
                        Dim strIdNormaliz As String
                        strIdNormaliz = Convert.ToString(intIDArt)
                        CollectionArtInDoc.Remove(strIdNormaliz)
                        'colora riga
                        dgArticolo.Rows(rowIndex).DefaultCellStyle.BackColor = Color.White
                        'aggirna sul db
                        cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'False' WHERE IDArticolo = '" & intIDArt & "'", "")
                    Else
                        dgArticolo.Rows(rowIndex).Cells("seleziona").Value = True
                        'x popolare collection
                        intIDArt = dgArticolo.Item("IDArticolo", rowIndex).Value ' IDArt
                        Dim strIdNormaliz As String = Convert.ToString(intIDArt)
                        CollectionArtInDoc.Add(intIDArt, strIdNormaliz)
                        'colora riga
                        dgArticolo.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Yellow
                        'aggirna sul db
                        cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'True' WHERE IDArticolo = '" & intIDArt & "'", "")
                    End If
                End If
            End If

            '##############################################   ****************  PoupUm Casella di testo, Dettagli e check   *********************************************  '#######################################################

            '############################################################################ Cambia colore riga selezionata #####################################################################
            If dgArticolo.Rows(rowIndex).Cells("Dettagli").ColumnIndex = column Then
                intIDArt = dgArticolo.Item("IDArticolo", rowIndex).Value 'intidarticolo

                dgArticolo.Rows(rowIndex).DefaultCellStyle.BackColor = Color.White

                If intIDArt = Nothing Then Exit Sub
                AperturaForm.visInfoDettArticolo(intIDArt, 0)
            End If
            '############################################################################ Cambia colore riga selezionata #####################################################################

            '###########################################################################   APRO FINESTRA MOV MAGAZZINO #####################
            If dgArticolo.Rows(rowIndex).Cells("colVisMovArticolo").ColumnIndex = column Then

                intIDArt = dgArticolo.Item("IDArticolo", rowIndex).Value
                If intIDArt > 0 Then
                    Dim BolArtIsHere As Boolean = False
                    If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True And chkArtBackup.Checked = True Then
                        BolArtIsHere = True
                    End If

                    Dim frm As New MovimPerMag(intIDArt, BolArtIsHere)
                    frm.Owner = Me
                    frm.ShowDialog()
                End If
            End If
            txtArtSelezionati.Text = CollectionArtInDoc.Count
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub dgArticolo_CellContentClick" & vbNewLine & ex.Message)
        End Try
    End Sub


    '############################################################  Verifica se l'articolo è stato gia selezionato   #########################################################
    Public Function NumerIDArt(intIDArt As Integer) As Integer
        Dim intIDRow As Integer

        Dim i As Integer = 0
        Do While i <> dgArticolo.RowCount
            'recupera id articolo riga
            If dgArticolo.Rows(i).Cells("IDArticolo").Value = intIDArt Then
                intIDRow = i
            End If
            i = i + 1
        Loop
        Return intIDRow
    End Function

    '############################################################  Verifica se l'articolo è stato gia selezionato   #########################################################


    Public Sub ImpostaSelezionaFalse()
        Dim intRow As Integer
        If dgArticolo.RowCount = 0 Then Exit Sub
        dgArticolo.Rows(0).Cells("seleziona").Value = False
        For intRow = 0 To dgArticolo.RowCount - 1
            dgArticolo.Item("seleziona", intRow).Value = False
        Next
    End Sub
    Public Sub VerificaSelezioneRiga()
        Dim intIDRow As Integer
        Dim intIDArt As Integer
        Dim bolSelez As Boolean

        If dgArticolo.RowCount = 0 Then Exit Sub
        intIDRow = dgArticolo.CurrentCell.RowIndex
        intIDArt = dgArticolo.Item("IDArticolo", 0).Value
        bolSelez = verificaTrueRiga(intIDArt)
        If bolSelez = True Then
            dgArticolo.Rows(0).Cells("seleziona").Value = True
        Else
            dgArticolo.Rows(0).Cells("seleziona").Value = False
        End If
    End Sub

    Public Function verificaTrueRiga(intIDArt As Integer) As Boolean

        For Each r In CollectionArtInDoc
            If r = intIDArt Then ' cerco se l'articolo è nella collecion e lo setto a TRUE
                Return True
            End If
        Next
        Return False ' se va fuori ed esce senza averlo trovato, lo restisuisco falso
    End Function


    Public Sub FormattaDGArticoli()
        'conserva i decimali nella griglia
        dgArticolo.Columns(10).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz) ' Converto decimali in lettere
        dgArticolo.Columns(11).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz)
        dgArticolo.Columns(12).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz)
    End Sub

    Private Sub lnkAggiornaListini_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiornaListini.LinkClicked

        If CollectionArtInDoc.Count = 0 Then
            MsgBox("Selezionare gli articoli cliccando sugli appositi check." & vbNewLine & "Oppure: " & vbNewLine & vbNewLine & "Cliccare su 'Seleziona' per impostare il segno di spunta solo sui prodotti selezionati in giallo con il mouse" & vbNewLine & vbNewLine & "Cliccare su 'Seleziona tutti' per selezionare / deselezionare i prodotto per le varie operazione", MsgBoxStyle.Information, "Nessun Articolo selezionato")
            Exit Sub
        End If

        AggiornaListini(0)
    End Sub

    Public Sub AggiornaListini(Optional intIDArt As Integer = 0)
        Dim frmform As New FrmAggiornaListini
        frmform.Owner = Me

        frmform.InizializzaForm(CollectionArtInDoc, intIDArt)

        frmform.ShowDialog()
    End Sub


    Private Sub chkMostraPrezziListino_Click(sender As Object, e As EventArgs) Handles chkMostraPrezziListino.Click
        _Nascondi_MostraColonnaPrzListino()

        FiltraRecord()
    End Sub

    Private Sub _Nascondi_MostraColonnaPrzListino()
        If chkMostraPrezziListino.Checked Then
            _bitMostraPrezziListini = True

            dgArticolo.Columns("PrezzoListino").Visible = True
            dgArticolo.Columns("PrezzoListinoIvato").Visible = True
            cmbListino.Enabled = True
        Else
            _bitMostraPrezziListini = False
            dgArticolo.Columns("PrezzoListino").Visible = False
            dgArticolo.Columns("PrezzoListinoIvato").Visible = False
            cmbListino.Enabled = False
        End If
    End Sub


    ' ###################################    ***************************************  RICERCA / FILTRA RECORD    *************************    #############################################

    Public Sub FiltraRecord()
        Dim myStringBuilder As New System.Text.StringBuilder

        If Len2(txtCercaXNominativo.Text) = 0 Then
            txtIDFornitore.Text = 0
        Else
            txtIDFornitore.Text = Convert.ToInt32(txtIDFornitore.Text)
        End If

        If Len2(cmbCategoria.Text) = 0 Then
            txtIDCategoria.Text = 0
        Else
            txtIDCategoria.Text = Convert.ToInt32(cmbCategoria.SelectedValue)
        End If

        Dim strSql As String
        Dim strCondArtSost As String
        Dim strCaricatoNascosto As String
        Dim strScaricatoNascosto As String
        Dim strInArrivo As String
        Dim strImpegnata As String

        Dim IDTipologiaArticolo As Integer = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))
        If cmbTipologiaArticolo.Text <> "Visualizza Tutti" Then
            myStringBuilder.Append(" AND A.IDTipologiaArticolo = '" & IDTipologiaArticolo & "'")
        End If

        If txtDescrizione.Text <> "Ricerca..." And txtDescrizione.ForeColor = Color.Black Then
            If Trim(txtDescrizione.Text) <> String.Empty Then
                If opzCheiniziaPerDescr.Checked Then
                    myStringBuilder.Append(" AND A.Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%'")
                Else
                    myStringBuilder.Append(" AND A.Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%'")
                End If
            End If
        End If

        If Trim(cmbMarca.Text) <> String.Empty Then
            myStringBuilder.Append(" AND A.Marca = '" & Trim(Apici(cmbMarca.Text)) & "'")
        End If

        If Trim(txtBarcode.Text) <> String.Empty Then
            Dim intIDArtBarc As Integer = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text)) '  verifica se è presente su barcode collegati
            If intIDArtBarc <> 0 Then
                myStringBuilder.Append(" AND A.IDArticolo = '" & intIDArtBarc & "'")
            Else
                If opzCheIniziaPerBarcode.Checked Then
                    myStringBuilder.Append(" AND A.Barcode LIKE '" & Trim(Apici(txtBarcode.Text)) & "%'")
                Else
                    myStringBuilder.Append(" AND A.Barcode LIKE '%" & Trim(Apici(txtBarcode.Text)) & "%'")
                End If
            End If
        End If

        If Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
            myStringBuilder.Append(" AND A.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
        End If

        If Len2(txtCercaXNominativo.Text) <> 0 And txtIDFornitore.Text <> "0" Then
            myStringBuilder.Append(" AND A.IDAnagraficaFornitore = '" & Trim(txtIDFornitore.Text) & "'")
        End If

        If opzVisAssemblati.Checked = True Then
            Dim bolVisual As Boolean = True
            myStringBuilder.Append(" AND A.Assemblato = '" & bolVisual & "'")
        End If

        If chkProdottiECommerce.Checked = True Then
            Dim bolVisual As Boolean = True
            myStringBuilder.Append(" AND A.PsECommerce = '" & bolVisual & "'")
        End If

        If chkArticoliContrassegnato.Checked = True Then
            Dim bolVisual As Boolean = True
            myStringBuilder.Append(" AND A.Contrassegna = '" & bolVisual & "'")
        End If


        'SCHERMATA DETTAGLIO


        Dim myStringBuilderDett As New System.Text.StringBuilder
        'CODICE ARTICOLO
        If txtCodArticolo.Text <> "Ricerca..." And txtCodArticolo.ForeColor = Color.Black Then
            If Trim(txtCodArticolo.Text) <> String.Empty Then
                If opzCheIniziaPerCodArt.Checked Then
                    myStringBuilderDett.Append(" AND A.CodiceArticolo LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'")
                    strCondArtSost = " OR (A.CodiceArtSostituito LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'"
                ElseIf opzCheContieneCodArt.Checked Then
                    myStringBuilderDett.Append(" AND A.CodiceArticolo LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%'")
                    strCondArtSost = " OR (A.CodiceArtSostituito LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%'"
                ElseIf opzUgualeACodArt.Checked Then
                    myStringBuilderDett.Append(" AND A.CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "'")
                    strCondArtSost = " OR (A.CodiceArtSostituito = '" & Trim(Apici(txtCodArticolo.Text)) & "'"
                End If
            End If
        End If
        ' els tranne se c'è il filtro includi article archiviati
        If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True Then
            If chkArtBackup.Checked = True Then
                Dim bolVisual As Boolean = True
                myStringBuilder.Append(" AND A.colBACK = '" & bolVisual & "'")
            Else
                Dim bolVisual As Boolean = False
                myStringBuilder.Append(" AND (A.colBACK = '" & bolVisual & "' OR A.colBACK IS NULL) ")
            End If
        ElseIf _Serv_Backup_Active = True And _Drive_Backup_IsGone = False Then 'ESCLUDE I BACKUP ALTRIMENTI SE SERVER CONNESSO E DRIVE STORICO NO, VISUALIZZA TUTTO
            Dim bolVisual As Boolean = True
            myStringBuilder.Append(" AND (A.colBACK <> '" & bolVisual & "' OR A.colBACK IS NULL) ")

        End If
        If Len(strCondArtSost) > 0 Then strCondArtSost &= myStringBuilder.ToString.Substring(0) & ")"

        ' ###################################   ***************************************  RICERCA / FILTRA RECORD RISOLUZIONE PER CONTEGGIO CAMPI ARRIVO IMPEGNO  ECC  -*****************************
        'verifichiamo le colonne nascoste senno iniziamo dagli anni 90
        Dim strElabApp As String = "dgArticolo"
        Dim intIDTipDoc As Integer = 106

        If chkArtBackup.Checked = False Then
            AggiornaPosizioneColonne("dgArticolo")

            Try 'nel caso che non esista ancora il file
                If File.Exists(pathCartellaConfig() & "\Colonne.xml") Then

                    Dim doc As New Xml.XmlDocument
                    doc.Load(pathCartellaConfig() & "\Colonne.xml")
                    Dim n As Xml.XmlNode
                    Dim bolCaricato As Boolean
                    n = doc.SelectSingleNode("/ColonneDg/" & strElabApp & "[@IDTipoDoc='" & intIDTipDoc & "' and @Col='col_qtaAcquistata']")

                    If n Is Nothing Then
                        bolCaricato = False
                    Else
                        bolCaricato = CBool(n.ChildNodes.Item(4).InnerText.Trim)
                    End If

                    If bolCaricato = True Then
                        strCaricatoNascosto = " (Select SUM(Caricato) AS Caricato " &
                                "   FROM MovimentazioneArticoli " &
                                "   WHERE (A.IDArticolo = IDArticolo) AND (TipologiaConto = N'Ricavo' OR " &
                                "   TipologiaConto = N'Passività' OR " &
                                "   TipologiaConto = N'Costo' OR " &
                                "   TipologiaConto = N'Passività' OR " &
                                "   TipologiaConto = N'Attività') AND (TipoMovimento = N'CARICO')) as QtaAcquistata, "
                    End If

                    '############################################   E' STATO ACQUISTATO   *****************


                    n = doc.SelectSingleNode("/ColonneDg/" & strElabApp & "[@IDTipoDoc='" & intIDTipDoc & "' and @Col='col_qta_inArrivo']")
                    Dim bolInArrivo As Boolean ' Movimenti per DATA in ARRIVO
                    If n Is Nothing Then
                        bolInArrivo = False
                    Else
                        bolInArrivo = CBool(n.ChildNodes.Item(4).InnerText.Trim)
                    End If
                    If bolInArrivo = True Then
                        strInArrivo = " (SELECT SUM(QtaDaConsegnare) AS Qtà " &
                                                " FROM TabDocumenti_Dettaglio " &
                                                " GROUP BY IDTipoDocumento, IDTipoDocumento, IDarticolo " &
                                                "  HAVING (A.IDArticolo = IDArticolo) AND (IDTipoDocumento = 4)) as QtainArrivo, " ' come 4 nelle  os 
                    End If

                    ' ###################################   ***************************************  RICERCA / FILTRA RECORD RISOLUZIONE PER CONTEGGIO CAMPI ARRIVO IMPEGNO  ECC  -*****************************
                    n = doc.SelectSingleNode("/ColonneDg/" & strElabApp & "[@IDTipoDoc='" & intIDTipDoc & "' and @Col='col_qtaImpegnata']")
                    Dim bolImpegnata As Boolean
                    If n Is Nothing Then
                        bolImpegnata = False
                    Else
                        bolImpegnata = CBool(n.ChildNodes.Item(4).InnerText.Trim)
                    End If

                    If bolImpegnata = True Then
                        strImpegnata = " (SELECT SUM(QtaDaConsegnare) AS Qtà " &
                                                " FROM TabDocumenti_Dettaglio " &
                                                " GROUP BY IDTipoDocumento, IDTipoDocumento, IDarticolo " &
                                                "  HAVING (A.IDArticolo = IDArticolo) AND (IDTipoDocumento = 5)) as QtaImpegnata, " ' come 5 nelle  os 
                    End If

                    '############################################   VENDUTO  *****************
                    n = doc.SelectSingleNode("/ColonneDg/" & strElabApp & "[@IDTipoDoc='" & intIDTipDoc & "' and @Col='col_qtaVenduta']")
                    Dim bolVenduta As Boolean
                    If n Is Nothing Then
                        bolVenduta = False
                    Else
                        bolVenduta = CBool(n.ChildNodes.Item(4).InnerText.Trim)
                    End If
                    If bolVenduta = True Then
                        strScaricatoNascosto = " (Select SUM(Scaricato) AS Scaricato " &
                                "   FROM MovimentazioneArticoli " &
                                "   WHERE (A.IDArticolo = IDArticolo) AND (TipologiaConto = N'Ricavo' OR " &
                                "   TipologiaConto = N'Passività' OR " &
                                "   TipologiaConto = N'Costo' OR " &
                                "   TipologiaConto = N'Passività' OR " &
                                "   TipologiaConto = N'Attività') AND (TipoMovimento = N'SCARICO')) as QtaVenduta, "
                    End If


                    '  campi che potrei prendere con conteggio dalla tabella movimenti in base al alogica acquisito / venduto / in arrivo / impegnato

                Else ' manca il file di configurazioe e me lo dimentico di azzerare le colonne
                    dgArticolo.Columns("col_qtaAcquistata").Visible = False
                    dgArticolo.Columns("col_qtaVenduta").Visible = False
                    dgArticolo.Columns("col_qtaImpegnata").Visible = False
                    dgArticolo.Columns("col_qta_inArrivo").Visible = False
                End If
            Catch ex As Exception
                dgArticolo.Columns("col_qtaAcquistata").Visible = False
                dgArticolo.Columns("col_qtaVenduta").Visible = False
                dgArticolo.Columns("col_qtaImpegnata").Visible = False
                dgArticolo.Columns("col_qta_inArrivo").Visible = False
            End Try
            ' ###################################  **************************** ###################################################### *****************************
        Else ' Archiviati disabilita le colonne qta in atto ( partono dagli anni 90) e appesantirebbero il caricamento
            dgArticolo.Columns("col_qtaAcquistata").Visible = False
            dgArticolo.Columns("col_qtaVenduta").Visible = False
            dgArticolo.Columns("col_qtaImpegnata").Visible = False
            dgArticolo.Columns("col_qta_inArrivo").Visible = False
        End If

        strCondizWhereFiltrati = Trim(myStringBuilder.ToString.Substring(0))


        If chkAttivaPaginazione.Checked = False Then
            If _bitMostraPrezziListini = False Then
                strSql = "SELECT A.IDArticolo, A.CodiceArticolo, A.Marca, A.IDcategorie, CATEGORIE.categoria, SOTTOCATEGORIE.SottoCategoria," &
            " A.Descrizione, A.UM, A.PrezzoFornitore, A.PrezzoFornitoreIvato, A.IDCodiceIva, A.IDAnagraficaFornitore," &
            " A.NoteArticolo, A.PsECommerce, A.UltimoFornitore, A.Barcode, A.Assemblato, A." & _nomeCol &
            ", A.QtàMinima, A.Provvigione, A.QtàDisponibile, A.CostoMedio, A.CodiceArtSostituito, A.IDTipologiaArticolo," &
            " A.AliquotaIva, " & strCaricatoNascosto & strScaricatoNascosto & strInArrivo & strImpegnata &
            "A.Finitura, A.CodFinitura, A.Misure, A.Sc1Art, A.Sc2Art, A.Sc3Art, A.Sc4Art, A.Sc5Art, A.CodiceFornitore" &
            " FROM ARTICOLI A" &
            " LEFT OUTER JOIN SOTTOCATEGORIE ON A.IDSottocategoria = SOTTOCATEGORIE.IDSottoCategoria" &
            " LEFT OUTER JOIN CATEGORIE ON A.IDcategorie = CATEGORIE.IDcategorie" &
            " WHERE 1=1 " & myStringBuilder.ToString.Substring(0) & myStringBuilderDett.ToString.Substring(0) & strCondArtSost &
            " ORDER BY A.Descrizione"
            Else
                Dim intIDListino As Integer = cmbListino.SelectedValue
                strSql = "SELECT A.IDArticolo, A.CodiceArticolo, A.Marca, A.IDcategorie, CATEGORIE.categoria, SOTTOCATEGORIE.SottoCategoria," &
               " A.Descrizione, A.UM, A.PrezzoFornitore, A.PrezzoFornitoreIvato, A.IDCodiceIva, A.IDAnagraficaFornitore," &
               " A.NoteArticolo, A.PsECommerce, A.UltimoFornitore, A.Barcode, A.Assemblato, A." & _nomeCol &
               ", A.QtàMinima, A.Provvigione, A.QtàDisponibile, A.CostoMedio, A.CodiceArtSostituito, A.IDTipologiaArticolo," &
               " A.AliquotaIva, " & strCaricatoNascosto & strScaricatoNascosto & strInArrivo & strImpegnata &
               "A.Finitura, A.CodFinitura, A.Misure, A.Sc1Art, A.Sc2Art, A.Sc3Art, A.Sc4Art, A.Sc5Art, A.CodiceFornitore," &
               " TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, TabListiniPrezzi.IDListino" &
               " FROM ARTICOLI A" &
               " LEFT OUTER JOIN SOTTOCATEGORIE ON A.IDSottocategoria = SOTTOCATEGORIE.IDSottoCategoria" &
               " LEFT OUTER JOIN TabListiniPrezzi ON A.IDArticolo = TabListiniPrezzi.IDArticolo" &
               " LEFT OUTER JOIN CATEGORIE ON A.IDcategorie =CATEGORIE.IDcategorie" &
               " WHERE 1=1 AND (TabListiniPrezzi.IDListino = '" & intIDListino & "') AND (1=1 " & myStringBuilder.ToString.Substring(0) & myStringBuilderDett.ToString.Substring(0) & strCondArtSost & ")" &
               " ORDER BY A.Descrizione"
            End If
        Else

            Dim startRecord As Integer = CType((lblPageStart.Text * 100) - 100 + 1, Int32) ' Integer = (innerQny * 100) - 99
            Dim endRecord As Integer = CType((lblPageStart.Text * 100), Int32) ' Integer = innerQny * 100

            If _bitMostraPrezziListini = False Then
                strSql = "WITH Results_CTE AS
                (
                    SELECT A.*, CATEGORIE.categoria, SOTTOCATEGORIE.SottoCategoria," & strCaricatoNascosto & strScaricatoNascosto & strInArrivo & strImpegnata & " ROW_NUMBER() OVER (ORDER BY A.Descrizione) AS RowNum
                    FROM ARTICOLI A
                    LEFT OUTER JOIN SOTTOCATEGORIE ON A.IDSottocategoria = SOTTOCATEGORIE.IDSottoCategoria
                    LEFT OUTER JOIN CATEGORIE ON A.IDcategorie = CATEGORIE.IDcategorie            
                    WHERE A.IDArticolo > 0 " & myStringBuilder.ToString.Substring(0) & myStringBuilderDett.ToString.Substring(0) & strCondArtSost & " )

                    SELECT *
                    FROM Results_CTE
                    WHERE RowNum BETWEEN " & startRecord & " AND " & endRecord & " 
                    ORDER BY RowNum
                    "
            Else
                Dim intIDListino As Integer = cmbListino.SelectedValue
                strSql = "WITH Results_CTE AS
                (
                    SELECT A.*, CATEGORIE.categoria, SOTTOCATEGORIE.SottoCategoria, TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, TabListiniPrezzi.IDListino, " & strCaricatoNascosto & strScaricatoNascosto & strInArrivo & strImpegnata & " ROW_NUMBER() OVER (ORDER BY A.Descrizione) AS RowNum
                    FROM ARTICOLI A
                    LEFT OUTER JOIN SOTTOCATEGORIE ON A.IDSottocategoria = SOTTOCATEGORIE.IDSottoCategoria
                    LEFT OUTER JOIN CATEGORIE ON A.IDcategorie = CATEGORIE.IDcategorie
                    LEFT OUTER JOIN  TabListiniPrezzi ON A.IDArticolo = TabListiniPrezzi.IDArticolo 
                    WHERE A.IDArticolo > 0 AND TabListiniPrezzi.IDListino = '" & intIDListino & "' AND (1=1 " & myStringBuilder.ToString.Substring(0) & myStringBuilderDett.ToString.Substring(0) & strCondArtSost & ") )

                    SELECT *
                    FROM Results_CTE
                     WHERE RowNum BETWEEN " & startRecord & " AND " & endRecord & " 
                    ORDER BY RowNum
                    "
            End If
        End If
        ' definitiva
        _Nascondi_MostraColonnaPrzListino()

        Dim stringDettaglio2 As String = myStringBuilder.ToString.Substring(0)
        Dim stringDettaglio As String = myStringBuilderDett.ToString.Substring(0)

        LoadData(strSql, stringDettaglio2, stringDettaglio)

        strStringaSQL = strSql 'RECUPERA TABELLA

        '################################# MOSTRA VALORI TOTALI DETTAGLIO (GIACENZA ARTICOLI NEL DETTAGLIO)
        txtGiacTotaleArt.Text = FormatNumber(contaGiacenzaArt().ToString, 2) 'conta giac per prodotto
    End Sub

    Private Sub _CalcQtaEValoreMagazzino()
        Dim decQtaDisp As Decimal = 0
        Dim decPrzFornit As Decimal = 0
        Dim decValoreMag As Decimal = 0

        For Each row As DataRow In _DTArticoli.Rows

            Dim decQtaDisp1 As Decimal = 0
            Dim decPrzFornit1 As Decimal = 0

            If Not IsDBNull(row("QtàDisponibile")) Then
                Decimal.TryParse(row("QtàDisponibile").ToString, decQtaDisp1)
            End If

            If Not IsDBNull(row("PrezzoFornitore")) Then
                Decimal.TryParse(row("PrezzoFornitore").ToString, decPrzFornit1)
            End If

            decQtaDisp += decQtaDisp1
            decPrzFornit += decPrzFornit1
            decValoreMag += decQtaDisp1 * decPrzFornit1

        Next

        txtTotQtaDisponibile.Text = FormatNumber(decQtaDisp, 2)
        txtTotValoreTotale.Text = Format(decValoreMag, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
    End Sub
    Private Sub CountRows(ByVal sql As String, ByVal connString As String)
        Dim total As Integer = cl._sqlScalar_int(sql, connString)
        ' Assign Total Page To Pagecount Variable As Integer        
        pageRows = Math.Ceiling(total / 100)
        lblTotRows.Text = pageRows
    End Sub

    Public Function ContaNumeroRecord() As Integer
        Dim totalRecord As Integer = 0
        Dim strSQL As String
        strSQL = "SELECT COUNT(*) AS articoli FROM ARTICOLI "
        Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim comando As New SqlCommand(strSQL, conn)
            Try
                conn.Open()
                totalRecord = Convert.ToInt32(comando.ExecuteScalar())
                Return totalRecord
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using
        Return totalRecord
    End Function

End Class
