Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Web.Security

Public Class Encryption64

    ''' <summary>
    ''' Shared by both methods and reassigned on every call from the supplied key string, so it only
    ''' holds the most recent caller's key.
    ''' </summary>
    Private Shared key As Byte() = {}

    ''' <summary>
    ''' Encrypt and Decrypt use this same IV, so text round-trips only when both sides also use the
    ''' same key.
    ''' </summary>
    Private Shared IV As Byte() = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

    Public Shared Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String
        Dim inputByteArray As Byte() = New Byte(stringToDecrypt.Length) {}
        Try
            ' Left keeps at most 8 characters, and DES needs exactly 8 key bytes, so a shorter key
            ' or multi-byte UTF-8 characters make the decryptor throw.
            key = System.Text.Encoding.UTF8.GetBytes(Left(sEncryptionKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' Processes the last block and strips padding; without it ms would lack the final
            ' bytes.
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray())
        Catch e As Exception

            ' Bad Base64, a wrong key or bad padding all end here as an empty string.
            Return ""
        End Try
    End Function

    Public Shared Function Encrypt(ByVal stringToEncrypt As String, ByVal SEncryptionKey As String) As String
        Try
            key = System.Text.Encoding.UTF8.GetBytes(Left(SEncryptionKey, 8))
            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(stringToEncrypt)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(key, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            ' On failure the exception message is returned in place of Base64 ciphertext.
            Return ex.Message
        End Try
    End Function

    Public Shared Function getEncryptedPassword(ByVal Password As String) As String
        ' One-way MD5 hash in hex; unlike Encrypt, it cannot be reversed by Decrypt.
        getEncryptedPassword = FormsAuthentication.HashPasswordForStoringInConfigFile(Password, "MD5")
    End Function

End Class
