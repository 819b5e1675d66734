''' <summary>
''' Converts an 18-digit client code into a 20-character hex key and back, and encrypts or decrypts
''' strings with TripleDES and Base64. encriptaClauClient shuffles the digits into four decimal
''' groups, completes the last group with a Mod11 check pair and writes each group as five hex
''' digits. desencriptaClauClient reverses these steps and returns the code only when the check pair
''' matches. The two BDD methods use the same key and IV, so text encrypted by one can be decrypted
''' by the other.
''' </summary>
Public Class encripta
    Function encriptaClauClient(ByVal codi As String) As String
        Dim EscLogic As String
        Dim EscogitAux As String
        Dim EscogitAux1 As String
        Dim EscogitAux2 As String
        Dim EscogitAux3 As String
        Dim itemHex As String = ""
        Dim EscogitHex As String = ""
        Dim EscogitHex1 As String = ""
        Dim EscogitHex2 As String = ""
        Dim EscogitHex3 As String = ""

        ' Any length other than 18 returns an empty string; the characters must be digits, because
        ' Mod11 and Hex treat them as numbers.
        If Len(codi) <> 18 Then
            Return itemHex
        End If

        ' The four groups take positions 3-4 then 0-2, then 7-11, then 5-6 then 12-14, and finally
        ' 17 then 15-16; that last group has three digits, leaving room for the two check digits.
        EscogitAux1 = codi.Substring(3, 2) + codi.Substring(0, 3)
        EscogitAux2 = codi.Substring(7, 3) + codi.Substring(10, 2)
        EscogitAux3 = codi.Substring(5, 2) + codi.Substring(12, 3)
        EscogitAux = codi.Substring(17, 1) + codi.Substring(15, 2)
        'apliquem el mod11 despres de separar el codi ens van sobrant dos digits que son els que hem de modificar
        EscLogic = EscogitAux1 + EscogitAux2 + EscogitAux3 + EscogitAux
        ' Mod11 returns 1 to 11, so the padding gives "01" to "11".
        EscogitAux = EscogitAux & Right("00" & Mod11(EscLogic), 2)
        'montem el string del clau en hexadecimal, cadascuna de les parts amb 5 digits
        itemHex = Right("00000" + Hex(EscogitAux1), 5) + Right("00000" + Hex(EscogitAux2), 5) + Right("00000" + Hex(EscogitAux3), 5) + Right("00000" + Hex(EscogitAux), 5)
        'montem el string en hexadecimal per guardar la clau en format hex. en les parts precises al codi del client
        Return itemHex

    End Function
    ''' <summary>
    ''' Weights the digits 2, 3, ... 7 starting from the rightmost, cycling back to 2, and returns
    ''' 11 minus the sum mod 11. For "12": 2*2 + 1*3 = 7, giving 4.
    ''' </summary>
    Private Function Mod11(ByVal str As String) As Integer
        Dim Acum As Integer
        Dim Mult As Integer
        Dim i As Integer


        Acum = 0
        Mult = 2
        For i = Len(str) To 1 Step -1
            Acum = Acum + CInt(Mid(str, i, 1)) * Mult
            Mult = Mult + 1
            If Mult > 7 Then
                Mult = 2
            End If
        Next i

        Acum = Acum Mod 11

        Return 11 - Acum

    End Function
    Public Function desencriptaClauClient(ByVal codi As String) As String


        Dim EscLogic As String
        Dim EscogitAux As String
        Dim EscogitAux1 As String
        Dim EscogitAux2 As String
        Dim EscogitAux3 As String
        Dim itemHex As String = ""
        Dim EscogitHex As String = ""
        Dim EscogitHex1 As String = ""
        Dim EscogitHex2 As String = ""
        Dim EscogitHex3 As String = ""

        If (Len(codi) < 20) Then
            Return itemHex
        End If

        EscogitAux = ""
        EscogitHex1 = codi.Substring(0, 5)
        EscogitHex2 = codi.Substring(5, 5)
        EscogitHex3 = codi.Substring(10, 5)
        EscogitHex = codi.Substring(15, 5)

        ' Convert.ToInt32 throws on non-hex text; Right keeps the last five decimal digits, so a
        ' group above 99999 is truncated rather than rejected.
        EscogitHex1 = Right("00000" & Convert.ToInt32(EscogitHex1, 16), 5)
        EscogitHex2 = Right("00000" & Convert.ToInt32(EscogitHex2, 16), 5)
        EscogitHex3 = Right("00000" & Convert.ToInt32(EscogitHex3, 16), 5)
        EscogitHex = Right("00000" & Convert.ToInt32(EscogitHex, 16), 5)

        EscLogic = EscogitHex1 + EscogitHex2 + EscogitHex3 + EscogitHex
        EscogitAux = EscLogic.Substring(18, 2) 'Guardem el codi que ens ve del client en EscogitAux eliminant el seu mod11
        Dim aux2 As String

        ' Recomputes the check pair from the first 18 digits; on a mismatch the result stays
        ' empty.
        aux2 = Right("00" & Mod11(EscLogic.Substring(0, 18)), 2)

        If EscogitAux = aux2 Then

            ' Undoes the shuffle: positions 2-4, 0-1, 10-11, 5-7, 8-9, 12-14, 16-17 and 15 restore
            ' original digits 0 to 17 in order.
            itemHex = EscLogic.Substring(2, 3) + _
                      EscLogic.Substring(0, 2) + _
                      EscLogic.Substring(10, 2) + _
                      EscLogic.Substring(5, 3) + _
                      EscLogic.Substring(8, 2) + _
                      EscLogic.Substring(12, 3) + _
                      EscLogic.Substring(16, 2) + _
                      EscLogic.Substring(15, 1)
        End If

        Return itemHex


    End Function

    Function encriptaClauBDD(ByVal Input As String) As String
        ' Runs TripleDES with the library's default CBC mode and PKCS7 padding, a key decoded from
        ' Base64 and an eight-byte ASCII IV; it takes UTF-8 text and returns Base64.
        Dim DES As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim Output As String
        Dim Key As String = "PLACEHOLDERxKEYxBASE64xxxxxxxxxx"

        Dim KeyByteArray() As Byte = System.Convert.FromBase64String(Key)
        Dim inputByteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(Input)
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes("IVVALUE1")

        DES.Key = KeyByteArray
        DES.IV = IV

        Output = System.Convert.ToBase64String(DES.CreateEncryptor.TransformFinalBlock(inputByteArray, 0, inputByteArray.Length))

        Return Output
    End Function

    Function desencriptaClauBDD(ByVal Input As String) As String
        Dim DES As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim Output As String
        Dim Key As String = "PLACEHOLDERxKEYxBASE64xxxxxxxxxx"

        Dim KeyByteArray() As Byte = System.Convert.FromBase64String(Key)
        ' Input must be Base64 produced by encriptaClauBDD; invalid Base64, or ciphertext made
        ' with another key or IV, throws instead of returning.
        Dim inputByteArray() As Byte = System.Convert.FromBase64String(Input)
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes("IVVALUE1")

        DES.Key = KeyByteArray
        DES.IV = IV
        Output = System.Text.Encoding.UTF8.GetString(DES.CreateDecryptor.TransformFinalBlock(inputByteArray, 0, inputByteArray.Length))

        Return Output
    End Function
End Class
