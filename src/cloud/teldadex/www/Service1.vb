' Client proxy that calls a remote SOAP web service over HTTP and exposes each remote operation
' three ways: a blocking call, a pair of asynchronous starters, and a private completion handler
' that raises a public event. Every blocking call passes its arguments as an object array to the
' inherited Invoke and casts element 0 of the returned array to the declared result type;
' operations with no result ignore what comes back. Every asynchronous starter lazily creates a
' cached SendOrPostCallback and hands it, with a caller-chosen userState, to InvokeAsync; that
' callback later rewraps the InvokeCompletedEventArgs for the matching event. The endpoint is read
' from application settings in the constructor. The shadowed Url and UseDefaultCredentials
' properties share one flag that decides whether moving away from a localhost endpoint also turns
' default credentials off.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace cloud.teldadex.www

    ''' <summary>
    ''' The attributes tie the class to the SOAP binding named Service1Soap. DebuggerStepThrough
    ''' makes the debugger step over its members instead of into them. DesignerCategory "code" keeps
    ''' designers from opening the class as a component surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' There is one completion delegate per remote operation. Each stays Nothing until that
        ''' operation's first asynchronous call, and is then reused so later calls do not allocate a
        ''' new delegate.
        ''' </summary>
        Private LastUpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private InfoOperationCompleted As System.Threading.SendOrPostCallback

        Private DBHOSTOperationCompleted As System.Threading.SendOrPostCallback

        Private DBNAMEOperationCompleted As System.Threading.SendOrPostCallback

        Private USEROperationCompleted As System.Threading.SendOrPostCallback

        Private PASSOperationCompleted As System.Threading.SendOrPostCallback

        Private _HostUserOperationCompleted As System.Threading.SendOrPostCallback

        Private _DatasetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' _sqlCommand, InsertArticoli and UpdateArticoli return nothing, so their callbacks raise
        ''' plain AsyncCompletedEventArgs rather than a type that carries a Results array.
        ''' </summary>
        Private _sqlCommandOperationCompleted As System.Threading.SendOrPostCallback

        Private _scalar_intOperationCompleted As System.Threading.SendOrPostCallback

        Private _scalar_strOperationCompleted As System.Threading.SendOrPostCallback

        Private _scalar_decOperationCompleted As System.Threading.SendOrPostCallback

        Private _scalar_boolOperationCompleted As System.Threading.SendOrPostCallback

        Private _scalar_dblOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertArticoliOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateArticoliOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Records whether the current UseDefaultCredentials value counts as chosen by the caller.
        ''' It is False only after the constructor's local-endpoint branch, and while it is False
        ''' the Url setter may switch default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Picks the endpoint from settings and decides the initial credential mode. No network
        ''' traffic happens until an operation is called.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigned through the shadowed Url setter, so the credential rule in that setter also
            ' applies to this first assignment.
            Me.Url = My.MySettings.Default.EvraLix_cloud_teldadex_www_Service1
            ' A localhost endpoint on port 1024 or above counts as local and receives default
            ' credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which raises the explicit flag as a side
                ' effect.
                Me.UseDefaultCredentials = true
                ' This must follow the previous line because it lowers the flag that setter just
                ' raised. That lets a later move to a remote Url clear these credentials again;
                ' with the two lines swapped, the credentials would stay on for the remote server.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote starting endpoint the class never touches credentials itself, so
                ' later Url changes leave UseDefaultCredentials exactly as the caller set it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base property rather than overriding it. The credential rule runs only
        ''' when the proxy is used through a Service1 reference; code holding a
        ''' SoapHttpClientProtocol reference sets the base Url directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are dropped only when all three conditions hold: the current
                ' endpoint is local, the flag is False, and the new endpoint is not local.
                ' Example: constructed on localhost port 8080 (credentials on, flag False), then
                ' Url set to a remote host, so all three hold and UseDefaultCredentials becomes
                ' False. Had the caller assigned UseDefaultCredentials in between, the flag would
                ' be True and the credentials would be kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; going through the
                    ' shadowed setter would mark the value as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored last because the check above must test the previous
                ' endpoint, not the new one.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any caller assignment, even one that repeats the current value, marks the choice as
        ''' explicit and stops the Url setter from overriding it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic backs each event with a hidden field named after the event plus Event. The
        ''' completion handlers test that field before building any event arguments.
        ''' </summary>
        Public Event LastUpdateCompleted As LastUpdateCompletedEventHandler

        Public Event InfoCompleted As InfoCompletedEventHandler

        Public Event DBHOSTCompleted As DBHOSTCompletedEventHandler

        Public Event DBNAMECompleted As DBNAMECompletedEventHandler

        Public Event USERCompleted As USERCompletedEventHandler

        Public Event PASSCompleted As PASSCompletedEventHandler

        Public Event _HostUserCompleted As _HostUserCompletedEventHandler

        Public Event _DatasetCompleted As _DatasetCompletedEventHandler

        ''' <summary>
        ''' This event is raised with System.ComponentModel.AsyncCompletedEventArgs, so its handler
        ''' type must accept that argument class.
        ''' </summary>
        Public Event _sqlCommandCompleted As _sqlCommandCompletedEventHandler

        Public Event _scalar_intCompleted As _scalar_intCompletedEventHandler

        Public Event _scalar_strCompleted As _scalar_strCompletedEventHandler

        Public Event _scalar_decCompleted As _scalar_decCompletedEventHandler

        Public Event _scalar_boolCompleted As _scalar_boolCompletedEventHandler

        Public Event _scalar_dblCompleted As _scalar_dblCompletedEventHandler

        Public Event InsertArticoliCompleted As InsertArticoliCompletedEventHandler

        Public Event UpdateArticoliCompleted As UpdateArticoliCompletedEventHandler

        ''' <summary>
        ''' Document/literal, wrapped: the request body is one element named after the operation
        ''' that holds the parameters, and the first attribute argument is sent as the SOAPAction.
        ''' LastUpdate has no parameters, so that element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LastUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LastUpdate() As String
            ' Invoke finds this method by name through reflection to read its SOAP attribute, so
            ' the string must match the method name exactly. New Object(-1) {} is a zero-length
            ' array because the operation takes no arguments.
            Dim results() As Object = Me.Invoke("LastUpdate", New Object(-1) {})
            ' The return value sits at index 0 of the result array; CType to String passes a
            ' Nothing result through unchanged.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Convenience overload that starts the call with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LastUpdateAsync()
            Me.LastUpdateAsync(Nothing)
        End Sub

        Public Overloads Sub LastUpdateAsync(ByVal userState As Object)
            ' The delegate is built on the first asynchronous LastUpdate call and shared by every
            ' later one.
            If (Me.LastUpdateOperationCompleted Is Nothing) Then
                Me.LastUpdateOperationCompleted = AddressOf Me.OnLastUpdateOperationCompleted
            End If
            ' Returns at once. The base class later posts the cached callback through the
            ' synchronization context captured when the call started, so a UI caller receives the
            ' event on its own thread.
            Me.InvokeAsync("LastUpdate", New Object(-1) {}, Me.LastUpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs typed as Object and rewraps it for
        ''' the public event.
        ''' </summary>
        Private Sub OnLastUpdateOperationCompleted(ByVal arg As Object)
            ' Reads the hidden LastUpdateCompletedEvent field and skips the cast and allocation
            ' when no handler is attached.
            If (Not (Me.LastUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a handler can
                ' match the result to its call by the userState it supplied.
                RaiseEvent LastUpdateCompleted(Me, New LastUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Info", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Info() As String
            ' Same shape as LastUpdate: no arguments, and a String result taken from index 0.
            Dim results() As Object = Me.Invoke("Info", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub InfoAsync()
            Me.InfoAsync(Nothing)
        End Sub

        Public Overloads Sub InfoAsync(ByVal userState As Object)
            If (Me.InfoOperationCompleted Is Nothing) Then
                Me.InfoOperationCompleted = AddressOf Me.OnInfoOperationCompleted
            End If
            ' Each InfoAsync call reuses the one cached delegate, and concurrent calls are told
            ' apart only by their userState.
            Me.InvokeAsync("Info", New Object(-1) {}, Me.InfoOperationCompleted, userState)
        End Sub

        Private Sub OnInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Built only when a handler is attached; the arguments object receives the whole
                ' Results array.
                RaiseEvent InfoCompleted(Me, New InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBHOST", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DBHOST() As String
            ' Another argument-free operation returning a String; the name passed to Invoke must
            ' stay identical to the method name.
            Dim results() As Object = Me.Invoke("DBHOST", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub DBHOSTAsync()
            Me.DBHOSTAsync(Nothing)
        End Sub

        Public Overloads Sub DBHOSTAsync(ByVal userState As Object)
            If (Me.DBHOSTOperationCompleted Is Nothing) Then
                Me.DBHOSTOperationCompleted = AddressOf Me.OnDBHOSTOperationCompleted
            End If
            ' The empty argument array mirrors the blocking DBHOST call, so both paths send the
            ' same request.
            Me.InvokeAsync("DBHOST", New Object(-1) {}, Me.DBHOSTOperationCompleted, userState)
        End Sub

        Private Sub OnDBHOSTOperationCompleted(ByVal arg As Object)
            If (Not (Me.DBHOSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The callback runs after the response or a failure; in the failure case Error is
                ' set.
                RaiseEvent DBHOSTCompleted(Me, New DBHOSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBNAME", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DBNAME() As String
            ' A String result again; a wrong element type would make CType throw
            ' InvalidCastException here.
            Dim results() As Object = Me.Invoke("DBNAME", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub DBNAMEAsync()
            Me.DBNAMEAsync(Nothing)
        End Sub

        Public Overloads Sub DBNAMEAsync(ByVal userState As Object)
            If (Me.DBNAMEOperationCompleted Is Nothing) Then
                Me.DBNAMEOperationCompleted = AddressOf Me.OnDBNAMEOperationCompleted
            End If
            ' Lazy creation in the lines above guarantees the callback is non-Nothing before it is
            ' passed here.
            Me.InvokeAsync("DBNAME", New Object(-1) {}, Me.DBNAMEOperationCompleted, userState)
        End Sub

        Private Sub OnDBNAMEOperationCompleted(ByVal arg As Object)
            If (Not (Me.DBNAMECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DBNAMECompleted(Me, New DBNAMECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/USER", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function USER() As String
            ' No arguments and a String result, read exactly as in the other argument-free
            ' operations.
            Dim results() As Object = Me.Invoke("USER", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub USERAsync()
            Me.USERAsync(Nothing)
        End Sub

        Public Overloads Sub USERAsync(ByVal userState As Object)
            If (Me.USEROperationCompleted Is Nothing) Then
                Me.USEROperationCompleted = AddressOf Me.OnUSEROperationCompleted
            End If
            Me.InvokeAsync("USER", New Object(-1) {}, Me.USEROperationCompleted, userState)
        End Sub

        Private Sub OnUSEROperationCompleted(ByVal arg As Object)
            If (Not (Me.USERCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent USERCompleted(Me, New USERCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PASS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PASS() As String
            ' No arguments and a String result, taken from element 0 of the response array.
            Dim results() As Object = Me.Invoke("PASS", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub PASSAsync()
            Me.PASSAsync(Nothing)
        End Sub

        Public Overloads Sub PASSAsync(ByVal userState As Object)
            If (Me.PASSOperationCompleted Is Nothing) Then
                Me.PASSOperationCompleted = AddressOf Me.OnPASSOperationCompleted
            End If
            ' Asynchronous form of PASS; the result arrives only through the PASSCompleted event.
            Me.InvokeAsync("PASS", New Object(-1) {}, Me.PASSOperationCompleted, userState)
        End Sub

        Private Sub OnPASSOperationCompleted(ByVal arg As Object)
            If (Not (Me.PASSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PASSCompleted(Me, New PASSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_HostUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _HostUser() As String
            ' The leading underscore is part of the method name and must appear in the Invoke
            ' string too, or the reflection lookup fails.
            Dim results() As Object = Me.Invoke("_HostUser", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _HostUserAsync()
            Me._HostUserAsync(Nothing)
        End Sub

        Public Overloads Sub _HostUserAsync(ByVal userState As Object)
            If (Me._HostUserOperationCompleted Is Nothing) Then
                ' The handler name drops the underscore after On, but the delegate still points at
                ' this operation's own handler.
                Me._HostUserOperationCompleted = AddressOf Me.On_HostUserOperationCompleted
            End If
            Me.InvokeAsync("_HostUser", New Object(-1) {}, Me._HostUserOperationCompleted, userState)
        End Sub

        Private Sub On_HostUserOperationCompleted(ByVal arg As Object)
            If (Not (Me._HostUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _HostUserCompleted(Me, New _HostUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Dataset", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Dataset(ByVal sql As String, ByVal table As String) As System.Data.DataSet
            ' Values are paired with the method's parameters by position, so this array must list
            ' sql before table, matching the signature.
            Dim results() As Object = Me.Invoke("_Dataset", New Object() {sql, table})
            ' The DataSet is rebuilt from the response XML by the XML serializer. The cast throws
            ' if element 0 is not a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub _DatasetAsync(ByVal sql As String, ByVal table As String)
            Me._DatasetAsync(sql, table, Nothing)
        End Sub

        ''' <summary>
        ''' Both arguments travel in the same order as in the blocking call.
        ''' </summary>
        Public Overloads Sub _DatasetAsync(ByVal sql As String, ByVal table As String, ByVal userState As Object)
            If (Me._DatasetOperationCompleted Is Nothing) Then
                Me._DatasetOperationCompleted = AddressOf Me.On_DatasetOperationCompleted
            End If
            Me.InvokeAsync("_Dataset", New Object() {sql, table}, Me._DatasetOperationCompleted, userState)
        End Sub

        Private Sub On_DatasetOperationCompleted(ByVal arg As Object)
            If (Not (Me._DatasetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the DataSet through the Results array wrapped by
                ' _DatasetCompletedEventArgs.
                RaiseEvent _DatasetCompleted(Me, New _DatasetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_sqlCommand", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub _sqlCommand(ByVal sql As String)
            ' There is no return value, so the result array is discarded. A SOAP fault from the
            ' server surfaces as a SoapException thrown from this call.
            Me.Invoke("_sqlCommand", New Object() {sql})
        End Sub

        Public Overloads Sub _sqlCommandAsync(ByVal sql As String)
            Me._sqlCommandAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _sqlCommandAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._sqlCommandOperationCompleted Is Nothing) Then
                Me._sqlCommandOperationCompleted = AddressOf Me.On_sqlCommandOperationCompleted
            End If
            ' A one-element array carrying the sql string.
            Me.InvokeAsync("_sqlCommand", New Object() {sql}, Me._sqlCommandOperationCompleted, userState)
        End Sub

        Private Sub On_sqlCommandOperationCompleted(ByVal arg As Object)
            If (Not (Me._sqlCommandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to carry, so only Error, Cancelled and UserState reach the
                ' handler; Error still reports a server fault.
                RaiseEvent _sqlCommandCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_scalar_int", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _scalar_int(ByVal sql As String) As Integer
            Dim results() As Object = Me.Invoke("_scalar_int", New Object() {sql})
            ' CType from Object to Integer converts the boxed value, and a Nothing element becomes
            ' 0 rather than throwing.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub _scalar_intAsync(ByVal sql As String)
            Me._scalar_intAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _scalar_intAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._scalar_intOperationCompleted Is Nothing) Then
                Me._scalar_intOperationCompleted = AddressOf Me.On_scalar_intOperationCompleted
            End If
            ' The sql text is sent unchanged; the Integer arrives later through
            ' _scalar_intCompletedEventArgs.
            Me.InvokeAsync("_scalar_int", New Object() {sql}, Me._scalar_intOperationCompleted, userState)
        End Sub

        Private Sub On_scalar_intOperationCompleted(ByVal arg As Object)
            If (Not (Me._scalar_intCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _scalar_intCompleted(Me, New _scalar_intCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_scalar_str", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _scalar_str(ByVal sql As String) As String
            Dim results() As Object = Me.Invoke("_scalar_str", New Object() {sql})
            ' Same request shape as _scalar_int, but the result stays a String, so Nothing remains
            ' Nothing.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _scalar_strAsync(ByVal sql As String)
            Me._scalar_strAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _scalar_strAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._scalar_strOperationCompleted Is Nothing) Then
                Me._scalar_strOperationCompleted = AddressOf Me.On_scalar_strOperationCompleted
            End If
            ' The completion handler below wraps this operation's String result.
            Me.InvokeAsync("_scalar_str", New Object() {sql}, Me._scalar_strOperationCompleted, userState)
        End Sub

        Private Sub On_scalar_strOperationCompleted(ByVal arg As Object)
            If (Not (Me._scalar_strCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _scalar_strCompleted(Me, New _scalar_strCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_scalar_dec", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _scalar_dec(ByVal sql As String) As Decimal
            Dim results() As Object = Me.Invoke("_scalar_dec", New Object() {sql})
            ' Decimal keeps base-10 digits exactly; for example, 0.1 stays 0.1, with no binary
            ' rounding as with Double.
            Return CType(results(0),Decimal)
        End Function

        Public Overloads Sub _scalar_decAsync(ByVal sql As String)
            Me._scalar_decAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _scalar_decAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._scalar_decOperationCompleted Is Nothing) Then
                Me._scalar_decOperationCompleted = AddressOf Me.On_scalar_decOperationCompleted
            End If
            ' A single sql argument, matching the blocking _scalar_dec signature.
            Me.InvokeAsync("_scalar_dec", New Object() {sql}, Me._scalar_decOperationCompleted, userState)
        End Sub

        Private Sub On_scalar_decOperationCompleted(ByVal arg As Object)
            If (Not (Me._scalar_decCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _scalar_decCompleted(Me, New _scalar_decCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_scalar_bool", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _scalar_bool(ByVal sql As String) As Boolean
            Dim results() As Object = Me.Invoke("_scalar_bool", New Object() {sql})
            ' A Nothing element converts to False, so a missing value and a real False cannot be
            ' told apart here.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub _scalar_boolAsync(ByVal sql As String)
            Me._scalar_boolAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _scalar_boolAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._scalar_boolOperationCompleted Is Nothing) Then
                Me._scalar_boolOperationCompleted = AddressOf Me.On_scalar_boolOperationCompleted
            End If
            ' The Boolean result reaches the handler through _scalar_boolCompletedEventArgs.
            Me.InvokeAsync("_scalar_bool", New Object() {sql}, Me._scalar_boolOperationCompleted, userState)
        End Sub

        Private Sub On_scalar_boolOperationCompleted(ByVal arg As Object)
            If (Not (Me._scalar_boolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _scalar_boolCompleted(Me, New _scalar_boolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_scalar_dbl", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _scalar_dbl(ByVal sql As String) As Double
            Dim results() As Object = Me.Invoke("_scalar_dbl", New Object() {sql})
            ' A Double result; values such as 0.1 may come back with binary rounding, unlike
            ' _scalar_dec.
            Return CType(results(0),Double)
        End Function

        Public Overloads Sub _scalar_dblAsync(ByVal sql As String)
            Me._scalar_dblAsync(sql, Nothing)
        End Sub

        Public Overloads Sub _scalar_dblAsync(ByVal sql As String, ByVal userState As Object)
            If (Me._scalar_dblOperationCompleted Is Nothing) Then
                Me._scalar_dblOperationCompleted = AddressOf Me.On_scalar_dblOperationCompleted
            End If
            ' The last of the single-sql scalar operations, all of which follow the same
            ' cached-callback pattern.
            Me.InvokeAsync("_scalar_dbl", New Object() {sql}, Me._scalar_dblOperationCompleted, userState)
        End Sub

        Private Sub On_scalar_dblOperationCompleted(ByVal arg As Object)
            If (Not (Me._scalar_dblCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _scalar_dblCompleted(Me, New _scalar_dblCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertArticoli", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertArticoli(ByVal IDCategoria As Integer, ByVal IDArticoloLocale As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String)
            ' Fourteen values in declared parameter order. Each value is serialized under the name
            ' of the parameter at its position, so reordering this array alone would send values
            ' under the wrong element names.
            Me.Invoke("InsertArticoli", New Object() {IDCategoria, IDArticoloLocale, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb})
        End Sub

        Public Overloads Sub InsertArticoliAsync(ByVal IDCategoria As Integer, ByVal IDArticoloLocale As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String)
            ' Forwards all fourteen arguments and adds Nothing as userState.
            Me.InsertArticoliAsync(IDCategoria, IDArticoloLocale, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb, Nothing)
        End Sub

        Public Overloads Sub InsertArticoliAsync(ByVal IDCategoria As Integer, ByVal IDArticoloLocale As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String, ByVal userState As Object)
            If (Me.InsertArticoliOperationCompleted Is Nothing) Then
                Me.InsertArticoliOperationCompleted = AddressOf Me.OnInsertArticoliOperationCompleted
            End If
            ' This must list the same fourteen values in the same order as the blocking
            ' InsertArticoli call.
            Me.InvokeAsync("InsertArticoli", New Object() {IDCategoria, IDArticoloLocale, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb}, Me.InsertArticoliOperationCompleted, userState)
        End Sub

        Private Sub OnInsertArticoliOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertArticoliCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A void operation, so the event carries no result, only completion status.
                RaiseEvent InsertArticoliCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateArticoli", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateArticoli(ByVal IDCategoria As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String)
            ' Thirteen values: the InsertArticoli list without IDArticoloLocale, in the same
            ' relative order.
            Me.Invoke("UpdateArticoli", New Object() {IDCategoria, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb})
        End Sub

        Public Overloads Sub UpdateArticoliAsync(ByVal IDCategoria As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String)
            Me.UpdateArticoliAsync(IDCategoria, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb, Nothing)
        End Sub

        Public Overloads Sub UpdateArticoliAsync(ByVal IDCategoria As Integer, ByVal CodiceArticolo As String, ByVal Descrizione As String, ByVal UM As String, ByVal Prezzo As Decimal, ByVal PrezzoIvato As Decimal, ByVal Sconto As Decimal, ByVal NoteArticolo As String, ByVal QtàDisponibile As Decimal, ByVal AliquotaIva As Decimal, ByVal NomeFileImmagine As String, ByVal idListino As Integer, ByVal TempConsegnaOrdWeb As String, ByVal userState As Object)
            If (Me.UpdateArticoliOperationCompleted Is Nothing) Then
                Me.UpdateArticoliOperationCompleted = AddressOf Me.OnUpdateArticoliOperationCompleted
            End If
            ' Keeps the thirteen-value order of the blocking UpdateArticoli call.
            Me.InvokeAsync("UpdateArticoli", New Object() {IDCategoria, CodiceArticolo, Descrizione, UM, Prezzo, PrezzoIvato, Sconto, NoteArticolo, QtàDisponibile, AliquotaIva, NomeFileImmagine, idListino, TempConsegnaOrdWeb}, Me.UpdateArticoliOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateArticoliOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateArticoliCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion only; a failure shows up as Error on the event arguments.
                RaiseEvent UpdateArticoliCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending asynchronous call started with
        ''' this same userState object. Its completion event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether an endpoint counts as local: the host must equal localhost
        ''' (case-insensitively) and the port must be 1024 or above. Example: localhost on 8080
        ''' gives True, while localhost on 80, or any other host on 8080, gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null url returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string. A bad settings
            ' value therefore fails during construction, through the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is either the explicit port or the scheme's default, so a plain http localhost
            ' address with no port gives 80 and is not treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
