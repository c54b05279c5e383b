Imports System.Xml.Serialization

''' <summary>
''' FatturaPA 1.2 document that GenFattSelezionate.WriteXML fills and serializes with
''' XmlSerializer. The root namespace and the unqualified Header and Body are set there through
''' XmlAttributeOverrides; the parts below carry no namespace, so every element under the root is
''' written unqualified. Members are declared in the schema's element order, and a member left
''' Nothing writes no element.
''' </summary>
Public Class FatturaElettronica
    Public Property FatturaElettronicaHeader As FatturaElettronicaHeader
    Public Property FatturaElettronicaBody As FatturaElettronicaBody
    ' FPR12 or FPA12, the same value as DatiTrasmissione.FormatoTrasmissione.
    <XmlAttribute()> Public Property versione As String
End Class

Public Class FatturaElettronicaHeader
    Public Property DatiTrasmissione As DatiTrasmissione
    Public Property CedentePrestatore As CedentePrestatore
    Public Property CessionarioCommittente As CessionarioCommittente
End Class

Public Class DatiTrasmissione
    Public Property IdTrasmittente As IdTrasmittente
    Public Property ProgressivoInvio As String
    Public Property FormatoTrasmissione As String
    Public Property CodiceDestinatario As String
    Public Property ContattiTrasmittente As ContattiTrasmittente
    Public Property PECDestinatario As String
End Class

Public Class IdTrasmittente
    Public Property IdPaese As String
    Public Property IdCodice As String
End Class

Public Class ContattiTrasmittente
    Public Property Telefono As String
    Public Property Email As String
End Class

Public Class CedentePrestatore
    Public Property DatiAnagrafici As DatiAnagrafici
    Public Property Sede As Sede
    Public Property IscrizioneREA As IscrizioneREA
    Public Property RiferimentoAmministrazione As String
End Class

''' <summary>
''' Serves both the seller (with RegimeFiscale) and the buyer (RegimeFiscale left Nothing).
''' </summary>
Public Class DatiAnagrafici
    Public Property IdFiscaleIVA As IdFiscaleIVA
    Public Property CodiceFiscale As String
    Public Property Anagrafica As Anagrafica
    Public Property RegimeFiscale As String
End Class

Public Class IdFiscaleIVA
    Public Property IdPaese As String
    Public Property IdCodice As String
End Class

