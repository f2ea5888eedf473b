''' <summary>
''' Builds sets of five division drills with a single-digit divisor from 2 to 9. Each class lists
''' every dividend and divisor pair that fits one shape of long division, then draws from that list
''' at random. Each constructor runs GetQues immediately. GetQues fills a scratch list with strings
''' such as "75÷5" and hands it to GetQuestionAndAnswer. That routine removes each drawn entry,
''' appends it to Question, splits it at ÷ and appends "quotient…remainder" to Answer, so the two
''' lists stay aligned by index. Two-pool classes draw three from the first pool and then two from
''' the second, and callers read the results through ResultQuestion and ResultAnswer.
''' </summary>
Public Class GetQues1

    ''' <summary>
    ''' Question holds problems as dividend÷divisor text, and Answer holds quotient…remainder text
    ''' at the same index; only GetQuestionAndAnswer appends to them, always one of each per draw.
    ''' </summary>
    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    ''' <summary>
    ''' All generation happens here, so a new instance already holds its five problems and needs no
    ''' further call; each new instance draws its own random set.
    ''' </summary>
    Sub New()
        GetQues()
    End Sub

    ''' <summary>
    ''' Returns the field itself, so any change the caller makes to this list is made to this
    ''' object's list.
    ''' </summary>
    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Jyuu supplies the tens digit and Ichi the ones digit. Jyuu &gt; Shita makes the quotient two
    ''' digits, Jyuu Mod Shita &lt;&gt; 0 carries a remainder into the ones step, and the final Mod
    ''' test keeps the answer's remainder at 0.
    ''' </summary>
    Private Sub GetQues()

        ' Scratch pool of candidate strings; it lives only for this call, and GetQuestionAndAnswer
        ' both shrinks it and empties it.
        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：2桁のわられる数すべてに対して。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                ' Worked case for the filter below: 75÷5 is kept because 7 > 5, 7 Mod 5 = 2 and 75
                ' Mod 5 = 0, which gives 15…0, while 72÷5 fails the last test.
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちません。

                    If (Jyuu > Shita) AndAlso ((Jyuu Mod Shita) <> 0) AndAlso (((10 * Jyuu) + Ichi) Mod Shita = 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 5)

    End Sub

    ''' <summary>
    ''' Draws GetNumber distinct entries from DmyList at random, records each as a question, and
    ''' computes its answer from the numbers themselves. DmyList is changed in place and must hold
    ''' at least GetNumber entries, because on an empty list rand.Next returns 0 and indexing it
    ''' throws.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        ' With GetNumber = 0 the body never runs and only the Clear below takes effect.
        For i = 0 To GetNumber - 1

            ' The upper bound is exclusive, so DmyNum is always a valid index into the current,
            ' shrinking list.
            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            ' Each pool string holds exactly one ÷, so EachNum has two parts: the dividend digits
            ' and the divisor digit. The Integer assignments that follow convert that text
            ' implicitly, for example "75" to 75.
            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' Integer division and Mod work out the answer directly rather than from the digit
            ' tests: for 75÷5, Shou = 15 and Amari = 0, stored as "15…0".
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            ' Removing the drawn entry stops a later draw in this call from repeating it, and
            ' every pool string is unique, so the questions never repeat.
            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        ' Clearing matters because the caller's list object is reused, and in the two-pool classes
        ' the second enumeration adds to this same list.
        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses three-digit dividends whose hundreds digit alone exceeds the divisor, which gives a
''' three-digit quotient. Three draws leave a remainder and two divide exactly.
''' </summary>
Public Class GetQues10

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Leaves Question with three first-pool problems followed by two second-pool problems, in that
    ''' order.
    ''' </summary>
    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Hyaku supplies the hundreds digit, Jyuu the tens and Ichi the ones. Because the first two
    ''' digits divide exactly, the final remainder is Ichi Mod Shita.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Worked case: 754÷5 is kept because 7 > 5, 7 Mod 5 = 2, 75 Mod 5 = 0 and 4
                    ' Mod 5 = 4, and it is answered 150…4.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku > Shita) AndAlso (Hyaku Mod Shita <> 0) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi Mod Shita <> 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)


        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            ' Second pool: Ichi Mod Shita = 0 makes the division exact, and Ichi may be 0, as
            ' in 750÷5 giving 150…0. DmyList is empty again here because GetQuestionAndAnswer
            ' cleared it.
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Another entry from this pool: 755÷5, where 5 Mod 5 = 0, gives 151…0. The two
                    ' pools differ only in the last test, so none of the five questions repeats.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku > Shita) AndAlso (Hyaku Mod Shita <> 0) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi Mod Shita = 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)


    End Sub

    ''' <summary>
    ''' This is the same drawing routine as in GetQues1, called with 3 and then with 2.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 984÷7, which is in the first pool because 98 Mod 7 = 0 and 4 Mod 7 = 4, Shou =
            ' 140 and Amari = 4.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses three-digit dividends whose hundreds digit is below the divisor, so the quotient starts at
