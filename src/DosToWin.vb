''' <summary>
''' Converts DOS OEM-codepage text to Windows ANSI through user32's OemToCharA.
''' </summary>
Module DosToWin

    Public Declare Function OemToChar Lib "user32" Alias "OemToCharA" (ByVal lpszSrc As String, ByVal lpszDst As String) As Long

    Public Function OemToAnsi(ByVal str As String) As String
        Dim RetStr As String
        ' The API writes its result into this buffer, so it is sized to the input.
        RetStr = Space(Len(str))
        OemToChar(str, RetStr)
        OemToAnsi = RetStr

    End Function
End Module
