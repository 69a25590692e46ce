<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.tbPanMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpUpdate = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.flPanSave = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.flpAutoHide = New System.Windows.Forms.FlowLayoutPanel()
        Me.numAutoHideInt = New System.Windows.Forms.NumericUpDown()
        Me.lblAutoHideMin = New System.Windows.Forms.Label()
        Me.panDock = New System.Windows.Forms.FlowLayoutPanel()
        Me.numPWLength = New System.Windows.Forms.NumericUpDown()
        Me.lblCaptionLang = New System.Windows.Forms.Label()
        Me.panLang = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnGerman = New System.Windows.Forms.Button()
        Me.btnEnglish = New System.Windows.Forms.Button()
        Me.lblCaptionPWLength = New System.Windows.Forms.Label()
        Me.lblCapSpecChar = New System.Windows.Forms.Label()
        Me.txtOwnChars = New System.Windows.Forms.TextBox()
        Me.chkAutoHide = New System.Windows.Forms.CheckBox()
        Me.tbPanMain.SuspendLayout()
        Me.flpUpdate.SuspendLayout()
        Me.flPanSave.SuspendLayout()
        Me.flpAutoHide.SuspendLayout()
        CType(Me.numAutoHideInt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDock.SuspendLayout()
        CType(Me.numPWLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbPanMain
        '
        Me.tbPanMain.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tbPanMain, "tbPanMain")
        Me.tbPanMain.Controls.Add(Me.flpUpdate, 0, 5)
        Me.tbPanMain.Controls.Add(Me.flPanSave, 1, 5)
        Me.tbPanMain.Controls.Add(Me.flpAutoHide, 1, 3)
        Me.tbPanMain.Controls.Add(Me.panDock, 1, 1)
        Me.tbPanMain.Controls.Add(Me.lblCaptionLang, 0, 0)
        Me.tbPanMain.Controls.Add(Me.panLang, 1, 0)
        Me.tbPanMain.Controls.Add(Me.lblCaptionPWLength, 0, 1)
        Me.tbPanMain.Controls.Add(Me.lblCapSpecChar, 0, 2)
        Me.tbPanMain.Controls.Add(Me.txtOwnChars, 1, 2)
        Me.tbPanMain.Controls.Add(Me.chkAutoHide, 0, 3)
        Me.tbPanMain.Name = "tbPanMain"
        '
        'flpUpdate
        '
        Me.flpUpdate.Controls.Add(Me.btnUpdate)
        resources.ApplyResources(Me.flpUpdate, "flpUpdate")
        Me.flpUpdate.Name = "flpUpdate"
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'flPanSave
        '
        Me.flPanSave.Controls.Add(Me.btnDefault)
        Me.flPanSave.Controls.Add(Me.btnSave)
        resources.ApplyResources(Me.flPanSave, "flPanSave")
        Me.flPanSave.Name = "flPanSave"
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnDefault, "btnDefault")
        Me.btnDefault.FlatAppearance.BorderSize = 0
        Me.btnDefault.ForeColor = System.Drawing.Color.Black
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'flpAutoHide
        '
        Me.flpAutoHide.Controls.Add(Me.numAutoHideInt)
        Me.flpAutoHide.Controls.Add(Me.lblAutoHideMin)
        resources.ApplyResources(Me.flpAutoHide, "flpAutoHide")
        Me.flpAutoHide.Name = "flpAutoHide"
        '
        'numAutoHideInt
        '
        Me.numAutoHideInt.BackColor = System.Drawing.Color.White
        Me.numAutoHideInt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numAutoHideInt.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "frmAutoHideInt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.numAutoHideInt, "numAutoHideInt")
        Me.numAutoHideInt.ForeColor = System.Drawing.Color.Black
        Me.numAutoHideInt.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAutoHideInt.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numAutoHideInt.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAutoHideInt.Name = "numAutoHideInt"
        Me.numAutoHideInt.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblAutoHideMin
        '
        resources.ApplyResources(Me.lblAutoHideMin, "lblAutoHideMin")
        Me.lblAutoHideMin.Name = "lblAutoHideMin"
        '
        'panDock
        '
        Me.panDock.Controls.Add(Me.numPWLength)
        resources.ApplyResources(Me.panDock, "panDock")
        Me.panDock.Name = "panDock"
        '
        'numPWLength
        '
        Me.numPWLength.BackColor = System.Drawing.Color.White
        Me.numPWLength.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numPWLength.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "defPWLength", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.numPWLength, "numPWLength")
        Me.numPWLength.ForeColor = System.Drawing.Color.Black
        Me.numPWLength.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numPWLength.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numPWLength.Name = "numPWLength"
        Me.numPWLength.Value = My.MySettings.Default.defPWLength
        '
        'lblCaptionLang
        '
        resources.ApplyResources(Me.lblCaptionLang, "lblCaptionLang")
        Me.lblCaptionLang.Name = "lblCaptionLang"
        '
        'panLang
        '
        Me.panLang.Controls.Add(Me.btnGerman)
        Me.panLang.Controls.Add(Me.btnEnglish)
        resources.ApplyResources(Me.panLang, "panLang")
        Me.panLang.Name = "panLang"
        '
        'btnGerman
        '
        Me.btnGerman.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnGerman, "btnGerman")
        Me.btnGerman.FlatAppearance.BorderSize = 0
        Me.btnGerman.ForeColor = System.Drawing.Color.Black
        Me.btnGerman.Image = My.Resources.Resources.langGerman
        Me.btnGerman.Name = "btnGerman"
        Me.btnGerman.UseVisualStyleBackColor = False
        '
        'btnEnglish
        '
        Me.btnEnglish.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnEnglish, "btnEnglish")
        Me.btnEnglish.FlatAppearance.BorderSize = 0
        Me.btnEnglish.ForeColor = System.Drawing.Color.Black
        Me.btnEnglish.Image = My.Resources.Resources.langEnglish
        Me.btnEnglish.Name = "btnEnglish"
        Me.btnEnglish.UseVisualStyleBackColor = False
        '
        'lblCaptionPWLength
        '
        resources.ApplyResources(Me.lblCaptionPWLength, "lblCaptionPWLength")
        Me.lblCaptionPWLength.Name = "lblCaptionPWLength"
        '
        'lblCapSpecChar
        '
        resources.ApplyResources(Me.lblCapSpecChar, "lblCapSpecChar")
        Me.lblCapSpecChar.Name = "lblCapSpecChar"
        '
        'txtOwnChars
        '
        Me.txtOwnChars.BackColor = System.Drawing.Color.White
        Me.txtOwnChars.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOwnChars.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "defSpecChar", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.txtOwnChars, "txtOwnChars")
        Me.txtOwnChars.ForeColor = System.Drawing.Color.Black
        Me.txtOwnChars.Name = "txtOwnChars"
        Me.txtOwnChars.Text = My.MySettings.Default.defSpecChar
        '
        'chkAutoHide
        '
        resources.ApplyResources(Me.chkAutoHide, "chkAutoHide")
        Me.chkAutoHide.Checked = My.MySettings.Default.frmAutoHide
        Me.chkAutoHide.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoHide.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "frmAutoHide", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoHide.Name = "chkAutoHide"
        Me.chkAutoHide.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.tbPanMain)
        Me.Name = "frmSettings"
        Me.tbPanMain.ResumeLayout(False)
        Me.tbPanMain.PerformLayout()
        Me.flpUpdate.ResumeLayout(False)
        Me.flPanSave.ResumeLayout(False)
        Me.flpAutoHide.ResumeLayout(False)
        CType(Me.numAutoHideInt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDock.ResumeLayout(False)
        CType(Me.numPWLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panLang.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tbPanMain As TableLayoutPanel
    Friend WithEvents lblCapSpecChar As Label
    Friend WithEvents numPWLength As NumericUpDown
    Friend WithEvents panDock As FlowLayoutPanel
    Friend WithEvents lblCaptionLang As Label
    Friend WithEvents panLang As FlowLayoutPanel
    Friend WithEvents btnGerman As Button
    Friend WithEvents btnEnglish As Button
    Friend WithEvents txtOwnChars As TextBox
    Friend WithEvents lblCaptionPWLength As Label
    Friend WithEvents chkAutoHide As CheckBox
    Friend WithEvents flpAutoHide As FlowLayoutPanel
    Friend WithEvents numAutoHideInt As NumericUpDown
    Friend WithEvents lblAutoHideMin As Label
    Friend WithEvents flpUpdate As FlowLayoutPanel
    Friend WithEvents btnUpdate As Button
    Friend WithEvents flPanSave As FlowLayoutPanel
    Friend WithEvents btnDefault As Button
    Friend WithEvents btnSave As Button
End Class
