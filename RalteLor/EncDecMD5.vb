Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Reads the encrypted lines of Pos.key and CfgPos.txt: Base64 text, TripleDES (ECB) with a key
''' made from the MD5 hash of the passphrase, back to plain text.
''' </summary>
Public Class EncDecMD5
    Private Const strFrase As String = "VentasPos.Reportes"

    Public Function DecryptPassword(ByVal strTexto As String) As Object
        Using md5 As New MD5CryptoServiceProvider, tdes As New TripleDESCryptoServiceProvider
            tdes.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(strFrase))
            tdes.Mode = CipherMode.ECB
            Dim bytCifrado() As Byte = Convert.FromBase64String(strTexto)
            Return Encoding.UTF8.GetString(tdes.CreateDecryptor.TransformFinalBlock(bytCifrado, 0, bytCifrado.Length))
        End Using
    End Function
End Class
