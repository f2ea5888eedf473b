' Runs one practice stage of division by a one-digit divisor: it lays out a grid of digit cells
' for the chosen stage, takes a question list and an answer list from that stage's generator,
' shows one question at a time, and checks what the learner entered against the expected string.
' On load, the title is set, FormSet places the cells, SelectStage fills the lists and adds the
' question count, and every LabelEx gets LblMouseClick. Each BtnQuestion click (SetQuestion)
' writes the dividend and divisor and unlocks the answer cells. Each BtnJudge click (Judge) scores
' the entry, logs it, locks the cells, and either moves QNmbr on or, after the last question,
' writes the result files and shows FormTryOrNot. QNmbr is a 1-based index shared by Question and
' Answer, and a cell whose Tag is "-" ignores clicks.
Imports System.IO
Imports System.Media
Imports System.Runtime.InteropServices

''' <summary>
''' NowStage is copied from FormMain when this instance is constructed, so a later change to
''' FormMain.NowStage does not reach a form that already exists; a new instance is needed for
''' another stage.
''' </summary>
Public Class FormStage
    ' キャレットを消すための文
    Private Declare Function HideCaret Lib "user32.dll" Alias "HideCaret" (ByVal hwnd As IntPtr) As Boolean

    ' 現在のステージ
    Dim NowStage As Integer = FormMain.NowStage

    ' テンキー
    Dim TenKey As Button

    ' 問題
    Dim Question As List(Of String)

    ' 答え
    Dim Answer As New List(Of String)

    ' 現在の問題番号
    Dim QNmbr As Int32

    ' 最終問題番号
    Dim LastQuestionNmbr As Int32

    ' 正解数
    Dim CorrectAnsCount As Int32

    ''' <summary>
    ''' Each resize moves the form back to FormMain's top-left corner. This includes the ClientSize
    ''' change FormSet makes during Load, so the stage window opens exactly over the main window.
    ''' </summary>
    Private Sub FormStage_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Me.Left = FormMain.Left
        Me.Top = FormMain.Top
    End Sub

    ''' <summary>
    ''' Order matters here: the title must be set before SelectStage, because SelectStage appends
    ''' the question count to Text, and FormSet must run before questions are shown, since it ends
    ''' by locking every cell.
    ''' </summary>
    Private Sub FormStage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reset runs again inside SelectStage; this first call only puts the buttons and cells
        ' into their idle state before layout.
        Call Reset()

        ' タイトルバーに問題の内容を表示（詳しくは設計書のステージを参照)
        Select Case NowStage
            ' Each stage number from 1 to 15 gets its own title; any other value leaves the
            ' designer's title, and SelectStage matches no generator for it either.
            Case 1
                Text = "１．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりなし）"
            Case 2
                Text = "２．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりあり）"
            Case 3
                Text = "３．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より大きい、商は２けたであまりあり）"
            Case 4
                Text = "４．２けた÷１けた（わられる数の十の位の数と一の位の数はわる数でわりきれる、商は２けたであまりなし）"
            Case 5
                Text = "５．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けたであまりあり）"
            Case 6
                Text = "６．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれない、十の位までの数もわる数でわりきれない、商は３けた）"
            Case 7
                Text = "７．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より大きくわりきれない、商は３けた）"
            Case 8
                Text = "８．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）"
            Case 9
                Text = "９．３けた÷１けた（わられる数の百の位の数、十の位の数はわる数でわりきれる、商は３けた）"
            Case 10
                Text = "１０．３けた÷１けた（わられる数の百の位の数はわる数より大きくわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）"
            Case 11
                Text = "１１．３けた÷１けた（わられる数の百の位の数と十の位の数はわる数でわりきれる、商は３けた）"
            Case 12
                Text = "１２．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は３けた）"
            Case 13
                Text = "１３．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は２けた）"
            Case 14
                Text = "１４．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より大きい商は２けた）"
            Case 15
                Text = "１５．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けた）"
        End Select
        ' FormSet reads NowStage to pick one of three layouts, and it sets ClientSize, which fires
        ' FormStage_Resize.
        Call FormSet()
        ' SelectStage loads Question and Answer and appends "［n 問］" to the title set just above.
        Call SelectStage()

        ' Enter＝答あわせ
        AcceptButton = BtnJudge

        ' クリックでイベントを呼び出す
        Dim MyLabels As New List(Of LabelEx)
        ' Only LabelEx controls placed directly on the form are found, because Me.Controls does
        ' not descend into containers. Every cell, the dividend and divisor cells included, gets
        ' the handler, and the Tag lock decides whether a click does anything.
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                MyLabels.Add(c)
            End If
        Next
        For Each MyLabel As LabelEx In MyLabels
            AddHandler MyLabel.MouseClick, AddressOf LblMouseClick
        Next

        QNmbr = 1
        CorrectAnsCount = 0

        TxtHistory.Text = ""
        LblProgress.Text = ""

    End Sub

    ''' <summary>
    ''' リセット
    ''' </summary>
    Private Sub Reset()

        ' In the idle state only the question button works, so a question must be drawn before
        ' anything can be judged. All cell text is cleared here.
        BtnQuestion.Enabled = True
        BtnJudge.Enabled = False
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                c.Text = ""
            End If
        Next
        ' Counters return to the first question so that a restarted stage scores from zero.
        QNmbr = 1
        CorrectAnsCount = 0
        TxtHistory.Text = ""
        LblProgress.Text = ""

    End Sub

    ''' <summary>
    ''' 問題・答の抽出
    ''' </summary>
    Public Sub SelectStage()

        ' Reset comes first, so each call starts over at question 1 with empty cells and an empty
        ' history.
        Call Reset()
        ' Each case builds the matching GetQues generator and takes two parallel lists, where
        ' index i of Question pairs with index i of Answer. SetQuestion requires each Question
        ' entry to hold the dividend and divisor separated by "÷". Judge requires each Answer
        ' entry to be the quotient digits, optionally followed by "…" and the remainder, as in
        ' "14…2".
        Select Case NowStage
            Case 1 ' 1. ２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりなし）
                Dim GQues As New GetQues1()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 2 ' 2. ２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわりきれない、商は２けたであまりあり）
                Dim GQues As New GetQues2()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 3 ' 3. ２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より大きい、商は２けたであまりあり）
                Dim GQues As New GetQues3()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 4 ' 4. ２けた÷１けた（わられる数の十の位の数と一の位の数はわる数でわりきれる、商は２けたであまりなし）
                Dim GQues As New GetQues4()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 5 ' ５．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けたであまりあり）
                Dim GQues As New GetQues5()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 6 ' ６．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれない、十の位までの数もわる数でわりきれない、商は３けた）
                Dim GQues As New GetQues6()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 7 ' ７．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より大きくわりきれない、商は３けた）
                Dim GQues As New GetQues7()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 8 ' ８．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）
                Dim GQues As New GetQues8()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 9 ' ９．３けた÷１けた（わられる数の百の位の数、十の位の数はわる数でわりきれる、商は３けた）
                Dim GQues As New GetQues9()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 10 ' １０．３けた÷１けた（わられる数の百の位の数はわる数より大きくわりきれないが、十の位までの数はわる数でわりきれる、商は３けた）
                Dim GQues As New GetQues10()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 11 ' １１．３けた÷１けた（わられる数の百の位の数と十の位の数はわる数でわりきれる、商は３けた）
                Dim GQues As New GetQues11()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 12 ' １２．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は３けた）
                Dim GQues As New GetQues12()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 13 ' １３．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれない、商は２けた）
                Dim GQues As New GetQues13()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 14 ' １４．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より大きい商は２けた）
                Dim GQues As New GetQues14()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
            Case 15 ' １５．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けた）
                Dim GQues As New GetQues15()
                Question = GQues.ResultQuestion()
                Answer = GQues.ResultAnswer()
        End Select
        ' The question count sets when Judge ends the stage and is the divisor of the score.
        LastQuestionNmbr = Question.Count
        ' The suffix is added only when the count's digits are not already in the title. The stage
        ' titles use full-width digits, so a half-width "10" is found only in an earlier suffix.
        ' For example, a first call with 10 questions appends "［10 問］", and a second call finds
        ' "10" and adds nothing.
        If Text.IndexOf(LastQuestionNmbr.ToString) = -1 Then
            Text = Text & "［" & LastQuestionNmbr.ToString & " 問］"
        End If

    End Sub

    ''' <summary>
    ''' フォームセット
    ''' </summary>
    Private Sub FormSet()

        ' フォームの左上からの長さ
        Dim PosLeft = 25
        ' The 25-pixel offsets also serve as the right and bottom margins when ClientSize is
        ' computed below.
        Dim PosTop = 25

        ' 履歴はテキストボックスなので直接文字入力できないようにする
        TxtHistory.ReadOnly = True
        ' A read-only TextBox normally takes the grey control background; resetting it to the
        ' window colour keeps the history looking like an ordinary white box.
        TxtHistory.BackColor = SystemColors.Window

        ' Each cell is a 48-pixel square. Neighbours are placed LabelLength - 1 = 47 pixels apart,
        ' so adjacent cells share one pixel row or column.
        Const LabelLength As Integer = 48

        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                ' All cells, the divisor cell included, get the same size, a large font, centred
                ' text and a white background.
                c.ClientSize = New Size(LabelLength, LabelLength)
                c.Font = New Font("メイリオ", 24)
                Dim s As LabelEx = CType(c, LabelEx)
                s.TextAlign = ContentAlignment.MiddleCenter
                s.BackColor = SystemColors.Window
            End If
        Next

        ' ボタンサイズを指定
        Dim SizeOfButton = New Size(90, 33)
        BtnQuestion.Size = SizeOfButton
        BtnJudge.Size = SizeOfButton

        ' ボタンの位置
        BtnQuestion.Location = New Point(PosLeft, PosTop)
        ' The judge button sits on the same row, 20 pixels to the right of the question button.
        BtnJudge.Location = New Point(BtnQuestion.Location.X + BtnQuestion.Width + 20, BtnQuestion.Location.Y)

        ' ラベル（LabelEx）を取得
        Dim MyLabels As New List(Of LabelEx)
        ' The cells are collected again here; Load builds its own list for wiring the handlers.
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                MyLabels.Add(c)
            End If
        Next


        ' 各ラベルにテキストを設定
        For Each Mylabel As LabelEx In MyLabels
            ' Every cell except one showing ")" is emptied.
            If Mylabel.Text <> ")" Then
                Mylabel.Text = ""
            End If
        Next

        ' 除数の設定
        Divisor.Size = New Size(LabelLength, LabelLength)
        Dim bmp As New Bitmap(Divisor.Width, Divisor.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.TranslateTransform(15, 0)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim MyPen As New Pen(Color.Black, 2)
        g.DrawArc(MyPen, 0, 0, 30, 40, 290, 140)
        ' The Graphics object is released once drawing is done, while the bitmap stays in use as
        ' the label's Image.
        g.Dispose()
        Divisor.Image = bmp

        ' わる数とわられる数を上寄せからソートする
        Select Case NowStage
            Case 1 To 5 ' 第１段階から第５段階まで
                ' The divisor row sits three button heights below the buttons' top. With a
                ' 33-pixel button that is 25 + 99 = 124, which puts the quotient row at 124 - 47 =
                ' 77, clear of the buttons' bottom edge at 58.
                Divisor.Location = New Point(PosLeft, BtnQuestion.Location.Y + 3 * BtnQuestion.Height)
                LblLine1.BringToFront()
                LblLine1.BackColor = SystemColors.ControlText
                LblLine1.Height = 3
                ' The bar over the dividend starts 33 pixels into the divisor cell and is 15 + 96
                ' - 2 = 109 wide. Relative to the divisor's X it runs from 33 to 142, which is
                ' exactly the right edge of the ones cell (47 + 47 + 48).
                LblLine1.Width = 15 + 2 * LabelLength - 2
                LblLine1.Location = New Point(Divisor.Location.X + 33, Divisor.Location.Y - 1)
                ' The tens cell overlaps the divisor cell's right edge by one pixel, so the
                ' dividend starts right after the curve.
                TensPlaceA.Location = New Point(Divisor.Location.X + Divisor.Width - 1, Divisor.Location.Y)
                OnesPlaceA.Location = New Point(TensPlaceA.Location.X + LabelLength - 1, TensPlaceA.Location.Y)
                A1.Location = New Point(OnesPlaceA.Location.X + LabelLength - 1, OnesPlaceA.Location.Y)
                A2.Location = New Point(A1.Location.X + LabelLength - 1, A1.Location.Y)
                ' Rows above a cell use Y - 47, mirroring the + 47 used for rows below.
                Ans0.Location = New Point(Divisor.Location.X, Divisor.Location.Y - LabelLength + 1)
                TensPlaceAns.Location = New Point(TensPlaceA.Location.X, TensPlaceA.Location.Y - LabelLength + 1)
                OnesPlaceAns.Location = New Point(TensPlaceAns.Location.X + LabelLength - 1, TensPlaceAns.Location.Y)
                Amari.Location = New Point(OnesPlaceAns.Location.X + LabelLength - 1, OnesPlaceAns.Location.Y)
                Remainder.Location = New Point(Amari.Location.X + LabelLength - 1, Amari.Location.Y)
                B0.Location = New Point(Divisor.Location.X, Divisor.Location.Y + LabelLength - 1)
                TensPlaceB.Location = New Point(TensPlaceA.Location.X, TensPlaceA.Location.Y + LabelLength - 1)
                OnesPlaceB.Location = New Point(TensPlaceB.Location.X + LabelLength - 1, TensPlaceB.Location.Y)
                B1.Location = New Point(OnesPlaceB.Location.X + LabelLength - 1, OnesPlaceB.Location.Y)
                B2.Location = New Point(B1.Location.X + LabelLength - 1, B1.Location.Y)
                LblLine2.BringToFront()
                LblLine2.BackColor = SystemColors.ControlText
                LblLine2.Height = 3
                ' Width 95 = 47 + 48 spans both digit columns. The bar is placed 46 pixels below
                ' the top of row B, so it lies on that row's bottom border, between rows B and C.
                LblLine2.Width = 2 * LabelLength - 1
                LblLine2.Location = New Point(TensPlaceB.Location.X, TensPlaceB.Location.Y + LabelLength - 2)
                C0.Location = New Point(B0.Location.X, B0.Location.Y + LabelLength - 1)
                TensPlaceC.Location = New Point(TensPlaceB.Location.X, TensPlaceB.Location.Y + LabelLength - 1)
                OnesPlaceC.Location = New Point(TensPlaceC.Location.X + LabelLength - 1, TensPlaceC.Location.Y)
                C1.Location = New Point(OnesPlaceC.Location.X + LabelLength - 1, OnesPlaceC.Location.Y)
                C2.Location = New Point(C1.Location.X + LabelLength - 1, C1.Location.Y)
                D0.Location = New Point(C0.Location.X, C0.Location.Y + LabelLength - 1)
                ' This takes its Y from OnesPlaceC rather than TensPlaceC; the two share a row, so
                ' the result is the same.
                TensPlaceD.Location = New Point(TensPlaceC.Location.X, OnesPlaceC.Location.Y + LabelLength - 1)
                OnesPlaceD.Location = New Point(TensPlaceD.Location.X + LabelLength - 1, TensPlaceD.Location.Y)
                D1.Location = New Point(OnesPlaceD.Location.X + LabelLength - 1, OnesPlaceD.Location.Y)
                D2.Location = New Point(D1.Location.X + LabelLength - 1, D1.Location.Y)
                LblLine3.BringToFront()
                LblLine3.BackColor = SystemColors.ControlText
                LblLine3.Height = 3
                LblLine3.Width = 2 * LabelLength - 1
                ' The second bar is drawn in the same way under row D, between rows D and E.
                LblLine3.Location = New Point(TensPlaceD.Location.X, TensPlaceD.Location.Y + LabelLength - 2)
                E0.Location = New Point(D0.Location.X, D0.Location.Y + LabelLength - 1)
                TensPlaceE.Location = New Point(TensPlaceD.Location.X, TensPlaceD.Location.Y + LabelLength - 1)
                OnesPlaceE.Location = New Point(TensPlaceE.Location.X + LabelLength - 1, TensPlaceE.Location.Y)
                E1.Location = New Point(OnesPlaceE.Location.X + LabelLength - 1, OnesPlaceE.Location.Y)
                E2.Location = New Point(E1.Location.X + LabelLength - 1, E1.Location.Y)

                ' 不要な要素は非表示にする
                HundredsPlaceAns.Visible = False
                HundredsPlaceA.Visible = False
                HundredsPlaceB.Visible = False
                HundredsPlaceC.Visible = False
                HundredsPlaceD.Visible = False
                HundredsPlaceE.Visible = False
                HundredsPlaceF.Visible = False

                F0.Visible = False
                F1.Visible = False
                F2.Visible = False
                G0.Visible = False
                G1.Visible = False
                G2.Visible = False
                TensPlaceF.Visible = False
                OnesPlaceF.Visible = False
                HundredsPlaceG.Visible = False
                TensPlaceG.Visible = False
                OnesPlaceG.Visible = False
                LblLine4.Visible = False

                ' 履歴
                LblProgress.Location = New Point(Remainder.Location.X + LabelLength + 50, OnesPlaceAns.Location.Y - LblProgress.Height)
                LblProgress.Text = ""
                TxtHistory.Location = New Point(LblProgress.Location.X, LblProgress.Location.Y + LblProgress.Height)
                TxtHistory.Size = New Size(140, OnesPlaceE.Location.Y + LabelLength - TxtHistory.Location.Y)
                ' 現在のフォームの横幅を設定
                Me.ClientSize = New Size(TxtHistory.Location.X + TxtHistory.Width + PosLeft, OnesPlaceE.Location.Y + OnesPlaceE.Height + PosTop)

                ' フォームのサイズを固定
                FormBorderStyle = FormBorderStyle.FixedSingle
                ' MaximumSize is taken from the outer size just computed, and together with the
                ' fixed border this keeps the user from enlarging the form.
                MaximumSize = Size

            ' Three-digit stages that need rows down to G: the same chain as above, but with a
            ' hundreds column and two more rows with a fourth bar.
            Case 6 To 12 ' 第６段階から第１２段階まで
                Divisor.Location = New Point(PosLeft, BtnQuestion.Location.Y + 3 * BtnQuestion.Height)
                LblLine1.BringToFront()
                LblLine1.BackColor = SystemColors.ControlText
                LblLine1.Height = 3
                ' 15 + 144 - 3 = 156. Relative to the divisor's X, the bar runs from 33 to 189,
                ' the right edge of the ones cell at 141 + 48.
                LblLine1.Width = 15 + 3 * LabelLength - 3
                LblLine1.Location = New Point(Divisor.Location.X + 33, Divisor.Location.Y - 1)
                ' Here the hundreds cell takes the slot the tens cell had in stages 1–5, and the
                ' tens and ones cells move one column to the right.
                HundredsPlaceA.Location = New Point(Divisor.Location.X + LabelLength - 1, Divisor.Location.Y)
                TensPlaceA.Location = New Point(HundredsPlaceA.Location.X + LabelLength - 1, HundredsPlaceA.Location.Y)
                OnesPlaceA.Location = New Point(TensPlaceA.Location.X + LabelLength - 1, TensPlaceA.Location.Y)
                A1.Location = New Point(OnesPlaceA.Location.X + LabelLength - 1, OnesPlaceA.Location.Y)
                A2.Location = New Point(A1.Location.X + LabelLength - 1, A1.Location.Y)
                Ans0.Location = New Point(Divisor.Location.X, Divisor.Location.Y - LabelLength + 1)
                HundredsPlaceAns.Location = New Point(HundredsPlaceA.Location.X, HundredsPlaceA.Location.Y - LabelLength + 1)
                TensPlaceAns.Location = New Point(TensPlaceA.Location.X, HundredsPlaceAns.Location.Y)
                ' The quotient digits are aligned to the dividend's columns by copying their X, so
                ' each quotient digit sits over its place value.
                OnesPlaceAns.Location = New Point(OnesPlaceA.Location.X, TensPlaceAns.Location.Y)
                Amari.Location = New Point(OnesPlaceAns.Location.X + LabelLength - 1, OnesPlaceAns.Location.Y)
                Remainder.Location = New Point(Amari.Location.X + LabelLength - 1, Amari.Location.Y)
                B0.Location = New Point(Divisor.Location.X, Divisor.Location.Y + LabelLength - 1)
                HundredsPlaceB.Location = New Point(HundredsPlaceA.Location.X, HundredsPlaceA.Location.Y + LabelLength - 1)
                TensPlaceB.Location = New Point(TensPlaceA.Location.X, HundredsPlaceB.Location.Y)
                OnesPlaceB.Location = New Point(TensPlaceB.Location.X + LabelLength - 1, TensPlaceB.Location.Y)
                B1.Location = New Point(OnesPlaceB.Location.X + LabelLength - 1, OnesPlaceB.Location.Y)
                B2.Location = New Point(B1.Location.X + LabelLength - 1, B1.Location.Y)
                LblLine2.BringToFront()
                LblLine2.BackColor = SystemColors.ControlText
                LblLine2.Height = 3
                LblLine2.Width = 3 * LabelLength - 2
                ' 3 × 48 - 2 = 142 = 47 + 47 + 48, which spans all three digit columns.
                LblLine2.Location = New Point(HundredsPlaceB.Location.X, HundredsPlaceB.Location.Y + LabelLength - 2)
                C0.Location = New Point(B0.Location.X, B0.Location.Y + LabelLength - 1)
                HundredsPlaceC.Location = New Point(HundredsPlaceB.Location.X, HundredsPlaceB.Location.Y + LabelLength - 1)
                TensPlaceC.Location = New Point(TensPlaceB.Location.X, HundredsPlaceC.Location.Y)
                OnesPlaceC.Location = New Point(OnesPlaceB.Location.X, TensPlaceC.Location.Y)
                C1.Location = New Point(OnesPlaceC.Location.X + LabelLength - 1, OnesPlaceC.Location.Y)
                C2.Location = New Point(C1.Location.X + LabelLength - 1, C1.Location.Y)
                D0.Location = New Point(C0.Location.X, C0.Location.Y + LabelLength - 1)
                HundredsPlaceD.Location = New Point(HundredsPlaceC.Location.X, HundredsPlaceC.Location.Y + LabelLength - 1)
                TensPlaceD.Location = New Point(TensPlaceC.Location.X, HundredsPlaceD.Location.Y)
                OnesPlaceD.Location = New Point(OnesPlaceC.Location.X, TensPlaceD.Location.Y)
                D1.Location = New Point(OnesPlaceD.Location.X + LabelLength - 1, OnesPlaceD.Location.Y)
                D2.Location = New Point(D1.Location.X + LabelLength - 1, D1.Location.Y)
                LblLine3.BringToFront()
                LblLine3.BackColor = SystemColors.ControlText
                LblLine3.Height = 3
                LblLine3.Width = 3 * LabelLength - 2
                LblLine3.Location = New Point(HundredsPlaceD.Location.X, HundredsPlaceD.Location.Y + LabelLength - 2)
                E0.Location = New Point(D0.Location.X, D0.Location.Y + LabelLength - 1)
                HundredsPlaceE.Location = New Point(HundredsPlaceD.Location.X, HundredsPlaceD.Location.Y + LabelLength - 1)
                TensPlaceE.Location = New Point(TensPlaceD.Location.X, HundredsPlaceE.Location.Y)
                OnesPlaceE.Location = New Point(OnesPlaceD.Location.X, TensPlaceE.Location.Y)
                E1.Location = New Point(OnesPlaceE.Location.X + LabelLength - 1, OnesPlaceE.Location.Y)
                E2.Location = New Point(E1.Location.X + LabelLength - 1, E1.Location.Y)
                F0.Location = New Point(E0.Location.X, E0.Location.Y + LabelLength - 1)
                HundredsPlaceF.Location = New Point(HundredsPlaceE.Location.X, HundredsPlaceE.Location.Y + LabelLength - 1)
                TensPlaceF.Location = New Point(TensPlaceE.Location.X, HundredsPlaceF.Location.Y)
                OnesPlaceF.Location = New Point(OnesPlaceE.Location.X, TensPlaceF.Location.Y)
                F1.Location = New Point(OnesPlaceF.Location.X + LabelLength - 1, OnesPlaceF.Location.Y)
                F2.Location = New Point(F1.Location.X + LabelLength - 1, F1.Location.Y)
                LblLine4.BringToFront()
                LblLine4.BackColor = SystemColors.ControlText
                LblLine4.Height = 3
                LblLine4.Width = 3 * LabelLength - 2
                ' The fourth bar lies between rows F and G, matching bars two and three.
                LblLine4.Location = New Point(HundredsPlaceF.Location.X, HundredsPlaceF.Location.Y + LabelLength - 2)
                G0.Location = New Point(F0.Location.X, F0.Location.Y + LabelLength - 1)
                HundredsPlaceG.Location = New Point(HundredsPlaceF.Location.X, HundredsPlaceF.Location.Y + LabelLength - 1)
                TensPlaceG.Location = New Point(TensPlaceF.Location.X, HundredsPlaceG.Location.Y)
                OnesPlaceG.Location = New Point(OnesPlaceF.Location.X, TensPlaceG.Location.Y)
                G1.Location = New Point(OnesPlaceG.Location.X + LabelLength - 1, OnesPlaceG.Location.Y)
                G2.Location = New Point(G1.Location.X + LabelLength - 1, G1.Location.Y)

                ' 履歴
                LblProgress.Location = New Point(Remainder.Location.X + LabelLength + 50, OnesPlaceAns.Location.Y - LblProgress.Height)
                LblProgress.Text = ""
                TxtHistory.Location = New Point(LblProgress.Location.X, LblProgress.Location.Y + LblProgress.Height)
                TxtHistory.Size = New Size(140, OnesPlaceG.Location.Y + LabelLength - TxtHistory.Location.Y)
                ' 現在のフォームの横幅を設定
                Me.ClientSize = New Size(TxtHistory.Location.X + TxtHistory.Width + PosLeft, OnesPlaceG.Location.Y + OnesPlaceG.Height + PosTop)

                ' フォームのサイズを固定
                FormBorderStyle = FormBorderStyle.FixedSingle
                MaximumSize = Size
            ' Three-digit stages whose quotient has two digits. The columns are the same as for
            ' stages 6–12, but the rows stop at E, so row F, row G and the fourth bar are hidden
            ' below. The hundreds quotient cell stays visible.
            Case 13 To 15 ' 第１３段階から第１５段階まで
                Divisor.Location = New Point(PosLeft, BtnQuestion.Location.Y + 3 * BtnQuestion.Height)
                LblLine1.BringToFront()
                LblLine1.BackColor = SystemColors.ControlText
                LblLine1.Height = 3
                LblLine1.Width = 15 + 3 * LabelLength - 3
                LblLine1.Location = New Point(Divisor.Location.X + 33, Divisor.Location.Y - 1)
                HundredsPlaceA.Location = New Point(Divisor.Location.X + LabelLength - 1, Divisor.Location.Y)
                TensPlaceA.Location = New Point(HundredsPlaceA.Location.X + LabelLength - 1, HundredsPlaceA.Location.Y)
                OnesPlaceA.Location = New Point(TensPlaceA.Location.X + LabelLength - 1, TensPlaceA.Location.Y)
                A1.Location = New Point(OnesPlaceA.Location.X + LabelLength - 1, OnesPlaceA.Location.Y)
                A2.Location = New Point(A1.Location.X + LabelLength - 1, A1.Location.Y)
                Ans0.Location = New Point(Divisor.Location.X, Divisor.Location.Y - LabelLength + 1)
                HundredsPlaceAns.Location = New Point(HundredsPlaceA.Location.X, HundredsPlaceA.Location.Y - LabelLength + 1)
                TensPlaceAns.Location = New Point(TensPlaceA.Location.X, HundredsPlaceAns.Location.Y)
                OnesPlaceAns.Location = New Point(OnesPlaceA.Location.X, TensPlaceAns.Location.Y)
                Amari.Location = New Point(OnesPlaceAns.Location.X + LabelLength - 1, OnesPlaceAns.Location.Y)
                Remainder.Location = New Point(Amari.Location.X + LabelLength - 1, Amari.Location.Y)
                B0.Location = New Point(Divisor.Location.X, Divisor.Location.Y + LabelLength - 1)
                HundredsPlaceB.Location = New Point(HundredsPlaceA.Location.X, HundredsPlaceA.Location.Y + LabelLength - 1)
                TensPlaceB.Location = New Point(TensPlaceA.Location.X, HundredsPlaceB.Location.Y)
                OnesPlaceB.Location = New Point(TensPlaceB.Location.X + LabelLength - 1, TensPlaceB.Location.Y)
                B1.Location = New Point(OnesPlaceB.Location.X + LabelLength - 1, OnesPlaceB.Location.Y)
                B2.Location = New Point(B1.Location.X + LabelLength - 1, B1.Location.Y)
                LblLine2.BringToFront()
                LblLine2.BackColor = SystemColors.ControlText
                LblLine2.Height = 3
                LblLine2.Width = 3 * LabelLength - 2
                LblLine2.Location = New Point(HundredsPlaceB.Location.X, HundredsPlaceB.Location.Y + LabelLength - 2)
                C0.Location = New Point(B0.Location.X, B0.Location.Y + LabelLength - 1)
                HundredsPlaceC.Location = New Point(HundredsPlaceB.Location.X, HundredsPlaceB.Location.Y + LabelLength - 1)
                TensPlaceC.Location = New Point(TensPlaceB.Location.X, HundredsPlaceC.Location.Y)
                OnesPlaceC.Location = New Point(OnesPlaceB.Location.X, TensPlaceC.Location.Y)
                C1.Location = New Point(OnesPlaceC.Location.X + LabelLength - 1, OnesPlaceC.Location.Y)
                C2.Location = New Point(C1.Location.X + LabelLength - 1, C1.Location.Y)
                D0.Location = New Point(C0.Location.X, C0.Location.Y + LabelLength - 1)
                HundredsPlaceD.Location = New Point(HundredsPlaceC.Location.X, HundredsPlaceC.Location.Y + LabelLength - 1)
                TensPlaceD.Location = New Point(TensPlaceC.Location.X, HundredsPlaceD.Location.Y)
                OnesPlaceD.Location = New Point(OnesPlaceC.Location.X, TensPlaceD.Location.Y)
                D1.Location = New Point(OnesPlaceD.Location.X + LabelLength - 1, OnesPlaceD.Location.Y)
                D2.Location = New Point(D1.Location.X + LabelLength - 1, D1.Location.Y)
                LblLine3.BringToFront()
                LblLine3.BackColor = SystemColors.ControlText
                LblLine3.Height = 3
                LblLine3.Width = 3 * LabelLength - 2
                LblLine3.Location = New Point(HundredsPlaceD.Location.X, HundredsPlaceD.Location.Y + LabelLength - 2)
                E0.Location = New Point(D0.Location.X, D0.Location.Y + LabelLength - 1)
                HundredsPlaceE.Location = New Point(HundredsPlaceD.Location.X, HundredsPlaceD.Location.Y + LabelLength - 1)
                TensPlaceE.Location = New Point(TensPlaceD.Location.X, HundredsPlaceE.Location.Y)
                OnesPlaceE.Location = New Point(OnesPlaceD.Location.X, TensPlaceE.Location.Y)
                E1.Location = New Point(OnesPlaceE.Location.X + LabelLength - 1, OnesPlaceE.Location.Y)
                E2.Location = New Point(E1.Location.X + LabelLength - 1, E1.Location.Y)

                ' 不要な要素は非表示にする
                HundredsPlaceF.Visible = False
                TensPlaceF.Visible = False
                OnesPlaceF.Visible = False
                HundredsPlaceG.Visible = False
                TensPlaceG.Visible = False
                OnesPlaceG.Visible = False
                LblLine4.Visible = False
                F0.Visible = False
                F1.Visible = False
                F2.Visible = False
                G0.Visible = False
                G1.Visible = False
                G2.Visible = False

                ' 履歴
                LblProgress.Location = New Point(Remainder.Location.X + LabelLength + 50, OnesPlaceAns.Location.Y - LblProgress.Height)
                LblProgress.Text = ""
                TxtHistory.Location = New Point(LblProgress.Location.X, LblProgress.Location.Y + LblProgress.Height)
                TxtHistory.Size = New Size(140, OnesPlaceE.Location.Y + LabelLength - TxtHistory.Location.Y)
                ' 現在のフォームの横幅を設定
                Me.ClientSize = New Size(TxtHistory.Location.X + TxtHistory.Width + PosLeft, OnesPlaceE.Location.Y + OnesPlaceE.Height + PosTop)

                ' フォームのサイズを固定
                FormBorderStyle = FormBorderStyle.FixedSingle
                MaximumSize = Size
        End Select

        ' 各ラベルを触れないようにする
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                c.Tag = "-"
            End If
        Next

    End Sub

    ''' <summary>
    ''' ソフトウェアキーウィンドウを表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub LblMouseClick(sender As Object, e As MouseEventArgs)

        ' A click on a locked cell returns before the key form opens.
        Dim SelectedLabel As LabelEx = CType(sender, LabelEx)
        If SelectedLabel.Tag Is "-" Then
            Exit Sub
        End If
        ' The shared FormSoftwareKey instance is set up for the clicked cell before it is shown.
        With FormSoftwareKey
            ' Ordinary cells lose the "…" key. The Amari cell keeps only "…" and the close button,
            ' so it can hold nothing but the remainder mark.
            If SelectedLabel IsNot Amari Then
                .BtnAmari.Enabled = False
            ElseIf SelectedLabel Is Amari Then
                For Each c As Control In .Controls
                    If TypeOf c Is Button AndAlso c IsNot .BtnAmari AndAlso c IsNot .BtnClose Then
                        c.Enabled = False
                    End If
                Next
            End If
            ' フォームの位置
            Dim PointedLabel As Point = PointToScreen(SelectedLabel.Location)
            .StartPosition = FormStartPosition.Manual
            .Left = PointedLabel.X + SelectedLabel.Width
            .Top = PointedLabel.Y + 1
            ' ShowDialog blocks until the key form closes, so TenKey is read only after the
            ' learner has chosen.
            .ShowDialog()
            .Dispose()
            TenKey = .TenKey
            ' The chosen key is applied only for a left click.
            If e.Button = MouseButtons.Left Then
                If SelectedLabel.Tag IsNot "-" Then
                    ' テキストを設定
                    Select Case TenKey.Text
                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" ' 数字ボタン
                            SelectedLabel.Text = TenKey.Text
                        Case "…" ' あまり
                            SelectedLabel.Text = TenKey.Text
                        Case "×" ' バックスペース
                            SelectedLabel.Text = ""
                    End Select
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' 問題
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SetQuestion(sender As Object, e As EventArgs) Handles BtnQuestion.Click

        ' While a question is on screen only judging is possible, so one question cannot be
        ' skipped for another without an answer.
        BtnQuestion.Enabled = False
        BtnJudge.Enabled = True
        For Each c As Control In Me.Controls
            ' s is the last character of the control's name.
            Dim s As String = c.Name.Substring(c.Name.Length - 1)
            ' Cells whose name contains "Place" are unlocked unless the name ends in "A", so
            ' TensPlaceB opens while OnesPlaceA, part of the given dividend, stays locked. Amari
            ' and Remainder are also unlocked. Cells such as A1, B0, Ans0 and Divisor lack "Place"
            ' and keep their "-".
            If (TypeOf c Is LabelEx AndAlso c.Name.Contains("Place") AndAlso s <> "A") OrElse c.Name = "Amari" OrElse c.Name = "Remainder" Then
                c.Tag = ""
            End If
        Next
        ' The previous question's entries are cleared, and so is Divisor's text, which is
        ' rewritten below.
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                c.Text = ""
            End If
        Next
        ' QNmbr is 1-based, so the list index below is QNmbr - 1.
        LblProgress.Text = QNmbr.ToString & " 問目"
        Select Case NowStage
            Case 1 To 5 ' 第１段階から第５段階まで
                ' A two-digit entry such as "84÷3" gives tens "8", ones "4" and divisor "3".
                Dim Expression() As String = Question(QNmbr - 1).Split("÷"c)
                Dim Dividend As String = Expression(0)
                TensPlaceA.Text = Dividend.Substring(0, 1)
                OnesPlaceA.Text = Dividend.Substring(1)
                Divisor.Text = Expression(1)
            Case 6 To 15 ' 第６段階から第１５段階まで
                ' A three-digit entry such as "126÷3" fills the hundreds, tens and ones cells with
                ' "1", "2" and "6". Stages 13–15 also use three dividend digits.
                Dim Expression() As String = Question(QNmbr - 1).Split("÷"c)
                Dim Dividend As String = Expression(0)
                HundredsPlaceA.Text = Dividend.Substring(0, 1)
                TensPlaceA.Text = Dividend.Substring(1, 1)
                OnesPlaceA.Text = Dividend.Substring(2)
                Divisor.Text = Expression(1)
        End Select
        ' When the expected remainder is zero, the remainder cells are locked again. The learner
        ' then answers with the quotient alone, which matches Judge removing "…0" from the
        ' expected string.
        If Answer(QNmbr - 1).Contains("…0") Then
            Amari.Tag = "-"
            Remainder.Tag = "-"
        End If
        ' Focus moves to the ones quotient cell.
        OnesPlaceAns.Select()

    End Sub

    ''' <summary>
    ''' 答あわせ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Judge(sender As Object, e As EventArgs) Handles BtnJudge.Click

        ' The judge button is disabled at once, so the same question cannot be scored twice.
        BtnJudge.Enabled = False

        ' The feedback sounds are loaded from the Parts folder under the application's startup
        ' directory.
        Dim PlayGood As New SoundPlayer(Application.StartupPath & "\Parts\good.wav")
        Dim PlayBad As New SoundPlayer(Application.StartupPath & "\Parts\bad.wav")
        Dim myAns As String = ""
        ' Cells are joined in reading order. For example, "" & "1" & "4" & "…" & "2" gives "14…2",
        ' which must match the Answer entry character for character. Empty cells add nothing, and
        ' the × key empties a cell. For stages 13 to 15 the hundreds cell must stay empty, because
        ' the quotient has two digits.
        myAns = HundredsPlaceAns.Text & TensPlaceAns.Text & OnesPlaceAns.Text & Amari.Text & Remainder.Text
        ' The expected string for the current question.
        Dim Ans2 As String = Answer(QNmbr - 1)
        If Ans2.Contains("…0") Then
            ' Everything from "…" onward is dropped, so "12…0" becomes "12", matching an entry
            ' made with the remainder cells locked.
            Dim p As Integer = Ans2.IndexOf("…")
            Ans2 = Ans2.Substring(0, p)
        End If
        ' The comparison is exact. An entry of "012" does not equal "12", so a leading zero makes
        ' the answer wrong.
        If myAns = Ans2 Then
            PlayGood.Play()
            PlayGood.Dispose()
            ' SelectedText inserts at the history box's caret, replacing any selection. It writes
            ' a line such as "84÷3=28  ○", with ○ for correct and × for wrong.
            TxtHistory.SelectedText = Question(QNmbr - 1) & "=" & myAns & Space(2) & "○" & vbCrLf
            CorrectAnsCount += 1
        Else
            PlayBad.Play()
            PlayBad.Dispose()
            TxtHistory.SelectedText = Question(QNmbr - 1) & "=" & myAns & Space(2) & "×" & vbCrLf
        End If

        ' 正誤が終わったらラベルを触れないようにする
        For Each c As Control In Me.Controls
            If TypeOf c Is LabelEx Then
                c.Tag = "-"
            End If
        Next

        ' Only the last question leads to scoring; on any other question the else branch advances.
        If QNmbr = LastQuestionNmbr Then
            ' Integer division truncates: 7 correct out of 10 gives 70, and 2 out of 3 gives 200 \
            ' 3 = 66.
            Dim Point As Integer = 100 * CorrectAnsCount \ LastQuestionNmbr
            ' The True argument appends, so each finished run adds one Shift_JIS line
            ' "stage,correct,total", such as "3,7,10", to result.txt.
            Dim sw As StreamWriter = New StreamWriter(Application.StartupPath & "\Parts\result.txt", True, System.Text.Encoding.GetEncoding("shift_jis"))
            sw.WriteLine(NowStage.ToString & "," & CorrectAnsCount.ToString & "," & LastQuestionNmbr.ToString)
            sw.Close()
            With FormTryOrNot
                ' Only a full 100 gets the praise message; any lower score gets the encouragement
                ' message. Both offer a retry.
                If Point = 100 Then
                    .lblMsg.Text = "おしまいだよ。" & " " & Point & " 点です。" & vbCrLf & "がんばったね。" & vbCrLf & "もう一度 やりますか？"
                Else
                    .lblMsg.Text = "おしまいだよ。" & " " & Point & " 点です。" & vbCrLf & "もうすこし がんばろうね。" & vbCrLf & "もう一度 やりますか？"
                End If
                ' The result form opens without a control box, just to the right of this form and
                ' level with its top. Show(Me) makes it non-modal and owned by this form.
                .StartPosition = FormStartPosition.Manual
                .ControlBox = False
                .Size = New Size(315, 200)
                .Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
                .Show(Me)
                ' ChallengeTimes is indexed from zero by stage, so stage 4 counts in element 3.
                FormMain.ChallengeTimes(NowStage - 1) += 1
                ' False overwrites the file, which is rewritten in full with one "stage,count"
                ' line per array element, numbered from 1.
                sw = New StreamWriter(Application.StartupPath & "\Parts\ChallengeTimes.txt", False, System.Text.Encoding.GetEncoding("shift_jis"))
                For a As Integer = 0 To FormMain.ChallengeTimes.Length - 1
                    sw.WriteLine((a + 1).ToString() & "," & FormMain.ChallengeTimes(a).ToString)
                Next
                sw.Close()
                ' With both buttons off, the only way forward is through FormTryOrNot.
                BtnQuestion.Enabled = False
                BtnJudge.Enabled = False
            End With
        Else
            ' On any other question, the question button comes back with focus, and QNmbr moves
            ' on, so the next SetQuestion reads the next pair.
            BtnQuestion.Enabled = True
            BtnQuestion.Select()
            QNmbr += 1
        End If

    End Sub

End Class
