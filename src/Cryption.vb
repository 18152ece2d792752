Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Security
Imports System.Security.Cryptography

''' <summary>
''' Provides MD5 hashing and DES string encryption helpers, all shared and stateless. MDString
''' returns a hex MD5 digest. EncryptString and DecryptString are a matching pair: both build the
''' DES key and IV from the same UTF-8 key bytes through ResizeBytesArray. Text therefore only
''' decrypts with the key string it was encrypted with, and ciphertext travels as Base64.
''' </summary>
Class Cryption

    Public Shared Function MDString(str) As String
        '-----MD5加密-----
        Dim Result() As Byte
        Dim Output As StringBuilder

        Dim md5 As New MD5CryptoServiceProvider

        '执行加密操作
        Result = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(str))

        Output = New StringBuilder()
        Dim b As Byte
        ' Each byte becomes two lowercase hex digits, so the 16-byte MD5 digest yields 32
        ' characters.
        For Each b In Result
            Output.Append(b.ToString("x2"))
        Next
        Return Output.ToString()

    End Function

    Public Shared Function EncryptString(ByVal str As String, ByVal key As String) As String
        Dim byKey() As Byte
        Dim inputByteArray() As Byte
        inputByteArray = Encoding.UTF8.GetBytes(str)
        Dim des As New DESCryptoServiceProvider
        byKey = System.Text.Encoding.UTF8.GetBytes(key)
        ' Key and IV both come from the same key bytes, sized to the provider's lengths.
        des.Key = ResizeBytesArray(byKey, des.Key.Length)
        des.IV = ResizeBytesArray(byKey, des.IV.Length)
        Dim ms As New MemoryStream
        Dim cst As CryptoStream
        cst = New CryptoStream(ms, des.CreateEncryptor(), CryptoStreamMode.Write)

        cst.Write(inputByteArray, 0, inputByteArray.Length)
        ' This writes the padded final block, so it must run before ms.ToArray or the output would
        ' lack its last block.
        cst.FlushFinalBlock()
        Dim ret() As Byte = ms.ToArray
        cst.Close()
        ms.Close()
        Return Convert.ToBase64String(ret)
    End Function

    Public Shared Function DecryptString(ByVal str As String, ByVal key As String) As String
        Dim inputByteArray() As Byte
        Dim byKey() As Byte
        Dim des As New DESCryptoServiceProvider
        byKey = System.Text.Encoding.UTF8.GetBytes(key)
        des.Key = ResizeBytesArray(byKey, des.Key.Length)
        des.IV = ResizeBytesArray(byKey, des.IV.Length)

        ' Input must be Base64 text as produced by EncryptString.
        inputByteArray = Convert.FromBase64String(str)
        Dim ms As New MemoryStream(inputByteArray)
        Dim cst As CryptoStream
        cst = New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Read)
        Dim sr As New StreamReader(cst, System.Text.Encoding.UTF8)
        Dim strResult As String = sr.ReadToEnd()
        sr.Close()
        cst.Close()
        ms.Close()
        Return strResult

    End Function

#Region "   (4)重新设定byte数组的大小   "
    ''' <summary>
    ''' Shorter input is zero-padded. Longer input is folded by XORing byte J into slot J mod
    ''' newSize. For example, 10 bytes into 8 gives slot 0 = bytes(0) Xor bytes(8) and slot 1 =
    ''' bytes(1) Xor bytes(9).
    ''' </summary>
    Private Shared Function ResizeBytesArray(ByVal bytes() As Byte, ByVal newSize As Integer) As Byte()
        Dim newBytes(newSize - 1) As Byte
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        If bytes.Length <= newSize Then
            For I = 0 To bytes.Length - 1
                newBytes(I) = bytes(I)
            Next
        Else
            K = 0
            For J = 0 To bytes.Length - 1
                newBytes(K) = newBytes(K) Xor bytes(J)
                K += 1
                If K >= newBytes.Length Then K = 0
            Next
        End If
        Return newBytes
    End Function
#End Region
End Class
