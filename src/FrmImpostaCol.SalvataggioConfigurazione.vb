Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the checkbox in the clicked row's enable column and saves the new state at once, so
    ''' the grid and the configuration file stay in step.
    ''' </summary>
    Private Sub dgElenco_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellClick
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim colIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        Dim r0 = dgElenco.Rows(rowIndex)

        If colIndex = dgElenco.Rows(rowIndex).Cells("col_Abilita").ColumnIndex Then
            Dim abilita As Boolean

            ' An empty cell compares equal to False here, so a row with no value yet becomes
            ' checked on its first click.
            If dgElenco("col_Abilita", rowIndex).Value = False Then
                dgElenco("col_Abilita", rowIndex).Value = True
                abilita = True
            Else
                dgElenco("col_Abilita", rowIndex).Value = False
                abilita = False
            End If

            Dim nomeColonna As String = CStr(dgElenco("col_NomeColonna", rowIndex).Value)
            ' Sends the new state, not the old one, along with that row's column name.
            AggiornaFileCOnfigurazione(abilita, nomeColonna)
        End If
    End Sub

    ''' <summary>
    ''' Saves the new state of one row in the configuration that Load read it from: the calling
    ''' screen and the document type pick the file (in the same order as Load), the row's column
    ''' name gives the parameter.
    ''' </summary>
    Private Sub AggiornaFileCOnfigurazione(ByVal abilita As Boolean, ByVal nomeColonna As String)
        Dim strParametro As String = ParametroColonna(nomeColonna)
        Select Case FormChiamante
            Case "Elenco_Articoli"
                Select Case nomeColonna
                    Case "ID Articoli" : _Agg_MostraIDArticoloInEA(abilita)
                    Case "Codice Art. Sostituito" : _Agg_MostraCodiceArtSostituitoInEA(abilita)
                    Case "Barcode" : _Agg_MostraBarcodeInEA(abilita)
                    Case "Categoria" : _Agg_MostracategoriaInEA(abilita)
                    Case "Prz. Unitario" : _Agg_MostraPrezzoFornitoreInEA(abilita)
                    Case "% Sconto 1" : _Agg_MostraScontoArt1InEA(abilita)
                    Case "% Sconto 2" : _Agg_MostraScontoArt2InEA(abilita)
                    Case "% Sconto 3" : _Agg_MostraScontoArt3InEA(abilita)
                    Case "Costo Medio" : _Agg_MostraCostoMedioInEA(abilita)
                    Case "Qtà Dispon." : _Agg_MostraQtàDisponibileInEA(abilita)
                    Case "Qtà Minima" : _Agg_MostraQtàMinimaInEA(abilita)
                    Case "Ultimo Fornitore" : _Agg_MostraUltimoFornitoreInEA(abilita)
                End Select
            Case "selezionaArt"
                If nomeColonna = "Codice Art." Then strParametro = "vis_CodiceArticolo"
                _Agg_MostraColonna(strParametro, "selezionaArt", abilita)
            Case "Form_Documenti", "Form_FattCaricoMagazzino", "Form_DDTFornitori", "VBTouch_Screen", "Form_Impostazioni"
                Select Case intIDTipoDOc
                    Case tipoDoc.DDT
                        _Agg_MostraColInDDT(strParametro, abilita)
                    Case tipoDoc.FatturaImmediata
                        _Agg_MostraColInFattureV(strParametro, abilita)
                    Case tipoDoc.FatturaProforma
                        If nomeColonna = "Prezzo Acquisto" Then
                            _Agg_VisColPrzAcq_FattProforma(abilita)
                        Else
                            _Agg_MostraColInFattProforma(strParametro, abilita)
                        End If
                    Case tipoDoc.Scontrino
                        _Agg_MostraColInVBanco(strParametro, abilita)
                    Case tipoDoc.TicketFiscale
                        _Agg_MostraColonna(strParametro, "9", abilita)
                    Case tipoDoc.OrdineAlFornitore
                        _Agg_MostraColInOrdineAcq(strParametro, abilita)
                    Case tipoDoc.OrdineDalCliente
                        _Agg_MostraColInOrdineV(strParametro, abilita)
                    Case tipoDoc.PreventivoVenditaPA
                        _Agg_MostraColInPrev(strParametro, abilita)
                    Case tipoDoc.NotaAccredito
                        _Agg_MostraColInFattureNC(strParametro, abilita)
                    Case tipoDoc.ResoAlFornitore
                        _Agg_MostraColInDDTResoAFornitore(strParametro, abilita)
                    Case tipoDoc.FatturaDiCarico, tipoDoc.FatturaDiCaricoNC
                        _Agg_MostraColInFattAcq(strParametro, abilita)
                    Case tipoDoc.CaricoNonFiscale, tipoDoc.ReversoNonFiscale
                        _Agg_MostraColonna(strParametro, "15", abilita)
                    Case tipoDoc.ResoDaCliente
                        _Agg_MostraColonna(strParametro, "16", abilita)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Parameter of the configuration files for a row title of the document lists.
    ''' </summary>
    Private Function ParametroColonna(ByVal nomeColonna As String) As String
        Select Case nomeColonna
            Case "Codice Art."
                Return "vis_CodArticolo"
            Case "Categoria"
                Return "vis_categoria"
            Case "Aliq. IVA"
                Return "vis_AliquotaIVA"
            Case "% Sconto 1"
                Return "vis_Sconto1"
            Case "% Sconto 2"
                Return "vis_Sconto2"
            Case "% Sconto 3"
                Return "vis_Sconto3"
            Case "% Sconto 4"
                Return "vis_Sconto4"
            Case "% Sconto 5"
                Return "vis_Sconto5"
            Case "CentroDiCosto"
                Return "vis_CentroDiCosto"
            Case "Tot. Imponibile"
                Return "vis_TotaleImponibile"
            Case "Tot. Imposta"
                Return "vis_TotaleImposta"
            Case "Magazzino"
                Return "vis_Magazzino"
            Case "Movimenta Magazzino"
                Return "vis_ScaricaMagazzino"
            Case "Giacenza"
                Return "vis_Giacenza"
            Case "Taglie e Colori"
                Return "vis_TagliaColore"
            Case "Seriale\Lotto"
                Return "vis_SerialeLotto"
            Case "Data Scadenza Lotto"
                Return "vis_DataScadLotto"
            Case "Data Produzione Lotto"
                Return "vis_DataProdLotto"
            Case "Prezzo Unitario Scontato"
                Return "vis_PrzUnitScontato"
            Case "Listino"
                Return "vis_ModListino"
            Case "Storico Prezzi"
                Return "vis_StoricoPrezzi"
            Case "Prezzo Acquisto"
                Return "vis_prezzoAcquisto"
            Case "% Provvig."
                Return "vis_Provv"
            Case "Fornitore di Riferim."
                Return "vis_NomeFornitoreRif"
            Case "Num. Colli"
                Return "vis_NumColli"
            Case "Prezzo Listino Vendita"
                Return "vis_PrzListinoVendita"
            Case "Importo"
                Return "vis_Importo"
            Case "Num. Protocollo"
                Return "vis_colNumProtocollo"
            Case "Data Ricevuta"
                Return "vis_colDataRicevuta"
            Case "Codice Art. Sostituito"
                Return "vis_CodiceArtSostituito"
            Case "Unità di Misura"
                Return "vis_UM"
            Case "Prz. Unitario"
                Return "vis_PrezzoFornitore"
            Case "Prz. Unitario Ivato"
                Return "vis_PrezzoFornitoreIvato"
            Case "Prz. Listino"
                Return "vis_PrezzoListino"
            Case "Prz. Listino Ivato"
                Return "vis_PrezzoListinoIvato"
            Case "Costo Medio"
                Return "vis_CostoMedio"
            Case "Qtà Minima"
                Return "vis_qtaminima"
            Case "Qtà Disponibile"
                Return "vis_QtàDisponibile"
            Case "Barcode"
                Return "vis_barcode"
            Case "Ultimo Fornitore"
                Return "vis_UltimoFornitore"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
