''' <summary>
''' Builds randomised long-division drills in which a three-digit number is divided by a one-digit
''' number, plus a label with a custom-coloured border. Each GetQues class works the same way and
''' shares no state with the others. Its constructor enumerates every dividend from 100 to 999 and
''' every divisor from 2 to 9 that matches a digit pattern, first for cases with a nonzero remainder
''' and then for exact cases. It draws three entries from the first pool and two from the second
''' into Question, and Answer gets the matching "quotient…remainder" text at the same index. Callers
''' read both lists only after construction.
''' </summary>
Public Class GetQues6
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    ''' <summary>
    ''' All generation happens here, so each new instance holds a fresh random set and the lists are
    ''' complete once New returns.
    ''' </summary>
    Public Sub New()
        GetQues()
    End Sub

    ''' <summary>
    ''' Returns the list the class itself fills, not a copy, so changes made by the caller show up
    ''' in this object.
    ''' </summary>
    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function
    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()
        Dim DmyList As New List(Of String)

        ' The leading digit is larger than the divisor, and neither it nor the first two digits
        ' divide evenly, so each step of the division carries a remainder. For example, 537÷4
        ' passes because 5, 53 and 537 all leave 1.
        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        If i > a AndAlso i Mod a <> 0 AndAlso (10 * i + j) Mod a <> 0 AndAlso (100 * i + 10 * j + k) Mod a <> 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        ' Draws three entries and empties DmyList, so the second pass below refills the same list
        ' from zero.
        GetQuestionAndAnswer(DmyList, 3)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' The carries are the same as in the first pass, but the whole number
                        ' divides exactly. For example, 536÷4 gives 134 with 0 left.
                        If i > a AndAlso i Mod a <> 0 AndAlso (10 * i + j) Mod a <> 0 AndAlso (100 * i + 10 * j + k) Mod a = 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 2)
    End Sub

    ''' <summary>
    ''' Picks entries without replacement by removing each drawn one. DmyList must hold at least
    ''' GetNumber entries, or the index access fails.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(ByVal DmyList As List(Of String), ByVal GetNumber As Integer)
        Dim RandomSet As New Random
        For i As Integer = 0 To GetNumber - 1
            Dim FetchNum As Integer = RandomSet.Next(0, DmyList.Count)
            Question.Add(DmyList(FetchNum))
            ' Splitting on the division sign gives the dividend at index 0 and the divisor at
            ' index 1.
            Dim Ary As String() = DmyList(FetchNum).Split("÷"c)
            Dim num1 As Integer = CType(Ary(0), Integer)
            Dim num2 As Integer = CType(Ary(1), Integer)
            ' Integer division and Mod give the answer text. For example, 537÷4 becomes "134…1".
            Answer.Add((num1 \ num2).ToString + "…" + (num1 Mod num2).ToString)
            DmyList.RemoveAt(FetchNum)
        Next
        ' Empties the caller's list, which GetQues relies on before building its second pool.
        DmyList.Clear()
    End Sub

End Class

