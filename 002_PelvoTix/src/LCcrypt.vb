Option Explicit On
Option Strict On

Public Class LCcrypt
    ''' <summary>
    ''' Turns the text into UTF-8 bytes, XORs each byte with its own byte from a Random seeded by
    ''' theKey, and returns the result as Base64.
    ''' </summary>
    Public Shared Function Encrypt(ByVal source As String, ByVal theKey As Integer) As String
        Dim rand As New Random(theKey)
        ' The key array is sized to the UTF-8 byte count, so every text byte has a matching key
        ' byte.
        Dim key(System.Text.Encoding.UTF8.GetByteCount(source) - 1) As Byte
        Dim toenc() As Byte = System.Text.Encoding.UTF8.GetBytes(source)
        Dim i As Integer
        ' Populate key
        rand.NextBytes(key)
        ' Perform encryption
        For i = 0 To toenc.Length - 1
            toenc(i) = toenc(i) Xor key(i)
        Next i
        Return Convert.ToBase64String(toenc)
    End Function
    ''' <summary>
    ''' Rebuilds the same key stream from the same seed. Because XOR undoes itself, the original
    ''' text returns only when theKey matches the one used to encrypt.
    ''' </summary>
    Public Shared Function Decrypt(ByVal source As String, ByVal theKey As Integer) As String
        Dim rand As New Random(theKey)
        ' Non-Base64 input throws here, before any key bytes are made.
        Dim toenc As Byte() = Convert.FromBase64String(source)
        Dim key(toenc.Length - 1) As Byte
        Dim i As Integer
        ' Populate key
        rand.NextBytes(key)
        ' Perform decryption
        For i = 0 To toenc.Length - 1
            toenc(i) = toenc(i) Xor key(i)
        Next i
        Return System.Text.Encoding.UTF8.GetString(toenc)
    End Function
End Class
