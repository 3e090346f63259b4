''' <summary>
''' Exercises the main form the way a user would. Each test builds a temporary folder of packs in a
''' given code page, shows the form with that folder restored from settings, and clicks through
''' search, the viewer, printing, help and about. Each body runs inside OnUiThread, and ModalOf
''' catches and answers the modal windows, so a test reads its result from a message caption or from
''' the window it got back. The list in lstDoubleNum, strSnils, Position and My.Settings.sph are
''' state the tests set and check directly.
''' </summary>
Public Class JobTests

    <Fact>
    Sub StartRestoresFolderAndCloseSavesIt()
        ' An empty folder is enough here, because only the path's round trip through the settings
        ' is checked.
        Dim folder = NewFolder(1251)
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                Assert.Equal(folder, form.txtPath.Text)
                ' Clearing the setting first means the next assertion can pass only if closing the
                ' form writes the path back.
                CheckDoubleNum.My.Settings.sph = ""
                form.Close()
                Assert.Equal(folder, CheckDoubleNum.My.Settings.sph)
            End Sub)
    End Sub

    <Fact>
    Sub ChooseFolderShowsItAndClearsList()
        Dim folder = NewFolder(1251)
        OnUiThread(
            Sub()
                ' A stale list line, number and position are planted so that the asserts below
                ' show that choosing a folder resets all three.
                Dim form = MainForm(Nothing)
                form.lstDoubleNum.Items.Add("123-456-789 01          " & XmlPack(1))
                strSnils = "123-456-789 01"
                Position = 7
                form.fldFolderDialog.SelectedPath = folder
                ' The dialog's path is preset, so accepting the window that opens stands for the
                ' user picking that folder.
                ModalOf(AddressOf form.btnFolder.PerformClick, Sub(dialog) dialog.AcceptButton.PerformClick())
                Assert.Equal(folder, form.txtPath.Text)
                Assert.Empty(form.lstDoubleNum.Items)
                Assert.Null(strSnils)
                Assert.Equal(0, Position)
            End Sub)
    End Sub

    <Fact>
    Sub SearchListsNumberOfFirstAndLaterPack()
        ' Packs 1 and 3 share 123-456-789 01 and every other number occurs once, so exactly two
        ' lines are expected, one for each pack holding the shared number.
        Dim folder = NewFolder(1251, XmlPack(1), "<Snils>123-456-789 01</Snils>" & vbCrLf & "<Snils>111-111-111 11</Snils>",
                               XmlPack(2), "<Snils>222-222-222 22</Snils>",
                               XmlPack(3), "<Snils>333-333-333 33</Snils>" & vbCrLf & "<Snils>123-456-789 01</Snils>")
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                Assert.Equal("Проверка завершена!", MessageOf(form.btnCheck))
                Assert.Equal({"123-456-789 01          " & XmlPack(1), "123-456-789 01          " & XmlPack(3)}, Listed(form))
            End Sub)
    End Sub

    <Fact>
    Sub Format40SearchesNumberedPacksAndViewerReadsDosText()
        ' A bare number with no tag, written in DOS code page 866, in two numbered files that hold
        ' the same number.
        Dim pack = "<ФИО>Иванов</ФИО>" & vbCrLf & "123-456-789 01"
        Dim folder = NewFolder(866, "00000001.001", pack, "00000001.002", pack)
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                ' In the default mode numbered files are not packs, so the first search finds
                ' none; the toolbar button switches the mode, and a second click later clears the
                ' list.
                Assert.Equal("Каталог не содержит пачек!", MessageOf(form.btnCheck))
                form.tsbFormat.PerformClick()
                Assert.Equal("Проверка завершена!", MessageOf(form.btnCheck))
                Assert.Equal(2, form.lstDoubleNum.Items.Count)
                form.lstDoubleNum.SelectedIndex = 0
                Dim text As String = Nothing
                ModalOf(Sub() Mouse(form.lstDoubleNum, "OnMouseDoubleClick", form.lstDoubleNum.GetItemRectangle(0).Location),
                        Sub(viewer)
                            ' The viewer's text must contain the Cyrillic name again, which shows
                            ' that the file is read back in code page 866.
                            text = CType(viewer, fclsQuickNote).rtbQuickNote.Text
                            viewer.Close()
                        End Sub)
                Assert.Contains("Иванов", text)
                form.tsbFormat.PerformClick()
                Assert.Empty(form.lstDoubleNum.Items)
            End Sub)
    End Sub

    <Fact>
    Sub DoubleClickShowsPackWithNumberSelected()
        Dim pack = "<ФИО>Петров</ФИО>" & vbCrLf & "<Snils>123-456-789 01</Snils>"
        Dim folder = NewFolder(1251, XmlPack(1), pack, XmlPack(2), pack)
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                MessageOf(form.btnCheck)
                form.lstDoubleNum.SelectedIndex = 1
                Dim text As String = Nothing, selectedOnOpen As String = Nothing, selectedOnClick As String = Nothing
                Dim openSecond =
                    Sub() ModalOf(Sub() Mouse(form.lstDoubleNum, "OnMouseDoubleClick", form.lstDoubleNum.GetItemRectangle(1).Location),
                                  Sub(viewer)
                                      ' The number must already be selected on opening, and a
                                      ' click inside the text after the selection is cleared must
                                      ' select it again.
                                      Dim note = CType(viewer, fclsQuickNote).rtbQuickNote
                                      text = note.Text
                                      selectedOnOpen = note.SelectedText
                                      note.Select(0, 0)
                                      Mouse(note, "OnMouseDown", New Drawing.Point(1, 1))
                                      selectedOnClick = note.SelectedText
                                      viewer.Close()
                                  End Sub)
                openSecond()
                Assert.Contains("Петров", text)
                Assert.Equal("123-456-789 01", selectedOnOpen)
                Assert.Equal("123-456-789 01", selectedOnClick)
                ' A pack changed since the search no longer holds the number: it opens with nothing
                ' selected, and a click in it does not fail.
                For Each changed In Directory.GetFiles(folder)
                    File.WriteAllText(changed, "<Snils>123-456-789 99</Snils>")
                Next
                openSecond()
                Assert.Equal("<Snils>123-456-789 99</Snils>", text)
                Assert.Equal("", selectedOnOpen)
                ' With only two items, a point just above the list's lower edge is expected to hit
                ' no item, so the double-click must open no window.
                Dim below = New Drawing.Point(1, form.lstDoubleNum.ClientSize.Height - 2)
                Assert.Null(ModalOf(Sub() Mouse(form.lstDoubleNum, "OnMouseDoubleClick", below)))
            End Sub)
    End Sub

    <Fact>
    Sub PrintFillsPagesAndStartsOverEachTime()
        OnUiThread(
            Sub()
                Dim form = MainForm(Nothing)
                Dim preview As New Drawing.Printing.PreviewPrintController
                form.prnPrintDocument.PrintController = preview
                ' An empty list gives a warning box instead of a print preview.
                Assert.Equal("Внимание!", ModalOf(AddressOf form.tsbPrint.PerformClick).Text)
                ' Two hundred lines, with pack names cycling through ten values, are enough to
                ' need more than one page.
                For i = 1 To 200
                    form.lstDoubleNum.Items.Add("123-456-789 01          " & XmlPack(i Mod 10))
                Next
                Assert.Null(ModalOf(AddressOf form.tsbPrint.PerformClick))
                Dim pages = preview.GetPreviewPageInfo().Length
                Assert.True(pages > 1)
                ' Printing again must give the same page count, so the page state cannot be
                ' carried over from the previous print.
                form.tsbPrint.PerformClick()
                Assert.Equal(pages, preview.GetPreviewPageInfo().Length)
                ' An item that is not a string makes printing end in an error box.
                form.lstDoubleNum.Items.Add(New Object)
                Assert.Equal("Ошибка!", ModalOf(AddressOf form.tsbPrint.PerformClick).Text)
            End Sub)
    End Sub

    <Fact>
    Sub HelpOpensTheFileBesideTheProgram()
        OnUiThread(Sub() ModalOf(AddressOf MainForm(Nothing).mnuHelp.PerformClick))
        Dim help = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "checkdoublenum.chm")
        ' Every compiled HTML help file begins with ITSF, so this shows that a real help file sits
        ' beside the program.
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(help), 0, 4))
    End Sub

    <Fact>
    Sub AboutShowsNameAndCloses()
        OnUiThread(
            Sub()
                Dim form = MainForm(Nothing)
                ' Closing through the dialog's own button must leave it hidden, which the last
                ' assertion checks.
                Dim about = CType(ModalOf(AddressOf form.mnuAbout.PerformClick, Sub(dialog) CType(dialog, fclsAbout).btnClose.PerformClick()), fclsAbout)
                Assert.StartsWith("Поиск дублированных СНИЛС", about.Label1.Text)
                Assert.False(about.Visible)
            End Sub)
    End Sub
End Class
