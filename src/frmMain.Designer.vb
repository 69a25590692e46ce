<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.dgvPass = New System.Windows.Forms.DataGridView()
        Me.dgvTxtDateCreated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTxtInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnShowPW = New System.Windows.Forms.DataGridViewImageColumn()
        Me.btnClipboard = New System.Windows.Forms.DataGridViewImageColumn()
        Me.bsPass = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsPass = New pasGen.dsPass()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.ckPwChronicle = New System.Windows.Forms.CheckBox()
        Me.nudPWLength = New System.Windows.Forms.NumericUpDown()
        Me.panBottom = New System.Windows.Forms.Panel()
        Me.btnProposeWPA = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnAcceptPassword = New System.Windows.Forms.Button()
        Me.btnProposePasswords = New System.Windows.Forms.Button()
        Me.chkLowerCase = New System.Windows.Forms.CheckBox()
        Me.chkUpperCase = New System.Windows.Forms.CheckBox()
        Me.chkSpecialChar = New System.Windows.Forms.CheckBox()
        Me.chkNumbers = New System.Windows.Forms.CheckBox()
        Me.panMiddle = New System.Windows.Forms.Panel()
        Me.txtOwnChars = New System.Windows.Forms.TextBox()
        Me.pbPwStrength = New System.Windows.Forms.PictureBox()
        Me.btnClearPW = New System.Windows.Forms.Button()
        Me.niMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSep = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmBtnQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.pbSearch = New System.Windows.Forms.PictureBox()
        Me.panSearch = New System.Windows.Forms.Panel()
        Me.pbDelSearch = New System.Windows.Forms.PictureBox()
        Me.lblHide = New System.Windows.Forms.LinkLabel()
        CType(Me.dgvPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPWLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBottom.SuspendLayout()
        Me.panMiddle.SuspendLayout()
        CType(Me.pbPwStrength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMain.SuspendLayout()
        CType(Me.pbSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSearch.SuspendLayout()
        CType(Me.pbDelSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPass
        '
        resources.ApplyResources(Me.txtPass, "txtPass")
        Me.txtPass.Name = "txtPass"
        '
        'dgvPass
        '
        resources.ApplyResources(Me.dgvPass, "dgvPass")
        Me.dgvPass.AllowUserToAddRows = False
        Me.dgvPass.AllowUserToDeleteRows = False
        Me.dgvPass.AllowUserToResizeRows = False
        Me.dgvPass.AutoGenerateColumns = False
        Me.dgvPass.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPass.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvPass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPass.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvTxtDateCreated, Me.dgvTxtInfo, Me.btnShowPW, Me.btnClipboard})
        Me.dgvPass.DataSource = Me.bsPass
        Me.dgvPass.Name = "dgvPass"
        Me.dgvPass.RowHeadersVisible = False
        '
        'dgvTxtDateCreated
        '
        Me.dgvTxtDateCreated.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.dgvTxtDateCreated.DataPropertyName = "DateCreated"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "d"
        Me.dgvTxtDateCreated.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.dgvTxtDateCreated, "dgvTxtDateCreated")
        Me.dgvTxtDateCreated.Name = "dgvTxtDateCreated"
        Me.dgvTxtDateCreated.ReadOnly = True
        '
        'dgvTxtInfo
        '
        Me.dgvTxtInfo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvTxtInfo.DataPropertyName = "Info"
        resources.ApplyResources(Me.dgvTxtInfo, "dgvTxtInfo")
        Me.dgvTxtInfo.Name = "dgvTxtInfo"
        '
        'btnShowPW
        '
        Me.btnShowPW.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.NullValue = CType(resources.GetObject("DataGridViewCellStyle3.NullValue"), Object)
        Me.btnShowPW.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.btnShowPW, "btnShowPW")
        Me.btnShowPW.Image = CType(resources.GetObject("btnShowPW.Image"), System.Drawing.Image)
        Me.btnShowPW.Name = "btnShowPW"
        '
        'btnClipboard
        '
        Me.btnClipboard.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.NullValue = CType(resources.GetObject("DataGridViewCellStyle4.NullValue"), Object)
        Me.btnClipboard.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.btnClipboard, "btnClipboard")
        Me.btnClipboard.Image = CType(resources.GetObject("btnClipboard.Image"), System.Drawing.Image)
        Me.btnClipboard.Name = "btnClipboard"
        Me.btnClipboard.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'bsPass
        '
        Me.bsPass.DataMember = "StoredPassword"
        Me.bsPass.DataSource = Me.DsPass
        '
        'DsPass
        '
        Me.DsPass.DataSetName = "dsPass"
        Me.DsPass.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblCaption
        '
        resources.ApplyResources(Me.lblCaption, "lblCaption")
        Me.lblCaption.Name = "lblCaption"
        '
        'ckPwChronicle
        '
        resources.ApplyResources(Me.ckPwChronicle, "ckPwChronicle")
        Me.ckPwChronicle.Name = "ckPwChronicle"
        Me.ckPwChronicle.UseVisualStyleBackColor = True
        '
        'nudPWLength
        '
        resources.ApplyResources(Me.nudPWLength, "nudPWLength")
        Me.nudPWLength.BackColor = System.Drawing.Color.White
        Me.nudPWLength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPWLength.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.nudPWLength.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudPWLength.Name = "nudPWLength"
        Me.nudPWLength.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'panBottom
        '
        resources.ApplyResources(Me.panBottom, "panBottom")
        Me.panBottom.Controls.Add(Me.btnProposeWPA)
        Me.panBottom.Controls.Add(Me.btnSettings)
        Me.panBottom.Controls.Add(Me.btnAcceptPassword)
        Me.panBottom.Controls.Add(Me.btnProposePasswords)
        Me.panBottom.Controls.Add(Me.ckPwChronicle)
        Me.panBottom.Name = "panBottom"
        '
        'btnProposeWPA
        '
        resources.ApplyResources(Me.btnProposeWPA, "btnProposeWPA")
        Me.btnProposeWPA.Name = "btnProposeWPA"
        Me.btnProposeWPA.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        resources.ApplyResources(Me.btnSettings, "btnSettings")
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnAcceptPassword
        '
        resources.ApplyResources(Me.btnAcceptPassword, "btnAcceptPassword")
        Me.btnAcceptPassword.Enabled = False
        Me.btnAcceptPassword.Name = "btnAcceptPassword"
        Me.btnAcceptPassword.UseVisualStyleBackColor = True
        '
        'btnProposePasswords
        '
        resources.ApplyResources(Me.btnProposePasswords, "btnProposePasswords")
        Me.btnProposePasswords.Name = "btnProposePasswords"
        Me.btnProposePasswords.UseVisualStyleBackColor = True
        '
        'chkLowerCase
        '
        resources.ApplyResources(Me.chkLowerCase, "chkLowerCase")
        Me.chkLowerCase.Checked = True
        Me.chkLowerCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLowerCase.Name = "chkLowerCase"
        Me.chkLowerCase.UseVisualStyleBackColor = True
        '
        'chkUpperCase
        '
        resources.ApplyResources(Me.chkUpperCase, "chkUpperCase")
        Me.chkUpperCase.Checked = True
        Me.chkUpperCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpperCase.Name = "chkUpperCase"
        Me.chkUpperCase.UseVisualStyleBackColor = True
        '
        'chkSpecialChar
        '
        resources.ApplyResources(Me.chkSpecialChar, "chkSpecialChar")
        Me.chkSpecialChar.Checked = True
        Me.chkSpecialChar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpecialChar.Name = "chkSpecialChar"
        Me.chkSpecialChar.UseVisualStyleBackColor = True
        '
        'chkNumbers
        '
        resources.ApplyResources(Me.chkNumbers, "chkNumbers")
        Me.chkNumbers.Checked = True
        Me.chkNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNumbers.Name = "chkNumbers"
        Me.chkNumbers.UseVisualStyleBackColor = True
        '
        'panMiddle
        '
        resources.ApplyResources(Me.panMiddle, "panMiddle")
        Me.panMiddle.Controls.Add(Me.chkSpecialChar)
        Me.panMiddle.Controls.Add(Me.chkLowerCase)
        Me.panMiddle.Controls.Add(Me.chkUpperCase)
        Me.panMiddle.Controls.Add(Me.chkNumbers)
        Me.panMiddle.Name = "panMiddle"
        '
        'txtOwnChars
        '
        resources.ApplyResources(Me.txtOwnChars, "txtOwnChars")
        Me.txtOwnChars.Name = "txtOwnChars"
        '
        'pbPwStrength
        '
        resources.ApplyResources(Me.pbPwStrength, "pbPwStrength")
        Me.pbPwStrength.Image = My.Resources.neutralPW
        Me.pbPwStrength.Name = "pbPwStrength"
        Me.pbPwStrength.TabStop = False
        '
        'btnClearPW
        '
        resources.ApplyResources(Me.btnClearPW, "btnClearPW")
        Me.btnClearPW.Name = "btnClearPW"
        Me.btnClearPW.UseVisualStyleBackColor = True
        '
        'niMain
        '
        resources.ApplyResources(Me.niMain, "niMain")
        Me.niMain.ContextMenuStrip = Me.cmsMain
        ' Mono's NotifyIcon(IContainer) leaves the container empty: undisposed, the icon's finalizer hangs the exit.
        Me.components.Add(Me.niMain)
        '
        'cmsMain
        '
        resources.ApplyResources(Me.cmsMain, "cmsMain")
        Me.cmsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAbout, Me.tsSep, Me.tsmBtnQuit})
        Me.cmsMain.Name = "cmsMain"
        '
        'tsmAbout
        '
        resources.ApplyResources(Me.tsmAbout, "tsmAbout")
        Me.tsmAbout.Name = "tsmAbout"
        '
        'tsSep
        '
        resources.ApplyResources(Me.tsSep, "tsSep")
        Me.tsSep.Name = "tsSep"
        '
        'tsmBtnQuit
        '
        resources.ApplyResources(Me.tsmBtnQuit, "tsmBtnQuit")
        Me.tsmBtnQuit.Image = My.Resources.frmClose
        Me.tsmBtnQuit.Name = "tsmBtnQuit"
        '
        'tmrMain
        '
        Me.tmrMain.Enabled = True
        Me.tmrMain.Interval = 1000
        '
        'txtSearch
        '
        resources.ApplyResources(Me.txtSearch, "txtSearch")
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSearch.ForeColor = System.Drawing.Color.Gray
        Me.txtSearch.Name = "txtSearch"
        '
        'pbSearch
        '
        resources.ApplyResources(Me.pbSearch, "pbSearch")
        Me.pbSearch.BackColor = System.Drawing.Color.White
        Me.pbSearch.Name = "pbSearch"
        Me.pbSearch.TabStop = False
        '
        'panSearch
        '
        resources.ApplyResources(Me.panSearch, "panSearch")
        Me.panSearch.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSearch.Controls.Add(Me.pbDelSearch)
        Me.panSearch.Controls.Add(Me.txtSearch)
        Me.panSearch.Controls.Add(Me.pbSearch)
        Me.panSearch.Name = "panSearch"
        '
        'pbDelSearch
        '
        resources.ApplyResources(Me.pbDelSearch, "pbDelSearch")
        Me.pbDelSearch.BackColor = System.Drawing.Color.White
        Me.pbDelSearch.Name = "pbDelSearch"
        Me.pbDelSearch.TabStop = False
        '
        'lblHide
        '
        resources.ApplyResources(Me.lblHide, "lblHide")
        Me.lblHide.LinkColor = System.Drawing.Color.Gray
        Me.lblHide.Name = "lblHide"
        Me.lblHide.TabStop = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblHide)
        Me.Controls.Add(Me.pbPwStrength)
        Me.Controls.Add(Me.txtOwnChars)
        Me.Controls.Add(Me.panMiddle)
        Me.Controls.Add(Me.panBottom)
        Me.Controls.Add(Me.btnClearPW)
        Me.Controls.Add(Me.nudPWLength)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.dgvPass)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.panSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        CType(Me.dgvPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPWLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBottom.ResumeLayout(False)
        Me.panMiddle.ResumeLayout(False)
        CType(Me.pbPwStrength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMain.ResumeLayout(False)
        CType(Me.pbSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panSearch.ResumeLayout(False)
        Me.panSearch.PerformLayout()
        CType(Me.pbDelSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPass As TextBox
    Friend WithEvents DsPass As dsPass
    Friend WithEvents bsPass As BindingSource
    Friend WithEvents dgvPass As DataGridView
    Friend WithEvents btnClearPW As Button
    Friend WithEvents lblCaption As Label
    Friend WithEvents ckPwChronicle As CheckBox
    Friend WithEvents nudPWLength As NumericUpDown
    Friend WithEvents panBottom As Panel
    Friend WithEvents btnAcceptPassword As Button
    Friend WithEvents btnProposePasswords As Button
    Friend WithEvents chkLowerCase As CheckBox
    Friend WithEvents chkUpperCase As CheckBox
    Friend WithEvents chkSpecialChar As CheckBox
    Friend WithEvents chkNumbers As CheckBox
    Friend WithEvents panMiddle As Panel
    Friend WithEvents txtOwnChars As TextBox
    Friend WithEvents btnProposeWPA As Button
    Friend WithEvents pbPwStrength As PictureBox
    Friend WithEvents btnSettings As Button
    Friend WithEvents niMain As NotifyIcon
    Friend WithEvents cmsMain As ContextMenuStrip
    Friend WithEvents tsmBtnQuit As ToolStripMenuItem
    Friend WithEvents tsmAbout As ToolStripMenuItem
    Friend WithEvents tsSep As ToolStripSeparator
    Friend WithEvents tmrMain As Timer
    Friend WithEvents dgvTxtDateCreated As DataGridViewTextBoxColumn
    Friend WithEvents dgvTxtInfo As DataGridViewTextBoxColumn
    Friend WithEvents btnShowPW As DataGridViewImageColumn
    Friend WithEvents btnClipboard As DataGridViewImageColumn
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents pbSearch As PictureBox
    Friend WithEvents panSearch As Panel
    Friend WithEvents pbDelSearch As PictureBox
    Friend WithEvents lblHide As LinkLabel
End Class
