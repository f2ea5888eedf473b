''' <summary>
''' A stage chosen in the main window opens its grid; problems are answered through the
''' keypad and judged; after the fifth the round is scored and saved, and はい / いいえ decide what next.
''' </summary>
<TestFixture>
Public Class StagePlayTests

    <TearDown>
    Public Sub TearDown()
        ' CloseAll disposes every open form and deletes both result files, so each test starts
        ' without windows or saved results.
        CloseAll()
    End Sub

    ''' <summary>Clicks a stage in the main window, runs play on its window, and returns when it closes.</summary>
    Private Function PlayStage(stage As Integer, play As Action(Of FormStage)) As FormMain
        Dim f As FormMain = ShowMain()
        ' The stage window is modal, so play runs from the timer inside its loop; Finally closes
        ' the window even if play throws or leaves it open, so the click below returns.
        WhenShown(Of FormStage)(
            Sub(s)
                Try
                    play(s)
                Finally
                    If s.Visible AndAlso Not s.IsDisposed Then s.Close()
                End Try
            End Sub)
        ' Stage n is clicked through the label named Label(n-1), e.g. Label5 for stage 6; Raise
        ' calls OnClick directly because a Label has no PerformClick.
        Raise(f.Controls.Find("Label" & (stage - 1), True).Single(), "OnClick", EventArgs.Empty)
        Return f
    End Function

    ''' <summary>Writes an answer into the work cells, right or wrong, and judges it; first runs first, if given, on the problem just set.</summary>
    Private Sub AnswerAndJudge(s As FormStage, right As Boolean, Optional first As Action = Nothing)
        s.BtnQuestion.PerformClick()
        If first IsNot Nothing Then first()
        ' QNmbr is then the 1-based number of the problem just set, so Answer is indexed at qn-1.
        Dim qn As Integer = Field(Of Integer)(s, "QNmbr")
        Dim parts As String() = Field(Of List(Of String))(s, "Answer")(qn - 1).Split("…"c)
        ' Padding to three characters lines the quotient up with the hundreds, tens and ones
        ' cells; "85" becomes " 85" and the hundreds cell is left alone.
        Dim quotient As String = parts(0).PadLeft(3)
        ' A wrong answer bumps the last digit by one, wrapping 9 to 0: 157 becomes 158 and 159
        ' becomes 150.
        If Not right Then quotient = quotient.Substring(0, 2) & ((CInt(quotient.Substring(2)) + 1) Mod 10)
        If quotient(0) <> " "c Then s.HundredsPlaceAns.Text = quotient(0)
        s.TensPlaceAns.Text = quotient(1)
        s.OnesPlaceAns.Text = quotient(2)
        If parts(1) <> "0" Then
            s.Amari.Text = "…"
            s.Remainder.Text = parts(1)
        End If
        s.BtnJudge.PerformClick()
    End Sub

    Private Sub Press(k As FormSoftwareKey, name As String)
        CType(k.Controls(name), Button).PerformClick()
    End Sub

    Private Function History(s As FormStage) As String()
        Return s.TxtHistory.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <TestCase(1, "１．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりなし）")>
    <TestCase(7, "７．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より大きくわりきれない、商は３けた）")>
    <TestCase(14, "１４．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より大きい商は２けた）")>
    Public Sub AStageOpensWithItsTitleAndGrid(stage As Integer, title As String)
        Dim text As String = Nothing
        Dim hundreds, rowF, rowG, mainHidden As Boolean
        Dim f As FormMain = PlayStage(stage,
            Sub(s)
                text = s.Text
                hundreds = s.HundredsPlaceA.Visible
                rowF = s.OnesPlaceF.Visible OrElse s.F0.Visible
                rowG = s.OnesPlaceG.Visible OrElse s.G2.Visible
                ' Read while the stage window is up: the main window hides for the stage and, by
                ' the later Visible check, is shown again after it closes.
                mainHidden = Not Main().Visible
            End Sub)

        Assert.That(text, [Is].EqualTo(title & "［5 問］"))
        ' Stages 1 to 5 hide the hundreds column and rows F and G, 6 to 12 show all three, 13 to
        ' 15 only the hundreds column.
        Assert.That({hundreds, rowF, rowG}, [Is].EqualTo(If(stage <= 5, {False, False, False}, If(stage <= 12, {True, True, True}, {True, False, False}))))
        Assert.That(mainHidden, [Is].True)
        Assert.That(f.NowStage, [Is].EqualTo(stage))
        Assert.That(f.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub AProblemIsSetAnsweredWithTheKeypadAndJudged()
        Dim checks As New List(Of Action)
        PlayStage(5,
            Sub(s)
                s.BtnQuestion.PerformClick()
                ' The question is stored as dividend÷divisor and the answer as quotient…remainder;
                ' the grid's dividend and divisor cells must match them.
                Dim q As String() = Field(Of List(Of String))(s, "Question")(0).Split("÷"c)
                Dim a As String() = Field(Of List(Of String))(s, "Answer")(0).Split("…"c)
                Dim dividend As String = s.TensPlaceA.Text & s.OnesPlaceA.Text
                Dim divisor As String = s.Divisor.Text
                ' Cells tagged "-" are locked; the rest, sorted by name, must be exactly the
                ' answer, remainder and work cells listed below.
                Dim open As String() = s.Controls.OfType(Of LabelEx)().Where(Function(c) c.Tag IsNot "-").Select(Function(c) c.Name).OrderBy(Function(x) x).ToArray()

                ' A digit for a quotient cell: "…" is not offered.
                Dim amariOffered As Boolean = True
                ' Each keypad is modal, so the key to press is queued before the click that opens
                ' it; the tens answer cell gets the quotient's first digit.
                WhenShown(Of FormSoftwareKey)(
                    Sub(k)
                        amariOffered = k.BtnAmari.Enabled
                        Press(k, "Btn" & a(0)(0))
                    End Sub)
                LeftClick(s.TensPlaceAns)
                ' The Amari cell offers only "…" and ×.
                Dim digitsOffered As Boolean = True
                WhenShown(Of FormSoftwareKey)(
                    Sub(k)
                        digitsOffered = k.Btn1.Enabled OrElse k.Btn0.Enabled
                        k.BtnAmari.PerformClick()
                    End Sub)
                LeftClick(s.Amari)
                ' A locked cell opens no keypad.
                LeftClick(s.TensPlaceA)
                ' Had the locked cell opened a keypad, nothing would be queued to close it and the
                ' test would hang at that click.
                WhenShown(Of FormSoftwareKey)(Sub(k) Press(k, "Btn" & a(0)(1)))
                LeftClick(s.OnesPlaceAns)
                WhenShown(Of FormSoftwareKey)(Sub(k) Press(k, "Btn" & a(1)))
                LeftClick(s.Remainder)
                Dim typed As String = s.TensPlaceAns.Text & s.OnesPlaceAns.Text & s.Amari.Text & s.Remainder.Text
                s.BtnJudge.PerformClick()
                Dim afterRight As String() = History(s)

                ' Problems two and three: wrong then right, so the second history line ends with
                ' ×.
                AnswerAndJudge(s, False)
                Dim afterWrong As String() = History(s)
                AnswerAndJudge(s, True)
                ' The fourth problem divides exactly: its remainder cells stay locked.
                s.BtnQuestion.PerformClick()
                Dim exactLocked As Boolean = s.Amari.Tag Is "-" AndAlso s.Remainder.Tag Is "-"
                ' An exact answer is stored like "21…0"; its first two characters are the quotient
                ' digits.
                Dim exact As String = Field(Of List(Of String))(s, "Answer")(3)
                s.TensPlaceAns.Text = exact(0)
                s.OnesPlaceAns.Text = exact(1)
                s.BtnJudge.PerformClick()
                Dim afterExact As String() = History(s)

                ' Results are collected here and asserted after PlayStage returns, outside the
                ' modal loop of the stage window.
                checks.Add(Sub() Assert.That(dividend, [Is].EqualTo(q(0))))
                checks.Add(Sub() Assert.That(divisor, [Is].EqualTo(q(1))))
                checks.Add(Sub() Assert.That(open, [Is].EqualTo({"Amari", "HundredsPlaceAns", "HundredsPlaceB", "HundredsPlaceC", "HundredsPlaceD", "HundredsPlaceE", "HundredsPlaceF", "HundredsPlaceG",
                                                                 "OnesPlaceAns", "OnesPlaceB", "OnesPlaceC", "OnesPlaceD", "OnesPlaceE", "OnesPlaceF", "OnesPlaceG", "Remainder",
                                                                 "TensPlaceAns", "TensPlaceB", "TensPlaceC", "TensPlaceD", "TensPlaceE", "TensPlaceF", "TensPlaceG"})))
                checks.Add(Sub() Assert.That(amariOffered, [Is].False))
                checks.Add(Sub() Assert.That(digitsOffered, [Is].False))
                checks.Add(Sub() Assert.That(typed, [Is].EqualTo(a(0) & "…" & a(1))))
                ' A history line is the question, =, the typed answer, two spaces and ○ when
                ' right.
                checks.Add(Sub() Assert.That(afterRight, [Is].EqualTo({String.Join("÷", q) & "=" & typed & "  ○"})))
                checks.Add(Sub() Assert.That(afterWrong(1), Does.EndWith("  ×")))
                checks.Add(Sub() Assert.That(exactLocked, [Is].True))
                ' For the exact problem the line holds only the quotient, with no …0.
                checks.Add(Sub() Assert.That(afterExact(3), [Is].EqualTo(Field(Of List(Of String))(s, "Question")(3) & "=" & exact.Substring(0, 2) & "  ○")))
            End Sub)
        ' Guards against play never running, which would leave the list empty and the ForEach
        ' passing vacuously.
        Assert.That(checks, [Is].Not.Empty)
        checks.ForEach(Sub(c) c())
    End Sub

    <Test>
    Public Sub ACellErasedWithTheCrossKeyAddsNothingToTheAnswer()
        Dim line As String = Nothing
        PlayStage(14,
            Sub(s)
                ' The quotient has two digits, so the hundreds cell must end up empty.
                AnswerAndJudge(s, True,
                    Sub()
                        ' The hundreds cell gets a 1 and is then erased with the × key (BtnClose);
                        ' AnswerAndJudge leaves that cell alone for a two-digit quotient, so ○
                        ' shows the erased cell adds no digit.
                        WhenShown(Of FormSoftwareKey)(Sub(k) k.Btn1.PerformClick())
                        LeftClick(s.HundredsPlaceAns)
                        WhenShown(Of FormSoftwareKey)(Sub(k) k.BtnClose.PerformClick())
                        LeftClick(s.HundredsPlaceAns)
                    End Sub)
                line = History(s)(0)
            End Sub)
        Assert.That(line, Does.EndWith("  ○"))
    End Sub

    <Test>
    Public Sub AFinishedRoundIsScoredSavedAndOffersAnother()
        ' Stage 6 starts at 3 tries, every other stage at 0, in the fifteen-line form.
        WritePart("ChallengeTimes.txt", Enumerable.Range(1, 15).Select(Function(i) i & If(i = 6, ",3", ",0")).ToArray())
        Dim messages As New List(Of String)
        Dim firstRound, secondRound As List(Of String)
        Dim restarted As Boolean
        Dim title As String = Nothing
        Dim f As FormMain = PlayStage(6,
            Sub(s)
                For i As Integer = 1 To 5
                    ' Problem 2 is answered wrong and the other four right, for 80 points.
                    AnswerAndJudge(s, i <> 2)
                Next
                ' The prompt is already open when the fifth judgement returns, so it does not
                ' block like the keypad; Single also proves only one is open.
                Dim ask As FormTryOrNot = Application.OpenForms.OfType(Of FormTryOrNot)().Single()
                messages.Add(ask.lblMsg.Text)
                firstRound = New List(Of String)(Field(Of List(Of String))(s, "Question"))
                ask.BtnYes.PerformClick()
                secondRound = Field(Of List(Of String))(s, "Question")
                ' はい restarts the round: the problem button is enabled, the history is empty and
                ' the counter is back at 1.
                restarted = s.BtnQuestion.Enabled AndAlso s.TxtHistory.Text = "" AndAlso Field(Of Integer)(s, "QNmbr") = 1
                title = s.Text
                For i As Integer = 1 To 5
                    AnswerAndJudge(s, True)
                Next
                ask = Application.OpenForms.OfType(Of FormTryOrNot)().Single()
                messages.Add(ask.lblMsg.Text)
                ask.BtnNo.PerformClick()
            End Sub)

        Assert.That(messages(0), Does.Contain(" 80 点").And.Contain("もうすこし がんばろうね"))
        Assert.That(messages(1), Does.Contain(" 100 点").And.Contain("がんばったね"))
        Assert.That(restarted, [Is].True)
        Assert.That(secondRound, [Is].Not.EqualTo(firstRound))
        Assert.That(title, Does.EndWith("）［5 問］"))
        Assert.That(ReadPart("result.txt"), [Is].EqualTo({"6,4,5", "6,5,5"}))
        ' Stage 6 goes from 3 to 5 tries after two rounds, and the other fourteen lines remain.
        Assert.That(ReadPart("ChallengeTimes.txt")(5), [Is].EqualTo("6,5"))
        Assert.That(ReadPart("ChallengeTimes.txt"), Has.Length.EqualTo(15))
        Assert.That(Application.OpenForms.OfType(Of FormStage)(), [Is].Empty)
        Assert.That(f.Visible, [Is].True)
        Assert.That(Marks(f)(5), [Is].EqualTo("●●●●● "))
    End Sub

End Class
