Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' Each shared method builds its own cipher on every call, so no state is kept between calls, and
''' the same password derives the same key for encryption and decryption.
''' </summary>
Public Class Encryption

    ' Encrypt from String to String
    Public Shared Function Encrypt_FromString2String(ByVal text As String, ByVal password As String) As String
        ' Create a new instance of RijndaelManaged class
        Dim RM As New RijndaelManaged()
        Dim md5 As New MD5CryptoServiceProvider()
        Dim ct As ICryptoTransform
        Dim bData() As Byte
        Dim result As String = ""
        Dim hashBytes(31) As Byte

        Dim tempBytes As Byte() = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
        ' The 32-byte key is the MD5 digest copied twice with one byte of overlap: bytes 0-14 hold
        ' digest bytes 0-14, bytes 15-30 hold digest bytes 0-15, and byte 31 stays zero.
        Array.Copy(tempBytes, 0, hashBytes, 0, 16)
        Array.Copy(tempBytes, 0, hashBytes, 15, 16)
        RM.Key = hashBytes
        ' ECB uses no IV, so equal plaintext blocks under one password give equal ciphertext
        ' blocks, and decryption needs only the password.
        RM.Mode = CipherMode.ECB
        ct = RM.CreateEncryptor()
        bData = Encoding.UTF8.GetBytes(text)
        ' With the default PKCS7 padding, output is rounded up to whole 16-byte blocks, so 5 UTF-8
        ' bytes become 16 cipher bytes, or 24 Base64 characters.
        result = Convert.ToBase64String(ct.TransformFinalBlock(bData, 0, bData.Length))
        Return result

    End Function

    ' Decrypt from String to String
    Public Shared Function Decrypt_FromString2String(ByVal text As String, ByVal password As String) As String
        ' Create a new instance of RijndaelManaged class
        Dim RM As New RijndaelManaged()
        Dim md5 As New MD5CryptoServiceProvider()
        Dim bData() As Byte
        Dim result As String = ""
        Dim ct As ICryptoTransform
        Dim hashBytes(31) As Byte

        Dim tempBytes As Byte() = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
        Array.Copy(tempBytes, 0, hashBytes, 0, 16)
        Array.Copy(tempBytes, 0, hashBytes, 15, 16)
        RM.Key = hashBytes
        RM.Mode = CipherMode.ECB
        ct = RM.CreateDecryptor()

        bData = Convert.FromBase64String(text)
        ' Input must be Base64 from Encrypt_FromString2String with the same password, and the
        ' UTF-8 decoding only gives back text that was encoded that way.
        result = Encoding.UTF8.GetString(ct.TransformFinalBlock(bData, 0, bData.Length))

        Return result

    End Function

    ' Encrypt from binary to binary
    Public Shared Function Encrypt_FromBin2Bin(ByVal binary As Byte(), ByVal password As String) As Byte()
        ' Create a new instance of RijndaelManaged class
        Dim RM As New RijndaelManaged()
        Dim md5 As New MD5CryptoServiceProvider()
        Dim ct As ICryptoTransform
        Dim bData() As Byte
        Dim result() As Byte
        Dim hashBytes(31) As Byte

        Dim tempBytes As Byte() = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
        Array.Copy(tempBytes, 0, hashBytes, 0, 16)
        Array.Copy(tempBytes, 0, hashBytes, 15, 16)
        RM.Key = hashBytes
        RM.Mode = CipherMode.ECB
        ct = RM.CreateEncryptor()
        bData = binary
        ' The key setup matches the string version, so bytes from here decrypt with
        ' Decrypt_FromBin2Bin, or with Decrypt_FromString2String after Base64 encoding if they
        ' were UTF-8 text.
        result = ct.TransformFinalBlock(bData, 0, bData.Length)
        Return result

    End Function

    ' Decrypt from binary to binary
    Public Shared Function Decrypt_FromBin2Bin(ByVal binary As Byte(), ByVal password As String) As Byte()
        ' Create a new instance of RijndaelManaged class
        Dim RM As New RijndaelManaged()

        Dim md5 As New MD5CryptoServiceProvider()
        Dim bData() As Byte
        Dim result() As Byte
        Dim ct As ICryptoTransform
        Dim hashBytes(31) As Byte

        Dim tempBytes As Byte() = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(password))
        Array.Copy(tempBytes, 0, hashBytes, 0, 16)
        Array.Copy(tempBytes, 0, hashBytes, 15, 16)
        RM.Key = hashBytes
        RM.Mode = CipherMode.ECB
        ct = RM.CreateDecryptor()

        bData = binary
        ' Padding is stripped here, which gives back the original byte length, and the input
        ' length must be a multiple of 16.
        result = ct.TransformFinalBlock(bData, 0, bData.Length)

        Return result

    End Function

End Class
