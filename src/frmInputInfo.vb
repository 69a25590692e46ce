''' <summary>
''' Setting DialogResult closes a modally shown form and reports OK to its caller.
''' </summary>
Public Class frmInputInfo

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles btnSetInfo.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
