Public Class JobTests

    <Fact>
    Sub SearchListsNumberOfFirstAndLaterPack()
        Dim folder = NewFolder(XmlPack(1), "<Snils>123-456-789 01</Snils>" & vbCrLf & "<Snils>111-111-111 11</Snils>",
                               XmlPack(2), "<Snils>222-222-222 22</Snils>",
                               XmlPack(3), "<Snils>333-333-333 33</Snils>" & vbCrLf & "<Snils>123-456-789 01</Snils>")
        OnUiThread(
            Sub()
                Dim form = MainForm(folder)
                Assert.Equal("Проверка завершена!", MessageOf(form.btnCheck))
                Assert.Equal({"123-456-789 01          " & XmlPack(1), "123-456-789 01          " & XmlPack(3)}, Listed(form))
            End Sub)
    End Sub
End Class
