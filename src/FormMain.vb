' Shows the menu window of a 15-stage division drill, where each stage is a clickable label with a
' row of marks under it counting tries. On load it builds the labels, and on first show it fills
' ChallengeTimes from ChallengeTimes.txt. A click sets NowStage, hides this form while FormStage
' runs modally, then redraws the marks. The menu items open the results and about forms, open the
' manual PDF, and clear results by deleting both data files and writing a fresh all-zero
' ChallengeTimes.txt.
Option Explicit On
Imports System.IO
Imports System.Text
Public Class FormMain
  Const StageCount As Integer = 15
  Public NowStage As Integer '現在のステージ
  ''' <summary>
  ''' Declared with upper bound StageCount, so it has 16 slots; only indexes 0 to 14 are filled and
  ''' used.
  ''' </summary>
  Dim Lbl(StageCount) As Label
  Dim LblChallengeCount(StageCount - 1) As Label
  Dim GBox As GroupBox
  ''' <summary>
  ''' Holds try counts by zero-based stage index, and ChallengeTimesMark draws its marks from these
  ''' values.
  ''' </summary>
  Public ChallengeTimes(StageCount - 1) As Integer

  Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
      ' Runs on every resize, so the window is always pinned back to the position saved in
      ' My.Settings.
      Me.Left = My.Settings.Left
      Me.Top = My.Settings.Top
  End Sub

  Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    'ステージ表示用グループボックス
    GBox = New GroupBox
    Me.Controls.Add(GBox)
    GBox.Text = "ステージ"
    GBox.Location = New Point(25, 50)
    GBox.Font = New Font("メイリオ", 10.5F)

    'ステージのラベルコントロール
    Dim LStr() As String = {
         "１．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりなし）",
         "２．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりあり）",
         "３．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より大きい、商は２けたであまりあり）",
         "４．２けた÷１けた（わられる数の十の位の数と一の位の数はわる数でわりきれる、商は２けたであまりなし）",
         "５．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けたであまりあり）",
         "６．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれない、十の位までの数もわる数でわりきれない、商は３けた）",
         "７．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より大きくわりきれない、商は３けた）",
         "８．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）",
         "９．３けた÷１けた（わられる数の百の位の数、十の位の数はわる数でわりきれる、商は３けた）",
         "１０．３けた÷１けた（わられる数の百の位の数はわる数より大きくわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）",
         "１１．３けた÷１けた（わられる数の百の位の数と十の位の数はわる数でわりきれる、商は３けた）",
         "１２．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は３けた）",
         "１３．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は２けた）",
         "１４．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より大きい商は２けた）",
         "１５．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けた）"
             }

    For i As Integer = 0 To StageCount - 1
      Lbl(i) = New Label
      With Lbl(i)
        .Parent = GBox
        .AutoSize = False
        .AutoEllipsis = True
        .Size = New Size(620, 20)
        .Text = LStr(i)
        ' Rows are 40 pixels apart starting at y 50, so label 14 sits at y 610.
        .Location = New Point(25, 50 + (i * 40))
        ' StageClick reads this name to set NowStage, so Label0 becomes stage 1.
        .Name = "Label" & i.ToString
      End With
    Next

    'チャレンジ回数表示
    For i As Integer = 0 To StageCount - 1
      LblChallengeCount(i) = New Label
      Me.Controls.Add(LblChallengeCount(i))
      With LblChallengeCount(i)
        .Parent = GBox
        .BringToFront()
        .AutoSize = True
        ' Each mark label goes just below its stage label, indented 48 pixels from the first
        ' label's left edge.
        .Location = New Point(Lbl(0).Location.X + 48, Lbl(i).Location.Y + Lbl(i).Height)
      End With
    Next

    ' Width is 25 + 620 + 25 = 670; height is the 40-pixel row pitch times 15 plus 75, so 675.
    GBox.Size = New Size(25 + Lbl(0).Width + 25, (Lbl(1).Location.Y - Lbl(0).Location.Y) * StageCount + 75)
    ' With the box at (25, 50), the client area becomes 720 by 750.
    Me.ClientSize = New Size(25 + GBox.Width + 25, GBox.Location.Y + GBox.Height + 25)
    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
    ' Taken after the fixed border is set, so the window cannot grow beyond its built size.
    Me.MaximumSize = Me.Size

    For i As Integer = 0 To StageCount - 1
      AddHandler Lbl(i).MouseEnter, AddressOf Label_MouseEnter
    Next
    For i As Integer = 0 To StageCount - 1
      AddHandler Lbl(i).MouseLeave, AddressOf Label_MouseLeave
    Next
    For i As Integer = 0 To StageCount - 1
      AddHandler Lbl(i).Click, AddressOf StageClick
    Next

  End Sub

  Private Sub FormMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    'チャレンジ回数及び、成績をクリアの場合

    If File.Exists(Application.StartupPath & "\Parts\ChallengeTimes.txt") Then
      ' Each line is read in Shift JIS as "stage,count", the same form the clear command writes.
      Dim sr As New StreamReader(Application.StartupPath & "\Parts\ChallengeTimes.txt", Encoding.GetEncoding("shift_jis"))
      Dim sb As New List(Of String)
      Do While sr.EndOfStream = False
        sb.Add(sr.ReadLine())
      Loop
      sr.Close()

      Dim Stage As New List(Of String)
      Dim ChallengeTime As New List(Of Integer)
      Dim Split As String()
      For Each str As String In sb
        Split = str.Split(","c)
        Stage.Add(Split(0))
        ' A line with no comma, or a count CInt cannot convert, raises an exception here.
        ChallengeTime.Add(CInt(Split(1)))
      Next
      For Each str As String In Stage
        ' Counts are placed by line position, not by stage number. IndexOf returns the first
        ' match, so a repeated stage text reuses the first line's slot, and more than 15 lines
        ' overruns ChallengeTimes.
        Dim ix As Integer = Array.IndexOf(Stage.ToArray, str)
        ChallengeTimes(ix) = ChallengeTime(ix)
      Next
      Call ChallengeTimesMark()
    End If

  End Sub

  Private Sub Label_MouseEnter(sender As Object, e As EventArgs)
    Dim Lb As Label = CType(sender, Label)
    Lb.Cursor = Cursors.Hand
    Lb.ForeColor = Color.Blue
    ' A new Font is built from the current one with the bold style, and MouseLeave swaps it back
    ' to regular.
    Lb.Font = New Font(Lb.Font, FontStyle.Bold)
  End Sub

  Private Sub Label_MouseLeave(sender As Object, e As EventArgs)
    Dim Lb As Label = CType(sender, Label)
    Lb.ForeColor = SystemColors.ControlText
    Lb.Font = New Font(Lb.Font, FontStyle.Regular)
  End Sub

  Private Sub StageClick(sender As Object, e As EventArgs)
    Dim Lb As Label = CType(sender, Label)
    ' Label names run from Label0 to Label14, so each case sets NowStage to the index plus one;
    ' any other name leaves NowStage unchanged.
    Select Case Lb.Name
      Case "Label0"
        NowStage = 1
      Case "Label1"
        NowStage = 2
      Case "Label2"
        NowStage = 3
      Case "Label3"
        NowStage = 4
      Case "Label4"
        NowStage = 5
      Case "Label5"
        NowStage = 6
      Case "Label6"
        NowStage = 7
      Case "Label7"
        NowStage = 8
      Case "Label8"
        NowStage = 9
      Case "Label9"
        NowStage = 10
      Case "Label10"
        NowStage = 11
      Case "Label11"
        NowStage = 12
      Case "Label12"
        NowStage = 13
      Case "Label13"
        NowStage = 14
      Case "Label14"
        NowStage = 15
    End Select

    ' The default FormStage instance is disposed after closing, so the next click gets a fresh
    ' form.
    Me.Hide()
    With FormStage
      .ShowDialog()
      .Dispose()
    End With
    Me.Show()

    ' Marks are redrawn from ChallengeTimes after the stage form closes.
    Call ChallengeTimesMark()

  End Sub

  ''' <summary>
  ''' Each stage shows one mark per try, up to 20, with a space after every fifth. At the cap the
  ''' true count is appended, so 23 tries shows four groups of five marks and then "23".
  ''' </summary>
  Private Sub ChallengeTimesMark()
    'ステージ開始に先立ち、チャレンジ回数を読み込む（表示）
    For i As Integer = 0 To StageCount - 1
      ' Clearing first is needed because the marks below are appended to the existing text.
      LblChallengeCount(i).Text = ""
    Next

    For i As Integer = 0 To StageCount - 1
      Dim ChTime As Integer = ChallengeTimes(i)
      'マークの最大を20とする
      If ChTime > 20 Then ChTime = 20
      ' A count of zero or less skips the loop and leaves the label blank.
      For j As Integer = 1 To ChTime
        LblChallengeCount(i).Text &= "●"
        LblChallengeCount(i).ForeColor = Color.DodgerBlue
        If j Mod 5 = 0 Then
          LblChallengeCount(i).Text &= " "
        End If
      Next
      ' For example, 7 tries gives five marks, a space, then two marks, and no number is added
      ' below the cap.
      If ChTime = 20 Then LblChallengeCount(i).Text &= ChallengeTimes(i)
    Next

  End Sub

  Private Sub 閉じるCTSMI_Click(sender As Object, e As EventArgs) Handles 閉じるCTSMI.Click
    Me.Close()
  End Sub

  Private Sub 成績RTSMI_Click(sender As Object, e As EventArgs) Handles 成績RTSMI.Click
    '今までの成績データがある場合は使用可能にする
    Dim res As String = (Application.StartupPath & "\Parts\result.txt")
    ' Runs as the menu opens, so each item is enabled only if its data file exists at that moment.
    If File.Exists(res) Then
      今までの成績RTSMI.Enabled = True
    Else
      今までの成績RTSMI.Enabled = False
    End If

    res = (Application.StartupPath & "\Parts\ChallengeTimes.txt")
    If File.Exists(res) Then
      成績のクリアCTSMI.Enabled = True
    Else
      成績のクリアCTSMI.Enabled = False
    End If
  End Sub

  Private Sub 今までの成績RTSMI_Click(sender As Object, e As EventArgs) Handles 今までの成績RTSMI.Click
    With FormResult
      .StartPosition = FormStartPosition.CenterScreen
      .ShowDialog(Me)
      .Dispose()
    End With
  End Sub

  Private Sub 成績のクリアCTSMI_Click(sender As Object, e As EventArgs) Handles 成績のクリアCTSMI.Click

    With FormConfirm
      .StartPosition = FormStartPosition.CenterParent
      .ShowDialog(Me)
      If .DialogResult = DialogResult.Yes Then
        ' File.Delete raises no error for a missing file, so clearing works even if either file is
        ' already gone.
        File.Delete(Application.StartupPath & "\Parts\result.txt")
        File.Delete(Application.StartupPath & "\Parts\ChallengeTimes.txt")

        'ChallengeTimes.txtを新作する
        Dim sw As New StreamWriter(Application.StartupPath & "\Parts\ChallengeTimes.txt", False, Encoding.GetEncoding("shift_jis"))
        For i As Integer = 0 To ChallengeTimes.Length - 1
          ' Writes "1,0" through "15,0", one line per stage, in the format FormMain_Shown parses.
          sw.WriteLine((i + 1).ToString & ",0")
        Next
        sw.Close()
        ' A new zero-filled array replaces the old counts, so the redraw shows no marks.
        ChallengeTimes = New Integer(StageCount - 1) {}
        Call ChallengeTimesMark()
      End If
      .Dispose()
    End With
  End Sub

  Private Sub 操作説明MTSMI_Click(sender As Object, e As EventArgs) Handles 操作説明MTSMI.Click
    ' Opens the manual with whatever program the system associates with PDF files.
    Process.Start(Application.StartupPath & "\Parts\小学４年算数わり算の筆算操作説明書.pdf")
  End Sub

  Private Sub バージョン情報ATSMI_Click(sender As Object, e As EventArgs) Handles バージョン情報ATSMI.Click
    ' Shown modally over this form, then disposed so its default instance is recreated on next
    ' use.
    With AboutBox1
      .ShowDialog(Me)
      .Dispose()
    End With
  End Sub
End Class
