Partial Public Class template

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the tournament picker before the form is first shown.
        Call LoadComboBox_トーナメント名称(ComboBox_トーナメント選択)

    End Sub
End Class
