''' <summary>
''' Drives Form1's key window: Key入力Button opens it, Button1 stores four numbers and locks the
''' boxes, Button2 zeroes and unlocks them, and a box that is not a number is refused with a
''' message.
''' </summary>
Public Class KeyWindowTests

    ''' <summary>
    ''' Reads the four stored key fields in box order.
    ''' </summary>
    Private Shared Function Keys(window As Key入力) As Long()
        Return {window.key00, window.key01, window.key02, window.key03}
    End Function

    <Fact>
    Public Sub Key入力OpensTheKeyWindow()
        Using app As New Program()
            app.Click("Key入力Button")
            Assert.True(app.Run(Function() app.Form.Form2Key入力.Visible))
            ' Key入力Button stays disabled while the window is open.
            Assert.False(app.Find(Of Button)("Key入力Button").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Key確定SetsAndLocksTheKeys_クリアClearsThem()
        Using app As New Program()
            Dim window = app.Form.Form2Key入力
            app.SetKey({"12", "-3", "56", "7"})
            ' A minus sign is accepted, so "-3" is stored as -3.
            Assert.Equal({12L, -3L, 56L, 7L}, Keys(window))
            ' After confirming, the last box is read-only and Button1 disabled.
            Assert.True(app.Find(Of TextBox)("TextBox4", window).ReadOnly)
            Assert.False(app.Find(Of Button)("Button1", window).Enabled)
            app.Click("Button2", window)
            Assert.Equal({0L, 0L, 0L, 0L}, Keys(window))
            Assert.Equal("", app.Find(Of TextBox)("TextBox1", window).Text)
            Assert.False(app.Find(Of TextBox)("TextBox4", window).ReadOnly)
            Assert.True(app.Find(Of Button)("Button1", window).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Key確定WithABoxNotANumberKeepsTheKeys()
        Using app As New Program()
            Dim window = app.Form.Form2Key入力
            app.SetKey({"12", "34", "x", "78"}, opensDialog:=True)
            Assert.Equal("数値を4種類入力して下さい", app.Answer("OK"))
            ' Although the first two boxes hold numbers, no key is stored, and the boxes and
            ' Button1 stay usable.
            Assert.Equal({0L, 0L, 0L, 0L}, Keys(window))
            Assert.False(app.Find(Of TextBox)("TextBox1", window).ReadOnly)
            Assert.True(app.Find(Of Button)("Button1", window).Enabled)
        End Using
    End Sub

End Class
