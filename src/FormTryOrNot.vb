''' <summary>
''' Yes sets the owner's Name to FormStage's, calls SelectStage when the owner is FormStage, then
''' closes; No closes owner and dialog.
''' </summary>
Public Class FormTryOrNot

    'はい、ステージ選択へ

    Private Sub BtnYes_Click(sender As Object, e As EventArgs) Handles BtnYes.Click
        Owner.Name = FormStage.Name

        If Owner Is FormStage Then FormStage.SelectStage()

        Me.Close()
    End Sub

    'いいえ、終了

    Private Sub BtnNo_Click(sender As Object, e As EventArgs) Handles BtnNo.Click
        Owner.Close()
        Me.Close()
    End Sub

End Class
