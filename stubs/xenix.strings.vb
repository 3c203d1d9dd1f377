' Stand-in for the maker's string library (xenix.strings): a keyed cipher with hex text, MD5 and digit helpers.
Imports System.Security.Cryptography
Imports System.Text

Namespace xenix.strings

    Public Class crypt
        Private ReadOnly _key As Byte()
        Private ReadOnly _iv As Byte()

        Public Sub New(key As String)
            Using sha As SHA256 = SHA256.Create()
                Dim hash As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(key))
                _key = hash
                _iv = New Byte(15) {}
                Array.Copy(hash, _iv, 16)
            End Using
        End Sub

        Public Function Encrypt_hex(text As String) As String
            Using aes As Aes = Aes.Create(), enc As ICryptoTransform = aes.CreateEncryptor(_key, _iv)
                Dim data As Byte() = Encoding.UTF8.GetBytes(If(text, ""))
                Return BitConverter.ToString(enc.TransformFinalBlock(data, 0, data.Length)).Replace("-", "")
            End Using
        End Function

        Public Function Decrypt_hex(hex As String) As String
            If String.IsNullOrEmpty(hex) Then Return ""
            Dim data As Byte() = Enumerable.Range(0, hex.Length \ 2).Select(Function(i) Convert.ToByte(hex.Substring(i * 2, 2), 16)).ToArray()
            Using aes As Aes = Aes.Create(), dec As ICryptoTransform = aes.CreateDecryptor(_key, _iv)
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function
    End Class

    Public Class addon
        Public Function getMD5Hash(text As String) As String
            Using md5 As MD5 = MD5.Create()
                Return BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", "").ToLower()
            End Using
        End Function

        Public Function MakeInteger(text As String, x As String) As String
            Return New String(If(text, "").Where(Function(c) Char.IsDigit(c)).ToArray())
        End Function
    End Class

End Namespace
