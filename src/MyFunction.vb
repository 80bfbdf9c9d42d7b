Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Module MyFunction
    ''' <summary>
    ''' AESEncrypt and AESDecrypt overwrite this shared instance's Key and Mode on every call. In
    ''' ECB mode no IV is used, so equal 16-byte plaintext blocks under one key give equal
    ''' ciphertext blocks.
    ''' </summary>
    Public AES As New AesCryptoServiceProvider()
    Public MD5 As New MD5CryptoServiceProvider
    ''' <summary>
    ''' Its Key and IV are set only by SetTripleDesKey, so Stringto3DES and DEStoString use whatever
    ''' key was set last.
    ''' </summary>
    Private TripleDes As New TripleDESCryptoServiceProvider()
    Sub SetTripleDesKey(ByVal key As String)
        TripleDes.Key = TruncateHash(key, TripleDes.KeySize \ 8)
        ' The IV comes from a fixed input, so the same key and plaintext always give the same
        ' Base64 output.
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
    End Sub
   Function BinaryEn(ByVal inPuttext As String) 'Method for adding the enryption
        Dim b As Byte
        Dim sBuilder As New StringBuilder()
        ' ASCII encoding yields one byte per character, and characters outside 0-127 become '?'
        ' (63).
        Dim data As Byte() = ASCIIEncoding.ASCII.GetBytes(inPuttext)
        For Each b In data
            ' Each byte becomes 8 bits, zero-padded on the left, so "A" (65) gives "01000001".
            sBuilder.Append(Convert.ToString(b, 2).PadLeft(8, "0"c))
            sBuilder.Append(" ")
        Next
        ' This drops the trailing space; an empty input would make the length -1 and throw, but
        ' the form never passes empty text.
        Return sBuilder.ToString.Substring(0, sBuilder.ToString.Length - 1)
    End Function
   Function BinaryDe(ByVal inPuttext As String) 'Method for adding the deryption
        ' Only 0 and 1 survive, so any separators work, and integer division drops a trailing
        ' group shorter than 8: "01000001 0100" has 12 digits, giving one byte, "A".
        Dim digits As String = Text.RegularExpressions.Regex.Replace(inPuttext, "[^01]", "")
        Dim Bytes As Byte() = New Byte(digits.Length \ 8 - 1) {}
        For i As Integer = 0 To Bytes.Length - 1
            Bytes(i) = Convert.ToByte(digits.Substring(i * 8, 8), 2)
        Next
        Return ASCIIEncoding.ASCII.GetString(Bytes)
    End Function
    Function StringToMD5(ByVal Content As String)
        Dim MD5 As New MD5CryptoServiceProvider()
        Dim ByteSourceText As Byte() = ASCIIEncoding.ASCII.GetBytes(Content)
        Dim ByteHash As Byte() = MD5.ComputeHash(ByteSourceText)
        Dim FinalMd5 As String = Nothing
        For Each _byte As Byte In ByteHash
            ' Appending to Nothing acts like appending to an empty string, giving 32 lowercase hex
            ' characters for the 16-byte hash.
            FinalMd5 &= _byte.ToString("x2")
        Next
        Return FinalMd5
    End Function
    Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim sha1 As New SHA1CryptoServiceProvider()
        Dim keyBytes As Byte() = System.Text.Encoding.Unicode.GetBytes(key)
        Dim hash As Byte() = sha1.ComputeHash(keyBytes)
        ' SHA-1 yields 20 bytes; ReDim Preserve cuts them to length, or pads with zero bytes when
        ' length is larger.
        ReDim Preserve hash(length - 1)
        Return hash
    End Function
    Function Stringto3DES(ByVal plaintext As String) As String
        Dim plainbytes As Byte() = System.Text.Encoding.Unicode.GetBytes(plaintext)
        Dim ms As New MemoryStream()
        Dim encstream As New CryptoStream(ms, TripleDes.CreateEncryptor(), CryptoStreamMode.Write)
        encstream.Write(plainbytes, 0, plainbytes.Length)
        ' FlushFinalBlock writes the padded last block; without it, ms.ToArray would miss that
        ' block.
        encstream.FlushFinalBlock()
        Return Convert.ToBase64String(ms.ToArray())
    End Function
    Function DEStoString(ByVal encryptedtext As String) As String

        ' The input must be Base64 produced by Stringto3DES under the same key, or this line or
        ' the final flush can throw.
        Dim encryptedbytes As Byte() = Convert.FromBase64String(encryptedtext)
        Dim ms As New MemoryStream()
        Dim decstream As New CryptoStream(ms, TripleDes.CreateDecryptor(), CryptoStreamMode.Write)

        decstream.Write(encryptedbytes, 0, encryptedbytes.Length)
        decstream.FlushFinalBlock()
        Return System.Text.Encoding.Unicode.GetString(ms.ToArray())
    End Function
    Function MD5Hash(ByVal value As String) As Byte()
        ' The 16-byte MD5 digest becomes a 128-bit AES key.
        Return MD5.ComputeHash(Encoding.ASCII.GetBytes(value))
    End Function
    Function AESEncrypt(ByVal stringToEncrypt As String, ByVal key As String) As String
        AES.Key = MD5Hash(key)
        AES.Mode = System.Security.Cryptography.CipherMode.ECB
        Dim AESEncrypter As System.Security.Cryptography.ICryptoTransform = AES.CreateEncryptor
        Dim Buffer As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(stringToEncrypt)
        Return Convert.ToBase64String(AESEncrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    Function AESDecrypt(ByVal encryptedString As String, ByVal key As String) As String
        Try
            AES.Key = MD5Hash(key)
            AES.Mode = System.Security.Cryptography.CipherMode.ECB
            Dim AESDecrypter As System.Security.Cryptography.ICryptoTransform = AES.CreateDecryptor
            Dim Buffer As Byte() = Convert.FromBase64String(encryptedString)
            Return System.Text.ASCIIEncoding.ASCII.GetString(AESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Catch ex As Exception
            ' Any failure returns this fixed text instead of throwing, so the form's Catch never
            ' sees AES errors.
            Return "DECRYPTION ERROR"
        End Try
    End Function

End Module
