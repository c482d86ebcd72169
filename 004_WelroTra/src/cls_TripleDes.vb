Imports System.Security.Cryptography
Imports System.Text

Public Class cls_TripleDes

	Private m_des As New TripleDESCryptoServiceProvider
	Private m_utf8 As New UTF8Encoding
	Private m_key() As Byte
	Private m_iv() As Byte

	''' <summary>
	''' Uses the arrays as given. TripleDES needs a 16- or 24-byte key and an 8-byte IV, and this is
	''' checked only when an encryptor or decryptor is created.
	''' </summary>
	Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
		m_key = key
		m_iv = iv
	End Sub
	''' <summary>
	''' Reads 32 groups of three characters from the string. The first 24 become key bytes and the
	''' next 8 become IV bytes, so it needs at least 96 characters, and each group must convert to a
	''' number from 0 to 255 or the assignment throws.
	''' </summary>
	Public Sub New(key32bit As String)
		Dim sKey As String = key32bit
		ReDim m_key(23) : ReDim m_iv(7)
		m_key(0) = sKey.Substring(0, 3)
		m_key(1) = sKey.Substring(3, 3)
		m_key(2) = sKey.Substring(6, 3)
		m_key(3) = sKey.Substring(9, 3)
		m_key(4) = sKey.Substring(12, 3)
		m_key(5) = sKey.Substring(15, 3)
		m_key(6) = sKey.Substring(18, 3)
		m_key(7) = sKey.Substring(21, 3)
		m_key(8) = sKey.Substring(24, 3)
		m_key(9) = sKey.Substring(27, 3)
		m_key(10) = sKey.Substring(30, 3)
		m_key(11) = sKey.Substring(33, 3)
		m_key(12) = sKey.Substring(36, 3)
		m_key(13) = sKey.Substring(39, 3)
		m_key(14) = sKey.Substring(42, 3)
		m_key(15) = sKey.Substring(45, 3)
		m_key(16) = sKey.Substring(48, 3)
		m_key(17) = sKey.Substring(51, 3)
		m_key(18) = sKey.Substring(54, 3)
		m_key(19) = sKey.Substring(57, 3)
		m_key(20) = sKey.Substring(60, 3)
		m_key(21) = sKey.Substring(63, 3)
		m_key(22) = sKey.Substring(66, 3)
		m_key(23) = sKey.Substring(69, 3)
		m_iv(0) = sKey.Substring(72, 3)
		m_iv(1) = sKey.Substring(75, 3)
		m_iv(2) = sKey.Substring(78, 3)
		m_iv(3) = sKey.Substring(81, 3)
		m_iv(4) = sKey.Substring(84, 3)
		m_iv(5) = sKey.Substring(87, 3)
		m_iv(6) = sKey.Substring(90, 3)
		m_iv(7) = sKey.Substring(93, 3)
	End Sub
	''' <summary>
	''' Each call builds a new transform from the stored key and IV, and Transform disposes it
	''' afterwards.
	''' </summary>
	Public Function Encrypt(ByVal input() As Byte) As Byte()
		Return Transform(input, m_des.CreateEncryptor(m_key, m_iv))
	End Function
	Public Function Decrypt(ByVal input() As Byte) As Byte()
		Return Transform(input, m_des.CreateDecryptor(m_key, m_iv))
	End Function
	''' <summary>
	''' Expects Base64 text of Encrypt output. Invalid Base64 throws in FromBase64String, and a
	''' wrong key usually fails when the padding is removed.
	''' </summary>
	Public Function Decrypt_B64(ByRef base64data As String) As String
		Dim sData() As Byte = Decrypt(Convert.FromBase64String(base64data))
		Return System.Text.UTF8Encoding.UTF8.GetString(sData)
	End Function
	Public Function Encrypt_B64(ByRef cleardata As String) As String
		Return Convert.ToBase64String(Encrypt(Text.UTF8Encoding.UTF8.GetBytes(cleardata)))
	End Function
	''' <summary>
	''' Does the same as Encrypt_B64: UTF-8 bytes, encrypt, then Base64.
	''' </summary>
	Public Function Encrypt(ByVal text As String) As String
		Dim Input() As Byte = m_utf8.GetBytes(text)
		Return Convert.ToBase64String(Transform(Input, m_des.CreateEncryptor(m_key, m_iv)))
	End Function

	Public Function Decrypt(ByVal text As String) As String
		Dim Input() As Byte = Convert.FromBase64String(text)
		Dim Output() As Byte = Transform(Input, m_des.CreateDecryptor(m_key, m_iv))
		Return m_utf8.GetString(Output)
	End Function

	''' <summary>
	''' Writes the input through a CryptoStream into memory, so the result is the whole transformed
	''' buffer in one array.
	''' </summary>
	Private Function Transform(ByVal input() As Byte, ByVal CryptoTransform As System.Security.Cryptography.ICryptoTransform) As Byte()

		' create the necessary streams
		Dim memStream As System.IO.MemoryStream = New System.IO.MemoryStream
		Dim cryptStream As CryptoStream = New CryptoStream(memStream, CryptoTransform, System.Security.Cryptography.CryptoStreamMode.Write)
		Dim result() As Byte
		Try
		' transform the bytes as requested
		cryptStream.Write(input, 0, input.Length)
		' Adds padding when encrypting, or checks and strips it when decrypting, so the result
		' length can differ from the input length.
		cryptStream.FlushFinalBlock()

		' Read the memory stream and convert it back into byte array
		memStream.Position = 0
		' Sizes the array from the final stream length, so a zero-length result gives an empty
		' array.
		ReDim result(CInt(memStream.Length - 1))
		memStream.Read(result, 0, CInt(result.Length))

		Finally
			' close and release the streams
			Try
				' The nested Finally still closes the memory stream and disposes the transform if
				' closing the CryptoStream throws.
				cryptStream.Close()
			Finally
				memStream.Close()
				CryptoTransform.Dispose()
			End Try
		End Try

		' hand back the encrypted buffer
		Return result
	End Function

End Class
