Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel


Namespace BelbeRelDataSetTableAdapters
    
    Partial Public Class ARTICOLITableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update(ByVal IDAzienda As Global.System.Nullable(Of Integer), ByVal CodiceArticolo As String, ByVal CodiceArtSostituito As String, ByVal CodiceFornitore As String, ByVal IDcategorie As Global.System.Nullable(Of Integer), ByVal Descrizione As String, ByVal UM As String, ByVal UMPeso As String, ByVal IDCodiceIva As Global.System.Nullable(Of Integer), ByVal IDAnagraficaFornitore As Global.System.Nullable(Of Integer), ByVal PrezzoFornitore As Global.System.Nullable(Of Decimal), ByVal EcoContributo As Global.System.Nullable(Of Decimal), ByVal CostoMedio As Global.System.Nullable(Of Decimal), ByVal Barcode As String, ByVal QtàMinima As Global.System.Nullable(Of Single), ByVal QtàPerConfezione As Global.System.Nullable(Of Single), ByVal QtàDisponibile As Global.System.Nullable(Of Single), ByVal Assemblato As Global.System.Nullable(Of Boolean), ByVal Foto() As Byte, ByVal selezionato As Global.System.Nullable(Of Boolean), ByVal ProdottoSfuso As Global.System.Nullable(Of Boolean), ByVal Finitura As String, ByVal CodFinitura As String, ByVal Misure As String, ByVal Peso As Global.System.Nullable(Of Decimal), ByVal Provvigione As Global.System.Nullable(Of Decimal), ByVal Sc1Art As Global.System.Nullable(Of Decimal), ByVal Sc2Art As Global.System.Nullable(Of Decimal), ByVal Sc3Art As Global.System.Nullable(Of Decimal), ByVal IDContoAcquisti As Global.System.Nullable(Of Integer), ByVal IDContoVendita As Global.System.Nullable(Of Integer), ByVal CampoLibero1 As String, ByVal CampoLibero2 As String, ByVal PrezzoFornitoreIvato As Global.System.Nullable(Of Decimal), ByVal IDTipologiaArticolo As Global.System.Nullable(Of Integer), ByVal UltimoFornitore As String, ByVal AliquotaIva As Global.System.Nullable(Of Decimal), ByVal PathFileImmagine As String, ByVal IDTaglia As Global.System.Nullable(Of Integer), ByVal NoteArticolo As String, ByVal NomeFileImmagine As String, ByVal CostoEffettivo As Global.System.Nullable(Of Decimal), ByVal ImportoProvvigione As Global.System.Nullable(Of Decimal), ByVal SoggDetrFiscale As Global.System.Nullable(Of Boolean), ByVal PercDetrFiscale As Global.System.Nullable(Of Decimal), ByVal ScaricaPrzListinoConDetrFisc As Global.System.Nullable(Of Boolean), ByVal GestQtaPerConfezione As Global.System.Nullable(Of Boolean), ByVal QtàImpegnata As Global.System.Nullable(Of Single), ByVal MisuraMinimFatt As Global.System.Nullable(Of Single), ByVal CalcPrzFInaleXMisuraMinFatt As Global.System.Nullable(Of Boolean), ByVal select_S3R3NF0JB12863R As Global.System.Nullable(Of Boolean), ByVal Marca As String, ByVal select_S2RBNX0JC75024X As Global.System.Nullable(Of Boolean), ByVal IDSottocategoria As Global.System.Nullable(Of Integer), ByVal Collezione As String, ByVal IDMagazzinoAssociato As Global.System.Nullable(Of Integer), ByVal select_S5SVNF0R237368T As Global.System.Nullable(Of Boolean), ByVal PSCodRifPadreCombin As String, ByVal PsECommerce As Global.System.Nullable(Of Boolean), ByVal IDCategoriaECommerce As Global.System.Nullable(Of Integer), ByVal CategoriaEcommerce As String, ByVal SincronizzaEComm As Global.System.Nullable(Of Boolean), ByVal ArticoloWebOrdini As Global.System.Nullable(Of Boolean), ByVal QtàRiordino As Global.System.Nullable(Of Single), ByVal Original_IDArticolo As Integer, ByVal Original_IDAzienda As Global.System.Nullable(Of Integer), ByVal Original_CodiceArticolo As String, ByVal Original_CodiceArtSostituito As String, ByVal Original_CodiceFornitore As String, ByVal Original_IDcategorie As Global.System.Nullable(Of Integer), ByVal Original_Descrizione As String, ByVal Original_UM As String, ByVal Original_UMPeso As String, ByVal Original_IDCodiceIva As Global.System.Nullable(Of Integer), ByVal Original_IDAnagraficaFornitore As Global.System.Nullable(Of Integer), ByVal Original_PrezzoFornitore As Global.System.Nullable(Of Decimal), ByVal Original_EcoContributo As Global.System.Nullable(Of Decimal), ByVal Original_CostoMedio As Global.System.Nullable(Of Decimal), ByVal Original_Barcode As String, ByVal Original_QtàMinima As Global.System.Nullable(Of Single), ByVal Original_QtàPerConfezione As Global.System.Nullable(Of Single), ByVal Original_QtàDisponibile As Global.System.Nullable(Of Single), ByVal Original_Assemblato As Global.System.Nullable(Of Boolean), ByVal Original_selezionato As Global.System.Nullable(Of Boolean), ByVal Original_ProdottoSfuso As Global.System.Nullable(Of Boolean), ByVal Original_Finitura As String, ByVal Original_CodFinitura As String, ByVal Original_Misure As String, ByVal Original_Peso As Global.System.Nullable(Of Decimal), ByVal Original_Provvigione As Global.System.Nullable(Of Decimal), ByVal Original_Sc1Art As Global.System.Nullable(Of Decimal), ByVal Original_Sc2Art As Global.System.Nullable(Of Decimal), ByVal Original_Sc3Art As Global.System.Nullable(Of Decimal), ByVal Original_IDContoAcquisti As Global.System.Nullable(Of Integer), ByVal Original_IDContoVendita As Global.System.Nullable(Of Integer), ByVal Original_CampoLibero1 As String, ByVal Original_CampoLibero2 As String, ByVal Original_PrezzoFornitoreIvato As Global.System.Nullable(Of Decimal), ByVal Original_IDTipologiaArticolo As Global.System.Nullable(Of Integer), ByVal Original_UltimoFornitore As String, ByVal Original_AliquotaIva As Global.System.Nullable(Of Decimal), ByVal Original_PathFileImmagine As String, ByVal Original_IDTaglia As Global.System.Nullable(Of Integer), ByVal Original_NoteArticolo As String, ByVal Original_NomeFileImmagine As String, ByVal Original_CostoEffettivo As Global.System.Nullable(Of Decimal), ByVal Original_ImportoProvvigione As Global.System.Nullable(Of Decimal), ByVal Original_SoggDetrFiscale As Global.System.Nullable(Of Boolean), ByVal Original_PercDetrFiscale As Global.System.Nullable(Of Decimal), ByVal Original_ScaricaPrzListinoConDetrFisc As Global.System.Nullable(Of Boolean), ByVal Original_GestQtaPerConfezione As Global.System.Nullable(Of Boolean), ByVal Original_QtàImpegnata As Global.System.Nullable(Of Single), ByVal Original_MisuraMinimFatt As Global.System.Nullable(Of Single), ByVal Original_CalcPrzFInaleXMisuraMinFatt As Global.System.Nullable(Of Boolean), ByVal Original_select_S3R3NF0JB12863R As Global.System.Nullable(Of Boolean), ByVal Original_Marca As String, ByVal Original_select_S2RBNX0JC75024X As Global.System.Nullable(Of Boolean), ByVal Original_IDSottocategoria As Global.System.Nullable(Of Integer), ByVal Original_Collezione As String, ByVal Original_IDMagazzinoAssociato As Global.System.Nullable(Of Integer), ByVal Original_select_S5SVNF0R237368T As Global.System.Nullable(Of Boolean), ByVal Original_PSCodRifPadreCombin As String, ByVal Original_PsECommerce As Global.System.Nullable(Of Boolean), ByVal Original_IDCategoriaECommerce As Global.System.Nullable(Of Integer), ByVal Original_CategoriaEcommerce As String, ByVal Original_SincronizzaEComm As Global.System.Nullable(Of Boolean), ByVal Original_ArticoloWebOrdini As Global.System.Nullable(Of Boolean), ByVal Original_QtàRiordino As Global.System.Nullable(Of Single), ByVal IDArticolo As Integer) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CodiceArticolo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(CodiceArticolo,String)
            End If
            If (CodiceArtSostituito Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CodiceArtSostituito,String)
            End If
            If (CodiceFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(CodiceFornitore,String)
            End If
            If (IDcategorie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(IDcategorie.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Descrizione,String)
            End If
            If (UM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(UM,String)
            End If
            If (UMPeso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(UMPeso,String)
            End If
            If (IDCodiceIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(IDCodiceIva.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (IDAnagraficaFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(IDAnagraficaFornitore.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (PrezzoFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(PrezzoFornitore.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (EcoContributo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(EcoContributo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (CostoMedio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(CostoMedio.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Barcode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Barcode,String)
            End If
            If (QtàMinima.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(QtàMinima.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (QtàPerConfezione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(QtàPerConfezione.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (QtàDisponibile.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(QtàDisponibile.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Assemblato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Assemblato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Foto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Foto,Byte())
            End If
            If (selezionato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(selezionato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ProdottoSfuso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ProdottoSfuso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Finitura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Finitura,String)
            End If
            If (CodFinitura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(CodFinitura,String)
            End If
            If (Misure Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Misure,String)
            End If
            If (Peso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Peso.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Provvigione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Provvigione.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Sc1Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Sc1Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Sc2Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Sc2Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Sc3Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Sc3Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IDContoAcquisti.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(IDContoAcquisti.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IDContoVendita.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(IDContoVendita.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (CampoLibero1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(CampoLibero1,String)
            End If
            If (CampoLibero2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(CampoLibero2,String)
            End If
            If (PrezzoFornitoreIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(PrezzoFornitoreIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (UltimoFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(UltimoFornitore,String)
            End If
            If (AliquotaIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(AliquotaIva.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (PathFileImmagine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(PathFileImmagine,String)
            End If
            If (IDTaglia.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(IDTaglia.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (NoteArticolo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(NoteArticolo,String)
            End If
            If (NomeFileImmagine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(NomeFileImmagine,String)
            End If
            If (CostoEffettivo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(CostoEffettivo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ImportoProvvigione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(ImportoProvvigione.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (SoggDetrFiscale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(SoggDetrFiscale.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (PercDetrFiscale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(PercDetrFiscale.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ScaricaPrzListinoConDetrFisc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(ScaricaPrzListinoConDetrFisc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (GestQtaPerConfezione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(GestQtaPerConfezione.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (QtàImpegnata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(QtàImpegnata.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (MisuraMinimFatt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(MisuraMinimFatt.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (CalcPrzFInaleXMisuraMinFatt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(CalcPrzFInaleXMisuraMinFatt.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (select_S3R3NF0JB12863R.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(select_S3R3NF0JB12863R.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Marca Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Marca,String)
            End If
            If (select_S2RBNX0JC75024X.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(select_S2RBNX0JC75024X.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (IDSottocategoria.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(IDSottocategoria.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Collezione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Collezione,String)
            End If
            If (IDMagazzinoAssociato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(IDMagazzinoAssociato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (select_S5SVNF0R237368T.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(select_S5SVNF0R237368T.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (PSCodRifPadreCombin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(PSCodRifPadreCombin,String)
            End If
            If (PsECommerce.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(PsECommerce.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (IDCategoriaECommerce.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(IDCategoriaECommerce.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CategoriaEcommerce Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(CategoriaEcommerce,String)
            End If
            If (SincronizzaEComm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(SincronizzaEComm.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ArticoloWebOrdini.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ArticoloWebOrdini.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (QtàRiordino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(QtàRiordino.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_IDArticolo,Integer)
            If (Original_IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_IDAzienda.Value,Integer)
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
            If (Original_CodiceArtSostituito Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_CodiceArtSostituito,String)
            End If
            If (Original_CodiceFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_CodiceFornitore,String)
            End If
            If (Original_IDcategorie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_IDcategorie.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_Descrizione,String)
            End If
            If (Original_UM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_UM,String)
            End If
            If (Original_UMPeso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_UMPeso,String)
            End If
            If (Original_IDCodiceIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_IDCodiceIva.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_IDAnagraficaFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_IDAnagraficaFornitore.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_PrezzoFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_PrezzoFornitore.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_EcoContributo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_EcoContributo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_CostoMedio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_CostoMedio.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_Barcode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_Barcode,String)
            End If
            If (Original_QtàMinima.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_QtàMinima.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_QtàPerConfezione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_QtàPerConfezione.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_QtàDisponibile.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_QtàDisponibile.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_Assemblato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_Assemblato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_selezionato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_selezionato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_ProdottoSfuso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_ProdottoSfuso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_Finitura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_Finitura,String)
            End If
            If (Original_CodFinitura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_CodFinitura,String)
            End If
            If (Original_Misure Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_Misure,String)
            End If
            If (Original_Peso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_Peso.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_Provvigione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_Provvigione.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_Sc1Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_Sc1Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_Sc2Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_Sc2Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_Sc3Art.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_Sc3Art.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_IDContoAcquisti.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_IDContoAcquisti.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_IDContoVendita.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_IDContoVendita.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_CampoLibero1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_CampoLibero1,String)
            End If
            If (Original_CampoLibero2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_CampoLibero2,String)
            End If
            If (Original_PrezzoFornitoreIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_PrezzoFornitoreIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_UltimoFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_UltimoFornitore,String)
            End If
            If (Original_AliquotaIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_AliquotaIva.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_PathFileImmagine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_PathFileImmagine,String)
            End If
            If (Original_IDTaglia.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_IDTaglia.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_NoteArticolo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_NoteArticolo,String)
            End If
            If (Original_NomeFileImmagine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_NomeFileImmagine,String)
            End If
            If (Original_CostoEffettivo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_CostoEffettivo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_ImportoProvvigione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_ImportoProvvigione.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_SoggDetrFiscale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_SoggDetrFiscale.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_PercDetrFiscale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_PercDetrFiscale.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_ScaricaPrzListinoConDetrFisc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_ScaricaPrzListinoConDetrFisc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_GestQtaPerConfezione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_GestQtaPerConfezione.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_QtàImpegnata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_QtàImpegnata.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_MisuraMinimFatt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_MisuraMinimFatt.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_CalcPrzFInaleXMisuraMinFatt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_CalcPrzFInaleXMisuraMinFatt.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_select_S3R3NF0JB12863R.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_select_S3R3NF0JB12863R.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_Marca Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_Marca,String)
            End If
            If (Original_select_S2RBNX0JC75024X.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_select_S2RBNX0JC75024X.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_IDSottocategoria.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_IDSottocategoria.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_Collezione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_Collezione,String)
            End If
            If (Original_IDMagazzinoAssociato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_IDMagazzinoAssociato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_select_S5SVNF0R237368T.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_select_S5SVNF0R237368T.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_PSCodRifPadreCombin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_PSCodRifPadreCombin,String)
            End If
            If (Original_PsECommerce.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_PsECommerce.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_IDCategoriaECommerce.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_IDCategoriaECommerce.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_CategoriaEcommerce Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_CategoriaEcommerce,String)
            End If
            If (Original_SincronizzaEComm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_SincronizzaEComm.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_ArticoloWebOrdini.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_ArticoloWebOrdini.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_QtàRiordino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_QtàRiordino.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(191).Value = CType(IDArticolo,Integer)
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
