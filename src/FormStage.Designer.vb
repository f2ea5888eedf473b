<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStage
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStage))
        Me.BtnQuestion = New System.Windows.Forms.Button()
        Me.BtnJudge = New System.Windows.Forms.Button()
        Me.LblLine1 = New System.Windows.Forms.Label()
        Me.LblLine2 = New System.Windows.Forms.Label()
        Me.LblLine3 = New System.Windows.Forms.Label()
        Me.TxtHistory = New System.Windows.Forms.TextBox()
        Me.LblLine4 = New System.Windows.Forms.Label()
        Me.LblProgress = New System.Windows.Forms.Label()
        Me.G2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.G1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.G0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.F2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.F1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.F0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.E2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.E1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.E0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.D2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.D1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.D0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.C2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.C1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.C0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.B2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.B1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.B0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.A2 = New 小学４年算数わり算の筆算.LabelEx()
        Me.A1 = New 小学４年算数わり算の筆算.LabelEx()
        Me.Remainder = New 小学４年算数わり算の筆算.LabelEx()
        Me.Amari = New 小学４年算数わり算の筆算.LabelEx()
        Me.Ans0 = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceG = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceG = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceG = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceF = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceF = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceF = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceAns = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceE = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceD = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceC = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceB = New 小学４年算数わり算の筆算.LabelEx()
        Me.HundredsPlaceA = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceE = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceE = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceD = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceD = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceAns = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceAns = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceB = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceB = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceC = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceC = New 小学４年算数わり算の筆算.LabelEx()
        Me.TensPlaceA = New 小学４年算数わり算の筆算.LabelEx()
        Me.OnesPlaceA = New 小学４年算数わり算の筆算.LabelEx()
        Me.Divisor = New 小学４年算数わり算の筆算.LabelEx()
        Me.SuspendLayout()
        '
        'BtnQuestion
        '
        Me.BtnQuestion.Location = New System.Drawing.Point(14, 24)
        Me.BtnQuestion.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BtnQuestion.Name = "BtnQuestion"
        Me.BtnQuestion.Size = New System.Drawing.Size(90, 33)
        Me.BtnQuestion.TabIndex = 102
        Me.BtnQuestion.Text = "問題"
        Me.BtnQuestion.UseVisualStyleBackColor = True
        '
        'BtnJudge
        '
        Me.BtnJudge.Location = New System.Drawing.Point(114, 24)
        Me.BtnJudge.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BtnJudge.Name = "BtnJudge"
        Me.BtnJudge.Size = New System.Drawing.Size(90, 33)
        Me.BtnJudge.TabIndex = 103
        Me.BtnJudge.Text = "答あわせ"
        Me.BtnJudge.UseVisualStyleBackColor = True
        '
        'LblLine1
        '
        Me.LblLine1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLine1.Location = New System.Drawing.Point(81, 133)
        Me.LblLine1.Name = "LblLine1"
        Me.LblLine1.Size = New System.Drawing.Size(150, 2)
        Me.LblLine1.TabIndex = 108
        Me.LblLine1.Text = "Label1"
        '
        'LblLine2
        '
        Me.LblLine2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLine2.Location = New System.Drawing.Point(146, 239)
        Me.LblLine2.Name = "LblLine2"
        Me.LblLine2.Size = New System.Drawing.Size(150, 2)
        Me.LblLine2.TabIndex = 117
        Me.LblLine2.Text = "Label2"
        '
        'LblLine3
        '
        Me.LblLine3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLine3.Location = New System.Drawing.Point(146, 348)
        Me.LblLine3.Name = "LblLine3"
        Me.LblLine3.Size = New System.Drawing.Size(150, 2)
        Me.LblLine3.TabIndex = 118
        Me.LblLine3.Text = "Label3"
        '
        'TxtHistory
        '
        Me.TxtHistory.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHistory.Location = New System.Drawing.Point(436, 114)
        Me.TxtHistory.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtHistory.Multiline = True
        Me.TxtHistory.Name = "TxtHistory"
        Me.TxtHistory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtHistory.Size = New System.Drawing.Size(148, 324)
        Me.TxtHistory.TabIndex = 121
        '
        'LblLine4
        '
        Me.LblLine4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLine4.Location = New System.Drawing.Point(134, 469)
        Me.LblLine4.Name = "LblLine4"
        Me.LblLine4.Size = New System.Drawing.Size(150, 3)
        Me.LblLine4.TabIndex = 135
        Me.LblLine4.Text = "Label3"
        '
        'LblProgress
        '
        Me.LblProgress.AutoSize = True
        Me.LblProgress.Location = New System.Drawing.Point(449, 75)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(61, 24)
        Me.LblProgress.TabIndex = 136
        Me.LblProgress.Text = "Label1"
        '
        'G2
        '
        Me.G2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.G2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G2.Location = New System.Drawing.Point(344, 492)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(48, 48)
        Me.G2.TabIndex = 159
        Me.G2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G1
        '
        Me.G1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.G1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G1.Location = New System.Drawing.Point(275, 492)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(48, 48)
        Me.G1.TabIndex = 158
        Me.G1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'G0
        '
        Me.G0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.G0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G0.Location = New System.Drawing.Point(30, 492)
        Me.G0.Name = "G0"
        Me.G0.Size = New System.Drawing.Size(48, 48)
        Me.G0.TabIndex = 157
        Me.G0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F2
        '
        Me.F2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.F2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F2.Location = New System.Drawing.Point(329, 421)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(48, 48)
        Me.F2.TabIndex = 156
        Me.F2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F1
        '
        Me.F1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.F1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F1.Location = New System.Drawing.Point(266, 424)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(48, 48)
        Me.F1.TabIndex = 155
        Me.F1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F0
        '
        Me.F0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.F0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F0.Location = New System.Drawing.Point(30, 424)
        Me.F0.Name = "F0"
        Me.F0.Size = New System.Drawing.Size(48, 48)
        Me.F0.TabIndex = 154
        Me.F0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E2
        '
        Me.E2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.E2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.E2.Location = New System.Drawing.Point(329, 363)
        Me.E2.Name = "E2"
        Me.E2.Size = New System.Drawing.Size(48, 48)
        Me.E2.TabIndex = 153
        Me.E2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E1
        '
        Me.E1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.E1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.E1.Location = New System.Drawing.Point(275, 363)
        Me.E1.Name = "E1"
        Me.E1.Size = New System.Drawing.Size(48, 48)
        Me.E1.TabIndex = 152
        Me.E1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'E0
        '
        Me.E0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.E0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.E0.Location = New System.Drawing.Point(30, 363)
        Me.E0.Name = "E0"
        Me.E0.Size = New System.Drawing.Size(48, 48)
        Me.E0.TabIndex = 151
        Me.E0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D2
        '
        Me.D2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.D2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.D2.Location = New System.Drawing.Point(344, 302)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(48, 48)
        Me.D2.TabIndex = 150
        Me.D2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D1
        '
        Me.D1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.D1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.D1.Location = New System.Drawing.Point(273, 302)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(48, 48)
        Me.D1.TabIndex = 149
        Me.D1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D0
        '
        Me.D0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.D0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.D0.Location = New System.Drawing.Point(30, 302)
        Me.D0.Name = "D0"
        Me.D0.Size = New System.Drawing.Size(48, 48)
        Me.D0.TabIndex = 148
        Me.D0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C2
        '
        Me.C2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.C2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C2.Location = New System.Drawing.Point(353, 250)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(48, 48)
        Me.C2.TabIndex = 147
        Me.C2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C1
        '
        Me.C1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.C1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C1.Location = New System.Drawing.Point(275, 250)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(48, 48)
        Me.C1.TabIndex = 146
        Me.C1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C0
        '
        Me.C0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.C0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C0.Location = New System.Drawing.Point(30, 250)
        Me.C0.Name = "C0"
        Me.C0.Size = New System.Drawing.Size(48, 48)
        Me.C0.TabIndex = 145
        Me.C0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B2
        '
        Me.B2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.B2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B2.Location = New System.Drawing.Point(344, 193)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(48, 48)
        Me.B2.TabIndex = 144
        Me.B2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B1
        '
        Me.B1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.B1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B1.Location = New System.Drawing.Point(290, 193)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(48, 48)
        Me.B1.TabIndex = 143
        Me.B1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B0
        '
        Me.B0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.B0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B0.Location = New System.Drawing.Point(30, 193)
        Me.B0.Name = "B0"
        Me.B0.Size = New System.Drawing.Size(48, 48)
        Me.B0.TabIndex = 142
        Me.B0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A2
        '
        Me.A2.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.A2.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.A2.Location = New System.Drawing.Point(329, 143)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(48, 48)
        Me.A2.TabIndex = 141
        Me.A2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'A1
        '
        Me.A1.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.A1.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.A1.Location = New System.Drawing.Point(275, 145)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(48, 48)
        Me.A1.TabIndex = 140
        Me.A1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remainder
        '
        Me.Remainder.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.Remainder.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Remainder.Location = New System.Drawing.Point(327, 87)
        Me.Remainder.Name = "Remainder"
        Me.Remainder.Size = New System.Drawing.Size(48, 48)
        Me.Remainder.TabIndex = 139
        Me.Remainder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Amari
        '
        Me.Amari.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.Amari.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Amari.Location = New System.Drawing.Point(273, 87)
        Me.Amari.Name = "Amari"
        Me.Amari.Size = New System.Drawing.Size(48, 48)
        Me.Amari.TabIndex = 138
        Me.Amari.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ans0
        '
        Me.Ans0.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.Ans0.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ans0.Location = New System.Drawing.Point(30, 85)
        Me.Ans0.Name = "Ans0"
        Me.Ans0.Size = New System.Drawing.Size(48, 48)
        Me.Ans0.TabIndex = 137
        Me.Ans0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceG
        '
        Me.OnesPlaceG.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceG.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceG.Location = New System.Drawing.Point(221, 492)
        Me.OnesPlaceG.Name = "OnesPlaceG"
        Me.OnesPlaceG.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceG.TabIndex = 134
        Me.OnesPlaceG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceG
        '
        Me.TensPlaceG.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceG.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceG.Location = New System.Drawing.Point(156, 492)
        Me.TensPlaceG.Name = "TensPlaceG"
        Me.TensPlaceG.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceG.TabIndex = 133
        Me.TensPlaceG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceG
        '
        Me.HundredsPlaceG.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceG.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceG.Location = New System.Drawing.Point(98, 492)
        Me.HundredsPlaceG.Name = "HundredsPlaceG"
        Me.HundredsPlaceG.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceG.TabIndex = 132
        Me.HundredsPlaceG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceF
        '
        Me.OnesPlaceF.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceF.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceF.Location = New System.Drawing.Point(212, 421)
        Me.OnesPlaceF.Name = "OnesPlaceF"
        Me.OnesPlaceF.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceF.TabIndex = 131
        Me.OnesPlaceF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceF
        '
        Me.TensPlaceF.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceF.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceF.Location = New System.Drawing.Point(156, 421)
        Me.TensPlaceF.Name = "TensPlaceF"
        Me.TensPlaceF.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceF.TabIndex = 130
        Me.TensPlaceF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceF
        '
        Me.HundredsPlaceF.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceF.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceF.Location = New System.Drawing.Point(98, 421)
        Me.HundredsPlaceF.Name = "HundredsPlaceF"
        Me.HundredsPlaceF.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceF.TabIndex = 129
        Me.HundredsPlaceF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceAns
        '
        Me.HundredsPlaceAns.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceAns.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceAns.Location = New System.Drawing.Point(106, 85)
        Me.HundredsPlaceAns.Name = "HundredsPlaceAns"
        Me.HundredsPlaceAns.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceAns.TabIndex = 128
        Me.HundredsPlaceAns.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceE
        '
        Me.HundredsPlaceE.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceE.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceE.Location = New System.Drawing.Point(98, 363)
        Me.HundredsPlaceE.Name = "HundredsPlaceE"
        Me.HundredsPlaceE.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceE.TabIndex = 127
        Me.HundredsPlaceE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceD
        '
        Me.HundredsPlaceD.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceD.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceD.Location = New System.Drawing.Point(98, 302)
        Me.HundredsPlaceD.Name = "HundredsPlaceD"
        Me.HundredsPlaceD.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceD.TabIndex = 126
        Me.HundredsPlaceD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceC
        '
        Me.HundredsPlaceC.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceC.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceC.Location = New System.Drawing.Point(98, 250)
        Me.HundredsPlaceC.Name = "HundredsPlaceC"
        Me.HundredsPlaceC.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceC.TabIndex = 125
        Me.HundredsPlaceC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceB
        '
        Me.HundredsPlaceB.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceB.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceB.Location = New System.Drawing.Point(106, 191)
        Me.HundredsPlaceB.Name = "HundredsPlaceB"
        Me.HundredsPlaceB.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceB.TabIndex = 124
        Me.HundredsPlaceB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HundredsPlaceA
        '
        Me.HundredsPlaceA.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.HundredsPlaceA.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HundredsPlaceA.Location = New System.Drawing.Point(106, 143)
        Me.HundredsPlaceA.Name = "HundredsPlaceA"
        Me.HundredsPlaceA.Size = New System.Drawing.Size(48, 48)
        Me.HundredsPlaceA.TabIndex = 123
        Me.HundredsPlaceA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceE
        '
        Me.TensPlaceE.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceE.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceE.Location = New System.Drawing.Point(152, 361)
        Me.TensPlaceE.Name = "TensPlaceE"
        Me.TensPlaceE.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceE.TabIndex = 120
        Me.TensPlaceE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceE
        '
        Me.OnesPlaceE.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceE.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceE.Location = New System.Drawing.Point(212, 361)
        Me.OnesPlaceE.Name = "OnesPlaceE"
        Me.OnesPlaceE.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceE.TabIndex = 119
        Me.OnesPlaceE.Text = "2"
        Me.OnesPlaceE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceD
        '
        Me.OnesPlaceD.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceD.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceD.Location = New System.Drawing.Point(206, 298)
        Me.OnesPlaceD.Name = "OnesPlaceD"
        Me.OnesPlaceD.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceD.TabIndex = 116
        Me.OnesPlaceD.Text = "5"
        Me.OnesPlaceD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceD
        '
        Me.TensPlaceD.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceD.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceD.Location = New System.Drawing.Point(152, 298)
        Me.TensPlaceD.Name = "TensPlaceD"
        Me.TensPlaceD.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceD.TabIndex = 115
        Me.TensPlaceD.Text = "1"
        Me.TensPlaceD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceAns
        '
        Me.TensPlaceAns.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceAns.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceAns.Location = New System.Drawing.Point(152, 85)
        Me.TensPlaceAns.Name = "TensPlaceAns"
        Me.TensPlaceAns.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceAns.TabIndex = 114
        Me.TensPlaceAns.Text = "1"
        Me.TensPlaceAns.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceAns
        '
        Me.OnesPlaceAns.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceAns.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceAns.Location = New System.Drawing.Point(210, 85)
        Me.OnesPlaceAns.Name = "OnesPlaceAns"
        Me.OnesPlaceAns.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceAns.TabIndex = 113
        Me.OnesPlaceAns.Text = "3"
        Me.OnesPlaceAns.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceB
        '
        Me.TensPlaceB.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceB.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceB.Location = New System.Drawing.Point(170, 191)
        Me.TensPlaceB.Name = "TensPlaceB"
        Me.TensPlaceB.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceB.TabIndex = 112
        Me.TensPlaceB.Text = "5"
        Me.TensPlaceB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceB
        '
        Me.OnesPlaceB.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceB.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceB.Location = New System.Drawing.Point(236, 193)
        Me.OnesPlaceB.Name = "OnesPlaceB"
        Me.OnesPlaceB.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceB.TabIndex = 111
        Me.OnesPlaceB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceC
        '
        Me.OnesPlaceC.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceC.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceC.Location = New System.Drawing.Point(206, 250)
        Me.OnesPlaceC.Name = "OnesPlaceC"
        Me.OnesPlaceC.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceC.TabIndex = 110
        Me.OnesPlaceC.Text = "7"
        Me.OnesPlaceC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceC
        '
        Me.TensPlaceC.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceC.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceC.Location = New System.Drawing.Point(152, 250)
        Me.TensPlaceC.Name = "TensPlaceC"
        Me.TensPlaceC.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceC.TabIndex = 109
        Me.TensPlaceC.Text = "1"
        Me.TensPlaceC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TensPlaceA
        '
        Me.TensPlaceA.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.TensPlaceA.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TensPlaceA.Location = New System.Drawing.Point(160, 143)
        Me.TensPlaceA.Name = "TensPlaceA"
        Me.TensPlaceA.Size = New System.Drawing.Size(48, 48)
        Me.TensPlaceA.TabIndex = 107
        Me.TensPlaceA.Text = "６"
        Me.TensPlaceA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnesPlaceA
        '
        Me.OnesPlaceA.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.OnesPlaceA.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OnesPlaceA.Location = New System.Drawing.Point(221, 143)
        Me.OnesPlaceA.Name = "OnesPlaceA"
        Me.OnesPlaceA.Size = New System.Drawing.Size(48, 48)
        Me.OnesPlaceA.TabIndex = 106
        Me.OnesPlaceA.Text = "7"
        Me.OnesPlaceA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Divisor
        '
        Me.Divisor.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.Divisor.Font = New System.Drawing.Font("メイリオ", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Divisor.Location = New System.Drawing.Point(30, 143)
        Me.Divisor.Name = "Divisor"
        Me.Divisor.Size = New System.Drawing.Size(48, 48)
        Me.Divisor.TabIndex = 104
        Me.Divisor.Text = "5"
        Me.Divisor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormStage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 549)
        Me.Controls.Add(Me.G2)
        Me.Controls.Add(Me.G1)
        Me.Controls.Add(Me.G0)
        Me.Controls.Add(Me.F2)
        Me.Controls.Add(Me.F1)
        Me.Controls.Add(Me.F0)
        Me.Controls.Add(Me.E2)
        Me.Controls.Add(Me.E1)
        Me.Controls.Add(Me.E0)
        Me.Controls.Add(Me.D2)
        Me.Controls.Add(Me.D1)
        Me.Controls.Add(Me.D0)
        Me.Controls.Add(Me.C2)
        Me.Controls.Add(Me.C1)
        Me.Controls.Add(Me.C0)
        Me.Controls.Add(Me.B2)
        Me.Controls.Add(Me.B1)
        Me.Controls.Add(Me.B0)
        Me.Controls.Add(Me.A2)
        Me.Controls.Add(Me.A1)
        Me.Controls.Add(Me.Remainder)
        Me.Controls.Add(Me.Amari)
        Me.Controls.Add(Me.Ans0)
        Me.Controls.Add(Me.LblProgress)
        Me.Controls.Add(Me.LblLine4)
        Me.Controls.Add(Me.OnesPlaceG)
        Me.Controls.Add(Me.TensPlaceG)
        Me.Controls.Add(Me.HundredsPlaceG)
        Me.Controls.Add(Me.OnesPlaceF)
        Me.Controls.Add(Me.TensPlaceF)
        Me.Controls.Add(Me.HundredsPlaceF)
        Me.Controls.Add(Me.HundredsPlaceAns)
        Me.Controls.Add(Me.HundredsPlaceE)
        Me.Controls.Add(Me.HundredsPlaceD)
        Me.Controls.Add(Me.HundredsPlaceC)
        Me.Controls.Add(Me.HundredsPlaceB)
        Me.Controls.Add(Me.HundredsPlaceA)
        Me.Controls.Add(Me.TxtHistory)
        Me.Controls.Add(Me.TensPlaceE)
        Me.Controls.Add(Me.OnesPlaceE)
        Me.Controls.Add(Me.LblLine3)
        Me.Controls.Add(Me.LblLine2)
        Me.Controls.Add(Me.OnesPlaceD)
        Me.Controls.Add(Me.TensPlaceD)
        Me.Controls.Add(Me.TensPlaceAns)
        Me.Controls.Add(Me.OnesPlaceAns)
        Me.Controls.Add(Me.TensPlaceB)
        Me.Controls.Add(Me.OnesPlaceB)
        Me.Controls.Add(Me.OnesPlaceC)
        Me.Controls.Add(Me.TensPlaceC)
        Me.Controls.Add(Me.LblLine1)
        Me.Controls.Add(Me.TensPlaceA)
        Me.Controls.Add(Me.OnesPlaceA)
        Me.Controls.Add(Me.Divisor)
        Me.Controls.Add(Me.BtnJudge)
        Me.Controls.Add(Me.BtnQuestion)
        Me.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Name = "FormStage"
        Me.Text = "FormStage"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnQuestion As Button
    Friend WithEvents BtnJudge As Button
    Friend WithEvents Divisor As LabelEx
    Friend WithEvents OnesPlaceA As LabelEx
    Friend WithEvents TensPlaceA As LabelEx
    Friend WithEvents LblLine1 As Label
    Friend WithEvents TensPlaceC As LabelEx
    Friend WithEvents OnesPlaceC As LabelEx
    Friend WithEvents OnesPlaceB As LabelEx
    Friend WithEvents TensPlaceB As LabelEx
    Friend WithEvents OnesPlaceAns As LabelEx
    Friend WithEvents TensPlaceAns As LabelEx
    Friend WithEvents TensPlaceD As LabelEx
    Friend WithEvents OnesPlaceD As LabelEx
    Friend WithEvents LblLine2 As Label
    Friend WithEvents LblLine3 As Label
    Friend WithEvents OnesPlaceE As LabelEx
    Friend WithEvents TensPlaceE As LabelEx
    Friend WithEvents TxtHistory As TextBox
    Friend WithEvents HundredsPlaceA As LabelEx
    Friend WithEvents HundredsPlaceB As LabelEx
    Friend WithEvents HundredsPlaceC As LabelEx
    Friend WithEvents HundredsPlaceD As LabelEx
    Friend WithEvents HundredsPlaceE As LabelEx
    Friend WithEvents HundredsPlaceAns As LabelEx
    Friend WithEvents HundredsPlaceF As LabelEx
    Friend WithEvents TensPlaceF As LabelEx
    Friend WithEvents OnesPlaceF As LabelEx
    Friend WithEvents HundredsPlaceG As LabelEx
    Friend WithEvents TensPlaceG As LabelEx
    Friend WithEvents OnesPlaceG As LabelEx
    Friend WithEvents LblLine4 As Label
    Friend WithEvents LblProgress As Label
    Friend WithEvents Ans0 As LabelEx
    Friend WithEvents Amari As LabelEx
    Friend WithEvents Remainder As LabelEx
    Friend WithEvents A1 As LabelEx
    Friend WithEvents A2 As LabelEx
    Friend WithEvents B0 As LabelEx
    Friend WithEvents B1 As LabelEx
    Friend WithEvents B2 As LabelEx
    Friend WithEvents C0 As LabelEx
    Friend WithEvents C1 As LabelEx
    Friend WithEvents C2 As LabelEx
    Friend WithEvents D0 As LabelEx
    Friend WithEvents D1 As LabelEx
    Friend WithEvents D2 As LabelEx
    Friend WithEvents E0 As LabelEx
    Friend WithEvents E1 As LabelEx
    Friend WithEvents E2 As LabelEx
    Friend WithEvents F0 As LabelEx
    Friend WithEvents F1 As LabelEx
    Friend WithEvents F2 As LabelEx
    Friend WithEvents G0 As LabelEx
    Friend WithEvents G1 As LabelEx
    Friend WithEvents G2 As LabelEx
End Class
