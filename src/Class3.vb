''' <summary>
''' Decodes Form1's text of the form n% then n entries of length#number, subtracting Class2's key
''' from each number to rebuild one character.
''' </summary>
Public Class Class3

    '変換の書式「n%」に「桁数#数値」n個を読み、同じ鍵で元の文字列に戻す
    Public Function remake() As String
        Dim txt As String = Form1.RichTextBox1.Text
        Dim 鍵 As Double = New Class2().暗号化(0)
        Dim str As String = ""
        Dim p As Integer = InStr(txt, "%")
        Dim n As Integer = CInt(Left(txt, p - 1))
        Dim i, q, l As Integer

        For i = 1 To n
            q = InStr(p + 1, txt, "#")
            l = CInt(Mid(txt, p + 1, q - p - 1))
            str = str & Chr(CDbl(Mid(txt, q + 1, l)) - 鍵)
            p = q + l
        Next

        ' Text left after the nth entry is refused.
        If p <> Len(txt) Then Throw New FormatException()
        Return str
    End Function

End Class