Public Class GetQues7
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    Public Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function
    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()
        Dim DmyList As New List(Of String)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' The leading digit divides exactly, and the second digit is larger than
                        ' the divisor but not a multiple of it. For example, 658÷3 passes: 6
                        ' divides, 5 leaves 2, and 658 leaves 1, giving "219…1".
                        If i Mod a = 0 AndAlso j > a AndAlso j Mod a <> 0 AndAlso (100 * i + 10 * j + k) Mod a <> 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 3)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' Same digit rule, with no remainder overall. For example, 657÷3 gives 219
                        ' because the digit sum 18 is a multiple of 3.
                        If i Mod a = 0 AndAlso j > a AndAlso j Mod a <> 0 AndAlso (100 * i + 10 * j + k) Mod a = 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 2)
    End Sub

    ''' <summary>
    ''' Same draw-and-remove routine as in GetQues6. It fills this instance's own Question and
    ''' Answer lists.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(ByVal DmyList As List(Of String), ByVal GetNumber As Integer)
        Dim RandomSet As New Random
        For i As Integer = 0 To GetNumber - 1
            Dim FetchNum As Integer = RandomSet.Next(0, DmyList.Count)
            Question.Add(DmyList(FetchNum))
            Dim Ary As String() = DmyList(FetchNum).Split("÷"c)
            Dim num1 As Integer = CType(Ary(0), Integer)
            Dim num2 As Integer = CType(Ary(1), Integer)
            Answer.Add((num1 \ num2).ToString + "…" + (num1 Mod num2).ToString)
            DmyList.RemoveAt(FetchNum)
        Next
        DmyList.Clear()
    End Sub

End Class

Public Class GetQues8
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    Public Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function
    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()
        Dim DmyList As New List(Of String)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' The leading digit leaves a remainder, the first two digits divide
                        ' exactly, and the last digit does not. For example, 726÷4 has 7 leave 3,
                        ' 72 divide exactly, and 6 leave 2, giving "181…2".
                        If i > a AndAlso i Mod a <> 0 AndAlso (10 * i + j) Mod a = 0 AndAlso k Mod a <> 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 3)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' Only the last digit differs from the first pass: it must be a multiple
                        ' of the divisor. For example, 728÷4 gives 182.
                        If i > a AndAlso i Mod a <> 0 AndAlso (10 * i + j) Mod a = 0 AndAlso k Mod a = 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 2)
    End Sub

    Private Sub GetQuestionAndAnswer(ByVal DmyList As List(Of String), ByVal GetNumber As Integer)
        Dim RandomSet As New Random
        For i As Integer = 0 To GetNumber - 1
            Dim FetchNum As Integer = RandomSet.Next(0, DmyList.Count)
            Question.Add(DmyList(FetchNum))
            Dim Ary As String() = DmyList(FetchNum).Split("÷"c)
            Dim num1 As Integer = CType(Ary(0), Integer)
            Dim num2 As Integer = CType(Ary(1), Integer)
            Answer.Add((num1 \ num2).ToString + "…" + (num1 Mod num2).ToString)
            DmyList.RemoveAt(FetchNum)
        Next
        DmyList.Clear()
    End Sub

End Class

Public Class GetQues9
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    Public Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function
    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()
        Dim DmyList As New List(Of String)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' The first two digits are each multiples of the divisor, and i being a
                        ' multiple also forces the divisor to be at most i. Only the last digit
                        ' leaves a remainder, so 485÷4 gives "121…1".
                        If i Mod a = 0 AndAlso j Mod a = 0 AndAlso k Mod a <> 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 3)

        For i As Integer = 1 To 9
            For j As Integer = 0 To 9
                For k As Integer = 0 To 9
                    For a As Integer = 2 To 9
                        ' All three digits are multiples of the divisor. For example, 484÷4 gives
                        ' 121 exactly.
                        If i Mod a = 0 AndAlso j Mod a = 0 AndAlso k Mod a = 0 Then
                            DmyList.Add(i.ToString + j.ToString + k.ToString + "÷" + a.ToString)
                        End If
                    Next
                Next
            Next
        Next
        GetQuestionAndAnswer(DmyList, 2)
    End Sub

    Private Sub GetQuestionAndAnswer(ByVal DmyList As List(Of String), ByVal GetNumber As Integer)
        Dim RandomSet As New Random
        For i As Integer = 0 To GetNumber - 1
            Dim FetchNum As Integer = RandomSet.Next(0, DmyList.Count)
            Question.Add(DmyList(FetchNum))
            Dim Ary As String() = DmyList(FetchNum).Split("÷"c)
            Dim num1 As Integer = CType(Ary(0), Integer)
            Dim num2 As Integer = CType(Ary(1), Integer)
            Answer.Add((num1 \ num2).ToString + "…" + (num1 Mod num2).ToString)
            DmyList.RemoveAt(FetchNum)
        Next
        DmyList.Clear()
    End Sub

End Class

''' <summary>
''' A Label that draws its own border after each paint message, using a plain rectangle for a custom
''' colour or the visual-style border for the default grey.
''' </summary>
Public Class LabelEx
    Inherits Label

    'スーパークラスのWndProcをオーバーライドする
    Private Const WM_PAINT As Integer = &HF

    '枠線の色を表す変数
    Private _CustomBorderColor As Color = Color.FromArgb(171, 173, 179)

    Public Sub New()
        MyBase.New()
    End Sub

    <System.ComponentModel.Description("Labelの枠線の色を指定します。")>
    Public Property CustomBorderColor() As Color
        Get
            Return _CustomBorderColor
        End Get
        Set
            ' Repaints only when the colour really changes. Refresh forces a paint, so WndProc
            ' draws the new border right away.
            If _CustomBorderColor <> value Then
                _CustomBorderColor = value
                Me.Refresh()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The base class paints the label first, so the border drawn afterwards sits on top instead of
    ''' being painted over.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)

        ' Reacts only to the paint message. The fixed grey also serves as the default marker, so
        ' choosing exactly that colour yields the visual-style border rather than a plain
        ' rectangle.
        If m.Msg = WM_PAINT Then
            ' Width and height are reduced by one because a one-pixel pen rectangle covers one
            ' pixel past its size. Without this, the right and bottom edges would be clipped.
            Using g As Graphics = Me.CreateGraphics()
                '「枠線の色」と初期状態の色が違うか調べる
                If _CustomBorderColor <> Color.FromArgb(171, 173, 179) Then
                    'Penオブジェクトの作成
                    Using p As New Pen(_CustomBorderColor)
                        'オブジェクトを描く
                        g.DrawRectangle(p, 0, 0,
                            Me.Width - 1, Me.Height - 1)
                    End Using
                Else
                    'デフォルトの色で描く
                    ControlPaint.DrawVisualStyleBorder(g,
                        New Rectangle(0, 0,
                            Me.Width - 1, Me.Height - 1))
                End If
            End Using
        End If
    End Sub

End Class
