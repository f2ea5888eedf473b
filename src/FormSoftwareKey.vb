''' <summary>
''' Shows a key pad that closes on the first press and leaves the pressed button, or the close
''' button, in TenKey.
''' </summary>
Public Class FormSoftwareKey
    'ソフトウェアキーボード
    Public TenKey As Button

    Private Sub FormSoftwareKey_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim Btn() As Button = {Btn0, Btn1, Btn2, Btn3, Btn4, Btn5, Btn6, Btn7, Btn8, Btn9, BtnAmari}
        For Each b As Button In Btn
            AddHandler b.Click, AddressOf KeyClick
        Next

    End Sub
    Private Sub KeyClick(sender As Object, e As EventArgs)
        TenKey = sender
        Call Me.Close()
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Storing BtnClose lets a close be told apart from a key press.
        TenKey = BtnClose
        Call Me.Close()
    End Sub

End Class
