Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Security.AccessControl

Partial Module Mod_CreaFileConfig

    ''' <summary>
    ''' Reads the tab button height, adding the element with a default of 18 wherever it is missing.
    ''' </summary>
    Function _AltezzaPulsantiSchedePannello() As Integer
        Dim NumPulsantiInVB As Integer
        ' Only the reading methods run this check first; the update methods load straight away.
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Dim NomeFileConfig As String
        Node_a = myXmlConfig.DocumentElement
        ' The loop variable reuses Node_a, but the loop runs over the root's children, so each
        ' direct child of the root is treated as a section; a section lacking the element gets one
        ' appended and the file is saved at once, so every section ends up with its own copy.
        For Each Node_a In Node_a.ChildNodes
            If VerificaEsistenzaNodo(Node_a, "pulsantiSchedeItemSizeHeight") = False Then
                NomeFileConfig = pathCartellaConfig() & ConfigXmlFile
                Node_b = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "pulsantiSchedeItemSizeHeight", "")
                Node_b.InnerText = 18
                Node_a.AppendChild(Node_b)
                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If
            ' Every section is scanned and each match overwrites the result, so the last section
            ' wins: with one section holding 20 and a second with no entry, the second gets 18 and
            ' 18 is returned. With no sections the result is 0, and non-numeric text makes
            ' Convert.ToInt32 throw FormatException.
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "pulsantiSchedeItemSizeHeight"
                        NumPulsantiInVB = Convert.ToInt32(Node_b.InnerText)
                End Select
            Next Node_b
        Next Node_a
        Return NumPulsantiInVB
    End Function
    ''' <summary>
    ''' Writes Height into the matching element of every section; nothing is created here, so a
    ''' section without the element stays unchanged until the reading method has added it.
    ''' </summary>
    Function _AggAltezzaPulsantiSchedePannello(Height As Integer)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "pulsantiSchedeItemSizeHeight"
                        Node_b.InnerText = Height
                End Select
            Next Node_b
            ' The file is saved once per section, whether or not that section held a match.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next Node_a
    End Function
    ''' <summary>
    ''' Same read-or-create pattern as the height, for the button count with a default of 53.
    ''' </summary>
    Function _NumPulsantiInVB() As Integer
        Dim NumPulsantiInVB As Integer
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Dim NomeFileConfig As String
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            If VerificaEsistenzaNodo(Node_a, "NumPulsantiInVB") = False Then
                NomeFileConfig = pathCartellaConfig() & ConfigXmlFile
                Node_b = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "NumPulsantiInVB", "")
                Node_b.InnerText = 53
                Node_a.AppendChild(Node_b)
                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "NumPulsantiInVB"
                        ' As with the height, a later section's value replaces an earlier one.
                        NumPulsantiInVB = Convert.ToInt32(Node_b.InnerText)
                End Select
            Next Node_b
        Next Node_a
        Return NumPulsantiInVB
    End Function
    ''' <summary>
    ''' Writes num into the button count element of every section, saving after each section.
    ''' </summary>
    Function _AggNumPulsantiInVB(num As Integer)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "NumPulsantiInVB"
                        Node_b.InnerText = num
                End Select
            Next Node_b
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next Node_a
    End Function
    ''' <summary>
    ''' Connection timeout, defaulting to 120 when created; the function's own name serves as the
    ''' result variable.
    ''' </summary>
    Function _TimeoutConn() As Integer
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Dim NomeFileConfig As String
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            If VerificaEsistenzaNodo(Node_a, "_TimeoutConn") = False Then
                NomeFileConfig = pathCartellaConfig() & ConfigXmlFile
                Node_b = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "_TimeoutConn", "")
                Node_b.InnerText = 120
                Node_a.AppendChild(Node_b)
                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "_TimeoutConn"
                        ' Assigning to the function name sets the value returned below, and a
                        ' later section overwrites it.
                        _TimeoutConn = Convert.ToInt32(Node_b.InnerText)
                End Select
            Next Node_b
        Next Node_a
        Return _TimeoutConn
    End Function
    ''' <summary>
    ''' Writes num into every _TimeoutConn element and saves once per section.
    ''' </summary>
    Function _AggTimeoutConn(num As Integer)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "_TimeoutConn"
                        Node_b.InnerText = num
                End Select
            Next Node_b
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next Node_a
    End Function
    ''' <summary>
    ''' Reads the WMS connection string; the locals shadow the module fields, so this method always
    ''' uses the file in the Configurazione folder beside the executable and leaves the shared
    ''' document untouched.
    ''' </summary>
    Public Function _ReadConnectionStringWMS() As String
        Dim percorsoFileXml As String = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim myXmlConfig As New Xml.XmlDocument
        Dim ConfigXmlFile As String = "\ConfigGenerale.xml"
        Dim NomeFileConfig As String = percorsoFileXml & ConfigXmlFile
        Dim connectionStringWMS As String
        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        ' The two-argument overload loads from the explicit path built above.
        CaricaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)

        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            If VerificaEsistenzaNodo(Node_a, "connectionStringWMS") = False Then
                Dim p As String = NomeFileConfig
                Node_b = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "connectionStringWMS", "")
                ' A missing entry is created empty, so a fresh file returns an empty string.
                Node_b.InnerText = ""
                Node_a.AppendChild(Node_b)
                SalvaConfigGeneraleSicuro(myXmlConfig, p)
            End If
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "connectionStringWMS"
                        ' The value is trimmed; if the root has no sections the variable is never
                        ' set and Nothing is returned.
                        connectionStringWMS = Trim(Node_b.InnerText)
                End Select
            Next Node_b
        Next Node_a
        Return connectionStringWMS
    End Function
    ''' <summary>
    ''' Trims strValore and writes it into every connectionStringWMS element, using the same local
    ''' path as the reader.
    ''' </summary>
    Public Sub _UpdateConnectionStringWMS(ByVal strValore As String)
        Dim percorsoFileXml As String = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim myXmlConfig As New Xml.XmlDocument
        Dim ConfigXmlFile As String = "\ConfigGenerale.xml"
        Dim NomeFileConfig As String = percorsoFileXml & ConfigXmlFile
        CaricaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)

        Dim connectionStringWMS As String
        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "connectionStringWMS"
                        connectionStringWMS = Trim(strValore)
                        Node_b.InnerText = connectionStringWMS
                End Select
            Next Node_b
            ' Saved once per section to the local path, not to the module path.
            SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
        Next Node_a
    End Sub
    ''' <summary>
    ''' Reads the export path PathFileXmlPerZenvobex, creating an empty entry where missing and
    ''' returning the trimmed value of the last section.
    ''' </summary>
    Public Function _pathFileXMLPerZenvobex() As String
        Dim pathFileXmlPerZenvobex As String
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)
        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Dim NomeFileConfig As String
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            If VerificaEsistenzaNodo(Node_a, "PathFileXmlPerZenvobex") = False Then
                NomeFileConfig = pathCartellaConfig() & ConfigXmlFile
                Node_b = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "PathFileXmlPerZenvobex", "")
                Node_b.InnerText = ""
                Node_a.AppendChild(Node_b)
                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "PathFileXmlPerZenvobex"
                        pathFileXmlPerZenvobex = Trim(Node_b.InnerText)
                End Select
            Next Node_b
        Next Node_a
        Return pathFileXmlPerZenvobex
    End Function
    ''' <summary>
    ''' Stores the trimmed path in every existing PathFileXmlPerZenvobex element and saves once per
    ''' section.
    ''' </summary>
    Public Sub _AggiornapathFileXMLPerZenvobex(ByVal strPathFileXmlPerZenvobex As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim Node_a As System.Xml.XmlNode
        Dim Node_b As System.Xml.XmlNode
        Node_a = myXmlConfig.DocumentElement
        For Each Node_a In Node_a.ChildNodes
            For Each Node_b In Node_a.ChildNodes
                Select Case Node_b.Name
                    Case "PathFileXmlPerZenvobex"
                        Node_b.InnerText = Trim(strPathFileXmlPerZenvobex)
                End Select
            Next Node_b
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next Node_a
    End Sub

    ''' <summary>
    ''' Builds the secondary database connection string from the current one, with the database name
    ''' fixed as BelbeRel.
    ''' </summary>
    Function _connectStringBelbeRel() As String
        Dim nomeDataBase As String = "BelbeRel"
        Dim localConnection As String = DB_connessione.GetConnectionString()
        ' Whatever ChangeDatabaseInConnectionString returns is passed back as is.
        Dim BelbeRelConnStr As String = DB_connessione.ChangeDatabaseInConnectionString(localConnection, nomeDataBase)
        Return BelbeRelConnStr
    End Function
End Module
