Option Strict Off
Option Explicit On

Namespace BelbeRelDataSet1TableAdapters
    
    Partial Public Class TabDocumenti_DettaglioTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IDDocumento As Global.System.Nullable(Of Integer), ByVal IDTipoDocumento As Global.System.Nullable(Of Integer), ByVal NumeroDocumento As String, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal Categoria As String, ByVal UnitàMisura As String, ByVal AliquotaIVA As Global.System.Nullable(Of Decimal), ByVal Quantità As Global.System.Nullable(Of Decimal), ByVal QtaConsegnata As Global.System.Nullable(Of Decimal), ByVal QtaDaConsegnare As Global.System.Nullable(Of Decimal), ByVal NumColli As Global.System.Nullable(Of Decimal), ByVal Listino As Global.System.Nullable(Of Integer), ByVal PrezzoUnitario As Global.System.Nullable(Of Decimal), ByVal EcoContributo As Global.System.Nullable(Of Decimal), ByVal Sconto1 As Global.System.Nullable(Of Decimal), ByVal Sconto2 As Global.System.Nullable(Of Decimal), ByVal Sconto3 As Global.System.Nullable(Of Decimal), ByVal Sconto4 As Global.System.Nullable(Of Decimal), ByVal Sconto5 As Global.System.Nullable(Of Decimal), ByVal TotaleImposta As Global.System.Nullable(Of Decimal), ByVal TotaleImponibile As Global.System.Nullable(Of Decimal), ByVal IDarticolo As Global.System.Nullable(Of Integer), ByVal IDCodiceIva As Global.System.Nullable(Of Integer), ByVal AnnoDocumento As Global.System.Nullable(Of Integer), ByVal IDCategorie As Global.System.Nullable(Of Integer), ByVal percRicarico As Global.System.Nullable(Of Decimal), ByVal PrezzoAcquisto As Global.System.Nullable(Of Decimal), ByVal Provvigione As Global.System.Nullable(Of Decimal), ByVal ImportoProvvFissaArt As Global.System.Nullable(Of Decimal), ByVal CalcRitAcconto As Global.System.Nullable(Of Boolean), ByVal IDMagazzino As Global.System.Nullable(Of Integer), ByVal IDTipoConto As Global.System.Nullable(Of Integer), ByVal IDDocIncluso As Global.System.Nullable(Of Integer), ByVal IDTipoDocIncluso As Global.System.Nullable(Of Integer), ByVal Scarica As Global.System.Nullable(Of Boolean), ByVal Carica As Global.System.Nullable(Of Boolean), ByVal SerialeLotto As String, ByVal Scadenza As Global.System.Nullable(Of Date), ByVal IDTipologiaArticolo As Global.System.Nullable(Of Integer), ByVal NumReparto As Global.System.Nullable(Of Integer), ByVal IDTaglia As Global.System.Nullable(Of Integer), ByVal Taglia As String, ByVal IDColore As Global.System.Nullable(Of Integer), ByVal Colore As String, ByVal IdFornitoreRiferimento As Global.System.Nullable(Of Integer), ByVal NomeFornitoreRiferimento As String, ByVal DataProduzioneLotto As Global.System.Nullable(Of Date), ByVal IDCentroDicosto As Global.System.Nullable(Of Integer), ByVal Reso As Global.System.Nullable(Of Boolean), ByVal ImportoCompenso As Global.System.Nullable(Of Decimal), ByVal CompensoServizioSaldato As Global.System.Nullable(Of Boolean), ByVal InVisione As Global.System.Nullable(Of Boolean), ByVal OperazioneArtInVisione As String, ByVal TotImponibileRicavo As Global.System.Nullable(Of Decimal), ByVal selezionato As Global.System.Nullable(Of Boolean), ByVal MisuraAltezza As Global.System.Nullable(Of Single), ByVal MisuraLarghezza As Global.System.Nullable(Of Single), ByVal IDAnagrafica As Global.System.Nullable(Of Integer), ByVal Marca As String, ByVal SottoCategoria As String, ByVal IDDicIntento As Global.System.Nullable(Of Integer), ByVal NumProtocollo As String, ByVal DataRicevuta As Global.System.Nullable(Of Date), ByVal IDBuono As Global.System.Nullable(Of Integer)) As Integer
            If (IDDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(IDTipoDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (NumeroDocumento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(NumeroDocumento,String)
            End If
            If (CodiceArticolo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(CodiceArticolo,String)
            End If
            If (Descrizione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Descrizione,String)
            End If
            If (Categoria Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Categoria,String)
            End If
            If (UnitàMisura Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(UnitàMisura,String)
            End If
            If (AliquotaIVA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(AliquotaIVA.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Quantità.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Quantità.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (QtaConsegnata.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(QtaConsegnata.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (QtaDaConsegnare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(QtaDaConsegnare.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (NumColli.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(NumColli.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Listino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Listino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (PrezzoUnitario.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(PrezzoUnitario.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (EcoContributo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(EcoContributo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Sconto1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Sconto1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Sconto2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Sconto2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Sconto3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Sconto3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Sconto4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Sconto4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Sconto5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Sconto5.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (TotaleImposta.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(TotaleImposta.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (TotaleImponibile.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(TotaleImponibile.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (IDarticolo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(IDarticolo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (IDCodiceIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(IDCodiceIva.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (AnnoDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (IDCategorie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(IDCategorie.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (percRicarico.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(percRicarico.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (PrezzoAcquisto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(PrezzoAcquisto.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Provvigione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Provvigione.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ImportoProvvFissaArt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ImportoProvvFissaArt.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (CalcRitAcconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(CalcRitAcconto.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (IDMagazzino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(IDMagazzino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (IDTipoConto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(IDTipoConto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (IDDocIncluso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(IDDocIncluso.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDocIncluso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(IDTipoDocIncluso.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Scarica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Scarica.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Carica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Carica.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (SerialeLotto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(SerialeLotto,String)
            End If
            If (Scadenza.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Scadenza.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (NumReparto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(NumReparto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (IDTaglia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(IDTaglia.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Taglia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Taglia,String)
            End If
            If (IDColore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(IDColore.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Colore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Colore,String)
            End If
            If (IdFornitoreRiferimento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(IdFornitoreRiferimento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (NomeFornitoreRiferimento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(NomeFornitoreRiferimento,String)
            End If
            If (DataProduzioneLotto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(DataProduzioneLotto.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (IDCentroDicosto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(IDCentroDicosto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Reso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Reso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ImportoCompenso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ImportoCompenso.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (CompensoServizioSaldato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(CompensoServizioSaldato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (InVisione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(InVisione.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (OperazioneArtInVisione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(OperazioneArtInVisione,String)
            End If
            If (TotImponibileRicavo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(TotImponibileRicavo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (selezionato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(selezionato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (MisuraAltezza.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(MisuraAltezza.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (MisuraLarghezza.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(MisuraLarghezza.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Marca Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Marca,String)
            End If
            If (SottoCategoria Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(SottoCategoria,String)
            End If
            If (IDDicIntento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(IDDicIntento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (NumProtocollo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(NumProtocollo,String)
            End If
            If (DataRicevuta.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(DataRicevuta.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (IDBuono.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(IDBuono.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
