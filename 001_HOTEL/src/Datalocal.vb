' Declares, inside the Datalocal DataSet, the typed event-argument classes and handler delegates
' used to report row changes in its tables. Each argument class pairs one specific row type with a
' System.Data.DataRowAction, takes both in its constructor and exposes them only through the
' read-only Row and Action properties. Each delegate fixes a handler signature of an Object sender
' plus the argument class whose name shares its prefix, so a subscriber receives the row already
' typed. The argument objects hold no shared state and need no call order: construct once, then
' read.
Partial Public Class Datalocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportDepRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Records the row and the action exactly as given, with no checks. A Nothing row or any
        ''' DataRowAction value is stored and later handed back unchanged by Row and Action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportDepRow, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs carries no data of its own, so the base call only initialises the object;
            ' the whole payload comes from the two assignments below.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportDepRow
            Get
                ' Returns the stored row as ReportDepRow, so a handler can use the typed row
                ' directly instead of casting from a general DataRow.
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Tells the handler which kind of change produced the notification, so it can branch on
        ''' it, for example treating Add and Change alike while ignoring Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConfigRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the Config row the notification concerns. It is written only in the constructor
        ''' and has no setter, so the reference stays fixed for the life of the event object.
        ''' </summary>
        Private eventRow As ConfigRow
        
        ''' <summary>
        ''' Holds the kind of change: Add for a newly added row, Change for an edited value, Delete
        ''' for a removal, Commit after AcceptChanges and Rollback after RejectChanges.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures both values once. Because neither field is written anywhere else in the class,
        ''' every handler given the same instance sees identical Row and Action values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ConfigRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ConfigRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' If the event is raised after a deletion has taken effect, reading the row's values with
        ''' the default version fails. A handler that sees Delete should therefore request
        ''' DataRowVersion.Original or avoid reading values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportPicRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed as ReportPicRow so that Row can return it without a cast; the field is set once
        ''' and never reassigned.
        ''' </summary>
        Private eventRow As ReportPicRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Only carries the pairing of row and action that the caller chose. It does not inspect
        ''' the row's state or check that the action matches it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportPicRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportPicRow
            Get
                ' Because of the DebuggerNonUserCode attribute, stepping into this getter passes
                ' straight over it when Just My Code is enabled.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportDaysRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed field that lets Row hand back a ReportDaysRow directly; it is assigned only by the
        ''' constructor.
        ''' </summary>
        Private eventRow As ReportDaysRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the values in the order given, row first and then action. Swapping these
        ''' parameters at a call site would not compile, because the types differ.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportDaysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportDaysRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only with no backing setter, so one handler cannot change the action that later
        ''' handlers of the same event observe.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportCustINRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportCustIN row under change. A handler may still edit that row through Row,
        ''' because only the field reference is fixed, not the row's contents.
        ''' </summary>
        Private eventRow As ReportCustINRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructor for ReportCustIN notifications: no default constructor exists, so both a row
        ''' and an action must be supplied to create the object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportCustINRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportCustINRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the DataRowAction captured at construction; the value never changes
                ' afterwards.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportVatRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportVat row this notification describes; it is stored by reference as passed to
        ''' the constructor.
        ''' </summary>
        Private eventRow As ReportVatRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets the two fields and does nothing else; there is no validation, logging or event
        ''' raising here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportVatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportVatRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Exposes the stored action for comparison, for example e.Action =
                ' DataRowAction.Change when a column value was edited.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportShiftRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportShift row tied to this notification; it is fixed after construction.
        ''' </summary>
        Private eventRow As ReportShiftRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the changed ReportShift row and the DataRowAction that describes the change, and
        ''' keeps both unaltered.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportShiftRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportShiftRow
            Get
                ' Returns the same object the constructor received, so identity checks against
                ' rows held elsewhere compare equal.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportCuponRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportCupon row carried by the event; it is private and reachable only through the
        ''' Row property.
        ''' </summary>
        Private eventRow As ReportCuponRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the ReportCupon payload; a Nothing row passes through unchecked, so handlers that
        ''' may receive one must test Row before using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportCuponRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportCuponRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action value for ReportCupon changes; a handler should test it before assuming
                ' the row is still present in its table.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TableShiftCashRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The TableShiftCash row affected by the change; it is assigned once in the constructor.
        ''' </summary>
        Private eventRow As TableShiftCashRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores a TableShiftCash row and its action for delivery to handlers of the matching
        ''' delegate declared below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TableShiftCashRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TableShiftCashRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The returned action is whatever the caller passed, so its meaning depends on the
                ' point in the row's lifecycle at which the event was raised.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportBillCreditRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportBillCredit row this notification reports on; it is never reassigned after
        ''' construction.
        ''' </summary>
        Private eventRow As ReportBillCreditRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the ReportBillCredit row and the action together, so both reach the handler as
        ''' a single object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportBillCreditRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportBillCreditRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored action unchanged, such as Add when the row was first put into
                ' its table.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Report_Room_allRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Typed as Report_Room_allRow so that handlers receive that row type without casting.
        ''' </summary>
        Private eventRow As Report_Room_allRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Records the Report_Room_all row and its action; both are kept exactly as passed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Report_Room_allRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Report_Room_allRow
            Get
                ' Returns the stored Report_Room_all row, or Nothing if the constructor was given
                ' Nothing.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Report_Debt_INVRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Report_Debt_INV row under change, held privately and exposed only through Row.
        ''' </summary>
        Private eventRow As Report_Debt_INVRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the argument object for Report_Debt_INV changes without copying or checking its
        ''' inputs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Report_Debt_INVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Report_Debt_INVRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action that a Report_Debt_INV handler checks; for example, Rollback signals that
                ' pending edits were undone by RejectChanges.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportFolio1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportFolio1 row the event refers to; it is fixed for the object's lifetime.
        ''' </summary>
        Private eventRow As ReportFolio1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructor for ReportFolio1 notifications; like the other argument classes, it needs
        ''' both a row and an action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportFolio1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportFolio1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action stored at construction; repeated reads always give the same
                ' value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportFolio1_2RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportFolio1_2 row carried by the event; the underscore in the type name is part of
        ''' the identifier.
        ''' </summary>
        Private eventRow As ReportFolio1_2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the ReportFolio1_2 row and action with no further processing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportFolio1_2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportFolio1_2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action for ReportFolio1_2 changes, read by handlers to decide how to react to
                ' the row.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportFolio2RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportFolio2 row this notification describes; it is assigned only here in the class.
        ''' </summary>
        Private eventRow As ReportFolio2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the ReportFolio2 row and its action for handlers of
        ''' ReportFolio2RowChangeEventHandler.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportFolio2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportFolio2Row
            Get
                ' Returns the typed ReportFolio2 row exactly as it was stored.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportSaleRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportSale row associated with the change; it is set once in the constructor.
        ''' </summary>
        Private eventRow As ReportSaleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the ReportSale row and action and keeps them unchanged for later reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportSaleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportSaleRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored DataRowAction for the ReportSale change; Commit here means the row's
                ' pending changes were accepted.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportBookingRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportBooking row this event is about; it is private, with read-only access through
        ''' Row.
        ''' </summary>
        Private eventRow As ReportBookingRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds ReportBooking change arguments; the inputs are neither validated nor copied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportBookingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportBookingRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action recorded for the ReportBooking row, unchanged since
                ' construction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportBookingINVRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReportBookingINV row carried by this event; it is assigned only by the constructor.
        ''' </summary>
        Private eventRow As ReportBookingINVRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the ReportBookingINV row and its action as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportBookingINVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportBookingINVRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action for the ReportBookingINV change; handlers compare it against
                ' DataRowAction members.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Report_รร_4RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row of type Report_รร_4Row; the identifier contains non-ASCII characters, so
        ''' code that refers to it must keep the source encoding intact.
        ''' </summary>
        Private eventRow As Report_รร_4Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Records the Report_รร_4 row and its action; the same pattern applies as in the other
        ''' argument classes in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Report_รร_4Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Report_รร_4Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored action for Report_รร_4 changes, unchanged since construction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for Bill_H row changes. The sender is typed Object, so a handler must cast
    ''' it before using any table members, while e already arrives typed.
    ''' </summary>
    Public Delegate Sub Bill_HRowChangeEventHandler(ByVal sender As Object, ByVal e As Bill_HRowChangeEvent)
    
    ''' <summary>
    ''' A method whose second parameter accepts ConfigRowChangeEvent binds here. Under relaxed
    ''' delegate conversion, a method taking EventArgs also binds, but it then loses direct typed
    ''' access to Row.
    ''' </summary>
    Public Delegate Sub ConfigRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfigRowChangeEvent)
    
    Public Delegate Sub ReportBillCashRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportBillCashRowChangeEvent)
    
    Public Delegate Sub ReportBillCreditRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportBillCreditRowChangeEvent)
    
    Public Delegate Sub ReportBookingINVRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportBookingINVRowChangeEvent)
    
    Public Delegate Sub ReportBookingRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportBookingRowChangeEvent)
    
    Public Delegate Sub ReportCuponRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportCuponRowChangeEvent)
    
    Public Delegate Sub ReportCustINRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportCustINRowChangeEvent)
    
    ''' <summary>
    ''' Signature for ReportDays handlers; the e parameter gives the typed row and action described
    ''' above.
    ''' </summary>
    Public Delegate Sub ReportDaysRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportDaysRowChangeEvent)
    
    Public Delegate Sub ReportDepRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportDepRowChangeEvent)
    
    Public Delegate Sub ReportFolio1RowChangeEventHandler(ByVal sender As Object, ByVal e As ReportFolio1RowChangeEvent)
    
    Public Delegate Sub ReportFolio1_2RowChangeEventHandler(ByVal sender As Object, ByVal e As ReportFolio1_2RowChangeEvent)
    
    Public Delegate Sub ReportFolio2RowChangeEventHandler(ByVal sender As Object, ByVal e As ReportFolio2RowChangeEvent)
    
    Public Delegate Sub ReportPicRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportPicRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for ReportReg row changes; it pairs with the ReportRegRowChangeEvent argument
    ''' class.
    ''' </summary>
    Public Delegate Sub ReportRegRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportRegRowChangeEvent)
    
    Public Delegate Sub ReportSaleRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportSaleRowChangeEvent)
    
    Public Delegate Sub ReportShiftRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportShiftRowChangeEvent)
    
    Public Delegate Sub ReportVatRowChangeEventHandler(ByVal sender As Object, ByVal e As ReportVatRowChangeEvent)
    
    Public Delegate Sub Report_Debt_INVRowChangeEventHandler(ByVal sender As Object, ByVal e As Report_Debt_INVRowChangeEvent)
    
    Public Delegate Sub Report_Room_allRowChangeEventHandler(ByVal sender As Object, ByVal e As Report_Room_allRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for Report_รร_4 changes; the same non-ASCII identifier appears in both the
    ''' delegate and its argument type.
    ''' </summary>
    Public Delegate Sub Report_รร_4RowChangeEventHandler(ByVal sender As Object, ByVal e As Report_รร_4RowChangeEvent)
    
    ''' <summary>
    ''' Handler type for TableShiftCash changes. A method written for another table's argument class
    ''' will not match this signature.
    ''' </summary>
    Public Delegate Sub TableShiftCashRowChangeEventHandler(ByVal sender As Object, ByVal e As TableShiftCashRowChangeEvent)
    
End Class
