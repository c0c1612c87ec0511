Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' File encryption used by save_reg: Rijndael (AES-256, CBC) with a key and IV derived from a
''' password by SHA-512.
''' </summary>
Public NotInheritable Class Encrypt

    Public Shared strFileToEncrypt As String
    Public Shared strFileToDecrypt As String

    Public Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

    ''' <summary>
    ''' The first 32 bytes of the SHA-512 hash of the password.
    ''' </summary>
    Public Shared Function CreateKey(ByVal strPassword As String) As Byte()
        Dim bytHash() As Byte = New SHA512Managed().ComputeHash(System.Text.Encoding.UTF8.GetBytes(strPassword))
        Dim bytKey(31) As Byte
        Array.Copy(bytHash, 0, bytKey, 0, 32)
        Return bytKey
    End Function

    ''' <summary>
    ''' The 16 bytes of the SHA-512 hash of the password that follow the key.
    ''' </summary>
    Public Shared Function CreateIV(ByVal strPassword As String) As Byte()
        Dim bytHash() As Byte = New SHA512Managed().ComputeHash(System.Text.Encoding.UTF8.GetBytes(strPassword))
        Dim bytIV(15) As Byte
        Array.Copy(bytHash, 32, bytIV, 0, 16)
        Return bytIV
    End Function

    ''' <summary>
    ''' Reads strInputFile whole and writes its encrypted or decrypted bytes to strOutputFile,
    ''' replacing that file.
    ''' </summary>
    Public Shared Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, _
                                    ByVal bytKey() As Byte, ByVal bytIV() As Byte, ByVal Direction As CryptoAction)
        Dim bytInput() As Byte = File.ReadAllBytes(strInputFile)
        Using cspRijndael As New RijndaelManaged()
            Dim transform As ICryptoTransform
            If Direction = CryptoAction.ActionEncrypt Then
                transform = cspRijndael.CreateEncryptor(bytKey, bytIV)
            Else
                transform = cspRijndael.CreateDecryptor(bytKey, bytIV)
            End If
            Using fsOutput As New FileStream(strOutputFile, FileMode.Create, FileAccess.Write)
                Using csCryptoStream As New CryptoStream(fsOutput, transform, CryptoStreamMode.Write)
                    csCryptoStream.Write(bytInput, 0, bytInput.Length)
                End Using
            End Using
        End Using
    End Sub

End Class
