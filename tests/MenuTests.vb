''' <summary>
''' Works Form1's menus: opening and saving text files through the file dialog, ending after a
''' yes-or-no question, resetting the convert button and the text, and the key window following
''' Form1's minimising and restoring.
''' </summary>
Public Class MenuTests

    Private Shared Function NewTextFile() As String
        ' Only a name is made here; each test writes or deletes the file itself.
        Return IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
    End Function

    <Fact>
    Public Sub 開くLoadsATextFile()
        Dim file = NewTextFile()
        IO.File.WriteAllText(file, "line 1" & vbCrLf & "line 2")
        Using app As New Program()
            app.Menu("ファイル", "開く", opensDialog:=True)
            app.Choose(file)
            ' Carriage returns are dropped before comparing, and every loaded line ends with a
            ' line feed.
            Assert.Equal("line 1" & vbLf & "line 2" & vbLf, app.Text.Replace(vbCr, ""))
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub 保存WritesTheTextAndEmptiesTheBox()
        Dim file = NewTextFile()
        Using app As New Program()
            app.Text = "saved text"
            ' Button2 is disabled first so the test can see 保存 enable it again.
            app.Run(Sub() app.Find(Of Button)("Button2").Enabled = False)
            app.Menu("ファイル", "保存", opensDialog:=True)
            app.Choose(file)
            Assert.Equal("", app.Text)
            Assert.True(app.Find(Of Button)("Button2").Enabled)
            ' The file gets the text followed by a CRLF, while the box is emptied.
            Assert.Equal("saved text" & vbCrLf, IO.File.ReadAllText(file))
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub 終了AsksBeforeEnding()
        Using app As New Program()
            app.Menu("ファイル", "終了", opensDialog:=True)
            Assert.Equal("終了しますか？", app.Answer("No"))
            ' Answering No leaves Form1 open.
            Assert.True(app.Run(Function() app.Form.Visible))
            ' Closing the window itself asks the same question, and Yes lets the form be disposed.
            app.Act(Sub() app.Form.Close(), opensDialog:=True)
            Assert.Equal("終了しますか？", app.Answer("Yes"))
            Program.WaitUntil(Function() app.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub リセットEnables変換AndEmptiesTheText()
        Using app As New Program()
            app.Text = "abc"
            app.Click("Button2")
            app.Menu("リセット", "変換ボタン")
            Assert.True(app.Find(Of Button)("Button2").Enabled)
            app.Menu("リセット", "テキストボックス")
            Assert.Equal("", app.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MinimisingForm1CarriesTheKeyWindow()
        Using app As New Program()
            Dim window = app.Form.Form2Key入力
            app.Click("Key入力Button")
            ' Minimising waits until the key window is the active form.
            Program.WaitUntil(Function() app.Run(Function() Form.ActiveForm Is window))
            app.Run(Sub() app.Form.WindowState = FormWindowState.Minimized)
            Program.WaitUntil(Function() app.Run(Function() window.WindowState) = FormWindowState.Minimized)
            app.Run(Sub() app.Form.WindowState = FormWindowState.Maximized)
            ' When Form1 is maximised, the key window returns to normal size rather than being
            ' maximised too.
            Program.WaitUntil(Function() app.Run(Function() window.WindowState) = FormWindowState.Normal)
        End Using
    End Sub

End Class
