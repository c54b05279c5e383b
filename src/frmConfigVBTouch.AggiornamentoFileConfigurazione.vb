Partial Public Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Salva nel file di configurazione del Banco la visibilità della colonna di dgElenco il cui
    ''' titolo è strTitolo (i titoli e i parametri sono quelli di ImpostaRighe_VenditaABanco).
    ''' </summary>
    Private Sub AggiornaFileCOnfigurazione(bitMostra As Boolean, strTitolo As String)
        Dim strParametro As String
        Select Case strTitolo
            Case "Codice Art."
                strParametro = "vis_CodArticolo"
            Case "Categoria"
                strParametro = "vis_categoria"
            Case "Aliq. IVA"
                strParametro = "vis_AliquotaIVA"
            Case "Listino"
                strParametro = "vis_ModListino"
            Case "Prezzo Listino Vendita"
                strParametro = "vis_PrzListinoVendita"
            Case "% Sconto 1"
                strParametro = "vis_Sconto1"
            Case "% Sconto 2"
                strParametro = "vis_Sconto2"
            Case "% Sconto 3"
                strParametro = "vis_Sconto3"
            Case "% Sconto 4"
                strParametro = "vis_Sconto4"
            Case "% Sconto 5"
                strParametro = "vis_Sconto5"
            Case "Tot. Imponibile"
                strParametro = "vis_TotaleImponibile"
            Case "Tot. Imposta"
                strParametro = "vis_TotaleImposta"
            Case "Prezzo Acquisto"
                strParametro = "vis_prezzoAcquisto"
            Case "Magazzino"
                strParametro = "vis_Magazzino"
            Case "Movimenta Magazzino"
                strParametro = "vis_ScaricaMagazzino"
            Case "Giacenza"
                strParametro = "vis_Giacenza"
            Case "Importo"
                strParametro = "vis_Importo"
            Case "Prezzo Unitario Scontato"
                strParametro = "vis_PrzUnitScontato"
            Case "% Provvig."
                strParametro = "vis_Provv"
            Case "Taglie e Colori"
                strParametro = "vis_TagliaColore"
            Case "Seriale\Lotto"
                strParametro = "vis_SerialeLotto"
            Case "Data Scadenza Lotto"
                strParametro = "vis_DataScadLotto"
            Case "Data Produzione Lotto"
                strParametro = "vis_DataProdLotto"
            Case "Fornitore di Riferim."
                strParametro = "vis_NomeFornitoreRif"
            Case Else
                Exit Sub
        End Select
        Mod_creaFileCfgVB._Agg_MostraColInVBanco(strParametro, bitMostra)
    End Sub
End Class
