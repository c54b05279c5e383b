Namespace DataSet1TableAdapters
    
    Partial Public Class ANAGRAFICATableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Codice As String, ByVal TipoContatto As Global.System.Nullable(Of Integer), ByVal IDTipologia As Global.System.Nullable(Of Integer), ByVal IDAzienda As Global.System.Nullable(Of Integer), ByVal IDNaturaGiuridica As Global.System.Nullable(Of Integer), ByVal DescrizioneNominativo As String, ByVal RiferimentoPersona As String, ByVal RagSociale As String, ByVal Cognome As String, ByVal Nome As String, ByVal DataDiNascita As String, ByVal ComuneNascita As String, ByVal IDStatoCivile As String, ByVal Piva As String, ByVal CodiceFiscale As String, ByVal Indirizzo As String, ByVal Cap As String, ByVal Città As String, ByVal Provincia As String, ByVal Telefono As String, ByVal Telefono2 As String, ByVal Cellulare As String, ByVal Fax As String, ByVal Email As String, ByVal SitoWeb As String, ByVal Listino As Global.System.Nullable(Of Integer), ByVal IDCodiceIVA As Global.System.Nullable(Of Integer), ByVal SelezionataIVA As Global.System.Nullable(Of Boolean), ByVal DescrizioneIVA As String, ByVal IDBanca As Global.System.Nullable(Of Integer), ByVal Banca As String, ByVal ABI As String, ByVal CAB As String, ByVal CCNum As String, ByVal CIN As String, ByVal IBAN As String, ByVal IDModPagamento As Global.System.Nullable(Of Integer), ByVal IDAgenteAssociato As Global.System.Nullable(Of Integer), ByVal Provvigione As Global.System.Nullable(Of Decimal), ByVal Affidabilita As String, ByVal CreditoIniziale As Global.System.Nullable(Of Decimal), ByVal TotaleFatturato As Global.System.Nullable(Of Decimal), ByVal TotalePagato As Global.System.Nullable(Of Decimal), ByVal TotaleDaPagare As Global.System.Nullable(Of Decimal), ByVal Garsavia As Global.System.Nullable(Of Decimal), ByVal Nazione As String, ByVal Sconto As Global.System.Nullable(Of Decimal), ByVal PasswordWeb As String, ByVal Sconto1 As Global.System.Nullable(Of Decimal), ByVal Sconto2 As Global.System.Nullable(Of Decimal), ByVal Sconto3 As Global.System.Nullable(Of Decimal), ByVal IDDestinazionePred As Global.System.Nullable(Of Integer), ByVal IDSpedizionaAMezzo As Global.System.Nullable(Of Integer), ByVal IDPorto As Global.System.Nullable(Of Integer), ByVal IDVettore As Global.System.Nullable(Of Integer), ByVal bitCliente As Global.System.Nullable(Of Boolean), ByVal bitFornitore As Global.System.Nullable(Of Boolean), ByVal ModDataProdLotto As Global.System.Nullable(Of Integer), ByVal IDcategoriaCliente As Global.System.Nullable(Of Integer), ByVal IvaSospesa As Global.System.Nullable(Of Boolean), ByVal bitDisabilita As Global.System.Nullable(Of Boolean), ByVal CodUfficioPA As String, ByVal Note As String, ByVal CodCentroDiCosto As String, ByVal CodCategProvv As String, ByVal TipoCalcoloProvv As String, ByVal TargaVettore As String, ByVal PEC As String, ByVal bitClientePA As Global.System.Nullable(Of Boolean)) As Integer
            If (Codice Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Codice,String)
            End If
            If (TipoContatto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(TipoContatto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (IDTipologia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(IDTipologia.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (IDNaturaGiuridica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(IDNaturaGiuridica.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneNominativo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DescrizioneNominativo,String)
            End If
            If (RiferimentoPersona Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(RiferimentoPersona,String)
            End If
            If (RagSociale Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(RagSociale,String)
            End If
            If (Cognome Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Cognome,String)
            End If
            If (Nome Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Nome,String)
            End If
            If (DataDiNascita Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(DataDiNascita,String)
            End If
            If (ComuneNascita Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ComuneNascita,String)
            End If
            If (IDStatoCivile Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(IDStatoCivile,String)
            End If
            If (Piva Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Piva,String)
            End If
            If (CodiceFiscale Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(CodiceFiscale,String)
            End If
            If (Indirizzo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Indirizzo,String)
            End If
            If (Cap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Cap,String)
            End If
            If (Città Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Città,String)
            End If
            If (Provincia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Provincia,String)
            End If
            If (Telefono Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Telefono,String)
            End If
            If (Telefono2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Telefono2,String)
            End If
            If (Cellulare Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Cellulare,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Fax,String)
            End If
            If (Email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Email,String)
            End If
            If (SitoWeb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(SitoWeb,String)
            End If
            If (Listino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Listino.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (IDCodiceIVA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(IDCodiceIVA.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (SelezionataIVA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(SelezionataIVA.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (DescrizioneIVA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(DescrizioneIVA,String)
            End If
            If (IDBanca.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(IDBanca.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Banca Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Banca,String)
            End If
            If (ABI Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ABI,String)
            End If
            If (CAB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(CAB,String)
            End If
            If (CCNum Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(CCNum,String)
            End If
            If (CIN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(CIN,String)
            End If
            If (IBAN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(IBAN,String)
            End If
            If (IDModPagamento.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(IDModPagamento.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (IDAgenteAssociato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(IDAgenteAssociato.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Provvigione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Provvigione.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Affidabilita Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Affidabilita,String)
            End If
            If (CreditoIniziale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(CreditoIniziale.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (TotaleFatturato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(TotaleFatturato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (TotalePagato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(TotalePagato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (TotaleDaPagare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(TotaleDaPagare.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Garsavia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Garsavia.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Nazione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Nazione,String)
            End If
            If (Sconto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Sconto.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (PasswordWeb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(PasswordWeb,String)
            End If
            If (Sconto1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Sconto1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Sconto2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Sconto2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Sconto3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Sconto3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (IDDestinazionePred.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(IDDestinazionePred.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (IDSpedizionaAMezzo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(IDSpedizionaAMezzo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (IDPorto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(IDPorto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (IDVettore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(IDVettore.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (bitCliente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(bitCliente.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (bitFornitore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(bitFornitore.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ModDataProdLotto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ModDataProdLotto.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (IDcategoriaCliente.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(IDcategoriaCliente.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (IvaSospesa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(IvaSospesa.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (bitDisabilita.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(bitDisabilita.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (CodUfficioPA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(CodUfficioPA,String)
            End If
            If (Note Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Note,String)
            End If
            If (CodCentroDiCosto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(CodCentroDiCosto,String)
            End If
            If (CodCategProvv Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(CodCategProvv,String)
            End If
            If (TipoCalcoloProvv Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(TipoCalcoloProvv,String)
            End If
            If (TargaVettore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(TargaVettore,String)
            End If
            If (PEC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(PEC,String)
            End If
            If (bitClientePA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(bitClientePA.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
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
