''' <summary>
''' 成績の棒グラフ。Value（0～100 点）の割合だけ、幅を塗りつぶす。
''' </summary>
Public Class ColorProgressBar
    Inherits Control

    Private _Value As Integer

    Public Property Value() As Integer
        Get
            Return _Value
        End Get
        Set
            _Value = value
            ' Each change repaints the bar.
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Multiplying before the integer division keeps precision: width 200 at value 66 fills 132
        ' pixels.
        e.Graphics.FillRectangle(Brushes.DodgerBlue, 0, 0, Width * _Value \ 100, Height)
    End Sub

End Class
