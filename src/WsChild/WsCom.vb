' Client-side SOAP proxy that forwards twenty-six remote operations to one configured endpoint and
' turns each into a blocking function plus two asynchronous overloads with a matching completed
' event. A blocking call puts its arguments, in declared order, into an Object array, hands them
' to the inherited Invoke and casts the first reply element to String or DataSet. An asynchronous
' call lazily caches a per-operation callback and starts InvokeAsync. That callback later
' repackages the outcome and raises the operation's event. The constructor reads the endpoint from
' application settings, and the shadowed Url and UseDefaultCredentials properties share one flag
' so that default credentials switched on automatically for a local endpoint are switched off
' again when the URL moves to a non-local one.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsChild
    
    ''' <summary>
    ''' The class inherits the HTTP SOAP client, so every call below becomes a document/literal
    ''' request on the binding named in this attribute list. DebuggerStepThrough makes the debugger
    ''' step over these members rather than into them, so breakpoints belong in calling code or in
    ''' the completed-event handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WsComSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WsCom
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one cached completion delegate like this one. It stays Nothing until
        ''' that operation's first asynchronous call, which binds it to the matching private
        ''' On...OperationCompleted method. Every later call of the same operation on this instance
        ''' reuses it.
        ''' </summary>
        Private SendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetFileDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetProjectInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetCommonDirectoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDirAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDirectoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDirectoryInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetFileInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetFileReadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RootOutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserLogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CompanyCreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteFileDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExUserAddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExUserDelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExUserLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExUserLogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFileDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetJpgFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDirAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is True once the caller has assigned UseDefaultCredentials, or when the proxy
        ''' was built on a non-local URL. It is False only while default credentials were switched
        ''' on automatically for a local endpoint, which is the one state in which the Url setter
        ''' may turn them off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base SOAP client constructor runs first, so the inherited URL and credential
            ' properties exist before the lines below assign them.
            MyBase.New
            ' The assignment goes through the shadowed Url setter, not straight to the base, and
            ' the endpoint string is the application's settings entry, so editing the config file
            ' redirects the proxy without a rebuild. A malformed entry makes the check on the next
            ' line throw UriFormatException from the Uri constructor.
            Me.Url = My.MySettings.Default.FennoNex_WsChild_WsCom
            ' A URL whose host is localhost and whose port is 1024 or higher gets default
            ' credentials automatically. Any other URL leaves credentials as the base class set
            ' them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property also sets the flag to True, so the reset
                ' on the next line must come after it. Flipping the flag back to False records
                ' that this choice was automatic, which is what later lets the Url setter undo it.
                ' Swapping the two lines would leave the flag True and the credentials stuck on.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' When the proxy starts on a non-local URL, the flag is set True at once. This
                ' makes the Url setter's credential branch unreachable for this instance, even if
                ' the URL is later moved to a local address and then away again.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides, so the credential rule runs only when the proxy is used through
        ''' this type. Code that holds the object as a SoapHttpClientProtocol sets the base Url
        ''' directly and bypasses the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three tests hold: the old URL was
                ' local, they were turned on automatically, and the new URL is not local. Example:
                ' built with a localhost URL on port 8080 and then given a remote host,
                ' UseDefaultCredentials goes from True to False. If the caller had set it first,
                ' the flag is True and nothing changes. AndAlso short-circuits, so the new value
                ' is parsed only when the first two tests pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the change as explicit. Nothing here
                    ' ever switches credentials back on if the URL later returns to a local
                    ' address.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the check because the first test must see the
                ' old base URL. Storing it earlier would make both local tests examine the same
                ' value.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, counts as an explicit choice. After
                ' it, the Url setter never clears credentials for the rest of this instance's
                ' life.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event SendMailCompleted As SendMailCompletedEventHandler
        
        '''<remarks/>
        Public Event SetFileDataCompleted As SetFileDataCompletedEventHandler
        
        '''<remarks/>
        Public Event SetProjectInfoCompleted As SetProjectInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event SetCommonDirectoryCompleted As SetCommonDirectoryCompletedEventHandler
        
        '''<remarks/>
        Public Event SetAccountCompleted As SetAccountCompletedEventHandler
        
        '''<remarks/>
        Public Event SetDirAccountCompleted As SetDirAccountCompletedEventHandler
        
        '''<remarks/>
        Public Event SetDirectoryCompleted As SetDirectoryCompletedEventHandler
        
        '''<remarks/>
        Public Event SetDirectoryInfoCompleted As SetDirectoryInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event SetFileInfoCompleted As SetFileInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event SetFileReadCompleted As SetFileReadCompletedEventHandler
        
        '''<remarks/>
        Public Event SetLicenceCompleted As SetLicenceCompletedEventHandler
        
        '''<remarks/>
        Public Event RootOutCompleted As RootOutCompletedEventHandler
        
        '''<remarks/>
        Public Event UserLoginCompleted As UserLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event UserLogoutCompleted As UserLogoutCompletedEventHandler
        
        '''<remarks/>
        Public Event CompanyCreateCompleted As CompanyCreateCompletedEventHandler
        
        '''<remarks/>
        Public Event DelAccountCompleted As DelAccountCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteFileDataCompleted As DeleteFileDataCompletedEventHandler
        
        '''<remarks/>
        Public Event ExUpdateCompleted As ExUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event ExUserAddCompleted As ExUserAddCompletedEventHandler
        
        '''<remarks/>
        Public Event ExUserDelCompleted As ExUserDelCompletedEventHandler
        
        '''<remarks/>
        Public Event ExUserLoginCompleted As ExUserLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event ExUserLogoutCompleted As ExUserLogoutCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFileDataCompleted As GetFileDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetJpgFileCompleted As GetJpgFileCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSessionCompleted As GetSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDirAccountCompleted As GetDirAccountCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMail(ByVal sTo As String, ByVal sFrom As String, ByVal sCc As String, ByVal sBcc As String, ByVal sTitle As String, ByVal sBody As String) As String
            ' Invoke looks up this proxy method by the name in the string, so the string must
            ' match the function name that carries the SOAP attribute. With the wrapped literal
            ' style, each array element becomes a child element named after the Visual Basic
            ' parameter in the same position, so renaming a parameter or reordering the array
            ' changes what the server receives. A SOAP error response surfaces as SoapException
            ' and a transport failure as WebException, both thrown straight to the caller.
            Dim results() As Object = Me.Invoke("SendMail", New Object() {sTo, sFrom, sCc, sBcc, sTitle, sBody})
            ' Element zero of the reply array holds the operation's return value. CType passes
            ' Nothing through as Nothing and throws InvalidCastException if the reply holds some
            ' other type.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMailAsync(ByVal sTo As String, ByVal sFrom As String, ByVal sCc As String, ByVal sBcc As String, ByVal sTitle As String, ByVal sBody As String)
            ' The short overload supplies Nothing as userState, so its completed event carries no
            ' caller token that could tell two concurrent SendMail calls apart.
            Me.SendMailAsync(sTo, sFrom, sCc, sBcc, sTitle, sBody, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMailAsync(ByVal sTo As String, ByVal sFrom As String, ByVal sCc As String, ByVal sBcc As String, ByVal sTitle As String, ByVal sBody As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous SendMail and kept in its field, so
            ' later calls reuse one instance bound to this proxy instead of allocating a new one
            ' each time.
            If (Me.SendMailOperationCompleted Is Nothing) Then
                Me.SendMailOperationCompleted = AddressOf Me.OnSendMailOperationCompleted
            End If
            ' InvokeAsync returns at once. Its callback is posted through the synchronization
            ' context captured when the call starts, so in a UI application the completed event
            ' fires on the thread that made the call. Failures are not thrown here; they arrive in
            ' the event arguments.
            Me.InvokeAsync("SendMail", New Object() {sTo, sFrom, sCc, sBcc, sTitle, sBody}, Me.SendMailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMailOperationCompleted(ByVal arg As Object)
            ' SendMailCompletedEvent is the hidden delegate field Visual Basic declares behind the
            ' SendMail event. Testing it skips building event arguments when nobody has
            ' subscribed, and the outcome of that call is then dropped.
            If (Not (Me.SendMailCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' holds. The raw Results array is forwarded as is, leaving the reading of element
                ' zero to the event-args type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so the handler sees
                ' exactly the failure, cancellation and token that the asynchronous call recorded,
                ' with this proxy as sender.
                RaiseEvent SendMailCompleted(Me, New SendMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFileData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFileData(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer, ByVal fno As Integer) As String
            ' Six values go out in this order: pid, did, fid, fname, then the two Integers fleng
            ' and fno. The Integers are boxed into the Object array and serialized as XML
            ' integers.
            Dim results() As Object = Me.Invoke("SetFileData", New Object() {pid, did, fid, fname, fleng, fno})
            ' The String reply is returned without inspection; this proxy attaches no meaning to
            ' its content, so any status it carries is for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer, ByVal fno As Integer)
            ' Delegates to the full overload with a Nothing token, keeping one code path for
            ' starting the upload call.
            Me.SetFileDataAsync(pid, did, fid, fname, fleng, fno, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer, ByVal fno As Integer, ByVal userState As Object)
            ' Lazily bound, as with every other operation, to OnSetFileDataOperationCompleted; the
            ' field is never reset, so the binding lasts as long as the proxy.
            If (Me.SetFileDataOperationCompleted Is Nothing) Then
                Me.SetFileDataOperationCompleted = AddressOf Me.OnSetFileDataOperationCompleted
            End If
            ' The argument array is built fresh for each call, so changing the caller's variables
            ' after this line does not alter a request that has already started.
            Me.InvokeAsync("SetFileData", New Object() {pid, did, fid, fname, fleng, fno}, Me.SetFileDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetFileDataOperationCompleted(ByVal arg As Object)
            ' Without subscribers the completed outcome, including any Error, is discarded
            ' silently, so asynchronous SetFileData failures go unseen unless a handler is
            ' attached before the call finishes.
            If (Not (Me.SetFileDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetFileDataCompleted(Me, New SetFileDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetProjectInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetProjectInfo(ByVal pid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String) As String
            ' Four strings in the order pid, uid, desc, detail. None of them is checked here;
            ' empty or Nothing values go to the serializer unchanged.
            Dim results() As Object = Me.Invoke("SetProjectInfo", New Object() {pid, uid, desc, detail})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetProjectInfoAsync(ByVal pid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String)
            ' Short form of the asynchronous project-info call with no caller token.
            Me.SetProjectInfoAsync(pid, uid, desc, detail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetProjectInfoAsync(ByVal pid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String, ByVal userState As Object)
            If (Me.SetProjectInfoOperationCompleted Is Nothing) Then
                Me.SetProjectInfoOperationCompleted = AddressOf Me.OnSetProjectInfoOperationCompleted
            End If
            ' Same four values and order as the blocking SetProjectInfo, so the two forms always
            ' send the same request body.
            Me.InvokeAsync("SetProjectInfo", New Object() {pid, uid, desc, detail}, Me.SetProjectInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetProjectInfoOperationCompleted(ByVal arg As Object)
            ' The event check guards only argument construction; RaiseEvent would itself do
            ' nothing with no handlers, but the InvokeCompletedEventArgs cast would still run.
            If (Not (Me.SetProjectInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetProjectInfoCompleted(Me, New SetProjectInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetCommonDirectory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetCommonDirectory() As String
            ' New Object(-1) {} is a zero-length array: this operation takes no parameters, so the
            ' wrapped request element goes out empty.
            Dim results() As Object = Me.Invoke("SetCommonDirectory", New Object(-1) {})
            ' A parameterless call still receives a reply array, and its first element is read as
            ' the String result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetCommonDirectoryAsync()
            ' With no operation parameters, the only thing this overload adds is the Nothing
            ' token.
            Me.SetCommonDirectoryAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetCommonDirectoryAsync(ByVal userState As Object)
            If (Me.SetCommonDirectoryOperationCompleted Is Nothing) Then
                Me.SetCommonDirectoryOperationCompleted = AddressOf Me.OnSetCommonDirectoryOperationCompleted
            End If
            ' The same zero-length argument array as the blocking form; only the completion path
            ' differs.
            Me.InvokeAsync("SetCommonDirectory", New Object(-1) {}, Me.SetCommonDirectoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCommonDirectoryOperationCompleted(ByVal arg As Object)
            ' Raised with this proxy as sender, so one handler attached to several proxies can
            ' tell by the sender which instance finished.
            If (Not (Me.SetCommonDirectoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetCommonDirectoryCompleted(Me, New SetCommonDirectoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetAccount(ByVal uname As String, ByVal pw As String, ByVal n1 As String, ByVal n2 As String, ByVal role As String) As String
            ' Five strings in the order uname, pw, n1, n2, role. All of them travel as element
            ' text in the SOAP body under those parameter names.
            Dim results() As Object = Me.Invoke("SetAccount", New Object() {uname, pw, n1, n2, role})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetAccountAsync(ByVal uname As String, ByVal pw As String, ByVal n1 As String, ByVal n2 As String, ByVal role As String)
            ' Starts SetAccount asynchronously without a token; the result comes only through
            ' SetAccountCompleted.
            Me.SetAccountAsync(uname, pw, n1, n2, role, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetAccountAsync(ByVal uname As String, ByVal pw As String, ByVal n1 As String, ByVal n2 As String, ByVal role As String, ByVal userState As Object)
            If (Me.SetAccountOperationCompleted Is Nothing) Then
                Me.SetAccountOperationCompleted = AddressOf Me.OnSetAccountOperationCompleted
            End If
            ' A caller that starts several account writes at once should pass distinct userState
            ' values so each completion can be matched to its request and cancelled on its own.
            Me.InvokeAsync("SetAccount", New Object() {uname, pw, n1, n2, role}, Me.SetAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args are built from the raw InvokeCompletedEventArgs fields; no result
                ' is read here, so a failed call does not throw inside this callback.
                RaiseEvent SetAccountCompleted(Me, New SetAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDirAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDirAccount(ByVal did As String, ByVal dt As System.Data.DataSet) As String
            ' A directory id string followed by a DataSet. The serializer writes the DataSet into
            ' the request as XML, so large tables make large messages, and the call only reads the
            ' set.
            Dim results() As Object = Me.Invoke("SetDirAccount", New Object() {did, dt})
            ' The String reply is returned without inspection; the DataSet the caller passed is
            ' not updated from the server's answer.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDirAccountAsync(ByVal did As String, ByVal dt As System.Data.DataSet)
            ' Asynchronous form of SetDirAccount with no token; it pairs with GetDirAccountAsync
            ' for reading the same directory's data back.
            Me.SetDirAccountAsync(did, dt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDirAccountAsync(ByVal did As String, ByVal dt As System.Data.DataSet, ByVal userState As Object)
            If (Me.SetDirAccountOperationCompleted Is Nothing) Then
                Me.SetDirAccountOperationCompleted = AddressOf Me.OnSetDirAccountOperationCompleted
            End If
            ' The DataSet reference goes into the array and is serialized only when the request is
            ' written, which may be after this method returns. Changing the set before
            ' SetDirAccountCompleted fires can therefore change what is sent.
            Me.InvokeAsync("SetDirAccount", New Object() {did, dt}, Me.SetDirAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDirAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDirAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDirAccountCompleted(Me, New SetDirAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDirectory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDirectory(ByVal did As String, ByVal pid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String) As String
            ' Five strings in the order did, pid, dname, desc, detail. SetDirectoryInfo has the
            ' same shape but takes uid in second place instead of pid, so the two are easy to swap
            ' by mistake.
            Dim results() As Object = Me.Invoke("SetDirectory", New Object() {did, pid, dname, desc, detail})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDirectoryAsync(ByVal did As String, ByVal pid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String)
            ' Short asynchronous overload for SetDirectory; it differs from SetDirectoryInfoAsync
            ' only in the second argument's meaning and the action name.
            Me.SetDirectoryAsync(did, pid, dname, desc, detail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDirectoryAsync(ByVal did As String, ByVal pid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String, ByVal userState As Object)
            If (Me.SetDirectoryOperationCompleted Is Nothing) Then
                Me.SetDirectoryOperationCompleted = AddressOf Me.OnSetDirectoryOperationCompleted
            End If
            ' The action string "SetDirectory" selects both the SOAP action and the reply type, so
            ' reusing this block for another operation needs the string, the field and the handler
            ' changed together.
            Me.InvokeAsync("SetDirectory", New Object() {did, pid, dname, desc, detail}, Me.SetDirectoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDirectoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDirectoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The callback runs only after the response or error is complete, so this event
                ' fires once per started call, cancelled calls included.
                RaiseEvent SetDirectoryCompleted(Me, New SetDirectoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDirectoryInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDirectoryInfo(ByVal did As String, ByVal uid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String) As String
            ' Five strings in the order did, uid, dname, desc, detail. The second slot is uid
            ' here, unlike pid in SetDirectory.
            Dim results() As Object = Me.Invoke("SetDirectoryInfo", New Object() {did, uid, dname, desc, detail})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDirectoryInfoAsync(ByVal did As String, ByVal uid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String)
            ' Passes through to the full overload with Nothing as the token.
            Me.SetDirectoryInfoAsync(did, uid, dname, desc, detail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDirectoryInfoAsync(ByVal did As String, ByVal uid As String, ByVal dname As String, ByVal desc As String, ByVal detail As String, ByVal userState As Object)
            If (Me.SetDirectoryInfoOperationCompleted Is Nothing) Then
                Me.SetDirectoryInfoOperationCompleted = AddressOf Me.OnSetDirectoryInfoOperationCompleted
            End If
            ' The uid in slot two is sent as given; nothing here checks it against any logged-in
            ' user.
            Me.InvokeAsync("SetDirectoryInfo", New Object() {did, uid, dname, desc, detail}, Me.SetDirectoryInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDirectoryInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDirectoryInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwarded with this proxy as sender; the Results array keeps the String reply in
                ' element zero.
                RaiseEvent SetDirectoryInfoCompleted(Me, New SetDirectoryInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFileInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFileInfo(ByVal fid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String) As String
            ' Same four-string shape as SetProjectInfo, but the first value is a file id: fid,
            ' uid, desc, detail.
            Dim results() As Object = Me.Invoke("SetFileInfo", New Object() {fid, uid, desc, detail})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetFileInfoAsync(ByVal fid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String)
            ' Tokenless start of SetFileInfo.
            Me.SetFileInfoAsync(fid, uid, desc, detail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetFileInfoAsync(ByVal fid As String, ByVal uid As String, ByVal desc As String, ByVal detail As String, ByVal userState As Object)
            If (Me.SetFileInfoOperationCompleted Is Nothing) Then
                Me.SetFileInfoOperationCompleted = AddressOf Me.OnSetFileInfoOperationCompleted
            End If
            ' The argument order must stay fid, uid, desc, detail to match the blocking call and
            ' the wrapped element names.
            Me.InvokeAsync("SetFileInfo", New Object() {fid, uid, desc, detail}, Me.SetFileInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetFileInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetFileInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A cancelled SetFileInfo still raises this event with Cancelled set, so handlers
                ' should check it before reading any result.
                RaiseEvent SetFileInfoCompleted(Me, New SetFileInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFileRead", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFileRead(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer) As String
            ' The first five values of SetFileData in the same order, pid, did, fid, fname, fleng,
            ' without the trailing fno. The single Integer is boxed like the others.
            Dim results() As Object = Me.Invoke("SetFileRead", New Object() {pid, did, fid, fname, fleng})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetFileReadAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer)
            ' Asynchronous SetFileRead with no token.
            Me.SetFileReadAsync(pid, did, fid, fname, fleng, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetFileReadAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal fname As String, ByVal fleng As Integer, ByVal userState As Object)
            If (Me.SetFileReadOperationCompleted Is Nothing) Then
                Me.SetFileReadOperationCompleted = AddressOf Me.OnSetFileReadOperationCompleted
            End If
            ' A five-element array whose fifth element is the boxed Integer fleng; the element
            ' count must match the remote operation's parameter count.
            Me.InvokeAsync("SetFileRead", New Object() {pid, did, fid, fname, fleng}, Me.SetFileReadOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetFileReadOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetFileReadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the raw reply; any interpretation of the returned String is up
                ' to the handler.
                RaiseEvent SetFileReadCompleted(Me, New SetFileReadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetLicence", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetLicence(ByVal com As Integer, ByVal dtset As System.Data.DataSet) As String
            ' An Integer com, boxed, followed by a DataSet. In ExUserDel a parameter of the same
            ' name is a String, so the two are not interchangeable.
            Dim results() As Object = Me.Invoke("SetLicence", New Object() {com, dtset})
            ' The String reply is cast from element zero; the DataSet argument is not refreshed
            ' from the response.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetLicenceAsync(ByVal com As Integer, ByVal dtset As System.Data.DataSet)
            ' Tokenless asynchronous licence call.
            Me.SetLicenceAsync(com, dtset, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetLicenceAsync(ByVal com As Integer, ByVal dtset As System.Data.DataSet, ByVal userState As Object)
            If (Me.SetLicenceOperationCompleted Is Nothing) Then
                Me.SetLicenceOperationCompleted = AddressOf Me.OnSetLicenceOperationCompleted
            End If
            ' As with SetDirAccount, the DataSet is serialized when the request is written, so it
            ' should stay unchanged until SetLicenceCompleted fires.
            Me.InvokeAsync("SetLicence", New Object() {com, dtset}, Me.SetLicenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetLicenceOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetLicenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A SOAP error from the licence call appears as the Error passed here, not as an
                ' exception on the caller's thread.
                RaiseEvent SetLicenceCompleted(Me, New SetLicenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RootOut", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RootOut() As System.Data.DataSet
            ' A parameterless call whose reply is a DataSet rather than a String.
            Dim results() As Object = Me.Invoke("RootOut", New Object(-1) {})
            ' The serializer rebuilds the XML reply into a new DataSet on each call, so the caller
            ' owns the returned object. Nothing is returned when the reply element is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RootOutAsync()
            ' Starts RootOut without a token; the DataSet arrives through RootOutCompleted.
            Me.RootOutAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RootOutAsync(ByVal userState As Object)
            If (Me.RootOutOperationCompleted Is Nothing) Then
                Me.RootOutOperationCompleted = AddressOf Me.OnRootOutOperationCompleted
            End If
            ' Empty argument array, as in the blocking RootOut.
            Me.InvokeAsync("RootOut", New Object(-1) {}, Me.RootOutOperationCompleted, userState)
        End Sub
        
        Private Sub OnRootOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.RootOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet sits unconverted inside the Results array passed to the event args.
                RaiseEvent RootOutCompleted(Me, New RootOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserLogin(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String) As System.Data.DataSet
            ' Four strings in the order unam, upw, pc, mac, returning a DataSet. ExUserLogin has
            ' the identical signature but a different action name.
            Dim results() As Object = Me.Invoke("UserLogin", New Object() {unam, upw, pc, mac})
            ' A login reply that is empty or absent gives Nothing rather than an empty DataSet, so
            ' callers need a Nothing check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UserLoginAsync(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String)
            ' Tokenless asynchronous login.
            Me.UserLoginAsync(unam, upw, pc, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UserLoginAsync(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String, ByVal userState As Object)
            If (Me.UserLoginOperationCompleted Is Nothing) Then
                Me.UserLoginOperationCompleted = AddressOf Me.OnUserLoginOperationCompleted
            End If
            ' The credentials and machine values are copied into the array at this point, and the
            ' request is sent later on a background operation.
            Me.InvokeAsync("UserLogin", New Object() {unam, upw, pc, mac}, Me.UserLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed login shows up through Error here; the DataSet in Results should not be
                ' trusted when Error is set.
                RaiseEvent UserLoginCompleted(Me, New UserLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserLogout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserLogout(ByVal mac As String) As String
            ' Logout sends only the mac value; no user name or session value is passed from this
            ' side.
            Dim results() As Object = Me.Invoke("UserLogout", New Object() {mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UserLogoutAsync(ByVal mac As String)
            ' Tokenless asynchronous logout.
            Me.UserLogoutAsync(mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UserLogoutAsync(ByVal mac As String, ByVal userState As Object)
            If (Me.UserLogoutOperationCompleted Is Nothing) Then
                Me.UserLogoutOperationCompleted = AddressOf Me.OnUserLogoutOperationCompleted
            End If
            ' A single-element array holding mac.
            Me.InvokeAsync("UserLogout", New Object() {mac}, Me.UserLogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserLogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserLogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised from the posted callback, so a UI handler here may touch controls
                ' directly when the call was started from the UI thread.
                RaiseEvent UserLogoutCompleted(Me, New UserLogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CompanyCreate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CompanyCreate(ByVal dtSet As System.Data.DataSet, ByVal cid As String, ByVal adminid As String, ByVal pw As String, ByVal mac As String) As String
            ' A DataSet first, then four strings in the order cid, adminid, pw, mac. This is the
            ' only operation here whose DataSet comes before its string arguments.
            Dim results() As Object = Me.Invoke("CompanyCreate", New Object() {dtSet, cid, adminid, pw, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CompanyCreateAsync(ByVal dtSet As System.Data.DataSet, ByVal cid As String, ByVal adminid As String, ByVal pw As String, ByVal mac As String)
            ' Tokenless start of CompanyCreate.
            Me.CompanyCreateAsync(dtSet, cid, adminid, pw, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CompanyCreateAsync(ByVal dtSet As System.Data.DataSet, ByVal cid As String, ByVal adminid As String, ByVal pw As String, ByVal mac As String, ByVal userState As Object)
            If (Me.CompanyCreateOperationCompleted Is Nothing) Then
                Me.CompanyCreateOperationCompleted = AddressOf Me.OnCompanyCreateOperationCompleted
            End If
            ' The array order must mirror the declared parameter order, with the DataSet in slot
            ' zero, or the server will read the wrong element for each name.
            Me.InvokeAsync("CompanyCreate", New Object() {dtSet, cid, adminid, pw, mac}, Me.CompanyCreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCompanyCreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.CompanyCreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches the handler unparsed, inside the Results array.
                RaiseEvent CompanyCreateCompleted(Me, New CompanyCreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelAccount(ByVal uid As String) As String
            ' One string, uid; this is the whole request for removing an account.
            Dim results() As Object = Me.Invoke("DelAccount", New Object() {uid})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelAccountAsync(ByVal uid As String)
            ' Tokenless asynchronous DelAccount.
            Me.DelAccountAsync(uid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelAccountAsync(ByVal uid As String, ByVal userState As Object)
            If (Me.DelAccountOperationCompleted Is Nothing) Then
                Me.DelAccountOperationCompleted = AddressOf Me.OnDelAccountOperationCompleted
            End If
            ' A single-element array, so a Nothing uid is still sent as one argument rather than
            ' being dropped.
            Me.InvokeAsync("DelAccount", New Object() {uid}, Me.DelAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.DelAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no handler attached, the reply is discarded, including any error.
                RaiseEvent DelAccountCompleted(Me, New DelAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFileData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFileData(ByVal pid As String, ByVal did As String, ByVal fid As String) As String
            ' The pid, did, fid triple, the same one GetFileData takes, returning a String reply.
            Dim results() As Object = Me.Invoke("DeleteFileData", New Object() {pid, did, fid})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String)
            ' Tokenless asynchronous delete.
            Me.DeleteFileDataAsync(pid, did, fid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal userState As Object)
            If (Me.DeleteFileDataOperationCompleted Is Nothing) Then
                Me.DeleteFileDataOperationCompleted = AddressOf Me.OnDeleteFileDataOperationCompleted
            End If
            ' The values are taken in the same order as the blocking DeleteFileData.
            Me.InvokeAsync("DeleteFileData", New Object() {pid, did, fid}, Me.DeleteFileDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFileDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteFileDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised once the reply or failure is in, with this proxy as sender.
                RaiseEvent DeleteFileDataCompleted(Me, New DeleteFileDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExUpdate(ByVal mac As String) As String
            ' Sends only mac and returns a String; ExUserLogout has the same signature but a
            ' different action name.
            Dim results() As Object = Me.Invoke("ExUpdate", New Object() {mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExUpdateAsync(ByVal mac As String)
            ' Tokenless asynchronous ExUpdate.
            Me.ExUpdateAsync(mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExUpdateAsync(ByVal mac As String, ByVal userState As Object)
            If (Me.ExUpdateOperationCompleted Is Nothing) Then
                Me.ExUpdateOperationCompleted = AddressOf Me.OnExUpdateOperationCompleted
            End If
            ' A single mac value in the array.
            Me.InvokeAsync("ExUpdate", New Object() {mac}, Me.ExUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnExUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight through to the event args.
                RaiseEvent ExUpdateCompleted(Me, New ExUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExUserAdd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExUserAdd(ByVal unam As String, ByVal pw As String, ByVal pc As String, ByVal mac As String, ByVal dev As String) As String
            ' Five strings in the order unam, pw, pc, mac, dev. It is the only operation here that
            ' takes a dev value.
            Dim results() As Object = Me.Invoke("ExUserAdd", New Object() {unam, pw, pc, mac, dev})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExUserAddAsync(ByVal unam As String, ByVal pw As String, ByVal pc As String, ByVal mac As String, ByVal dev As String)
            ' Tokenless asynchronous ExUserAdd.
            Me.ExUserAddAsync(unam, pw, pc, mac, dev, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExUserAddAsync(ByVal unam As String, ByVal pw As String, ByVal pc As String, ByVal mac As String, ByVal dev As String, ByVal userState As Object)
            If (Me.ExUserAddOperationCompleted Is Nothing) Then
                Me.ExUserAddOperationCompleted = AddressOf Me.OnExUserAddOperationCompleted
            End If
            ' Keep this array in step with ExUserAdd's parameters; a missing element shifts every
            ' later value into the wrong named element.
            Me.InvokeAsync("ExUserAdd", New Object() {unam, pw, pc, mac, dev}, Me.ExUserAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnExUserAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExUserAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply appears in Results for the handler.
                RaiseEvent ExUserAddCompleted(Me, New ExUserAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExUserDel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExUserDel(ByVal com As String, ByVal uid As String, ByVal mac As String) As String
            ' Three strings in the order com, uid, mac. Here com is a String, while SetLicence
            ' takes a parameter of the same name as an Integer.
            Dim results() As Object = Me.Invoke("ExUserDel", New Object() {com, uid, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExUserDelAsync(ByVal com As String, ByVal uid As String, ByVal mac As String)
            ' Tokenless asynchronous ExUserDel.
            Me.ExUserDelAsync(com, uid, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExUserDelAsync(ByVal com As String, ByVal uid As String, ByVal mac As String, ByVal userState As Object)
            If (Me.ExUserDelOperationCompleted Is Nothing) Then
                Me.ExUserDelOperationCompleted = AddressOf Me.OnExUserDelOperationCompleted
            End If
            ' The array holds com, uid, mac in declared order.
            Me.InvokeAsync("ExUserDel", New Object() {com, uid, mac}, Me.ExUserDelOperationCompleted, userState)
        End Sub
        
        Private Sub OnExUserDelOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExUserDelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives whatever Error the removal produced; nothing is thrown on
                ' the calling thread.
                RaiseEvent ExUserDelCompleted(Me, New ExUserDelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExUserLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExUserLogin(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String) As System.Data.DataSet
            ' Same four-string input as UserLogin, unam, upw, pc, mac, sent under a different
            ' action and also returning a DataSet.
            Dim results() As Object = Me.Invoke("ExUserLogin", New Object() {unam, upw, pc, mac})
            ' As with UserLogin, an absent reply gives Nothing, and a reply of another type throws
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExUserLoginAsync(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String)
            ' Tokenless asynchronous ExUserLogin.
            Me.ExUserLoginAsync(unam, upw, pc, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExUserLoginAsync(ByVal unam As String, ByVal upw As String, ByVal pc As String, ByVal mac As String, ByVal userState As Object)
            If (Me.ExUserLoginOperationCompleted Is Nothing) Then
                Me.ExUserLoginOperationCompleted = AddressOf Me.OnExUserLoginOperationCompleted
            End If
            ' The argument layout must match ExUserLogin, not UserLogin, even though the two are
            ' identical now.
            Me.InvokeAsync("ExUserLogin", New Object() {unam, upw, pc, mac}, Me.ExUserLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnExUserLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExUserLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the DataSet still inside the Results array.
                RaiseEvent ExUserLoginCompleted(Me, New ExUserLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExUserLogout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExUserLogout(ByVal mac As String) As String
            ' Sends only mac under the ExUserLogout action.
            Dim results() As Object = Me.Invoke("ExUserLogout", New Object() {mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExUserLogoutAsync(ByVal mac As String)
            ' Tokenless asynchronous ExUserLogout.
            Me.ExUserLogoutAsync(mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExUserLogoutAsync(ByVal mac As String, ByVal userState As Object)
            If (Me.ExUserLogoutOperationCompleted Is Nothing) Then
                Me.ExUserLogoutOperationCompleted = AddressOf Me.OnExUserLogoutOperationCompleted
            End If
            ' One-element array with mac.
            Me.InvokeAsync("ExUserLogout", New Object() {mac}, Me.ExUserLogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnExUserLogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExUserLogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Fires once per started call, including cancelled ones.
                RaiseEvent ExUserLogoutCompleted(Me, New ExUserLogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFileData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFileData(ByVal pid As String, ByVal did As String, ByVal fid As String) As System.Data.DataSet
            ' Takes the pid, did, fid triple shared with DeleteFileData and returns a DataSet
            ' instead of a String.
            Dim results() As Object = Me.Invoke("GetFileData", New Object() {pid, did, fid})
            ' Each call yields a new DataSet built from the reply; nothing is cached between
            ' calls.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String)
            ' Tokenless asynchronous GetFileData.
            Me.GetFileDataAsync(pid, did, fid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFileDataAsync(ByVal pid As String, ByVal did As String, ByVal fid As String, ByVal userState As Object)
            If (Me.GetFileDataOperationCompleted Is Nothing) Then
                Me.GetFileDataOperationCompleted = AddressOf Me.OnGetFileDataOperationCompleted
            End If
            ' Same triple and order as the blocking call.
            Me.InvokeAsync("GetFileData", New Object() {pid, did, fid}, Me.GetFileDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFileDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFileDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet travels inside Results, unconverted, to the event args.
                RaiseEvent GetFileDataCompleted(Me, New GetFileDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetJpgFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJpgFile() As System.Data.DataSet
            ' A parameterless call that returns a DataSet.
            Dim results() As Object = Me.Invoke("GetJpgFile", New Object(-1) {})
            ' Nothing comes back when the reply carries no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJpgFileAsync()
            ' Tokenless asynchronous GetJpgFile.
            Me.GetJpgFileAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetJpgFileAsync(ByVal userState As Object)
            If (Me.GetJpgFileOperationCompleted Is Nothing) Then
                Me.GetJpgFileOperationCompleted = AddressOf Me.OnGetJpgFileOperationCompleted
            End If
            ' Empty argument array, matching the blocking form.
            Me.InvokeAsync("GetJpgFile", New Object(-1) {}, Me.GetJpgFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJpgFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetJpgFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised after the reply is complete, which for a large DataSet may take a while
                ' after the call started.
                RaiseEvent GetJpgFileCompleted(Me, New GetJpgFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSession", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSession() As String
            ' A parameterless call returning a String. No value returned here is stored on the
            ' proxy or sent automatically with later calls.
            Dim results() As Object = Me.Invoke("GetSession", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSessionAsync()
            ' Tokenless asynchronous GetSession.
            Me.GetSessionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSessionAsync(ByVal userState As Object)
            If (Me.GetSessionOperationCompleted Is Nothing) Then
                Me.GetSessionOperationCompleted = AddressOf Me.OnGetSessionOperationCompleted
            End If
            ' Empty argument array, as in the blocking GetSession.
            Me.InvokeAsync("GetSession", New Object(-1) {}, Me.GetSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply is available to the handler through the forwarded Results.
                RaiseEvent GetSessionCompleted(Me, New GetSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDirAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDirAccount(ByVal did As String) As System.Data.DataSet
            ' Takes one directory id and returns a DataSet, the read-side counterpart of
            ' SetDirAccount's DataSet argument.
            Dim results() As Object = Me.Invoke("GetDirAccount", New Object() {did})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDirAccountAsync(ByVal did As String)
            ' Tokenless asynchronous GetDirAccount.
            Me.GetDirAccountAsync(did, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDirAccountAsync(ByVal did As String, ByVal userState As Object)
            If (Me.GetDirAccountOperationCompleted Is Nothing) Then
                Me.GetDirAccountOperationCompleted = AddressOf Me.OnGetDirAccountOperationCompleted
            End If
            ' One-element array holding did.
            Me.InvokeAsync("GetDirAccount", New Object() {did}, Me.GetDirAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDirAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDirAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires with the DataSet inside Results, or with Error set if the call
                ' failed.
                RaiseEvent GetDirAccountCompleted(Me, New GetDirAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This cancels the pending asynchronous call that was started with the same userState;
            ' its completed event then reports Cancelled as True. Calls started through the short
            ' overloads carry Nothing as their state.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' The method decides whether a URL names this machine through the host name localhost on a
        ''' port of 1024 or above. Both the constructor and the Url setter rely on this test, on the
        ''' current URL and on the new one.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A URL that is Nothing or String.Empty returns False before parsing, so an unset base
            ' URL never reaches the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string throws UriFormatException here, and no caller in this
            ' class catches it.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
