Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Cifrado de las líneas de los archivos de datos (ss.dat, .key, vSft.dat, vvSft.dat): TripleDES
''' en modo ECB, con la llave del hash MD5 de la frase de la clase, sobre texto Base64.
''' </summary>
Public Class EncDecMD5
    Private Const strFrase As String = "LorvoVio.EncDecMD5"

    Public Function DecryptPassword(ByVal strTexto As String) As String
        Using md5 As New MD5CryptoServiceProvider, des As New TripleDESCryptoServiceProvider
            des.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(strFrase))
            des.Mode = CipherMode.ECB
            Dim bytDatos As Byte() = Convert.FromBase64String(strTexto)
            Return Encoding.UTF8.GetString(des.CreateDecryptor.TransformFinalBlock(bytDatos, 0, bytDatos.Length))
        End Using
    End Function
End Class
