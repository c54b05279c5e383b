Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form



    'FLAG CHE INDICA IL PASSAGGIO DEL CURSORE IN UNA CELLA PER LA MODIFICA - SERVE A DISATTIVARE L'EVENTO Sql_BD_CHANGE DI UNA CELLA
    'DE.....(UTILIZZATO AD ES IN CMBCELL_selectedindexchange).

    Dim intIDDocumento As Integer

    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If dgDettagli Is Nothing OrElse dgDettagli.Rows.Count = 0 Then Return
            If dgDettagli.Rows(e.RowIndex).IsNewRow Then Return

            Dim nColumn As Integer = e.ColumnIndex
            Dim nRow As Integer = e.RowIndex

            ' ==============================================================================================================
            ' HELPERS ROBUSTI per valori nulli / DBNull
            ' ==============================================================================================================
            Dim StrConv As Func(Of Object, String) =
                Function(valore As Object) As String
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                    Return Convert.ToString(valore).Trim()
                End Function

            Dim IntConv As Func(Of Object, Integer) =
                Function(valore As Object) As Integer
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                    Try
                        Return Convert.ToInt32(valore)
                    Catch
                        Return 0
                    End Try
                End Function

            Dim DecConv As Func(Of Object, Decimal) =
                Function(valore As Object) As Decimal
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0D
                    Try
                        Return Convert.ToDecimal(valore, System.Globalization.CultureInfo.CurrentCulture)
                    Catch
                        Return 0D
                    End Try
                End Function

            Dim FloatConv As Func(Of Object, Single) =
                Function(valore As Object) As Single
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0.0F
                    Try
                        Return Convert.ToSingle(valore, System.Globalization.CultureInfo.CurrentCulture)
                    Catch
                        Return 0.0F
                    End Try
                End Function

            Dim bolConv As Func(Of Object, Boolean) =
                Function(valore As Object) As Boolean
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return False
                    Try
                        Return Convert.ToBoolean(valore)
                    Catch
                        Return False
                    End Try
                End Function

            Dim frecDateOnly As Func(Of Object, Date?) =
                Function(valore As Object) As Date?
                    If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

                    If TypeOf valore Is Date Then
                        Dim d As Date = CDate(valore)
                        If d.Year < 1753 Then Return Nothing
                        Return d.Date
                    End If

                    Dim s As String = Convert.ToString(valore).Trim()
                    If s = "" OrElse s = "  /  /" OrElse s = "/  /" Then Return Nothing

                    Dim formati() As String = {
                        "dd/MM/yyyy", "d/M/yyyy",
                        "dd-MM-yyyy", "d-M-yyyy",
                        "yyyy-MM-dd", "yyyyMMdd"}

                    Dim data As Date
                    Dim it As System.Globalization.CultureInfo = System.Globalization.CultureInfo.GetCultureInfo("it-IT")

                    If Date.TryParseExact(s, formati, it, System.Globalization.DateTimeStyles.None, data) Then
                        If data.Year < 1753 Then Return Nothing
                        Return data.Date
                    End If

                    If Date.TryParse(s, data) Then
                        If data.Year < 1753 Then Return Nothing
                        Return data.Date
                    End If

                    Return Nothing
                End Function

            ' ==============================================================================================================
            ' INIZIO LOGICA ORIGINALE DI dgDettagli_CellDoubleClick
            ' ==============================================================================================================
            Dim col_ModArticolo As Integer =
