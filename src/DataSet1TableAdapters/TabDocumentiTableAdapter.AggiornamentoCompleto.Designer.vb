Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class TabDocumentiTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal IDAzienda As Global.System.Nullable(Of Integer),  _
                    ByVal TipoDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal CodDocumento As String,  _
                    ByVal IDAnagrafica As Global.System.Nullable(Of Integer),  _
                    ByVal TipoContatto As Global.System.Nullable(Of Integer),  _
                    ByVal IDTipologiaNominativo As Global.System.Nullable(Of Integer),  _
                    ByVal RagSociale_Nominativo As String,  _
                    ByVal Indirizzo As String,  _
                    ByVal Città As String,  _
                    ByVal Provincia As String,  _
                    ByVal Cap As String,  _
                    ByVal Nazione As String,  _
                    ByVal Piva As String,  _
                    ByVal CodiceFiscale As String,  _
                    ByVal Denominazione_D2 As String,  _
                    ByVal Indirizzo_D2 As String,  _
                    ByVal Città_D2 As String,  _
                    ByVal Provincia_D2 As String,  _
                    ByVal Cap_D2 As String,  _
                    ByVal Nazione_D2 As String,  _
                    ByVal IDDestinazione As Global.System.Nullable(Of Integer),  _
                    ByVal NumeroDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal NumSec As String,  _
                    ByVal Numerazione As String,  _
                    ByVal AnnoDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal DataDocumento As Global.System.Nullable(Of Date),  _
                    ByVal ModalitàPagamento As String,  _
                    ByVal SpedizioneMezzo As String,  _
                    ByVal CausaleTrasporto As String,  _
                    ByVal Porto As String,  _
                    ByVal Vettore As String,  _
                    ByVal ColliAspetto As String,  _
                    ByVal ColliNum As String,  _
                    ByVal Sconto As Global.System.Nullable(Of Single),  _
                    ByVal TotaleImponibile As Global.System.Nullable(Of Decimal),  _
                    ByVal TotaleIVA As Global.System.Nullable(Of Decimal),  _
                    ByVal TotaleIvato As Global.System.Nullable(Of Decimal),  _
                    ByVal NettoAPagare As Global.System.Nullable(Of Decimal),  _
                    ByVal Peso As String,  _
                    ByVal NoteGeneriche As String,  _
                    ByVal DataTrasporto As Global.System.Nullable(Of Date),  _
                    ByVal OraTrasporto As String,  _
                    ByVal IDModPagamento As Global.System.Nullable(Of Integer),  _
                    ByVal IDUtente As Global.System.Nullable(Of Integer),  _
                    ByVal IDAgente As Global.System.Nullable(Of Integer),  _
                    ByVal IDSpesaDoc As Global.System.Nullable(Of Integer),  _
                    ByVal DescrizioneSpesa As String,  _
                    ByVal AliqIVASpesa As Global.System.Nullable(Of Decimal),  _
                    ByVal PrezzoSpesa As Global.System.Nullable(Of Decimal),  _
                    ByVal NotePieDiPagina As String,  _
                    ByVal TotaleCosto As Global.System.Nullable(Of Decimal),  _
                    ByVal TotaleRicavo As Global.System.Nullable(Of Decimal),  _
                    ByVal percRitAcconto As Global.System.Nullable(Of Single),  _
                    ByVal percSuImponRitAcc As Global.System.Nullable(Of Single),  _
                    ByVal RitAcconto As Global.System.Nullable(Of Single),  _
                    ByVal Contante As Global.System.Nullable(Of Single),  _
                    ByVal Resto As Global.System.Nullable(Of Single),  _
                    ByVal TotaleSaldato As Global.System.Nullable(Of Decimal),  _
                    ByVal TotaleSaldoResiduo As Global.System.Nullable(Of Decimal),  _
                    ByVal Esportato As Global.System.Nullable(Of Boolean),  _
                    ByVal Acconto As Global.System.Nullable(Of Decimal),  _
                    ByVal Pagato As Global.System.Nullable(Of Boolean),  _
                    ByVal DescrizioneDoc As String,  _
                    ByVal StatoDocumento As String,  _
                    ByVal IDDocGenerato As Global.System.Nullable(Of Integer),  _
                    ByVal IDTipoDocGenerato As Global.System.Nullable(Of Integer),  _
                    ByVal NumFattFornitore As String,  _
                    ByVal DataFattFornitore As Global.System.Nullable(Of Date),  _
                    ByVal NumDDT As String,  _
                    ByVal DataDDT As Global.System.Nullable(Of Date),  _
                    ByVal RifOrdine As String,  _
                    ByVal Ora As String,  _
                    ByVal IDCassa As String,  _
                    ByVal ScontrinoEmesso As Global.System.Nullable(Of Boolean),  _
                    ByVal DataSaldoDoc As Global.System.Nullable(Of Date),  _
                    ByVal Evaso As Global.System.Nullable(Of Boolean),  _
                    ByVal IDcategoriaCliente As Global.System.Nullable(Of Integer),  _
                    ByVal IvaSospesa As Global.System.Nullable(Of Boolean),  _
                    ByVal IvaPerCassa As Global.System.Nullable(Of Boolean),  _
                    ByVal IDCentroDiCosto As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDDocumento As Integer,  _
                    ByVal Original_IDAzienda As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TipoDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CodDocumento As String,  _
                    ByVal Original_IDAnagrafica As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TipoContatto As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDTipologiaNominativo As Global.System.Nullable(Of Integer),  _
                    ByVal Original_RagSociale_Nominativo As String,  _
                    ByVal Original_Indirizzo As String,  _
                    ByVal Original_Città As String,  _
                    ByVal Original_Provincia As String,  _
                    ByVal Original_Cap As String,  _
                    ByVal Original_Nazione As String,  _
                    ByVal Original_Piva As String,  _
                    ByVal Original_CodiceFiscale As String,  _
                    ByVal Original_Denominazione_D2 As String,  _
                    ByVal Original_Indirizzo_D2 As String,  _
                    ByVal Original_Città_D2 As String,  _
                    ByVal Original_Provincia_D2 As String,  _
                    ByVal Original_Cap_D2 As String,  _
                    ByVal Original_Nazione_D2 As String,  _
                    ByVal Original_IDDestinazione As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NumeroDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NumSec As String,  _
                    ByVal Original_Numerazione As String,  _
                    ByVal Original_AnnoDocumento As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DataDocumento As Global.System.Nullable(Of Date),  _
                    ByVal Original_ModalitàPagamento As String,  _
                    ByVal Original_SpedizioneMezzo As String,  _
                    ByVal Original_CausaleTrasporto As String,  _
                    ByVal Original_Porto As String,  _
                    ByVal Original_Vettore As String,  _
                    ByVal Original_ColliAspetto As String,  _
                    ByVal Original_ColliNum As String,  _
                    ByVal Original_Sconto As Global.System.Nullable(Of Single),  _
                    ByVal Original_TotaleImponibile As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_TotaleIVA As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_TotaleIvato As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_NettoAPagare As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Peso As String,  _
                    ByVal Original_DataTrasporto As Global.System.Nullable(Of Date),  _
                    ByVal Original_OraTrasporto As String,  _
                    ByVal Original_IDModPagamento As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDUtente As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDAgente As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDSpesaDoc As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DescrizioneSpesa As String,  _
                    ByVal Original_AliqIVASpesa As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PrezzoSpesa As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_TotaleCosto As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_TotaleRicavo As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_percRitAcconto As Global.System.Nullable(Of Single),  _
                    ByVal Original_percSuImponRitAcc As Global.System.Nullable(Of Single),  _
                    ByVal Original_RitAcconto As Global.System.Nullable(Of Single),  _
                    ByVal Original_Contante As Global.System.Nullable(Of Single),  _
                    ByVal Original_Resto As Global.System.Nullable(Of Single),  _
                    ByVal Original_TotaleSaldato As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_TotaleSaldoResiduo As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Esportato As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Acconto As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Pagato As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_DescrizioneDoc As String,  _
                    ByVal Original_StatoDocumento As String,  _
                    ByVal Original_IDDocGenerato As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IDTipoDocGenerato As Global.System.Nullable(Of Integer),  _
                    ByVal Original_NumFattFornitore As String,  _
                    ByVal Original_DataFattFornitore As Global.System.Nullable(Of Date),  _
                    ByVal Original_NumDDT As String,  _
                    ByVal Original_DataDDT As Global.System.Nullable(Of Date),  _
                    ByVal Original_RifOrdine As String,  _
                    ByVal Original_Ora As String,  _
                    ByVal Original_IDCassa As String,  _
                    ByVal Original_ScontrinoEmesso As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_DataSaldoDoc As Global.System.Nullable(Of Date),  _
                    ByVal Original_Evaso As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_IDcategoriaCliente As Global.System.Nullable(Of Integer),  _
                    ByVal Original_IvaSospesa As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_IvaPerCassa As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_IDCentroDiCosto As Global.System.Nullable(Of Integer),  _
                    ByVal IDDocumento As Integer) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TipoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(TipoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CodDocumento,String)
            End If
            If (IDAnagrafica.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (TipoContatto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(TipoContatto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaNominativo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(IDTipologiaNominativo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(RagSociale_Nominativo,String)
            End If
            If (Indirizzo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Indirizzo,String)
            End If
            If (Città Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Città,String)
            End If
            If (Provincia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Provincia,String)
            End If
            If (Cap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Cap,String)
            End If
            If (Nazione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Nazione,String)
            End If
            If (Piva Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Piva,String)
            End If
            If (CodiceFiscale Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(CodiceFiscale,String)
            End If
            If (Denominazione_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Denominazione_D2,String)
            End If
            If (Indirizzo_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Indirizzo_D2,String)
            End If
            If (Città_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Città_D2,String)
            End If
            If (Provincia_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Provincia_D2,String)
            End If
            If (Cap_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Cap_D2,String)
            End If
            If (Nazione_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Nazione_D2,String)
            End If
            If (IDDestinazione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(IDDestinazione.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (NumeroDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(NumeroDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (NumSec Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(NumSec,String)
            End If
            If (Numerazione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Numerazione,String)
            End If
            If (AnnoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (DataDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(DataDocumento.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ModalitàPagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ModalitàPagamento,String)
            End If
            If (SpedizioneMezzo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(SpedizioneMezzo,String)
            End If
            If (CausaleTrasporto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(CausaleTrasporto,String)
            End If
            If (Porto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Porto,String)
            End If
            If (Vettore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Vettore,String)
            End If
            If (ColliAspetto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ColliAspetto,String)
            End If
            If (ColliNum Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ColliNum,String)
            End If
            If (Sconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Sconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (TotaleImponibile.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(TotaleImponibile.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (TotaleIVA.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(TotaleIVA.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (TotaleIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(TotaleIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (NettoAPagare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(NettoAPagare.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Peso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Peso,String)
            End If
            If (NoteGeneriche Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(NoteGeneriche,String)
            End If
            If (DataTrasporto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(DataTrasporto.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (OraTrasporto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(OraTrasporto,String)
            End If
            If (IDModPagamento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(IDModPagamento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (IDUtente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(IDUtente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (IDAgente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(IDAgente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (IDSpesaDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(IDSpesaDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneSpesa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(DescrizioneSpesa,String)
            End If
            If (AliqIVASpesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(AliqIVASpesa.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (PrezzoSpesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(PrezzoSpesa.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (NotePieDiPagina Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(NotePieDiPagina,String)
            End If
            If (TotaleCosto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(TotaleCosto.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (TotaleRicavo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(TotaleRicavo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (percRitAcconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(percRitAcconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (percSuImponRitAcc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(percSuImponRitAcc.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (RitAcconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(RitAcconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Contante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Contante.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Resto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Resto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (TotaleSaldato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(TotaleSaldato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (TotaleSaldoResiduo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(TotaleSaldoResiduo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Esportato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Esportato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Acconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Acconto.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Pagato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Pagato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(DescrizioneDoc,String)
            End If
            If (StatoDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(StatoDocumento,String)
            End If
            If (IDDocGenerato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(IDDocGenerato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (IDTipoDocGenerato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(IDTipoDocGenerato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (NumFattFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(NumFattFornitore,String)
            End If
            If (DataFattFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(DataFattFornitore.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (NumDDT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(NumDDT,String)
            End If
            If (DataDDT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(DataDDT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (RifOrdine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(RifOrdine,String)
            End If
            If (Ora Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Ora,String)
            End If
            If (IDCassa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(IDCassa,String)
            End If
            If (ScontrinoEmesso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(ScontrinoEmesso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (DataSaldoDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(DataSaldoDoc.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Evaso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Evaso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (IDcategoriaCliente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(IDcategoriaCliente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (IvaSospesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(IvaSospesa.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (IvaPerCassa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(IvaPerCassa.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (IDCentroDiCosto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(IDCentroDiCosto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_IDDocumento,Integer)
            If (Original_IDAzienda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_IDAzienda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_TipoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_TipoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_CodDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_CodDocumento,String)
            End If
            If (Original_IDAnagrafica.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_IDAnagrafica.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_TipoContatto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_TipoContatto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipologiaNominativo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_IDTipologiaNominativo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_RagSociale_Nominativo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_RagSociale_Nominativo,String)
            End If
            If (Original_Indirizzo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_Indirizzo,String)
            End If
            If (Original_Città Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_Città,String)
            End If
            If (Original_Provincia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_Provincia,String)
            End If
            If (Original_Cap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_Cap,String)
            End If
            If (Original_Nazione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_Nazione,String)
            End If
            If (Original_Piva Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_Piva,String)
            End If
            If (Original_CodiceFiscale Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_CodiceFiscale,String)
            End If
            If (Original_Denominazione_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_Denominazione_D2,String)
            End If
            If (Original_Indirizzo_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_Indirizzo_D2,String)
            End If
            If (Original_Città_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_Città_D2,String)
            End If
            If (Original_Provincia_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_Provincia_D2,String)
            End If
            If (Original_Cap_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_Cap_D2,String)
            End If
            If (Original_Nazione_D2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_Nazione_D2,String)
            End If
            If (Original_IDDestinazione.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_IDDestinazione.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_NumeroDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_NumeroDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSec Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_NumSec,String)
            End If
            If (Original_Numerazione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_Numerazione,String)
            End If
            If (Original_AnnoDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_AnnoDocumento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_DataDocumento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_DataDocumento.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_ModalitàPagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_ModalitàPagamento,String)
            End If
            If (Original_SpedizioneMezzo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_SpedizioneMezzo,String)
            End If
            If (Original_CausaleTrasporto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_CausaleTrasporto,String)
            End If
            If (Original_Porto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_Porto,String)
            End If
            If (Original_Vettore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_Vettore,String)
            End If
            If (Original_ColliAspetto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_ColliAspetto,String)
            End If
            If (Original_ColliNum Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_ColliNum,String)
            End If
            If (Original_Sconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_Sconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleImponibile.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_TotaleImponibile.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleIVA.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_TotaleIVA.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleIvato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_TotaleIvato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_NettoAPagare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_NettoAPagare.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_Peso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_Peso,String)
            End If
            If (Original_DataTrasporto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_DataTrasporto.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_OraTrasporto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_OraTrasporto,String)
            End If
            If (Original_IDModPagamento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_IDModPagamento.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_IDUtente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_IDUtente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_IDAgente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_IDAgente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_IDSpesaDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_IDSpesaDoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_DescrizioneSpesa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_DescrizioneSpesa,String)
            End If
            If (Original_AliqIVASpesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_AliqIVASpesa.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_PrezzoSpesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_PrezzoSpesa.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleCosto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_TotaleCosto.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleRicavo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_TotaleRicavo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_percRitAcconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_percRitAcconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_percSuImponRitAcc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_percSuImponRitAcc.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_RitAcconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_RitAcconto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_Contante.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_Contante.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_Resto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_Resto.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleSaldato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_TotaleSaldato.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_TotaleSaldoResiduo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_TotaleSaldoResiduo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_Esportato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_Esportato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_Acconto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_Acconto.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (Original_Pagato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_Pagato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_DescrizioneDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_DescrizioneDoc,String)
            End If
            If (Original_StatoDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_StatoDocumento,String)
            End If
            If (Original_IDDocGenerato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_IDDocGenerato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (Original_IDTipoDocGenerato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_IDTipoDocGenerato.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_NumFattFornitore Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_NumFattFornitore,String)
            End If
            If (Original_DataFattFornitore.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_DataFattFornitore.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_NumDDT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_NumDDT,String)
            End If
            If (Original_DataDDT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_DataDDT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            End If
            If (Original_RifOrdine Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_RifOrdine,String)
            End If
            If (Original_Ora Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_Ora,String)
            End If
            If (Original_IDCassa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_IDCassa,String)
            End If
            If (Original_ScontrinoEmesso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_ScontrinoEmesso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (Original_DataSaldoDoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_DataSaldoDoc.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (Original_Evaso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_Evaso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (Original_IDcategoriaCliente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_IDcategoriaCliente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Original_IvaSospesa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_IvaSospesa.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (Original_IvaPerCassa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_IvaPerCassa.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = Global.System.DBNull.Value
            End If
            If (Original_IDCentroDiCosto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_IDCentroDiCosto.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(237).Value = CType(IDDocumento,Integer)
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
