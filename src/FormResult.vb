''' <summary>
''' Reads result.txt, where each line holds a problem number, a count of correct answers and a
''' total, and shows the scores. Lines with the same problem number are summed into one entry. Each
''' entry's truncated percentage goes to the progress control and label at index problem number
''' minus one, so numbers must parse as integers from 1 to 15. A total of zero makes the integer
''' division throw. The paint handler then draws a grey vertical line beside the fifteen progress
''' controls.
''' </summary>
Public Class FormResult

    Private Sub FormResult_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = FormMain.Left
        Me.Top = FormMain.Top

        AutoScroll = True
        AutoScrollMargin = New Size(10, 10)
        AutoScrollMinSize = New Size(100, 100)
        AutoScrollPosition = New Point(-50, 50)

        Dim sr As IO.StreamReader = New IO.StreamReader(Application.StartupPath & "\Parts\result.txt")
        Dim txts As New List(Of String)
        Do Until sr.EndOfStream
            txts.Add(sr.ReadLine())
        Loop
        sr.Close()

        Dim problem As New List(Of String)
        Dim OKCount As New List(Of Integer)
        Dim totalCount As New List(Of Integer)
        For Each txt In txts
            Dim fields As String() = txt.Split(","c)
            problem.Add(fields(0))
            OKCount.Add(CInt(fields(1)))
            totalCount.Add(CInt(fields(2)))
        Next

        ' Removing an entry shifts later indices, so Continue Do restarts the whole scan after
        ' each merge. The loop ends only after a full pass finds no duplicates. For example,
        ' "3,1,2" and "3,2,2" become one entry for problem 3 with 3 of 4 correct.
        Do
            For i = 0 To problem.Count - 1
                For j = i + 1 To problem.Count - 1
                    If problem(i) = problem(j) Then
                        OKCount(i) += OKCount(j)
                        totalCount(i) += totalCount(j)
                        problem.RemoveAt(j)
                        OKCount.RemoveAt(j)
                        totalCount.RemoveAt(j)
                        Continue Do
                    End If
                Next
            Next
            Exit Do
        Loop

        Dim percents As New List(Of Integer)
        For i = 0 To problem.Count - 1
            ' Integer division truncates, so 3 of 4 gives 75 and 2 of 3 gives 66.
            percents.Add(100 * OKCount(i) \ totalCount(i))
        Next

        Dim lblResults() As Label = {lblResult1, lblResult2, lblResult3, lblResult4, lblResult5, lblResult6, lblResult7, lblResult8, lblResult9, lblResult10, lblResult11, lblResult12, lblResult13, lblResult14, lblResult15}
        For Each lbl In lblResults
            lbl.Text = ""
            lbl.AutoSize = True
            lbl.Size = New Size(50, lbl.Height)
            lbl.TextAlign = ContentAlignment.MiddleRight
        Next

        Dim CPBs = {CPB1, CPB2, CPB3, CPB4, CPB5, CPB6, CPB7, CPB8, CPB9, CPB10, CPB11, CPB12, CPB13, CPB14, CPB15}

        For Each pr In problem
            ' IndexOf finds the right entry here because the merge left each problem number only
            ' once.
            Dim i As Integer = problem.IndexOf(pr)
            Dim percent As Integer = percents(i)
            CPBs(CInt(pr) - 1).Value = percent
            ' "{0,4}" right-aligns the percentage in four characters, giving text such as "  75
            ' 点(3/4)".
            lblResults(CInt(pr) - 1).Text = String.Format("{0,4}", percent.ToString) & " 点(" & OKCount(i).ToString & "/" & totalCount(i).ToString & ")"
        Next

        Dim problems = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15}
        ' Under Mono the font that stands in for メイリオ scales these labels a pixel short of one
        ' line of text, and a label too short for its line draws nothing.
        For Each lbl In problems
            lbl.Height = Math.Max(lbl.Height, lbl.PreferredHeight)
        Next
    End Sub

    Private Sub FormResult_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' The line runs at CPB1's horizontal centre, from 5 pixels above CPB1 to 5 pixels below
        ' the bottom of CPB15.
        Dim x1 As Integer = CPB1.Location.X + CPB1.Width \ 2
        Dim y1 As Integer = CPB1.Location.Y - 5
        Dim y2 As Integer = CPB15.Location.Y + CPB15.Height + 5
        e.Graphics.DrawLine(Pens.DarkGray, x1, y1, x1, y2)
    End Sub

End Class