''' the tens place and always ends in 0. Three draws leave a remainder of Ichi and two divide
''' exactly.
''' </summary>
Public Class GetQues15

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' In the first pool, Ichi &lt; Shita with a nonzero Mod limits Ichi to 1 through Shita -
    ''' 1, and that value is also the remainder.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Worked case: 243÷4 is kept because 2 < 4, 24 Mod 4 = 0, 3 < 4 and 3 Mod 4 =
                    ' 3, and it is answered 60…3.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算立ちます。

                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi < Shita) AndAlso (Ichi Mod Shita <> 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)

        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' An entry from this pool: 240÷4 gives 60…0.
                    For Shita As Integer = 2 To 9

                        ' With Ichi < Shita, Ichi Mod Shita = 0 holds only for Ichi = 0, so
                        ' every dividend in this pool ends in 0.
                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi < Shita) AndAlso (Ichi Mod Shita = 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)

    End Sub

    ''' <summary>
    ''' The first pool must supply three entries and the second pool two.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 182÷3, Shou = 60 and Amari = 2, stored as "60…2".
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Like GetQues15, the hundreds digit is below the divisor and the first two digits divide exactly,
''' but here the last digit exceeds the divisor, so the quotient's ones digit is at least 1. Three
''' draws leave a remainder and two are exact.
''' </summary>
Public Class GetQues14

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Ichi &gt; Shita keeps divisor 9 out of both pools, since Ichi is at most 9.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Worked case: 127÷4 is kept because 1 < 4, 12 Mod 4 = 0, 7 > 4 and 7 Mod 4 =
                    ' 3, and it is answered 31…3.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi > Shita) AndAlso (Ichi Mod Shita <> 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)


        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' An entry from this pool: 126÷3, with 6 > 3 and 6 Mod 3 = 0, gives 42…0.
                    For Shita As Integer = 2 To 9

                        ' Ichi must be at least twice Shita here, so only divisors 2 to 4
                        ' qualify. Ichi equal to Shita falls in neither pool.
                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita = 0) AndAlso (Ichi > Shita) AndAlso (Ichi Mod Shita = 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)

    End Sub

    ''' <summary>
    ''' For every i from 0 to 4, Question(i) and Answer(i) describe the same problem.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 189÷2, Shou = 94 and Amari = 1.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses three-digit dividends whose hundreds digit is below the divisor and whose first two digits
''' leave a remainder that carries into the ones step. The first pool ends with a remainder and the
''' second divides exactly.
''' </summary>
Public Class GetQues13

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' The expression ((10 * remainder of the first two digits) + Ichi) Mod Shita is the
    ''' remainder of the whole division. For 253÷7: 25 Mod 7 = 4, then 43 Mod 7 = 1.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Another kept case: 163÷5, where 16 Mod 5 = 1 and 13 Mod 5 = 3, is answered
                    ' 32…3.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita <> 0) AndAlso ((10 * (((10 * Hyaku) + Jyuu) Mod Shita)) + Ichi) Mod Shita <> 0 Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)

        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    For Shita As Integer = 2 To 9

                        ' This is the same carry test as the first pool, but the last step must
                        ' come out even: for 252÷7, 25 Mod 7 = 4 and 42 Mod 7 = 0, so it is
                        ' answered 36…0.
                        If (Hyaku < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita <> 0) AndAlso ((10 * (((10 * Hyaku) + Jyuu) Mod Shita)) + Ichi) Mod Shita = 0 Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku


        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)

    End Sub

    ''' <summary>
    ''' Each pool string is unique and the two pools differ only in the final test, so no question
    ''' repeats among the five.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            ' Amari matches the filter's last Mod: for 134÷3 both are 2, and Shou = 44.
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses three-digit dividends whose hundreds digit divides exactly and whose tens digit is below
''' the divisor, so the quotient has 0 in its tens place. Three draws leave a remainder and two are
''' exact.
''' </summary>
Public Class GetQues12

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Since Hyaku Mod Shita = 0 and Jyuu &lt; Shita, the remainder of the first two digits equals
    ''' Jyuu, so the &lt;&gt; 0 test requires Jyuu to be at least 1.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Worked case: 415÷4 is kept because 4 Mod 4 = 0, 1 < 4, 41 Mod 4 = 1 and 15
                    ' Mod 4 = 3, and it is answered 103…3. Hyaku Mod Shita = 0 needs Shita ≤
                    ' Hyaku, so divisor 9 pairs only with hundreds digit 9.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku Mod Shita = 0) AndAlso (Jyuu < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita <> 0) AndAlso ((10 * (((10 * Hyaku) + Jyuu) Mod Shita)) + Ichi) Mod Shita <> 0 Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku


        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)


        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' An entry from this pool: 416÷4, where 16 Mod 4 = 0, gives 104…0.
                    For Shita As Integer = 2 To 9

                        If (Hyaku Mod Shita = 0) AndAlso (Jyuu < Shita) AndAlso (((10 * Hyaku) + Jyuu) Mod Shita <> 0) AndAlso ((10 * (((10 * Hyaku) + Jyuu) Mod Shita)) + Ichi) Mod Shita = 0 Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)

    End Sub

    ''' <summary>
    ''' It is called with 3 and then with 2, and the pools are filled one after the other in the
    ''' same list.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 624÷6, a second-pool entry because 62 Mod 6 = 2 and 24 Mod 6 = 0, Shou = 104 and
            ' Amari = 0.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses three-digit dividends whose hundreds and tens digits each divide exactly, which gives a
''' three-digit quotient with no carries. Three draws leave a remainder and two are exact.
''' </summary>
Public Class GetQues11

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Jyuu = 0 passes Jyuu Mod Shita = 0, so both pools include a 0 in the tens place, for example
    ''' 805÷4 giving 201…1.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：3桁のわる数すべてに対して。

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Worked case: 845÷4 is kept because 8 and 4 are both divisible by 4 and 5 Mod
                    ' 4 = 1, and it is answered 211…1.
                    For Shita As Integer = 2 To 9

                        ' 条件：一度目の筆算たちません。

                        If (Hyaku Mod Shita = 0) AndAlso (Jyuu Mod Shita = 0) AndAlso (Ichi Mod Shita <> 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku


        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)


        ' 条件：2桁のわる数すべてに対して。 最初の筆算商は一桁

        For Hyaku As Integer = 1 To 9
            For Jyuu As Integer = 0 To 9
                For Ichi As Integer = 0 To 9
                    ' Ichi = 0 also passes here, so the pool holds 480÷4 giving 120…0 as well as
                    ' 844÷4 giving 211…0.
                    For Shita As Integer = 2 To 9

                        If (Hyaku Mod Shita = 0) AndAlso (Jyuu Mod Shita = 0) AndAlso (Ichi Mod Shita = 0) Then

                            ' とりあえず条件に合ったの全部集めます。

                            DmyList.Add(Hyaku.ToString & Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                        End If

                    Next Shita
                Next Ichi
            Next Jyuu
        Next Hyaku

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)


    End Sub

    ''' <summary>
    ''' Both pools draw from the same list object in turn, three entries first and then two.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' With no carries, Shou's digits are Hyaku \ Shita, Jyuu \ Shita and Ichi \ Shita, so
            ' 963÷3 gives 321…0.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses two-digit dividends with a two-digit quotient, where both the tens step and the whole
