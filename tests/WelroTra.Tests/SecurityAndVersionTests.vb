Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports WelroTra.PRIRELOR
Imports Xunit

' cls_TripleDes with the settings key (the login packet, call saves and call transfers), and
' the version TPop reads from ver.dat and checks against the server's "min*current".
Public Class TripleDesTests

    ''' <summary>
    ''' The 96-digit settings key is 32 three-digit bytes: 24 key bytes then 8 IV bytes. The
    ''' stand-in server decrypts with plain TripleDES (CBC, PKCS7) on those bytes, so the two must
    ''' agree, and Decrypt_B64 must undo Encrypt_B64.
    ''' </summary>
    <Fact>
    Public Sub Settings_key_is_read_as_24_key_and_8_iv_bytes_and_round_trips()
        Dim key As String = CStr(Settings()("TripleDES_Key"))
        Assert.Equal(96, key.Length)
        Dim des As New cls_TripleDes(key)
        Dim text As String = "1234aTq[sTPOP-APPaTq[suser aTq[spässwordaTq[s"
        Dim sealed As String = des.Encrypt_B64(text)

        Dim k(23) As Byte, iv(7) As Byte
        For i = 0 To 23 : k(i) = CByte(key.Substring(i * 3, 3)) : Next
        For i = 0 To 7 : iv(i) = CByte(key.Substring(72 + i * 3, 3)) : Next
        Using plain = TripleDES.Create(), dec = plain.CreateDecryptor(k, iv)
            Dim bytes = Convert.FromBase64String(sealed)
            Assert.Equal(text, Encoding.UTF8.GetString(dec.TransformFinalBlock(bytes, 0, bytes.Length)))
        End Using
        Assert.Equal(text, des.Decrypt_B64(sealed))
        Assert.Equal(text, des.Decrypt(des.Encrypt(text)))
    End Sub

    ''' <summary>A key that is not 96 digits (the redacted placeholder) fails at once instead of encrypting with a wrong key.</summary>
    <Fact>
    Public Sub Placeholder_key_is_refused()
        Assert.ThrowsAny(Of Exception)(Function() New cls_TripleDes("TRIPLEDES_KEY_PLACEHOLDER"))
    End Sub
End Class

Public Class VersionTests
    Implements IDisposable
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "tpop-ver-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
    Private ReadOnly oldInstall As String = Paths.Install

    Public Sub New()
        Directory.CreateDirectory(folder)
        Paths.Install = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Paths.Install = oldInstall
        Directory.Delete(folder, True)
    End Sub

    Private Sub Setup_Version(verDat As String)
        File.WriteAllText(folder & "ver.dat", verDat)
        Friend_Call("WelroTra.PRIRELOR.Versioning", "Setup_Version")
    End Sub

    ''' <summary>ver.dat holds "a.b.c*minor"; the login sends Current_Version and the minor as a letter (1 = a).</summary>
    <Fact>
    Public Sub Setup_Version_reads_version_and_minor_letter_from_ver_dat()
        Setup_Version("3.12.5*7")
        Assert.Equal("3.12.5", Versioning.Current_Version)
        Assert.Equal(7, Versioning.Minor_Version)
        Assert.Equal("g", Versioning.Current_Version_Varient)
        Setup_Version("1.0.0*0")
        Assert.Equal("1.0.0", Versioning.Current_Version)
        Assert.Equal("", Versioning.Current_Version_Varient)
    End Sub

    ''' <summary>
    ''' The server answers "min*current" (3.12.5 minor 7 is 3120507). The sign-in refuses on 2
    ''' ("no longer supported"), warns on 3 ("newer version available") and goes on with 1.
    ''' </summary>
    <Theory>
    <InlineData("3120507*3120507", 1)>
    <InlineData("3000000*3120600", 3)>
    <InlineData("3120600*3120600", 2)>
    Public Sub Check_Version_compares_local_version_with_servers_minimum_and_current(reply As String, expected As Integer)
        Setup_Version("3.12.5*7")
        Assert.Equal(expected, Core.Check_Version(reply))
    End Sub
End Class
