''' <summary>
''' The end marker of every message between the program and the order server.
''' </summary>
Module Network

    Public Const Terminator As String = "<data_end>"

    ''' <summary>
    ''' True when the bytes end with the terminator.
    ''' </summary>
    Public Function CheckForTerminator(ByVal Bytes() As Byte) As Boolean
        Dim EndBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Terminator)
        If Bytes.Length < EndBytes.Length Then Return False
        For i As Integer = 1 To EndBytes.Length
            If Bytes(Bytes.Length - i) <> EndBytes(EndBytes.Length - i) Then Return False
        Next
        Return True
    End Function

End Module
