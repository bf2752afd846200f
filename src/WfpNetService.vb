' Calls a remote SOAP web service from the client side. Each public function packs its arguments
' into an Object array in declared order, passes it to the inherited Invoke under the operation's
' name, and casts the first returned element to a DataSet or String. Each operation also has a
' pair of ...Async overloads. They start the call through InvokeAsync and, when it finishes, raise
' a matching ...Completed event through a callback that is created on first use and kept in a
' private field. The constructor reads the endpoint address from application settings, and the
' shadowed Url and UseDefaultCredentials properties decide whether Windows default credentials
' stay on when the address moves away from a local high-port host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' WebServiceBinding names the SOAP binding and XML namespace that every operation below is sent
''' under. DebuggerStepThrough keeps the debugger from stepping into these members, so set a
''' breakpoint inside a member to trace a call through it. DesignerCategory("code") makes the IDE
''' open the class as code rather than as a designer surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="WfpNetServiceSoap", [Namespace]:="http://192.168.0.1/WfpNetService/WfpNetService")>  _
Public Class WfpNetService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds one cached completion callback per operation. Each field stays Nothing until the first
    ''' asynchronous call of its operation creates the delegate. Later calls reuse the same
    ''' delegate, and only that operation's ...Async method and handler use it.
    ''' </summary>
    Private SelectSQLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAuftragOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PutSWOperationCompleted As System.Threading.SendOrPostCallback
    
    Private TabellenOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' test10 and test11 return no value, so their callbacks raise plain AsyncCompletedEventArgs
    ''' rather than a result-carrying event-args type.
    ''' </summary>
    Private test10OperationCompleted As System.Threading.SendOrPostCallback
    
    Private test11OperationCompleted As System.Threading.SendOrPostCallback
    
    Private CheckVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private TransportOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Disp_TransOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ListenPoolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UbergabePolterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWfpNetCommTransportOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFertigmeldungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetStammdatenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWebFirmaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateFertigmeldungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private RemovePolterFromFertigmeldungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeletePoltersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private SWNetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private WfpNetTransportOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PoltererfassungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private WASP_PoltererfassungOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPolterFromNetlogistikOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True when the caller chose UseDefaultCredentials, or when the address was not local at
    ''' construction. False only when the constructor switched default credentials on for a local
    ''' high-port address. The Url setter clears credentials only while this is False, so the flag
    ''' is what keeps a caller's own choice from being overwritten.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        ' MyBase.New must come first; it sets up the inherited SOAP client state that the property
        ' calls below read and write.
        MyBase.New
        ' Assigns through the shadowing Url setter, not MyBase.Url. The inherited Url holds no
        ' address yet, so the setter's local-to-remote test does not fire and the configured
        ' address is simply stored.
        Me.Url = My.MySettings.Default.SyncMVNetLogistik_WfpNetService_WfpNetService
        ' Worked case: an address on host localhost with port 8080 gives Port 8080 (at least 1024)
        ' and a matching host, so default credentials are turned on. An address on localhost with
        ' no port uses the scheme default (80 for http), which falls to the Else branch.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Goes through the shadowing property, so its setter also sets
            ' useDefaultCredentialsSetExplicitly to True as a side effect.
            Me.UseDefaultCredentials = true
            ' Must follow the assignment above, which has just marked the choice as explicit.
            ' Swapping the two statements would leave the flag True, and the Url setter would then
            ' never drop these automatically enabled credentials.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a non-local address the base class's credential setting is left as it is but
            ' counted as explicit. Later Url changes therefore never alter UseDefaultCredentials
            ' for a proxy that started on a remote address.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the inherited Url so that every assignment made through this type, including the
    ''' constructor's, passes through the credential check. Shadows is not an override. Code that
    ''' holds the object as SoapHttpClientProtocol or another base type reaches the base property
    ''' directly and skips the check.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Reads pass straight through; only assignment has extra behaviour.
            Return MyBase.Url
        End Get
        Set
            ' All three conditions must hold: the current address is local with a port of 1024 or
            ' above, the credentials were enabled automatically rather than by the caller, and the
            ' new address is not local. Example: moving from localhost:8080 to a remote host
            ' clears default credentials, while moving from localhost:8080 to localhost:9090 keeps
            ' them. AndAlso short-circuits, so the new value is parsed only when the first two
            ' hold. A malformed value then throws UriFormatException before anything is stored.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes MyBase directly so the explicit-choice flag stays False. Going through
                ' Me.UseDefaultCredentials would mark it True and block later automatic
                ' adjustments.
                MyBase.UseDefaultCredentials = false
            End If
            ' The new address is stored in every case and only after the credential decision,
            ' because the test above reads the old address from MyBase.Url.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the inherited property only to record that the caller made an explicit choice. Like
    ''' Url, code that uses the base type instead reaches the base property and leaves the flag
    ''' untouched.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The value is applied to the base first; the flag records the choice afterwards.
            MyBase.UseDefaultCredentials = value
            ' Only the constructor ever sets this flag back to False. After any caller assignment,
            ' even one repeating the current value, Url changes leave the credentials alone.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event SelectSQLCompleted As SelectSQLCompletedEventHandler
    
    '''<remarks/>
    Public Event GetDateCompleted As GetDateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAuftragCompleted As GetAuftragCompletedEventHandler
    
    '''<remarks/>
    Public Event PutSWCompleted As PutSWCompletedEventHandler
    
    '''<remarks/>
    Public Event TabellenCompleted As TabellenCompletedEventHandler
    
    '''<remarks/>
    Public Event test10Completed As test10CompletedEventHandler
    
    '''<remarks/>
    Public Event test11Completed As test11CompletedEventHandler
    
    '''<remarks/>
    Public Event CheckVersionCompleted As CheckVersionCompletedEventHandler
    
    '''<remarks/>
    Public Event TransportCompleted As TransportCompletedEventHandler
    
    '''<remarks/>
    Public Event Disp_TransCompleted As Disp_TransCompletedEventHandler
    
    '''<remarks/>
    Public Event ListenPoolCompleted As ListenPoolCompletedEventHandler
    
    '''<remarks/>
    Public Event UbergabePolterCompleted As UbergabePolterCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWfpNetCommTransportCompleted As GetWfpNetCommTransportCompletedEventHandler
    
    '''<remarks/>
    Public Event GetFertigmeldungCompleted As GetFertigmeldungCompletedEventHandler
    
    '''<remarks/>
    Public Event GetStammdatenCompleted As GetStammdatenCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWebFirmaCompleted As GetWebFirmaCompletedEventHandler
    
    '''<remarks/>
    Public Event CreateFertigmeldungCompleted As CreateFertigmeldungCompletedEventHandler
    
    '''<remarks/>
    Public Event RemovePolterFromFertigmeldungCompleted As RemovePolterFromFertigmeldungCompletedEventHandler
    
    '''<remarks/>
    Public Event DeletePoltersCompleted As DeletePoltersCompletedEventHandler
    
    '''<remarks/>
    Public Event SWNetCompleted As SWNetCompletedEventHandler
    
    '''<remarks/>
    Public Event WfpNetTransportCompleted As WfpNetTransportCompletedEventHandler
    
    '''<remarks/>
    Public Event PoltererfassungCompleted As PoltererfassungCompletedEventHandler
    
    '''<remarks/>
    Public Event WASP_PoltererfassungCompleted As WASP_PoltererfassungCompletedEventHandler
    
    '''<remarks/>
    Public Event GetPolterFromNetlogistikCompleted As GetPolterFromNetlogistikCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/SelectSQL", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SelectSQL(ByVal strSQL As String, ByVal strPassword As String) As System.Data.DataSet
        ' Invoke looks up the proxy method whose name matches this string, so the string must stay
        ' identical to the method name. The parameters go out in array order as child elements of
        ' a wrapper element, named after the parameters. Renaming or reordering them therefore
        ' changes what the server receives. A SOAP fault returned by the server is thrown here as
        ' a SoapException.
        Dim results() As Object = Me.Invoke("SelectSQL", New Object() {strSQL, strPassword})
        ' Element 0 of results is the single decoded return value. CType raises
        ' InvalidCastException if the response holds something other than a DataSet, and yields
        ' Nothing when the response carries no value.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub SelectSQLAsync(ByVal strSQL As String, ByVal strPassword As String)
        ' The short overload starts the call with userState Nothing. The base class keys
        ' outstanding calls on a proxy by userState. A second call started with Nothing, on this
        ' or any other operation, while one such call is still pending, is rejected with
        ' InvalidOperationException. Overlapping calls need distinct userState objects.
        Me.SelectSQLAsync(strSQL, strPassword, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub SelectSQLAsync(ByVal strSQL As String, ByVal strPassword As String, ByVal userState As Object)
        ' The callback delegate is created only on the first asynchronous SelectSQL call and
        ' cached; every later call reuses it.
        If (Me.SelectSQLOperationCompleted Is Nothing) Then
            Me.SelectSQLOperationCompleted = AddressOf Me.OnSelectSQLOperationCompleted
        End If
        ' InvokeAsync returns immediately. When the response arrives, the base class posts the
        ' completion through the synchronization context captured at this call. In a UI
        ' application the Completed event is therefore raised on the thread that started the call.
        Me.InvokeAsync("SelectSQL", New Object() {strSQL, strPassword}, Me.SelectSQLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for SelectSQL. arg is the InvokeCompletedEventArgs the base class hands
    ''' to the callback given to InvokeAsync, and it is rebuilt here into the operation's own
    ''' event-args type.
    ''' </summary>
    Private Sub OnSelectSQLOperationCompleted(ByVal arg As Object)
        ' SelectSQLCompletedEvent is the hidden delegate field that Visual Basic creates for the
        ' SelectSQLCompleted event. With no handler attached, the cast and the new event-args
        ' object are skipped and the response is discarded.
        If (Not (Me.SelectSQLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are handed on unchanged. A handler can tell
            ' a failed or cancelled call from a normal result, and can match the event to its call
            ' through UserState.
            RaiseEvent SelectSQLCompleted(Me, New SelectSQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetDate", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDate() As String
        ' New Object(-1) {} is a zero-length array, since an upper bound of -1 means no elements.
        ' It matches an operation that takes no parameters.
        Dim results() As Object = Me.Invoke("GetDate", New Object(-1) {})
        ' The server's answer is returned as a String, or Nothing when the response carries no
        ' value; this method does not parse it.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetDateAsync()
        ' Forwards with no user state, so the same one-pending-call-per-userState rule applies as
        ' for the other short overloads.
        Me.GetDateAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetDateAsync(ByVal userState As Object)
        ' The delegate is cached after the first GetDate call, so repeated polling does not create
        ' a new delegate each time.
        If (Me.GetDateOperationCompleted Is Nothing) Then
            Me.GetDateOperationCompleted = AddressOf Me.OnGetDateOperationCompleted
        End If
        ' Sends the same empty argument array as the synchronous GetDate.
        Me.InvokeAsync("GetDate", New Object(-1) {}, Me.GetDateOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDateOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the finished call's result is dropped without building
        ' event arguments.
        If (Not (Me.GetDateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array from the base class is passed through whole; the event-args type
            ' decides how the String is read from it.
            RaiseEvent GetDateCompleted(Me, New GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetAuftrag", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuftrag(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal Auftrag As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As System.Data.DataSet
        ' Sends seven arguments in the order UserName, Password, version, Auftrag, p1, p2, p3. All
        ' are Strings, so a swapped pair compiles and is sent without any error on the client.
        Dim results() As Object = Me.Invoke("GetAuftrag", New Object() {UserName, Password, version, Auftrag, p1, p2, p3})
        ' The DataSet returned is deserialized from the response; it is a new object, not one
        ' passed in.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuftragAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal Auftrag As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String)
        ' Forwards all seven values unchanged, adding Nothing as the user state.
        Me.GetAuftragAsync(UserName, Password, version, Auftrag, p1, p2, p3, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuftragAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal Auftrag As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal userState As Object)
        ' Creates and caches the GetAuftrag callback on first use.
        If (Me.GetAuftragOperationCompleted Is Nothing) Then
            Me.GetAuftragOperationCompleted = AddressOf Me.OnGetAuftragOperationCompleted
        End If
        ' This array is built separately from the one in the synchronous GetAuftrag. Adding or
        ' reordering a parameter means changing both, plus the short overload.
        Me.InvokeAsync("GetAuftrag", New Object() {UserName, Password, version, Auftrag, p1, p2, p3}, Me.GetAuftragOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAuftragOperationCompleted(ByVal arg As Object)
        ' Skips building event arguments when nobody listens to GetAuftragCompleted.
        If (Not (Me.GetAuftragCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The completed event carries the raw Results array, error, cancel flag and caller's
            ' token into GetAuftragCompletedEventArgs.
            RaiseEvent GetAuftragCompleted(Me, New GetAuftragCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/PutSW", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function PutSW(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' The DataSet ds is serialized together with the string arguments, travelling as its XML
        ' schema plus its rows. Its size directly drives the request size.
        Dim results() As Object = Me.Invoke("PutSW", New Object() {UserName, Password, version, p1, p2, p3, ds})
        ' The returned DataSet is built from the response. Changes made on the server side never
        ' appear in ds itself, only in this return value.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub PutSWAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet)
        ' Short form: same seven values, no user state.
        Me.PutSWAsync(UserName, Password, version, p1, p2, p3, ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub PutSWAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' The PutSW callback is created once and then reused.
        If (Me.PutSWOperationCompleted Is Nothing) Then
            Me.PutSWOperationCompleted = AddressOf Me.OnPutSWOperationCompleted
        End If
        ' The argument order UserName, Password, version, p1, p2, p3, ds must match the
        ' synchronous PutSW.
        Me.InvokeAsync("PutSW", New Object() {UserName, Password, version, p1, p2, p3, ds}, Me.PutSWOperationCompleted, userState)
    End Sub
    
    Private Sub OnPutSWOperationCompleted(ByVal arg As Object)
        ' Without a PutSWCompleted handler the finished call's outcome is silently dropped.
        If (Not (Me.PutSWCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is set when the server faulted or the transport failed; Cancelled is set when
            ' CancelAsync stopped the call.
            RaiseEvent PutSWCompleted(Me, New PutSWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/Tabellen", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Tabellen(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Tabellen has exactly the same parameter list and types as PutSW and Transport. Only the
        ' operation name string chooses which server operation runs, so that string must name this
        ' method.
        Dim results() As Object = Me.Invoke("Tabellen", New Object() {UserName, Password, version, p1, p2, p3, ds})
        ' The response's first element is cast to DataSet; any other type raises
        ' InvalidCastException.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub TabellenAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet)
        ' Forwards with Nothing as user state.
        Me.TabellenAsync(UserName, Password, version, p1, p2, p3, ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub TabellenAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Lazily creates the Tabellen completion callback.
        If (Me.TabellenOperationCompleted Is Nothing) Then
            Me.TabellenOperationCompleted = AddressOf Me.OnTabellenOperationCompleted
        End If
        ' Passes ds by reference into the argument array. It is serialized when the request is
        ' written, so changes made to ds in the meantime are a matter of timing.
        Me.InvokeAsync("Tabellen", New Object() {UserName, Password, version, p1, p2, p3, ds}, Me.TabellenOperationCompleted, userState)
    End Sub
    
    Private Sub OnTabellenOperationCompleted(ByVal arg As Object)
        ' Checks for an attached TabellenCompleted handler before doing any work.
        If (Not (Me.TabellenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in TabellenCompletedEventArgs, which receives the whole Results
            ' array.
            RaiseEvent TabellenCompleted(Me, New TabellenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/test10", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub test10()
        ' No return value is read and the array Invoke returns is dropped. A SOAP fault is still
        ' thrown as an exception, so returning normally means the server answered without one.
        Me.Invoke("test10", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Overloads Sub test10Async()
        ' Forwards with no user state.
        Me.test10Async(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub test10Async(ByVal userState As Object)
        ' Caches the test10 callback on first use.
        If (Me.test10OperationCompleted Is Nothing) Then
            Me.test10OperationCompleted = AddressOf Me.Ontest10OperationCompleted
        End If
        ' Sends an empty argument array, like the synchronous test10.
        Me.InvokeAsync("test10", New Object(-1) {}, Me.test10OperationCompleted, userState)
    End Sub
    
    Private Sub Ontest10OperationCompleted(ByVal arg As Object)
        ' Nothing happens on completion unless a test10Completed handler is attached.
        If (Not (Me.test10CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the framework's AsyncCompletedEventArgs because there is no result to carry;
            ' invokeArgs.Results is ignored.
            RaiseEvent test10Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/test11", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub test11()
        ' Same shape as test10: no arguments, no result read, faults surface as exceptions.
        Me.Invoke("test11", New Object(-1) {})
    End Sub
    
    '''<remarks/>
    Public Overloads Sub test11Async()
        ' Forwards with Nothing as user state.
        Me.test11Async(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub test11Async(ByVal userState As Object)
        ' Caches the test11 callback on first use.
        If (Me.test11OperationCompleted Is Nothing) Then
            Me.test11OperationCompleted = AddressOf Me.Ontest11OperationCompleted
        End If
        ' Empty argument array; only the operation name differs from test10Async.
        Me.InvokeAsync("test11", New Object(-1) {}, Me.test11OperationCompleted, userState)
    End Sub
    
    Private Sub Ontest11OperationCompleted(ByVal arg As Object)
        ' Skips raising when no test11Completed handler exists.
        If (Not (Me.test11CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancel flag and user state are reported, since the operation returns
            ' nothing.
            RaiseEvent test11Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/CheckVersion", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckVersion(ByVal Application As String) As System.Data.DataSet
        ' Sends a single value, Application, and no user name or password in the argument list.
        Dim results() As Object = Me.Invoke("CheckVersion", New Object() {Application})
        ' The response is cast to DataSet; a response without a value yields Nothing.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CheckVersionAsync(ByVal Application As String)
        ' Forwards Application with Nothing as user state.
        Me.CheckVersionAsync(Application, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CheckVersionAsync(ByVal Application As String, ByVal userState As Object)
        ' Caches the CheckVersion callback on first use.
        If (Me.CheckVersionOperationCompleted Is Nothing) Then
            Me.CheckVersionOperationCompleted = AddressOf Me.OnCheckVersionOperationCompleted
        End If
        ' The one-element array must match the synchronous CheckVersion.
        Me.InvokeAsync("CheckVersion", New Object() {Application}, Me.CheckVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckVersionOperationCompleted(ByVal arg As Object)
        ' With no CheckVersionCompleted handler attached, the outcome is discarded.
        If (Not (Me.CheckVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array goes to CheckVersionCompletedEventArgs, which is responsible
            ' for reading the DataSet from it.
            RaiseEvent CheckVersionCompleted(Me, New CheckVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/Transport", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Transport(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' The same seven-argument layout as PutSW and Tabellen. Only the operation name string
        ' distinguishes the request.
        Dim results() As Object = Me.Invoke("Transport", New Object() {UserName, Password, version, p1, p2, p3, ds})
        ' Returns a fresh DataSet from the response; ds itself is not updated.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub TransportAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.TransportAsync(UserName, Password, version, p1, p2, p3, ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub TransportAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Caches the Transport callback on first use.
        If (Me.TransportOperationCompleted Is Nothing) Then
            Me.TransportOperationCompleted = AddressOf Me.OnTransportOperationCompleted
        End If
        ' Keeps the argument order identical to the synchronous Transport.
        Me.InvokeAsync("Transport", New Object() {UserName, Password, version, p1, p2, p3, ds}, Me.TransportOperationCompleted, userState)
    End Sub
    
    Private Sub OnTransportOperationCompleted(ByVal arg As Object)
        ' No handler attached means no event arguments are built.
        If (Not (Me.TransportCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The outcome, including any exception, reaches the handler only through
            ' TransportCompletedEventArgs; nothing is thrown on this path.
            RaiseEvent TransportCompleted(Me, New TransportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/Disp_Trans", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Disp_Trans(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Sends only a DataSet, with no credentials in the argument list. Any authentication comes
        ' from what the base class sends, such as default credentials.
        Dim results() As Object = Me.Invoke("Disp_Trans", New Object() {ds})
        ' The result is another DataSet decoded from the response.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub Disp_TransAsync(ByVal ds As System.Data.DataSet)
        ' Forwards ds with Nothing as user state.
        Me.Disp_TransAsync(ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub Disp_TransAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Caches the Disp_Trans callback on first use.
        If (Me.Disp_TransOperationCompleted Is Nothing) Then
            Me.Disp_TransOperationCompleted = AddressOf Me.OnDisp_TransOperationCompleted
        End If
        ' The one-element array carries ds exactly as the synchronous call does.
        Me.InvokeAsync("Disp_Trans", New Object() {ds}, Me.Disp_TransOperationCompleted, userState)
    End Sub
    
    Private Sub OnDisp_TransOperationCompleted(ByVal arg As Object)
        ' Skips raising when Disp_TransCompleted has no handler.
        If (Not (Me.Disp_TransCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in Disp_TransCompletedEventArgs.
            RaiseEvent Disp_TransCompleted(Me, New Disp_TransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/ListenPool", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ListenPool(ByVal UserName As String, ByVal Password As String, ByVal WebFirma As String, ByVal Version As String, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Order is UserName, Password, WebFirma, Version, ds. WebFirma is third here but second in
        ' UbergabePolter and the Fertigmeldung operations, so check positions when copying calls
        ' between them.
        Dim results() As Object = Me.Invoke("ListenPool", New Object() {UserName, Password, WebFirma, Version, ds})
        ' Casts the first response element to DataSet.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ListenPoolAsync(ByVal UserName As String, ByVal Password As String, ByVal WebFirma As String, ByVal Version As String, ByVal ds As System.Data.DataSet)
        ' Forwards the five values with Nothing as user state.
        Me.ListenPoolAsync(UserName, Password, WebFirma, Version, ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ListenPoolAsync(ByVal UserName As String, ByVal Password As String, ByVal WebFirma As String, ByVal Version As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Caches the ListenPool callback on first use.
        If (Me.ListenPoolOperationCompleted Is Nothing) Then
            Me.ListenPoolOperationCompleted = AddressOf Me.OnListenPoolOperationCompleted
        End If
        ' Must list the five values in the same order as the synchronous ListenPool.
        Me.InvokeAsync("ListenPool", New Object() {UserName, Password, WebFirma, Version, ds}, Me.ListenPoolOperationCompleted, userState)
    End Sub
    
    Private Sub OnListenPoolOperationCompleted(ByVal arg As Object)
        ' No ListenPoolCompleted handler means the outcome is dropped.
        If (Not (Me.ListenPoolCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the raw results and status on to ListenPoolCompletedEventArgs.
            RaiseEvent ListenPoolCompleted(Me, New ListenPoolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/UbergabePolter", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UbergabePolter(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal DsUpload As String) As String
        ' Order is UserName, WebFirma, Password, DsUpload, which differs from GetAuftrag's
        ' UserName, Password. DsUpload is a String, not a DataSet; its content is passed as given,
        ' without checks here.
        Dim results() As Object = Me.Invoke("UbergabePolter", New Object() {UserName, WebFirma, Password, DsUpload})
        ' The reply is a String returned unparsed, or Nothing when the response carries no value.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UbergabePolterAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal DsUpload As String)
        ' Forwards with no user state.
        Me.UbergabePolterAsync(UserName, WebFirma, Password, DsUpload, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UbergabePolterAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal DsUpload As String, ByVal userState As Object)
        ' Caches the UbergabePolter callback on first use.
        If (Me.UbergabePolterOperationCompleted Is Nothing) Then
            Me.UbergabePolterOperationCompleted = AddressOf Me.OnUbergabePolterOperationCompleted
        End If
        ' Argument order must match the synchronous UbergabePolter, with WebFirma second.
        Me.InvokeAsync("UbergabePolter", New Object() {UserName, WebFirma, Password, DsUpload}, Me.UbergabePolterOperationCompleted, userState)
    End Sub
    
    Private Sub OnUbergabePolterOperationCompleted(ByVal arg As Object)
        ' Skips work when UbergabePolterCompleted has no handler.
        If (Not (Me.UbergabePolterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in UbergabePolterCompletedEventArgs.
            RaiseEvent UbergabePolterCompleted(Me, New UbergabePolterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetWfpNetCommTransport", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWfpNetCommTransport(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String) As String
        ' Sends UserName, WebFirma and Password in that order and returns the server's String
        ' unchanged.
        Dim results() As Object = Me.Invoke("GetWfpNetCommTransport", New Object() {UserName, WebFirma, Password})
        ' The cast raises InvalidCastException only if the response holds a non-String value.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWfpNetCommTransportAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String)
        ' Forwards the three values with Nothing as user state.
        Me.GetWfpNetCommTransportAsync(UserName, WebFirma, Password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWfpNetCommTransportAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal userState As Object)
        ' Caches the GetWfpNetCommTransport callback on first use.
        If (Me.GetWfpNetCommTransportOperationCompleted Is Nothing) Then
            Me.GetWfpNetCommTransportOperationCompleted = AddressOf Me.OnGetWfpNetCommTransportOperationCompleted
        End If
        ' Same three-value array as the synchronous call.
        Me.InvokeAsync("GetWfpNetCommTransport", New Object() {UserName, WebFirma, Password}, Me.GetWfpNetCommTransportOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWfpNetCommTransportOperationCompleted(ByVal arg As Object)
        ' Outcome is discarded when no handler is attached.
        If (Not (Me.GetWfpNetCommTransportCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the raw Results array to GetWfpNetCommTransportCompletedEventArgs.
            RaiseEvent GetWfpNetCommTransportCompleted(Me, New GetWfpNetCommTransportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetFertigmeldung", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFertigmeldung(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal Tage As Integer, ByVal Filter_LiName As String, ByVal DsUpload As String) As String
        ' Tage is an Integer boxed into the Object array and sent as an XML integer. It is the
        ' only argument in the class that is neither String nor DataSet. Filter_LiName and
        ' DsUpload are sent exactly as given.
        Dim results() As Object = Me.Invoke("GetFertigmeldung", New Object() {UserName, WebFirma, Password, Tage, Filter_LiName, DsUpload})
        ' Returns the server's String reply without interpretation.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal Tage As Integer, ByVal Filter_LiName As String, ByVal DsUpload As String)
        ' Forwards all six values with Nothing as user state.
        Me.GetFertigmeldungAsync(UserName, WebFirma, Password, Tage, Filter_LiName, DsUpload, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal Tage As Integer, ByVal Filter_LiName As String, ByVal DsUpload As String, ByVal userState As Object)
        ' Caches the GetFertigmeldung callback on first use.
        If (Me.GetFertigmeldungOperationCompleted Is Nothing) Then
            Me.GetFertigmeldungOperationCompleted = AddressOf Me.OnGetFertigmeldungOperationCompleted
        End If
        ' The six-value order, with Tage fourth, must match the synchronous GetFertigmeldung.
        Me.InvokeAsync("GetFertigmeldung", New Object() {UserName, WebFirma, Password, Tage, Filter_LiName, DsUpload}, Me.GetFertigmeldungOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetFertigmeldungOperationCompleted(ByVal arg As Object)
        ' Skips raising when GetFertigmeldungCompleted has no handler.
        If (Not (Me.GetFertigmeldungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in GetFertigmeldungCompletedEventArgs.
            RaiseEvent GetFertigmeldungCompleted(Me, New GetFertigmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetStammdaten", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStammdaten(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String) As String
        ' Same three-argument shape and order as GetWfpNetCommTransport; only the operation name
        ' differs.
        Dim results() As Object = Me.Invoke("GetStammdaten", New Object() {UserName, WebFirma, Password})
        ' Returns the String reply as received.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStammdatenAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String)
        ' Forwards with no user state.
        Me.GetStammdatenAsync(UserName, WebFirma, Password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStammdatenAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal userState As Object)
        ' Caches the GetStammdaten callback on first use.
        If (Me.GetStammdatenOperationCompleted Is Nothing) Then
            Me.GetStammdatenOperationCompleted = AddressOf Me.OnGetStammdatenOperationCompleted
        End If
        ' Keeps the UserName, WebFirma, Password order of the synchronous call.
        Me.InvokeAsync("GetStammdaten", New Object() {UserName, WebFirma, Password}, Me.GetStammdatenOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetStammdatenOperationCompleted(ByVal arg As Object)
        ' No handler attached means nothing is raised.
        If (Not (Me.GetStammdatenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes results and status to GetStammdatenCompletedEventArgs.
            RaiseEvent GetStammdatenCompleted(Me, New GetStammdatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetWebFirma", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWebFirma(ByVal UserName As String, ByVal Password As String) As String
        ' Takes only UserName and Password, the one operation here with exactly these two
        ' arguments, and returns a String.
        Dim results() As Object = Me.Invoke("GetWebFirma", New Object() {UserName, Password})
        ' Casts the single response value to String.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetWebFirmaAsync(ByVal UserName As String, ByVal Password As String)
        ' Forwards with Nothing as user state.
        Me.GetWebFirmaAsync(UserName, Password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetWebFirmaAsync(ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
        ' Caches the GetWebFirma callback on first use.
        If (Me.GetWebFirmaOperationCompleted Is Nothing) Then
            Me.GetWebFirmaOperationCompleted = AddressOf Me.OnGetWebFirmaOperationCompleted
        End If
        ' Sends the same two values as the synchronous call.
        Me.InvokeAsync("GetWebFirma", New Object() {UserName, Password}, Me.GetWebFirmaOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetWebFirmaOperationCompleted(ByVal arg As Object)
        ' Skips raising when GetWebFirmaCompleted has no handler.
        If (Not (Me.GetWebFirmaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in GetWebFirmaCompletedEventArgs.
            RaiseEvent GetWebFirmaCompleted(Me, New GetWebFirmaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/CreateFertigmeldung", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateFertigmeldung(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal xmlFile As String) As String
        ' xmlFile is sent as its String value; nothing in this method opens or reads a file. The
        ' order is UserName, WebFirma, Password, xmlFile.
        Dim results() As Object = Me.Invoke("CreateFertigmeldung", New Object() {UserName, WebFirma, Password, xmlFile})
        ' Returns the String reply unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CreateFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal xmlFile As String)
        ' Forwards with no user state.
        Me.CreateFertigmeldungAsync(UserName, WebFirma, Password, xmlFile, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal xmlFile As String, ByVal userState As Object)
        ' Caches the CreateFertigmeldung callback on first use.
        If (Me.CreateFertigmeldungOperationCompleted Is Nothing) Then
            Me.CreateFertigmeldungOperationCompleted = AddressOf Me.OnCreateFertigmeldungOperationCompleted
        End If
        ' Argument order must match the synchronous CreateFertigmeldung.
        Me.InvokeAsync("CreateFertigmeldung", New Object() {UserName, WebFirma, Password, xmlFile}, Me.CreateFertigmeldungOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateFertigmeldungOperationCompleted(ByVal arg As Object)
        ' Outcome is dropped without a CreateFertigmeldungCompleted handler.
        If (Not (Me.CreateFertigmeldungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in CreateFertigmeldungCompletedEventArgs.
            RaiseEvent CreateFertigmeldungCompleted(Me, New CreateFertigmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/RemovePolterFromFertigmeldung", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RemovePolterFromFertigmeldung(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String) As String
        ' arrPIDs is a single String value sent as given; this method builds or checks no list
        ' from it.
        Dim results() As Object = Me.Invoke("RemovePolterFromFertigmeldung", New Object() {UserName, WebFirma, Password, arrPIDs})
        ' Returns the server's String reply without interpretation.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub RemovePolterFromFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String)
        ' Forwards with Nothing as user state.
        Me.RemovePolterFromFertigmeldungAsync(UserName, WebFirma, Password, arrPIDs, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub RemovePolterFromFertigmeldungAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String, ByVal userState As Object)
        ' Caches the RemovePolterFromFertigmeldung callback on first use.
        If (Me.RemovePolterFromFertigmeldungOperationCompleted Is Nothing) Then
            Me.RemovePolterFromFertigmeldungOperationCompleted = AddressOf Me.OnRemovePolterFromFertigmeldungOperationCompleted
        End If
        ' Same four-value order as the synchronous call.
        Me.InvokeAsync("RemovePolterFromFertigmeldung", New Object() {UserName, WebFirma, Password, arrPIDs}, Me.RemovePolterFromFertigmeldungOperationCompleted, userState)
    End Sub
    
    Private Sub OnRemovePolterFromFertigmeldungOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is attached.
        If (Not (Me.RemovePolterFromFertigmeldungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes results and status to RemovePolterFromFertigmeldungCompletedEventArgs.
            RaiseEvent RemovePolterFromFertigmeldungCompleted(Me, New RemovePolterFromFertigmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/DeletePolters", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeletePolters(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String) As String
        ' Same signature as RemovePolterFromFertigmeldung. Only the operation name string decides
        ' which server operation receives the same four values.
        Dim results() As Object = Me.Invoke("DeletePolters", New Object() {UserName, WebFirma, Password, arrPIDs})
        ' Returns the String reply as received.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub DeletePoltersAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String)
        ' Forwards with no user state.
        Me.DeletePoltersAsync(UserName, WebFirma, Password, arrPIDs, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub DeletePoltersAsync(ByVal UserName As String, ByVal WebFirma As String, ByVal Password As String, ByVal arrPIDs As String, ByVal userState As Object)
        ' Caches the DeletePolters callback on first use.
        If (Me.DeletePoltersOperationCompleted Is Nothing) Then
            Me.DeletePoltersOperationCompleted = AddressOf Me.OnDeletePoltersOperationCompleted
        End If
        ' Keeps the argument order of the synchronous DeletePolters.
        Me.InvokeAsync("DeletePolters", New Object() {UserName, WebFirma, Password, arrPIDs}, Me.DeletePoltersOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeletePoltersOperationCompleted(ByVal arg As Object)
        ' No DeletePoltersCompleted handler means the outcome is discarded.
        If (Not (Me.DeletePoltersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in DeletePoltersCompletedEventArgs.
            RaiseEvent DeletePoltersCompleted(Me, New DeletePoltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/SWNet", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SWNet(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal WebFirma As String, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Order is UserName, Password, version, WebFirma, ds. This matches neither ListenPool,
        ' where Version follows WebFirma, nor PutSW, which has no WebFirma.
        Dim results() As Object = Me.Invoke("SWNet", New Object() {UserName, Password, version, WebFirma, ds})
        ' Returns a new DataSet decoded from the response.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub SWNetAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal WebFirma As String, ByVal ds As System.Data.DataSet)
        ' Forwards the five values with Nothing as user state.
        Me.SWNetAsync(UserName, Password, version, WebFirma, ds, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub SWNetAsync(ByVal UserName As String, ByVal Password As String, ByVal version As String, ByVal WebFirma As String, ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Caches the SWNet callback on first use.
        If (Me.SWNetOperationCompleted Is Nothing) Then
            Me.SWNetOperationCompleted = AddressOf Me.OnSWNetOperationCompleted
        End If
        ' Must match the synchronous SWNet argument order.
        Me.InvokeAsync("SWNet", New Object() {UserName, Password, version, WebFirma, ds}, Me.SWNetOperationCompleted, userState)
    End Sub
    
    Private Sub OnSWNetOperationCompleted(ByVal arg As Object)
        ' Skips raising when SWNetCompleted has no handler.
        If (Not (Me.SWNetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in SWNetCompletedEventArgs.
            RaiseEvent SWNetCompleted(Me, New SWNetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/WfpNetTransport", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function WfpNetTransport(ByVal UserName As String, ByVal Password As String, ByVal dsImport As System.Data.DataSet) As System.Data.DataSet
        ' Sends UserName, Password and the DataSet dsImport, then returns the DataSet from the
        ' response.
        Dim results() As Object = Me.Invoke("WfpNetTransport", New Object() {UserName, Password, dsImport})
        ' dsImport is not updated by the call; only the returned DataSet reflects the server's
        ' answer.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub WfpNetTransportAsync(ByVal UserName As String, ByVal Password As String, ByVal dsImport As System.Data.DataSet)
        ' Forwards with no user state.
        Me.WfpNetTransportAsync(UserName, Password, dsImport, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub WfpNetTransportAsync(ByVal UserName As String, ByVal Password As String, ByVal dsImport As System.Data.DataSet, ByVal userState As Object)
        ' Caches the WfpNetTransport callback on first use.
        If (Me.WfpNetTransportOperationCompleted Is Nothing) Then
            Me.WfpNetTransportOperationCompleted = AddressOf Me.OnWfpNetTransportOperationCompleted
        End If
        ' Same three-value array as the synchronous call.
        Me.InvokeAsync("WfpNetTransport", New Object() {UserName, Password, dsImport}, Me.WfpNetTransportOperationCompleted, userState)
    End Sub
    
    Private Sub OnWfpNetTransportOperationCompleted(ByVal arg As Object)
        ' No handler attached means nothing is raised.
        If (Not (Me.WfpNetTransportCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes results and status to WfpNetTransportCompletedEventArgs.
            RaiseEvent WfpNetTransportCompleted(Me, New WfpNetTransportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/Poltererfassung", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Poltererfassung(ByVal dsService As System.Data.DataSet) As System.Data.DataSet
        ' Sends a single DataSet with no separate credential arguments and returns a DataSet.
        Dim results() As Object = Me.Invoke("Poltererfassung", New Object() {dsService})
        ' A non-DataSet response value raises InvalidCastException here.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub PoltererfassungAsync(ByVal dsService As System.Data.DataSet)
        ' Forwards dsService with Nothing as user state.
        Me.PoltererfassungAsync(dsService, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub PoltererfassungAsync(ByVal dsService As System.Data.DataSet, ByVal userState As Object)
        ' Caches the Poltererfassung callback on first use.
        If (Me.PoltererfassungOperationCompleted Is Nothing) Then
            Me.PoltererfassungOperationCompleted = AddressOf Me.OnPoltererfassungOperationCompleted
        End If
        ' Sends dsService exactly as the synchronous call does.
        Me.InvokeAsync("Poltererfassung", New Object() {dsService}, Me.PoltererfassungOperationCompleted, userState)
    End Sub
    
    Private Sub OnPoltererfassungOperationCompleted(ByVal arg As Object)
        ' Skips raising when PoltererfassungCompleted has no handler.
        If (Not (Me.PoltererfassungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in PoltererfassungCompletedEventArgs.
            RaiseEvent PoltererfassungCompleted(Me, New PoltererfassungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/WASP_Poltererfassung", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function WASP_Poltererfassung(ByVal ds_String As String) As System.Data.DataSet
        ' Takes a String instead of a DataSet but returns a DataSet; ds_String is sent as given,
        ' without parsing here.
        Dim results() As Object = Me.Invoke("WASP_Poltererfassung", New Object() {ds_String})
        ' Casts the first response element to DataSet.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    '''<remarks/>
    Public Overloads Sub WASP_PoltererfassungAsync(ByVal ds_String As String)
        ' Forwards with no user state.
        Me.WASP_PoltererfassungAsync(ds_String, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub WASP_PoltererfassungAsync(ByVal ds_String As String, ByVal userState As Object)
        ' Caches the WASP_Poltererfassung callback on first use.
        If (Me.WASP_PoltererfassungOperationCompleted Is Nothing) Then
            Me.WASP_PoltererfassungOperationCompleted = AddressOf Me.OnWASP_PoltererfassungOperationCompleted
        End If
        ' One-element array matching the synchronous call.
        Me.InvokeAsync("WASP_Poltererfassung", New Object() {ds_String}, Me.WASP_PoltererfassungOperationCompleted, userState)
    End Sub
    
    Private Sub OnWASP_PoltererfassungOperationCompleted(ByVal arg As Object)
        ' Outcome is dropped without a handler.
        If (Not (Me.WASP_PoltererfassungCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in WASP_PoltererfassungCompletedEventArgs.
            RaiseEvent WASP_PoltererfassungCompleted(Me, New WASP_PoltererfassungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://192.168.0.1/WfpNetService/WfpNetService/GetPolterFromNetlogistik", RequestNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", ResponseNamespace:="http://192.168.0.1/WfpNetService/WfpNetService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPolterFromNetlogistik(ByVal GUID As String) As String
        ' GUID is sent as an ordinary String. It is neither parsed nor checked for GUID format on
        ' the client.
        Dim results() As Object = Me.Invoke("GetPolterFromNetlogistik", New Object() {GUID})
        ' Returns the server's String reply unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPolterFromNetlogistikAsync(ByVal GUID As String)
        ' Forwards with Nothing as user state.
        Me.GetPolterFromNetlogistikAsync(GUID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPolterFromNetlogistikAsync(ByVal GUID As String, ByVal userState As Object)
        ' Caches the GetPolterFromNetlogistik callback on first use.
        If (Me.GetPolterFromNetlogistikOperationCompleted Is Nothing) Then
            Me.GetPolterFromNetlogistikOperationCompleted = AddressOf Me.OnGetPolterFromNetlogistikOperationCompleted
        End If
        ' Sends the same one-element array as the synchronous call.
        Me.InvokeAsync("GetPolterFromNetlogistik", New Object() {GUID}, Me.GetPolterFromNetlogistikOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetPolterFromNetlogistikOperationCompleted(ByVal arg As Object)
        ' Skips raising when GetPolterFromNetlogistikCompleted has no handler.
        If (Not (Me.GetPolterFromNetlogistikCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in GetPolterFromNetlogistikCompletedEventArgs.
            RaiseEvent GetPolterFromNetlogistikCompleted(Me, New GetPolterFromNetlogistikCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels the pending asynchronous call that was started with this same userState object,
        ' whatever its operation. A call started through a short overload is reached by passing
        ' Nothing.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Returns True only for an absolute URL whose host is localhost, in any letter case, and whose
    ''' port is 1024 or higher. The constructor and the Url setter use it to decide when default
    ''' credentials are switched on or off.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing or String.Empty counts as not local, so an unset address never triggers the
        ' credential logic.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' New Uri requires an absolute URL; a relative or malformed string throws
        ' UriFormatException, which reaches the constructor or Url setter that asked.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' Example: host LocalHost with port 5000 passes both tests and returns True.
            Return true
        End If
        ' Every other address, including localhost on a port below 1024, ends here as not local.
        Return false
    End Function
End Class
