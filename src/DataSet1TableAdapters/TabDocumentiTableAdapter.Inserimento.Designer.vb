Namespace DataSet1TableAdapters
    
    Partial Public Class TabDocumentiTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IDAzienda As Global.System.Nullable(Of Integer), ByVal TipoDocumento As Global.System.Nullable(Of Integer), ByVal CodDocumento As String, ByVal IDAnagrafica As Global.System.Nullable(Of Integer), ByVal TipoContatto As Global.System.Nullable(Of Integer), ByVal IDTipologiaNominativo As Global.System.Nullable(Of Integer), ByVal RagSociale_Nominativo As String, ByVal Indirizzo As String, ByVal Città As String, ByVal Provincia As String, ByVal Cap As String, ByVal Nazione As String, ByVal Piva As String, ByVal CodiceFiscale As String, ByVal Denominazione_D2 As String, ByVal Indirizzo_D2 As String, ByVal Città_D2 As String, ByVal Provincia_D2 As String, ByVal Cap_D2 As String, ByVal Nazione_D2 As String, ByVal IDDestinazione As Global.System.Nullable(Of Integer), ByVal NumeroDocumento As Global.System.Nullable(Of Integer), ByVal NumSec As String, ByVal Numerazione As String, ByVal AnnoDocumento As Global.System.Nullable(Of Integer), ByVal DataDocumento As Global.System.Nullable(Of Date), ByVal ModalitàPagamento As String, ByVal SpedizioneMezzo As String, ByVal CausaleTrasporto As String, ByVal Porto As String, ByVal Vettore As String, ByVal ColliAspetto As String, ByVal ColliNum As String, ByVal Sconto As Global.System.Nullable(Of Single), ByVal TotaleImponibile As Global.System.Nullable(Of Decimal), ByVal TotaleIVA As Global.System.Nullable(Of Decimal), ByVal TotaleIvato As Global.System.Nullable(Of Decimal), ByVal NettoAPagare As Global.System.Nullable(Of Decimal), ByVal Peso As String, ByVal NoteGeneriche As String, ByVal DataTrasporto As Global.System.Nullable(Of Date), ByVal OraTrasporto As String, ByVal IDModPagamento As Global.System.Nullable(Of Integer), ByVal IDUtente As Global.System.Nullable(Of Integer), ByVal IDAgente As Global.System.Nullable(Of Integer), ByVal IDSpesaDoc As Global.System.Nullable(Of Integer), ByVal DescrizioneSpesa As String, ByVal AliqIVASpesa As Global.System.Nullable(Of Decimal), ByVal PrezzoSpesa As Global.System.Nullable(Of Decimal), ByVal NotePieDiPagina As String, ByVal TotaleCosto As Global.System.Nullable(Of Decimal), ByVal TotaleRicavo As Global.System.Nullable(Of Decimal), ByVal percRitAcconto As Global.System.Nullable(Of Single), ByVal percSuImponRitAcc As Global.System.Nullable(Of Single), ByVal RitAcconto As Global.System.Nullable(Of Single), ByVal Contante As Global.System.Nullable(Of Single), ByVal Resto As Global.System.Nullable(Of Single), ByVal TotaleSaldato As Global.System.Nullable(Of Decimal), ByVal TotaleSaldoResiduo As Global.System.Nullable(Of Decimal), ByVal Esportato As Global.System.Nullable(Of Boolean), ByVal Acconto As Global.System.Nullable(Of Decimal), ByVal Pagato As Global.System.Nullable(Of Boolean), ByVal DescrizioneDoc As String, ByVal StatoDocumento As String, ByVal IDDocGenerato As Global.System.Nullable(Of Integer), ByVal IDTipoDocGenerato As Global.System.Nullable(Of Integer), ByVal NumFattFornitore As String, ByVal DataFattFornitore As Global.System.Nullable(Of Date), ByVal NumDDT As String, ByVal DataDDT As Global.System.Nullable(Of Date), ByVal RifOrdine As String, ByVal Ora As String, ByVal IDCassa As String, ByVal ScontrinoEmesso As Global.System.Nullable(Of Boolean), ByVal DataSaldoDoc As Global.System.Nullable(Of Date), ByVal Evaso As Global.System.Nullable(Of Boolean), ByVal IDcategoriaCliente As Global.System.Nullable(Of Integer), ByVal IvaSospesa As Global.System.Nullable(Of Boolean), ByVal IvaPerCassa As Global.System.Nullable(Of Boolean), ByVal IDCentroDiCosto As Global.System.Nullable(Of Integer)) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TipoDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(TipoDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodDocumento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodDocumento,String)
            End If
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (TipoContatto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TipoContatto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaNominativo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(IDTipologiaNominativo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(RagSociale_Nominativo,String)
            End If
            If (Indirizzo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Indirizzo,String)
            End If
            If (Città Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Città,String)
            End If
            If (Provincia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Provincia,String)
            End If
            If (Cap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Cap,String)
            End If
            If (Nazione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Nazione,String)
            End If
            If (Piva Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Piva,String)
            End If
            If (CodiceFiscale Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CodiceFiscale,String)
            End If
            If (Denominazione_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Denominazione_D2,String)
            End If
            If (Indirizzo_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Indirizzo_D2,String)
            End If
            If (Città_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Città_D2,String)
            End If
            If (Provincia_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Provincia_D2,String)
            End If
            If (Cap_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Cap_D2,String)
            End If
            If (Nazione_D2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Nazione_D2,String)
            End If
            If (IDDestinazione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(IDDestinazione.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (NumeroDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(NumeroDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (NumSec Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(NumSec,String)
            End If
            If (Numerazione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Numerazione,String)
            End If
            If (AnnoDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (DataDocumento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(DataDocumento.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ModalitàPagamento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ModalitàPagamento,String)
            End If
            If (SpedizioneMezzo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(SpedizioneMezzo,String)
            End If
            If (CausaleTrasporto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(CausaleTrasporto,String)
            End If
            If (Porto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Porto,String)
            End If
            If (Vettore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Vettore,String)
            End If
            If (ColliAspetto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ColliAspetto,String)
            End If
            If (ColliNum Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ColliNum,String)
            End If
            If (Sconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Sconto.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (TotaleImponibile.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(TotaleImponibile.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (TotaleIVA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(TotaleIVA.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (TotaleIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(TotaleIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (NettoAPagare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(NettoAPagare.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Peso Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Peso,String)
            End If
            If (NoteGeneriche Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(NoteGeneriche,String)
            End If
            If (DataTrasporto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(DataTrasporto.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (OraTrasporto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(OraTrasporto,String)
            End If
            If (IDModPagamento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(IDModPagamento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (IDUtente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(IDUtente.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (IDAgente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(IDAgente.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (IDSpesaDoc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(IDSpesaDoc.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneSpesa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(DescrizioneSpesa,String)
            End If
            If (AliqIVASpesa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(AliqIVASpesa.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (PrezzoSpesa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(PrezzoSpesa.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (NotePieDiPagina Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(NotePieDiPagina,String)
            End If
            If (TotaleCosto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(TotaleCosto.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (TotaleRicavo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(TotaleRicavo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (percRitAcconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(percRitAcconto.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (percSuImponRitAcc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(percSuImponRitAcc.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (RitAcconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(RitAcconto.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Contante.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Contante.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Resto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Resto.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (TotaleSaldato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(TotaleSaldato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (TotaleSaldoResiduo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(TotaleSaldoResiduo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Esportato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Esportato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Acconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Acconto.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Pagato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Pagato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneDoc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DescrizioneDoc,String)
            End If
            If (StatoDocumento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(StatoDocumento,String)
            End If
            If (IDDocGenerato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(IDDocGenerato.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDocGenerato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(IDTipoDocGenerato.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (NumFattFornitore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(NumFattFornitore,String)
            End If
            If (DataFattFornitore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(DataFattFornitore.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (NumDDT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(NumDDT,String)
            End If
            If (DataDDT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(DataDDT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (RifOrdine Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(RifOrdine,String)
            End If
            If (Ora Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Ora,String)
            End If
            If (IDCassa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(IDCassa,String)
            End If
            If (ScontrinoEmesso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(ScontrinoEmesso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (DataSaldoDoc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(DataSaldoDoc.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Evaso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Evaso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (IDcategoriaCliente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(IDcategoriaCliente.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (IvaSospesa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(IvaSospesa.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (IvaPerCassa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(IvaPerCassa.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (IDCentroDiCosto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(IDCentroDiCosto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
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
