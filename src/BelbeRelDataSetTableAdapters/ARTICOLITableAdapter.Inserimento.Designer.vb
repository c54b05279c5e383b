Namespace BelbeRelDataSetTableAdapters
    
    Partial Public Class ARTICOLITableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal IDAzienda As Global.System.Nullable(Of Integer),  _
                    ByVal CodiceArticolo As String,  _
                    ByVal CodiceArtSostituito As String,  _
                    ByVal CodiceFornitore As String,  _
                    ByVal IDcategorie As Global.System.Nullable(Of Integer),  _
                    ByVal Descrizione As String,  _
                    ByVal UM As String,  _
                    ByVal UMPeso As String,  _
                    ByVal IDCodiceIva As Global.System.Nullable(Of Integer),  _
                    ByVal IDAnagraficaFornitore As Global.System.Nullable(Of Integer),  _
                    ByVal PrezzoFornitore As Global.System.Nullable(Of Decimal),  _
                    ByVal EcoContributo As Global.System.Nullable(Of Decimal),  _
                    ByVal CostoMedio As Global.System.Nullable(Of Decimal),  _
                    ByVal Barcode As String,  _
                    ByVal QtàMinima As Global.System.Nullable(Of Single),  _
                    ByVal QtàPerConfezione As Global.System.Nullable(Of Single),  _
                    ByVal QtàDisponibile As Global.System.Nullable(Of Single),  _
                    ByVal Assemblato As Global.System.Nullable(Of Boolean),  _
                    ByVal Foto As Byte(),  _
                    ByVal selezionato As Global.System.Nullable(Of Boolean),  _
                    ByVal ProdottoSfuso As Global.System.Nullable(Of Boolean),  _
                    ByVal Finitura As String,  _
                    ByVal CodFinitura As String,  _
                    ByVal Misure As String,  _
                    ByVal Peso As Global.System.Nullable(Of Decimal),  _
                    ByVal Provvigione As Global.System.Nullable(Of Decimal),  _
                    ByVal Sc1Art As Global.System.Nullable(Of Decimal),  _
                    ByVal Sc2Art As Global.System.Nullable(Of Decimal),  _
                    ByVal Sc3Art As Global.System.Nullable(Of Decimal),  _
                    ByVal IDContoAcquisti As Global.System.Nullable(Of Integer),  _
                    ByVal IDContoVendita As Global.System.Nullable(Of Integer),  _
                    ByVal CampoLibero1 As String,  _
                    ByVal CampoLibero2 As String,  _
                    ByVal PrezzoFornitoreIvato As Global.System.Nullable(Of Decimal),  _
                    ByVal IDTipologiaArticolo As Global.System.Nullable(Of Integer),  _
                    ByVal UltimoFornitore As String,  _
                    ByVal AliquotaIva As Global.System.Nullable(Of Decimal),  _
                    ByVal PathFileImmagine As String,  _
                    ByVal IDTaglia As Global.System.Nullable(Of Integer),  _
                    ByVal NoteArticolo As String,  _
                    ByVal NomeFileImmagine As String,  _
                    ByVal CostoEffettivo As Global.System.Nullable(Of Decimal),  _
                    ByVal ImportoProvvigione As Global.System.Nullable(Of Decimal),  _
                    ByVal SoggDetrFiscale As Global.System.Nullable(Of Boolean),  _
                    ByVal PercDetrFiscale As Global.System.Nullable(Of Decimal),  _
                    ByVal ScaricaPrzListinoConDetrFisc As Global.System.Nullable(Of Boolean),  _
                    ByVal GestQtaPerConfezione As Global.System.Nullable(Of Boolean),  _
                    ByVal QtàImpegnata As Global.System.Nullable(Of Single),  _
                    ByVal MisuraMinimFatt As Global.System.Nullable(Of Single),  _
                    ByVal CalcPrzFInaleXMisuraMinFatt As Global.System.Nullable(Of Boolean),  _
                    ByVal select_S3R3NF0JB12863R As Global.System.Nullable(Of Boolean),  _
                    ByVal Marca As String,  _
                    ByVal select_S2RBNX0JC75024X As Global.System.Nullable(Of Boolean),  _
                    ByVal IDSottocategoria As Global.System.Nullable(Of Integer),  _
                    ByVal Collezione As String,  _
                    ByVal IDMagazzinoAssociato As Global.System.Nullable(Of Integer),  _
                    ByVal select_S5SVNF0R237368T As Global.System.Nullable(Of Boolean),  _
                    ByVal PSCodRifPadreCombin As String,  _
                    ByVal PsECommerce As Global.System.Nullable(Of Boolean),  _
                    ByVal IDCategoriaECommerce As Global.System.Nullable(Of Integer),  _
                    ByVal CategoriaEcommerce As String,  _
                    ByVal SincronizzaEComm As Global.System.Nullable(Of Boolean),  _
                    ByVal ArticoloWebOrdini As Global.System.Nullable(Of Boolean),  _
                    ByVal QtàRiordino As Global.System.Nullable(Of Single)) As Integer
            If (IDAzienda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDAzienda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CodiceArticolo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodiceArticolo,String)
            End If
            If (CodiceArtSostituito Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodiceArtSostituito,String)
            End If
            If (CodiceFornitore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(CodiceFornitore,String)
            End If
            If (IDcategorie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(IDcategorie.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Descrizione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Descrizione,String)
            End If
            If (UM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(UM,String)
            End If
            If (UMPeso Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(UMPeso,String)
            End If
            If (IDCodiceIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(IDCodiceIva.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (IDAnagraficaFornitore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(IDAnagraficaFornitore.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (PrezzoFornitore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(PrezzoFornitore.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (EcoContributo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(EcoContributo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (CostoMedio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(CostoMedio.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Barcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Barcode,String)
            End If
            If (QtàMinima.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(QtàMinima.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (QtàPerConfezione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(QtàPerConfezione.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (QtàDisponibile.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(QtàDisponibile.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Assemblato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Assemblato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Foto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Foto,Byte())
            End If
            If (selezionato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(selezionato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ProdottoSfuso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ProdottoSfuso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Finitura Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Finitura,String)
            End If
            If (CodFinitura Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(CodFinitura,String)
            End If
            If (Misure Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Misure,String)
            End If
            If (Peso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Peso.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Provvigione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Provvigione.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Sc1Art.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Sc1Art.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Sc2Art.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Sc2Art.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Sc3Art.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Sc3Art.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IDContoAcquisti.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(IDContoAcquisti.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IDContoVendita.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(IDContoVendita.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (CampoLibero1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(CampoLibero1,String)
            End If
            If (CampoLibero2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(CampoLibero2,String)
            End If
            If (PrezzoFornitoreIvato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(PrezzoFornitoreIvato.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IDTipologiaArticolo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(IDTipologiaArticolo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (UltimoFornitore Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(UltimoFornitore,String)
            End If
            If (AliquotaIva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(AliquotaIva.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (PathFileImmagine Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(PathFileImmagine,String)
            End If
            If (IDTaglia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(IDTaglia.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (NoteArticolo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(NoteArticolo,String)
            End If
            If (NomeFileImmagine Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(NomeFileImmagine,String)
            End If
            If (CostoEffettivo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(CostoEffettivo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ImportoProvvigione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ImportoProvvigione.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (SoggDetrFiscale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(SoggDetrFiscale.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (PercDetrFiscale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(PercDetrFiscale.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ScaricaPrzListinoConDetrFisc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ScaricaPrzListinoConDetrFisc.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (GestQtaPerConfezione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(GestQtaPerConfezione.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (QtàImpegnata.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(QtàImpegnata.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (MisuraMinimFatt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(MisuraMinimFatt.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (CalcPrzFInaleXMisuraMinFatt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(CalcPrzFInaleXMisuraMinFatt.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (select_S3R3NF0JB12863R.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(select_S3R3NF0JB12863R.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Marca Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Marca,String)
            End If
            If (select_S2RBNX0JC75024X.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(select_S2RBNX0JC75024X.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (IDSottocategoria.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(IDSottocategoria.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Collezione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Collezione,String)
            End If
            If (IDMagazzinoAssociato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(IDMagazzinoAssociato.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (select_S5SVNF0R237368T.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(select_S5SVNF0R237368T.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (PSCodRifPadreCombin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(PSCodRifPadreCombin,String)
            End If
            If (PsECommerce.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(PsECommerce.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (IDCategoriaECommerce.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(IDCategoriaECommerce.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CategoriaEcommerce Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CategoriaEcommerce,String)
            End If
            If (SincronizzaEComm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(SincronizzaEComm.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ArticoloWebOrdini.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ArticoloWebOrdini.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (QtàRiordino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(QtàRiordino.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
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
