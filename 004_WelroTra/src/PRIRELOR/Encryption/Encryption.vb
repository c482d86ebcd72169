Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace PRIRELOR.Encryption

    Public Class CKeys

        ''' <summary>
        ''' Public and unchecked; Display and Display_ToString throw when this is left Nothing, as
        ''' the parameterless constructor leaves it.
        ''' </summary>
        Public bKey() As Byte
        Public bIV() As Byte

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the caller's arrays as given, with no length check, so later changes to those
        ''' arrays show through this object.
        ''' </summary>
        Public Sub New(ByVal Key() As Byte, ByVal IV() As Byte)
            bKey = Key
            bIV = IV
        End Sub

        ''' <summary>
        ''' Expects at least 48 comma-separated decimal values from 0 to 255. The first 32 become
        ''' the key and values 32 to 47 become the IV; extra values are ignored. Fewer values raise
        ''' an index error, and a value above 255 makes CByte throw. Example: "1,2,...,48" gives
        ''' bKey = 1..32 and bIV = 33..48.
        ''' </summary>
        Public Sub New(ByVal key_data As String)
            Dim sParts() As String = key_data.Split(","c)
            bKey = New Byte(31) {}
            bIV = New Byte(15) {}
            Dim iIV As Integer
            For i As Integer = 0 To 31
                bKey(i) = CByte(sParts(i))
            Next
            ' iIV counts IV slots from 0 while the source index runs from 32.
            iIV = 0
            For i As Integer = 32 To 47
                bIV(iIV) = CByte(sParts(i))
                iIV += 1
            Next
        End Sub

        ''' <summary>
        ''' Renders the pair as two VB array declarations on separate lines. Example: key {1,2} and
        ''' IV {3} give "Dim bKey() As Byte = {1,2}" and "Dim bIV() As Byte = {3}".
        ''' </summary>
        Public Function Display() As String
            Dim s As String = "Dim bKey() As Byte = {"
            For Each b As Byte In bKey
                s = s & b & ","
            Next
            ' Drops the trailing comma left by the loop; for an empty array it cuts the opening
            ' brace instead.
            s = s.Substring(0, s.Length - 1) & "}"
            s &= vbCrLf
            s &= "Dim bIV() As Byte = {"
            For Each b As Byte In bIV
                s = s & b & ","
            Next
            s = s.Substring(0, s.Length - 1) & "}"
            Return s.Trim
        End Function

        ''' <summary>
        ''' Produces the 48-value text that the string constructor reads back, with each byte padded
        ''' to three digits. Example: key {1,255} and IV {7} give "001,255,007".
        ''' </summary>
        Public Function Display_ToString() As String
            Dim s As String = ""
            For Each b As Byte In bKey
                s = s & b.ToString("000") & ","
            Next
            For Each b As Byte In bIV
                s = s & b.ToString("000") & ","
            Next
            ' Removes only the final comma, so the key run and the IV run are joined by a single
            ' comma.
            s = s.Substring(0, s.Length - 1)
            Return s.Trim
        End Function

    End Class

    Public Class Misc

        ''' <summary>
        ''' Rnd() is in [0,1), so Int(Rnd()*26) is 0 to 25, and adding 65 gives the codes of "A" to
        ''' "Z". Randomize reseeds from the system timer on each call. A length of zero or below
        ''' returns an empty string.
        ''' </summary>
        Public Shared Function Generate_Fluff(ByVal iLength As Integer) As String
            Randomize()
            Dim s As String = ""
            For i As Integer = 1 To iLength
                s &= Chr(CInt(Int(Rnd() * 26)) + 65)
            Next
            Return s
        End Function

        ''' <summary>
        ''' Fills a new array of size bytes from the platform's cryptographic generator; size 0
        ''' gives an empty array.
        ''' </summary>
        Public Shared Function Get_Random_Bytes(ByVal size As Integer) As Byte()
            Dim bytes(size - 1) As Byte
            Using rng As New RNGCryptoServiceProvider()
                rng.GetBytes(bytes)
            End Using
            Return bytes
        End Function

        ''' <summary>
        ''' Both strings use the three-digits-per-byte form that Convert_Key reads; a string with
        ''' the wrong length leaves that field Nothing.
        ''' </summary>
        Public Shared Function Adjust_Keys(ByVal key_32bit As String, ByVal iv_16bit As String) As CKeys
            Return New CKeys With {.bKey = Convert_Key(key_32bit), .bIV = Convert_Key(iv_16bit)}
        End Function

        ''' <summary>
        ''' Reads fixed-width decimal groups, turning each three characters into one byte, so
        ''' "001255010" gives {1,255,10}. Nothing, or a length not divisible by 3, returns Nothing.
        ''' An empty string passes the check and yields an empty array. A group outside 0 to 255
        ''' makes Byte.Parse throw.
        ''' </summary>
        Public Shared Function Convert_Key(ByVal key As String) As Byte()
            If IsNothing(key) Then
                Return Nothing
            ElseIf key.Length Mod 3 <> 0 Then
                Return Nothing
            Else
                Dim i As Integer = 0
                ' key.Length / 3 is floating division, exact here because the length is a multiple
                ' of 3.
                Dim bytes(CInt(key.Length / 3 - 1)) As Byte
                Do While i <> key.Length / 3
                    bytes(i) = Byte.Parse(key.Substring(i * 3, 3))
                    i += 1
                Loop
                Return bytes
            End If
        End Function

        ''' <summary>
        ''' Derives size bytes from password and the UTF-8 bytes of salt with Rfc2898DeriveBytes
        ''' (PBKDF2, 100000 iterations, HMAC-SHA1 for this overload). The same inputs always give
        ''' the same bytes. Any exception, such as a salt shorter than 8 bytes, returns Nothing.
        ''' </summary>
        Public Shared Function Get_Key(ByVal password As String, ByVal size As Integer, ByVal salt As String) As Byte()
            Try
                Using derive As New Rfc2898DeriveBytes(password, Encoding.UTF8.GetBytes(salt), 100000)
                    Return derive.GetBytes(size)
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the 64-byte SHA-512 digest of the UTF-8 encoding of s.
        ''' </summary>
        Public Shared Function Hash_This(ByVal s As String) As Byte()
            Dim data() As Byte = Encoding.UTF8.GetBytes(s)
            Dim sha As New SHA512Managed()
            Dim hash() As Byte = sha.ComputeHash(data)
            sha.Dispose()
            Return hash
        End Function

        ''' <summary>
        ''' Allocates len bytes set to zero. Each loop pass then stores sByte_ of the piece that Cut
        ''' takes from s at a comma, and the loop ends only when s is empty. Slots past the last
        ''' filled one stay zero.
        ''' </summary>
        Public Shared Function Byte_Decompile(ByVal s As String, ByVal len As Integer) As Byte()
            Dim bytes(len - 1) As Byte
            Dim i As Integer
            For i = 0 To len - 1
                bytes(i) = 0
            Next
            i = 0
            Do While String.IsNullOrEmpty(s) = False
                bytes(i) = sByte_(Cut(s, ","))
                i += 1
            Loop
            Return bytes
        End Function

        ''' <summary>
        ''' Writes each byte in decimal followed by a comma, so {1,20,255} gives "1,20,255," with a
        ''' trailing comma, and an empty array gives "".
        ''' </summary>
        Public Shared Function Byte_Compile(ByVal b() As Byte) As String
            Dim i As Integer
            Dim s As String = ""
            For i = 0 To b.Length - 1
                s = s & b(i) & ","
            Next
            Return s
        End Function

        ''' <summary>
        ''' Streams the file at targetPath through SHA-512 and returns the 64-byte digest; any
        ''' failure, such as a missing or locked file, returns Nothing.
        ''' </summary>
        Public Shared Function Hash_File(ByVal targetPath As String) As Byte()
            Try
                Dim sha As New SHA512Managed()
                Dim fs As New FileStream(targetPath, FileMode.Open, FileAccess.Read)
                Dim hash() As Byte = sha.ComputeHash(fs)
                fs.Close()
                fs.Dispose()
                sha.Dispose()
                Return hash
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Joins every byte as three zero-padded digits with no separator. Example: {1,255} gives
        ''' "001255", and a SHA-512 digest becomes 192 characters.
        ''' </summary>
        Public Shared Function Hash_toString(ByVal hash() As Byte) As String
            Dim s As String = ""
            For Each b As Byte In hash
                s &= b.ToString("000")
            Next
            Return s
        End Function

    End Class

    ''' <summary>
    ''' Triple DES with a 24-byte key and an 8-byte IV under the provider's default CBC mode and
    ''' PKCS7 padding. Each call creates a fresh encryptor or decryptor from the stored key and IV,
    ''' so calls share no transform state.
    ''' </summary>
    Public Class TripleDes

        Private m_des As TripleDESCryptoServiceProvider
        Private m_utf8 As UTF8Encoding
        Private m_key() As Byte
        Private m_iv() As Byte

        ''' <summary>
        ''' Parses a fixed 96-digit literal with the same layout as the string constructor: 24
        ''' three-digit key bytes, then 8 IV bytes.
        ''' </summary>
        Public Sub New()
            m_des = New TripleDESCryptoServiceProvider()
            m_utf8 = New UTF8Encoding()
            Dim s As String = "000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
            m_key = New Byte(23) {}
            m_iv = New Byte(7) {}
            m_key(0) = CByte(s.Substring(0, 3))
            m_key(1) = CByte(s.Substring(3, 3))
            m_key(2) = CByte(s.Substring(6, 3))
            m_key(3) = CByte(s.Substring(9, 3))
            m_key(4) = CByte(s.Substring(12, 3))
            m_key(5) = CByte(s.Substring(15, 3))
            m_key(6) = CByte(s.Substring(18, 3))
            m_key(7) = CByte(s.Substring(21, 3))
            m_key(8) = CByte(s.Substring(24, 3))
            m_key(9) = CByte(s.Substring(27, 3))
            m_key(10) = CByte(s.Substring(30, 3))
            m_key(11) = CByte(s.Substring(33, 3))
            m_key(12) = CByte(s.Substring(36, 3))
            m_key(13) = CByte(s.Substring(39, 3))
            m_key(14) = CByte(s.Substring(42, 3))
            m_key(15) = CByte(s.Substring(45, 3))
            m_key(16) = CByte(s.Substring(48, 3))
            m_key(17) = CByte(s.Substring(51, 3))
            m_key(18) = CByte(s.Substring(54, 3))
            m_key(19) = CByte(s.Substring(57, 3))
            m_key(20) = CByte(s.Substring(60, 3))
            m_key(21) = CByte(s.Substring(63, 3))
            m_key(22) = CByte(s.Substring(66, 3))
            m_key(23) = CByte(s.Substring(69, 3))
            m_iv(0) = CByte(s.Substring(72, 3))
            m_iv(1) = CByte(s.Substring(75, 3))
            m_iv(2) = CByte(s.Substring(78, 3))
            m_iv(3) = CByte(s.Substring(81, 3))
            m_iv(4) = CByte(s.Substring(84, 3))
            m_iv(5) = CByte(s.Substring(87, 3))
            m_iv(6) = CByte(s.Substring(90, 3))
            m_iv(7) = CByte(s.Substring(93, 3))
        End Sub

        ''' <summary>
        ''' key32bit must hold at least 96 digits. Characters 0 to 71 give the 24 key bytes, three
        ''' at a time, and characters 72 to 95 give the 8 IV bytes; "001002..." sets m_key(0)=1 and
        ''' m_key(1)=2. A shorter string makes Substring throw, and a group above 255 makes CByte
        ''' throw.
        ''' </summary>
        Public Sub New(ByVal key32bit As String)
            m_des = New TripleDESCryptoServiceProvider()
            m_utf8 = New UTF8Encoding()
            Dim s As String = key32bit
            m_key = New Byte(23) {}
            m_iv = New Byte(7) {}
            m_key(0) = CByte(s.Substring(0, 3))
            m_key(1) = CByte(s.Substring(3, 3))
            m_key(2) = CByte(s.Substring(6, 3))
            m_key(3) = CByte(s.Substring(9, 3))
            m_key(4) = CByte(s.Substring(12, 3))
            m_key(5) = CByte(s.Substring(15, 3))
            m_key(6) = CByte(s.Substring(18, 3))
            m_key(7) = CByte(s.Substring(21, 3))
            m_key(8) = CByte(s.Substring(24, 3))
            m_key(9) = CByte(s.Substring(27, 3))
            m_key(10) = CByte(s.Substring(30, 3))
            m_key(11) = CByte(s.Substring(33, 3))
            m_key(12) = CByte(s.Substring(36, 3))
            m_key(13) = CByte(s.Substring(39, 3))
            m_key(14) = CByte(s.Substring(42, 3))
            m_key(15) = CByte(s.Substring(45, 3))
            m_key(16) = CByte(s.Substring(48, 3))
            m_key(17) = CByte(s.Substring(51, 3))
            m_key(18) = CByte(s.Substring(54, 3))
            m_key(19) = CByte(s.Substring(57, 3))
            m_key(20) = CByte(s.Substring(60, 3))
            m_key(21) = CByte(s.Substring(63, 3))
            m_key(22) = CByte(s.Substring(66, 3))
            m_key(23) = CByte(s.Substring(69, 3))
            m_iv(0) = CByte(s.Substring(72, 3))
            m_iv(1) = CByte(s.Substring(75, 3))
            m_iv(2) = CByte(s.Substring(78, 3))
            m_iv(3) = CByte(s.Substring(81, 3))
            m_iv(4) = CByte(s.Substring(84, 3))
            m_iv(5) = CByte(s.Substring(87, 3))
            m_iv(6) = CByte(s.Substring(90, 3))
            m_iv(7) = CByte(s.Substring(93, 3))
        End Sub

        ''' <summary>
        ''' Lengths are not checked here, so a wrong-sized key or IV fails only when Encrypt or
        ''' Decrypt creates the transform.
        ''' </summary>
        Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
            m_des = New TripleDESCryptoServiceProvider()
            m_utf8 = New UTF8Encoding()
            m_key = key
            m_iv = iv
        End Sub

        ''' <summary>
        ''' PKCS7 padding rounds the output up to the next multiple of 8 bytes, always adding at
        ''' least one byte: 5 input bytes give 8, and 8 give 16.
        ''' </summary>
        Public Function Encrypt(ByVal input() As Byte) As Byte()
            Return Transform(input, m_des.CreateEncryptor(m_key, m_iv))
        End Function

        ''' <summary>
        ''' Input must be ciphertext made with the same key and IV; other data normally fails at
        ''' padding removal with a CryptographicException.
        ''' </summary>
        Public Function Decrypt(ByVal input() As Byte) As Byte()
            Return Transform(input, m_des.CreateDecryptor(m_key, m_iv))
        End Function

        ''' <summary>
        ''' Text is turned into UTF-8, encrypted, then Base64-encoded, which is the form
        ''' Decrypt(String) and Decrypt_B64 accept.
        ''' </summary>
        Public Function Encrypt(ByVal text As String) As String
            Dim input() As Byte = m_utf8.GetBytes(text)
            Return Convert.ToBase64String(Transform(input, m_des.CreateEncryptor(m_key, m_iv)))
        End Function

        ''' <summary>
        ''' Base64 decoding runs first, so non-Base64 text throws FormatException before any
        ''' decryption.
        ''' </summary>
        Public Function Decrypt(ByVal text As String) As String
            Dim input() As Byte = Convert.FromBase64String(text)
            Dim output() As Byte = Transform(input, m_des.CreateDecryptor(m_key, m_iv))
            Return m_utf8.GetString(output)
        End Function

        ''' <summary>
        ''' Gives the same result as Decrypt(String); ByRef has no effect because the argument is
        ''' never reassigned.
        ''' </summary>
        Public Function Decrypt_B64(ByRef base64data As String) As String
            Return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(base64data), m_des.CreateDecryptor(m_key, m_iv)))
        End Function

        Public Function Encrypt_B64(ByRef cleardata As String) As String
            Return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(cleardata), m_des.CreateEncryptor(m_key, m_iv)))
        End Function

        ''' <summary>
        ''' Writes the whole input through a write-mode CryptoStream into memory. FlushFinalBlock
        ''' must run before reading, or the last padded block is never emitted. Rewinding the memory
        ''' stream and reading its full length then returns every output byte.
        ''' </summary>
        Private Function Transform(ByVal input() As Byte, ByVal CryptoTransform As ICryptoTransform) As Byte()
            Dim memStream As New MemoryStream()
            Dim cryptStream As New CryptoStream(memStream, CryptoTransform, CryptoStreamMode.Write)
            cryptStream.Write(input, 0, input.Length)
            cryptStream.FlushFinalBlock()
            memStream.Position = 0
            ' The upper bound is Length - 1, so the array holds exactly Length bytes.
            Dim result(CInt(memStream.Length - 1)) As Byte
            memStream.Read(result, 0, result.Length)
            memStream.Close()
            cryptStream.Close()
            Return result
        End Function

    End Class

End Namespace
