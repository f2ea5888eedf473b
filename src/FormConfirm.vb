''' <summary>
''' Holds no code; tests answer it through BtnYes and BtnNo.
''' </summary>
Public Class FormConfirm

    '成績のクリアのかくにん（はい＝DialogResult.Yes、いいえ＝DialogResult.No）

End Class
