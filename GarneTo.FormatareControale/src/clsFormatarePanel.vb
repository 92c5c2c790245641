Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Rijndael (AES) encryption of the INI, registry and key texts. The key and the IV both come
''' from the password bytes: the key is their SHA-256 hash, the IV the first 16 bytes of their
''' SHA-1 hash, so the same password always decrypts what it encrypted.
''' </summary>
Public Class clsFormatarePanel

    Public Function EncryptData(ByVal date_() As Byte, ByVal parola() As Byte) As Byte()
        Using rij As Rijndael = creeazaRijndael(parola)
            Return transforma(date_, rij.CreateEncryptor())
        End Using
    End Function

    ''' <summary>
    ''' Throws CryptographicException when the data was not encrypted with this password.
    ''' </summary>
    Public Function DecryptData(ByVal date_() As Byte, ByVal parola() As Byte) As Byte()
        Using rij As Rijndael = creeazaRijndael(parola)
            Return transforma(date_, rij.CreateDecryptor())
        End Using
    End Function

    Private Shared Function creeazaRijndael(ByVal parola() As Byte) As Rijndael
        Dim rij As Rijndael = New RijndaelManaged()
        rij.Mode = CipherMode.CBC
        rij.Padding = PaddingMode.PKCS7
        Using sha256 As New SHA256Managed()
            rij.Key = sha256.ComputeHash(parola)
        End Using
        Dim iv(15) As Byte
        Using sha1 As New SHA1Managed()
            Array.Copy(sha1.ComputeHash(parola), iv, 16)
        End Using
        rij.IV = iv
        Return rij
    End Function

    Private Shared Function transforma(ByVal date_() As Byte, ByVal transformare As ICryptoTransform) As Byte()
        Using ms As New MemoryStream()
            Using cs As New CryptoStream(ms, transformare, CryptoStreamMode.Write)
                cs.Write(date_, 0, date_.Length)
                cs.FlushFinalBlock()
            End Using
            Return ms.ToArray()
        End Using
    End Function

End Class
