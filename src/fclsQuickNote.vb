Public Class fclsQuickNote

    Private Sub fclsQuickNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Просмотр файла " & gstrPath
        Try
            Dim intCodePage As Integer
            ' Checked means DOS Cyrillic (code page 866), otherwise Windows Cyrillic (1251).
            If fclsCheck.tsbFormat.Checked Then
                intCodePage = 866
            Else
                intCodePage = 1251
            End If
            Using streamOpen As New IO.StreamReader(gstrPath, System.Text.Encoding.GetEncoding(intCodePage))
                rtbQuickNote.Text = streamOpen.ReadToEnd()
                ' 14 is the length of a number in the ###-###-### ## pattern; Find gives -1 when the
                ' pack no longer holds the number, and then nothing is selected.
                Dim intFound As Integer = rtbQuickNote.Find(gstrFound)
                If intFound >= 0 Then rtbQuickNote.Select(intFound, 14)
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub rtbQuickNote_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbQuickNote.MouseDown
        ' Clicking restores the highlight.
        Dim intFound As Integer = rtbQuickNote.Find(gstrFound)
        If intFound >= 0 Then rtbQuickNote.Select(intFound, 14)
    End Sub
End Class
