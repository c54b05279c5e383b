' Calls a remote SOAP web service over HTTP, with one client method per operation: record inserts
' and updates, data sets and scalar queries built from caller strings, SMS sending and status,
' mail settings, and the server date. Every operation offers a blocking method built on the base
' Invoke and a pair of Async starters built on InvokeAsync. Each starter creates its completion
' callback once and stores it in a field. That callback turns the base completion arguments into a
' per-operation Completed event. All calls share the Url and credential setting held by the
' shadowing properties. Those properties switch off default credentials that were enabled only
' because the service sat on localhost. Handlers must be attached before an Async call ends, or
' its result is silently dropped.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace it.evralix.www

    ''' <summary>
    ''' Proxy class deriving from SoapHttpClientProtocol, so serialization, HTTP transport,
    ''' timeouts, proxies and cookies all come from the base class. The binding attribute names the
    ''' SOAP binding and namespace that every operation below is sent under. DebuggerStepThrough
    ''' makes the debugger step over these members when stepping into a call, so a breakpoint must
    ''' be placed inside one to stop there. DesignerCategory "code" keeps the IDE from opening the
    ''' class in the component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Cached callback for asynchronous TestConnessioneDatabase calls. It starts as Nothing,
        ''' and TestConnessioneDatabaseAsync(userState) creates it on the first call. Later calls
        ''' reuse the same delegate, so each proxy instance allocates it once. Every other
        ''' OperationCompleted field below follows the same lazy pattern for its own operation.
        ''' </summary>
        Private TestConnessioneDatabaseOperationCompleted As System.Threading.SendOrPostCallback

        Private InfoServizioWebOperationCompleted As System.Threading.SendOrPostCallback

        Private verServizioOperationCompleted As System.Threading.SendOrPostCallback

        Private connStringOperationCompleted As System.Threading.SendOrPostCallback

        Private Ins_TabCalendarioCorrezioniOperationCompleted As System.Threading.SendOrPostCallback

        Private InserisciLogErroreOperationCompleted As System.Threading.SendOrPostCallback

        Private InviaRichiestaRinnovoServiziOperationCompleted As System.Threading.SendOrPostCallback

        Private SbloccaRichiestaRinnovoOperationCompleted As System.Threading.SendOrPostCallback

        Private Upd_TabCalendarioCorrezioniOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Operations whose names begin with an underscore keep that underscore here. The field
        ''' name is therefore the service method name plus OperationCompleted, and the handler adds
        ''' only an On prefix, as in On_ScalarIntOperationCompleted.
        ''' </summary>
        Private _ScalarIntOperationCompleted As System.Threading.SendOrPostCallback

        Private _UpddateInTabOperationCompleted As System.Threading.SendOrPostCallback

        Private _SendSMSOperationCompleted As System.Threading.SendOrPostCallback

        Private _StatoInvioSMSOperationCompleted As System.Threading.SendOrPostCallback

        Private SoftwareAttivato_dsOperationCompleted As System.Threading.SendOrPostCallback

        Private _DataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private RegistrazioniDataSetOperationCompleted As System.Threading.SendOrPostCallback

        Private RegistraDemoOperationCompleted As System.Threading.SendOrPostCallback

        Private ModificaNominativoOperationCompleted As System.Threading.SendOrPostCallback

        Private AggiornaStatoDemoAttivaOperationCompleted As System.Threading.SendOrPostCallback

        Private MOdificaStatoAttivazioneDemoOperationCompleted As System.Threading.SendOrPostCallback

        Private CancellaNominativoOperationCompleted As System.Threading.SendOrPostCallback

        Private GCSVDOperationCompleted As System.Threading.SendOrPostCallback

        Private IRCDOperationCompleted As System.Threading.SendOrPostCallback

        Private UltimoIDTabRichiesteCodDemoOperationCompleted As System.Threading.SendOrPostCallback

        Private ContaRichiesteDemoINviateOperationCompleted As System.Threading.SendOrPostCallback

        Private ContaLicenzeRegistrateOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The trailing underscore of Aggiorn_ is part of the operation name, which gives
        ''' Aggiorn_OperationCompleted here and Aggiorn_Async and Aggiorn_Completed below.
        ''' </summary>
        Private Aggiorn_OperationCompleted As System.Threading.SendOrPostCallback

        Private SoftwareAttivato_ComandoSQLOperationCompleted As System.Threading.SendOrPostCallback

        Private UltimoIDRegistratoOperationCompleted As System.Threading.SendOrPostCallback

        Private SqlScalar_intOperationCompleted As System.Threading.SendOrPostCallback

        Private SqlScalar_strOperationCompleted As System.Threading.SendOrPostCallback

        Private SqlScalar_decOperationCompleted As System.Threading.SendOrPostCallback

        Private _dteDataSistemaOperationCompleted As System.Threading.SendOrPostCallback

        Private _strDataSistemaOperationCompleted As System.Threading.SendOrPostCallback

        Private _Generic1OperationCompleted As System.Threading.SendOrPostCallback

        Private _Generic2_OperationCompleted As System.Threading.SendOrPostCallback

        Private _EmailInfoOperationCompleted As System.Threading.SendOrPostCallback

        Private _Pass_InfofoOperationCompleted As System.Threading.SendOrPostCallback

        Private _Email_SegnalazioniOperationCompleted As System.Threading.SendOrPostCallback

        Private _Pass_SegnOperationCompleted As System.Threading.SendOrPostCallback

        Private _PortOperationCompleted As System.Threading.SendOrPostCallback

        Private _ServerSmtpOperationCompleted As System.Threading.SendOrPostCallback

        Private _ServerPop3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The operation name InviaEmailAsync already ends in Async, so the suffix is added again.
        ''' The non-blocking starter is InviaEmailAsyncAsync and the event is
        ''' InviaEmailAsyncCompleted.
        ''' </summary>
        Private InviaEmailAsyncOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the credential choice is no longer automatic. The UseDefaultCredentials setter
        ''' always sets it, and the constructor sets it when the starting URL is not a localhost
        ''' service. The Url setter reads it. While it is False, moving Url from a local service to
        ''' a non-local one clears UseDefaultCredentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Points the proxy at its fixed service address and chooses the credential mode. The
        ''' address assigned here names a host other than localhost, so IsLocalFileSystemWebService
        ''' returns False and the Else branch runs. The If branch runs only if that address is
        ''' changed to a localhost URL on port 1024 or higher.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through Me.Url, so the shadowing setter below runs; its local-service test
            ' reads the base Url as it was before this assignment.
            Me.Url = "http://www.licensing-host.example/WebActiManager/Service1.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the shadowing property also sets useDefaultCredentialsSetExplicitly to
                ' True. That is why the next line must follow it: it puts the flag back to False
                ' so the choice counts as automatic. Swapping the two lines would leave the flag
                ' True, and default credentials would then stay on after Url moves to a non-local
                ' host.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address leaves UseDefaultCredentials at the base default
                ' and marks the choice as settled. From then on the Url setter never touches
                ' credentials unless the flag is somehow reset.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that changing the address can withdraw default credentials that
        ''' were turned on automatically for a local service. Because Shadows hides rather than
        ''' overrides, code holding this object through a base-class variable reaches the base
        ''' property and skips this check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current address is local, credentials were not
                ' chosen explicitly, and the new address is not local. Example: the base Url is a
                ' localhost URL on port 8080 and the flag is False, and Url is then set to a
                ' remote host. The first test passes (8080 is at least 1024, host is localhost),
                ' the second passes and the third passes, so default credentials go off. Moving
                ' between two localhost ports fails the third test and leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so useDefaultCredentialsSetExplicitly
                    ' stays False. Going through Me.UseDefaultCredentials would mark this
                    ' automatic change as an explicit one.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored in every case. It is written after the check because
                ' the check compares the old base Url with value.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any caller assignment, True or False, is recorded as
        ''' explicit. After that the Url setter leaves the credential setting alone whatever
        ''' addresses are assigned.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marks the choice as explicit after the value is stored; the constructor relies
                ' on this side effect and undoes it on its local-host path.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised when an asynchronous TestConnessioneDatabase call finishes, whether it succeeded,
        ''' failed or was cancelled. Its arguments are built from the Results, Error, Cancelled and
        ''' UserState of the base completion. Attach a handler before calling
        ''' TestConnessioneDatabaseAsync, because the completion method raises the event only if a
        ''' subscriber exists when the reply arrives.
        ''' </summary>
        Public Event TestConnessioneDatabaseCompleted As TestConnessioneDatabaseCompletedEventHandler

        Public Event InfoServizioWebCompleted As InfoServizioWebCompletedEventHandler

        Public Event verServizioCompleted As verServizioCompletedEventHandler

        Public Event connStringCompleted As connStringCompletedEventHandler

        ''' <summary>
        ''' Ins_TabCalendarioCorrezioni returns nothing, so this event is raised with a plain
        ''' AsyncCompletedEventArgs carrying only Error, Cancelled and UserState.
        ''' </summary>
        Public Event Ins_TabCalendarioCorrezioniCompleted As Ins_TabCalendarioCorrezioniCompletedEventHandler

        ''' <summary>
        ''' Raised with a plain AsyncCompletedEventArgs, since InserisciLogErrore has no return
        ''' value; check Error to learn whether the log entry reached the service.
        ''' </summary>
        Public Event InserisciLogErroreCompleted As InserisciLogErroreCompletedEventHandler

        ''' <summary>
        ''' Its arguments wrap the Results array, whose first item is the EsitoOperazione the
        ''' service returned for the renewal request.
        ''' </summary>
        Public Event InviaRichiestaRinnovoServiziCompleted As InviaRichiestaRinnovoServiziCompletedEventHandler

        Public Event SbloccaRichiestaRinnovoCompleted As SbloccaRichiestaRinnovoCompletedEventHandler

        ''' <summary>
        ''' Like the insert event, Upd_TabCalendarioCorrezioni has no result, so handlers receive
        ''' only Error, Cancelled and UserState.
        ''' </summary>
        Public Event Upd_TabCalendarioCorrezioniCompleted As Upd_TabCalendarioCorrezioniCompletedEventHandler

        Public Event _ScalarIntCompleted As _ScalarIntCompletedEventHandler

        ''' <summary>
        ''' No result is returned by _UpddateInTab; a handler learns of failure only through Error.
        ''' </summary>
        Public Event _UpddateInTabCompleted As _UpddateInTabCompletedEventHandler

        ''' <summary>
        ''' The Results passed on for _SendSMS hold an untyped Object, the same value the blocking
        ''' _SendSMS would return.
        ''' </summary>
        Public Event _SendSMSCompleted As _SendSMSCompletedEventHandler

        Public Event _StatoInvioSMSCompleted As _StatoInvioSMSCompletedEventHandler

        ''' <summary>
        ''' The Results passed on for SoftwareAttivato_ds hold the DataSet built from the response.
        ''' </summary>
        Public Event SoftwareAttivato_dsCompleted As SoftwareAttivato_dsCompletedEventHandler

        Public Event _DataSetCompleted As _DataSetCompletedEventHandler

        Public Event RegistrazioniDataSetCompleted As RegistrazioniDataSetCompletedEventHandler

        ''' <summary>
        ''' RegistraDemo, ModificaNominativo, AggiornaStatoDemoAttiva, MOdificaStatoAttivazioneDemo
        ''' and CancellaNominativo are all Subs, so their events, from here to
        ''' CancellaNominativoCompleted, carry plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Event RegistraDemoCompleted As RegistraDemoCompletedEventHandler

        Public Event ModificaNominativoCompleted As ModificaNominativoCompletedEventHandler

        Public Event AggiornaStatoDemoAttivaCompleted As AggiornaStatoDemoAttivaCompletedEventHandler

        Public Event MOdificaStatoAttivazioneDemoCompleted As MOdificaStatoAttivazioneDemoCompletedEventHandler

        Public Event CancellaNominativoCompleted As CancellaNominativoCompletedEventHandler

        ''' <summary>
        ''' The Results passed on for GCSVD hold the String the service returned.
        ''' </summary>
        Public Event GCSVDCompleted As GCSVDCompletedEventHandler

        ''' <summary>
        ''' IRCD is a Sub, so this event carries only Error, Cancelled and UserState.
        ''' </summary>
        Public Event IRCDCompleted As IRCDCompletedEventHandler

        Public Event UltimoIDTabRichiesteCodDemoCompleted As UltimoIDTabRichiesteCodDemoCompletedEventHandler

        Public Event ContaRichiesteDemoINviateCompleted As ContaRichiesteDemoINviateCompletedEventHandler

        Public Event ContaLicenzeRegistrateCompleted As ContaLicenzeRegistrateCompletedEventHandler

        Public Event Aggiorn_Completed As Aggiorn_CompletedEventHandler

        ''' <summary>
        ''' SoftwareAttivato_ComandoSQL returns nothing, so this event carries a plain
        ''' AsyncCompletedEventArgs.
        ''' </summary>
        Public Event SoftwareAttivato_ComandoSQLCompleted As SoftwareAttivato_ComandoSQLCompletedEventHandler

        Public Event UltimoIDRegistratoCompleted As UltimoIDRegistratoCompletedEventHandler

        Public Event SqlScalar_intCompleted As SqlScalar_intCompletedEventHandler

        Public Event SqlScalar_strCompleted As SqlScalar_strCompletedEventHandler

        Public Event SqlScalar_decCompleted As SqlScalar_decCompletedEventHandler

        Public Event _dteDataSistemaCompleted As _dteDataSistemaCompletedEventHandler

        Public Event _strDataSistemaCompleted As _strDataSistemaCompletedEventHandler

        Public Event _Generic1Completed As _Generic1CompletedEventHandler

        Public Event _Generic2_Completed As _Generic2_CompletedEventHandler

        Public Event _EmailInfoCompleted As _EmailInfoCompletedEventHandler

        Public Event _Pass_InfofoCompleted As _Pass_InfofoCompletedEventHandler

        Public Event _Email_SegnalazioniCompleted As _Email_SegnalazioniCompletedEventHandler

        Public Event _Pass_SegnCompleted As _Pass_SegnCompletedEventHandler

        Public Event _PortCompleted As _PortCompletedEventHandler

        Public Event _ServerSmtpCompleted As _ServerSmtpCompletedEventHandler

        Public Event _ServerPop3Completed As _ServerPop3CompletedEventHandler

        ''' <summary>
        ''' The Results passed on for InviaEmailAsync hold whatever the response deserialized to for
        ''' its Task return type.
        ''' </summary>
        Public Event InviaEmailAsyncCompleted As InviaEmailAsyncCompletedEventHandler

        ''' <summary>
        ''' Blocking call. Invoke serializes the request, posts it to Url and waits for the reply,
        ''' and it throws on a SOAP fault or transport error instead of returning. The attribute
        ''' supplies the SOAPAction header and the literal, wrapped message shape. The string passed
        ''' to Invoke must equal this method's own name, because the base class finds the method's
        ''' SOAP metadata by that name through reflection. Renaming one without the other breaks
        ''' both the blocking and the async call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestConnessioneDatabase", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestConnessioneDatabase() As String
            ' New Object(-1) {} has upper bound -1, which is zero elements, because the operation
            ' takes no parameters.
            Dim results() As Object = Me.Invoke("TestConnessioneDatabase", New Object(-1) {})
            ' Results(0) holds the response's return value; if that slot is Nothing, CType leaves
            ' the String Nothing.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Shorthand that starts the call with userState Nothing. Concurrent
        ''' TestConnessioneDatabase completions started this way cannot be told apart by UserState
        ''' in the event.
        ''' </summary>
        Public Overloads Sub TestConnessioneDatabaseAsync()
            Me.TestConnessioneDatabaseAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Starts the call without blocking. InvokeAsync returns at once and later hands an
        ''' InvokeCompletedEventArgs to the cached callback. The base class posts that callback
        ''' through the synchronization context that was current when the call began, such as a
        ''' forms UI thread. The SOAP metadata is again found through the method name, so the
        ''' blocking TestConnessioneDatabase and its attribute must exist.
        ''' </summary>
        Public Overloads Sub TestConnessioneDatabaseAsync(ByVal userState As Object)
            ' Lazy creation: the delegate is built only on the first async call and then kept in
            ' the field for later calls.
            If (Me.TestConnessioneDatabaseOperationCompleted Is Nothing) Then
                Me.TestConnessioneDatabaseOperationCompleted = AddressOf Me.OnTestConnessioneDatabaseOperationCompleted
            End If
            Me.InvokeAsync("TestConnessioneDatabase", New Object(-1) {}, Me.TestConnessioneDatabaseOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback. TestConnessioneDatabaseCompletedEvent is the hidden backing field
        ''' VB creates for the event, so this test skips building arguments when no handler is
        ''' attached. The cast to InvokeCompletedEventArgs holds because this callback is passed
        ''' only to InvokeAsync. Results, Error, Cancelled and UserState are forwarded unchanged,
        ''' even when Error is set or the call was cancelled.
        ''' </summary>
        Private Sub OnTestConnessioneDatabaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestConnessioneDatabaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestConnessioneDatabaseCompleted(Me, New TestConnessioneDatabaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation with the same shape as TestConnessioneDatabase: an empty
        ''' argument array, and the first result converted to String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InfoServizioWeb", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InfoServizioWeb() As String
            ' The literal "InfoServizioWeb" must match both this method's name and the service's
            ' operation, since it selects the metadata from the attribute above.
            Dim results() As Object = Me.Invoke("InfoServizioWeb", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub InfoServizioWebAsync()
            Me.InfoServizioWebAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking start; the reply arrives through OnInfoServizioWebOperationCompleted on the
        ''' captured synchronization context.
        ''' </summary>
        Public Overloads Sub InfoServizioWebAsync(ByVal userState As Object)
            If (Me.InfoServizioWebOperationCompleted Is Nothing) Then
                Me.InfoServizioWebOperationCompleted = AddressOf Me.OnInfoServizioWebOperationCompleted
            End If
            Me.InvokeAsync("InfoServizioWeb", New Object(-1) {}, Me.InfoServizioWebOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises InfoServizioWebCompleted only when a handler is attached; without one the reply
        ''' is discarded after the call finishes.
        ''' </summary>
        Private Sub OnInfoServizioWebOperationCompleted(ByVal arg As Object)
            If (Not (Me.InfoServizioWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InfoServizioWebCompleted(Me, New InfoServizioWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless operation returning a String. XML element and action names are
        ''' case-sensitive, so the lowercase first letter of verServizio must match the service
        ''' exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/verServizio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function verServizio() As String
            Dim results() As Object = Me.Invoke("verServizio", New Object(-1) {})
            ' Should the response carry no value, the result is Nothing rather than an empty
            ' string.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub verServizioAsync()
            Me.verServizioAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Starts verServizio in the background with a caller-chosen userState, which is echoed
        ''' back in the completed event's UserState.
        ''' </summary>
        Public Overloads Sub verServizioAsync(ByVal userState As Object)
            If (Me.verServizioOperationCompleted Is Nothing) Then
                Me.verServizioOperationCompleted = AddressOf Me.OnverServizioOperationCompleted
            End If
            Me.InvokeAsync("verServizio", New Object(-1) {}, Me.verServizioOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The handler name adds On in front of the lowercase operation name, giving
        ''' OnverServizioOperationCompleted.
        ''' </summary>
        Private Sub OnverServizioOperationCompleted(ByVal arg As Object)
            If (Not (Me.verServizioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent verServizioCompleted(Me, New verServizioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless operation returning a String, sent with the connString action from the
        ''' attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/connString", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function connString() As String
            Dim results() As Object = Me.Invoke("connString", New Object(-1) {})
            ' The value is passed on as the service sent it; nothing here parses or checks it.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub connStringAsync()
            Me.connStringAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for connString; the callback field is created here on first use.
        ''' </summary>
        Public Overloads Sub connStringAsync(ByVal userState As Object)
            If (Me.connStringOperationCompleted Is Nothing) Then
                Me.connStringOperationCompleted = AddressOf Me.OnconnStringOperationCompleted
            End If
            Me.InvokeAsync("connString", New Object(-1) {}, Me.connStringOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the connString outcome to subscribers; the typed args receive the raw Results
        ''' array, whose first item is the string.
        ''' </summary>
        Private Sub OnconnStringOperationCompleted(ByVal arg As Object)
            If (Not (Me.connStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent connStringCompleted(Me, New connStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with six arguments and no return value. With wrapped literal style each
        ''' parameter name becomes an XML element name in the request, so renaming a parameter
        ''' changes the message the service receives. The two date arguments are plain Strings, so
        ''' their text goes out exactly as given, with no date formatting on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Ins_TabCalendarioCorrezioni", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Ins_TabCalendarioCorrezioni(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String)
            ' Invoke's return array is ignored because the operation returns nothing. The Integer
            ' intIDCliente is boxed into the Object array, and the array order must match the
            ' parameter order above.
            Me.Invoke("Ins_TabCalendarioCorrezioni", New Object() {intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa})
        End Sub

        ''' <summary>
        ''' Shorthand for the seven-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Ins_TabCalendarioCorrezioniAsync(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String)
            Me.Ins_TabCalendarioCorrezioniAsync(intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the same six values go into a new array in the same order used by the
        ''' blocking call.
        ''' </summary>
        Public Overloads Sub Ins_TabCalendarioCorrezioniAsync(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String, ByVal userState As Object)
            If (Me.Ins_TabCalendarioCorrezioniOperationCompleted Is Nothing) Then
                Me.Ins_TabCalendarioCorrezioniOperationCompleted = AddressOf Me.OnIns_TabCalendarioCorrezioniOperationCompleted
            End If
            Me.InvokeAsync("Ins_TabCalendarioCorrezioni", New Object() {intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa}, Me.Ins_TabCalendarioCorrezioniOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Because there is no result, the event gets a plain AsyncCompletedEventArgs and the
        ''' invokeArgs Results are not forwarded.
        ''' </summary>
        Private Sub OnIns_TabCalendarioCorrezioniOperationCompleted(ByVal arg As Object)
            If (Not (Me.Ins_TabCalendarioCorrezioniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Ins_TabCalendarioCorrezioniCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with twelve arguments and no return value. The XmlSerializer writes
        ''' dataValue as an XML dateTime. The XmlElement attribute on screenshot makes its bytes
        ''' travel as base64 text. That attribute appears only here, yet the Async overloads get the
        ''' same encoding because InvokeAsync reads the metadata of this method by name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InserisciLogErrore", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InserisciLogErrore(ByVal idClienteValue As Integer, ByVal segnalatoDaValue As String, ByVal emailContattoValue As String, ByVal codLicenzaValue As String, ByVal tipoSoftwareValue As String, ByVal dataValue As Date, ByVal versioneValue As String, ByVal pcNomeValue As String, ByVal messaggioValue As String, ByVal dettagliValue As String, ByVal tipologiaMessaggio As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal screenshot() As Byte)
            ' The twelve values must stay in the declared order, ending with screenshot, since the
            ' array is matched to the parameters by position.
            Me.Invoke("InserisciLogErrore", New Object() {idClienteValue, segnalatoDaValue, emailContattoValue, codLicenzaValue, tipoSoftwareValue, dataValue, versioneValue, pcNomeValue, messaggioValue, dettagliValue, tipologiaMessaggio, screenshot})
        End Sub

        ''' <summary>
        ''' Shorthand for the overload below with userState Nothing; all twelve arguments pass
        ''' through unchanged.
        ''' </summary>
        Public Overloads Sub InserisciLogErroreAsync(ByVal idClienteValue As Integer, ByVal segnalatoDaValue As String, ByVal emailContattoValue As String, ByVal codLicenzaValue As String, ByVal tipoSoftwareValue As String, ByVal dataValue As Date, ByVal versioneValue As String, ByVal pcNomeValue As String, ByVal messaggioValue As String, ByVal dettagliValue As String, ByVal tipologiaMessaggio As String, ByVal screenshot() As Byte)
            Me.InserisciLogErroreAsync(idClienteValue, segnalatoDaValue, emailContattoValue, codLicenzaValue, tipoSoftwareValue, dataValue, versioneValue, pcNomeValue, messaggioValue, dettagliValue, tipologiaMessaggio, screenshot, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for InserisciLogErrore; completion is reported through
        ''' OnInserisciLogErroreOperationCompleted.
        ''' </summary>
        Public Overloads Sub InserisciLogErroreAsync(ByVal idClienteValue As Integer, ByVal segnalatoDaValue As String, ByVal emailContattoValue As String, ByVal codLicenzaValue As String, ByVal tipoSoftwareValue As String, ByVal dataValue As Date, ByVal versioneValue As String, ByVal pcNomeValue As String, ByVal messaggioValue As String, ByVal dettagliValue As String, ByVal tipologiaMessaggio As String, ByVal screenshot() As Byte, ByVal userState As Object)
            If (Me.InserisciLogErroreOperationCompleted Is Nothing) Then
                Me.InserisciLogErroreOperationCompleted = AddressOf Me.OnInserisciLogErroreOperationCompleted
            End If
            Me.InvokeAsync("InserisciLogErrore", New Object() {idClienteValue, segnalatoDaValue, emailContattoValue, codLicenzaValue, tipoSoftwareValue, dataValue, versioneValue, pcNomeValue, messaggioValue, dettagliValue, tipologiaMessaggio, screenshot}, Me.InserisciLogErroreOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Only Error, Cancelled and UserState are forwarded, as the operation has no return value.
        ''' </summary>
        Private Sub OnInserisciLogErroreOperationCompleted(ByVal arg As Object)
            If (Not (Me.InserisciLogErroreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InserisciLogErroreCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call returning an EsitoOperazione built by the serializer from the response. Of
        ''' its ten arguments, dataInvioRichiesta and dataScadenzaServizio are Dates written as XML
        ''' dateTime values and the rest are Strings plus the Integer idCliente.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InviaRichiestaRinnovoServizi", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InviaRichiestaRinnovoServizi(ByVal idCliente As Integer, ByVal nominativo As String, ByVal emailCliente As String, ByVal codAttivazione As String, ByVal codLicenza As String, ByVal dataInvioRichiesta As Date, ByVal dataScadenzaServizio As Date, ByVal tipoSoftware As String, ByVal versione As String, ByVal tipologiaMessaggio As String) As EsitoOperazione
            Dim results() As Object = Me.Invoke("InviaRichiestaRinnovoServizi", New Object() {idCliente, nominativo, emailCliente, codAttivazione, codLicenza, dataInvioRichiesta, dataScadenzaServizio, tipoSoftware, versione, tipologiaMessaggio})
            ' CType cast from Object to EsitoOperazione; should the slot be Nothing, the method
            ' returns Nothing.
            Return CType(results(0),EsitoOperazione)
        End Function

        Public Overloads Sub InviaRichiestaRinnovoServiziAsync(ByVal idCliente As Integer, ByVal nominativo As String, ByVal emailCliente As String, ByVal codAttivazione As String, ByVal codLicenza As String, ByVal dataInvioRichiesta As Date, ByVal dataScadenzaServizio As Date, ByVal tipoSoftware As String, ByVal versione As String, ByVal tipologiaMessaggio As String)
            Me.InviaRichiestaRinnovoServiziAsync(idCliente, nominativo, emailCliente, codAttivazione, codLicenza, dataInvioRichiesta, dataScadenzaServizio, tipoSoftware, versione, tipologiaMessaggio, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the ten values are packed in the same order as in the blocking call.
        ''' </summary>
        Public Overloads Sub InviaRichiestaRinnovoServiziAsync(ByVal idCliente As Integer, ByVal nominativo As String, ByVal emailCliente As String, ByVal codAttivazione As String, ByVal codLicenza As String, ByVal dataInvioRichiesta As Date, ByVal dataScadenzaServizio As Date, ByVal tipoSoftware As String, ByVal versione As String, ByVal tipologiaMessaggio As String, ByVal userState As Object)
            If (Me.InviaRichiestaRinnovoServiziOperationCompleted Is Nothing) Then
                Me.InviaRichiestaRinnovoServiziOperationCompleted = AddressOf Me.OnInviaRichiestaRinnovoServiziOperationCompleted
            End If
            Me.InvokeAsync("InviaRichiestaRinnovoServizi", New Object() {idCliente, nominativo, emailCliente, codAttivazione, codLicenza, dataInvioRichiesta, dataScadenzaServizio, tipoSoftware, versione, tipologiaMessaggio}, Me.InviaRichiestaRinnovoServiziOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The typed args receive the Results array whose first item is the EsitoOperazione, along
        ''' with Error, Cancelled and UserState.
        ''' </summary>
        Private Sub OnInviaRichiestaRinnovoServiziOperationCompleted(ByVal arg As Object)
            If (Not (Me.InviaRichiestaRinnovoServiziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InviaRichiestaRinnovoServiziCompleted(Me, New InviaRichiestaRinnovoServiziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with an Integer id and a String state, returning an EsitoOperazione from
        ''' the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SbloccaRichiestaRinnovo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SbloccaRichiestaRinnovo(ByVal idRichiesta As Integer, ByVal nuovoStato As String) As EsitoOperazione
            ' Arguments go in declared order: idRichiesta first, nuovoStato second.
            Dim results() As Object = Me.Invoke("SbloccaRichiestaRinnovo", New Object() {idRichiesta, nuovoStato})
            Return CType(results(0),EsitoOperazione)
        End Function

        Public Overloads Sub SbloccaRichiestaRinnovoAsync(ByVal idRichiesta As Integer, ByVal nuovoStato As String)
            Me.SbloccaRichiestaRinnovoAsync(idRichiesta, nuovoStato, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the completion carries the EsitoOperazione through
        ''' SbloccaRichiestaRinnovoCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub SbloccaRichiestaRinnovoAsync(ByVal idRichiesta As Integer, ByVal nuovoStato As String, ByVal userState As Object)
            If (Me.SbloccaRichiestaRinnovoOperationCompleted Is Nothing) Then
                Me.SbloccaRichiestaRinnovoOperationCompleted = AddressOf Me.OnSbloccaRichiestaRinnovoOperationCompleted
            End If
            Me.InvokeAsync("SbloccaRichiestaRinnovo", New Object() {idRichiesta, nuovoStato}, Me.SbloccaRichiestaRinnovoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the outcome of SbloccaRichiestaRinnovo only when a handler is attached.
        ''' </summary>
        Private Sub OnSbloccaRichiestaRinnovoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SbloccaRichiestaRinnovoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SbloccaRichiestaRinnovoCompleted(Me, New SbloccaRichiestaRinnovoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking update with the same six leading arguments as Ins_TabCalendarioCorrezioni plus
        ''' intID last. Keeping intID seventh matters because the array order must match the
        ''' parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Upd_TabCalendarioCorrezioni", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Upd_TabCalendarioCorrezioni(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String, ByVal intID As Integer)
            ' No return value; failures surface only as exceptions thrown by Invoke.
            Me.Invoke("Upd_TabCalendarioCorrezioni", New Object() {intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa, intID})
        End Sub

        Public Overloads Sub Upd_TabCalendarioCorrezioniAsync(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String, ByVal intID As Integer)
            Me.Upd_TabCalendarioCorrezioniAsync(intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa, intID, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the seven values are packed in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub Upd_TabCalendarioCorrezioniAsync(ByVal intIDCliente As Integer, ByVal strTestoDescrizione As String, ByVal strDataReg As String, ByVal strDataCorrezione As String, ByVal strEseguito As String, ByVal strSegnalatoDa As String, ByVal intID As Integer, ByVal userState As Object)
            If (Me.Upd_TabCalendarioCorrezioniOperationCompleted Is Nothing) Then
                Me.Upd_TabCalendarioCorrezioniOperationCompleted = AddressOf Me.OnUpd_TabCalendarioCorrezioniOperationCompleted
            End If
            Me.InvokeAsync("Upd_TabCalendarioCorrezioni", New Object() {intIDCliente, strTestoDescrizione, strDataReg, strDataCorrezione, strEseguito, strSegnalatoDa, intID}, Me.Upd_TabCalendarioCorrezioniOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the update event with a plain AsyncCompletedEventArgs, since there is no result
        ''' to forward.
        ''' </summary>
        Private Sub OnUpd_TabCalendarioCorrezioniOperationCompleted(ByVal arg As Object)
            If (Not (Me.Upd_TabCalendarioCorrezioniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Upd_TabCalendarioCorrezioniCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending one String, Comando, and returning an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_ScalarInt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _ScalarInt(ByVal Comando As String) As Integer
            Dim results() As Object = Me.Invoke("_ScalarInt", New Object() {Comando})
            ' CType from Object to Integer. If the slot holds Nothing, VB converts it to 0, so a
            ' missing value and a real 0 cannot be told apart here.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub _ScalarIntAsync(ByVal Comando As String)
            Me._ScalarIntAsync(Comando, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _ScalarInt; the handler name puts On in front of the underscore,
        ''' giving On_ScalarIntOperationCompleted.
        ''' </summary>
        Public Overloads Sub _ScalarIntAsync(ByVal Comando As String, ByVal userState As Object)
            If (Me._ScalarIntOperationCompleted Is Nothing) Then
                Me._ScalarIntOperationCompleted = AddressOf Me.On_ScalarIntOperationCompleted
            End If
            Me.InvokeAsync("_ScalarInt", New Object() {Comando}, Me._ScalarIntOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The Integer result reaches subscribers inside the Results array handed to
        ''' _ScalarIntCompletedEventArgs.
        ''' </summary>
        Private Sub On_ScalarIntOperationCompleted(ByVal arg As Object)
            If (Not (Me._ScalarIntCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _ScalarIntCompleted(Me, New _ScalarIntCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending one String with no return value; success is signalled only by the
        ''' absence of an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_UpddateInTab", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub _UpddateInTab(ByVal strcomandoUpdate As String)
            ' The one-element array holds strcomandoUpdate, which is sent as the element of the
            ' same name.
            Me.Invoke("_UpddateInTab", New Object() {strcomandoUpdate})
        End Sub

        Public Overloads Sub _UpddateInTabAsync(ByVal strcomandoUpdate As String)
            Me._UpddateInTabAsync(strcomandoUpdate, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; completion is reported with plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub _UpddateInTabAsync(ByVal strcomandoUpdate As String, ByVal userState As Object)
            If (Me._UpddateInTabOperationCompleted Is Nothing) Then
                Me._UpddateInTabOperationCompleted = AddressOf Me.On_UpddateInTabOperationCompleted
            End If
            Me.InvokeAsync("_UpddateInTab", New Object() {strcomandoUpdate}, Me._UpddateInTabOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards only the outcome of _UpddateInTab, since there are no results.
        ''' </summary>
        Private Sub On_UpddateInTabOperationCompleted(ByVal arg As Object)
            If (Not (Me._UpddateInTabCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _UpddateInTabCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with three Strings whose return type is Object. The result is whatever the
        ''' serializer builds for an untyped element, so callers must inspect its runtime type
        ''' before using it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_SendSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _SendSMS(ByVal strNumeroCellDestinatario As String, ByVal message_type As String, ByVal strTestoSMS As String) As Object
            Dim results() As Object = Me.Invoke("_SendSMS", New Object() {strNumeroCellDestinatario, message_type, strTestoSMS})
            ' Returned as is with no cast, unlike the typed operations.
            Return results(0)
        End Function

        Public Overloads Sub _SendSMSAsync(ByVal strNumeroCellDestinatario As String, ByVal message_type As String, ByVal strTestoSMS As String)
            Me._SendSMSAsync(strNumeroCellDestinatario, message_type, strTestoSMS, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the three values keep the order recipient number, message_type, text.
        ''' </summary>
        Public Overloads Sub _SendSMSAsync(ByVal strNumeroCellDestinatario As String, ByVal message_type As String, ByVal strTestoSMS As String, ByVal userState As Object)
            If (Me._SendSMSOperationCompleted Is Nothing) Then
                Me._SendSMSOperationCompleted = AddressOf Me.On_SendSMSOperationCompleted
            End If
            Me.InvokeAsync("_SendSMS", New Object() {strNumeroCellDestinatario, message_type, strTestoSMS}, Me._SendSMSOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The untyped result is forwarded inside the Results array to _SendSMSCompletedEventArgs.
        ''' </summary>
        Private Sub On_SendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me._SendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _SendSMSCompleted(Me, New _SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with one String, strIDOrder, returning an untyped Object like _SendSMS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_StatoInvioSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _StatoInvioSMS(ByVal strIDOrder As String) As Object
            Dim results() As Object = Me.Invoke("_StatoInvioSMS", New Object() {strIDOrder})
            ' No cast is applied; the deserialized object goes straight back to the caller.
            Return results(0)
        End Function

        Public Overloads Sub _StatoInvioSMSAsync(ByVal strIDOrder As String)
            Me._StatoInvioSMSAsync(strIDOrder, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _StatoInvioSMS with a caller-chosen userState.
        ''' </summary>
        Public Overloads Sub _StatoInvioSMSAsync(ByVal strIDOrder As String, ByVal userState As Object)
            If (Me._StatoInvioSMSOperationCompleted Is Nothing) Then
                Me._StatoInvioSMSOperationCompleted = AddressOf Me.On_StatoInvioSMSOperationCompleted
            End If
            Me.InvokeAsync("_StatoInvioSMS", New Object() {strIDOrder}, Me._StatoInvioSMSOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises _StatoInvioSMSCompleted with the untyped result in Results.
        ''' </summary>
        Private Sub On_StatoInvioSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me._StatoInvioSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _StatoInvioSMSCompleted(Me, New _StatoInvioSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call returning a DataSet deserialized from the response. The argument order
        ''' here is the where condition first, then the table name, which is the reverse of _DataSet
        ''' below. Swapping them at a call site sends each value under the other element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SoftwareAttivato_ds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SoftwareAttivato_ds(ByVal strCondizWhere As String, ByVal strTabella As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SoftwareAttivato_ds", New Object() {strCondizWhere, strTabella})
            ' CType cast from Object to DataSet; an empty response slot gives Nothing rather than
            ' an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub SoftwareAttivato_dsAsync(ByVal strCondizWhere As String, ByVal strTabella As String)
            Me.SoftwareAttivato_dsAsync(strCondizWhere, strTabella, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the DataSet arrives in the completed event's Results.
        ''' </summary>
        Public Overloads Sub SoftwareAttivato_dsAsync(ByVal strCondizWhere As String, ByVal strTabella As String, ByVal userState As Object)
            If (Me.SoftwareAttivato_dsOperationCompleted Is Nothing) Then
                Me.SoftwareAttivato_dsOperationCompleted = AddressOf Me.OnSoftwareAttivato_dsOperationCompleted
            End If
            Me.InvokeAsync("SoftwareAttivato_ds", New Object() {strCondizWhere, strTabella}, Me.SoftwareAttivato_dsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the DataSet result only when a handler is attached.
        ''' </summary>
        Private Sub OnSoftwareAttivato_dsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SoftwareAttivato_dsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SoftwareAttivato_dsCompleted(Me, New SoftwareAttivato_dsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call returning a DataSet; it takes the table name first, then the where
        ''' condition, the opposite order to SoftwareAttivato_ds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_DataSet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _DataSet(ByVal strTabName As String, ByVal strCondizWhere As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("_DataSet", New Object() {strTabName, strCondizWhere})
            ' Results(0) is cast to DataSet; Nothing passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub _DataSetAsync(ByVal strTabName As String, ByVal strCondizWhere As String)
            Me._DataSetAsync(strTabName, strCondizWhere, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; strTabName and strCondizWhere are packed in the declared order.
        ''' </summary>
        Public Overloads Sub _DataSetAsync(ByVal strTabName As String, ByVal strCondizWhere As String, ByVal userState As Object)
            If (Me._DataSetOperationCompleted Is Nothing) Then
                Me._DataSetOperationCompleted = AddressOf Me.On_DataSetOperationCompleted
            End If
            Me.InvokeAsync("_DataSet", New Object() {strTabName, strCondizWhere}, Me._DataSetOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the _DataSet outcome through _DataSetCompletedEventArgs.
        ''' </summary>
        Private Sub On_DataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me._DataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _DataSetCompleted(Me, New _DataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call taking only the where condition and returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegistrazioniDataSet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegistrazioniDataSet(ByVal strCondizWhere As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RegistrazioniDataSet", New Object() {strCondizWhere})
            ' A Nothing result stays Nothing after the cast, so callers should test for it before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub RegistrazioniDataSetAsync(ByVal strCondizWhere As String)
            Me.RegistrazioniDataSetAsync(strCondizWhere, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for RegistrazioniDataSet.
        ''' </summary>
        Public Overloads Sub RegistrazioniDataSetAsync(ByVal strCondizWhere As String, ByVal userState As Object)
            If (Me.RegistrazioniDataSetOperationCompleted Is Nothing) Then
                Me.RegistrazioniDataSetOperationCompleted = AddressOf Me.OnRegistrazioniDataSetOperationCompleted
            End If
            Me.InvokeAsync("RegistrazioniDataSet", New Object() {strCondizWhere}, Me.RegistrazioniDataSetOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the DataSet result and status to subscribers.
        ''' </summary>
        Private Sub OnRegistrazioniDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegistrazioniDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegistrazioniDataSetCompleted(Me, New RegistrazioniDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with nine String arguments and no return value. The date and the
        ''' activation flag are plain text, so their format is whatever the caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegistraDemo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RegistraDemo(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strNUmVersione As String)
            ' The nine values must stay in declared order, from strNominativo to strNUmVersione.
            Me.Invoke("RegistraDemo", New Object() {strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strNUmVersione})
        End Sub

        Public Overloads Sub RegistraDemoAsync(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strNUmVersione As String)
            Me.RegistraDemoAsync(strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strNUmVersione, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; completion carries plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub RegistraDemoAsync(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strNUmVersione As String, ByVal userState As Object)
            If (Me.RegistraDemoOperationCompleted Is Nothing) Then
                Me.RegistraDemoOperationCompleted = AddressOf Me.OnRegistraDemoOperationCompleted
            End If
            Me.InvokeAsync("RegistraDemo", New Object() {strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strNUmVersione}, Me.RegistraDemoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' RegistraDemo returns nothing, so only Error, Cancelled and UserState reach handlers.
        ''' </summary>
        Private Sub OnRegistraDemoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegistraDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegistraDemoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking update with the same eight leading Strings as RegistraDemo, then the Integer
        ''' intID, then strNUmVersione last. The id sits ninth, not at the end, and the array below
        ''' must follow that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ModificaNominativo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ModificaNominativo(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal intID As Integer, ByVal strNUmVersione As String)
            ' The Integer intID is boxed in the ninth slot, between strTelefono and
            ' strNUmVersione.
            Me.Invoke("ModificaNominativo", New Object() {strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, intID, strNUmVersione})
        End Sub

        Public Overloads Sub ModificaNominativoAsync(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal intID As Integer, ByVal strNUmVersione As String)
            Me.ModificaNominativoAsync(strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, intID, strNUmVersione, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the ten values are packed in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub ModificaNominativoAsync(ByVal strNominativo As String, ByVal strCodiceLicenzaDemo As String, ByVal strCodiceAttivazioneDemo As String, ByVal stremail As String, ByVal strdemoattivata As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal intID As Integer, ByVal strNUmVersione As String, ByVal userState As Object)
            If (Me.ModificaNominativoOperationCompleted Is Nothing) Then
                Me.ModificaNominativoOperationCompleted = AddressOf Me.OnModificaNominativoOperationCompleted
            End If
            Me.InvokeAsync("ModificaNominativo", New Object() {strNominativo, strCodiceLicenzaDemo, strCodiceAttivazioneDemo, stremail, strdemoattivata, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, intID, strNUmVersione}, Me.ModificaNominativoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' No result; handlers learn the outcome from Error and Cancelled.
        ''' </summary>
        Private Sub OnModificaNominativoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaNominativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaNominativoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending one String and returning nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AggiornaStatoDemoAttiva", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AggiornaStatoDemoAttiva(ByVal strCodiceAttivazioneDemo As String)
            ' One-element argument array carrying strCodiceAttivazioneDemo.
            Me.Invoke("AggiornaStatoDemoAttiva", New Object() {strCodiceAttivazioneDemo})
        End Sub

        Public Overloads Sub AggiornaStatoDemoAttivaAsync(ByVal strCodiceAttivazioneDemo As String)
            Me.AggiornaStatoDemoAttivaAsync(strCodiceAttivazioneDemo, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for AggiornaStatoDemoAttiva.
        ''' </summary>
        Public Overloads Sub AggiornaStatoDemoAttivaAsync(ByVal strCodiceAttivazioneDemo As String, ByVal userState As Object)
            If (Me.AggiornaStatoDemoAttivaOperationCompleted Is Nothing) Then
                Me.AggiornaStatoDemoAttivaOperationCompleted = AddressOf Me.OnAggiornaStatoDemoAttivaOperationCompleted
            End If
            Me.InvokeAsync("AggiornaStatoDemoAttiva", New Object() {strCodiceAttivazioneDemo}, Me.AggiornaStatoDemoAttivaOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the completion with plain AsyncCompletedEventArgs.
        ''' </summary>
        Private Sub OnAggiornaStatoDemoAttivaOperationCompleted(ByVal arg As Object)
            If (Not (Me.AggiornaStatoDemoAttivaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AggiornaStatoDemoAttivaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with an Integer id and a String state. Its name must be kept with the same
        ''' capitalization, since the action and element names are compared exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MOdificaStatoAttivazioneDemo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MOdificaStatoAttivazioneDemo(ByVal intID As Integer, ByVal strStatoAttivazione As String)
            ' Arguments go in declared order: intID, then strStatoAttivazione.
            Me.Invoke("MOdificaStatoAttivazioneDemo", New Object() {intID, strStatoAttivazione})
        End Sub

        Public Overloads Sub MOdificaStatoAttivazioneDemoAsync(ByVal intID As Integer, ByVal strStatoAttivazione As String)
            Me.MOdificaStatoAttivazioneDemoAsync(intID, strStatoAttivazione, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the callback field is created on first use.
        ''' </summary>
        Public Overloads Sub MOdificaStatoAttivazioneDemoAsync(ByVal intID As Integer, ByVal strStatoAttivazione As String, ByVal userState As Object)
            If (Me.MOdificaStatoAttivazioneDemoOperationCompleted Is Nothing) Then
                Me.MOdificaStatoAttivazioneDemoOperationCompleted = AddressOf Me.OnMOdificaStatoAttivazioneDemoOperationCompleted
            End If
            Me.InvokeAsync("MOdificaStatoAttivazioneDemo", New Object() {intID, strStatoAttivazione}, Me.MOdificaStatoAttivazioneDemoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Only Error, Cancelled and UserState are forwarded.
        ''' </summary>
        Private Sub OnMOdificaStatoAttivazioneDemoOperationCompleted(ByVal arg As Object)
            If (Not (Me.MOdificaStatoAttivazioneDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MOdificaStatoAttivazioneDemoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending one Integer id with no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancellaNominativo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancellaNominativo(ByVal intID As Integer)
            ' The id is boxed into a one-element Object array.
            Me.Invoke("CancellaNominativo", New Object() {intID})
        End Sub

        Public Overloads Sub CancellaNominativoAsync(ByVal intID As Integer)
            Me.CancellaNominativoAsync(intID, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for CancellaNominativo.
        ''' </summary>
        Public Overloads Sub CancellaNominativoAsync(ByVal intID As Integer, ByVal userState As Object)
            If (Me.CancellaNominativoOperationCompleted Is Nothing) Then
                Me.CancellaNominativoOperationCompleted = AddressOf Me.OnCancellaNominativoOperationCompleted
            End If
            Me.InvokeAsync("CancellaNominativo", New Object() {intID}, Me.CancellaNominativoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises CancellaNominativoCompleted with plain AsyncCompletedEventArgs.
        ''' </summary>
        Private Sub OnCancellaNominativoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancellaNominativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancellaNominativoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with seven String arguments returning a String. The element names follow
        ''' the parameter names, including the mixed-case StrTipoSoftware and strNUmVersione.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GCSVD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GCSVD(ByVal strNominativo As String, ByVal strCodLicenzaDemo As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strNUmVersione As String) As String
            Dim results() As Object = Me.Invoke("GCSVD", New Object() {strNominativo, strCodLicenzaDemo, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strEmail, strNUmVersione})
            ' Results(0) is cast to String; Nothing passes through.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GCSVDAsync(ByVal strNominativo As String, ByVal strCodLicenzaDemo As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strNUmVersione As String)
            Me.GCSVDAsync(strNominativo, strCodLicenzaDemo, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strEmail, strNUmVersione, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the seven values keep the declared order.
        ''' </summary>
        Public Overloads Sub GCSVDAsync(ByVal strNominativo As String, ByVal strCodLicenzaDemo As String, ByVal StrTipoSoftware As String, ByVal strDataAttivPcCLiente As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strNUmVersione As String, ByVal userState As Object)
            If (Me.GCSVDOperationCompleted Is Nothing) Then
                Me.GCSVDOperationCompleted = AddressOf Me.OnGCSVDOperationCompleted
            End If
            Me.InvokeAsync("GCSVD", New Object() {strNominativo, strCodLicenzaDemo, StrTipoSoftware, strDataAttivPcCLiente, strTelefono, strEmail, strNUmVersione}, Me.GCSVDOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The String result reaches subscribers through GCSVDCompletedEventArgs.
        ''' </summary>
        Private Sub OnGCSVDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GCSVDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GCSVDCompleted(Me, New GCSVDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with six String arguments and no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IRCD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub IRCD(ByVal strNominativo As String, ByVal strCodMacchina As String, ByVal StrTipoSoftware As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strProvenienteDa As String)
            ' Order must match the parameters: strNominativo, strCodMacchina, StrTipoSoftware,
            ' strTelefono, strEmail, strProvenienteDa.
            Me.Invoke("IRCD", New Object() {strNominativo, strCodMacchina, StrTipoSoftware, strTelefono, strEmail, strProvenienteDa})
        End Sub

        Public Overloads Sub IRCDAsync(ByVal strNominativo As String, ByVal strCodMacchina As String, ByVal StrTipoSoftware As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strProvenienteDa As String)
            Me.IRCDAsync(strNominativo, strCodMacchina, StrTipoSoftware, strTelefono, strEmail, strProvenienteDa, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for IRCD; completion carries no result.
        ''' </summary>
        Public Overloads Sub IRCDAsync(ByVal strNominativo As String, ByVal strCodMacchina As String, ByVal StrTipoSoftware As String, ByVal strTelefono As String, ByVal strEmail As String, ByVal strProvenienteDa As String, ByVal userState As Object)
            If (Me.IRCDOperationCompleted Is Nothing) Then
                Me.IRCDOperationCompleted = AddressOf Me.OnIRCDOperationCompleted
            End If
            Me.InvokeAsync("IRCD", New Object() {strNominativo, strCodMacchina, StrTipoSoftware, strTelefono, strEmail, strProvenienteDa}, Me.IRCDOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards only Error, Cancelled and UserState.
        ''' </summary>
        Private Sub OnIRCDOperationCompleted(ByVal arg As Object)
            If (Not (Me.IRCDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IRCDCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless call returning an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UltimoIDTabRichiesteCodDemo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UltimoIDTabRichiesteCodDemo() As Integer
            Dim results() As Object = Me.Invoke("UltimoIDTabRichiesteCodDemo", New Object(-1) {})
            ' A Nothing slot becomes 0 under CType to Integer.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub UltimoIDTabRichiesteCodDemoAsync()
            Me.UltimoIDTabRichiesteCodDemoAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the Integer arrives in the Results of the typed event args.
        ''' </summary>
        Public Overloads Sub UltimoIDTabRichiesteCodDemoAsync(ByVal userState As Object)
            If (Me.UltimoIDTabRichiesteCodDemoOperationCompleted Is Nothing) Then
                Me.UltimoIDTabRichiesteCodDemoOperationCompleted = AddressOf Me.OnUltimoIDTabRichiesteCodDemoOperationCompleted
            End If
            Me.InvokeAsync("UltimoIDTabRichiesteCodDemo", New Object(-1) {}, Me.UltimoIDTabRichiesteCodDemoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the event only when subscribed.
        ''' </summary>
        Private Sub OnUltimoIDTabRichiesteCodDemoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UltimoIDTabRichiesteCodDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UltimoIDTabRichiesteCodDemoCompleted(Me, New UltimoIDTabRichiesteCodDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with two Strings returning an Integer count from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ContaRichiesteDemoINviate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ContaRichiesteDemoINviate(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String) As Integer
            Dim results() As Object = Me.Invoke("ContaRichiesteDemoINviate", New Object() {strCodLicenzaMacchina, strTipoSoftware})
            ' Converted with CType; an absent value reads as 0, which callers cannot distinguish
            ' from a real count of 0.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub ContaRichiesteDemoINviateAsync(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String)
            Me.ContaRichiesteDemoINviateAsync(strCodLicenzaMacchina, strTipoSoftware, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for ContaRichiesteDemoINviate.
        ''' </summary>
        Public Overloads Sub ContaRichiesteDemoINviateAsync(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String, ByVal userState As Object)
            If (Me.ContaRichiesteDemoINviateOperationCompleted Is Nothing) Then
                Me.ContaRichiesteDemoINviateOperationCompleted = AddressOf Me.OnContaRichiesteDemoINviateOperationCompleted
            End If
            Me.InvokeAsync("ContaRichiesteDemoINviate", New Object() {strCodLicenzaMacchina, strTipoSoftware}, Me.ContaRichiesteDemoINviateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Integer result through ContaRichiesteDemoINviateCompletedEventArgs.
        ''' </summary>
        Private Sub OnContaRichiesteDemoINviateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ContaRichiesteDemoINviateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ContaRichiesteDemoINviateCompleted(Me, New ContaRichiesteDemoINviateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same signature as ContaRichiesteDemoINviate but sent as a different operation, selected
        ''' only by the name string and the action in the attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ContaLicenzeRegistrate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ContaLicenzeRegistrate(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String) As Integer
            Dim results() As Object = Me.Invoke("ContaLicenzeRegistrate", New Object() {strCodLicenzaMacchina, strTipoSoftware})
            ' Integer conversion of the first result; Nothing becomes 0.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub ContaLicenzeRegistrateAsync(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String)
            Me.ContaLicenzeRegistrateAsync(strCodLicenzaMacchina, strTipoSoftware, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for ContaLicenzeRegistrate.
        ''' </summary>
        Public Overloads Sub ContaLicenzeRegistrateAsync(ByVal strCodLicenzaMacchina As String, ByVal strTipoSoftware As String, ByVal userState As Object)
            If (Me.ContaLicenzeRegistrateOperationCompleted Is Nothing) Then
                Me.ContaLicenzeRegistrateOperationCompleted = AddressOf Me.OnContaLicenzeRegistrateOperationCompleted
            End If
            Me.InvokeAsync("ContaLicenzeRegistrate", New Object() {strCodLicenzaMacchina, strTipoSoftware}, Me.ContaLicenzeRegistrateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the typed completion event when a handler is attached.
        ''' </summary>
        Private Sub OnContaLicenzeRegistrateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ContaLicenzeRegistrateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ContaLicenzeRegistrateCompleted(Me, New ContaLicenzeRegistrateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation whose name ends in an underscore, which every derived
        ''' name keeps.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Aggiorn_", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Aggiorn_() As String
            Dim results() As Object = Me.Invoke("Aggiorn_", New Object(-1) {})
            ' The String result is returned unchanged, or Nothing if absent.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub Aggiorn_Async()
            Me.Aggiorn_Async(Nothing)
        End Sub

        ''' <summary>
        ''' Background start; note the name Aggiorn_Async, with the underscore kept before Async.
        ''' </summary>
        Public Overloads Sub Aggiorn_Async(ByVal userState As Object)
            If (Me.Aggiorn_OperationCompleted Is Nothing) Then
                Me.Aggiorn_OperationCompleted = AddressOf Me.OnAggiorn_OperationCompleted
            End If
            Me.InvokeAsync("Aggiorn_", New Object(-1) {}, Me.Aggiorn_OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result through Aggiorn_CompletedEventArgs.
        ''' </summary>
        Private Sub OnAggiorn_OperationCompleted(ByVal arg As Object)
            If (Not (Me.Aggiorn_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Aggiorn_Completed(Me, New Aggiorn_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending one String with no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SoftwareAttivato_ComandoSQL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SoftwareAttivato_ComandoSQL(ByVal strcomando As String)
            ' Nothing is returned; failures show up only as exceptions from Invoke.
            Me.Invoke("SoftwareAttivato_ComandoSQL", New Object() {strcomando})
        End Sub

        Public Overloads Sub SoftwareAttivato_ComandoSQLAsync(ByVal strcomando As String)
            Me.SoftwareAttivato_ComandoSQLAsync(strcomando, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; completion carries plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub SoftwareAttivato_ComandoSQLAsync(ByVal strcomando As String, ByVal userState As Object)
            If (Me.SoftwareAttivato_ComandoSQLOperationCompleted Is Nothing) Then
                Me.SoftwareAttivato_ComandoSQLOperationCompleted = AddressOf Me.OnSoftwareAttivato_ComandoSQLOperationCompleted
            End If
            Me.InvokeAsync("SoftwareAttivato_ComandoSQL", New Object() {strcomando}, Me.SoftwareAttivato_ComandoSQLOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Only the status of the call is forwarded, as there is no result.
        ''' </summary>
        Private Sub OnSoftwareAttivato_ComandoSQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.SoftwareAttivato_ComandoSQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SoftwareAttivato_ComandoSQLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless call returning an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UltimoIDRegistrato", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UltimoIDRegistrato() As Integer
            Dim results() As Object = Me.Invoke("UltimoIDRegistrato", New Object(-1) {})
            ' CType turns a Nothing slot into 0.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub UltimoIDRegistratoAsync()
            Me.UltimoIDRegistratoAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for UltimoIDRegistrato.
        ''' </summary>
        Public Overloads Sub UltimoIDRegistratoAsync(ByVal userState As Object)
            If (Me.UltimoIDRegistratoOperationCompleted Is Nothing) Then
                Me.UltimoIDRegistratoOperationCompleted = AddressOf Me.OnUltimoIDRegistratoOperationCompleted
            End If
            Me.InvokeAsync("UltimoIDRegistrato", New Object(-1) {}, Me.UltimoIDRegistratoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Integer result when subscribed.
        ''' </summary>
        Private Sub OnUltimoIDRegistratoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UltimoIDRegistratoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UltimoIDRegistratoCompleted(Me, New UltimoIDRegistratoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call that sends the sql String and returns an Integer. SqlScalar_str and
        ''' SqlScalar_dec below send the same single parameter and differ only in the return type
        ''' declared here, which decides how the reply is deserialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SqlScalar_int", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SqlScalar_int(ByVal sql As String) As Integer
            Dim results() As Object = Me.Invoke("SqlScalar_int", New Object() {sql})
            ' Nothing converts to 0 here.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub SqlScalar_intAsync(ByVal sql As String)
            Me.SqlScalar_intAsync(sql, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the result type in the event follows the blocking method's
        ''' declaration.
        ''' </summary>
        Public Overloads Sub SqlScalar_intAsync(ByVal sql As String, ByVal userState As Object)
            If (Me.SqlScalar_intOperationCompleted Is Nothing) Then
                Me.SqlScalar_intOperationCompleted = AddressOf Me.OnSqlScalar_intOperationCompleted
            End If
            Me.InvokeAsync("SqlScalar_int", New Object() {sql}, Me.SqlScalar_intOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Integer result through SqlScalar_intCompletedEventArgs.
        ''' </summary>
        Private Sub OnSqlScalar_intOperationCompleted(ByVal arg As Object)
            If (Not (Me.SqlScalar_intCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SqlScalar_intCompleted(Me, New SqlScalar_intCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same request shape as SqlScalar_int, but the response is read as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SqlScalar_str", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SqlScalar_str(ByVal sql As String) As String
            Dim results() As Object = Me.Invoke("SqlScalar_str", New Object() {sql})
            ' Returns Nothing when the response carries no value, instead of an empty string.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SqlScalar_strAsync(ByVal sql As String)
            Me.SqlScalar_strAsync(sql, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for SqlScalar_str.
        ''' </summary>
        Public Overloads Sub SqlScalar_strAsync(ByVal sql As String, ByVal userState As Object)
            If (Me.SqlScalar_strOperationCompleted Is Nothing) Then
                Me.SqlScalar_strOperationCompleted = AddressOf Me.OnSqlScalar_strOperationCompleted
            End If
            Me.InvokeAsync("SqlScalar_str", New Object() {sql}, Me.SqlScalar_strOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result when subscribed.
        ''' </summary>
        Private Sub OnSqlScalar_strOperationCompleted(ByVal arg As Object)
            If (Not (Me.SqlScalar_strCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SqlScalar_strCompleted(Me, New SqlScalar_strCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same request shape again, with the response read as a Decimal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SqlScalar_dec", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SqlScalar_dec(ByVal sql As String) As Decimal
            Dim results() As Object = Me.Invoke("SqlScalar_dec", New Object() {sql})
            ' A Nothing slot converts to 0D.
            Return CType(results(0),Decimal)
        End Function

        Public Overloads Sub SqlScalar_decAsync(ByVal sql As String)
            Me.SqlScalar_decAsync(sql, Nothing)
        End Sub

        ''' <summary>
        ''' Background start for SqlScalar_dec.
        ''' </summary>
        Public Overloads Sub SqlScalar_decAsync(ByVal sql As String, ByVal userState As Object)
            If (Me.SqlScalar_decOperationCompleted Is Nothing) Then
                Me.SqlScalar_decOperationCompleted = AddressOf Me.OnSqlScalar_decOperationCompleted
            End If
            Me.InvokeAsync("SqlScalar_dec", New Object() {sql}, Me.SqlScalar_decOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Decimal result through its typed event args.
        ''' </summary>
        Private Sub OnSqlScalar_decOperationCompleted(ByVal arg As Object)
            If (Not (Me.SqlScalar_decCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SqlScalar_decCompleted(Me, New SqlScalar_decCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless call returning a Date, which the serializer reads from an XML dateTime
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_dteDataSistema", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _dteDataSistema() As Date
            Dim results() As Object = Me.Invoke("_dteDataSistema", New Object(-1) {})
            ' If the slot is Nothing, CType gives the default Date, midnight on 1 January of year
            ' 1.
            Return CType(results(0),Date)
        End Function

        Public Overloads Sub _dteDataSistemaAsync()
            Me._dteDataSistemaAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _dteDataSistema.
        ''' </summary>
        Public Overloads Sub _dteDataSistemaAsync(ByVal userState As Object)
            If (Me._dteDataSistemaOperationCompleted Is Nothing) Then
                Me._dteDataSistemaOperationCompleted = AddressOf Me.On_dteDataSistemaOperationCompleted
            End If
            Me.InvokeAsync("_dteDataSistema", New Object(-1) {}, Me._dteDataSistemaOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the Date result when subscribed.
        ''' </summary>
        Private Sub On_dteDataSistemaOperationCompleted(ByVal arg As Object)
            If (Not (Me._dteDataSistemaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _dteDataSistemaCompleted(Me, New _dteDataSistemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless call returning the date as text; unlike _dteDataSistema, no parsing
        ''' happens on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_strDataSistema", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _strDataSistema() As String
            Dim results() As Object = Me.Invoke("_strDataSistema", New Object(-1) {})
            ' The String is returned exactly as received.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _strDataSistemaAsync()
            Me._strDataSistemaAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _strDataSistema.
        ''' </summary>
        Public Overloads Sub _strDataSistemaAsync(ByVal userState As Object)
            If (Me._strDataSistemaOperationCompleted Is Nothing) Then
                Me._strDataSistemaOperationCompleted = AddressOf Me.On_strDataSistemaOperationCompleted
            End If
            Me.InvokeAsync("_strDataSistema", New Object(-1) {}, Me._strDataSistemaOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result through _strDataSistemaCompletedEventArgs.
        ''' </summary>
        Private Sub On_strDataSistemaOperationCompleted(ByVal arg As Object)
            If (Not (Me._strDataSistemaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _strDataSistemaCompleted(Me, New _strDataSistemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation selected only by the name "_Generic1".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Generic1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Generic1() As String
            Dim results() As Object = Me.Invoke("_Generic1", New Object(-1) {})
            ' Nothing passes through the cast unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _Generic1Async()
            Me._Generic1Async(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Generic1.
        ''' </summary>
        Public Overloads Sub _Generic1Async(ByVal userState As Object)
            If (Me._Generic1OperationCompleted Is Nothing) Then
                Me._Generic1OperationCompleted = AddressOf Me.On_Generic1OperationCompleted
            End If
            Me.InvokeAsync("_Generic1", New Object(-1) {}, Me._Generic1OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result when subscribed.
        ''' </summary>
        Private Sub On_Generic1OperationCompleted(ByVal arg As Object)
            If (Not (Me._Generic1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Generic1Completed(Me, New _Generic1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation whose name has underscores at both ends; all derived
        ''' names keep both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Generic2_", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Generic2_() As String
            Dim results() As Object = Me.Invoke("_Generic2_", New Object(-1) {})
            ' The String result is returned unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _Generic2_Async()
            Me._Generic2_Async(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Generic2_.
        ''' </summary>
        Public Overloads Sub _Generic2_Async(ByVal userState As Object)
            If (Me._Generic2_OperationCompleted Is Nothing) Then
                Me._Generic2_OperationCompleted = AddressOf Me.On_Generic2_OperationCompleted
            End If
            Me.InvokeAsync("_Generic2_", New Object(-1) {}, Me._Generic2_OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result through _Generic2_CompletedEventArgs.
        ''' </summary>
        Private Sub On_Generic2_OperationCompleted(ByVal arg As Object)
            If (Not (Me._Generic2_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Generic2_Completed(Me, New _Generic2_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation. This group down to _ServerPop3 shares one shape: no
        ''' arguments and a String result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_EmailInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _EmailInfo() As String
            Dim results() As Object = Me.Invoke("_EmailInfo", New Object(-1) {})
            ' Returned as received; no validation of the text.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _EmailInfoAsync()
            Me._EmailInfoAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _EmailInfo.
        ''' </summary>
        Public Overloads Sub _EmailInfoAsync(ByVal userState As Object)
            If (Me._EmailInfoOperationCompleted Is Nothing) Then
                Me._EmailInfoOperationCompleted = AddressOf Me.On_EmailInfoOperationCompleted
            End If
            Me.InvokeAsync("_EmailInfo", New Object(-1) {}, Me._EmailInfoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result when subscribed.
        ''' </summary>
        Private Sub On_EmailInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me._EmailInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _EmailInfoCompleted(Me, New _EmailInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation; its name, with the doubled letters, must match the
        ''' service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Pass_Infofo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Pass_Infofo() As String
            Dim results() As Object = Me.Invoke("_Pass_Infofo", New Object(-1) {})
            ' Results(0) cast to String, or Nothing if empty.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _Pass_InfofoAsync()
            Me._Pass_InfofoAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Pass_Infofo.
        ''' </summary>
        Public Overloads Sub _Pass_InfofoAsync(ByVal userState As Object)
            If (Me._Pass_InfofoOperationCompleted Is Nothing) Then
                Me._Pass_InfofoOperationCompleted = AddressOf Me.On_Pass_InfofoOperationCompleted
            End If
            Me.InvokeAsync("_Pass_Infofo", New Object(-1) {}, Me._Pass_InfofoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result through _Pass_InfofoCompletedEventArgs.
        ''' </summary>
        Private Sub On_Pass_InfofoOperationCompleted(ByVal arg As Object)
            If (Not (Me._Pass_InfofoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Pass_InfofoCompleted(Me, New _Pass_InfofoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation in the same group.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Email_Segnalazioni", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Email_Segnalazioni() As String
            Dim results() As Object = Me.Invoke("_Email_Segnalazioni", New Object(-1) {})
            ' The text is returned as the service sent it.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _Email_SegnalazioniAsync()
            Me._Email_SegnalazioniAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Email_Segnalazioni.
        ''' </summary>
        Public Overloads Sub _Email_SegnalazioniAsync(ByVal userState As Object)
            If (Me._Email_SegnalazioniOperationCompleted Is Nothing) Then
                Me._Email_SegnalazioniOperationCompleted = AddressOf Me.On_Email_SegnalazioniOperationCompleted
            End If
            Me.InvokeAsync("_Email_Segnalazioni", New Object(-1) {}, Me._Email_SegnalazioniOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the typed completion event when a handler is attached.
        ''' </summary>
        Private Sub On_Email_SegnalazioniOperationCompleted(ByVal arg As Object)
            If (Not (Me._Email_SegnalazioniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Email_SegnalazioniCompleted(Me, New _Email_SegnalazioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Pass_Segn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Pass_Segn() As String
            Dim results() As Object = Me.Invoke("_Pass_Segn", New Object(-1) {})
            ' Returns the String or Nothing.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _Pass_SegnAsync()
            Me._Pass_SegnAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Pass_Segn.
        ''' </summary>
        Public Overloads Sub _Pass_SegnAsync(ByVal userState As Object)
            If (Me._Pass_SegnOperationCompleted Is Nothing) Then
                Me._Pass_SegnOperationCompleted = AddressOf Me.On_Pass_SegnOperationCompleted
            End If
            Me.InvokeAsync("_Pass_Segn", New Object(-1) {}, Me._Pass_SegnOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result when subscribed.
        ''' </summary>
        Private Sub On_Pass_SegnOperationCompleted(ByVal arg As Object)
            If (Not (Me._Pass_SegnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Pass_SegnCompleted(Me, New _Pass_SegnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless operation whose result comes back as a String, not a number. A caller
        ''' needing an Integer must parse it; for example, Integer.Parse on the text "25" gives 25
        ''' and throws on empty or non-numeric text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_Port", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Port() As String
            Dim results() As Object = Me.Invoke("_Port", New Object(-1) {})
            ' No numeric conversion is done here.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _PortAsync()
            Me._PortAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _Port.
        ''' </summary>
        Public Overloads Sub _PortAsync(ByVal userState As Object)
            If (Me._PortOperationCompleted Is Nothing) Then
                Me._PortOperationCompleted = AddressOf Me.On_PortOperationCompleted
            End If
            Me.InvokeAsync("_Port", New Object(-1) {}, Me._PortOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result through _PortCompletedEventArgs.
        ''' </summary>
        Private Sub On_PortOperationCompleted(ByVal arg As Object)
            If (Not (Me._PortCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _PortCompleted(Me, New _PortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_ServerSmtp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _ServerSmtp() As String
            Dim results() As Object = Me.Invoke("_ServerSmtp", New Object(-1) {})
            ' Returned unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _ServerSmtpAsync()
            Me._ServerSmtpAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _ServerSmtp.
        ''' </summary>
        Public Overloads Sub _ServerSmtpAsync(ByVal userState As Object)
            If (Me._ServerSmtpOperationCompleted Is Nothing) Then
                Me._ServerSmtpOperationCompleted = AddressOf Me.On_ServerSmtpOperationCompleted
            End If
            Me.InvokeAsync("_ServerSmtp", New Object(-1) {}, Me._ServerSmtpOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the String result when subscribed.
        ''' </summary>
        Private Sub On_ServerSmtpOperationCompleted(ByVal arg As Object)
            If (Not (Me._ServerSmtpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _ServerSmtpCompleted(Me, New _ServerSmtpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless String operation, last of the group.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_ServerPop3", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _ServerPop3() As String
            Dim results() As Object = Me.Invoke("_ServerPop3", New Object(-1) {})
            ' Returned unchanged, or Nothing.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub _ServerPop3Async()
            Me._ServerPop3Async(Nothing)
        End Sub

        ''' <summary>
        ''' Background start for _ServerPop3.
        ''' </summary>
        Public Overloads Sub _ServerPop3Async(ByVal userState As Object)
            If (Me._ServerPop3OperationCompleted Is Nothing) Then
                Me._ServerPop3OperationCompleted = AddressOf Me.On_ServerPop3OperationCompleted
            End If
            Me.InvokeAsync("_ServerPop3", New Object(-1) {}, Me._ServerPop3OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises _ServerPop3Completed with the typed args.
        ''' </summary>
        Private Sub On_ServerPop3OperationCompleted(ByVal arg As Object)
            If (Not (Me._ServerPop3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _ServerPop3Completed(Me, New _ServerPop3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with two Strings whose declared return type is Task. Invoke still waits
        ''' for the whole HTTP exchange, so the call blocks even though the name ends in Async. The
        ''' returned object is whatever the serializer produced for that element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InviaEmailAsync", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InviaEmailAsync(ByVal strOggetto As String, ByVal strMessaggio As String) As Threading.Tasks.Task
            Dim results() As Object = Me.Invoke("InviaEmailAsync", New Object() {strOggetto, strMessaggio})
            ' Results(0) is cast to Task; if the slot is Nothing, the method returns Nothing.
            Return CType(results(0),Threading.Tasks.Task)
        End Function

        ''' <summary>
        ''' Non-blocking starter; the extra Async suffix comes from appending Async to an operation
        ''' name that already ends in it.
        ''' </summary>
        Public Overloads Sub InviaEmailAsyncAsync(ByVal strOggetto As String, ByVal strMessaggio As String)
            Me.InviaEmailAsyncAsync(strOggetto, strMessaggio, Nothing)
        End Sub

        ''' <summary>
        ''' Background start; the subject and message are packed in that order.
        ''' </summary>
        Public Overloads Sub InviaEmailAsyncAsync(ByVal strOggetto As String, ByVal strMessaggio As String, ByVal userState As Object)
            If (Me.InviaEmailAsyncOperationCompleted Is Nothing) Then
                Me.InviaEmailAsyncOperationCompleted = AddressOf Me.OnInviaEmailAsyncOperationCompleted
            End If
            Me.InvokeAsync("InviaEmailAsync", New Object() {strOggetto, strMessaggio}, Me.InviaEmailAsyncOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the result through InviaEmailAsyncCompletedEventArgs when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnInviaEmailAsyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.InviaEmailAsyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InviaEmailAsyncCompleted(Me, New InviaEmailAsyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base method only to expose it on this type; it forwards userState to the
        ''' base, which cancels the pending async call started with that same userState object.
        ''' Calls started with the shorthand overloads pass Nothing as userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether a URL counts as a local service. It returns True only for a host equal
        ''' to localhost, compared without regard to case, on port 1024 or above. For example, a
        ''' localhost URL on port 8080 gives True. A localhost URL with no port uses the HTTP
        ''' default 80 and gives False, and any other host gives False whatever its port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Guards against Nothing and the String.Empty instance before parsing, returning False
            ' so callers treat a missing address as non-local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Builds an absolute Uri; a relative or malformed string makes the constructor throw,
            ' which propagates to the constructor or the Url setter that called this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
