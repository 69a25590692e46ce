<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmInputInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputInfo))
        Me.btnSetInfo = New System.Windows.Forms.Button()
        Me.lblInfoCaption = New System.Windows.Forms.Label()
        Me.txtPWInfo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnSetInfo
        '
        resources.ApplyResources(Me.btnSetInfo, "btnSetInfo")
        Me.btnSetInfo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSetInfo.Name = "btnSetInfo"
        '
        'lblInfoCaption
        '
        resources.ApplyResources(Me.lblInfoCaption, "lblInfoCaption")
        Me.lblInfoCaption.Name = "lblInfoCaption"
        '
        'txtPWInfo
        '
        resources.ApplyResources(Me.txtPWInfo, "txtPWInfo")
        Me.txtPWInfo.Name = "txtPWInfo"
        '
        'frmInputInfo
        '
        Me.AcceptButton = Me.btnSetInfo
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSetInfo)
        Me.Controls.Add(Me.txtPWInfo)
        Me.Controls.Add(Me.lblInfoCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputInfo"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSetInfo As Button
    Friend WithEvents lblInfoCaption As Label
    Friend WithEvents txtPWInfo As TextBox
End Class
