''' <summary>
''' Lists values that SearchSnils finds in lines of pack files when the same value also turns up in
''' a later pack in the chosen folder, showing each occurrence with its file name. The folder comes
''' from the dialog or from the saved setting. The check keeps only files whose names match the
''' selected pattern and that carry none of the listed attributes. It reads each kept pack line by
''' line and compares every value left in strSnils against all later packs through SearchDoubleNum.
''' Results exist only in lstDoubleNum, which printing pages through and which a double-click passes
''' to the note dialog; choosing a folder or switching format clears strSnils, Position and the list
''' first.
''' </summary>
Public Class fclsCheck

    Private strFolder As String

    ''' <summary>
    ''' Ten blanks separate the 14-character value from the file name in each list item, and the
    ''' double-click handler relies on that width to find the name.
    ''' </summary>
    Private Const strBlank As String = "          "

    ''' <summary>
    ''' Counter is the line on the page being printed, while ArrayCounter is the next list item to
    ''' print; both persist between PrintPage calls so a job with several pages resumes where the
    ''' last page stopped.
    ''' </summary>
    Private Counter As Integer = 0
    Private ArrayCounter As Integer = 0
    Private CurrentLine As String

    ''' <summary>
    ''' The pixel unit makes GetHeight return the printed line spacing used to fit lines on a page.
    ''' </summary>
    Private myFont As New Font("Batang", 12, FontStyle.Regular, GraphicsUnit.Pixel)

    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        If fldFolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            strFolder = fldFolderDialog.SelectedPath
            txtPath.Text = strFolder
            ' Selecting a new folder discards earlier results so they never mix with the new
            ' folder's files.
            strSnils = Nothing
            Position = 0
            lstDoubleNum.Items.Clear()
            ProgressBar1.Value = 0
            ToolTip.Active = False
            btnCheck.Focus()
        End If
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        ' In VB, comparing a String to Nothing is also true for an empty string, so an empty saved
        ' setting stops here too.
        If strFolder = Nothing Then
            MessageBox.Show("Выберите папку с файлами!", "Каталог не выбран!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            btnFolder.Focus()
            Exit Sub
        End If
        ' A folder that no longer exists ends the check without any message.
        If Not IO.Directory.Exists(strFolder) Then
            Exit Sub
        End If
        ' Declared outside Try so that Finally closes a pack left open when a read fails.
        Dim myStreamReader As IO.StreamReader = Nothing
        Dim myStreamReaderAdditional As IO.StreamReader = Nothing
        Try
            Dim myFolder As New IO.DirectoryInfo(strFolder)
            Dim myFileSystemInfoArray = myFolder.GetFiles
            Dim List As IO.FileSystemInfo()
            Dim I As Integer
            Dim boolIsPack As Boolean
            Dim j As Long
            Dim lngAttributes As Long
            Dim FileProp As IO.FileInfo
            Dim strName As String
            List = Nothing ' Обнуляем массив проверенных файлов
            ' List starts with one empty slot; if no file passes the filter that slot stays
            ' Nothing, which the check after the loop relies on.
            ReDim List(0)
            If myFileSystemInfoArray.GetLength(0) <= 0 Then
                lstDoubleNum.Items.Clear()
                MessageBox.Show("Каталог не содержит файлов!", "Каталог не содержит файлов!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            For j = 0 To myFileSystemInfoArray.GetUpperBound(0)
                FileProp = myFileSystemInfoArray(j)
                strName = FileProp.Name
                ' tsbFormat chooses the pattern: eight digits, a dot and three digits, or the long
                ' dash-separated name ending in .XML.
                If tsbFormat.Checked Then
                    boolIsPack = strName Like "########.###" 'Проверяем файл на соответствии шаблону формата 4.0
                Else
                    boolIsPack = strName Like "???-###-?-####-???-###-###-######-???-#####-???-######-???-#####.XML" 'Проверяем файл на соответствии шаблону
                End If
                lngAttributes = IO.File.GetAttributes(FileProp.FullName) 'Проверяем на отсутствие атрибутов
                ' A file is skipped when its name fails the pattern or it has any of these
                ' attributes, so a read-only or hidden pack is never checked.
                If Not boolIsPack Or (lngAttributes And IO.FileAttributes.Hidden) Or (lngAttributes And IO.FileAttributes.ReadOnly) Or (lngAttributes And IO.FileAttributes.System) Or (lngAttributes And IO.FileAttributes.Compressed) Or (lngAttributes And IO.FileAttributes.Encrypted) Or (lngAttributes And IO.FileAttributes.Temporary) Or (lngAttributes And IO.FileAttributes.SparseFile) Then Continue For
                ReDim Preserve List(I)
                List(I) = myFileSystemInfoArray(j)
                I = I + 1

            Next
            myFileSystemInfoArray = Nothing
            If List(0) Is Nothing Then
                lstDoubleNum.Items.Clear()
                MessageBox.Show("Каталог не содержит пачек!", "Каталог не содержит пачек!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim k As Long
            Dim FileString As String
            Dim l As Long
            Dim FileStringAdditional As String
            Dim ItemIndex As Integer
            Dim Progress As Integer
            For k = 0 To List.GetUpperBound(0)
                ' Maximum equals the number of packs and the value rises once per pack, e.g. with
                ' three packs the bar reads 1, 2, then 3 of 3.
                ProgressBar1.Maximum = List.GetUpperBound(0) + 1
                Progress = Progress + 1
                ProgressBar1.Value = Progress
                myStreamReader = New IO.StreamReader(List(k).FullName)
                Do
                    FileString = myStreamReader.ReadLine
                    ' SearchSnils leaves its result in strSnils, and a value still Nothing means
                    ' the line gives nothing to compare.
                    SearchSnils(FileString)
                    If Not strSnils Is Nothing Then
                        ' A value already in the list has been reported, so comparing it again is
                        ' skipped.
                        If lstDoubleNum.FindString(strSnils) <> -1 Then Continue Do
                        ' Only packs after k are searched, so each pair of files is compared once,
                        ' and every later pack is reopened for each value found in pack k.
                        For l = k + 1 To List.GetUpperBound(0)
                            myStreamReaderAdditional = New IO.StreamReader(List(l).FullName)
                            Do
                                FileStringAdditional = myStreamReaderAdditional.ReadLine
                                If SearchDoubleNum(FileStringAdditional, strSnils) Then
                                    ' The pack k entry is added only once, however many later
                                    ' packs hold the same value.
                                    ItemIndex = lstDoubleNum.Items.IndexOf(strSnils & strBlank & List(k).Name)
                                    If ItemIndex < 0 Then
                                        lstDoubleNum.Items.Add(strSnils & strBlank & List(k).Name)
                                    End If
                                    ' The entry uses the 14 characters at Position in the matching
                                    ' line, followed by the blanks and the later pack's name.
                                    lstDoubleNum.Items.Add(Mid(FileStringAdditional, Position, 14) & strBlank & List(l).Name)
                                    ' Only the first hit in each later pack is recorded, and the
                                    ' rest of that pack is not read.
                                    Exit Do
                                End If
                            Loop Until FileStringAdditional Is Nothing
                            myStreamReaderAdditional.Close()
                        Next
                    End If
                Loop Until FileString Is Nothing
                myStreamReader.Close()
            Next
            If lstDoubleNum.Items.Count = 0 Then
                MessageBox.Show("Дублированных номеров не найдено!", "Проверка завершена!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Проверка завершена!", "Проверка завершена!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The ToolTip is turned on only after results exist; the reset handlers turn it off
            ' again.
            ToolTip.Active = True
            List = Nothing ' Обнуляем массив проверенных файлов
        Catch ex As Exception
            MessageBox.Show("Произошла ошибка:   " & ex.Message, "Ошибка!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not myStreamReader Is Nothing Then myStreamReader.Close()
            If Not myStreamReaderAdditional Is Nothing Then myStreamReaderAdditional.Close()
        End Try
    End Sub

    Private Sub prnPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prnPrintDocument.PrintPage
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim topMargin As Single = e.MarginBounds.Top
        ' For example, a margin height of 600 pixels with 15-pixel lines gives 40, so Counter
        ' values 0 to 39 are drawn on each page.
        linesPerPage = e.MarginBounds.Height / myFont.GetHeight(e.Graphics)

        While Counter < linesPerPage _
              And ArrayCounter <= lstDoubleNum.Items.Count - 1

            CurrentLine = lstDoubleNum.Items(ArrayCounter)
            yPos = topMargin + Counter * myFont.GetHeight(e.Graphics)
            e.Graphics.DrawString(CurrentLine, myFont, _
              Brushes.Black, leftMargin, yPos, New StringFormat())

            Counter = Counter + 1
            ArrayCounter = ArrayCounter + 1
        End While

        ' With 100 items at 40 lines per page, the pages hold 40, 40 and 20; after the last page
        ' both counters return to 0 so the next print starts at the first item.
        If ArrayCounter <= lstDoubleNum.Items.Count - 1 Then
            e.HasMorePages = True
            Counter = 0
        Else
            e.HasMorePages = False
            ArrayCounter = 0
            Counter = 0
        End If
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Printing an empty list would produce a blank page, so it is refused with a message.
        If lstDoubleNum.Items.Count > 0 Then
            Try
                prnPrintDocument.Print()
            Catch ex As Exception
                MessageBox.Show("Во время печати произошла ошибка:   " & ex.Message, "Ошибка!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Else
            MessageBox.Show("Распечатывать нечего!", "Внимание!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        fclsAbout.MdiParent = Me.MdiParent
        fclsAbout.ShowDialog()
    End Sub


    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Dim strHelpFile As String
        strHelpFile = "checkdoublenum.chm"
        Help.ShowHelp(Me, strHelpFile)
    End Sub

    Private Sub lstDoubleNum_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDoubleNum.MouseDoubleClick
        Dim pPoint As New Point(e.X, e.Y)
        Dim intListNum As Integer
        Dim intStart As Integer
        Dim Pack As String
        Dim PackName As String
        Pack = lstDoubleNum.SelectedItem
        ' 10 blanks plus 15 gives 25, the 1-based position just past the 14-character value and
        ' its blanks; 68 is the length of the long name pattern, and Mid returns shorter names
        ' whole.
        intStart = Len(strBlank) + 15
        ' IndexFromPoint returns -1 when the double-click lands outside any item, and nothing
        ' opens then.
        intListNum = sender.IndexFromPoint(pPoint)
        If intListNum >= 0 Then
            PackName = Mid(Pack, intStart, 68)
            ' The file path and the value go to fclsQuickNote through gstrPath and gstrFound,
            ' which are set before the dialog opens.
            gstrPath = strFolder & "\" & PackName
            gstrFound = Strings.Left(Pack, 14)
            fclsQuickNote.MdiParent = Me.MdiParent
            fclsQuickNote.ShowDialog()
        End If
    End Sub

    Private Sub fclsCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving the folder lets Load restore it on the next start.
        My.Settings.sph = strFolder
        Me.Dispose()
    End Sub

    Private Sub fclsCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If another process with this name is running, the array has at least two entries, and
        ' End stops this instance.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then End
        strFolder = My.Settings.sph
        txtPath.Text = strFolder
    End Sub

    Private Sub tsbFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFormat.Click
        ' Switching format changes which files count as packs, so earlier results are cleared.
        strSnils = Nothing
        Position = 0
        lstDoubleNum.Items.Clear()
        ProgressBar1.Value = 0
        ToolTip.Active = False
        btnFolder.Focus()
    End Sub

    Private Sub picCalcExperience_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCalcExperience.Click
        Process.Start("http://tools-site.example/load/1-1-0-5")
    End Sub

    Private Sub fclsCheck_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' With a saved folder, focus goes straight to the check button so the user can start at
        ' once.
        If My.Settings.sph <> Nothing Then btnCheck.Focus()
    End Sub
End Class
