Imports EXCEL必备工具箱
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Namespace Global.DesEncryption
''' <summary>
''' Encrypts text with DES and renders the ciphertext as lowercase hex, and reverses that process.
''' Both functions use the ASCII bytes of the second argument as both key and IV, so decryption
''' needs the same string that was used to encrypt. DecryptDES expects the hex that EncryptDES
''' produces.
''' </summary>
Module modDES
    Function EncryptDES(ByVal a As String, ByVal b As String) As String
        Dim des As DESCryptoServiceProvider
        Dim inputBytes As Byte()
        Dim ms As MemoryStream
        Dim sb As StringBuilder
        Dim oneByte As Byte
        Dim resultBytes As Byte()
        Dim index As Integer
        des = New DESCryptoServiceProvider()
        inputBytes = Encoding.Default.GetBytes(a)
        ' DES needs an 8-byte key, so setting Key throws unless b gives exactly 8 ASCII bytes.
        des.Key = Encoding.ASCII.GetBytes(b)
        des.IV = Encoding.ASCII.GetBytes(b)
        ms = New MemoryStream()
        Dim cryptoStream1 As New CryptoStream(ms, des.CreateEncryptor(), CryptoStreamMode.Write)
        cryptoStream1.Write(inputBytes, 0, inputBytes.Length)
        ' This writes the padded final block; without it the last block would be missing from ms.
        cryptoStream1.FlushFinalBlock()
        sb = New StringBuilder()
        resultBytes = ms.ToArray()
        index = 0
        While (index < resultBytes.Length)
            oneByte = resultBytes(index)
            ' Each byte becomes two lowercase hex digits, so 10 becomes "0a" and 8 cipher bytes
            ' give 16 characters.
            sb.AppendFormat("{0:x2}", oneByte)
            index = index + 1
        End While
        Return sb.ToString()
    End Function

    Function DecryptDES(ByVal a As String, ByVal b As String) As String
        Dim des As DESCryptoServiceProvider
        Dim inputBytes As Byte()
        Dim index As Integer
        Dim value As Integer
        Dim ms As MemoryStream
        des = New DESCryptoServiceProvider()
        ' This is the upper array index, so a 16-character hex string gives i = 7, which is 8
        ' bytes.
        Dim i As Integer = CInt(a.Length / 2 - 1)
        ReDim inputBytes(i)
        For index = 0 To i
            value = Convert.ToInt32(a.Substring(index * 2, 2), 16)
            inputBytes(index) = CByte(value)
        Next
        des.Key = Encoding.ASCII.GetBytes(b)
        des.IV = Encoding.ASCII.GetBytes(b)
        ms = New MemoryStream
        Dim cryptoStream1 As New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Write)
        cryptoStream1.Write(inputBytes, 0, inputBytes.Length)
        cryptoStream1.FlushFinalBlock()
        Return Encoding.Default.GetString(ms.ToArray())
    End Function

End Module
End Namespace
