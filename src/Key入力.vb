''' <summary>
''' Reads four whole numbers from four text boxes into the public key fields and then locks the
''' boxes; a second button zeroes the keys and reopens entry.
''' </summary>
Public Class Key入力

    ''' <summary>
    ''' Long fields start at zero and return to zero on reset.
    ''' </summary>
    Public key00, key01, key02, key03 As Long

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CLng fails on empty, non-numeric or out-of-range text, and it rounds halves to even, so
        ' "12.5" gives 12.
        Try
            ' All four boxes are converted before any key changes.
            Dim keys() As Long = {CLng(TextBox1.Text), CLng(TextBox2.Text), CLng(TextBox3.Text), CLng(TextBox4.Text)}
            key00 = keys(0)
            key01 = keys(1)
            key02 = keys(2)
            key03 = keys(3)
            TextBox1.ReadOnly = True
            TextBox2.ReadOnly = True
            TextBox3.ReadOnly = True
            TextBox4.ReadOnly = True
            ' Once disabled, this button can only be re-enabled by Button2.
            Button1.Enabled = False
        Catch
            ' Button1 is left enabled here so the user can correct the input and retry.
            MsgBox("数値を4種類入力して下さい")
            TextBox1.ReadOnly = False
            TextBox2.ReadOnly = False
            TextBox3.ReadOnly = False
            TextBox4.ReadOnly = False
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        key00 = 0
        key01 = 0
        key02 = 0
        key03 = 0
        Button1.Enabled = True
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox1.ReadOnly = False
        TextBox2.ReadOnly = False
        TextBox3.ReadOnly = False
        TextBox4.ReadOnly = False
    End Sub

End Class
