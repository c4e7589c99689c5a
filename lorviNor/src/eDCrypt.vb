' eDCrypt, the programs' own file cipher (lorviNor and lorviNorSetup compile this one file), with
' the members their callers use. The target file is a 16-byte
' password check followed by the source encrypted with AES-256-CBC and PKCS7 padding; key, IV and
' check all come from Rfc2898DeriveBytes over the password with a fixed salt. The length is always
' a multiple of 16, so dradaRioSplitDataBase can halve it exactly.
Imports System.IO
Imports System.Security.Cryptography

Namespace Global.eDCrypt

    Public Class eDCrypt

        Public Sub eDEncryptFile(ByVal eDSource As String, ByVal eDTarget As String, ByVal eDPassword As String)
            Dim eDCheck(15) As Byte
            Dim eDData = File.ReadAllBytes(eDSource)
            Using eDAes = eDCipher(eDPassword, eDCheck), eDEncryptor = eDAes.CreateEncryptor()
                File.WriteAllBytes(eDTarget, eDCheck.Concat(eDEncryptor.TransformFinalBlock(eDData, 0, eDData.Length)).ToArray())
            End Using
        End Sub

        ' A wrong password (or a file this class did not write) throws before the target is written.
        Public Sub eDDecryptFile(ByVal eDSource As String, ByVal eDTarget As String, ByVal eDPassword As String)
            Dim eDCheck(15) As Byte
            Dim eDData = File.ReadAllBytes(eDSource)
            Using eDAes = eDCipher(eDPassword, eDCheck), eDDecryptor = eDAes.CreateDecryptor()
                If eDData.Length < 32 OrElse Not eDData.Take(16).SequenceEqual(eDCheck) Then
                    Throw New CryptographicException("Wrong password, or not a file encrypted by eDCrypt")
                End If
                File.WriteAllBytes(eDTarget, eDDecryptor.TransformFinalBlock(eDData, 16, eDData.Length - 16))
            End Using
        End Sub

        Private Shared Function eDCipher(ByVal eDPassword As String, ByVal eDCheck As Byte()) As Aes
            Dim eDAes = Aes.Create()
            Using eDDerive As New Rfc2898DeriveBytes(eDPassword, Text.Encoding.ASCII.GetBytes("eDCrypt.eDCrypt"), 1000)
                eDAes.Key = eDDerive.GetBytes(32)
                eDAes.IV = eDDerive.GetBytes(16)
                Array.Copy(eDDerive.GetBytes(16), eDCheck, 16)
            End Using
            eDAes.Mode = CipherMode.CBC
            eDAes.Padding = PaddingMode.PKCS7
            Return eDAes
        End Function

    End Class

End Namespace
