''' <summary>
''' Scrambles a string by multiplying each character code by the trimmed length plus one, and
''' Decrypt divides by that same factor: for "ab" that is 97×3=291 and 98×3=294, and 291/3 gives
''' back 97. Null or empty input returns "", and a product above 65535 makes ChrW throw.
''' </summary>
Class EncrypticDecryptic
    Sub New()

    End Sub

    Friend Function Encrypt(ByVal key As String) As String
        Dim rval As String = ""
        If key Is Nothing Or key = "" Then Return rval
        key = key.Trim
        Dim c() As Char = key.ToCharArray
        Dim i As Integer = 0, j As Integer = 0
        While i < c.Length
            j = AscW(c(i))
            j = j + (j * c.Length)
            c(i) = ChrW(j)
            i += 1
        End While
        rval = New String(c)
        c = Nothing
        Return rval
    End Function

    Friend Function Decrypt(ByVal key As String) As String
        Dim rval As String = ""
        If key Is Nothing Or key = "" Then Return rval
        key = key.Trim
        Dim c() As Char = key.ToCharArray
        Dim i As Integer = 0, j As Integer = 0
        While i < c.Length
            j = AscW(c(i))
            j = j / (c.Length + 1)
            c(i) = ChrW(j)
            i += 1
        End While
        rval = New String(c)
        c = Nothing
        Return rval
    End Function
End Class
