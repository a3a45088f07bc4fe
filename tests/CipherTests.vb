Imports System.Text

Public Class CipherTests

    <Fact>
    Public Sub 変換And複合GiveBackTheText()
        Using app As New Program()
            Dim original = "暗号くんのテスト。" & vbLf & "Hello, World! 123"
            ' With keys 12, 34, 56 and 78, each character code is shifted by 12034056078.
            app.SetKey({"12", "34", "56", "78"})
            app.Text = original
            app.Click("Button2")
            ' The converted text must be the character count and %, then one length#number entry
            ' per character, where the number may carry a minus sign.
            Assert.Matches("^" & original.Length & "%(\d+#-?\d+){" & original.Length & "}$", app.Text)
            ' Button2 stays disabled after a conversion until Button3 decodes the text.
            Assert.False(app.Find(Of Button)("Button2").Enabled)
            app.Click("Button3")
            Assert.Equal(original, app.Text)
            Assert.True(app.Find(Of Button)("Button2").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EveryKeyNumberChangesTheResult()
        Using app As New Program()
            Dim original = "key 1"
            app.SetKey({"12", "34", "56", "78"})
            app.Text = original
            app.Click("Button2")
            Dim converted = app.Text
            For i = 0 To 3
                Dim key = {"12", "34", "56", "78"}
                ' Each pass lowers one key by one, so the shift falls by 1000000000, 1000000, 1000
                ' or 1, and every key is shown to change the output.
                key(i) = CStr(CInt(key(i)) - 1)
                ' The key window's Button2 clears the keys so new ones can be typed.
                app.Click("Button2", app.Form.Form2Key入力)
                app.SetKey(key)
                app.Text = original
                ' The earlier conversion disabled Button2, so the reset menu re-enables it.
                app.Menu("リセット", "変換ボタン")
                app.Click("Button2")
                Assert.NotEqual(converted, app.Text)
            Next
            ' After the loop the key is still the last altered one, so the text converted with the
            ' first key must not decode back.
            app.Text = converted
            app.Click("Button3")
            Assert.NotEqual(original, app.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Inputs with no %, a missing second entry, text left over after the only entry, and a length
    ''' that is not a number.
    ''' </summary>
    <Theory>
    <InlineData("暗号くん")>
    <InlineData("2%3#100")>
    <InlineData("1%3#1003#100")>
    <InlineData("1%x#100")>
    Public Sub 複合RejectsTextNotIn変換Form(text As String)
        Using app As New Program()
            app.Text = text
            app.Click("Button3", opensDialog:=True)
            ' The error message, with its trailing space, must match exactly, and the box keeps
            ' the bad text.
            Assert.Equal("文字列データーのエラーです。 ", app.Answer("OK"))
            Assert.Equal(text, app.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 変換SavesTheOriginalInShiftJis()
        ' The copy is found as the only file of the working directory, so an empty temporary
        ' directory is used and restored and deleted afterwards.
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            Using app As New Program()
                Dim original = "変換元のコピー" & vbLf & "copy"
                app.Text = original
                ' Checking CheckBox1 makes Button2 also save a copy of the text.
                app.Run(Sub() app.Find(Of CheckBox)("CheckBox1").Checked = True)
                app.Click("Button2")
                Dim copy = IO.Directory.GetFiles(folder).Single()
                ' The copy's path ends in c:\暗号くん\ and a 14-digit name.
                Assert.Matches("c:\\暗号くん\\\d{14}\.txt$", copy)
                Assert.Equal(original, IO.File.ReadAllText(copy, Encoding.GetEncoding("shift_jis")))
            End Using
        Finally
            Environment.CurrentDirectory = previous
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

End Class
