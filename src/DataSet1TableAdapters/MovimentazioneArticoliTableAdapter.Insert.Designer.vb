Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class MovimentazioneArticoliTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IDAzienda As Global.System.Nullable(Of Integer), ByVal DataOperazione As Global.System.Nullable(Of Date), ByVal IDcategorie As Global.System.Nullable(Of Integer), ByVal categoria As String, ByVal IDArticolo As Global.System.Nullable(Of Integer), ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal IDAnagrafica As Global.System.Nullable(Of Integer), ByVal TipoContatto As Global.System.Nullable(Of Integer), ByVal RagSociale_DescNominativo As String, ByVal Caricato As Global.System.Nullable(Of Single), ByVal Scaricato As Global.System.Nullable(Of Single), ByVal UMPeso As String, ByVal Peso As Global.System.Nullable(Of Single), ByVal QtaInArrivo As Global.System.Nullable(Of Single), ByVal PrezzoUnitario As Global.System.Nullable(Of Decimal), ByVal PrzUnitarioIvato As Global.System.Nullable(Of Decimal), ByVal ImportoTotale As Global.System.Nullable(Of Decimal), ByVal ImportoTotIvato As Global.System.Nullable(Of Decimal), ByVal EcoContributo As Global.System.Nullable(Of Decimal), ByVal Sconto1 As Global.System.Nullable(Of Single), ByVal Sconto2 As Global.System.Nullable(Of Single), ByVal Sconto3 As Global.System.Nullable(Of Single), ByVal IDRegistro As Global.System.Nullable(Of Integer), ByVal Causale As String, ByVal AnnoDocumento As Global.System.Nullable(Of Integer), ByVal percRicarico As Global.System.Nullable(Of Decimal), ByVal IDListino As Global.System.Nullable(Of Integer), ByVal IDDocumento As Global.System.Nullable(Of Integer), ByVal IDTipoDoc As Global.System.Nullable(Of Integer), ByVal IDDettDoc As Global.System.Nullable(Of Integer), ByVal IDMagazzino As Global.System.Nullable(Of Integer), ByVal Magazzino As String, ByVal IDArtAssemblato As Global.System.Nullable(Of Integer), ByVal IDUtente As Global.System.Nullable(Of Integer), ByVal IDAliqIva As Global.System.Nullable(Of Integer), ByVal AliqIva As Global.System.Nullable(Of Single), ByVal IDTipoConto As Global.System.Nullable(Of Integer), ByVal TipologiaConto As String, ByVal TipoMovimento As String, ByVal SerialeLotto As String, ByVal Scadenza As Global.System.Nullable(Of Date), ByVal IDTipologiaArticolo As Global.System.Nullable(Of Integer), ByVal DataFattFornitore As Global.System.Nullable(Of Date), ByVal NumFattFornitore As String, ByVal CodProduzione As Global.System.Nullable(Of Integer), ByVal IDTaglia As Global.System.Nullable(Of Integer), ByVal Taglia As String, ByVal IDColore As Global.System.Nullable(Of Integer), ByVal Colore As String, ByVal SerialeLottoPadre As String, ByVal IdFornitoreRiferimento As Global.System.Nullable(Of Integer), ByVal NomeFornitoreRiferimento As String, ByVal DataProduzioneLotto As String, ByVal Reso As Global.System.Nullable(Of Boolean), ByVal Note As String) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (DataOperazione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(DataOperazione.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (IDcategorie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(IDcategorie.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (categoria Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(categoria,String)
            End If
            If (IDArticolo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(IDArticolo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (CodiceArticolo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(CodiceArticolo,String)
            End If
            If (Descrizione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Descrizione,String)
            End If
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TipoContatto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(TipoContatto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (RagSociale_DescNominativo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(RagSociale_DescNominativo,String)
            End If
            If (Caricato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Caricato.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Scaricato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Scaricato.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (UMPeso Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(UMPeso,String)
            End If
            If (Peso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Peso.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (QtaInArrivo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(QtaInArrivo.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (PrezzoUnitario.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(PrezzoUnitario.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (PrzUnitarioIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(PrzUnitarioIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ImportoTotale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ImportoTotale.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ImportoTotIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ImportoTotIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (EcoContributo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(EcoContributo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Sconto1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Sconto1.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Sconto2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Sconto2.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Sconto3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Sconto3.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (IDRegistro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(IDRegistro.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Causale Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Causale,String)
            End If
            If (AnnoDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (percRicarico.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(percRicarico.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (IDListino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(IDListino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (IDDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(IDDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDoc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(IDTipoDoc.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IDDettDoc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(IDDettDoc.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (IDMagazzino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(IDMagazzino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Magazzino Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Magazzino,String)
            End If
            If (IDArtAssemblato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(IDArtAssemblato.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IDUtente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(IDUtente.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (IDAliqIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(IDAliqIva.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (AliqIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(AliqIva.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (IDTipoConto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(IDTipoConto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (TipologiaConto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(TipologiaConto,String)
            End If
            If (TipoMovimento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(TipoMovimento,String)
            End If
            If (SerialeLotto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(SerialeLotto,String)
            End If
            If (Scadenza.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Scadenza.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (DataFattFornitore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(DataFattFornitore.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (NumFattFornitore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(NumFattFornitore,String)
            End If
            If (CodProduzione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(CodProduzione.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (IDTaglia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(IDTaglia.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Taglia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Taglia,String)
            End If
            If (IDColore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(IDColore.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Colore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Colore,String)
            End If
            If (SerialeLottoPadre Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(SerialeLottoPadre,String)
            End If
            If (IdFornitoreRiferimento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(IdFornitoreRiferimento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (NomeFornitoreRiferimento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(NomeFornitoreRiferimento,String)
            End If
            If (DataProduzioneLotto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(DataProduzioneLotto,String)
            End If
            If (Reso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Reso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Note Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Note,String)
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
