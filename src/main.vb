Imports System.Security.Cryptography
Imports System.Text
Public Class main
    ''' <summary>
    ''' These fields pass data to and from the RSA routines: the handler sets TextToEncrypt or
    ''' TextToDecrypt, calls the routine, then reads encrypted or decrypted.
    ''' </summary>
    Dim textbytes As Byte()
    Dim encryptedtextbytes As Byte()
    Dim TextToDecrypt As String
    Dim TextToEncrypt As String
    Dim decrypted As String
    Dim encrypted As String
    Dim encoder As New UTF8Encoding()
    ''' <summary>
    ''' Both RSA routines build their provider from these parameters, so they share the same named
    ''' machine-level key container; decryption then uses the key pair that encryption stored.
    ''' </summary>
    Dim cp As New CspParameters()

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try 'using MachineKeyStore for the purpose of global access from any user
            cp.Flags = System.Security.Cryptography.CspProviderFlags.UseMachineKeyStore
            cp.KeyContainerName = "CryptKeyCon"
            ' The key box starts disabled and is enabled only after an AES conversion runs.
            bxKey.Enabled = False
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The selected text picks the conversion by substring match, with the first matching branch
    ''' winning. Empty input only writes a prompt into the input box and converts nothing.
    ''' </summary>
    Private Sub btChange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChange.SelectedIndexChanged
        If bxText.Text = "" Then
            bxText.Text = "Put Text In Here !"
        Else
            Try

                If btChange.Text.Contains("ASCII --> Binary") Then
                    bxCode.Text = BinaryEn(bxText.Text)
                ElseIf btChange.Text.Contains("Binary --> ASCII ") Then
                    bxCode.Text = BinaryDe(bxText.Text)
                ElseIf btChange.Text.Contains("ASCII --> RSA") Then
                    TextToEncrypt = bxText.Text
                    RSAencrypt()
                    bxCode.Text = encrypted
                ElseIf btChange.Text.Contains("RSA --> ASCII") Then
                    TextToDecrypt = bxText.Text
                    RSAdecrypt()
                    bxCode.Text = decrypted
                ElseIf btChange.Text.Contains("ASCII --> 3-DES") Then
                    ' The 3-DES key is re-derived from the key box on every conversion, so both
                    ' directions need the same key text.
                    SetTripleDesKey(bxKey.Text)
                    bxCode.Text = Stringto3DES(bxText.Text)
                ElseIf btChange.Text.Contains("3-DES --> ASCII") Then
                    SetTripleDesKey(bxKey.Text)
                    bxCode.Text = DEStoString(bxText.Text)
                ElseIf btChange.Text.Contains("ASCII --> MD5") Then
                    bxCode.Text = StringToMD5(bxText.Text)
                ElseIf btChange.Text.Contains("ASCII --> AES-64") Then
                    bxCode.Text = AESEncrypt(bxText.Text, bxKey.Text)
                    bxKey.Enabled = True
                ElseIf btChange.Text.Contains("AES-64 --> ASCII") Then
                    bxCode.Text = AESDecrypt(bxText.Text, bxKey.Text)
                    bxKey.Enabled = True
                End If
            Catch ex As Exception
                ' Any thrown error, such as bad Base64, a wrong 3-DES key or RSA input that is too
                ' long, appears in the output box instead of crashing.
                bxCode.Text = ex.Message
            End Try
        End If
    End Sub
#Region "RSA"
    Sub RSAencrypt()
        ' Create a new instance of the RSACryptoServiceProvider class 
        ' and automatically create a key-pair.
        Using RSAalg As New RSACryptoServiceProvider(cp)
            ' Get the bytes to be encrypted from the string.
            textbytes = encoder.GetBytes(TextToEncrypt)
            ' Encrypt the bytes.
            encryptedtextbytes = RSAalg.Encrypt(textbytes, True)
            ' Get a string from the encrypted bytes.
            encrypted = Convert.ToBase64String(encryptedtextbytes)
        End Using
    End Sub

    Sub RSAdecrypt()
        ' Decryption succeeds only for text encrypted with the key pair held in this same
        ' container.
        Using RSAalg As New RSACryptoServiceProvider(cp)
            ' Get the encrypted bytes from the string.
            encryptedtextbytes = Convert.FromBase64String(TextToDecrypt)
            ' Decrypt the bytes.
            textbytes = RSAalg.Decrypt(encryptedtextbytes, True)
            ' Get a string from the decrypted bytes.
            decrypted = encoder.GetString(textbytes)
        End Using
    End Sub
#End Region

    Private Sub PicLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLogo.Click
        ' The About form opens modeless, so the main form stays usable.
        My.Forms.AboutMe.Show()
    End Sub
End Class
