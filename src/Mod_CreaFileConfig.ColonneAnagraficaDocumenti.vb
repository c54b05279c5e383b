Imports System
Imports System.Xml
Partial Module Mod_CreaFileConfig

    ''' <summary>
    ''' Looks up a default size with a two-level Select Case: first on the form name, then on the
    ''' column name. Any form or column not listed falls through both Selects, so the function
    ''' returns 0, the Integer default. The same column name can map to different values per form:
    ''' ("UM", "selezionaArt") gives 60, while ("UM", "Elenco_Articoli") gives 100.
    ''' </summary>
    Function DimPredefCol_Anagrafica(ByVal nomeColonna As String, ByVal nomeForm As String) As Int32

        Select Case nomeForm
            Case "Elenco_Articoli"
                Select Case nomeColonna
                    Case "col_CodiceArticolo"
                        DimPredefCol_Anagrafica = 130
                    Case "col_CodiceArtSostituito"
                        DimPredefCol_Anagrafica = 80
                    Case "col_Barcode"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Descrizione"
                        DimPredefCol_Anagrafica = 400
                    Case "categoria"
                        DimPredefCol_Anagrafica = 100
                    Case "UM"
                        DimPredefCol_Anagrafica = 100
                    Case "PrezzoFornitore"
                        DimPredefCol_Anagrafica = 120
                    Case "PrezzoFornitoreIvato"
                        DimPredefCol_Anagrafica = 120
                    Case "col_Sc1Art"
                        DimPredefCol_Anagrafica = 60
                    Case "col_Sc2Art"
                        DimPredefCol_Anagrafica = 60
                    Case "col_Sc3Art"
                        DimPredefCol_Anagrafica = 60
                    Case "col_PrzAcqScontato"
                        DimPredefCol_Anagrafica = 120
                    Case "col_PrzAcqScontatoIvato"
                        DimPredefCol_Anagrafica = 120
                    Case "col_CostoMedio"
                        DimPredefCol_Anagrafica = 100
                    Case "QtàDisponibile"
                        DimPredefCol_Anagrafica = 70
                    Case "QtàMinima"
                        DimPredefCol_Anagrafica = 70
                    Case "SocietàF"
                        DimPredefCol_Anagrafica = 160
                    Case "Dettagli"
                        DimPredefCol_Anagrafica = 80
                    Case "StoricoSconti"
                        DimPredefCol_Anagrafica = 100
                End Select
            Case "selezionaArt"
                Select Case nomeColonna
                    Case "CodiceArticolo"
                        DimPredefCol_Anagrafica = 130
                    Case "CodiceArtSostituito"
                        DimPredefCol_Anagrafica = 80
                    Case "Descrizione"
                        DimPredefCol_Anagrafica = 300
                    Case "UM"
                        DimPredefCol_Anagrafica = 60
                    Case "PrezzoFornitore"
                        DimPredefCol_Anagrafica = 100
                    Case "PrezzoFornitoreIvato"
                        DimPredefCol_Anagrafica = 100
                    Case "PrezzoListino"
                        DimPredefCol_Anagrafica = 100
                    Case "PrezzoListinoIvato"
                        DimPredefCol_Anagrafica = 100
                    Case "CostoMedio"
                        DimPredefCol_Anagrafica = 100
                    Case "qtaminima"
                        DimPredefCol_Anagrafica = 60
                    Case "QtàDisponibile"
                        DimPredefCol_Anagrafica = 60
                    Case "barcode"
                        DimPredefCol_Anagrafica = 120
                    Case "UltimoFornitore"
                        DimPredefCol_Anagrafica = 150
                End Select
            Case "Form_ElencoAnagrafica"
                Select Case nomeColonna
                    Case "col_Codice"
                        DimPredefCol_Anagrafica = 100
                    Case "col_DescrizioneNominativo"
                        DimPredefCol_Anagrafica = 250
                    Case "col_Cognome"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Nome"
                        DimPredefCol_Anagrafica = 100
                    Case "col_DataDiNascita"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Piva"
                        DimPredefCol_Anagrafica = 120
                    Case "col_CodiceFiscale"
                        DimPredefCol_Anagrafica = 120
                    Case "col_Indirizzo"
                        DimPredefCol_Anagrafica = 150
                    Case "col_Cap"
                        DimPredefCol_Anagrafica = 80
                    Case "col_Città"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Provincia"
                        DimPredefCol_Anagrafica = 80
                    Case "col_Nazione"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Telefono"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Cellulare"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Fax"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Email"
                        DimPredefCol_Anagrafica = 100
                    Case "col_SitoWeb"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Banca"
                        DimPredefCol_Anagrafica = 100
                    Case "col_IBAN"
                        DimPredefCol_Anagrafica = 120
                    Case "col_Garsavia"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Sconto"
                        DimPredefCol_Anagrafica = 100
                    Case "col_PasswordWeb"
                        DimPredefCol_Anagrafica = 120
                End Select
            Case "PlanningMensile"
                Select Case nomeColonna
                    Case "col_Attività_Eventi_Luogo"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Risorse"
                        DimPredefCol_Anagrafica = 100
                    Case "Col_giorno"
                        DimPredefCol_Anagrafica = 50
                    ' dgHeight is not a column but is returned through the same lookup. Both
                    ' planning forms give 60 for it.
                    Case "dgHeight"
                        DimPredefCol_Anagrafica = 60
                    ' The keys ending in 2 are a second set of planning columns, with the same
                    ' values as their unsuffixed counterparts (100, 100, 50).
                    Case "col_Attività_Eventi_Luogo2"
                        DimPredefCol_Anagrafica = 100
                    Case "col_Risorse2"
                        DimPredefCol_Anagrafica = 100
                    Case "Col_giorno2"
                        DimPredefCol_Anagrafica = 50
                End Select
            Case "PlanningGiornaliero"
                Select Case nomeColonna
                    Case "col_Orario"
                        DimPredefCol_Anagrafica = 150
                    Case "col_IDRisorsa"
                        DimPredefCol_Anagrafica = 300
                    Case "dgHeight"
                        DimPredefCol_Anagrafica = 60
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Writes a width into the element named column_form, for example "col_Barcode" and
    ''' "Elenco_Articoli" give col_Barcode_Elenco_Articoli. It searches only the grandchildren of
    ''' the root, one level below each first-level section. It only changes elements that already
    ''' exist and never creates a missing one.
    ''' </summary>
    Public Sub _Agg_DimColInAnagrafica(ByVal nomeColonna As String, ByVal nomeForm As String, intWidth As Int32)

        CaricaConfigGeneraleSicuro(myXmlConfig)
        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement
        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes
            For Each cnode In cnode1.ChildNodes
                If cnode.Name = nomeColonna & "_" & nomeForm Then
                    ' Assigning an Int32 to InnerText goes through VB's implicit conversion to
                    ' String, so 130 is stored as the text "130".
                    cnode.InnerText = intWidth
                End If
            Next
            ' The save sits inside the outer loop, so the file is rewritten once for each
            ' first-level section of the root, not once per call.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Reads a show/hide flag for one column of one form. For every first-level section of the
    ''' root, it first adds the column_form element if it is missing, saves, and then reads the
    ''' value back. With several sections, the last match found wins. With no sections, the result
    ''' stays False, the Boolean default.
    ''' </summary>
    Function _MostraColonna(ByVal nomeCol As String, ByVal nomeForm As String) As Boolean

        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement

        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes

            ' The existence check is made per section, so the key ends up present in every
            ' first-level section, not just the first one.
            If Not VerificaEsistenzaNodo(cnode1, nomeCol & "_" & nomeForm) Then
                Dim mypath As String = pathCartellaConfig() + ConfigXmlFile
                Dim node As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, nomeCol & "_" & nomeForm, "")
                ' vis_PrzUnitScontato is the only column hidden by default. Every other new
                ' column_form key starts as "True".
                If nomeCol = "vis_PrzUnitScontato" Then
                    node.InnerText = "False"
                Else
                    node.InnerText = "True"
                End If
                cnode1.AppendChild(node)
                ' Saving right after the append persists the default, so the setters, which only
                ' update existing elements, can later find this key.
                SalvaConfigGeneraleSicuro(myXmlConfig, mypath)
            End If

            ' This scan runs after the possible append, so a node created just above is found, and
            ' its default is returned on the first call.
            For Each cnode In cnode1.ChildNodes
                If cnode.Name = nomeCol & "_" & nomeForm Then
                    ' The element text is converted implicitly from String to Boolean. "True" and
                    ' "False" convert, but text that is not a Boolean string raises
                    ' InvalidCastException.
                    _MostraColonna = cnode.InnerText
                End If
            Next
        Next
    End Function


    ''' <summary>
    ''' Stores a show/hide flag for column_form. The Boolean is written as the text "True" or
    ''' "False", which _MostraColonna converts back. A key that was never created by _MostraColonna
    ''' is silently left unset.
    ''' </summary>
    Sub _Agg_MostraColonna(ByVal nomeColonna As String, ByVal nomeForm As String, bitIMposta As Boolean)

        CaricaConfigGeneraleSicuro(myXmlConfig)
        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement
        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes
            For Each cnode In cnode1.ChildNodes
                If cnode.Name = nomeColonna & "_" & nomeForm Then
                    cnode.InnerText = bitIMposta
                End If
            Next
            ' As in the width setter, the file is saved once per first-level section.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Reads whether prices should be shown with VAT for one document type. The key is
    ''' "visPrezziIvati_" followed by the type number, so IDTipoDoc 3 gives visPrezziIvati_3. A
    ''' missing key is created with "True" in each section and saved before it is read, and the last
    ''' match wins.
    ''' </summary>
    Function _MostraPrezziIvatiInDoc(ByVal IDTipoDoc As Integer) As Boolean

        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement

        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes

            If Not VerificaEsistenzaNodo(cnode1, "visPrezziIvati_" & IDTipoDoc) Then
                Dim mypath As String = pathCartellaConfig() + ConfigXmlFile
                Dim node As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "visPrezziIvati_" & IDTipoDoc, "")
                ' New document types show prices with VAT until the setter below changes the
                ' value.
                node.InnerText = "True"

                cnode1.AppendChild(node)
                SalvaConfigGeneraleSicuro(myXmlConfig, mypath)
            End If

            For Each cnode In cnode1.ChildNodes
                If cnode.Name = "visPrezziIvati_" & IDTipoDoc Then
                    ' This uses the same implicit String-to-Boolean conversion as _MostraColonna,
                    ' with the same failure on unexpected text.
                    _MostraPrezziIvatiInDoc = cnode.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Updates the visPrezziIvati_ key for a document type, writing bitMostra as "True" or "False".
    ''' The key must already exist, which normally means _MostraPrezziIvatiInDoc has been called for
    ''' that type at least once.
    ''' </summary>
    Sub _Agg_MostraPrezziIvatiInDoc(ByVal IDTipoDoc As Integer, bitMostra As Boolean)

        CaricaConfigGeneraleSicuro(myXmlConfig)
        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement
        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes
            For Each cnode In cnode1.ChildNodes
                If cnode.Name = "visPrezziIvati_" & IDTipoDoc Then
                    cnode.InnerText = bitMostra
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Reads whether documents of this type are saved on close without asking. The key is
    ''' "SaveDocNoConfirm_" followed by the type number. It follows the same create-if-missing,
    ''' save, then read sequence as the other readers, with last match winning across sections.
    ''' </summary>
    Function _bitSalvaMOdificheDocNoConfirmAllaChiusura(ByVal IDTipoDoc As Integer) As Boolean

        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Root As XmlNode
        Root = myXmlConfig.DocumentElement

        Dim cnode As XmlNode
        Dim cnode1 As XmlNode

        For Each cnode1 In Root.ChildNodes

            If Not VerificaEsistenzaNodo(cnode1, "SaveDocNoConfirm_" & IDTipoDoc) Then
                Dim mypath As String = pathCartellaConfig() + ConfigXmlFile
                Dim node As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "SaveDocNoConfirm_" & IDTipoDoc, "")
                ' A newly added key starts as "False", so the flag is off for a document type
                ' until its element text is changed in the file.
                node.InnerText = "False"

                cnode1.AppendChild(node)
                SalvaConfigGeneraleSicuro(myXmlConfig, mypath)
            End If

            For Each cnode In cnode1.ChildNodes
                If cnode.Name = "SaveDocNoConfirm_" & IDTipoDoc Then
                    ' The String-to-Boolean conversion here fails the same way if the element
                    ' holds anything other than a Boolean string.
                    _bitSalvaMOdificheDocNoConfirmAllaChiusura = cnode.InnerText
                End If
            Next
        Next
    End Function


End Module