ModuloFunzioniVarie2.FnumCol(dgDettagli, "col_ModArticolo")

            ' EVENTO DOPPIO CLICK SULLA COLONNA "MODIFICA ARTICOLO" IN UNA RIGA Dettagli GIà INSERITA A DOCUMENTO
            Dim ID_Art As Integer = 0
            Dim intIDtipolog As Integer = 0
            Dim intTipoDoc As Integer = 0
            Dim intMagazzino As Integer = 0

            ' 1) TIPOLOGIA ARTICOLO: USO IntConv
            intIDtipolog = IntConv.Invoke(dgDettagli.Item(ncol_IDTipologiaArt, nRow).Value)

            If nColumn = col_ModArticolo Then
                ID_Art = IntConv.Invoke(dgDettagli.Item(nCol_IDarticolo, nRow).Value)

                ' 1.1) se c'è un articolo e non è di tipo servizio (99)
                If ID_Art <> 0 AndAlso intIDtipolog <> 99 Then
                    ' **Inizialiszazione form Articolo
                    Dim idxriga_selezionata As Integer = nRow

                    If VariabiliGlobali.cl._sqlScalar_int(
                "SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = " & ID_Art, Nothing) > 0 Then

                        If Mod_SQL_UTENTI.verificaPrivilegi(3, VariabiliGlobali.intIDUtenteConnesso) = False Then Exit Sub

                        Dim DlgArticolo As New Form_Articoli With {
                    .Text = "Anagrafica Articoli - " & My.Application.Info.Title,
                    .Owner = Me,
                    .AttivaFiltroInCmb = 0
                }
                        DlgArticolo.PopolaComboBox()
                        DlgArticolo.AttivaFiltroInCmb = 1
                        DlgArticolo.ImpostazioniInizialiMagazzino(ID_Art)
                        DlgArticolo.FIltraArticolo(ID_Art)
                        DlgArticolo.MOdalitaMOdificaInDocumento()
                        DlgArticolo.ShowDialog()

                        bitmodificaInRiga = False
                    Else
                        MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
                        Exit Sub
                    End If

                    If idxriga_selezionata >= 0 AndAlso idxriga_selezionata < dgDettagli.Rows.Count Then
                        If dgDettagli.Rows.Count > 0 Then
                            dgDettagli.Rows(0).Selected = False
                        End If
                        dgDettagli.Rows(idxriga_selezionata).Selected = True
                    End If

                End If

                ' 1.2) SE L'ARTICOLO è A ZERO
                If ID_Art = 0 AndAlso intIDtipolog = 5 Then
                    ' Se v'è un fornitore, ovvero è una riga servizio da modificare
                    Dim intIDFornServizio As Integer = 0
                    Dim strFornServizio As String = ""
                    Dim valImportoCompenso As Decimal = 0D
                    Dim valImporto As Decimal = 0D
                    intIDFornServizio = IntConv.Invoke(dgDettagli.Item("IdFornRiferimento", nRow).Value)
                    strFornServizio = StrConv.Invoke(dgDettagli.Item("NomeFornitoreRif", nRow).Value)

                    ' CARICO I VALORI DEL SERVIZIO NELLE VARIABILI
                    valImportoCompenso = DecConv.Invoke(dgDettagli.Item("col_ImportoCompenso", nRow).Value)
                    valImporto = DecConv.Invoke(dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value)

                    Dim Dialog_Modifica_Servizi As New frmModServizi With {
                .Owner = Me,
                ._numRIga = nRow,
                .strDescrizione = StrConv.Invoke(dgDettagli.Item(nCol_Descrizione, nRow).Value),
                .strUM = StrConv.Invoke(dgDettagli.Item(nCol_UnitàM, nRow).Value),
                .strFornitoreServizio = strFornServizio,
                .intIDFornitoreServizio = intIDFornServizio,
                .intIDTipoCOnto = IntConv.Invoke(dgDettagli.Item(nCol_IDTipoConto, nRow).Value),
                .intIDCOdIva = IntConv.Invoke(dgDettagli.Item(nCol_IDCodIva, nRow).Value),
                .valImporto = valImporto,
                .valCOmpenso = valImportoCompenso,
                .bitSaldato = bolConv.Invoke(dgDettagli.Item("col_CompSaldato", nRow).Value)
            }
                    Dialog_Modifica_Servizi.ShowDialog()
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "MODIFICA LISTINO"
            If nColumn = ncol_ModListino AndAlso dgDettagli.Rows(nRow).Cells.Item("ModListino").Selected = True Then
                Dim intIDCodIvaListino As Integer = 0

                ' PRENDE L'ID DELL'ARTICOLO
                ID_Art = IntConv.Invoke(dgDettagli.Item(nCol_IDarticolo, nRow).Value)
                ' PRENDE L'ID DEL CODICE IVA
                intIDCodIvaListino = IntConv.Invoke(dgDettagli.Item(nCol_IDCodIva, nRow).Value)

                dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                If ID_Art <> 0 Then
                    Dim DlgPrzListino As New frmModListini With {
                .Owner = Me
            }
                    DlgPrzListino.Inizializza(Me, ID_Art, intIDCodIvaListino, nRow)
                    DlgPrzListino.ShowDialog()
                Else
                    Exit Sub
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "SERIALE/LOTTO"
            If nColumn = ncol_SerialeLotto Then
                Dim sngQuantità As Single = 0
                ID_Art = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDarticolo).Value)
                intIDtipolog = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(ncol_IDTipologiaArt).Value)
                intTipoDoc = intTipoDocumento
                intMagazzino = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item("colIDMagazzino").Value)
                sngQuantità = FloatConv.Invoke(dgDettagli.Rows(nRow).Cells.Item("Quantità").Value)

                If intIDtipolog = 2 OrElse intIDtipolog = 3 Then
                    Dim dlgseriale As New Form_CaricaSerialiLotti With {
                .Owner = Me,
                .intID_Art = ID_Art,
                .intID_TipoDoc = intTipoDoc,
                .intID_TipologiaArt = intIDtipolog
            }

                    dlgseriale.InizializzaForm(intMagazzino, sngQuantità, Me, intIDDocumento)
                    dlgseriale.IdentificaRigaDatagrid(nRow)
                    dlgseriale.ShowDialog()
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "ALIQUOTA IVA"
            If nColumn = nCol_AliquotaIVA AndAlso dgDettagli.Rows(nRow).Cells.Item("AliquotaIVA").Selected = True Then
                Dim intCodIVA As Integer = 0
                intCodIVA = IntConv.Invoke(dgDettagli.Item(nCol_IDCodIva, nRow).Value)

                dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                ' APERTURA FORM MOdifica Aliquota IVA
                Dim DlgModAliquote As New frmModAliquote With {
            .Owner = Me
        }
                DlgModAliquote.Inizializza(Me, intCodIVA, nRow)
                DlgModAliquote.ShowDialog()
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "STORICO PREZZI"
            If nColumn = nCol_StoricoPrz Then
                Dim intIDFornitore As Integer = 0
                ID_Art = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDarticolo).Value)
                If ID_Art = 0 Then
                    Exit Sub
                End If

                If VerificaLunghezzaNulla.Len2(txtIDAnagrafica.Text) = 0 Then
                    Exit Sub
                Else
                    intIDFornitore = Convert.ToInt32(txtIDAnagrafica.Text)
                End If

                Dim DlgStoricoPrz As New frmStoricoPrzApplicati With {
            .Owner = Me
        }
                DlgStoricoPrz.Inizializza(Me, ID_Art, intIDFornitore, nRow, intTipoDocumento)
                DlgStoricoPrz.ShowDialog()
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "CENTRO DI COSTO"
            If nColumn = ncol_CentroDiCosto AndAlso dgDettagli.Rows(nRow).Cells.Item("CentroDiCosto").Selected = True Then
                Dim intCenCos As Integer = 0
                intCenCos = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(ncol_IDCentroDiCosto).Value)
                ID_Art = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDarticolo).Value)
                intIDtipolog = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(ncol_IDTipologiaArt).Value)

                dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                If intIDtipolog <> 99 Then
                    Dim DlgModCentroCosto As New frmModCntCosto With {
                .Owner = Me
            }
                    DlgModCentroCosto.Inizializza(Me, intCenCos, nRow)
                    DlgModCentroCosto.ShowDialog()
                Else
                    Exit Sub
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "Tipo Conto" (ad esempio per i Crediti/Debiti verso banche e per i Ricavi/COsti generici)
            If nColumn = ncol_TipoConto AndAlso dgDettagli.Rows(nRow).Cells.Item("colTipoConto").Selected = True Then
                Dim intIDTipoConto As Integer = 0
                intIDTipoConto = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDTipoConto).Value)

                dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                If intIDTipoConto = 0 Then Exit Sub

                Dim DlgModTipoConto As New DlgTipoConto With {
            .Owner = Me
        }
                DlgModTipoConto.VisualizzaDati(Nothing)
                DlgModTipoConto.Text = My.Application.Info.Title + " - Contabilità - " +
           "Tipologia Conto"

                DlgModTipoConto.btnScegli.Visible = True
                DlgModTipoConto.FormChiamante = Me
                DlgModTipoConto.numRIgaDgFormChiamante = nRow
                DlgModTipoConto.cmbTipologia.Text = "Ricavo"
                DlgModTipoConto.ShowDialog()
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "Magazzino"
            If nColumn = nCol_Magazzino AndAlso dgDettagli.Rows(nRow).Cells.Item("Magazzino").Selected = True Then
                ' 1) NELL'ORDINE PRENDE L'ID MAGAZZINO, POI PRENDE L'ID ARTICOLO POI VERIFICA SE C'E' L'ARTICOLO
                ' ALTRIMENTI RITORNA
                Dim intIDMagazzino As Integer = 0
                intIDMagazzino = IntConv.Invoke(dgDettagli.Item("colIDMagazzino", nRow).Value)
                ID_Art = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDarticolo).Value)

                dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                If ID_Art <> 0 Then
                    Dim dlgMagazzini As New frmModMagazzini With {
                .Owner = Me
            }
                    dlgMagazzini.Inizializza(Me, intIDMagazzino, nRow)
                    dlgMagazzini.ShowDialog()

                    Dim strTaglia As String = ""
                    Dim strColore As String = ""
                    Dim strLotto As String = ""
                    Dim dataScad As Date? = Nothing
                    Dim dataProd As Date? = Nothing
                    Dim intIDFornitore As Integer = 0

                    ' dopo che si è cambiato il magazzino nell'apposito Dialog..., ne preleva dal datagrid l'id
                    intIDMagazzino = IntConv.Invoke(dgDettagli.Item("colIDMagazzino", nRow).Value)
                    ID_Art = IntConv.Invoke(dgDettagli.Item(nCol_IDarticolo, nRow).Value)
                    intIDtipolog = IntConv.Invoke(dgDettagli.Item(ncol_IDTipologiaArt, nRow).Value)
                    strTaglia = StrConv.Invoke(dgDettagli.Item(ncol_Taglia, nRow).Value)
                    strColore = StrConv.Invoke(dgDettagli.Item(ncol_Colore, nRow).Value)
                    strLotto = StrConv.Invoke(dgDettagli.Item(ncol_SerialeLotto, nRow).Value)
                    dataScad = frecDateOnly.Invoke(dgDettagli.Item(ncol_DataScadLotto, nRow).Value)
                    dataProd = frecDateOnly.Invoke(dgDettagli.Item(nCol_DataProdLotto, nRow).Value)
                    intIDFornitore = IntConv.Invoke(dgDettagli.Item(ncol_IdFornRif, nRow).Value)

                    ' in ogni caso ricarica le giacenze (anche se non serve, in quanto le giacenze non si conteggiano per
                    ' magazzino scelto o meno, ma per tutti quanti).
                    ' Solo sugli articoli e dalla finestra Doc in modifica (idDoc)
                    dgDettagli.Item("colIDMagazzino", nRow).Value = intIDMagazzino
                    dgDettagli.Item(ncol_Giacenza, nRow).Value =
                ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(ID_Art, intIDMagazzino,
                    intIDtipolog, strTaglia, strColore, strLotto, dataScad, dataProd, intIDFornitore, 0)

                Else
                    Exit Sub
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "Fornitore Riferimento"
            If nColumn = ncol_NomeFornRif Then
                If dgDettagli.Rows(nRow).Cells.Item("NomeFornitoreRif").Selected = True Then
                    ' 1) NELL'ORDINE PRENDE L'ID ARTICOLO E LA TIPOLOGIA, POI VERIFICA SE C'E' L'ARTICOLO
                    ID_Art = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(nCol_IDarticolo).Value)
                    intIDtipolog = IntConv.Invoke(dgDettagli.Rows(nRow).Cells.Item(ncol_IDTipologiaArt).Value)
                    dgDettagli.Rows(nRow).DefaultCellStyle.BackColor = Color.White

                    If ID_Art <> 0 Then
                        If intIDtipolog = 0 OrElse intIDtipolog = 4 Then
                            Dim DlgModFornRif As New frmModFornRif With {
                        .Owner = Me
                    }
                            DlgModFornRif.Inizializza(Me, ID_Art, nRow)
                            DlgModFornRif.ShowDialog()
                        End If
                    ElseIf intIDtipolog = 5 Then

                        ' MESSO ANCHE QUI L'ELSE PER POTER CORREGGERE I SERVIZI ALTRIMENTI IL SOFTWARE ESCECUTRA
                        ' L'ELSE CHE LO IMPEDISCE PROVANDO A PRENDERE IL CODICE DELL'ARTICOLO QUANDO INVECE NON E'
                        ' PRESENTE. NEL CASO DI SERVIZI TALE CASISTICA si presenta.... ALTRIMENTI NON SI PROCEDE

                        Dim intIDFornServizio As Integer = 0
                        Dim strFornServizio As String = ""
                        Dim valImportoCompenso As Decimal = 0D
                        Dim valImporto As Decimal = 0D

                        ' SE v'è un fornitore, ovvero è una riga servizio da modificare:
                        intIDFornServizio = IntConv.Invoke(dgDettagli.Item("IdFornRiferimento", nRow).Value)
                        strFornServizio = StrConv.Invoke(dgDettagli.Item("NomeFornitoreRif", nRow).Value)

                        ' CARICO I VALORI DEL SERVIZIO NELLE VARIABILI
                        valImportoCompenso = DecConv.Invoke(dgDettagli.Item("col_ImportoCompenso", nRow).Value)
                        valImporto = DecConv.Invoke(dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value)

                        Dim Dialog_Modifica_Servizi As New frmModServizi With {
                    .Owner = Me,
                    ._numRIga = nRow,
                    .strDescrizione = StrConv.Invoke(dgDettagli.Item(nCol_Descrizione, nRow).Value),
                    .strUM = StrConv.Invoke(dgDettagli.Item(nCol_UnitàM, nRow).Value),
                    .strFornitoreServizio = strFornServizio,
                    .intIDFornitoreServizio = intIDFornServizio,
                    .intIDTipoCOnto = IntConv.Invoke(dgDettagli.Item(nCol_IDTipoConto, nRow).Value),
                    .intIDCOdIva = IntConv.Invoke(dgDettagli.Item(nCol_IDCodIva, nRow).Value),
                    .valImporto = valImporto,
                    .valCOmpenso = valImportoCompenso,
                    .bitSaldato = bolConv.Invoke(dgDettagli.Item("col_CompSaldato", nRow).Value)
                }
                        Dialog_Modifica_Servizi.ShowDialog()

                    End If
                Else
                    Exit Sub
                End If
            End If

            ' EVENTO DOPPIO CLICK SULLA COLONNA "Protocollo"
            If nColumn = FnumCol(dgDettagli, "colNumProtocollo") Then
                ' VERIFICA CHE LA RIGA SIA UNA VOCE CON IVA DI TIPO N3.5.....ALTRIMENTI VIENE DATO AVVISO...
                Dim intIDCodIVA As Integer = IntConv.Invoke(dgDettagli.Item(nCol_IDCodIva, nRow).Value)
                Dim StrNatura As String = VariabiliGlobali.cl.sqlScalar_str(
            "SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva = " & intIDCodIVA)
                If Not StrNatura = "N3.5" Then
                    MessageBoxAutoClose.Show("È possibile inserire una dichiarazione di intento soltanto " &
                       "a voci con IVA di natura N3.5", "Attenzione")
                    Exit Sub
                End If

                AggiornaIDRiga()

                ' PREPARA LA DATATABLE CON GLI ID DELLE DICHIARAZIONI GIà SELEZIONATE
                Dim index As Integer = 0
                Dim intIDDichiarazione As Integer = 0
                Dim intIDRiga As Integer = 0
                Dim totImponibileDich As Decimal = 0D
                Dim dt_DichATTive As New DataTable("DichiarazioniDoc")
                dt_DichATTive.Columns.Add(New DataColumn("IDDicIntento", GetType(Integer)))
                dt_DichATTive.Columns.Add(New DataColumn("TotImponibile", GetType(Decimal)))
                Dim row As DataRow
                While index <> dgDettagli.RowCount
                    If dgDettagli.Rows(index).IsNewRow Then
                        index += 1
                    Else
                        intIDRiga = IntConv.Invoke(dgDettagli.Item("IDRiga", index).Value)
                        intIDDichiarazione = IntConv.Invoke(dgDettagli.Item("colIDDicIntento", index).Value)

                        ' A)
                        ' se la riga parte come nuova non è mai stata salvata nel db
                        If intIDRiga = 0 Then
                            If Not intIDDichiarazione = 0 Then
                                ' inserisce nella datatable idDichiarazione e il suo imponibile
                                row = dt_DichATTive.NewRow()
                                totImponibileDich = DecConv.Invoke(dgDettagli.Item(nCol_TotImponibile, index).Value)
                                row.Item("IDDicIntento") = intIDDichiarazione
                                row.Item("TotImponibile") = totImponibileDich
                                dt_DichATTive.Rows.Add(row)
                            End If
                            ' B)
                            ' altrimenti già esistente, caricala in datatable se e solo se non esiste già lo stesso IDDichiarazione
                            ' per la stessa riga ID
                        ElseIf Not intIDDichiarazione = 0 AndAlso VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio WHERE IDRiga = " & intIDRiga & " AND IDDicIntento = " & intIDDichiarazione, Nothing) = 0 Then
                            row = dt_DichATTive.NewRow()
                            totImponibileDich = DecConv.Invoke(dgDettagli.Item(nCol_TotImponibile, index).Value)
                            row.Item("IDDicIntento") = intIDDichiarazione
                            row.Item("TotImponibile") = totImponibileDich
                            dt_DichATTive.Rows.Add(row)
                        End If
                        index += 1
                    End If
                End While

                ' e infine passala al dialog per visualizzare/modificare...
                Dim valImponibile As Decimal = DecConv.Invoke(dgDettagli.Item(nCol_TotImponibile, nRow).Value)
                Dim iddichSuReTurn As Integer = IntConv.Invoke(dgDettagli.Item("colIDDicIntento", nRow).Value)
                Dim Dlg_Dichiarazioni As New SelezionaDichiarazione With {
            .Owner = Me
        }
                Dlg_Dichiarazioni.Inizializza(Me, intIDCliente, nRow, dt_DichATTive,
                                      valImponibile, iddichSuReTurn, DataDoc.Value.Date)
                Dlg_Dichiarazioni.ShowDialog()
            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            bitmodificaInRiga = False
        End Try
    End Sub

    Sub AggiornaIDRiga()
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then Exit Sub

        Dim intIDDoc As Integer
        intIDDoc = Convert.ToInt32(txtIDDoc.Text)

        Dim intIDRiga As Integer
        Dim index As Integer

        Dim StrSQL As String = String.Format("SELECT IDRiga FROM TabDocumenti_Dettaglio WHERE IDDocumento = {0} Order By npos", intIDDoc)
        Dim rc As SqlClient.SqlDataReader = VariabiliGlobali.cl._command_for_SqlDataReader(StrSQL, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
        Try
        While rc.Read

            intIDRiga = rc("IDRiga")
            dgDettagli.Item(nCol_IDRiga, index).Value = intIDRiga

            index += 1
        End While
        Finally
        rc.Close()
        End Try
    End Sub

    '' SEZIONE DATAGRID ALLEGATI (DocDettagli NON HA IL TAB PER FILE ALLEGATI!!!) - 
    '' LI VISUALIZZO LO STESSO MA SONO IN SOLA VISUALIZZAZIONE....
    Sub Tab_FileAllegati()
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then Exit Sub

        ' A) carica l'id del doc visualizzato
        Me.intIDDocumento = Convert.ToInt32(txtIDDoc.Text)

        dgFileAllegati.Rows.Clear()

        Dim nrows As Integer = 0

        Dim strsql As String = "SELECT * FROM TabFileAllegati WHERE IDTabella = " & intIDDocumento & " AND NomeTabella = 'TabDocumenti'"
        Dim im_table_allegati As System.Data.DataSet = VariabiliGlobali.cl._DataSet(strsql, "TabFileAllegati")

        ' E ) carica tutti gli allegati nella datagridallegati
        For mm As Integer = 0 To im_table_allegati.Tables(0).Rows.Count - 1

            Dim intIDAllegato As Integer = im_table_allegati.Tables(0).Rows(mm)("IDallegato")
            Dim StrPercorso = im_table_allegati.Tables(0).Rows(mm)("Percorso").ToString
            Dim strNomeFile = im_table_allegati.Tables(0).Rows(mm)("NomeFile").ToString
            Dim strNomeTabella = im_table_allegati.Tables(0).Rows(mm)("NomeTabella").ToString
            Dim intIDTabella As Integer = im_table_allegati.Tables(0).Rows(mm)("IDTabella")

            'ATTENZIONE ALL'ESPORTAZIONE DEL CAMPO "EsportaInFattPA"
            Dim bolEsportato As Boolean
            If im_table_allegati.Tables(0).Rows(mm)("EsportaInFattPA") Is DBNull.Value Then
                bolEsportato = False
            Else
                bolEsportato = CBool(im_table_allegati.Tables(0).Rows(mm)("EsportaInFattPA"))
            End If

            nrows = dgFileAllegati.RowCount
            dgFileAllegati.Rows.Add()
            dgFileAllegati.Item("col_IDallegato", nrows).Value = intIDAllegato
            dgFileAllegati.Item("col_Percorso", nrows).Value = StrPercorso
            dgFileAllegati.Item("col_NomeFile", nrows).Value = strNomeFile
            dgFileAllegati.Item("col_NomeTabella", nrows).Value = strNomeTabella
            dgFileAllegati.Item("col_IDTabella", nrows).Value = intIDTabella
            dgFileAllegati.Item("col_ExpInFattPA", nrows).Value = bolEsportato

            nrows += 1
        Next
    End Sub


    ''_______________________________________________________ CHIUSURA PROCESSI WINWORD
    Sub CHIUDI_PROCESSI_WORD()
        Dim processlist() As Process
        Do
            processlist = Process.GetProcessesByName("WINWORD")
            If processlist.Length > 0 Then
                processlist(0).Kill()
                Threading.Thread.Sleep(300)
            End If
        Loop Until processlist.Length = 0
    End Sub

End Class
