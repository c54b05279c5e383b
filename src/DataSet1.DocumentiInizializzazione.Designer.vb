Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TabDocumentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabDocumentiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDDocumento = New Global.System.Data.DataColumn("IDDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDocumento)
            Me.columnIDAzienda = New Global.System.Data.DataColumn("IDAzienda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAzienda)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnCodDocumento = New Global.System.Data.DataColumn("CodDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDocumento)
            Me.columnIDAnagrafica = New Global.System.Data.DataColumn("IDAnagrafica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAnagrafica)
            Me.columnTipoContatto = New Global.System.Data.DataColumn("TipoContatto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContatto)
            Me.columnIDTipologiaNominativo = New Global.System.Data.DataColumn("IDTipologiaNominativo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipologiaNominativo)
            Me.columnRagSociale_Nominativo = New Global.System.Data.DataColumn("RagSociale_Nominativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagSociale_Nominativo)
            Me.columnIndirizzo = New Global.System.Data.DataColumn("Indirizzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndirizzo)
            Me.columnCittà = New Global.System.Data.DataColumn("Città", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCittà)
            Me.columnProvincia = New Global.System.Data.DataColumn("Provincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvincia)
            Me.columnCap = New Global.System.Data.DataColumn("Cap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCap)
            Me.columnNazione = New Global.System.Data.DataColumn("Nazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNazione)
            Me.columnPiva = New Global.System.Data.DataColumn("Piva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPiva)
            Me.columnCodiceFiscale = New Global.System.Data.DataColumn("CodiceFiscale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceFiscale)
            Me.columnDenominazione_D2 = New Global.System.Data.DataColumn("Denominazione_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenominazione_D2)
            Me.columnIndirizzo_D2 = New Global.System.Data.DataColumn("Indirizzo_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndirizzo_D2)
            Me.columnCittà_D2 = New Global.System.Data.DataColumn("Città_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCittà_D2)
            Me.columnProvincia_D2 = New Global.System.Data.DataColumn("Provincia_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvincia_D2)
            Me.columnCap_D2 = New Global.System.Data.DataColumn("Cap_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCap_D2)
            Me.columnNazione_D2 = New Global.System.Data.DataColumn("Nazione_D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNazione_D2)
            Me.columnIDDestinazione = New Global.System.Data.DataColumn("IDDestinazione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDestinazione)
            Me.columnNumeroDocumento = New Global.System.Data.DataColumn("NumeroDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroDocumento)
            Me.columnNumSec = New Global.System.Data.DataColumn("NumSec", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSec)
            Me.columnNumerazione = New Global.System.Data.DataColumn("Numerazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerazione)
            Me.columnAnnoDocumento = New Global.System.Data.DataColumn("AnnoDocumento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnoDocumento)
            Me.columnDataDocumento = New Global.System.Data.DataColumn("DataDocumento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocumento)
            Me.columnModalitàPagamento = New Global.System.Data.DataColumn("ModalitàPagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModalitàPagamento)
            Me.columnSpedizioneMezzo = New Global.System.Data.DataColumn("SpedizioneMezzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpedizioneMezzo)
            Me.columnCausaleTrasporto = New Global.System.Data.DataColumn("CausaleTrasporto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCausaleTrasporto)
            Me.columnPorto = New Global.System.Data.DataColumn("Porto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorto)
            Me.columnVettore = New Global.System.Data.DataColumn("Vettore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVettore)
            Me.columnColliAspetto = New Global.System.Data.DataColumn("ColliAspetto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColliAspetto)
            Me.columnColliNum = New Global.System.Data.DataColumn("ColliNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColliNum)
            Me.columnSconto = New Global.System.Data.DataColumn("Sconto", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSconto)
            Me.columnTotaleImponibile = New Global.System.Data.DataColumn("TotaleImponibile", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleImponibile)
            Me.columnTotaleIVA = New Global.System.Data.DataColumn("TotaleIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleIVA)
            Me.columnTotaleIvato = New Global.System.Data.DataColumn("TotaleIvato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleIvato)
            Me.columnNettoAPagare = New Global.System.Data.DataColumn("NettoAPagare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNettoAPagare)
            Me.columnPeso = New Global.System.Data.DataColumn("Peso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso)
            Me.columnNoteGeneriche = New Global.System.Data.DataColumn("NoteGeneriche", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteGeneriche)
            Me.columnDataTrasporto = New Global.System.Data.DataColumn("DataTrasporto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataTrasporto)
            Me.columnOraTrasporto = New Global.System.Data.DataColumn("OraTrasporto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOraTrasporto)
            Me.columnIDModPagamento = New Global.System.Data.DataColumn("IDModPagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModPagamento)
            Me.columnIDUtente = New Global.System.Data.DataColumn("IDUtente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUtente)
            Me.columnIDAgente = New Global.System.Data.DataColumn("IDAgente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAgente)
            Me.columnIDSpesaDoc = New Global.System.Data.DataColumn("IDSpesaDoc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSpesaDoc)
            Me.columnDescrizioneSpesa = New Global.System.Data.DataColumn("DescrizioneSpesa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneSpesa)
            Me.columnAliqIVASpesa = New Global.System.Data.DataColumn("AliqIVASpesa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAliqIVASpesa)
            Me.columnPrezzoSpesa = New Global.System.Data.DataColumn("PrezzoSpesa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrezzoSpesa)
            Me.columnNotePieDiPagina = New Global.System.Data.DataColumn("NotePieDiPagina", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotePieDiPagina)
            Me.columnTotaleCosto = New Global.System.Data.DataColumn("TotaleCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleCosto)
            Me.columnTotaleRicavo = New Global.System.Data.DataColumn("TotaleRicavo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleRicavo)
            Me.columnpercRitAcconto = New Global.System.Data.DataColumn("percRitAcconto", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpercRitAcconto)
            Me.columnpercSuImponRitAcc = New Global.System.Data.DataColumn("percSuImponRitAcc", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpercSuImponRitAcc)
            Me.columnRitAcconto = New Global.System.Data.DataColumn("RitAcconto", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRitAcconto)
            Me.columnContante = New Global.System.Data.DataColumn("Contante", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContante)
            Me.columnResto = New Global.System.Data.DataColumn("Resto", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResto)
            Me.columnTotaleSaldato = New Global.System.Data.DataColumn("TotaleSaldato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleSaldato)
            Me.columnTotaleSaldoResiduo = New Global.System.Data.DataColumn("TotaleSaldoResiduo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotaleSaldoResiduo)
            Me.columnEsportato = New Global.System.Data.DataColumn("Esportato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsportato)
            Me.columnAcconto = New Global.System.Data.DataColumn("Acconto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcconto)
            Me.columnPagato = New Global.System.Data.DataColumn("Pagato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagato)
            Me.columnDescrizioneDoc = New Global.System.Data.DataColumn("DescrizioneDoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneDoc)
            Me.columnStatoDocumento = New Global.System.Data.DataColumn("StatoDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatoDocumento)
            Me.columnIDDocGenerato = New Global.System.Data.DataColumn("IDDocGenerato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDDocGenerato)
            Me.columnIDTipoDocGenerato = New Global.System.Data.DataColumn("IDTipoDocGenerato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoDocGenerato)
            Me.columnNumFattFornitore = New Global.System.Data.DataColumn("NumFattFornitore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumFattFornitore)
            Me.columnDataFattFornitore = New Global.System.Data.DataColumn("DataFattFornitore", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFattFornitore)
            Me.columnNumDDT = New Global.System.Data.DataColumn("NumDDT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumDDT)
            Me.columnDataDDT = New Global.System.Data.DataColumn("DataDDT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDDT)
            Me.columnRifOrdine = New Global.System.Data.DataColumn("RifOrdine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRifOrdine)
            Me.columnOra = New Global.System.Data.DataColumn("Ora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOra)
            Me.columnIDCassa = New Global.System.Data.DataColumn("IDCassa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCassa)
            Me.columnScontrinoEmesso = New Global.System.Data.DataColumn("ScontrinoEmesso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScontrinoEmesso)
            Me.columnDataSaldoDoc = New Global.System.Data.DataColumn("DataSaldoDoc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSaldoDoc)
            Me.columnEvaso = New Global.System.Data.DataColumn("Evaso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvaso)
            Me.columnIDcategoriaCliente = New Global.System.Data.DataColumn("IDcategoriaCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDcategoriaCliente)
            Me.columnIvaSospesa = New Global.System.Data.DataColumn("IvaSospesa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIvaSospesa)
            Me.columnIvaPerCassa = New Global.System.Data.DataColumn("IvaPerCassa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIvaPerCassa)
            Me.columnIDCentroDiCosto = New Global.System.Data.DataColumn("IDCentroDiCosto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCentroDiCosto)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDDocumento}, true))
            Me.columnIDDocumento.AutoIncrement = true
            Me.columnIDDocumento.AutoIncrementSeed = -1
            Me.columnIDDocumento.AutoIncrementStep = -1
            Me.columnIDDocumento.AllowDBNull = false
            Me.columnIDDocumento.ReadOnly = true
            Me.columnIDDocumento.Unique = true
            Me.columnCodDocumento.MaxLength = 50
            Me.columnRagSociale_Nominativo.MaxLength = 300
            Me.columnIndirizzo.MaxLength = 100
            Me.columnCittà.MaxLength = 50
            Me.columnProvincia.MaxLength = 10
            Me.columnCap.MaxLength = 10
            Me.columnNazione.MaxLength = 50
            Me.columnPiva.MaxLength = 50
            Me.columnCodiceFiscale.MaxLength = 50
            Me.columnDenominazione_D2.MaxLength = 300
            Me.columnIndirizzo_D2.MaxLength = 200
            Me.columnCittà_D2.MaxLength = 50
            Me.columnProvincia_D2.MaxLength = 10
            Me.columnCap_D2.MaxLength = 10
            Me.columnNazione_D2.MaxLength = 50
            Me.columnNumSec.MaxLength = 50
            Me.columnNumerazione.MaxLength = 50
            Me.columnModalitàPagamento.MaxLength = 50
            Me.columnSpedizioneMezzo.MaxLength = 50
            Me.columnCausaleTrasporto.MaxLength = 50
            Me.columnPorto.MaxLength = 50
            Me.columnVettore.MaxLength = 300
            Me.columnColliAspetto.MaxLength = 50
            Me.columnColliNum.MaxLength = 10
            Me.columnPeso.MaxLength = 10
            Me.columnNoteGeneriche.MaxLength = 2147483647
            Me.columnOraTrasporto.MaxLength = 10
            Me.columnDescrizioneSpesa.MaxLength = 100
            Me.columnNotePieDiPagina.MaxLength = 2147483647
            Me.columnDescrizioneDoc.MaxLength = 300
            Me.columnStatoDocumento.MaxLength = 300
            Me.columnNumFattFornitore.MaxLength = 50
            Me.columnNumDDT.MaxLength = 50
            Me.columnRifOrdine.MaxLength = 50
            Me.columnOra.MaxLength = 20
            Me.columnIDCassa.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTabDocumentiRow() As TabDocumentiRow
            Return CType(Me.NewRow,TabDocumentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TabDocumentiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TabDocumentiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TabDocumentiRowChangedEvent) Is Nothing) Then
                RaiseEvent TabDocumentiRowChanged(Me, New TabDocumentiRowChangeEvent(CType(e.Row,TabDocumentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TabDocumentiRowChangingEvent) Is Nothing) Then
                RaiseEvent TabDocumentiRowChanging(Me, New TabDocumentiRowChangeEvent(CType(e.Row,TabDocumentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TabDocumentiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TabDocumentiRowDeleted(Me, New TabDocumentiRowChangeEvent(CType(e.Row,TabDocumentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TabDocumentiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TabDocumentiRowDeleting(Me, New TabDocumentiRowChangeEvent(CType(e.Row,TabDocumentiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTabDocumentiRow(ByVal row As TabDocumentiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TabDocumentiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TabPrimaNotaContabileDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabPrimaNotaContabileRow)
        
        Private columnIDPrimaNotaContabile As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnOperazione As Global.System.Data.DataColumn
        
        Private columnTipologia As Global.System.Data.DataColumn
        
        Private columnEntrate As Global.System.Data.DataColumn
        
        Private columnUscite As Global.System.Data.DataColumn
        
        Private columnImportoDoc As Global.System.Data.DataColumn
        
        Private columnDescrizionePagamento As Global.System.Data.DataColumn
        
        Private columnIDUtente As Global.System.Data.DataColumn
        
        Private columnNumeroRegistro As Global.System.Data.DataColumn
        
        Private columnIDBanca As Global.System.Data.DataColumn
        
        Private columnNomeBanca As Global.System.Data.DataColumn
        
        Private columnAnno As Global.System.Data.DataColumn
        
        Private columnIDDocumento As Global.System.Data.DataColumn
        
        Private columnAccreditoIn As Global.System.Data.DataColumn
        
        Private columnIDPagamento As Global.System.Data.DataColumn
        
        Private columnTipoDocumento As Global.System.Data.DataColumn
        
        Private columnIDAnagrafica As Global.System.Data.DataColumn
        
        Private columnTipoContatto As Global.System.Data.DataColumn
        
        Private columnRagSociale_Nominativo As Global.System.Data.DataColumn
        
        Private columnIDTipoConto As Global.System.Data.DataColumn
        
        Private columnIDAzienda As Global.System.Data.DataColumn
        
        Private columnEsportato As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnTipoPagamento As Global.System.Data.DataColumn
        
        Private columnIDCodiceIva As Global.System.Data.DataColumn
        
        Private columnImportoIva As Global.System.Data.DataColumn
        
        Private columnImportoImponibile As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TabPrimaNotaContabile"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDPrimaNotaContabileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPrimaNotaContabile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OperazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipologiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipologia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EntrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UsciteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUscite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportoDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoDoc
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPrimaNotaContabileRowChanging As TabPrimaNotaContabileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPrimaNotaContabileRowChanged As TabPrimaNotaContabileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPrimaNotaContabileRowDeleting As TabPrimaNotaContabileRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TabPrimaNotaContabileRowDeleted As TabPrimaNotaContabileRowChangeEventHandler
        
    End Class
    
End Class
