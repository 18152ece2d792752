' Provides a SOAP client for a remote web service with ten operations that fetch or store DataSets
' and strings. Each operation has a blocking method that passes its arguments to Invoke and casts
' the first returned element. Each also has two Async overloads that pass the same argument array
' to InvokeAsync along with a private callback, created on first use. When a request finishes,
' that callback wraps the base class's InvokeCompletedEventArgs in an operation-specific args
' class and raises the matching Completed event, whose Result property rethrows any failure before
' the value is read. The constructor reads the endpoint from application settings, and the Url and
' UseDefaultCredentials properties share a flag so that default credentials switched on
' automatically for a local endpoint are switched off when the address moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsRoot
    
    ''' <summary>
    ''' All HTTP transport, XML serialization and async bookkeeping come from
    ''' SoapHttpClientProtocol; this class supplies the method names, argument arrays and result
    ''' casts. The cached callbacks and the credentials flag belong to each instance, so settings
    ''' made on one proxy do not affect another. DebuggerStepThrough makes the debugger step over
    ''' these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WsServerSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WsServer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of the ten callback fields stays Nothing until the first Async call of its
        ''' operation, then holds a delegate to that operation's On...Completed method, which later
        ''' calls reuse.
        ''' </summary>
        Private GetDbDataSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDbDataSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCompanyInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDemoInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDevelopTerminalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetClientServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetClientServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetCompanyInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local
        ''' endpoint; True once the caller set UseDefaultCredentials, or when the constructor found
        ''' a non-local address. The Url setter reads it to decide whether it may undo the automatic
        ''' choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter below, so that setter's
            ' credential check runs against whatever address the base class already held, with the
            ' flag still at its default of False.
            Me.Url = Global.FennoNex.My.MySettings.Default.FennoNex_WsRoot_WsServer
            ' Example: an endpoint on host localhost, port 8080, counts as local and turns default
            ' credentials on; the same host on port 80, or any other host, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the previous line, because the UseDefaultCredentials setter
                ' just set the flag to True; resetting it marks the credentials as automatic so a
                ' later Url change can clear them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Only the local branch above ever sets the flag to False, so for an instance
                ' built with a non-local endpoint, the Url setter's credential reset can never
                ' fire.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property instead of overriding it, so this check runs only
        ''' through a reference typed as WsServer; an assignment through a base-class reference
        ''' bypasses it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the old address is localhost port 8080, credentials were set
                ' automatically, and the new address is a remote host, so default credentials are
                ' cleared. If the caller had set UseDefaultCredentials itself, the flag is True
                ' and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly rather than the shadowed one, so the
                    ' flag stays False and the decision still counts as automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check, because the check needs the old
                ' value in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write through this property counts as the caller's own choice, even if it writes the
        ''' value already in place, and it protects the setting from the Url setter's reset.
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
        ''' These events are raised only by the On...Completed methods, so they fire for Async calls
        ''' and never for the blocking methods.
        ''' </summary>
        Public Event GetDbDataSetCompleted As GetDbDataSetCompletedEventHandler
        
        Public Event SetDbDataSetCompleted As SetDbDataSetCompletedEventHandler
        
        Public Event GetCompanyInfoCompleted As GetCompanyInfoCompletedEventHandler
        
        Public Event GetDemoInfoCompleted As GetDemoInfoCompletedEventHandler
        
        Public Event SetDevelopTerminalCompleted As SetDevelopTerminalCompletedEventHandler
        
        Public Event GetClientServerCompleted As GetClientServerCompletedEventHandler
        
        Public Event GetLicenceCompleted As GetLicenceCompletedEventHandler
        
        Public Event SetClientServerCompleted As SetClientServerCompletedEventHandler
        
        Public Event SetLicenceCompleted As SetLicenceCompletedEventHandler
        
        Public Event SetCompanyInfoCompleted As SetCompanyInfoCompletedEventHandler
        
        ''' <summary>
        ''' Sends cn, db, tb, sql and mode, all strings, and returns the DataSet from the response.
        ''' The attribute selects a document-literal, wrapped SOAP message. Invoke throws on a SOAP
        ''' fault or a transport error, and a missing result becomes Nothing after the CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDbDataSet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDbDataSet(ByVal cn As String, ByVal db As String, ByVal tb As String, ByVal sql As String, ByVal mode As String) As System.Data.DataSet
            ' Invoke finds this method's metadata by the name string, so the string must match the
            ' method name. The array entries are serialized by position against the parameter
            ' list, so their order must match the declaration.
            Dim results() As Object = Me.Invoke("GetDbDataSet", New Object() {cn, db, tb, sql, mode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as userState, so the completion handler cannot tell this call apart
        ''' from others by e.UserState.
        ''' </summary>
        Public Overloads Sub GetDbDataSetAsync(ByVal cn As String, ByVal db As String, ByVal tb As String, ByVal sql As String, ByVal mode As String)
            Me.GetDbDataSetAsync(cn, db, tb, sql, mode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the request runs in the background, and the outcome arrives only
        ''' through GetDbDataSetCompleted.
        ''' </summary>
        Public Overloads Sub GetDbDataSetAsync(ByVal cn As String, ByVal db As String, ByVal tb As String, ByVal sql As String, ByVal mode As String, ByVal userState As Object)
            ' The delegate is created once per instance and reused, not allocated on every call.
            If (Me.GetDbDataSetOperationCompleted Is Nothing) Then
                Me.GetDbDataSetOperationCompleted = AddressOf Me.OnGetDbDataSetOperationCompleted
            End If
            Me.InvokeAsync("GetDbDataSet", New Object() {cn, db, tb, sql, mode}, Me.GetDbDataSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this method with the base class's InvokeCompletedEventArgs.
        ''' GetDbDataSetCompletedEvent is the hidden field Visual Basic declares for the event, and
        ''' checking it skips building args when no handler is attached.
        ''' </summary>
        Private Sub OnGetDbDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDbDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results may be Nothing when Error is set; it is passed on unchanged, and the
                ' args class's Result property throws before it would touch the array.
                RaiseEvent GetDbDataSetCompleted(Me, New GetDbDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet plus the strings user, pro and mode, and returns the server's String
        ''' reply. The XML serializer writes the DataSet object into the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDbDataSet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDbDataSet(ByVal dtSet As System.Data.DataSet, ByVal user As String, ByVal pro As String, ByVal mode As String) As String
            Dim results() As Object = Me.Invoke("SetDbDataSet", New Object() {dtSet, user, pro, mode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetDbDataSetAsync(ByVal dtSet As System.Data.DataSet, ByVal user As String, ByVal pro As String, ByVal mode As String)
            Me.SetDbDataSetAsync(dtSet, user, pro, mode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own callback field, so completions of pending calls to different
        ''' operations each raise their own event.
        ''' </summary>
        Public Overloads Sub SetDbDataSetAsync(ByVal dtSet As System.Data.DataSet, ByVal user As String, ByVal pro As String, ByVal mode As String, ByVal userState As Object)
            If (Me.SetDbDataSetOperationCompleted Is Nothing) Then
                Me.SetDbDataSetOperationCompleted = AddressOf Me.OnSetDbDataSetOperationCompleted
            End If
            Me.InvokeAsync("SetDbDataSet", New Object() {dtSet, user, pro, mode}, Me.SetDbDataSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The method has the same shape as the GetDbDataSet handler, but it builds
        ''' SetDbDataSetCompletedEventArgs, whose Result is typed String.
        ''' </summary>
        Private Sub OnSetDbDataSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDbDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDbDataSetCompleted(Me, New SetDbDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the single string com and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyInfo(ByVal com As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCompanyInfo", New Object() {com})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCompanyInfoAsync(ByVal com As String)
            Me.GetCompanyInfoAsync(com, Nothing)
        End Sub
        
        ''' <summary>
        ''' Example: passing a distinct object per call, such as a row key, lets one handler match
        ''' each e.UserState to its request and lets CancelAsync target that single call.
        ''' </summary>
        Public Overloads Sub GetCompanyInfoAsync(ByVal com As String, ByVal userState As Object)
            If (Me.GetCompanyInfoOperationCompleted Is Nothing) Then
                Me.GetCompanyInfoOperationCompleted = AddressOf Me.OnGetCompanyInfoOperationCompleted
            End If
            Me.InvokeAsync("GetCompanyInfo", New Object() {com}, Me.GetCompanyInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCompanyInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCompanyInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCompanyInfoCompleted(Me, New GetCompanyInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The wire shape matches GetCompanyInfo: one string, com, goes out and a DataSet comes
        ''' back. Only the operation name passed to Invoke and the SOAP action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDemoInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDemoInfo(ByVal com As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDemoInfo", New Object() {com})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDemoInfoAsync(ByVal com As String)
            Me.GetDemoInfoAsync(com, Nothing)
        End Sub
        
        Public Overloads Sub GetDemoInfoAsync(ByVal com As String, ByVal userState As Object)
            If (Me.GetDemoInfoOperationCompleted Is Nothing) Then
                Me.GetDemoInfoOperationCompleted = AddressOf Me.OnGetDemoInfoOperationCompleted
            End If
            Me.InvokeAsync("GetDemoInfo", New Object() {com}, Me.GetDemoInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDemoInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDemoInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDemoInfoCompleted(Me, New GetDemoInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four strings in the order com, mac, uid, mode and returns the server's String
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDevelopTerminal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDevelopTerminal(ByVal com As String, ByVal mac As String, ByVal uid As String, ByVal mode As String) As String
            Dim results() As Object = Me.Invoke("SetDevelopTerminal", New Object() {com, mac, uid, mode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetDevelopTerminalAsync(ByVal com As String, ByVal mac As String, ByVal uid As String, ByVal mode As String)
            Me.SetDevelopTerminalAsync(com, mac, uid, mode, Nothing)
        End Sub
        
        Public Overloads Sub SetDevelopTerminalAsync(ByVal com As String, ByVal mac As String, ByVal uid As String, ByVal mode As String, ByVal userState As Object)
            If (Me.SetDevelopTerminalOperationCompleted Is Nothing) Then
                Me.SetDevelopTerminalOperationCompleted = AddressOf Me.OnSetDevelopTerminalOperationCompleted
            End If
            ' The array order here must match the one used by the blocking SetDevelopTerminal,
            ' because both are serialized against the same parameter list.
            Me.InvokeAsync("SetDevelopTerminal", New Object() {com, mac, uid, mode}, Me.SetDevelopTerminalOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDevelopTerminalOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDevelopTerminalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDevelopTerminalCompleted(Me, New SetDevelopTerminalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends com and pass as strings and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetClientServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClientServer(ByVal com As String, ByVal pass As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetClientServer", New Object() {com, pass})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetClientServerAsync(ByVal com As String, ByVal pass As String)
            Me.GetClientServerAsync(com, pass, Nothing)
        End Sub
        
        Public Overloads Sub GetClientServerAsync(ByVal com As String, ByVal pass As String, ByVal userState As Object)
            If (Me.GetClientServerOperationCompleted Is Nothing) Then
                Me.GetClientServerOperationCompleted = AddressOf Me.OnGetClientServerOperationCompleted
            End If
            Me.InvokeAsync("GetClientServer", New Object() {com, pass}, Me.GetClientServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClientServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetClientServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClientServerCompleted(Me, New GetClientServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two strings plus the Integer disk and returns a DataSet. This is the only
        ''' operation with a non-string scalar argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLicence", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicence(ByVal com As String, ByVal pass As String, ByVal disk As Integer) As System.Data.DataSet
            ' disk is boxed into the Object array and serialized as an integer element; the server
            ' receives a number, not text.
            Dim results() As Object = Me.Invoke("GetLicence", New Object() {com, pass, disk})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetLicenceAsync(ByVal com As String, ByVal pass As String, ByVal disk As Integer)
            Me.GetLicenceAsync(com, pass, disk, Nothing)
        End Sub
        
        Public Overloads Sub GetLicenceAsync(ByVal com As String, ByVal pass As String, ByVal disk As Integer, ByVal userState As Object)
            If (Me.GetLicenceOperationCompleted Is Nothing) Then
                Me.GetLicenceOperationCompleted = AddressOf Me.OnGetLicenceOperationCompleted
            End If
            Me.InvokeAsync("GetLicence", New Object() {com, pass, disk}, Me.GetLicenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLicenceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicenceCompleted(Me, New GetLicenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as GetClientServer and also returns a DataSet, unlike
        ''' SetLicence, whose identical parameter list yields a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetClientServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetClientServer(ByVal com As String, ByVal pass As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SetClientServer", New Object() {com, pass})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub SetClientServerAsync(ByVal com As String, ByVal pass As String)
            Me.SetClientServerAsync(com, pass, Nothing)
        End Sub
        
        Public Overloads Sub SetClientServerAsync(ByVal com As String, ByVal pass As String, ByVal userState As Object)
            If (Me.SetClientServerOperationCompleted Is Nothing) Then
                Me.SetClientServerOperationCompleted = AddressOf Me.OnSetClientServerOperationCompleted
            End If
            Me.InvokeAsync("SetClientServer", New Object() {com, pass}, Me.SetClientServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetClientServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetClientServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetClientServerCompleted(Me, New SetClientServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends com and pass and returns the server's String reply, unwrapped from the first
        ''' element of the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetLicence", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetLicence(ByVal com As String, ByVal pass As String) As String
            Dim results() As Object = Me.Invoke("SetLicence", New Object() {com, pass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetLicenceAsync(ByVal com As String, ByVal pass As String)
            Me.SetLicenceAsync(com, pass, Nothing)
        End Sub
        
        Public Overloads Sub SetLicenceAsync(ByVal com As String, ByVal pass As String, ByVal userState As Object)
            If (Me.SetLicenceOperationCompleted Is Nothing) Then
                Me.SetLicenceOperationCompleted = AddressOf Me.OnSetLicenceOperationCompleted
            End If
            Me.InvokeAsync("SetLicence", New Object() {com, pass}, Me.SetLicenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetLicenceOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetLicenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetLicenceCompleted(Me, New SetLicenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends seven strings and returns the server's String reply. It has the longest argument
        ''' list here, so it is the easiest to mis-order when editing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetCompanyInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetCompanyInfo(ByVal com As String, ByVal comname As String, ByVal zip As String, ByVal addr1 As String, ByVal addr2 As String, ByVal addr3 As String, ByVal user As String) As String
            ' The array must list com, comname, zip, addr1, addr2, addr3, user in declaration
            ' order; swapping two entries would send each value under the other's element name
            ' without any error.
            Dim results() As Object = Me.Invoke("SetCompanyInfo", New Object() {com, comname, zip, addr1, addr2, addr3, user})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetCompanyInfoAsync(ByVal com As String, ByVal comname As String, ByVal zip As String, ByVal addr1 As String, ByVal addr2 As String, ByVal addr3 As String, ByVal user As String)
            Me.SetCompanyInfoAsync(com, comname, zip, addr1, addr2, addr3, user, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is forwarded unchanged and comes back in
        ''' SetCompanyInfoCompletedEventArgs.UserState.
        ''' </summary>
        Public Overloads Sub SetCompanyInfoAsync(ByVal com As String, ByVal comname As String, ByVal zip As String, ByVal addr1 As String, ByVal addr2 As String, ByVal addr3 As String, ByVal user As String, ByVal userState As Object)
            If (Me.SetCompanyInfoOperationCompleted Is Nothing) Then
                Me.SetCompanyInfoOperationCompleted = AddressOf Me.OnSetCompanyInfoOperationCompleted
            End If
            Me.InvokeAsync("SetCompanyInfo", New Object() {com, comname, zip, addr1, addr2, addr3, user}, Me.SetCompanyInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCompanyInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCompanyInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetCompanyInfoCompleted(Me, New SetCompanyInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base implementation. The cancelled call still completes, with Cancelled
        ''' set to True, so reading Result in its handler throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A URL counts as local when its host is localhost in any letter case and its port is 1024
        ''' or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a relative or malformed string, and the exception
            ' reaches the caller of the constructor or of the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: host LOCALHOST on port 8080 gives True; localhost with no explicit port
            ' uses the http default of 80 and gives False; another host on port 8080 also gives
            ' False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of one GetDbDataSet async call. The Friend constructor means only code
    ''' in this assembly creates instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDbDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw response array; element 0 is the operation's return value. It is Nothing when
        ''' the call failed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when the
        ''' call failed, and an InvalidOperationException when it was cancelled. Handlers should
        ''' check Error and Cancelled before reading this property.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for SetDbDataSet; the same guard-then-cast pattern applies, but it yields a
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDbDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to String; a reply with no value gives Nothing rather than an
                ' error.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GetCompanyInfo. Result yields the returned DataSet once the error and
    ''' cancellation checks pass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCompanyInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GetDemoInfo. These are kept separate from GetCompanyInfo's class even
    ''' though both carry a DataSet, so each event has its own handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDemoInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for SetDevelopTerminal, carrying the server's String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDevelopTerminalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GetClientServer, carrying a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClientServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GetLicence. The Integer argument is not echoed back; only the returned
    ''' DataSet is exposed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLicenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for SetClientServer. Result is a DataSet, which matches the blocking
    ''' method's return type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetClientServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for SetLicence, carrying the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetLicenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for SetCompanyInfo, the last operation, carrying the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetCompanyInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed or cancelled call throws here, before the cast on
                ' the next line would run against a possibly missing array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The On...Completed methods always pass the WsServer instance as sender, so a handler shared
    ''' by several proxies can tell which one finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetDbDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As GetDbDataSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetDbDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As SetDbDataSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetCompanyInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetDemoInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetDemoInfoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for SetDevelopTerminalCompleted; e.Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetDevelopTerminalCompletedEventHandler(ByVal sender As Object, ByVal e As SetDevelopTerminalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetClientServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientServerCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GetLicenceCompleted; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicenceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetClientServerCompletedEventHandler(ByVal sender As Object, ByVal e As SetClientServerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As SetLicenceCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for SetCompanyInfoCompleted, the last of the ten event handler types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetCompanyInfoCompletedEventHandler(ByVal sender As Object, ByVal e As SetCompanyInfoCompletedEventArgs)
End Namespace
