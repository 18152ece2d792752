Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography

''' <summary>
''' What every form shares: the web service proxies, this terminal's registered organization, the
''' logged-in session and the project, directory and file chosen in FormWin.
''' </summary>
Public Module ModuleCommon
    ''' <summary>
    ''' Organization server; its CookieContainer carries the login's server session to later calls.
    ''' </summary>
    Public ws As New WsChild.WsCom With {.CookieContainer = New CookieContainer}
    Public wsr As New WsRoot.WsServer
    Public ExRoot As String = wsr.Url
    ''' <summary>
    ''' File store address, from the login's answer.
    ''' </summary>
    Public ExData As String = ""

    Public OrgID As String = ""
    Public OrgServer As String = ""
    Public OrganizationName As String = ""
    ''' <summary>
    ''' 1 once this terminal holds a registration; the trial is for the first registration only.
    ''' </summary>
    Public UserReg_f As Integer
    Public flgWebOffline As Boolean
    Public pc_name As String = My.Computer.Name
    Public mac_address As String = GetMacAddress()

    Public UserId As String = ""
    Public UserName As String = ""
    Public FlgAdmin As Boolean
    ''' <summary>
    ''' The organization's quota in MB.
    ''' </summary>
    Public iDiskNo As Integer
    ''' <summary>
    ''' Start of the licence period.
    ''' </summary>
    Public dtStart As Date

    Public ProjectId As String = ""
    Public DirectoryId As String = ""
    Public FileId As String = ""
    Public DtFile As DataSet

    ''' <summary>
    ''' Reads back the organization that FormUserReg and FormLoginHelp save, and points ws at it.
    ''' </summary>
    Public Sub ReadUserInfo()
        OrgID = GetSetting("FennoNex", "User", "OrgID", "")
        OrganizationName = ""
        OrgServer = ""
        If OrgID <> "" Then
            OrganizationName = GetSetting("FennoNex", OrgID, "OrgName", "")
            OrgServer = GetSetting("FennoNex", OrgID, "OrgServer", "")
        End If
        If OrgServer <> "" Then
            UserReg_f = 1
            ws.Url = OrgServer & "/Mxuser/WsCom.asmx"
        End If
    End Sub

    ''' <summary>
    ''' Encrypts one file chunk with the organization's key, so any terminal of it reads it back.
    ''' </summary>
    Public Function EncryptByte(ByVal data() As Byte) As Byte()
        Using cipher As Aes = ChunkCipher(), ms As New MemoryStream
            Using cs As New CryptoStream(ms, cipher.CreateEncryptor(), CryptoStreamMode.Write)
                cs.Write(data, 0, data.Length)
            End Using
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Decrypts one chunk written by EncryptByte; iSize is the chunk size in KB, read at one go.
    ''' </summary>
    Public Function DecryptByte(ByVal data() As Byte, ByVal iSize As Integer) As Byte()
        Using cipher As Aes = ChunkCipher(), ms As New MemoryStream
            Using cs As New CryptoStream(New MemoryStream(data), cipher.CreateDecryptor(), CryptoStreamMode.Read)
                cs.CopyTo(ms, iSize * 1024)
            End Using
            Return ms.ToArray
        End Using
    End Function

    Private Function ChunkCipher() As Aes
        Dim cipher As Aes = Aes.Create()
        cipher.Key = MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(OrgID))
        cipher.IV = cipher.Key
        Return cipher
    End Function

    Private Function GetMacAddress() As String
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso nic.GetPhysicalAddress().ToString <> "" Then
                Return nic.GetPhysicalAddress().ToString
            End If
        Next
        Return ""
    End Function

End Module
