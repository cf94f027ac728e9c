Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.Protects

    ''' <summary>
    ''' DES encoding of the stored password (T_Option.f_비번) and of locked memo bodies
    ''' (T_Memo.f_본문 where f_비밀글 = '1'). The key given to New and the key given to each call
    ''' pick the DES key and IV; the text is UTF-8 and the result Base64, so it goes into the SQL
    ''' text without quoting.
    ''' </summary>
    Public Class DesPr
        Private ReadOnly bKey() As Byte

        Public Sub New(ByVal strKey As String)
            bKey = KeyBytes(strKey)
        End Sub

        ''' <summary>8 bytes from the MD5 of the key text.</summary>
        Private Shared Function KeyBytes(ByVal strKey As String) As Byte()
            Dim bHash() As Byte
            Using md5 As MD5 = MD5.Create()
                bHash = md5.ComputeHash(Encoding.UTF8.GetBytes(strKey))
            End Using
            Dim bOut(7) As Byte
            Array.Copy(bHash, bOut, 8)
            Return bOut
        End Function

        Public Function ProtectSt(ByVal strText As String, ByVal strKey As String) As String
            Using des As New DESCryptoServiceProvider()
                Dim bIn() As Byte = Encoding.UTF8.GetBytes(strText)
                Using ms As New MemoryStream()
                    Using cs As New CryptoStream(ms, des.CreateEncryptor(bKey, KeyBytes(strKey)), CryptoStreamMode.Write)
                        cs.Write(bIn, 0, bIn.Length)
                        cs.FlushFinalBlock()
                    End Using
                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Reverses ProtectSt. Text that was not made by ProtectSt with the same keys throws
        ''' (FormatException or CryptographicException).
        ''' </summary>
        Public Function UnProtectSt(ByVal strText As String, ByVal strKey As String) As String
            Using des As New DESCryptoServiceProvider()
                Dim bIn() As Byte = Convert.FromBase64String(strText)
                Using ms As New MemoryStream()
                    Using cs As New CryptoStream(ms, des.CreateDecryptor(bKey, KeyBytes(strKey)), CryptoStreamMode.Write)
                        cs.Write(bIn, 0, bIn.Length)
                        cs.FlushFinalBlock()
                    End Using
                    Return Encoding.UTF8.GetString(ms.ToArray())
                End Using
            End Using
        End Function
    End Class

End Namespace
