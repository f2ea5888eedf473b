<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSoftwareKey
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Btn0 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.Btn8 = New System.Windows.Forms.Button()
        Me.Btn9 = New System.Windows.Forms.Button()
        Me.BtnAmari = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Btn0
        '
        Me.Btn0.Location = New System.Drawing.Point(20, 148)
        Me.Btn0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(58, 34)
        Me.Btn0.TabIndex = 1
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = True
        '
        'Btn1
        '
        Me.Btn1.Location = New System.Drawing.Point(20, 105)
        Me.Btn1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(58, 34)
        Me.Btn1.TabIndex = 1
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = True
        '
        'Btn2
        '
        Me.Btn2.Location = New System.Drawing.Point(78, 105)
        Me.Btn2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(58, 34)
        Me.Btn2.TabIndex = 2
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = True
        '
        'Btn3
        '
        Me.Btn3.Location = New System.Drawing.Point(137, 105)
        Me.Btn3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(58, 34)
        Me.Btn3.TabIndex = 3
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = True
        '
        'Btn4
        '
        Me.Btn4.Location = New System.Drawing.Point(20, 62)
        Me.Btn4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(58, 34)
        Me.Btn4.TabIndex = 4
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = True
        '
        'Btn5
        '
        Me.Btn5.Location = New System.Drawing.Point(78, 62)
        Me.Btn5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(58, 34)
        Me.Btn5.TabIndex = 5
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = True
        '
        'Btn6
        '
        Me.Btn6.Location = New System.Drawing.Point(137, 62)
        Me.Btn6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(58, 34)
        Me.Btn6.TabIndex = 6
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = True
        '
        'Btn7
        '
        Me.Btn7.Location = New System.Drawing.Point(20, 18)
        Me.Btn7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(58, 34)
        Me.Btn7.TabIndex = 7
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = True
        '
        'Btn8
        '
        Me.Btn8.Location = New System.Drawing.Point(78, 18)
        Me.Btn8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(58, 34)
        Me.Btn8.TabIndex = 8
        Me.Btn8.Text = "8"
        Me.Btn8.UseVisualStyleBackColor = True
        '
        'Btn9
        '
        Me.Btn9.Location = New System.Drawing.Point(137, 18)
        Me.Btn9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(58, 34)
        Me.Btn9.TabIndex = 9
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = True
        '
        'BtnAmari
        '
        Me.BtnAmari.Location = New System.Drawing.Point(78, 148)
        Me.BtnAmari.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BtnAmari.Name = "BtnAmari"
        Me.BtnAmari.Size = New System.Drawing.Size(58, 34)
        Me.BtnAmari.TabIndex = 11
        Me.BtnAmari.Text = "…"
        Me.BtnAmari.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(137, 148)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(58, 34)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "×"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FormSoftwareKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 202)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnAmari)
        Me.Controls.Add(Me.Btn9)
        Me.Controls.Add(Me.Btn8)
        Me.Controls.Add(Me.Btn7)
        Me.Controls.Add(Me.Btn6)
        Me.Controls.Add(Me.Btn5)
        Me.Controls.Add(Me.Btn4)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.Btn1)
        Me.Controls.Add(Me.Btn0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "FormSoftwareKey"
        Me.Text = "fKey"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn0 As Button
    Friend WithEvents Btn1 As Button
    Friend WithEvents Btn2 As Button
    Friend WithEvents Btn3 As Button
    Friend WithEvents Btn4 As Button
    Friend WithEvents Btn5 As Button
    Friend WithEvents Btn6 As Button
    Friend WithEvents Btn7 As Button
    Friend WithEvents Btn8 As Button
    Friend WithEvents Btn9 As Button
    Friend WithEvents BtnAmari As Button
    Friend WithEvents BtnClose As Button
End Class
