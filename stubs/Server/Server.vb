' Stand-in for the three web services that FennoNex calls and that can't be had here: the root
' server (src/WsRoot, WsServer at /Root/WsServer.asmx), the organization server (src/WsChild,
' WsCom at CONTROL_URL & "/Mxuser/WsCom.asmx", CONTROL_URL being /<ORG_ID> on this server) and the
' file store (src/WsFile, the same address), with the organization's management page under
' /<ORG_ID>/Mxuser/. It speaks SOAP 1.1 document/literal wrapped as the proxies do, keeps its data
' in a DataSet XML file seeded from seed.xml, file chunks as files, and a session per cookie.
' Licence, key and trial calls are always refused.
'
' Usage: FennoNexServer.exe [port, default 8731] [data folder]
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization

Public Module StubServer
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const Tempuri As String = "http://tempuri.org/"
    Private Const Refused As String = "Error: refused by the stand-in server"

    ''' <summary>
    ''' The tables kept in the data file; every value is text.
    ''' </summary>
    Private ReadOnly Schema() As String = {
        "Comp:ORG_ID,ORGANIZATION_NAME,CONTROL_URL,status,ZIP,ADDRESS1,ADDRESS2,ADDRESS3,LIMIT_YEAR,LIMIT_MONTH,LIMIT_DAY,PROJECT_NO,DISK_NO,USER_NO,START_DATE",
        "T_ACCOUNT:ORG_ID,USER_ID,PASSWORD,NAME,ROLE",
        "T_TERMINAL:ORG_ID,MAC,PC_NAME,USER_ID",
        "T_PROJECT:ORG_ID,PROJECT_ID,PROJECT_NAME,PROJECT_DESCRIPTION,PROJECT_DETAIL,CREATE_USER,CREATE_USER_NAME,CREATE_DATE",
        "T_DIRECTORY:ORG_ID,DIR_ID,PARENT_DIR_ID,PROJECT_ID,DIR_NAME,DIR_DESCRIPTION,DIR_DETAIL,CREATE_USER_NAME,CREATE_DATE",
        "T_MEMBER:ORG_ID,DIR_ID,USER_ID",
        "T_DIR_FILE:ORG_ID,FILE_ID,DIR_ID,FILE_NAME,FILE_LENGTH,FILE_NO,FILE_DESCRIPTION,FILE_DETAIL,CREATE_USER,CREATE_USER_NAME,CREATE_DATE,DELETED",
        "T_FILE_READ:ORG_ID,FILE_ID,USER_ID,FILE_LENGTH,READ_DATE"}

    ''' <summary>
    ''' The login of one cookie: organization and user, Nothing while logged out.
    ''' </summary>
    Private Class Session
        Public Org As String
        Public User As String
    End Class

    Private Data As DataSet
    Private DataFile As String
    Private ChunkFolder As String
    Private BaseUrl As String
    ''' <summary>
    ''' Entries stay here until the process ends and never time out, unlike ASP.NET session state,
    ''' which drops a session after it has been idle for its timeout.
    ''' </summary>
    Private ReadOnly Sessions As New Dictionary(Of String, Session)

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8731)
        Dim folder As String = If(args.Length > 1, args(1), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "FennoNexServer"))
        Start(port, folder)
        Console.WriteLine("FennoNex stand-in server at " & BaseUrl & ", data in " & folder)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Loads the data of folder, or the seed when it has none yet, and serves on localhost:port.
    ''' </summary>
    Public Sub Start(ByVal port As Integer, ByVal folder As String)
        Directory.CreateDirectory(folder)
        DataFile = Path.Combine(folder, "data.xml")
        ChunkFolder = Path.Combine(folder, "chunks")
        Data = New DataSet("FennoNex")
        For Each table As String In Schema
            Dim t As DataTable = Data.Tables.Add(table.Split(":"c)(0))
            For Each col As String In table.Split(":"c)(1).Split(","c)
                t.Columns.Add(col)
            Next
        Next
        If File.Exists(DataFile) Then
            Data.ReadXml(DataFile, XmlReadMode.IgnoreSchema)
        Else
            Data.ReadXml(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("seed.xml"), XmlReadMode.IgnoreSchema)
        End If
        BaseUrl = "http://localhost:" & port
        Dim listener As New HttpListener
        listener.Prefixes.Add(BaseUrl & "/")
        listener.Start()
        Dim server As New Thread(Sub() Serve(listener)) With {.IsBackground = True}
        server.Start()
    End Sub

    ''' <summary>
    ''' Requests are handled one after another on this single background thread, so each call waits
    ''' for the one before it to finish, whereas an ASP.NET host serves requests concurrently.
    ''' </summary>
    Private Sub Serve(ByVal listener As HttpListener)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim body As String
            Try
                ctx.Response.StatusCode = 200
                body = Handle(ctx)
            Catch ex As Exception
                ctx.Response.StatusCode = 500
                ctx.Response.ContentType = "text/xml; charset=utf-8"
                body = Envelope(Sub(w)
                                    w.WriteStartElement("soap", "Fault", SoapNs)
                                    w.WriteElementString("faultcode", "soap:Server")
                                    w.WriteElementString("faultstring", ex.Message)
                                    w.WriteEndElement()
                                End Sub)
            End Try
            Dim bytes() As Byte = Encoding.UTF8.GetBytes(body)
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Answers one request: a GET with the management page, a POST with the SOAP call's result.
    ''' </summary>
    Private Function Handle(ByVal ctx As HttpListenerContext) As String
        Dim org As String = ctx.Request.Url.AbsolutePath.Trim("/"c).Split("/"c)(0)
        Dim cookie As Cookie = ctx.Request.Cookies("ASP.NET_SessionId")
        Dim sid As String = If(cookie Is Nothing, Guid.NewGuid.ToString("N"), cookie.Value)
        If cookie Is Nothing Then ctx.Response.AppendHeader("Set-Cookie", "ASP.NET_SessionId=" & sid & "; path=/")
        If Not Sessions.ContainsKey(sid) Then Sessions(sid) = New Session

        ' Every GET gets the organization's heading page, including a GET for a .asmx address or
        ' its WSDL, whereas an ASP.NET web service answers such a GET with its help page or
        ' service description.
        If ctx.Request.HttpMethod = "GET" Then
            Dim comp As DataRow = Find("Comp", Function(r) r("ORG_ID") = org)
            If comp Is Nothing Then Throw New Exception("Error: unknown organization")
            ctx.Response.ContentType = "text/html; charset=utf-8"
            Return "<html><body><h1>" & WebUtility.HtmlEncode(comp("ORGANIZATION_NAME")) & "</h1><p>管理ページ</p></body></html>"
        End If

        Dim doc As New XmlDocument
        doc.Load(ctx.Request.InputStream)
        Dim method As XmlElement = Nothing
        For Each n As XmlNode In doc.DocumentElement.Item("Body", SoapNs).ChildNodes
            If method Is Nothing AndAlso TypeOf n Is XmlElement Then method = n
        Next
        Dim args As New Dictionary(Of String, XmlElement)
        For Each n As XmlNode In method.ChildNodes
            If TypeOf n Is XmlElement Then args(n.LocalName) = n
        Next
        Dim result As Object = Invoke(method.LocalName, args, org, Sessions(sid))
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        Return Envelope(Sub(w)
                            w.WriteStartElement(method.LocalName & "Response", Tempuri)
                            w.WriteStartElement(method.LocalName & "Result", Tempuri)
                            If TypeOf result Is DataSet Then
                                CType(result, IXmlSerializable).WriteXml(w)
                            ElseIf TypeOf result Is Byte() Then
                                w.WriteBase64(result, 0, result.Length)
                            Else
                                w.WriteString(result)
                            End If
                            w.WriteEndElement()
                            w.WriteEndElement()
                        End Sub)
    End Function

    Private Function Envelope(ByVal writeBody As Action(Of XmlWriter)) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("soap", "Body", SoapNs)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Runs one call of a proxy method; the arguments are the wrapped elements by name.
    ''' </summary>
    Private Function Invoke(ByVal method As String, ByVal args As Dictionary(Of String, XmlElement), ByVal org As String, ByVal s As Session) As Object
        Dim arg = Function(name As String) If(args.ContainsKey(name), args(name).InnerText, "")
        Dim row As DataRow

        Select Case method
            ' Root server
            Case "GetCompanyInfo"
                Dim ds As New DataSet("CompanyInfo")
                ds.Tables.Add(Copy("Comp", FindAll("Comp", Function(r) r("ORG_ID") = arg("com")), "START_DATE"))
                For Each r As DataRow In ds.Tables("Comp").Rows
                    r("CONTROL_URL") = BaseUrl & r("CONTROL_URL")
                Next
                Return ds
            Case "SetCompanyInfo"
                row = Find("Comp", Function(r) r("ORG_ID") = arg("com"))
                If row Is Nothing Then Return "Error: unknown organization"
                row("ORGANIZATION_NAME") = arg("comname")
                row("ZIP") = arg("zip")
                row("ADDRESS1") = arg("addr1")
                row("ADDRESS2") = arg("addr2")
                row("ADDRESS3") = arg("addr3")
                Return Save()
            Case "GetLicence", "GetClientServer", "SetClientServer", "GetDemoInfo"
                Return New DataSet("Error")
            Case "SetLicence", "CompanyCreate"
                Return Refused

            ' File store
            Case "SaveFileToOrg"
                Directory.CreateDirectory(Path.Combine(ChunkFolder, Path.GetFileName(arg("com"))))
                File.WriteAllBytes(Chunk(arg("com"), arg("fname")), Convert.FromBase64String(arg("docbinaryarray")))
                Return ""
            Case "GetFileFromOrg"
                Return File.ReadAllBytes(Chunk(arg("com"), arg("fname")))
            Case "DeleteFileFromOrg"
                For i As Integer = 0 To CInt(arg("no")) - 1
                    File.Delete(Chunk(arg("com"), arg("fname") & i))
                Next
                Return ""

            ' Organization server: registration and login
            Case "ExUserAdd"
                Dim account As DataRow = FindAccount(org, arg("unam"))
                If account Is Nothing OrElse account("PASSWORD") <> arg("pw") Then Return "1"
                If Find("T_TERMINAL", Function(r) r("ORG_ID") = org AndAlso r("MAC") = arg("mac")) Is Nothing Then
                    If FindAll("T_TERMINAL", Function(r) r("ORG_ID") = org).Count >= CInt(Find("Comp", Function(r) r("ORG_ID") = org)("USER_NO")) Then Return "2"
                    Data.Tables("T_TERMINAL").Rows.Add(org, arg("mac"), arg("pc"), arg("unam"))
                    Save()
                End If
                Return account("NAME")
            Case "ExUserLogin"
                Dim account As DataRow = FindAccount(org, arg("unam"))
                If account Is Nothing OrElse account("PASSWORD") <> arg("upw") Then Return New DataSet("Error")
                s.Org = org
                s.User = account("USER_ID")
                Dim comp As DataRow = Find("Comp", Function(r) r("ORG_ID") = org)
                Dim ds As New DataSet("Login")
                ds.Tables.Add("T_USER").Columns.AddRange({New DataColumn("USER_ID"), New DataColumn("NAME"), New DataColumn("ROLE"), New DataColumn("DISK_NO"), New DataColumn("START_DATE"), New DataColumn("FILE_SERVER")})
                ds.Tables("T_USER").Rows.Add(account("USER_ID"), account("NAME"), account("ROLE"), comp("DISK_NO"), comp("START_DATE"), BaseUrl & comp("CONTROL_URL"))
                Return ds
            Case "ExUserLogout"
                s.User = Nothing
                Return ""
            Case "GetSession"
                Return If(s.User Is Nothing, "Error: the session is not logged in", "")
        End Select

        ' Organization server: the calls of a logged-in session
        If s.User Is Nothing Then Throw New Exception("Error: the session is not logged in")
        org = s.Org
        Dim user As DataRow = FindAccount(org, s.User)
        If user Is Nothing Then Throw New Exception("Error: the account was deleted")
        Dim now As String = DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss")

        Select Case method
            Case "GetFileData"
                Dim ds As New DataSet("FileData")
                ds.Tables.Add(Copy("T_PROJECT", FindAll("T_PROJECT", Function(r) r("ORG_ID") = org), "ORG_ID"))
                Dim dirs As List(Of DataRow) = FindAll("T_DIRECTORY", Function(r) r("ORG_ID") = org)
                ds.Tables.Add(Copy("T_DIRECTORY", dirs, "ORG_ID"))
                Dim mine As DataTable = Copy("T_DIRECTORY", dirs.FindAll(Function(d) IsMember(org, d("DIR_ID"), s.User)), "ORG_ID")
                mine.TableName = "T_DIR_USER"
                mine.Columns.Add("USER_ID")
                For Each r As DataRow In mine.Rows
                    r("USER_ID") = s.User
                Next
                ds.Tables.Add(mine)
                Dim files As List(Of DataRow) = FindAll("T_DIR_FILE", Function(r) r("ORG_ID") = org AndAlso r("DELETED") <> "1")
                ds.Tables.Add(Copy("T_DIR_FILE", files, "ORG_ID", "DELETED"))
                Dim total As Long = 0
                For Each r As DataRow In files
                    total += CLng(r("FILE_LENGTH"))
                Next
                ds.Tables.Add("FILELENGTH").Columns.Add("FILELENGTH")
                ds.Tables("FILELENGTH").Rows.Add(total.ToString)
                Return ds
            Case "SetFileData"
                Data.Tables("T_DIR_FILE").Rows.Add(org, arg("fid"), arg("did"), arg("fname"), arg("fleng"), arg("fno"), "", "", s.User, user("NAME"), now, "0")
                Return Save()
            Case "SetFileRead"
                Data.Tables("T_FILE_READ").Rows.Add(org, arg("fid"), s.User, arg("fleng"), now)
                Return Save()
            Case "DeleteFileData"
                row = Find("T_DIR_FILE", Function(r) r("ORG_ID") = org AndAlso r("FILE_ID") = arg("fid"))
                If row Is Nothing Then Return "Error: no such file"
                row("DELETED") = "1"
                Return Save()
            Case "SetFileInfo"
                row = Find("T_DIR_FILE", Function(r) r("ORG_ID") = org AndAlso r("FILE_ID") = arg("fid"))
                If row Is Nothing Then Return "Error: no such file"
                row("FILE_DESCRIPTION") = arg("desc")
                row("FILE_DETAIL") = arg("detail")
                Return Save()
            Case "SetProjectInfo"
                row = Find("T_PROJECT", Function(r) r("ORG_ID") = org AndAlso r("PROJECT_ID") = arg("pid"))
                If row Is Nothing Then Return "Error: no such project"
                row("PROJECT_DESCRIPTION") = arg("desc")
                row("PROJECT_DETAIL") = arg("detail")
                Return Save()
            Case "SetDirectory"
                ' pid is the parent directory; a top directory ("0") goes to the first project.
                Dim parent As DataRow = Find("T_DIRECTORY", Function(r) r("ORG_ID") = org AndAlso r("DIR_ID") = arg("pid"))
                Dim project As DataRow = Find("T_PROJECT", Function(r) r("ORG_ID") = org)
                If parent Is Nothing AndAlso (arg("pid") <> "0" OrElse project Is Nothing) Then Return "Error: no such parent directory"
                Dim newId As Integer = 1
                For Each r As DataRow In Data.Tables("T_DIRECTORY").Rows
                    newId = Math.Max(newId, CInt(r("DIR_ID")) + 1)
                Next
                Data.Tables("T_DIRECTORY").Rows.Add(org, newId.ToString, arg("pid"), If(parent Is Nothing, project, parent)("PROJECT_ID"), arg("dname"), arg("desc"), arg("detail"), user("NAME"), now)
                Data.Tables("T_MEMBER").Rows.Add(org, newId.ToString, s.User)
                Save()
                Return newId.ToString
            Case "SetDirectoryInfo"
                row = Find("T_DIRECTORY", Function(r) r("ORG_ID") = org AndAlso r("DIR_ID") = arg("did"))
                If row Is Nothing Then Return "Error: no such directory"
                row("DIR_NAME") = arg("dname")
                row("DIR_DESCRIPTION") = arg("desc")
                row("DIR_DETAIL") = arg("detail")
                Return Save()
            Case "GetDirAccount"
                Dim ds As New DataSet("DirAccount")
                Dim t As DataTable = Copy("T_ACCOUNT", FindAll("T_ACCOUNT", Function(r) r("ORG_ID") = org), "ORG_ID", "PASSWORD", "ROLE")
                t.TableName = "T_DIR_ACCOUNT"
                t.Columns.Add("flg")
                For Each r As DataRow In t.Rows
                    r("flg") = If(IsMember(org, arg("did"), r("USER_ID")), "1", "0")
                Next
                ds.Tables.Add(t)
                Return ds
            Case "SetDirAccount"
                Dim ds As New DataSet
                Using reader As New XmlNodeReader(args("dt"))
                    reader.MoveToContent()
                    CType(ds, IXmlSerializable).ReadXml(reader)
                End Using
                For Each r As DataRow In ds.Tables("T_DIR_ACCOUNT").Rows
                    For Each m As DataRow In FindAll("T_MEMBER", Function(x) x("ORG_ID") = org AndAlso x("DIR_ID") = arg("did") AndAlso x("USER_ID") = r("USER_ID"))
                        m.Delete()
                    Next
                    If r("flg") = "1" Then Data.Tables("T_MEMBER").Rows.Add(org, arg("did"), r("USER_ID"))
                Next
                Return Save()
            Case "SetAccount"
                If arg("uname") = "" Then Return "Error: no user ID"
                If FindAccount(org, arg("uname")) IsNot Nothing Then Return "Error: the user ID is taken"
                Data.Tables("T_ACCOUNT").Rows.Add(org, arg("uname"), MDString(arg("pw")), Trim(arg("n1") & " " & arg("n2")), arg("role"))
                Return Save()
            Case "DelAccount"
                row = FindAccount(org, arg("uid"))
                If row Is Nothing Then Return "Error: no such user"
                For Each m As DataRow In FindAll("T_MEMBER", Function(x) x("ORG_ID") = org AndAlso x("USER_ID") = arg("uid"))
                    m.Delete()
                Next
                row.Delete()
                Return Save()
        End Select
        Throw New Exception("Error: the stand-in server does not serve " & method)
    End Function

    Private Function FindAccount(ByVal org As String, ByVal userId As String) As DataRow
        Return Find("T_ACCOUNT", Function(r) r("ORG_ID") = org AndAlso r("USER_ID") = userId)
    End Function

    Private Function IsMember(ByVal org As String, ByVal dirId As String, ByVal userId As String) As Boolean
        Return Find("T_MEMBER", Function(r) r("ORG_ID") = org AndAlso r("DIR_ID") = dirId AndAlso r("USER_ID") = userId) IsNot Nothing
    End Function

    Private Function FindAll(ByVal table As String, ByVal match As Func(Of DataRow, Boolean)) As List(Of DataRow)
        Dim found As New List(Of DataRow)
        For Each r As DataRow In Data.Tables(table).Rows
            If r.RowState <> DataRowState.Deleted AndAlso match(r) Then found.Add(r)
        Next
        Return found
    End Function

    Private Function Find(ByVal table As String, ByVal match As Func(Of DataRow, Boolean)) As DataRow
        Dim found As List(Of DataRow) = FindAll(table, match)
        Return If(found.Count = 0, Nothing, found(0))
    End Function

    ''' <summary>
    ''' The rows as a table of the same name for an answer, without the columns left out.
    ''' </summary>
    Private Function Copy(ByVal name As String, ByVal rows As List(Of DataRow), ByVal ParamArray leftOut() As String) As DataTable
        Dim t As DataTable = Data.Tables(name).Clone()
        For Each col As String In leftOut
            t.Columns.Remove(col)
        Next
        For Each r As DataRow In rows
            Dim nr As DataRow = t.NewRow()
            For Each c As DataColumn In t.Columns
                nr(c) = r(c.ColumnName)
            Next
            t.Rows.Add(nr)
        Next
        Return t
    End Function

    Private Function Chunk(ByVal org As String, ByVal name As String) As String
        Return Path.Combine(ChunkFolder, Path.GetFileName(org), Path.GetFileName(name))
    End Function

    Private Function Save() As String
        Data.AcceptChanges()
        Data.WriteXml(DataFile)
        Return ""
    End Function

    ''' <summary>
    ''' The password form the program sends: MD5 of the text as lowercase hex.
    ''' </summary>
    Private Function MDString(ByVal text As String) As String
        Return BitConverter.ToString(MD5.Create().ComputeHash(Encoding.ASCII.GetBytes(text))).Replace("-", "").ToLower()
    End Function

End Module
