Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the program's forms on a UI thread of their own against the stand-in server, which the
''' first test starts on a free localhost port with fresh data; run.sh gives it a fresh registry.
''' </summary>
Public Module Program
    Private ReadOnly Started As New Lazy(Of Boolean)(AddressOf StartServer)
    Private Depth As Integer

    Private Function StartServer() As Boolean
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "fennonex-tests-" & Guid.NewGuid.ToString("N"))
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        FennoNexServer.StubServer.Start(port, IO.Path.Combine(folder, "server"))
        wsr.Url = "http://localhost:" & port & "/Root/WsServer.asmx"
        Return True
    End Function

    ''' <summary>
    ''' Runs body on a new UI thread, then closes the forms it left open.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        Dim ready As Boolean = Started.Value
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ExceptionDispatchInfo.Capture(ex)
                                End Try
                                For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Calls action and answers the modal windows that it opens, in order, with steps; a window
    ''' left over fails the test instead of hanging it.
    ''' </summary>
    Public Sub Answer(ByVal action As Action, ByVal ParamArray steps() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(steps)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim failure As Exception = Nothing
        Dim level As Integer = Interlocked.Increment(Depth)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If level <> Depth Then Exit Sub
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                           Try
                                               If queue.Count = 0 Then Throw New Exception("Unexpected window: " & TextOf(f))
                                               queue.Dequeue()(f)
                                           Catch ex As Exception
                                               If failure Is Nothing Then failure = ex
                                               f.Close()
                                           End Try
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
            Depth -= 1
        End Try
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Empty(queue)
    End Sub

    ''' <summary>
    ''' A step for a message box that holds text; it answers with reply.
    ''' </summary>
    Public Function Says(ByVal text As String, Optional ByVal reply As DialogResult = DialogResult.OK) As Action(Of Form)
        Return Sub(f)
                   Assert.Contains(text, TextOf(f))
                   f.DialogResult = reply
               End Sub
    End Function

    ''' <summary>
    ''' A step for a window of type T.
    ''' </summary>
    Public Function Use(Of T As Form)(ByVal body As Action(Of T)) As Action(Of Form)
        Return Sub(f) body(Assert.IsType(Of T)(f))
    End Function

    ''' <summary>
    ''' A step for a file dialog: types path as the file name and presses its accept button.
    ''' </summary>
    Public Function PickFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   AllControls(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Function TextOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, f.GetType().Name & " " & f.Text, CStr(field.GetValue(f)))
    End Function

    ''' <summary>
    ''' Raises a control's event as a user's action would, through its protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Module
