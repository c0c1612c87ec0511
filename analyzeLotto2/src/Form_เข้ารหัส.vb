Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts and decrypts the texts that the program keeps in its files (passwords, server
''' settings, login and rent files). Encrypt1 gives Base64 text, so it can be written as one line;
''' Decrypt1 with the same key gives the original back.
''' </summary>
Public Class Form_เข้ารหัส

    ''' <summary>
    ''' TripleDES keyed by the MD5 hash of the key (UTF-8), over the UTF-8 bytes of the text.
    ''' </summary>
    Private Shared Function Cipher(ByVal key As String) As TripleDESCryptoServiceProvider
        Dim des As New TripleDESCryptoServiceProvider()
        Using md5 As New MD5CryptoServiceProvider()
            des.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(key))
        End Using
        des.Mode = CipherMode.ECB
        des.Padding = PaddingMode.PKCS7
        Return des
    End Function

    Public Shared Function Encrypt1(ByVal text As String, ByVal key As String) As String
        Dim data() As Byte = Encoding.UTF8.GetBytes(text)
        Using des = Cipher(key)
            Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    ''' <summary>
    ''' Throws (FormatException, CryptographicException) on text that Encrypt1 did not make with
    ''' this key.
    ''' </summary>
    Public Shared Function Decrypt1(ByVal text As String, ByVal key As String) As String
        Dim data() As Byte = Convert.FromBase64String(text)
        Using des = Cipher(key)
            Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Private Sub ButtonEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEncrypt.Click
        TextBoxResult.Text = Encrypt1(TextBoxText.Text, TextBoxKey.Text)
    End Sub

    Private Sub ButtonDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDecrypt.Click
        Try
            TextBoxResult.Text = Decrypt1(TextBoxText.Text, TextBoxKey.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
