''' <summary>
''' Shifts a character code by the four key-window numbers, three digits per key.
''' </summary>
Public Class Class2

    'キー入力画面の4つの鍵(各-9から99)を3桁ずつ並べた数を文字コードに足す
    Public Function 暗号化(ByVal code As Long) As Double
        Dim key As Key入力 = Form1.Form2Key入力
        Return code + ((key.key00 * 1000 + key.key01) * 1000 + key.key02) * 1000 + key.key03
    End Function

End Class
