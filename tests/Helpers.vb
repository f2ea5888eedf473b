Imports System.Reflection
Imports System.Text

''' <summary>
''' What the tests share: the program's Parts folder, its default form instances, and a way to
''' act on a window that a modal loop of the program has opened.
''' </summary>
Public Module Helpers

    Public ReadOnly Property Parts As String
        Get
            Return Path.Combine(Application.StartupPath, "Parts")
        End Get
    End Property

    Public Function Main() As FormMain
        Return Global.小学４年算数わり算の筆算.My.MyProject.Forms.FormMain
    End Function

    ''' <summary>Writes a file in Parts as the program does (Shift_JIS).</summary>
    Public Sub WritePart(name As String, ParamArray lines As String())
        File.WriteAllLines(Path.Combine(Parts, name), lines, Encoding.GetEncoding("shift_jis"))
    End Sub

    Public Function ReadPart(name As String) As String()
        Return File.ReadAllLines(Path.Combine(Parts, name), Encoding.GetEncoding("shift_jis"))
    End Function

    Public Sub DeleteResultFiles()
        File.Delete(Path.Combine(Parts, "result.txt"))
        File.Delete(Path.Combine(Parts, "ChallengeTimes.txt"))
    End Sub

    ''' <summary>Shows the main window as the program starts it and lets its Load and Shown run.</summary>
    Public Function ShowMain() As FormMain
        Dim f As FormMain = Main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Runs act on the first visible form of type T, from inside whatever modal loop is running
    ''' when it appears.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick,
            Sub()
                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If f IsNot Nothing Then
                    tm.Stop()
                    tm.Dispose()
                    act(f)
                End If
            End Sub
        tm.Start()
    End Sub

    ''' <summary>Raises an event of a control through its protected On… method, as a click would.</summary>
    Public Sub Raise(c As Control, onMethod As String, e As EventArgs)
        GetType(Control).GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Public Sub LeftClick(c As Control)
        Raise(c, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Public Function Field(Of T)(o As Object, name As String) As T
        Return CType(o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o), T)
    End Function

    ''' <summary>The try marks that the main window shows under each stage.</summary>
    Public Function Marks(f As FormMain) As String()
        Return Field(Of Label())(f, "LblChallengeCount").Select(Function(l) l.Text).ToArray()
    End Function

    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        DeleteResultFiles()
    End Sub

End Module
