Partial Public Class DataSet1
	Inherits Global.System.Data.DataSet

	Partial Public Class MovimentazioneArticoliRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Records the row and the action together in one call. The debugger attribute makes a
		''' debugger step over this member by default while Just My Code is on.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As MovimentazioneArticoliRow, ByVal action As System.Data.DataRowAction)
			' Runs the EventArgs constructor first. EventArgs carries no data, so all meaningful
			' state lives in the two fields set next.
			MyBase.New
			' There is no check for Nothing, so a Nothing row is stored and Row later returns
			' Nothing. Handlers that read the row's members must guard against that themselves.
			Me.eventRow = row
			' Any value cast to DataRowAction is accepted, including combinations such as 4 Or 16
			' = 20, because nothing compares it against the defined members.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As MovimentazioneArticoliRow
			Get
				' Returns the row stored by the constructor, with no lookup and no wrapper.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Example: Action = DataRowAction.Change matches a stored 4. With a combined value
				' such as 20, that equality fails, while (Action And DataRowAction.Change) <> 0
				' still holds.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabDocumentiRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Typed as TabDocumentiRow, so a handler reads Row without a cast.
		''' </summary>
		Private eventRow As TabDocumentiRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Takes both values at once because neither field has a setter, so an instance cannot be
		''' reused for a second change.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabDocumentiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Stored as given, so DataRowAction.Nothing (0) can arrive here and means that no
			' change flag is set.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabDocumentiRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the value stored at construction. Reading it twice always gives the same
				' flag, since no member writes eventAction afterwards.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabPrimaNotaContabileRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Assigned only in the constructor below, which keeps Row fixed for the lifetime of the
		''' event object. This is a different row type from TblPrimaNotaRow further down.
		''' </summary>
		Private eventRow As TabPrimaNotaContabileRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabPrimaNotaContabileRow, ByVal action As System.Data.DataRowAction)
			' Base initialization comes before the assignments, in the same order as in every
			' other constructor here.
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabPrimaNotaContabileRow
			Get
				' A Nothing row passed to the constructor comes back here as Nothing, since it was
				' accepted without a check.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Delete is 2 in DataRowAction. A handler that must skip deletions can compare
				' this value with DataRowAction.Delete before touching the row.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabellaCodiciIvaRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the TabellaCodiciIvaRow whose change is being reported. Only the constructor and
		''' Row refer to it.
		''' </summary>
		Private eventRow As TabellaCodiciIvaRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Fills both fields in declaration order. There are no overloads, so every instance must
		''' be built with a row and an action.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabellaCodiciIvaRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Rollback (1) and Commit (8) can be stored here just as the edit actions can.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabellaCodiciIvaRow
			Get
				' The property has no setter, so the row cannot be swapped once a handler has
				' started reading it.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class BARCODE_ARTICOLIRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Private, so code outside the class reaches the row only through the typed Row property.
		''' </summary>
		Private eventRow As BARCODE_ARTICOLIRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As BARCODE_ARTICOLIRow, ByVal action As System.Data.DataRowAction)
			' EventArgs initialization runs here, before either field is written.
			MyBase.New
			Me.eventRow = row
			' ChangeOriginal (32) and ChangeCurrentAndOriginal (64) fit in this field just like
			' the simpler actions.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As BARCODE_ARTICOLIRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns eventAction unchanged, so a handler sees exactly the numeric flag value
				' the creator passed.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTLottiSerialiRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Keeps the DTLottiSerialiRow paired with eventAction; a handler needs both to know what
		''' changed and how.
		''' </summary>
		Private eventRow As DTLottiSerialiRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Builds the pair in one step. Stepping into this constructor is skipped while Just My
		''' Code is on.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTLottiSerialiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' For example, passing DataRowAction.Add stores 16, which Action later returns
			' unchanged.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTLottiSerialiRow
			Get
				' Hands back the stored row. Because the field is private and written only once,
				' this is the only way to reach it.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTable_ListinoPrezziRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTable_ListinoPrezziRow
		
		''' <summary>
		''' Paired with eventRow. An action without its row, or a row without its action, tells a
		''' handler only half of the change.
		''' </summary>
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTable_ListinoPrezziRow, ByVal action As System.Data.DataRowAction)
			' Nothing beyond base construction and two assignments happens here, and neither
			' argument is inspected, so no row or action value is rejected.
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTable_ListinoPrezziRow
			Get
				' Returns the DTable_ListinoPrezziRow given at construction. It is Nothing only if
				' Nothing was passed in.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTDistintaProduzioneRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Typed to DTDistintaProduzioneRow. A handler that receives a plain EventArgs must cast it
		''' back to this class to reach the row.
		''' </summary>
		Private eventRow As DTDistintaProduzioneRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Same contract as the other constructors: the row and the action are taken as given and
		''' kept for the object's lifetime.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTDistintaProduzioneRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Combined flags are not split up: 2 Or 8 = 10 is stored as 10.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTDistintaProduzioneRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' (Action And DataRowAction.Commit) <> 0 is true for Commit (8) and for any
				' combination that contains it, such as 10. Action = DataRowAction.Commit is true
				' only for exactly 8.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class ElencoProvvigioniRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Never reassigned after construction, so a handler may keep the event object and read Row
		''' later and still get the same row.
		''' </summary>
		Private eventRow As ElencoProvvigioniRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As ElencoProvvigioniRow, ByVal action As System.Data.DataRowAction)
			' Base first, then the fields. The two assignments do not depend on each other.
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As ElencoProvvigioniRow
			Get
				' Returns the ElencoProvvigioniRow stored at construction, or Nothing if that is
				' what was passed.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Reports the stored flag with no default substituted, so a zero value reads as
				' DataRowAction.Nothing.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabPagamentiRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the reported TabPagamentiRow. The class keeps no reference to a table or data set
		''' of its own.
		''' </summary>
		Private eventRow As TabPagamentiRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Both arguments are required. No constructor derives the action from the row.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabPagamentiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Taken from the argument, not from the row's RowState, so this value is whatever the
			' creator chose.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabPagamentiRow
			Get
				' A plain field read with no side effects, so it may be called any number of
				' times.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class ANAGRAFICARowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Declared as ANAGRAFICARow, a different type from TblAnagraficaRow further down, so the
		''' two event classes are not interchangeable.
		''' </summary>
		Private eventRow As ANAGRAFICARow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As ANAGRAFICARow, ByVal action As System.Data.DataRowAction)
			' Initializes the EventArgs part before the row and the action are stored.
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As ANAGRAFICARow
			Get
				' Returns eventRow directly; this getter makes no copy and adds no wrapper.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Example: if the creator passed DataRowAction.Add, this returns 16. The getter
				' does not check that the value matches the row.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabRegBuonoAcquistiRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Written in the constructor and read only by Row.
		''' </summary>
		Private eventRow As TabRegBuonoAcquistiRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Takes a TabRegBuonoAcquistiRow and its action. Neither parameter is optional.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabRegBuonoAcquistiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Any DataRowAction value, defined or not, ends up here unchanged.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabRegBuonoAcquistiRow
			Get
				' Gives handlers the typed row so they can use it without a cast.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TabRegFatturaPagamenti_DettaglioRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Accepts only TabRegFatturaPagamenti_DettaglioRow; each event class here has exactly one
		''' row type.
		''' </summary>
		Private eventRow As TabRegFatturaPagamenti_DettaglioRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' The signature fixes the order: row first, then action.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TabRegFatturaPagamenti_DettaglioRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' This is the last step of construction; after it the object's state never changes.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TabRegFatturaPagamenti_DettaglioRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the stored flag unmodified, including a value such as 128, which matches
				' no defined DataRowAction member.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTDettPagamentiRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the DTDettPagamentiRow for the event. It is private, so only Row exposes it.
		''' </summary>
		Private eventRow As DTDettPagamentiRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Stores the row and the action exactly as given, with no validation of either.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTDettPagamentiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Rollback (1) is stored like any other action; Action reports it back as 1.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTDettPagamentiRow
			Get
				' Returns the stored row with no lookup against any table.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblCorrispettiviMensiliRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Keeps the TblCorrispettiviMensiliRow reported by this event for as long as the object
		''' lives.
		''' </summary>
		Private eventRow As TblCorrispettiviMensiliRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Two assignments after base construction; neither argument is inspected, so any
		''' combination is accepted.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblCorrispettiviMensiliRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Combined flags keep every bit: Change Or Commit = 4 Or 8 = 12 is stored as 12.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblCorrispettiviMensiliRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Because values can be combined, bit tests with And are needed to detect a single
				' flag inside values such as 12.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblTotaliCorrMensiliRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Distinct from the TblCorrispettiviMensiliRow field in the previous class. Each event
		''' class is bound to its own row type.
		''' </summary>
		Private eventRow As TblTotaliCorrMensiliRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Requires a TblTotaliCorrMensiliRow and an action; there is no parameterless constructor.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblTotaliCorrMensiliRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Saved as is; the row's own state is not consulted.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblTotaliCorrMensiliRow
			Get
				' Returns exactly what the constructor stored, Nothing included.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblPrimaNotaRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Typed to TblPrimaNotaRow, which is separate from TabPrimaNotaContabileRow above, so
		''' handlers of one cannot receive the other.
		''' </summary>
		Private eventRow As TblPrimaNotaRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Same pattern as every other constructor here: base initialization, then the row, then
		''' the action.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblPrimaNotaRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Example: passing DataRowAction.Change stores 4, and Action later returns 4.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblPrimaNotaRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Always returns the same value for a given instance, since eventAction is written
				' only in the constructor.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTableInventarioRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the DTableInventarioRow. Private, and set once.
		''' </summary>
		Private eventRow As DTableInventarioRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Stores the pair without touching the row, so building the event does not alter the data.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTableInventarioRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Undefined values pass through unchanged, just as the defined ones do.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTableInventarioRow
			Get
				' A handler that edits the row it gets here is editing the object given to the
				' constructor, not a copy made by this getter.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblMovimPerMagazzinoRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the TblMovimPerMagazzinoRow reported by this event.
		''' </summary>
		Private eventRow As TblMovimPerMagazzinoRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Takes the row and the action in that order; swapping them is a compile error because the
		''' types differ.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblMovimPerMagazzinoRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Stored without checks, so DataRowAction.Nothing (0) is a valid content.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblMovimPerMagazzinoRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the flag recorded at construction; use And-based tests when combined
				' values may occur.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblTotaliPerMagazzinoRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Bound to TblTotaliPerMagazzinoRow and written only in the constructor.
		''' </summary>
		Private eventRow As TblTotaliPerMagazzinoRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Creates an immutable pair: the row and the action cannot change once this returns.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblTotaliPerMagazzinoRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Delete (2) is stored here like any other action; the row itself is kept unchanged in
			' eventRow.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblTotaliPerMagazzinoRow
			Get
				' Returns the stored row; if Action is Delete, a handler should not assume the
				' row's values are still readable.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTRigheDocumentoRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the DTRigheDocumentoRow, a different type from the TabDocumentiRow held by an
		''' earlier class.
		''' </summary>
		Private eventRow As DTRigheDocumentoRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Initializes the base, then records the row and the action without checks.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTRigheDocumentoRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Example: Add Or Commit = 16 Or 8 = 24 is stored and later returned as 24.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTRigheDocumentoRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the stored action. An exact comparison with DataRowAction.Add fails for
				' 24, while (Action And DataRowAction.Add) <> 0 succeeds.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblPlanningRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the TblPlanningRow; no other member reads it besides Row.
		''' </summary>
		Private eventRow As TblPlanningRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Requires both values up front, because no property can set them later.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblPlanningRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' The final assignment; after it the event object is fully built.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblPlanningRow
			Get
				' Returns the row unchanged and performs no null check.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblAnagraficaRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Typed to TblAnagraficaRow, distinct from ANAGRAFICARow, so each table has its own event
		''' class.
		''' </summary>
		Private eventRow As TblAnagraficaRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Pairs a TblAnagraficaRow with its action in one immutable object.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblAnagraficaRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Accepts any DataRowAction value, including Nothing (0).
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblAnagraficaRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the recorded flag as is; interpreting combined bits is left to the
				' handler.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTArticoliPerAgenteRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the DTArticoliPerAgenteRow for the event, written only by the constructor.
		''' </summary>
		Private eventRow As DTArticoliPerAgenteRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Constructs the pair without reading the row or validating the action.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTArticoliPerAgenteRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' ChangeOriginal (32) is stored as 32, separate from Change (4); a test for Change
			' alone does not match it.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTArticoliPerAgenteRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the exact flag passed in, so a handler sees 32 for ChangeOriginal rather
				' than 4.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTStatisticheRowChangeEvent
		Inherits System.EventArgs
		
		''' <summary>
		''' Holds the DTStatisticheRow; like every field here, it is private and set once.
		''' </summary>
		Private eventRow As DTStatisticheRow
		
		Private eventAction As System.Data.DataRowAction
		
		''' <summary>
		''' Follows the same contract as every constructor here: the row and the action are taken as
		''' given and kept unchanged.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTStatisticheRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			' Stored unchecked; a handler gets back whatever value arrives here.
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTStatisticheRow
			Get
				' Returns the stored row, or Nothing if Nothing was passed to the constructor.
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				' Returns the stored action, which stays the same for the life of this instance.
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTSituazionePatrimonialeRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTSituazionePatrimonialeRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTSituazionePatrimonialeRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTSituazionePatrimonialeRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTGenericoRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTGenericoRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTGenericoRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTGenericoRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTStampaEtichetteRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTStampaEtichetteRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTStampaEtichetteRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTStampaEtichetteRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTPagamentiDareAvereRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTPagamentiDareAvereRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTPagamentiDareAvereRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTPagamentiDareAvereRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTGestPartiteRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTGestPartiteRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTGestPartiteRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTGestPartiteRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTPromemoriaContiRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTPromemoriaContiRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTPromemoriaContiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTPromemoriaContiRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class TblDettaglioCostiRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As TblDettaglioCostiRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As TblDettaglioCostiRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As TblDettaglioCostiRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
	Public Class DTStampaArticoliRowChangeEvent
		Inherits System.EventArgs
		
		Private eventRow As DTStampaArticoliRow
		
		Private eventAction As System.Data.DataRowAction
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New(ByVal row As DTStampaArticoliRow, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Row() As DTStampaArticoliRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
End Class
