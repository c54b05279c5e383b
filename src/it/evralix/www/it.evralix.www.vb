Option Strict On
Option Explicit On


Namespace it.evralix.www
    
    ''' <summary>
    ''' Each delegate is the handler signature for the completion of one asynchronous call to the
    ''' licensing, e-mail and SMS service. The sender argument is the object raising the event, and
    ''' e is that call's own completion-args type. Delegates taking plain AsyncCompletedEventArgs
    ''' belong to calls that return no value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub verServizioCompletedEventHandler(ByVal sender As Object, ByVal e As verServizioCompletedEventArgs)
    
    ''' <summary>
    ''' _Pass_Segn, _Port, _ServerPop3 and _ServerSmtp each complete separately through their own
    ''' args type. Code that needs several of these values together has to collect them from several
    ''' completions before using any of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _Pass_SegnCompletedEventHandler(ByVal sender As Object, ByVal e As _Pass_SegnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _PortCompletedEventHandler(ByVal sender As Object, ByVal e As _PortCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _ServerPop3CompletedEventHandler(ByVal sender As Object, ByVal e As _ServerPop3CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _ServerSmtpCompletedEventHandler(ByVal sender As Object, ByVal e As _ServerSmtpCompletedEventArgs)
    
    ''' <summary>
    ''' _Generic1 here and _Generic2_ further down are separate calls with separate args types, so a
    ''' method written for one does not fit the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _Generic1CompletedEventHandler(ByVal sender As Object, ByVal e As _Generic1CompletedEventArgs)
    
    ''' <summary>
    ''' _dteDataSistema and _strDataSistema are distinct calls whose args types differ, so each
    ''' needs its own handler method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _dteDataSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As _dteDataSistemaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _strDataSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As _strDataSistemaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _EmailInfoCompletedEventHandler(ByVal sender As Object, ByVal e As _EmailInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _Email_SegnalazioniCompletedEventHandler(ByVal sender As Object, ByVal e As _Email_SegnalazioniCompletedEventArgs)
    
    ''' <summary>
    ''' GCSVD returns its outcome through its own args type. IRCD below completes with plain
    ''' AsyncCompletedEventArgs and so reports only failure or cancellation, never a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GCSVDCompletedEventHandler(ByVal sender As Object, ByVal e As GCSVDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub IRCDCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' _ScalarInt is a separate call from SqlScalar_int further down, with a separate handler type,
    ''' so the handler attached must match the call actually made.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _ScalarIntCompletedEventHandler(ByVal sender As Object, ByVal e As _ScalarIntCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _Pass_InfofoCompletedEventHandler(ByVal sender As Object, ByVal e As _Pass_InfofoCompletedEventArgs)
    
    ''' <summary>
    ''' When TestConnessioneDatabase is called asynchronously, this handler is where its outcome
    ''' arrives, inside e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub TestConnessioneDatabaseCompletedEventHandler(ByVal sender As Object, ByVal e As TestConnessioneDatabaseCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _DataSetCompletedEventHandler(ByVal sender As Object, ByVal e As _DataSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _Generic2_CompletedEventHandler(ByVal sender As Object, ByVal e As _Generic2_CompletedEventArgs)
    
    ''' <summary>
    ''' _UpddateInTab gets no result value, like every handler here taking AsyncCompletedEventArgs.
    ''' The e.Error property is Nothing on success and holds the exception on failure, and
    ''' e.Cancelled tells whether the call was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _UpddateInTabCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' _SendSMS and _StatoInvioSMS are separate completions with separate args types, so a handler
    ''' for the send is not raised for a status request and vice versa.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _SendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As _SendSMSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub _StatoInvioSMSCompletedEventHandler(ByVal sender As Object, ByVal e As _StatoInvioSMSCompletedEventArgs)
    
    ''' <summary>
    ''' connString and InfoServizioWeb each deliver their outcome through their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub connStringCompletedEventHandler(ByVal sender As Object, ByVal e As connStringCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InfoServizioWebCompletedEventHandler(ByVal sender As Object, ByVal e As InfoServizioWebCompletedEventArgs)
    
    ''' <summary>
    ''' RegistraDemo completes without a result, while UltimoIDRegistrato and RegistrazioniDataSet,
    ''' which follow, each return theirs through their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub RegistraDemoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UltimoIDRegistratoCompletedEventHandler(ByVal sender As Object, ByVal e As UltimoIDRegistratoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub RegistrazioniDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As RegistrazioniDataSetCompletedEventArgs)
    
    ''' <summary>
    ''' Upd_TabCalendarioCorrezioni and Ins_TabCalendarioCorrezioni share plain
    ''' AsyncCompletedEventArgs, so one method of this shape can be attached to both events. In that
    ''' case only sender and e.UserState can tell it which call ended.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Upd_TabCalendarioCorrezioniCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Ins_TabCalendarioCorrezioniCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ContaLicenzeRegistrateCompletedEventHandler(ByVal sender As Object, ByVal e As ContaLicenzeRegistrateCompletedEventArgs)
    
    ''' <summary>
    ''' SoftwareAttivato_ds returns its outcome through its own args type, while
    ''' SoftwareAttivato_ComandoSQL below gets only e.Error, e.Cancelled and e.UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SoftwareAttivato_dsCompletedEventHandler(ByVal sender As Object, ByVal e As SoftwareAttivato_dsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SoftwareAttivato_ComandoSQLCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' CancellaNominativo, ModificaNominativo and InserisciLogErrore all complete without a result
    ''' value, so e.Error is the only sign in the handler that the call failed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CancellaNominativoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ModificaNominativoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InserisciLogErroreCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' InviaRichiestaRinnovoServizi returns its outcome through its own args type, unlike the three
    ''' result-less calls just above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InviaRichiestaRinnovoServiziCompletedEventHandler(ByVal sender As Object, ByVal e As InviaRichiestaRinnovoServiziCompletedEventArgs)
    
    ''' <summary>
    ''' SqlScalar_str, SqlScalar_int and SqlScalar_dec are split by result kind, each with its own
    ''' handler and args type, so the handler must match the variant called.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SqlScalar_strCompletedEventHandler(ByVal sender As Object, ByVal e As SqlScalar_strCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SqlScalar_intCompletedEventHandler(ByVal sender As Object, ByVal e As SqlScalar_intCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SqlScalar_decCompletedEventHandler(ByVal sender As Object, ByVal e As SqlScalar_decCompletedEventArgs)
    
    ''' <summary>
    ''' Aggiorn_, ContaRichiesteDemoINviate and UltimoIDTabRichiesteCodDemo each hand back their
    ''' outcome through their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Aggiorn_CompletedEventHandler(ByVal sender As Object, ByVal e As Aggiorn_CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ContaRichiesteDemoINviateCompletedEventHandler(ByVal sender As Object, ByVal e As ContaRichiesteDemoINviateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UltimoIDTabRichiesteCodDemoCompletedEventHandler(ByVal sender As Object, ByVal e As UltimoIDTabRichiesteCodDemoCompletedEventArgs)
    
    ''' <summary>
    ''' AggiornaStatoDemoAttiva and MOdificaStatoAttivazioneDemo complete without a result value,
    ''' while SbloccaRichiestaRinnovo, between them, returns one through its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub AggiornaStatoDemoAttivaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SbloccaRichiestaRinnovoCompletedEventHandler(ByVal sender As Object, ByVal e As SbloccaRichiestaRinnovoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub MOdificaStatoAttivazioneDemoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' InviaEmailAsync hands its outcome to this handler through its own args type, just as the
    ''' calls above do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InviaEmailAsyncCompletedEventHandler(ByVal sender As Object, ByVal e As InviaEmailAsyncCompletedEventArgs)
    
End Namespace
