Option Strict On
Option Explicit On


Namespace cloud.teldadex.www
    
    ''' <summary>
    ''' Each delegate is the handler signature for the completion of one asynchronous call to the
    ''' cloud data service. The sender argument is the object raising the event, and e is that
    ''' call's own completion-args type, so a handler for one call's args cannot be attached to
    ''' another call's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub USERCompletedEventHandler(ByVal sender As Object, ByVal e As USERCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub PASSCompletedEventHandler(ByVal sender As Object, ByVal e As PASSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub DBNAMECompletedEventHandler(ByVal sender As Object, ByVal e As DBNAMECompletedEventArgs)
    
    ''' <summary>
    ''' DBNAME and DBHOST, like USER and PASS above, each complete through their own handler and
    ''' args type. A caller needing several of these values must subscribe to each completion and
    ''' wait for all of them before using the values together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub DBHOSTCompletedEventHandler(ByVal sender As Object, ByVal e As DBHOSTCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LastUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As LastUpdateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub InfoCompletedEventHandler(ByVal sender As Object, ByVal e As InfoCompletedEventArgs)
    
    ''' <summary>
    ''' InsertArticoli, UpdateArticoli and _sqlCommand complete with plain AsyncCompletedEventArgs,
    ''' which carry no result value. A handler learns of failure only when e.Error is not Nothing,
    ''' and otherwise gets just e.Cancelled and e.UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub InsertArticoliCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub UpdateArticoliCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _sqlCommandCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Unlike the three result-less calls above, _Dataset and _HostUser hand their outcome over
    ''' through their own args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _DatasetCompletedEventHandler(ByVal sender As Object, ByVal e As _DatasetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _HostUserCompletedEventHandler(ByVal sender As Object, ByVal e As _HostUserCompletedEventArgs)
    
    ''' <summary>
    ''' The scalar calls are split by result kind (bool, dbl, dec, int and str), each with its own
    ''' handler and args type. The handler attached must therefore match the call actually made.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _scalar_boolCompletedEventHandler(ByVal sender As Object, ByVal e As _scalar_boolCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _scalar_dblCompletedEventHandler(ByVal sender As Object, ByVal e As _scalar_dblCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _scalar_decCompletedEventHandler(ByVal sender As Object, ByVal e As _scalar_decCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _scalar_intCompletedEventHandler(ByVal sender As Object, ByVal e As _scalar_intCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub _scalar_strCompletedEventHandler(ByVal sender As Object, ByVal e As _scalar_strCompletedEventArgs)
    
End Namespace
