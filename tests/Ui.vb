' The forms share one display and the search module's state, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms the way a user does, on a thread of its own for each test: My.Forms
' hands every thread a new main form.
Friend Module Ui

    ' An XML pack name: it fits the pattern that btnCheck_Click takes, and n tells packs apart.
    Function XmlPack(n As Integer) As String
        Return String.Format("PFR-700-Y-2010-ORG-075-001-000001-DCK-0000{0}-DPT-000000-DCK-00001.XML", n)
    End Function

    ' A new folder with the files named in packs, each followed by its text in that code page.
    Function NewFolder(codePage As Integer, ParamArray packs() As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For i = 0 To packs.Length - 1 Step 2
            File.WriteAllText(Path.Combine(folder, packs(i)), packs(i + 1), Text.Encoding.GetEncoding(codePage))
        Next
        Return folder
    End Function

    Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form In Application.OpenForms.Cast(Of Form).ToArray()
                        form.Close()
                    Next
                End Try
            End Sub)
        thread.IsBackground = True
        thread.Start()
        Assert.True(thread.Join(60000), "the form did not answer in time")
        If failure IsNot Nothing Then Throw New Exception("on the UI thread", failure)
    End Sub

    ' The main form as the program starts it, with the folder it restores from the last run.
    Function MainForm(folder As String) As fclsCheck
        CheckDoubleNum.My.Settings.sph = folder
        CheckDoubleNum.My.Forms.fclsCheck.Show()
        Return CheckDoubleNum.My.Forms.fclsCheck
    End Function

    ' Does action and hands the first modal window it opens to answer, which closes it; without an
    ' answer the window is closed. Returns that window, or Nothing when none opened.
    Function ModalOf(action As Action, Optional answer As Action(Of Form) = Nothing) As Form
        Dim found As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                found = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(form) form.Modal)
                If found Is Nothing Then Exit Sub
                timer.Stop()
                If answer Is Nothing Then found.Close() Else answer(found)
            End Sub
        timer.Start()
        action()
        timer.Stop()
        Return found
    End Function

    ' Raises a mouse event of control's own (such as "OnMouseDoubleClick") at point.
    Sub Mouse(control As Control, handler As String, point As Drawing.Point)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0)})
    End Sub

    ' The list in name order: GetFiles gives the packs in the order of the file system.
    Function Listed(form As fclsCheck) As String()
        Return form.lstDoubleNum.Items.Cast(Of String).OrderBy(Function(item) item).ToArray()
    End Function

    ' The caption of the message box that a click on button brings up.
    Function MessageOf(button As Button) As String
        Return ModalOf(AddressOf button.PerformClick).Text
    End Function
End Module
