Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class MovimentazioneArticoliTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal IDAzienda As System.Nullable(Of Integer), ByVal DataOperazione As System.Nullable(Of Date), ByVal IDcategorie As System.Nullable(Of Integer), ByVal categoria As String, ByVal IDArticolo As System.Nullable(Of Integer), ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal IDAnagrafica As System.Nullable(Of Integer), ByVal TipoContatto As System.Nullable(Of Integer), ByVal RagSociale_DescNominativo As String, ByVal Caricato As System.Nullable(Of Single), ByVal Scaricato As System.Nullable(Of Single), ByVal UMPeso As String, ByVal Peso As System.Nullable(Of Single), ByVal QtaInArrivo As System.Nullable(Of Single), ByVal PrezzoUnitario As System.Nullable(Of Decimal), ByVal PrzUnitarioIvato As System.Nullable(Of Decimal), ByVal ImportoTotale As System.Nullable(Of Decimal), ByVal ImportoTotIvato As System.Nullable(Of Decimal), ByVal EcoContributo As System.Nullable(Of Decimal), ByVal Sconto1 As System.Nullable(Of Single), ByVal Sconto2 As System.Nullable(Of Single), ByVal Sconto3 As System.Nullable(Of Single), ByVal IDRegistro As System.Nullable(Of Integer), ByVal Causale As String, ByVal AnnoDocumento As System.Nullable(Of Integer), ByVal percRicarico As System.Nullable(Of Decimal), ByVal IDListino As System.Nullable(Of Integer), ByVal IDDocumento As System.Nullable(Of Integer), ByVal IDTipoDoc As System.Nullable(Of Integer), ByVal IDDettDoc As System.Nullable(Of Integer), ByVal IDMagazzino As System.Nullable(Of Integer), ByVal Magazzino As String, ByVal IDArtAssemblato As System.Nullable(Of Integer), ByVal IDUtente As System.Nullable(Of Integer), ByVal IDAliqIva As System.Nullable(Of Integer), ByVal AliqIva As System.Nullable(Of Single), ByVal IDTipoConto As System.Nullable(Of Integer), ByVal TipologiaConto As String, ByVal TipoMovimento As String, ByVal SerialeLotto As String, ByVal Scadenza As System.Nullable(Of Date), ByVal IDTipologiaArticolo As System.Nullable(Of Integer), ByVal DataFattFornitore As System.Nullable(Of Date), ByVal NumFattFornitore As String, ByVal CodProduzione As System.Nullable(Of Integer), ByVal IDTaglia As System.Nullable(Of Integer), ByVal Taglia As String, ByVal IDColore As System.Nullable(Of Integer), ByVal Colore As String, ByVal SerialeLottoPadre As String, ByVal IdFornitoreRiferimento As System.Nullable(Of Integer), ByVal NomeFornitoreRiferimento As String, ByVal DataProduzioneLotto As String, ByVal Reso As System.Nullable(Of Boolean), ByVal Note As String, ByVal Original_IDMovArticoli As Integer, ByVal Original_IDAzienda As System.Nullable(Of Integer), ByVal Original_DataOperazione As System.Nullable(Of Date), ByVal Original_IDcategorie As System.Nullable(Of Integer), ByVal Original_categoria As String, ByVal Original_IDArticolo As System.Nullable(Of Integer), ByVal Original_CodiceArticolo As String, ByVal Original_Descrizione As String, ByVal Original_IDAnagrafica As System.Nullable(Of Integer), ByVal Original_TipoContatto As System.Nullable(Of Integer), ByVal Original_RagSociale_DescNominativo As String, ByVal Original_Caricato As System.Nullable(Of Single), ByVal Original_Scaricato As System.Nullable(Of Single), ByVal Original_UMPeso As String, ByVal Original_Peso As System.Nullable(Of Single), ByVal Original_QtaInArrivo As System.Nullable(Of Single), ByVal Original_PrezzoUnitario As System.Nullable(Of Decimal), ByVal Original_PrzUnitarioIvato As System.Nullable(Of Decimal), ByVal Original_ImportoTotale As System.Nullable(Of Decimal), ByVal Original_ImportoTotIvato As System.Nullable(Of Decimal), ByVal Original_EcoContributo As System.Nullable(Of Decimal), ByVal Original_Sconto1 As System.Nullable(Of Single), ByVal Original_Sconto2 As System.Nullable(Of Single), ByVal Original_Sconto3 As System.Nullable(Of Single), ByVal Original_IDRegistro As System.Nullable(Of Integer), ByVal Original_Causale As String, ByVal Original_AnnoDocumento As System.Nullable(Of Integer), ByVal Original_percRicarico As System.Nullable(Of Decimal), ByVal Original_IDListino As System.Nullable(Of Integer), ByVal Original_IDDocumento As System.Nullable(Of Integer), ByVal Original_IDTipoDoc As System.Nullable(Of Integer), ByVal Original_IDDettDoc As System.Nullable(Of Integer), ByVal Original_IDMagazzino As System.Nullable(Of Integer), ByVal Original_Magazzino As String, ByVal Original_IDArtAssemblato As System.Nullable(Of Integer), ByVal Original_IDUtente As System.Nullable(Of Integer), ByVal Original_IDAliqIva As System.Nullable(Of Integer), ByVal Original_AliqIva As System.Nullable(Of Single), ByVal Original_IDTipoConto As System.Nullable(Of Integer), ByVal Original_TipologiaConto As String, ByVal Original_TipoMovimento As String, ByVal Original_SerialeLotto As String, ByVal Original_Scadenza As System.Nullable(Of Date), ByVal Original_IDTipologiaArticolo As System.Nullable(Of Integer), ByVal Original_DataFattFornitore As System.Nullable(Of Date), ByVal Original_NumFattFornitore As String, ByVal Original_CodProduzione As System.Nullable(Of Integer), ByVal Original_IDTaglia As System.Nullable(Of Integer), ByVal Original_Taglia As String, ByVal Original_IDColore As System.Nullable(Of Integer), ByVal Original_Colore As String, ByVal Original_SerialeLottoPadre As String, ByVal Original_IdFornitoreRiferimento As System.Nullable(Of Integer), ByVal Original_NomeFornitoreRiferimento As String, ByVal Original_DataProduzioneLotto As String, ByVal Original_Reso As System.Nullable(Of Boolean), ByVal Original_Note As String, ByVal IDMovArticoli As Integer) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (DataOperazione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(DataOperazione.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (IDcategorie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(IDcategorie.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (categoria Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(categoria,String)
            End If
            If (IDArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(IDArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (CodiceArticolo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(CodiceArticolo,String)
            End If
            If (Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Descrizione,String)
            End If
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TipoContatto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(TipoContatto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (RagSociale_DescNominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(RagSociale_DescNominativo,String)
            End If
            If (Caricato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Caricato.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Scaricato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Scaricato.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (UMPeso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(UMPeso,String)
            End If
            If (Peso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Peso.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (QtaInArrivo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(QtaInArrivo.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (PrezzoUnitario.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(PrezzoUnitario.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (PrzUnitarioIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(PrzUnitarioIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ImportoTotale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ImportoTotale.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ImportoTotIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ImportoTotIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (EcoContributo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(EcoContributo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Sconto1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Sconto1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Sconto2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Sconto2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Sconto3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Sconto3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (IDRegistro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(IDRegistro.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Causale Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Causale,String)
            End If
            If (AnnoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (percRicarico.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(percRicarico.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (IDListino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(IDListino.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (IDDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(IDDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(IDTipoDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IDDettDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(IDDettDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (IDMagazzino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(IDMagazzino.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Magazzino Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Magazzino,String)
            End If
            If (IDArtAssemblato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(IDArtAssemblato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IDUtente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(IDUtente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (IDAliqIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(IDAliqIva.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (AliqIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(AliqIva.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (IDTipoConto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(IDTipoConto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (TipologiaConto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(TipologiaConto,String)
            End If
            If (TipoMovimento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(TipoMovimento,String)
            End If
            If (SerialeLotto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(SerialeLotto,String)
            End If
            If (Scadenza.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Scadenza.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (DataFattFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(DataFattFornitore.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (NumFattFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(NumFattFornitore,String)
            End If
            If (CodProduzione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(CodProduzione.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (IDTaglia.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(IDTaglia.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Taglia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Taglia,String)
            End If
            If (IDColore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(IDColore.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Colore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Colore,String)
            End If
            If (SerialeLottoPadre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(SerialeLottoPadre,String)
            End If
            If (IdFornitoreRiferimento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(IdFornitoreRiferimento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (NomeFornitoreRiferimento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(NomeFornitoreRiferimento,String)
            End If
            If (DataProduzioneLotto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(DataProduzioneLotto,String)
            End If
            If (Reso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Reso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Note Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Note,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_IDMovArticoli,Integer)
            If (Original_IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_IDAzienda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_DataOperazione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_DataOperazione.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_IDcategorie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_IDcategorie.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_categoria Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_categoria,String)
            End If
            If (Original_IDArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_IDArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_CodiceArticolo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_CodiceArticolo,String)
            End If
            If (Original_Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_Descrizione,String)
            End If
            If (Original_IDAnagrafica.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_TipoContatto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_TipoContatto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_RagSociale_DescNominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_RagSociale_DescNominativo,String)
            End If
            If (Original_Caricato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_Caricato.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_Scaricato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_Scaricato.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_UMPeso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_UMPeso,String)
            End If
            If (Original_Peso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_Peso.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_QtaInArrivo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_QtaInArrivo.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_PrezzoUnitario.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_PrezzoUnitario.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_PrzUnitarioIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_PrzUnitarioIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_ImportoTotale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_ImportoTotale.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_ImportoTotIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_ImportoTotIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_EcoContributo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_EcoContributo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_Sconto1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_Sconto1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_Sconto2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_Sconto2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_Sconto3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_Sconto3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_IDRegistro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_IDRegistro.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_Causale Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_Causale,String)
            End If
            If (Original_AnnoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_percRicarico.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_percRicarico.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_IDListino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_IDListino.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_IDDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_IDDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipoDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_IDTipoDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_IDDettDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_IDDettDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_IDMagazzino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_IDMagazzino.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_Magazzino Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_Magazzino,String)
            End If
            If (Original_IDArtAssemblato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_IDArtAssemblato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_IDUtente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_IDUtente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_IDAliqIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_IDAliqIva.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_AliqIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_AliqIva.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipoConto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_IDTipoConto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_TipologiaConto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_TipologiaConto,String)
            End If
            If (Original_TipoMovimento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_TipoMovimento,String)
            End If
            If (Original_SerialeLotto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_SerialeLotto,String)
            End If
            If (Original_Scadenza.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_Scadenza.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_DataFattFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_DataFattFornitore.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_NumFattFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_NumFattFornitore,String)
            End If
            If (Original_CodProduzione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_CodProduzione.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTaglia.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_IDTaglia.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_Taglia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_Taglia,String)
            End If
            If (Original_IDColore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_IDColore.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_Colore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_Colore,String)
            End If
            If (Original_SerialeLottoPadre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_SerialeLottoPadre,String)
            End If
            If (Original_IdFornitoreRiferimento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_IdFornitoreRiferimento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_NomeFornitoreRiferimento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_NomeFornitoreRiferimento,String)
            End If
            If (Original_DataProduzioneLotto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_DataProduzioneLotto,String)
            End If
            If (Original_Reso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_Reso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_Note Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_Note,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(169).Value = CType(IDMovArticoli,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
