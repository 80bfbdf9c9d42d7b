Imports System.Windows.Forms
Imports En_De_Crypt
Imports Xunit

' Drives the form `main` as the program builds it: text in bxText, a pick in btChange, the result in bxCode.
Public Class MainFormTests

    Private Class Start
        Inherits En_De_Crypt.My.MyApplication
        ''' <summary>
        ''' Calling the protected OnCreateMainForm fills MainForm, so the test gets the same form
        ''' the program would build at startup.
        ''' </summary>
        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Private Shared Function Open() As main
        Dim f As New main()
        f.Show()
        Return f
    End Function

    Private Shared Function Pick(f As main, text As String, conversion As String, Optional key As String = "") As String
        ' Clearing the selection first makes choosing the same entry as the last call still a
        ' change of selection.
        f.btChange.SelectedIndex = -1
        f.bxText.Text = text
        f.bxKey.Text = key
        ' Entries are matched after Trim, so list items may carry padding spaces; First throws if
        ' no entry matches.
        f.btChange.SelectedItem = f.btChange.Items.Cast(Of String)().First(Function(i) i.Trim() = conversion)
        ' The result is read straight after the pick, so the conversion must be written during the
        ' selection change.
        Return f.bxCode.Text
    End Function

    <Fact>
    Public Sub StartOpensMain()
        Dim f = New Start().CreateMainForm()
        Assert.IsType(Of main)(f)
        Assert.Equal("En-De™ Crypt", f.Text)
    End Sub

    <Fact>
    Public Sub BinaryBothWays()
        Using f = Open()
            ' Each character becomes eight bits, joined by single spaces: 'H' is 72 (01001000) and
            ' 'i' is 105 (01101001).
            Assert.Equal("01001000 01101001", Pick(f, "Hi", "ASCII --> Binary"))
            Assert.Equal("Hi", Pick(f, "01001000 01101001", "Binary --> ASCII"))
        End Using
    End Sub

    <Fact>
    Public Sub RsaRoundTrip()
        Using f = Open()
            Dim code = Pick(f, "Meet at noon", "ASCII --> RSA")
            Assert.NotEqual("Meet at noon", code)
            Assert.Equal("Meet at noon", Pick(f, code, "RSA --> ASCII"))
            ' Text that is not valid Base64 must not come back unchanged.
            Assert.NotEqual("Meet at noon", Pick(f, "not base64 !", "RSA --> ASCII"))
        End Using
    End Sub

    <Fact>
    Public Sub Md5OfAbc()
        Using f = Open()
            ' This is the standard MD5 digest of "abc", in lowercase hex.
            Assert.Equal("900150983cd24fb0d6963f7d28e17f72", Pick(f, "abc", "ASCII --> MD5"))
        End Using
    End Sub

    <Fact>
    Public Sub AesNeedsTheSameKey()
        Using f = Open()
            Dim code = Pick(f, "Meet at noon", "ASCII --> AES-64", "secret")
            Assert.Equal("Meet at noon", Pick(f, code, "AES-64 --> ASCII", "secret"))
            ' A wrong key shows the literal text DECRYPTION ERROR rather than throwing.
            Assert.Equal("DECRYPTION ERROR", Pick(f, code, "AES-64 --> ASCII", "other"))
        End Using
    End Sub

    <Fact>
    Public Sub TripleDesUsesTheKey()
        Using f = Open()
            Dim code = Pick(f, "Meet at noon", "ASCII --> 3-DES", "secret")
            Assert.Equal("Meet at noon", Pick(f, code, "3-DES --> ASCII", "secret"))
            ' The same text under a different key must give a different code.
            Assert.NotEqual(code, Pick(f, "Meet at noon", "ASCII --> 3-DES", "other"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyTextAsksForText()
        Using f = Open()
            Pick(f, "", "ASCII --> MD5")
            ' Empty input is replaced in bxText by a prompt.
            Assert.Equal("Put Text In Here !", f.bxText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LogoOpensAbout()
        Using f = Open()
            ' OnClick is protected, so reflection raises the logo's Click without mouse input.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PicLogo, {EventArgs.Empty})
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(o) TypeOf o Is AboutMe AndAlso o.Visible)
        End Using
    End Sub
End Class
