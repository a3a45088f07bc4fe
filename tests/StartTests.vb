''' <summary>
''' Starting the program shows Form1 titled 暗号くん with an icon 16 pixels wide.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensForm1WithItsIcon()
        Using app As New Program()
            Assert.Equal("暗号くん", app.Run(Function() app.Form.Text))
            Assert.True(app.Run(Function() app.Form.Visible))
            Assert.Equal(16, app.Run(Function() app.Form.Icon.Width))
        End Using
    End Sub

End Class
