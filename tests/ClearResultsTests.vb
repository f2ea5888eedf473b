''' <summary>成績のクリア asks FormConfirm, and clears the results only on はい.</summary>
<TestFixture>
Public Class ClearResultsTests

    <TearDown>
    Public Sub TearDown()
        CloseAll()
    End Sub

    ''' <summary>
    ''' Seeds one result row and try counts for stages 1 and 2, then queues the answer before
    ''' clicking, because the confirm dialog is modal and PerformClick returns only after the timer
    ''' has pressed a button.
    ''' </summary>
    Private Function ClearAnswering(yes As Boolean) As FormMain
        WritePart("result.txt", "1,4,5")
        WritePart("ChallengeTimes.txt", "1,3", "2,1")
        Dim f As FormMain = ShowMain()
        WhenShown(Of FormConfirm)(Sub(c) If yes Then c.BtnYes.PerformClick() Else c.BtnNo.PerformClick())
        f.成績のクリアCTSMI.PerformClick()
        Return f
    End Function

    <Test>
    Public Sub YesDeletesTheResultsAndZeroesEveryStage()
        Dim f As FormMain = ClearAnswering(True)
        Assert.That(File.Exists(Path.Combine(Parts, "result.txt")), [Is].False)
        ' はい rewrites the try file for all fifteen stages at zero, "1,0" through "15,0", not only
        ' the two seeded stages.
        Assert.That(ReadPart("ChallengeTimes.txt"), [Is].EqualTo(Enumerable.Range(1, 15).Select(Function(i) i & ",0")))
        Assert.That(Marks(f), Has.All.Empty)
        Assert.That(f.ChallengeTimes, Has.All.EqualTo(0))
    End Sub

    <Test>
    Public Sub NoKeepsTheFilesAndTheMarks()
        Dim f As FormMain = ClearAnswering(False)
        Assert.That(ReadPart("result.txt"), [Is].EqualTo({"1,4,5"}))
        Assert.That(ReadPart("ChallengeTimes.txt"), [Is].EqualTo({"1,3", "2,1"}))
        Assert.That(Marks(f)(0), [Is].EqualTo("●●●"))
        Assert.That(Marks(f)(1), [Is].EqualTo("●"))
    End Sub

End Class
