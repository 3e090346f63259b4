''' <summary>
''' Checks the search rules directly: how SearchSnils and SearchDoubleNum find a number in a line,
''' which message each kind of folder gets, and that a number repeated across packs lists each pack
''' once.
''' </summary>
Public Class RuleTests

    <Fact>
    Sub SearchSnilsTakesFirstNumberOfLine()
        SearchSnils("<a>123-456-789 01</a><b>987-654-321 00</b>")
        Assert.Equal("123-456-789 01", strSnils)
        SearchSnils("СНИЛС 987-654-321 00")
        Assert.Equal("987-654-321 00", strSnils)
        ' A hyphen in place of the space, an empty line and Nothing must all clear strSnils; it is
        ' prefilled so that any leftover value would show.
        For Each line In {"<a>123-456-789-01</a>", "", Nothing}
            strSnils = "123-456-789 01"
            SearchSnils(line)
            Assert.Null(strSnils)
        Next
        Assert.True(SearchDoubleNum("<a>123-456-789 01</a>", "123-456-789 01"))
        ' Position counts from 1: "<a>" fills characters 1 to 3, so the number starts at 4.
        Assert.Equal(4, Position)
        Assert.False(SearchDoubleNum("<a>987-654-321 00</a>", "123-456-789 01"))
    End Sub

    <Fact>
    Sub SearchSaysWhyNothingIsListed()
        Dim noFiles = NewFolder(1251)
        ' A file of another name, an XML name whose leading letter becomes a dot, and a read-only
        ' pack must all fail to count as packs.
        Dim noPacks = NewFolder(1251, "notes.txt", "123-456-789 01", "." & XmlPack(1).Substring(1), "123-456-789 01",
                                XmlPack(2), "123-456-789 01")
        File.SetAttributes(Path.Combine(noPacks, XmlPack(2)), FileAttributes.ReadOnly)
        Dim noDuplicates = NewFolder(1251, XmlPack(1), "123-456-789 01", XmlPack(2), "987-654-321 00")
        For Each folderAndCaption In {("", "Каталог не выбран!"), (noFiles, "Каталог не содержит файлов!"),
                                      (noPacks, "Каталог не содержит пачек!"), (noDuplicates, "Проверка завершена!")}
            OnUiThread(
                Sub()
                    Dim form = MainForm(folderAndCaption.Item1)
                    Assert.Equal(folderAndCaption.Item2, MessageOf(form.btnCheck))
                    Assert.Empty(form.lstDoubleNum.Items)
                End Sub)
        Next
    End Sub

    <Fact>
    Sub NumberInThreePacksListsEachPackOnce()
        ' Three packs with the same number must give three lines, one per pack, and no repeats for
        ' each matching pair.
        Dim folder = NewFolder(1251, XmlPack(1), "123-456-789 01", XmlPack(2), "123-456-789 01", XmlPack(3), "123-456-789 01")
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                MessageOf(form.btnCheck)
                Assert.Equal({"123-456-789 01          " & XmlPack(1), "123-456-789 01          " & XmlPack(2),
                              "123-456-789 01          " & XmlPack(3)}, Listed(form))
            End Sub)
    End Sub
End Class
