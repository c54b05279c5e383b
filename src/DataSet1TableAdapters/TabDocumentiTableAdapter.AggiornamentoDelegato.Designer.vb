Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class TabDocumentiTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>  _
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
                    ByVal Original_IDCentroDiCosto As Global.System.Nullable(Of Integer)) As Integer
            Return Me.Update(IDAzienda, TipoDocumento, CodDocumento, IDAnagrafica, TipoContatto, IDTipologiaNominativo, RagSociale_Nominativo, Indirizzo, Città, Provincia, Cap, Nazione, Piva, CodiceFiscale, Denominazione_D2, Indirizzo_D2, _
                        Città_D2, Provincia_D2, Cap_D2, Nazione_D2, IDDestinazione, NumeroDocumento, NumSec, Numerazione, AnnoDocumento, DataDocumento, ModalitàPagamento, SpedizioneMezzo, CausaleTrasporto, Porto, Vettore, ColliAspetto, _
                        ColliNum, Sconto, TotaleImponibile, TotaleIVA, TotaleIvato, NettoAPagare, Peso, NoteGeneriche, DataTrasporto, OraTrasporto, IDModPagamento, IDUtente, IDAgente, IDSpesaDoc, DescrizioneSpesa, AliqIVASpesa, _
                        PrezzoSpesa, NotePieDiPagina, TotaleCosto, TotaleRicavo, percRitAcconto, percSuImponRitAcc, RitAcconto, Contante, Resto, TotaleSaldato, TotaleSaldoResiduo, Esportato, Acconto, Pagato, DescrizioneDoc, StatoDocumento, _
                        IDDocGenerato, IDTipoDocGenerato, NumFattFornitore, DataFattFornitore, NumDDT, DataDDT, RifOrdine, Ora, IDCassa, ScontrinoEmesso, DataSaldoDoc, Evaso, IDcategoriaCliente, IvaSospesa, IvaPerCassa, IDCentroDiCosto, _
                        Original_IDDocumento, Original_IDAzienda, Original_TipoDocumento, Original_CodDocumento, Original_IDAnagrafica, Original_TipoContatto, Original_IDTipologiaNominativo, Original_RagSociale_Nominativo, Original_Indirizzo, Original_Città, Original_Provincia, Original_Cap, _
                        Original_Nazione, Original_Piva, Original_CodiceFiscale, Original_Denominazione_D2, Original_Indirizzo_D2, Original_Città_D2, Original_Provincia_D2, Original_Cap_D2, Original_Nazione_D2, Original_IDDestinazione, Original_NumeroDocumento, Original_NumSec, Original_Numerazione, Original_AnnoDocumento, Original_DataDocumento, Original_ModalitàPagamento, Original_SpedizioneMezzo, _
                        Original_CausaleTrasporto, Original_Porto, Original_Vettore, Original_ColliAspetto, Original_ColliNum, Original_Sconto, Original_TotaleImponibile, Original_TotaleIVA, Original_TotaleIvato, Original_NettoAPagare, Original_Peso, Original_DataTrasporto, _
                        Original_OraTrasporto, Original_IDModPagamento, Original_IDUtente, Original_IDAgente, Original_IDSpesaDoc, Original_DescrizioneSpesa, Original_AliqIVASpesa, Original_PrezzoSpesa, Original_TotaleCosto, Original_TotaleRicavo, Original_percRitAcconto, Original_percSuImponRitAcc, _
                        Original_RitAcconto, Original_Contante, Original_Resto, Original_TotaleSaldato, Original_TotaleSaldoResiduo, Original_Esportato, Original_Acconto, Original_Pagato, Original_DescrizioneDoc, Original_StatoDocumento, Original_IDDocGenerato, Original_IDTipoDocGenerato, _
                        Original_NumFattFornitore, Original_DataFattFornitore, Original_NumDDT, Original_DataDDT, Original_RifOrdine, Original_Ora, Original_IDCassa, Original_ScontrinoEmesso, Original_DataSaldoDoc, Original_Evaso, Original_IDcategoriaCliente, Original_IvaSospesa, _
                        Original_IvaPerCassa, Original_IDCentroDiCosto, Original_IDDocumento)
        End Function
    End Class
    
End Namespace
