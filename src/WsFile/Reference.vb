' Client proxy for a SOAP web service with six remote operations that exchange strings, byte
' arrays and DataSets. WsCom inherits SoapHttpClientProtocol. Each operation has a blocking method
' that calls Invoke and casts the first result. It also has a pair of Async overloads that call
' InvokeAsync with a cached callback; the callback turns the base class's InvokeCompletedEventArgs
' into an operation-specific event args object and raises the matching Completed event. Each event
' args class keeps the raw results array and rethrows any error or cancellation when Result is
' read. The Url and UseDefaultCredentials properties share one flag, so credentials switched on
' automatically for a localhost endpoint are switched off when the URL moves to another host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsFile
    
    ''' <summary>
    ''' One instance holds one endpoint URL and one credential setting, and each call, blocking or
    ''' async, is sent to the URL current at the moment it starts; the binding attribute names the
    ''' SOAP binding that every operation below belongs to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="WsComSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class WsCom
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these six fields caches the completion callback for one operation; it stays
        ''' Nothing until the first Async call for that operation, and the same delegate is reused
        ''' for every later call.
        ''' </summary>
        Private SaveFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveFileToOrgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetJpgDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteFileFromOrgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFileFromOrgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetJpgFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a local URL
        ''' and nobody has assigned UseDefaultCredentials since; while False, moving Url from a
        ''' local to a non-local address switches default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' Assigns through the shadowed Url setter below; the base URL is still empty at this
            ' point, so the setter's local-to-remote test fails and credentials are left alone.
            Me.Url = My.MySettings.Default.FennoNex_WsFile_WsCom
            ' A local endpoint (host localhost, port 1024 or above) gets default credentials
            ' without the caller asking.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Setting the public property above marks the flag True, so it must be reset
                ' afterwards; swapping these two lines would leave the flag True, and the Url
                ' setter would then never switch these credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other starting URL the flag is True from the start, so later Url changes
                ' never alter UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces the base Url so that a move away from localhost can undo the automatic
        ''' credentials. Example: built with a localhost URL on port 8080, the flag is False;
        ''' assigning a URL on another host makes all three tests true and default credentials go
        ''' off, while assigning another localhost port keeps them on.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used here rather than Me so the flag stays False; going through
                    ' the shadowed property would mark the change as the caller's own choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose a value; after any
        ''' assignment here, even of the value already in place, the Url setter stops touching
        ''' credentials.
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
        
        '''<remarks/>
        Public Event SaveFileCompleted As SaveFileCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveFileToOrgCompleted As SaveFileToOrgCompletedEventHandler
        
        '''<remarks/>
        Public Event SetJpgDataCompleted As SetJpgDataCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteFileFromOrgCompleted As DeleteFileFromOrgCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFileFromOrgCompleted As GetFileFromOrgCompletedEventHandler
        
        '''<remarks/>
        Public Event GetJpgFileCompleted As GetJpgFileCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveFile(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal path As String) As String
            ' Invoke serializes the arguments into a wrapped, literal SOAP request, blocks until
            ' the reply arrives, and returns the decoded return values with the result at index 0.
            ' The array is matched to this method's parameters by position, so its order must
            ' follow the parameter list. The byte array travels as base64 text, and a SOAP fault
            ' or transport error comes out of this call as an exception.
            Dim results() As Object = Me.Invoke("SaveFile", New Object() {docbinaryarray, fname, path})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveFileAsync(ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal path As String)
            ' Passes Nothing as userState, so the completed event's UserState is Nothing and
            ' cannot tell this call apart from other calls started the same way.
            Me.SaveFileAsync(docbinaryarray, fname, path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveFileAsync(ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal path As String, ByVal userState As Object)
            ' The callback delegate is built on the first async call and cached, so repeated calls
            ' do not allocate a new one.
            If (Me.SaveFileOperationCompleted Is Nothing) Then
                Me.SaveFileOperationCompleted = AddressOf Me.OnSaveFileOperationCompleted
            End If
            ' InvokeAsync returns at once; the callback runs when a reply, an error or a
            ' cancellation comes back, and userState is carried through unchanged to the event.
            Me.InvokeAsync("SaveFile", New Object() {docbinaryarray, fname, path}, Me.SaveFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveFileOperationCompleted(ByVal arg As Object)
            ' SaveFileCompletedEvent is the hidden backing field Visual Basic creates for the
            ' event; when no handler is attached, the outcome, including any error, is silently
            ' dropped.
            If (Not (Me.SaveFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied over one for one, so a failed
                ' call still raises the event, and its Error is rethrown only when Result is read.
                RaiseEvent SaveFileCompleted(Me, New SaveFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFileToOrg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveFileToOrg(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal com As String, ByVal pw As String) As String
            ' Same round trip as SaveFile, with four arguments sent in parameter order and a
            ' string reply taken from index 0.
            Dim results() As Object = Me.Invoke("SaveFileToOrg", New Object() {docbinaryarray, fname, com, pw})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveFileToOrgAsync(ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal com As String, ByVal pw As String)
            ' Delegates with a Nothing userState, like the other short Async overloads.
            Me.SaveFileToOrgAsync(docbinaryarray, fname, com, pw, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveFileToOrgAsync(ByVal docbinaryarray() As Byte, ByVal fname As String, ByVal com As String, ByVal pw As String, ByVal userState As Object)
            ' Lazily caches this operation's callback, as for SaveFile.
            If (Me.SaveFileToOrgOperationCompleted Is Nothing) Then
                Me.SaveFileToOrgOperationCompleted = AddressOf Me.OnSaveFileToOrgOperationCompleted
            End If
            Me.InvokeAsync("SaveFileToOrg", New Object() {docbinaryarray, fname, com, pw}, Me.SaveFileToOrgOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveFileToOrgOperationCompleted(ByVal arg As Object)
            ' Without a handler on SaveFileToOrgCompleted the reply is discarded.
            If (Not (Me.SaveFileToOrgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveFileToOrgCompleted(Me, New SaveFileToOrgCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetJpgData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SetJpgData(ByVal dtSet As System.Data.DataSet) As String
            ' The DataSet argument is written into the request body as XML, and the string reply
            ' comes back at index 0.
            Dim results() As Object = Me.Invoke("SetJpgData", New Object() {dtSet})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetJpgDataAsync(ByVal dtSet As System.Data.DataSet)
            Me.SetJpgDataAsync(dtSet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetJpgDataAsync(ByVal dtSet As System.Data.DataSet, ByVal userState As Object)
            ' Lazily caches this operation's callback.
            If (Me.SetJpgDataOperationCompleted Is Nothing) Then
                Me.SetJpgDataOperationCompleted = AddressOf Me.OnSetJpgDataOperationCompleted
            End If
            Me.InvokeAsync("SetJpgData", New Object() {dtSet}, Me.SetJpgDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetJpgDataOperationCompleted(ByVal arg As Object)
            ' Without a handler on SetJpgDataCompleted the reply is discarded.
            If (Not (Me.SetJpgDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetJpgDataCompleted(Me, New SetJpgDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFileFromOrg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteFileFromOrg(ByVal fname As String, ByVal no As Integer, ByVal com As String) As String
            ' The Integer is boxed into the argument array and written as an XML int, in parameter
            ' order.
            Dim results() As Object = Me.Invoke("DeleteFileFromOrg", New Object() {fname, no, com})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteFileFromOrgAsync(ByVal fname As String, ByVal no As Integer, ByVal com As String)
            Me.DeleteFileFromOrgAsync(fname, no, com, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteFileFromOrgAsync(ByVal fname As String, ByVal no As Integer, ByVal com As String, ByVal userState As Object)
            ' Lazily caches this operation's callback.
            If (Me.DeleteFileFromOrgOperationCompleted Is Nothing) Then
                Me.DeleteFileFromOrgOperationCompleted = AddressOf Me.OnDeleteFileFromOrgOperationCompleted
            End If
            Me.InvokeAsync("DeleteFileFromOrg", New Object() {fname, no, com}, Me.DeleteFileFromOrgOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFileFromOrgOperationCompleted(ByVal arg As Object)
            ' Without a handler on DeleteFileFromOrgCompleted the reply is discarded.
            If (Not (Me.DeleteFileFromOrgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFileFromOrgCompleted(Me, New DeleteFileFromOrgCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFileFromOrg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFileFromOrg(ByVal fname As String, ByVal com As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The base64 element in the reply is decoded back into a byte array by the serializer
            ' before the cast.
            Dim results() As Object = Me.Invoke("GetFileFromOrg", New Object() {fname, com})
            Return CType(results(0), Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFileFromOrgAsync(ByVal fname As String, ByVal com As String)
            Me.GetFileFromOrgAsync(fname, com, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFileFromOrgAsync(ByVal fname As String, ByVal com As String, ByVal userState As Object)
            ' Lazily caches this operation's callback.
            If (Me.GetFileFromOrgOperationCompleted Is Nothing) Then
                Me.GetFileFromOrgOperationCompleted = AddressOf Me.OnGetFileFromOrgOperationCompleted
            End If
            Me.InvokeAsync("GetFileFromOrg", New Object() {fname, com}, Me.GetFileFromOrgOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFileFromOrgOperationCompleted(ByVal arg As Object)
            ' Without a handler on GetFileFromOrgCompleted the downloaded bytes are discarded.
            If (Not (Me.GetFileFromOrgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFileFromOrgCompleted(Me, New GetFileFromOrgCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetJpgFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetJpgFile() As System.Data.DataSet
            ' New Object(-1) {} is an array with zero elements; the operation takes no arguments,
            ' but Invoke still needs an array to match the empty parameter list.
            Dim results() As Object = Me.Invoke("GetJpgFile", New Object(-1) {})
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJpgFileAsync()
            Me.GetJpgFileAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetJpgFileAsync(ByVal userState As Object)
            If (Me.GetJpgFileOperationCompleted Is Nothing) Then
                Me.GetJpgFileOperationCompleted = AddressOf Me.OnGetJpgFileOperationCompleted
            End If
            ' Same empty argument array as the blocking call.
            Me.InvokeAsync("GetJpgFile", New Object(-1) {}, Me.GetJpgFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetJpgFileOperationCompleted(ByVal arg As Object)
            ' Without a handler on GetJpgFileCompleted the returned DataSet is discarded.
            If (Not (Me.GetJpgFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetJpgFileCompleted(Me, New GetJpgFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call that was started with this same userState object; if
            ' a handler is attached, the matching Completed event then reports Cancelled as True,
            ' and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string counts as not local, and no Uri is built for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw, and the exception
            ' passes out of the constructor or the Url setter that called this.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SaveFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response values as the base class delivered them; only index 0 is read, and
        ''' when the call failed the array may hold nothing useful, which is why Result checks
        ''' first.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, here the proxy's completion callback, creates
        ''' these objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws before results is touched: a
                ' TargetInvocationException wrapping Error if the call failed, or an
                ' InvalidOperationException if it was cancelled. Handlers should test Error and
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SaveFileToOrgCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for SaveFileToOrg; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before the string is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SetJpgDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for SetJpgData; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before the string is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class DeleteFileFromOrgCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for DeleteFileFromOrg; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before the string is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetFileFromOrgCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetFileFromOrg; index 0 holds the decoded bytes.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Throws for a failed or cancelled call before the byte array is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetJpgFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetJpgFile; index 0 holds the DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws for a failed or cancelled call before the DataSet is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' One delegate type per Completed event; sender is the WsCom instance that raised it, and e
    ''' carries the outcome plus the caller's userState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SaveFileCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SaveFileToOrgCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFileToOrgCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetJpgDataCompletedEventHandler(ByVal sender As Object, ByVal e As SetJpgDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub DeleteFileFromOrgCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteFileFromOrgCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetFileFromOrgCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileFromOrgCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetJpgFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetJpgFileCompletedEventArgs)
End Namespace
