Imports System.ComponentModel

Public Class Form1

    ''' <summary>
    ''' Disabling the button keeps it from showing the key-entry form (the shared Form2Key入力 field)
    ''' again while it stays disabled.
    ''' </summary>
    Private Sub Key入力Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Key入力Button.Click
        Key入力Button.Enabled = False
        Form2Key入力.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' 暗号化バイナリー is reassigned from the text box, so its first size (α is zero here) does not
        ' matter. α then holds the character count passed to 変換.
        Dim α As Double
        Dim 暗号化バイナリー(α) As Char
        'array longer 型指定
        暗号化バイナリー = RichTextBox1.Text.ToArray()
        α = 暗号化バイナリー.Length
        ' When CheckBox1 is checked, the plain text is saved before encoding. It goes in Shift_JIS
        ' to C:\暗号くん, in a file named after the current time to the second.
        If CheckBox1.Checked = True Then
            Dim Ymd As String = Format(Now, "yyyyMMddHHmmss")
            IO.Directory.CreateDirectory("C:\暗号くん")
            Dim stmw As New IO.StreamWriter("c:\暗号くん\" & Ymd & ".txt", False, System.Text.Encoding.GetEncoding("shift_jis"))
            stmw.Write(RichTextBox1.Text)
            stmw.Close()
        End If
        変換(暗号化バイナリー, α)
        ' Disabled after encoding so the output is not encoded a second time. Button3, the save
        ' item and the 変換ボタン menu item re-enable it.
        Button2.Enabled = False
    End Sub
    ''' <summary>
    ''' Each character code goes through Class2.暗号化. Each result is written as its digit count, "#",
    ''' then its digits, and the whole is prefixed by the character count and "%". Example: two
    ''' characters giving 123 and 45 produce "2%3#1232#45".
    ''' </summary>
    Public Sub 変換(ByVal 文字 As Object, ByVal n As Object)
        Dim str As String
        Dim 暗号文 As String = ""
        Dim 桁数 As Double
        ' Declaring with n gives n+1 slots because VB array bounds are inclusive. Only indices up
        ' to UBound(文字) are filled.
        Dim 数値(n) As Double
        Dim obj As New Class2
        Dim j As Double

        'データー変換
        For j = 0 To UBound(文字)
            数値(j) = obj.暗号化(Asc(文字(j)))
        Next

        For j = 0 To UBound(文字)
            str = CStr(数値(j))
            桁数 = Len(str)
            暗号文 = 暗号文 & CStr(桁数) & "#" & str
        Next

        暗号文 = n & "%" & 暗号文

        RichTextBox1.Text = 暗号文
    End Sub

    ''' <summary>
    ''' If Class3.remake throws, the text box keeps its old text and a string-data error is shown.
    ''' Button2 is re-enabled either way.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim obj As New Class3

            RichTextBox1.Text = obj.remake()

        Catch ex As Exception
            MsgBox("文字列データーのエラーです。 ", MsgBoxStyle.Exclamation)
        End Try
        Button2.Enabled = True
    End Sub
    Public Form2Key入力 As New Key入力
    ''' <summary>
    ''' PrintLine writes the text followed by a line break. After saving, the box is cleared and
    ''' encoding is allowed again.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim FileName As String

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileName = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If

        Dim n As Integer
        n = FreeFile()
        FileOpen(n, FileName, OpenMode.Output)
        PrintLine(n, RichTextBox1.Text)
        FileClose()
        RichTextBox1.Text = ""
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' The box is cleared even if the dialog is cancelled. Each line read is appended with vbCrLf,
    ''' so the loaded text ends with a line break.
    ''' </summary>
    Private Sub 開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くToolStripMenuItem.Click
        Dim FileName As String
        RichTextBox1.Text = ""

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        Dim n As Integer
        n = FreeFile()
        FileOpen(n, FileName, OpenMode.Input)
        While Not EOF(n)
            Dim str As String = LineInput(n)
            RichTextBox1.Text = RichTextBox1.Text & str & vbCrLf

        End While
        FileClose(n)

    End Sub

    Private Sub 終了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Keeps the key-entry form minimized or restored in step with this form.
    ''' </summary>
    Public Sub Form1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then

            Form2Key入力.WindowState = FormWindowState.Minimized

        ElseIf Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then

            Form2Key入力.WindowState = FormWindowState.Normal

        End If


    End Sub
    ''' <summary>
    ''' Closing is cancelled unless the user answers Yes in the confirmation dialog.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Dim msg As String = "終了しますか？"
        Dim btns As MessageBoxButtons = MessageBoxButtons.YesNo

        Dim r As DialogResult = MessageBox.Show(msg, "終了確認ダイアログ", btns)

        If r = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Return
        End If

    End Sub

    Private Sub 変換ボタンToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換ボタンToolStripMenuItem.Click
        Button2.Enabled = True
    End Sub

    Private Sub テキストボックスToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles テキストボックスToolStripMenuItem.Click
        RichTextBox1.Text = ""
    End Sub

End Class
