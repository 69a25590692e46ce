Imports pasGen.pasGenHelper

Public Class frmLogin
    Dim pasGenFunctions As New pasGenFunc

    ''' <summary>
    ''' On the first start the entry becomes the master and only its hash is kept; later the
    ''' entry is checked against that hash. Only a good login closes the dialog with OK.
    ''' </summary>
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        If txtPassword.Text.Length = 0 Then
            MessageBox.Show(My.Resources.msgSetPassword, My.Resources.msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf My.Settings.firstStart OrElse pasGenFunctions.MD5StringHash(txtPassword.Text) = My.Settings.masterHash Then
            My.Settings.masterHash = pasGenFunctions.MD5StringHash(txtPassword.Text)
            My.Settings.firstStart = False
            My.Settings.Save()
            frmMain.globMaster = txtPassword.Text
            Me.DialogResult = DialogResult.OK
        Else
            MessageBox.Show(My.Resources.msgEncrypt, My.Resources.msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPassword.Text = ""
        End If
    End Sub

End Class
