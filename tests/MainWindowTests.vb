''' <summary>The main window lists the stages, shows the try marks, and closes.</summary>
<TestFixture>
Public Class MainWindowTests

    <TearDown>
    Public Sub TearDown()
        CloseAll()
    End Sub

    <Test>
    Public Sub ListsTheStagesAndShowsTheTriesAsMarks()
        WritePart("ChallengeTimes.txt", "1,7", "2,23", "3,0", "4,20", "5,5")
        Dim f As FormMain = ShowMain()

        Dim stages As Label() = Field(Of Label())(f, "Lbl")
        ' Each stage label begins with a full-width number and a full-width period; only the
        ' number is compared, and empty slots of the array are skipped.
        Assert.That(stages.Where(Function(l) l IsNot Nothing).Select(Function(l) l.Text.Substring(0, l.Text.IndexOf("．"))),
                    [Is].EqualTo({"１", "２", "３", "４", "５", "６", "７", "８", "９", "１０", "１１", "１２", "１３", "１４", "１５"}))
        Dim m As String() = Marks(f)
        ' Marks come in groups of five, each full group followed by a space: 7 gives five, a space
        ' and two, 5 gives a trailing space, and 20 or 23 give twenty marks and then the count.
        Assert.That(m(0), [Is].EqualTo("●●●●● ●●"))
        Assert.That(m(1), [Is].EqualTo("●●●●● ●●●●● ●●●●● ●●●●● 23"))
        Assert.That(m(2), [Is].Empty)
        Assert.That(m(3), [Is].EqualTo("●●●●● ●●●●● ●●●●● ●●●●● 20"))
        Assert.That(m(4), [Is].EqualTo("●●●●● "))
        Assert.That(m(5), [Is].Empty)
        ' The window opens at the saved Left and Top settings.
        Assert.That(f.Location, [Is].EqualTo(New Drawing.Point(Global.小学４年算数わり算の筆算.My.MySettings.Default.Left, Global.小学４年算数わり算の筆算.My.MySettings.Default.Top)))
    End Sub

    <Test>
    Public Sub WithoutTheFileNoStageHasMarks()
        Dim f As FormMain = ShowMain()
        Assert.That(Marks(f), Has.All.Empty)
    End Sub

    <Test>
    Public Sub CloseEndsTheMainWindow()
        Dim f As FormMain = ShowMain()
        f.閉じるCTSMI.PerformClick()
        Application.DoEvents()
        Assert.That(f.IsDisposed OrElse Not f.Visible, [Is].True)
    End Sub

End Class
