Option Strict Off
Option Explicit On

Imports System

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Returning False tells the ShouldSerialize-plus-property-name pattern of reflection-based
    ''' property descriptors not to persist the DTArticoliPerAgente property. Every ShouldSerialize
    ''' function below follows the same rule for its own property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTArticoliPerAgente() As Boolean
        ' The result is a constant, so nothing about the data set changes the answer, not even
        ' whether the table holds rows.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTStatistiche() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTSituazionePatrimoniale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTGenerico() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTStampaEtichette() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTPagamentiDareAvere() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTGestPartite() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTPromemoriaConti() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This one is named with a Tbl prefix instead of DT, but it behaves exactly like the functions
    ''' above it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTblDettaglioCosti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDTStampaArticoli() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handles a collection-change notification. Only a Remove action re-runs InitVars. Add and
    ''' Refresh actions pass through with no effect in this method.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' The sender argument is ignored, so a removal gets the same reaction whichever collection
        ' raised the event.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Builds the XML schema type for the whole data set: a sequence holding one wildcard element
    ''' bound to the data set's namespace. It also makes sure xs holds the data set's schema, adding
    ''' it unless a candidate for that namespace compares as identical. The method is Shared, so it
    ''' needs no instance, yet it still builds a fresh DataSet1 on every call to read the namespace
    ''' and schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' An empty instance is enough, because only its namespace and generated schema are read,
        ' never any rows.
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' An xs:any wildcard stands in for the tables, so the returned type does not list table
        ' elements itself. Their definitions live in the schema placed in xs.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' Binding the wildcard to ds.Namespace means only elements from the data set's own
        ' namespace match the returned type.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' This schema describes the data set. It is either compared against schemas already in xs
        ' or added to xs below.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A duplicate check is only needed when xs already has a schema for the same target
        ' namespace. Otherwise control goes straight to the Add.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' The two memory streams hold serialized schema bytes, so schemas are compared by
            ' content. Two distinct XmlSchema objects for one namespace never match by reference.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The data set's schema is written to s1 once and reused for every candidate,
                ' while s2 is rewritten for each candidate.
                dsSchema.Write(s1)
                ' Several schemas can share one target namespace, so every one of them is tried in
                ' turn until a match is found or the enumerator ends.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' Truncating s2 before each write is required. Without it, a shorter candidate
                    ' would be compared together with leftover bytes from the previous candidate.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Different byte lengths prove the serializations differ, so the byte loop
                    ' runs only for equal lengths. Example: s1 at 1,840 bytes against a candidate
                    ' at 1,912 bytes skips straight to the next candidate.
                    If (s1.Length = s2.Length) Then
                        ' Both positions must be reset on every candidate. s2 sits at its end
                        ' after Write, and an earlier comparison may have left s1 partway through;
                        ' without the reset, ReadByte would return -1 straight away.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Each pass reads one byte from each stream and stops at the first unequal
                        ' pair or when s1 is exhausted. AndAlso prevents any read once s1 is at
                        ' its end, and equal lengths mean s2 cannot run out first. The body is
                        ' empty because the condition does all the work.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 is taken as a match. Example: two 1,840-byte
                        ' streams that differ at the 37th byte stop the loop after that byte is
                        ' read, leaving Position at 37. Since 37 is not 1,840, the next candidate
                        ' is tried.
                        If (s1.Position = s1.Length) Then
                            ' Returning here leaves xs unchanged, so repeated calls with the same
                            ' set do not add the schema again. The Finally block still runs and
                            ' closes both streams.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Closing in Finally releases both streams on every way out: the early return, the
                ' loop running to its end, or an exception thrown by Write or ReadByte.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' This line is reached when xs had no schema for the namespace, or when no candidate
        ' compared as identical. In the second case, xs ends up holding more than one schema for
        ' that namespace.
        xs.Add(dsSchema)
        ' The same wildcard type object is returned on both paths, whether or not xs was changed.
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub MovimentazioneArticoliRowChangeEventHandler(ByVal sender As Object, ByVal e As MovimentazioneArticoliRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabDocumentiRowChangeEventHandler(ByVal sender As Object, ByVal e As TabDocumentiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabPrimaNotaContabileRowChangeEventHandler(ByVal sender As Object, ByVal e As TabPrimaNotaContabileRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabellaCodiciIvaRowChangeEventHandler(ByVal sender As Object, ByVal e As TabellaCodiciIvaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub BARCODE_ARTICOLIRowChangeEventHandler(ByVal sender As Object, ByVal e As BARCODE_ARTICOLIRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTLottiSerialiRowChangeEventHandler(ByVal sender As Object, ByVal e As DTLottiSerialiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTable_ListinoPrezziRowChangeEventHandler(ByVal sender As Object, ByVal e As DTable_ListinoPrezziRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTDistintaProduzioneRowChangeEventHandler(ByVal sender As Object, ByVal e As DTDistintaProduzioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ElencoProvvigioniRowChangeEventHandler(ByVal sender As Object, ByVal e As ElencoProvvigioniRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabPagamentiRowChangeEventHandler(ByVal sender As Object, ByVal e As TabPagamentiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ANAGRAFICARowChangeEventHandler(ByVal sender As Object, ByVal e As ANAGRAFICARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabRegBuonoAcquistiRowChangeEventHandler(ByVal sender As Object, ByVal e As TabRegBuonoAcquistiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TabRegFatturaPagamenti_DettaglioRowChangeEventHandler(ByVal sender As Object, ByVal e As TabRegFatturaPagamenti_DettaglioRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTDettPagamentiRowChangeEventHandler(ByVal sender As Object, ByVal e As DTDettPagamentiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblCorrispettiviMensiliRowChangeEventHandler(ByVal sender As Object, ByVal e As TblCorrispettiviMensiliRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblTotaliCorrMensiliRowChangeEventHandler(ByVal sender As Object, ByVal e As TblTotaliCorrMensiliRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblPrimaNotaRowChangeEventHandler(ByVal sender As Object, ByVal e As TblPrimaNotaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTableInventarioRowChangeEventHandler(ByVal sender As Object, ByVal e As DTableInventarioRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblMovimPerMagazzinoRowChangeEventHandler(ByVal sender As Object, ByVal e As TblMovimPerMagazzinoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblTotaliPerMagazzinoRowChangeEventHandler(ByVal sender As Object, ByVal e As TblTotaliPerMagazzinoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTRigheDocumentoRowChangeEventHandler(ByVal sender As Object, ByVal e As DTRigheDocumentoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblPlanningRowChangeEventHandler(ByVal sender As Object, ByVal e As TblPlanningRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblAnagraficaRowChangeEventHandler(ByVal sender As Object, ByVal e As TblAnagraficaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTArticoliPerAgenteRowChangeEventHandler(ByVal sender As Object, ByVal e As DTArticoliPerAgenteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTStatisticheRowChangeEventHandler(ByVal sender As Object, ByVal e As DTStatisticheRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTSituazionePatrimonialeRowChangeEventHandler(ByVal sender As Object, ByVal e As DTSituazionePatrimonialeRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTGenericoRowChangeEventHandler(ByVal sender As Object, ByVal e As DTGenericoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTStampaEtichetteRowChangeEventHandler(ByVal sender As Object, ByVal e As DTStampaEtichetteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTPagamentiDareAvereRowChangeEventHandler(ByVal sender As Object, ByVal e As DTPagamentiDareAvereRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTGestPartiteRowChangeEventHandler(ByVal sender As Object, ByVal e As DTGestPartiteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTPromemoriaContiRowChangeEventHandler(ByVal sender As Object, ByVal e As DTPromemoriaContiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TblDettaglioCostiRowChangeEventHandler(ByVal sender As Object, ByVal e As TblDettaglioCostiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DTStampaArticoliRowChangeEventHandler(ByVal sender As Object, ByVal e As DTStampaArticoliRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MovimentazioneArticoliDataTable
        Inherits Global.System.Data.TypedTableBase(Of MovimentazioneArticoliRow)
        
        ''' <summary>
        ''' Every column field holds Nothing until it is assigned, and its ...Column property hands
        ''' it back unchanged. A caller that reads a property too early therefore gets Nothing
        ''' rather than an exception.
        ''' </summary>
        Private columnIDMovArticoli As Global.System.Data.DataColumn
        
        Private columnIDAzienda As Global.System.Data.DataColumn
        
        Private columnDataOperazione As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Note the lower-case c in columnIDcategorie and the lower-case start of columncategoria.
        ''' VB identifiers are case-insensitive, so another member here cannot differ from these
        ''' only in letter case.
        ''' </summary>
        Private columnIDcategorie As Global.System.Data.DataColumn
        
        Private columncategoria As Global.System.Data.DataColumn
        
        Private columnIDArticolo As Global.System.Data.DataColumn
        
        Private columnCodiceArticolo As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnIDAnagrafica As Global.System.Data.DataColumn
        
        Private columnTipoContatto As Global.System.Data.DataColumn
        
        Private columnRagSociale_DescNominativo As Global.System.Data.DataColumn
        
        Private columnCaricato As Global.System.Data.DataColumn
        
        Private columnScaricato As Global.System.Data.DataColumn
        
        Private columnUMPeso As Global.System.Data.DataColumn
        
        Private columnPeso As Global.System.Data.DataColumn
        
        Private columnQtaInArrivo As Global.System.Data.DataColumn
        
        Private columnPrezzoUnitario As Global.System.Data.DataColumn
        
        Private columnPrzUnitarioIvato As Global.System.Data.DataColumn
        
        Private columnImportoTotale As Global.System.Data.DataColumn
        
        Private columnImportoTotIvato As Global.System.Data.DataColumn
        
        Private columnEcoContributo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' There are five separate fields, columnSconto1 to columnSconto5, rather than one
        ''' collection. Code that handles all of them must name each one, and adding a sixth needs a
        ''' new field plus a new property.
        ''' </summary>
        Private columnSconto1 As Global.System.Data.DataColumn
        
        Private columnSconto2 As Global.System.Data.DataColumn
        
        Private columnSconto3 As Global.System.Data.DataColumn
        
        Private columnSconto4 As Global.System.Data.DataColumn
        
        Private columnSconto5 As Global.System.Data.DataColumn
        
        Private columnIDRegistro As Global.System.Data.DataColumn
        
        Private columnCausale As Global.System.Data.DataColumn
        
        Private columnAnnoDocumento As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The lower-case p is kept here and in percRicaricoColumn. Callers may write either case,
        ''' since VB resolves both to this member.
        ''' </summary>
        Private columnpercRicarico As Global.System.Data.DataColumn
        
        Private columnIDListino As Global.System.Data.DataColumn
        
        Private columnIDDocumento As Global.System.Data.DataColumn
        
        Private columnIDTipoDoc As Global.System.Data.DataColumn
        
        Private columnIDDettDoc As Global.System.Data.DataColumn
        
        Private columnIDMagazzino As Global.System.Data.DataColumn
        
        Private columnMagazzino As Global.System.Data.DataColumn
        
        Private columnIDArtAssemblato As Global.System.Data.DataColumn
        
        Private columnIDUtente As Global.System.Data.DataColumn
        
        Private columnIDAliqIva As Global.System.Data.DataColumn
        
        Private columnAliqIva As Global.System.Data.DataColumn
        
        Private columnIDTipoConto As Global.System.Data.DataColumn
        
        Private columnTipologiaConto As Global.System.Data.DataColumn
        
        Private columnTipoMovimento As Global.System.Data.DataColumn
        
        Private columnSerialeLotto As Global.System.Data.DataColumn
        
        Private columnScadenza As Global.System.Data.DataColumn
        
        Private columnIDTipologiaArticolo As Global.System.Data.DataColumn
        
        Private columnDataFattFornitore As Global.System.Data.DataColumn
        
        Private columnNumFattFornitore As Global.System.Data.DataColumn
        
        Private columnCodProduzione As Global.System.Data.DataColumn
        
        Private columnIDTaglia As Global.System.Data.DataColumn
        
        Private columnTaglia As Global.System.Data.DataColumn
        
        Private columnIDColore As Global.System.Data.DataColumn
        
        Private columnColore As Global.System.Data.DataColumn
        
        Private columnSerialeLottoPadre As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The Id prefix differs in case from the ID prefix on the other fields. Because VB is
        ''' case-insensitive, IDFornitoreRiferimentoColumn written by a caller still reaches this
        ''' column.
        ''' </summary>
        Private columnIdFornitoreRiferimento As Global.System.Data.DataColumn
        
        Private columnNomeFornitoreRiferimento As Global.System.Data.DataColumn
        
        Private columnDataProduzioneLotto As Global.System.Data.DataColumn
        
        Private columnReso As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the last declared column field. Every column needs both a field in this list and
        ''' a matching read-only property below; a field added without its property cannot be
        ''' reached from outside the class.
        ''' </summary>
        Private columnNote As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the default constructor for a standalone table. The name is set first, then
        ''' InitClass runs inside the BeginInit/EndInit bracket, so the table is marked as
        ''' initialising while its columns are set up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name MovimentazioneArticoli is fixed here. The copy constructor below instead
            ' takes whatever name the source table carries.
            Me.TableName = "MovimentazioneArticoli"
            ' BeginInit and EndInit come from the ISupportInitialize implementation on DataTable.
            ' Leaving out EndInit would leave the started initialisation unfinished.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds an empty table that takes over only table-level settings from an existing table:
        ''' name, case sensitivity, locale, namespace, prefix and minimum capacity. No columns or
        ''' rows are copied, and this constructor assigns none of the column fields itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' table.DataSet is dereferenced here and in the two checks below, so the source table
            ' must belong to a DataSet; a standalone table raises NullReferenceException.
            ' CaseSensitive is copied only when it differs from the DataSet's value. A table that
            ' simply follows its DataSet therefore leaves this one on its default.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. Example: a table in it-IT inside a
            ' DataSet in en-US gives different names, so it-IT is copied; if both are it-IT,
            ' nothing is set.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' The namespace follows the same rule as the two settings above. It is copied only
            ' when the source table overrides its DataSet's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Unlike the three conditional settings above, Prefix and MinimumCapacity are copied
            ' every time. They always end up equal to the source table's values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Order matters here. The base class first restores the table from info and context, and
        ''' only then does InitVars run on the restored table. Unlike the default constructor,
        ''' InitClass is not called on this path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns its field directly, with no lookup by name. Repeated
        ''' calls are cheap and yield the same DataColumn object for as long as the field is not
        ''' reassigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDMovArticoliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMovArticoli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAziendaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAzienda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataOperazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataOperazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDcategorieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDcategorie
            End Get
        End Property
        
        ''' <summary>
        ''' The property name mirrors the field's spelling, including its lower-case start. Renaming
        ''' either one does not rename the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property categoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategoria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodiceArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAnagraficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAnagrafica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoContattoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContatto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RagSociale_DescNominativoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagSociale_DescNominativo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaricatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaricato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ScaricatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaricato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UMPesoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUMPeso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PesoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtaInArrivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtaInArrivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrezzoUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrezzoUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrzUnitarioIvatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrzUnitarioIvato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportoTotaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoTotale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportoTotIvatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportoTotIvato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EcoContributoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEcoContributo
            End Get
        End Property
        
        ''' <summary>
        ''' Sconto1Column through Sconto5Column expose five independent columns. Nothing in this
        ''' class ties their values together or orders them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Sconto5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSconto5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDRegistroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRegistro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CausaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCausale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AnnoDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnnoDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property percRicaricoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpercRicarico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDListinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDListino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTipoDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipoDoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDDettDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDDettDoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDMagazzinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMagazzino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MagazzinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMagazzino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDArtAssemblatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDArtAssemblato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDAliqIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAliqIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AliqIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAliqIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTipoContoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipoConto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipologiaContoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipologiaConto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoMovimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoMovimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SerialeLottoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialeLotto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ScadenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScadenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTipologiaArticoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipologiaArticolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataFattFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFattFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NumFattFornitoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumFattFornitore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodProduzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodProduzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDTagliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTaglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TagliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IDColoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDColore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SerialeLottoPadreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialeLottoPadre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IdFornitoreRiferimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFornitoreRiferimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeFornitoreRiferimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeFornitoreRiferimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataProduzioneLottoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataProduzioneLotto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ResoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) hides Count from property grids. The value is Rows.Count, which still
        ''' includes rows marked Deleted until AcceptChanges removes them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' This is the default property, so table(i) returns a typed row. The index goes straight
        ''' to Rows, which throws for anything outside 0 to Count - 1. Example: with 3 rows,
        ''' table(2) is the last row and table(3) throws. A row reached this way can be in Deleted
        ''' state, and reading its current values then throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MovimentazioneArticoliRow
            Get
                Return CType(Me.Rows(index),MovimentazioneArticoliRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers attached to this event are held by the table instance. A long-lived table keeps
        ''' its subscribers reachable until they are removed with RemoveHandler.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MovimentazioneArticoliRowChanging As MovimentazioneArticoliRowChangeEventHandler
        
    End Class
    
End Class
