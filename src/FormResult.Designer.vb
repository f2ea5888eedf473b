<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormResult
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormResult))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblResult1 = New System.Windows.Forms.Label()
        Me.lblResult2 = New System.Windows.Forms.Label()
        Me.lblResult3 = New System.Windows.Forms.Label()
        Me.lblResult4 = New System.Windows.Forms.Label()
        Me.lblResult5 = New System.Windows.Forms.Label()
        Me.lblResult6 = New System.Windows.Forms.Label()
        Me.lblResult7 = New System.Windows.Forms.Label()
        Me.lblResult8 = New System.Windows.Forms.Label()
        Me.lblResult9 = New System.Windows.Forms.Label()
        Me.lblResult10 = New System.Windows.Forms.Label()
        Me.lblResult11 = New System.Windows.Forms.Label()
        Me.lblResult12 = New System.Windows.Forms.Label()
        Me.lblResult13 = New System.Windows.Forms.Label()
        Me.lblResult14 = New System.Windows.Forms.Label()
        Me.lblResult15 = New System.Windows.Forms.Label()
        Me.lblMem0 = New System.Windows.Forms.Label()
        Me.lblMem50 = New System.Windows.Forms.Label()
        Me.lblMem100 = New System.Windows.Forms.Label()
        Me.CPB15 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB14 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB13 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB12 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB11 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB10 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB9 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB8 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB7 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB6 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB5 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB4 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB3 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB2 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.CPB1 = New 小学４年算数わり算の筆算.ColorProgressBar()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "１．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわり" &
    "きれない、商は２けたであまりなし）"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "２．２けた÷１けた（わられる数の十の位の数はわる数よりも大きく、わる数でわり" &
    "きれない、商は２けたであまりあり）"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(12, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(400, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "３．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわ" &
    "る数より大きい、商は２けたであまりあり）"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(12, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(400, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "４．２けた÷１けた（わられる数の十の位の数と一の位の数はわる数でわりきれる、" &
    "商は２けたであまりなし）"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.Location = New System.Drawing.Point(12, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(400, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "５．２けた÷１けた（わられる数の十の位の数はわる数でわりきれ、一の位の数はわ" &
    "る数より小さい、商は２けたであまりあり）"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.Location = New System.Drawing.Point(12, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(400, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "６．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわり" &
    "きれない、十の位までの数もわる数でわりきれない、商は３けた）"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(12, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(400, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "７．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数はわ" &
    "る数より大きくわりきれない、商は３けた）"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.Location = New System.Drawing.Point(12, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "８．３けた÷１けた（わられる数の百の位の数はわる数よりも大きく、わる数でわり" &
    "きれないが、十の位までの数はわる数でわりきれる、商は３けた）"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.Location = New System.Drawing.Point(12, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(400, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "９．３けた÷１けた（わられる数の百の位の数、十の位の数はわる数でわりきれる、" &
    "商は３けた）"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.Location = New System.Drawing.Point(12, 274)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(400, 18)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "１０．３けた÷１けた（わられる数の百の位の数はわる数より大きくわりきれないが、" &
    "十の位までの数はわる数でわりきれる、商は３けた）"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.Location = New System.Drawing.Point(12, 300)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(400, 18)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "１１．３けた÷１けた（わられる数の百の位の数と十の位の数はわる数でわりきれる、" &
    "商は３けた）"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.Location = New System.Drawing.Point(12, 326)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 18)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "１２．３けた÷１けた（わられる数の百の位の数はわる数でわりきれ、十の位の数は" &
    "わる数より小さく、十の位までの数はわる数でわりきれない、商は３けた）"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.Location = New System.Drawing.Point(12, 352)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(400, 18)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "１３．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの" &
    "数はわる数でわりきれない、商は２けた）"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.Location = New System.Drawing.Point(12, 378)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(400, 18)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "１４．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの" &
    "数はわる数でわりきれ、一の位の数はわる数より大きい商は２けた）"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.Location = New System.Drawing.Point(12, 404)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(400, 18)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "１５．３けた÷１けた（わられる数の百の位の数はわる数より小さく、十の位までの" &
    "数はわる数でわりきれ、一の位の数はわる数より小さい、商は２けた）"
        '
        'lblResult1
        '
        Me.lblResult1.AutoSize = True
        Me.lblResult1.Location = New System.Drawing.Point(743, 40)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.Size = New System.Drawing.Size(64, 18)
        Me.lblResult1.TabIndex = 30
        Me.lblResult1.Text = "lblResult1"
        '
        'lblResult2
        '
        Me.lblResult2.AutoSize = True
        Me.lblResult2.Location = New System.Drawing.Point(743, 66)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.Size = New System.Drawing.Size(64, 18)
        Me.lblResult2.TabIndex = 31
        Me.lblResult2.Text = "lblResult2"
        '
        'lblResult3
        '
        Me.lblResult3.AutoSize = True
        Me.lblResult3.Location = New System.Drawing.Point(743, 92)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.Size = New System.Drawing.Size(64, 18)
        Me.lblResult3.TabIndex = 32
        Me.lblResult3.Text = "lblResult3"
        '
        'lblResult4
        '
        Me.lblResult4.AutoSize = True
        Me.lblResult4.Location = New System.Drawing.Point(743, 118)
        Me.lblResult4.Name = "lblResult4"
        Me.lblResult4.Size = New System.Drawing.Size(64, 18)
        Me.lblResult4.TabIndex = 33
        Me.lblResult4.Text = "lblResult4"
        '
        'lblResult5
        '
        Me.lblResult5.AutoSize = True
        Me.lblResult5.Location = New System.Drawing.Point(743, 144)
        Me.lblResult5.Name = "lblResult5"
        Me.lblResult5.Size = New System.Drawing.Size(64, 18)
        Me.lblResult5.TabIndex = 34
        Me.lblResult5.Text = "lblResult5"
        '
        'lblResult6
        '
        Me.lblResult6.AutoSize = True
        Me.lblResult6.Location = New System.Drawing.Point(743, 170)
        Me.lblResult6.Name = "lblResult6"
        Me.lblResult6.Size = New System.Drawing.Size(64, 18)
        Me.lblResult6.TabIndex = 35
        Me.lblResult6.Text = "lblResult6"
        '
        'lblResult7
        '
        Me.lblResult7.AutoSize = True
        Me.lblResult7.Location = New System.Drawing.Point(743, 196)
        Me.lblResult7.Name = "lblResult7"
        Me.lblResult7.Size = New System.Drawing.Size(64, 18)
        Me.lblResult7.TabIndex = 36
        Me.lblResult7.Text = "lblResult7"
        '
        'lblResult8
        '
        Me.lblResult8.AutoSize = True
        Me.lblResult8.Location = New System.Drawing.Point(743, 222)
        Me.lblResult8.Name = "lblResult8"
        Me.lblResult8.Size = New System.Drawing.Size(64, 18)
        Me.lblResult8.TabIndex = 37
        Me.lblResult8.Text = "lblResult8"
        '
        'lblResult9
        '
        Me.lblResult9.AutoSize = True
        Me.lblResult9.Location = New System.Drawing.Point(743, 248)
        Me.lblResult9.Name = "lblResult9"
        Me.lblResult9.Size = New System.Drawing.Size(64, 18)
        Me.lblResult9.TabIndex = 38
        Me.lblResult9.Text = "lblResult9"
        '
        'lblResult10
        '
        Me.lblResult10.AutoSize = True
        Me.lblResult10.Location = New System.Drawing.Point(743, 274)
        Me.lblResult10.Name = "lblResult10"
        Me.lblResult10.Size = New System.Drawing.Size(71, 18)
        Me.lblResult10.TabIndex = 39
        Me.lblResult10.Text = "lblResult10"
        '
        'lblResult11
        '
        Me.lblResult11.AutoSize = True
        Me.lblResult11.Location = New System.Drawing.Point(743, 300)
        Me.lblResult11.Name = "lblResult11"
        Me.lblResult11.Size = New System.Drawing.Size(71, 18)
        Me.lblResult11.TabIndex = 40
        Me.lblResult11.Text = "lblResult11"
        '
        'lblResult12
        '
        Me.lblResult12.AutoSize = True
        Me.lblResult12.Location = New System.Drawing.Point(743, 326)
        Me.lblResult12.Name = "lblResult12"
        Me.lblResult12.Size = New System.Drawing.Size(71, 18)
        Me.lblResult12.TabIndex = 41
        Me.lblResult12.Text = "lblResult12"
        '
        'lblResult13
        '
        Me.lblResult13.AutoSize = True
        Me.lblResult13.Location = New System.Drawing.Point(743, 352)
        Me.lblResult13.Name = "lblResult13"
        Me.lblResult13.Size = New System.Drawing.Size(71, 18)
        Me.lblResult13.TabIndex = 42
        Me.lblResult13.Text = "lblResult13"
        '
        'lblResult14
        '
        Me.lblResult14.AutoSize = True
        Me.lblResult14.Location = New System.Drawing.Point(743, 378)
        Me.lblResult14.Name = "lblResult14"
        Me.lblResult14.Size = New System.Drawing.Size(71, 18)
        Me.lblResult14.TabIndex = 43
        Me.lblResult14.Text = "lblResult14"
        '
        'lblResult15
        '
        Me.lblResult15.AutoSize = True
        Me.lblResult15.Location = New System.Drawing.Point(743, 404)
        Me.lblResult15.Name = "lblResult15"
        Me.lblResult15.Size = New System.Drawing.Size(71, 18)
        Me.lblResult15.TabIndex = 44
        Me.lblResult15.Text = "lblResult15"
        '
        'lblMem0
        '
        Me.lblMem0.AutoSize = True
        Me.lblMem0.Location = New System.Drawing.Point(410, 9)
        Me.lblMem0.Name = "lblMem0"
        Me.lblMem0.Size = New System.Drawing.Size(20, 18)
        Me.lblMem0.TabIndex = 62
        Me.lblMem0.Text = "０"
        '
        'lblMem50
        '
        Me.lblMem50.AutoSize = True
        Me.lblMem50.Location = New System.Drawing.Point(554, 9)
        Me.lblMem50.Name = "lblMem50"
        Me.lblMem50.Size = New System.Drawing.Size(32, 18)
        Me.lblMem50.TabIndex = 63
        Me.lblMem50.Text = "５０"
        '
        'lblMem100
        '
        Me.lblMem100.AutoSize = True
        Me.lblMem100.Location = New System.Drawing.Point(698, 9)
        Me.lblMem100.Name = "lblMem100"
        Me.lblMem100.Size = New System.Drawing.Size(44, 18)
        Me.lblMem100.TabIndex = 64
        Me.lblMem100.Text = "１００"
        '
        'CPB15
        '
        Me.CPB15.BackColor = System.Drawing.SystemColors.Window
        Me.CPB15.Location = New System.Drawing.Point(418, 402)
        Me.CPB15.Name = "CPB15"
        Me.CPB15.Size = New System.Drawing.Size(300, 20)
        Me.CPB15.TabIndex = 29
        '
        'CPB14
        '
        Me.CPB14.BackColor = System.Drawing.SystemColors.Window
        Me.CPB14.Location = New System.Drawing.Point(418, 376)
        Me.CPB14.Name = "CPB14"
        Me.CPB14.Size = New System.Drawing.Size(300, 20)
        Me.CPB14.TabIndex = 28
        '
        'CPB13
        '
        Me.CPB13.BackColor = System.Drawing.SystemColors.Window
        Me.CPB13.Location = New System.Drawing.Point(418, 350)
        Me.CPB13.Name = "CPB13"
        Me.CPB13.Size = New System.Drawing.Size(300, 20)
        Me.CPB13.TabIndex = 27
        '
        'CPB12
        '
        Me.CPB12.BackColor = System.Drawing.SystemColors.Window
        Me.CPB12.Location = New System.Drawing.Point(418, 324)
        Me.CPB12.Name = "CPB12"
        Me.CPB12.Size = New System.Drawing.Size(300, 20)
        Me.CPB12.TabIndex = 26
        '
        'CPB11
        '
        Me.CPB11.BackColor = System.Drawing.SystemColors.Window
        Me.CPB11.Location = New System.Drawing.Point(418, 298)
        Me.CPB11.Name = "CPB11"
        Me.CPB11.Size = New System.Drawing.Size(300, 20)
        Me.CPB11.TabIndex = 25
        '
        'CPB10
        '
        Me.CPB10.BackColor = System.Drawing.SystemColors.Window
        Me.CPB10.Location = New System.Drawing.Point(418, 272)
        Me.CPB10.Name = "CPB10"
        Me.CPB10.Size = New System.Drawing.Size(300, 20)
        Me.CPB10.TabIndex = 24
        '
        'CPB9
        '
        Me.CPB9.BackColor = System.Drawing.SystemColors.Window
        Me.CPB9.Location = New System.Drawing.Point(418, 246)
        Me.CPB9.Name = "CPB9"
        Me.CPB9.Size = New System.Drawing.Size(300, 20)
        Me.CPB9.TabIndex = 23
        '
        'CPB8
        '
        Me.CPB8.BackColor = System.Drawing.SystemColors.Window
        Me.CPB8.Location = New System.Drawing.Point(418, 220)
        Me.CPB8.Name = "CPB8"
        Me.CPB8.Size = New System.Drawing.Size(300, 20)
        Me.CPB8.TabIndex = 22
        '
        'CPB7
        '
        Me.CPB7.BackColor = System.Drawing.SystemColors.Window
        Me.CPB7.Location = New System.Drawing.Point(418, 194)
        Me.CPB7.Name = "CPB7"
        Me.CPB7.Size = New System.Drawing.Size(300, 20)
        Me.CPB7.TabIndex = 21
        '
        'CPB6
        '
        Me.CPB6.BackColor = System.Drawing.SystemColors.Window
        Me.CPB6.Location = New System.Drawing.Point(418, 168)
        Me.CPB6.Name = "CPB6"
        Me.CPB6.Size = New System.Drawing.Size(300, 20)
        Me.CPB6.TabIndex = 20
        '
        'CPB5
        '
        Me.CPB5.BackColor = System.Drawing.SystemColors.Window
        Me.CPB5.Location = New System.Drawing.Point(418, 142)
        Me.CPB5.Name = "CPB5"
        Me.CPB5.Size = New System.Drawing.Size(300, 20)
        Me.CPB5.TabIndex = 19
        '
        'CPB4
        '
        Me.CPB4.BackColor = System.Drawing.SystemColors.Window
        Me.CPB4.Location = New System.Drawing.Point(418, 116)
        Me.CPB4.Name = "CPB4"
        Me.CPB4.Size = New System.Drawing.Size(300, 20)
        Me.CPB4.TabIndex = 18
        '
        'CPB3
        '
        Me.CPB3.BackColor = System.Drawing.SystemColors.Window
        Me.CPB3.Location = New System.Drawing.Point(418, 90)
        Me.CPB3.Name = "CPB3"
        Me.CPB3.Size = New System.Drawing.Size(300, 20)
        Me.CPB3.TabIndex = 17
        '
        'CPB2
        '
        Me.CPB2.BackColor = System.Drawing.SystemColors.Window
        Me.CPB2.Location = New System.Drawing.Point(418, 64)
        Me.CPB2.Name = "CPB2"
        Me.CPB2.Size = New System.Drawing.Size(300, 20)
        Me.CPB2.TabIndex = 16
        '
        'CPB1
        '
        Me.CPB1.BackColor = System.Drawing.SystemColors.Window
        Me.CPB1.Location = New System.Drawing.Point(418, 38)
        Me.CPB1.Name = "CPB1"
        Me.CPB1.Size = New System.Drawing.Size(300, 20)
        Me.CPB1.TabIndex = 15
        '
        'FormResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 449)
        Me.Controls.Add(Me.lblMem100)
        Me.Controls.Add(Me.lblMem50)
        Me.Controls.Add(Me.lblMem0)
        Me.Controls.Add(Me.lblResult15)
        Me.Controls.Add(Me.lblResult14)
        Me.Controls.Add(Me.lblResult13)
        Me.Controls.Add(Me.lblResult12)
        Me.Controls.Add(Me.lblResult11)
        Me.Controls.Add(Me.lblResult10)
        Me.Controls.Add(Me.lblResult9)
        Me.Controls.Add(Me.lblResult8)
        Me.Controls.Add(Me.lblResult7)
        Me.Controls.Add(Me.lblResult6)
        Me.Controls.Add(Me.lblResult5)
        Me.Controls.Add(Me.lblResult4)
        Me.Controls.Add(Me.lblResult3)
        Me.Controls.Add(Me.lblResult2)
        Me.Controls.Add(Me.lblResult1)
        Me.Controls.Add(Me.CPB15)
        Me.Controls.Add(Me.CPB14)
        Me.Controls.Add(Me.CPB13)
        Me.Controls.Add(Me.CPB12)
        Me.Controls.Add(Me.CPB11)
        Me.Controls.Add(Me.CPB10)
        Me.Controls.Add(Me.CPB9)
        Me.Controls.Add(Me.CPB8)
        Me.Controls.Add(Me.CPB7)
        Me.Controls.Add(Me.CPB6)
        Me.Controls.Add(Me.CPB5)
        Me.Controls.Add(Me.CPB4)
        Me.Controls.Add(Me.CPB3)
        Me.Controls.Add(Me.CPB2)
        Me.Controls.Add(Me.CPB1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormResult"
        Me.Text = "今までの成績"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents CPB1 As ColorProgressBar
    Friend WithEvents CPB2 As ColorProgressBar
    Friend WithEvents CPB3 As ColorProgressBar
    Friend WithEvents CPB4 As ColorProgressBar
    Friend WithEvents CPB5 As ColorProgressBar
    Friend WithEvents CPB6 As ColorProgressBar
    Friend WithEvents CPB7 As ColorProgressBar
    Friend WithEvents CPB8 As ColorProgressBar
    Friend WithEvents CPB9 As ColorProgressBar
    Friend WithEvents CPB10 As ColorProgressBar
    Friend WithEvents CPB11 As ColorProgressBar
    Friend WithEvents CPB12 As ColorProgressBar
    Friend WithEvents CPB13 As ColorProgressBar
    Friend WithEvents CPB14 As ColorProgressBar
    Friend WithEvents CPB15 As ColorProgressBar
    Friend WithEvents lblResult1 As Label
    Friend WithEvents lblResult2 As Label
    Friend WithEvents lblResult3 As Label
    Friend WithEvents lblResult4 As Label
    Friend WithEvents lblResult5 As Label
    Friend WithEvents lblResult6 As Label
    Friend WithEvents lblResult7 As Label
    Friend WithEvents lblResult8 As Label
    Friend WithEvents lblResult9 As Label
    Friend WithEvents lblResult10 As Label
    Friend WithEvents lblResult11 As Label
    Friend WithEvents lblResult12 As Label
    Friend WithEvents lblResult13 As Label
    Friend WithEvents lblResult14 As Label
    Friend WithEvents lblResult15 As Label
    Friend WithEvents lblMem0 As Label
    Friend WithEvents lblMem50 As Label
    Friend WithEvents lblMem100 As Label
End Class
