Imports System.Drawing

''' <summary>成績 → 今までの成績 sums each stage's rounds and shows score and bar.</summary>
<TestFixture>
Public Class ResultTests

    <TearDown>
    Public Sub TearDown()
        CloseAll()
    End Sub

    <Test>
    Public Sub SumsTheRowsOfAStageAndLeavesMissingStagesEmpty()
        ' Rows are stage,right,total: stage 1 sums to 9 of 10 (90), stage 3 gives 2 of 5 (40),
        ' stage 4 gives 2 of 3 truncated to 66, and stage 2 has no row.
        WritePart("result.txt", "1,4,5", "3,2,5", "1,5,5", "4,2,3")
        Dim f As FormMain = ShowMain()
        Dim labels As New List(Of String)
        Dim bars As New List(Of Integer)
        Dim fill, back As Color
        Dim stageNameInk As Integer
        ' The result window is modal, so it is read from the timer callback and closed there.
        WhenShown(Of FormResult)(
            Sub(r)
                For Each i In {1, 2, 3, 4}
                    labels.Add(r.Controls("lblResult" & i).Text.Trim())
                    bars.Add(CType(r.Controls("CPB" & i), ColorProgressBar).Value)
                Next
                Using bmp As New Bitmap(r.CPB1.Width, r.CPB1.Height)
                    r.CPB1.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                    ' At value 90 the pixel at 85% of the width lies in the fill and the one at
                    ' 95% in the unfilled background.
                    fill = bmp.GetPixel(r.CPB1.Width * 85 \ 100, 10)
                    back = bmp.GetPixel(r.CPB1.Width * 95 \ 100, 10)
                End Using
                Using bmp As New Bitmap(r.Label11.Width, r.Label11.Height)
                    r.Label11.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                    For x As Integer = 0 To bmp.Width - 1
                        For y As Integer = 0 To bmp.Height - 1
                            ' Dark pixels in Label11 show that text is drawn, whatever the font.
                            If bmp.GetPixel(x, y).GetBrightness() < 0.4 Then stageNameInk += 1
                        Next
                    Next
                End Using
                r.Close()
            End Sub)
        f.今までの成績RTSMI.PerformClick()

        Assert.That(labels, [Is].EqualTo({"90 点(9/10)", "", "40 点(2/5)", "66 点(2/3)"}))
        Assert.That(bars, [Is].EqualTo({90, 0, 40, 66}))
        Assert.That(fill.ToArgb(), [Is].Not.EqualTo(back.ToArgb()))
        Assert.That(back.ToArgb(), [Is].EqualTo(SystemColors.Window.ToArgb()))
        Assert.That(stageNameInk, [Is].GreaterThan(0), "the stage names are drawn")
    End Sub

    <Test>
    Public Sub TheMenuOffersEachItemOnlyWhenItsFileExists()
        Dim f As FormMain = ShowMain()
        ' Clicking the parent menu is what re-checks the files, so it is clicked again after each
        ' file is written.
        f.成績RTSMI.PerformClick()
        Assert.That(f.今までの成績RTSMI.Enabled, [Is].False)
        Assert.That(f.成績のクリアCTSMI.Enabled, [Is].False)

        WritePart("result.txt", "2,5,5")
        f.成績RTSMI.PerformClick()
        Assert.That(f.今までの成績RTSMI.Enabled, [Is].True)
        ' result.txt alone enables only the history; clearing turns on once ChallengeTimes.txt
        ' exists too.
        Assert.That(f.成績のクリアCTSMI.Enabled, [Is].False)

        WritePart("ChallengeTimes.txt", "1,1")
        f.成績RTSMI.PerformClick()
        Assert.That(f.成績のクリアCTSMI.Enabled, [Is].True)
    End Sub

End Class
