''' <summary>
''' Each stage's GetQues class draws five problems by the stage's own digit rules (the
''' stage titles), with the answer written quotient…remainder.
''' </summary>
<TestFixture>
Public Class ProblemRuleTests

    ''' <summary>The rule of a stage's title for dividend n (digits h, t, o) and divisor d.</summary>
    Private Shared Function FollowsRule(stage As Integer, n As Integer, d As Integer) As Boolean
        ' In VB integer division binds tighter than Mod, so t is (n \ 10) Mod 10; for 473, h=4,
        ' t=7, o=3 and two=47.
        Dim h As Integer = n \ 100, t As Integer = n \ 10 Mod 10, o As Integer = n Mod 10
        Dim two As Integer = n \ 10 ' 2けたのとき十の位、3けたのとき十の位までの数
        ' Stages 1 to 5 take two-digit dividends and the others test h; stage 6 accepts 473÷3
        ' since 4>3, 4 Mod 3=1 and 47 Mod 3=2.
        Select Case stage
            Case 1, 2 : Return n < 100 AndAlso two > d AndAlso two Mod d <> 0
            Case 3 : Return n < 100 AndAlso two Mod d = 0 AndAlso o > d
            Case 4 : Return n < 100 AndAlso two Mod d = 0 AndAlso o Mod d = 0 AndAlso o <> 0
            Case 5 : Return n < 100 AndAlso two Mod d = 0 AndAlso o < d
            Case 6 : Return h > d AndAlso h Mod d <> 0 AndAlso two Mod d <> 0
            Case 7 : Return h Mod d = 0 AndAlso t > d AndAlso t Mod d <> 0
            Case 8, 10 : Return h > d AndAlso h Mod d <> 0 AndAlso two Mod d = 0
            Case 9, 11 : Return h Mod d = 0 AndAlso t Mod d = 0
            Case 12 : Return h Mod d = 0 AndAlso t < d AndAlso two Mod d <> 0
            ' With h below d the hundreds place gives no quotient digit: 256÷3 is 85 r1, and 25
            ' Mod 3=1 puts it in stage 13.
            Case 13 : Return h < d AndAlso two Mod d <> 0
            Case 14 : Return h < d AndAlso two Mod d = 0 AndAlso o > d
            Case Else : Return h < d AndAlso two Mod d = 0 AndAlso o < d
        End Select
    End Function

    ''' <summary>Which of the five problems leave a remainder: 1 and 4 none, 2 and 3 all, the rest the first three.</summary>
    Private Shared Function WithRemainder(stage As Integer) As Boolean()
        Select Case stage
            Case 1, 4 : Return {False, False, False, False, False}
            Case 2, 3 : Return {True, True, True, True, True}
            Case Else : Return {True, True, True, False, False}
        End Select
    End Function

    <Test>
    Public Sub EveryStageDrawsFiveProblemsByItsRules()
        Dim program = GetType(FormMain).Assembly
        For stage As Integer = 1 To 15
            ' Stages 1 to 5 and 13 to 15 give two-digit quotients, 6 to 12 three.
            Dim quotientDigits As Integer = If(stage <= 5 OrElse stage >= 13, 2, 3)
            ' Twenty draws per stage, since one draw could satisfy the rules by chance.
            For round As Integer = 1 To 20
                ' A fresh generator per round, found by name; ResultQuestion and ResultAnswer are
                ' called late-bound on Object, which needs Option Strict Off.
                Dim g As Object = Activator.CreateInstance(program.GetType("小学４年算数わり算の筆算.GetQues" & stage))
                Dim questions As List(Of String) = g.ResultQuestion()
                Dim answers As List(Of String) = g.ResultAnswer()
                Assert.That(questions, Has.Count.EqualTo(5).And.Unique, "stage " & stage)
                Assert.That(answers, Has.Count.EqualTo(5))
                For i As Integer = 0 To 4
                    Dim parts As String() = questions(i).Split("÷"c)
                    Dim n As Integer = CInt(parts(0)), d As Integer = CInt(parts(1))
                    Dim what As String = "stage " & stage & ": " & questions(i)
                    Assert.That(parts(1).Length = 1 AndAlso d >= 2, what)
                    Assert.That(FollowsRule(stage, n, d), [Is].True, what)
                    ' The answer is quotient, …, remainder, with 0 kept when exact: 473÷3 gives
                    ' "157…2", 84÷4 gives "21…0".
                    Assert.That(answers(i), [Is].EqualTo((n \ d) & "…" & (n Mod d)), what)
                    Assert.That((n \ d).ToString().Length, [Is].EqualTo(quotientDigits), what)
                    ' Slot i must have a remainder exactly when the stage's pattern says so.
                    Assert.That(n Mod d <> 0, [Is].EqualTo(WithRemainder(stage)(i)), what)
                Next
            Next
        Next
    End Sub

End Class