''' division leave a remainder. All five draws come from one pool.
''' </summary>
Public Class GetQues2

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：2桁のわられる数すべてに対して。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                ' Worked case: 73÷5 is kept because 7 > 5, 7 Mod 5 = 2 and 73 Mod 5 = 3, and it is
                ' answered 14…3. It differs from GetQues1 only in the last test, which there
                ' requires 0.
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちません。

                    If (Jyuu > Shita) AndAlso ((Jyuu Mod Shita) <> 0) AndAlso ((((10 * Jyuu) + Ichi) Mod Shita) <> 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 5)

    End Sub

    ''' <summary>
    ''' The single pool must hold at least five entries for the five draws.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 97÷4, Shou = 24 and Amari = 1.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' The tens digit divides exactly and the ones digit exceeds the divisor and leaves a remainder,
''' for example 47÷2 gives 23…1. Ichi &gt; Shita keeps divisor 9 out of the pool.
''' </summary>
Public Class GetQues3

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Worked case: 65÷3 is kept because 6 Mod 3 = 0, 5 &gt; 3 and 65 Mod 3 = 2, and it is answered
    ''' 21…2. Jyuu Mod Shita = 0 forces Jyuu to be at least Shita.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：2桁のわられる数すべてに対して。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちます。

                    If ((Jyuu Mod Shita) = 0) AndAlso (Ichi > Shita) AndAlso ((((10 * Jyuu) + Ichi) Mod Shita) <> 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 5)

    End Sub

    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 89÷2, Shou = 44 and Amari = 1.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Both digits divide exactly, for example 84÷4 gives 21…0. Ichi &lt;&gt; 0 keeps dividends ending
''' in 0 out.
''' </summary>
Public Class GetQues4

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    ''' <summary>
    ''' Worked case: 69÷3 is kept and answered 23…0. Because Ichi Mod Shita = 0 with Ichi &lt;&gt;
    ''' 0, Ichi is at least Shita, so the quotient's ones digit is at least 1.
    ''' </summary>
    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：2桁のわられる数すべてに対して。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちます。

                    If ((Jyuu Mod Shita) = 0) AndAlso ((Ichi Mod Shita) = 0) AndAlso (Ichi <> 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 5)

    End Sub

    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 88÷4, Shou = 22 and Amari = 0. Every entry in this pool has Amari 0, because
            ' both digits divide exactly.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        DmyList.Clear()

    End Sub

End Class

''' <summary>
''' Uses two-digit dividends whose tens digit divides exactly and whose ones digit is below the
''' divisor, so the quotient ends in 0 and the remainder equals Ichi. Three draws have a nonzero
''' ones digit, then two have a ones digit of 0.
''' </summary>
Public Class GetQues5

    Private Question As List(Of String) = New List(Of String)
    Private Answer As List(Of String) = New List(Of String)

    Sub New()
        GetQues()
    End Sub

    Public Function ResultQuestion() As List(Of String)
        Return Question
    End Function

    Public Function ResultAnswer() As List(Of String)
        Return Answer
    End Function

    Private Sub GetQues()

        Dim DmyList As List(Of String) = New List(Of String)

        ' 条件：2桁のわられる数すべてに対して。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                ' Worked case: 83÷4 is kept because 8 Mod 4 = 0 and 3 < 4, and it is answered
                ' 20…3.
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちます。

                    If ((Jyuu Mod Shita) = 0) AndAlso (Ichi < Shita) AndAlso (Ichi <> 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 3)

        ' 条件：一の位が0のもの。

        For Jyuu As Integer = 1 To 9
            For Ichi As Integer = 0 To 9
                ' Ichi < Shita always holds for Ichi = 0 because Shita starts at 2, so this pool
                ' is every dividend ending in 0 whose tens digit Shita divides, such as 80÷4
                ' answered 20…0.
                For Shita As Integer = 2 To 9

                    ' 条件：筆算立ちます。

                    If ((Jyuu Mod Shita) = 0) AndAlso (Ichi < Shita) AndAlso (Ichi = 0) Then

                        ' とりあえず条件に合ったの全部集めます。

                        DmyList.Add(Jyuu.ToString & Ichi.ToString & "÷" & Shita.ToString)
                    End If
                Next Shita
            Next Ichi
        Next Jyuu

        ' 集めたのからランダムでえらんで問題終了へ

        GetQuestionAndAnswer(DmyList, 2)

    End Sub

    ''' <summary>
    ''' It is called with 3 and then with 2, so the Ichi = 0 problems fill the last two places of
    ''' Question.
    ''' </summary>
    Private Sub GetQuestionAndAnswer(DmyList As List(Of String), GetNumber As Integer)

        Dim rand As Random = New Random

        For i = 0 To GetNumber - 1

            Dim DmyNum As Integer = rand.Next(0, DmyList.Count) ' ０～リストの数（組み合わせの数）

            ' 要素(0=>1番目)指定の場所の文字列すべてリストへ

            Question.Add(DmyList(DmyNum))

            Dim EachNum() As String = DmyList(DmyNum).Split("÷") ' 余計な記号をとって数字だけ残します

            ' 文字列を数字に

            Dim NumFromStr1 As Integer = EachNum(0)
            Dim NumFromStr2 As Integer = EachNum(1)
            ' For 92÷3, Shou = 30 and Amari = 2.
            Dim Shou As Integer = NumFromStr1 \ NumFromStr2
            Dim Amari As Integer = NumFromStr1 Mod NumFromStr2

            ' 計算します

            Answer.Add(Shou.ToString & "…" & Amari.ToString)

            DmyList.RemoveAt(DmyNum) ' 決まったの削除

        Next

        ' Clearing here is what lets GetQues refill the same list for the Ichi = 0 pool.
        DmyList.Clear()

    End Sub

End Class
