' Stands in for the controller maker's PACNET library: text to bytes for the line and back.
Public Class MISC
    Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)

    Public Shared Function AnsiString(ByVal str As String) As Byte()
        Return Latin1.GetBytes(str)
    End Function

    Public Shared Function WideString(ByVal bytes As Byte()) As String
        Dim length As Integer = Array.IndexOf(bytes, CByte(0))
        If length < 0 Then length = bytes.Length
        Return Latin1.GetString(bytes, 0, length)
    End Function
End Class
