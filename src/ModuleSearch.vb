''' <summary>
''' Scans a line for the first 14-character fragment matching ###-###-### ## and stores it in the
''' shared strSnils, or Nothing when none matches. SearchDoubleNum then looks for a number in
''' another line and leaves its 1-based index in the shared Position.
''' </summary>
Module ModuleSearch

    Public gstrPath As String
    Public gstrFound As String
    Public strSnils As String


    Public Position As Integer
    Sub SearchSnils(ByVal strLine)
        Dim strFragment As String                   ' Сюда попадает выделенная строка по длине и шаблону
        Dim blnChar As Boolean
        Dim lonQty, i As Integer                    ' Длина проверяемой строки и переменная цикла
        lonQty = Len(strLine)
        If lonQty > 0 Then
            For i = 1 To lonQty
                ' Near the end, Mid returns fewer than 14 characters, which can never match, so
                ' the loop needs no bound check.
                strFragment = Mid(strLine, i, 14)
                blnChar = strFragment Like "###-###-### ##"
                If blnChar Then
                    strSnils = strFragment
                    Exit For
                Else
                    strSnils = Nothing
                End If
            Next
        Else
            strSnils = Nothing
        End If
    End Sub

    Function SearchDoubleNum(ByVal strLineSearch As String, ByVal strSnils As String) As Boolean
        ' The strSnils parameter hides the module field here. InStr gives 0 when the number is
        ' absent.
        Position = InStr(strLineSearch, strSnils)
        If Position <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