''' <summary>
''' Either Denominazione or Nome and Cognome is set.
''' </summary>
Public Class Anagrafica
    Public Property Denominazione As String
    Public Property Nome As String
    Public Property Cognome As String
End Class

Public Class Sede
    Public Property Indirizzo As String
    Public Property CAP As String
    Public Property Comune As String
    Public Property Provincia As String
    Public Property Nazione As String
End Class

Public Class IscrizioneREA
    Public Property Ufficio As String
    Public Property NumeroREA As String
    Public Property CapitaleSociale As String
    Public Property SocioUnico As String
    Public Property StatoLiquidazione As String
End Class

Public Class CessionarioCommittente
    Public Property DatiAnagrafici As DatiAnagrafici
    Public Property Sede As Sede
    ' Written only for the alternate output (see WriteXML); the schema itself has no such element
    ' for the buyer.
    Public Property RiferimentoAmministrazione As String
End Class

Public Class FatturaElettronicaBody
    Public Property DatiGenerali As DatiGenerali
    Public Property DatiBeniServizi As DatiBeniServizi
    Public Property DatiPagamento As DatiPagamento
    <XmlElement()> Public Property Allegati As List(Of Allegati)
End Class

Public Class DatiGenerali
    Public Property DatiGeneraliDocumento As DatiGeneraliDocumento
    <XmlElement()> Public Property DatiOrdineAcquisto As List(Of DatiOrdineAcquisto)
    <XmlElement()> Public Property DatiContratto As List(Of DatiContratto)
    <XmlElement()> Public Property DatiConvenzione As List(Of DatiConvenzione)
    <XmlElement()> Public Property DatiRicezione As List(Of DatiRicezione)
    <XmlElement()> Public Property DatiFattureCollegate As List(Of DatiFattureCollegate)
    <XmlElement()> Public Property DatiDDT As List(Of DatiDDT)
End Class

Public Class DatiGeneraliDocumento
    Public Property TipoDocumento As String
    Public Property Divisa As String
    Public Property Data As String
    Public Property Numero As String
    Public Property DatiRitenuta As DatiRitenuta
    Public Property DatiBollo As DatiBollo
    Public Property ImportoTotaleDocumento As String
    Public Property Causale As String
End Class

Public Class DatiRitenuta
    Public Property TipoRitenuta As String
    Public Property ImportoRitenuta As String
    Public Property AliquotaRitenuta As String
    Public Property CausalePagamento As String
End Class

Public Class DatiBollo
    Public Property BolloVirtuale As String
    Public Property ImportoBollo As String
End Class

Public Class DatiOrdineAcquisto
    <XmlElement()> Public Property RiferimentoNumeroLinea As List(Of String)
    Public Property IdDocumento As String
    Public Property Data As String
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiContratto
    Public Property IdDocumento As String
    Public Property Data As String
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiConvenzione
    Public Property IdDocumento As String
    Public Property Data As String
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiRicezione
    Public Property IdDocumento As String
    Public Property Data As String
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiFattureCollegate
    Public Property IdDocumento As String
    Public Property Data As String
    Public Property NumItem As String
    Public Property CodiceCommessaConvenzione As String
    Public Property CodiceCUP As String
    Public Property CodiceCIG As String
End Class

Public Class DatiDDT
    Public Property NumeroDDT As String
    Public Property DataDDT As String
    <XmlElement()> Public Property RiferimentoNumeroLinea As List(Of String)
End Class

Public Class DatiBeniServizi
    <XmlElement()> Public Property DettaglioLinee As List(Of DettaglioLinee)
    <XmlElement()> Public Property DatiRiepilogo As List(Of DatiRiepilogo)
End Class

Public Class DettaglioLinee
    Public Property NumeroLinea As Integer
    <XmlElement()> Public Property CodiceArticolo As List(Of CodiceArticolo)
    Public Property Descrizione As String
    Public Property Quantita As String
    Public Property UnitaMisura As String
    Public Property PrezzoUnitario As String
    <XmlElement()> Public Property ScontoMaggiorazione As List(Of ScontoMaggiorazione)
    Public Property PrezzoTotale As String
    Public Property AliquotaIVA As String
    Public Property Ritenuta As String
    Public Property Natura As String
    <XmlElement()> Public Property AltriDatiGestionali As List(Of AltriDatiGestionali)
End Class

Public Class CodiceArticolo
    Public Property CodiceTipo As String
    Public Property CodiceValore As String
End Class

Public Class ScontoMaggiorazione
    ' SC (sconto) or MG (maggiorazione).
    Public Property Tipo As String
    Public Property Percentuale As String
End Class

Public Class AltriDatiGestionali
    Public Property TipoDato As String
    Public Property RiferimentoTesto As String
    Public Property RiferimentoNumero As String
    Public Property RiferimentoData As String
End Class

Public Class DatiRiepilogo
    Public Property AliquotaIVA As String
    Public Property Natura As String
    Public Property ImponibileImporto As String
    Public Property Imposta As String
    Public Property EsigibilitaIVA As String
    Public Property RiferimentoNormativo As String
End Class

Public Class DatiPagamento
    Public Property CondizioniPagamento As String
    <XmlElement()> Public Property DettaglioPagamento As List(Of DettaglioPagamento)
End Class

Public Class DettaglioPagamento
    Public Property ModalitaPagamento As String
    Public Property DataScadenzaPagamento As String
    Public Property ImportoPagamento As String
    Public Property IstitutoFinanziario As String
    Public Property IBAN As String
End Class

''' <summary>
''' Attachment holds the file already encoded in Base64 (CodificaInBase64).
''' </summary>
Public Class Allegati
    Public Property NomeAttachment As String
    Public Property FormatoAttachment As String
    Public Property Attachment As String
End Class
