Imports System.Reflection

''' <summary>ヘルプ → バージョン情報 and the manual that 操作説明 opens.</summary>
<TestFixture>
Public Class HelpMenuTests

    <TearDown>
    Public Sub TearDown()
        CloseAll()
    End Sub

    <Test>
    Public Sub TheAboutBoxShowsTheAssemblysTitleAndVersion()
        Dim program As Assembly = GetType(FormMain).Assembly
        Dim title As String = program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title
        Dim f As FormMain = ShowMain()
        Dim shown As String() = Nothing
        Dim closed As Boolean
        ' The about box is modal, so its labels are read and OK is pressed from the timer
        ' callback; the FormClosed handler records that OK really closes it.
        WhenShown(Of AboutBox1)(
            Sub(a)
                shown = {a.LabelProductName.Text, a.LabelVersion.Text}
                AddHandler a.FormClosed, Sub() closed = True
                a.OKButton.PerformClick()
            End Sub)
        f.バージョン情報ATSMI.PerformClick()

        Assert.That(shown(0), [Is].EqualTo(title))
        ' Contains, since the label puts a prefix before the version.
        Assert.That(shown(1), Does.Contain(program.GetName().Version.ToString()))
        Assert.That(closed, [Is].True)
    End Sub

    <Test>
    Public Sub TheManualShipsInParts()
        ' Only the manual's presence in Parts is checked, not its opening.
        Assert.That(File.Exists(Path.Combine(Parts, "小学４年算数わり算の筆算操作説明書.pdf")), [Is].True)
    End Sub

End Class
