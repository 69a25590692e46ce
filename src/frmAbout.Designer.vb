<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.tcAbout = New System.Windows.Forms.TabControl()
        Me.tpFileInfo = New System.Windows.Forms.TabPage()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblCapDescription = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.lblCapVersion = New System.Windows.Forms.Label()
        Me.lblCapCopyRight = New System.Windows.Forms.Label()
        Me.lblCapProduct = New System.Windows.Forms.Label()
        Me.tpBackLink = New System.Windows.Forms.TabPage()
        Me.lblVBParadies = New System.Windows.Forms.LinkLabel()
        Me.lblUpdater = New System.Windows.Forms.LinkLabel()
        Me.lblIcon8 = New System.Windows.Forms.LinkLabel()
        Me.lblSpecialTHx = New System.Windows.Forms.Label()
        Me.lblCapSpecialTHx = New System.Windows.Forms.Label()
        Me.lblCapMD5 = New System.Windows.Forms.Label()
        Me.lblCapTHx = New System.Windows.Forms.Label()
        Me.lblCapIcons = New System.Windows.Forms.Label()
        Me.tcAbout.SuspendLayout()
        Me.tpFileInfo.SuspendLayout()
        Me.tpBackLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcAbout
        '
        Me.tcAbout.Controls.Add(Me.tpFileInfo)
        Me.tcAbout.Controls.Add(Me.tpBackLink)
        resources.ApplyResources(Me.tcAbout, "tcAbout")
        Me.tcAbout.Name = "tcAbout"
        Me.tcAbout.SelectedIndex = 0
        '
        'tpFileInfo
        '
        Me.tpFileInfo.Controls.Add(Me.lblDescription)
        Me.tpFileInfo.Controls.Add(Me.lblCapDescription)
        Me.tpFileInfo.Controls.Add(Me.lblProductName)
        Me.tpFileInfo.Controls.Add(Me.lblProductVersion)
        Me.tpFileInfo.Controls.Add(Me.lblCopyRight)
        Me.tpFileInfo.Controls.Add(Me.lblCapVersion)
        Me.tpFileInfo.Controls.Add(Me.lblCapCopyRight)
        Me.tpFileInfo.Controls.Add(Me.lblCapProduct)
        resources.ApplyResources(Me.tpFileInfo, "tpFileInfo")
        Me.tpFileInfo.Name = "tpFileInfo"
        Me.tpFileInfo.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'lblCapDescription
        '
        resources.ApplyResources(Me.lblCapDescription, "lblCapDescription")
        Me.lblCapDescription.Name = "lblCapDescription"
        '
        'lblProductName
        '
        resources.ApplyResources(Me.lblProductName, "lblProductName")
        Me.lblProductName.Name = "lblProductName"
        '
        'lblProductVersion
        '
        resources.ApplyResources(Me.lblProductVersion, "lblProductVersion")
        Me.lblProductVersion.Name = "lblProductVersion"
        '
        'lblCopyRight
        '
        resources.ApplyResources(Me.lblCopyRight, "lblCopyRight")
        Me.lblCopyRight.Name = "lblCopyRight"
        '
        'lblCapVersion
        '
        resources.ApplyResources(Me.lblCapVersion, "lblCapVersion")
        Me.lblCapVersion.Name = "lblCapVersion"
        '
        'lblCapCopyRight
        '
        resources.ApplyResources(Me.lblCapCopyRight, "lblCapCopyRight")
        Me.lblCapCopyRight.Name = "lblCapCopyRight"
        '
        'lblCapProduct
        '
        resources.ApplyResources(Me.lblCapProduct, "lblCapProduct")
        Me.lblCapProduct.Name = "lblCapProduct"
        '
        'tpBackLink
        '
        Me.tpBackLink.Controls.Add(Me.lblVBParadies)
        Me.tpBackLink.Controls.Add(Me.lblUpdater)
        Me.tpBackLink.Controls.Add(Me.lblIcon8)
        Me.tpBackLink.Controls.Add(Me.lblSpecialTHx)
        Me.tpBackLink.Controls.Add(Me.lblCapSpecialTHx)
        Me.tpBackLink.Controls.Add(Me.lblCapMD5)
        Me.tpBackLink.Controls.Add(Me.lblCapTHx)
        Me.tpBackLink.Controls.Add(Me.lblCapIcons)
        resources.ApplyResources(Me.tpBackLink, "tpBackLink")
        Me.tpBackLink.Name = "tpBackLink"
        Me.tpBackLink.UseVisualStyleBackColor = True
        '
        'lblVBParadies
        '
        resources.ApplyResources(Me.lblVBParadies, "lblVBParadies")
        Me.lblVBParadies.Name = "lblVBParadies"
        Me.lblVBParadies.TabStop = True
        '
        'lblUpdater
        '
        resources.ApplyResources(Me.lblUpdater, "lblUpdater")
        Me.lblUpdater.Name = "lblUpdater"
        Me.lblUpdater.TabStop = True
        '
        'lblIcon8
        '
        resources.ApplyResources(Me.lblIcon8, "lblIcon8")
        Me.lblIcon8.Name = "lblIcon8"
        Me.lblIcon8.TabStop = True
        '
        'lblSpecialTHx
        '
        resources.ApplyResources(Me.lblSpecialTHx, "lblSpecialTHx")
        Me.lblSpecialTHx.Name = "lblSpecialTHx"
        '
        'lblCapSpecialTHx
        '
        resources.ApplyResources(Me.lblCapSpecialTHx, "lblCapSpecialTHx")
        Me.lblCapSpecialTHx.Name = "lblCapSpecialTHx"
        '
        'lblCapMD5
        '
        resources.ApplyResources(Me.lblCapMD5, "lblCapMD5")
        Me.lblCapMD5.Name = "lblCapMD5"
        '
        'lblCapTHx
        '
        resources.ApplyResources(Me.lblCapTHx, "lblCapTHx")
        Me.lblCapTHx.Name = "lblCapTHx"
        '
        'lblCapIcons
        '
        resources.ApplyResources(Me.lblCapIcons, "lblCapIcons")
        Me.lblCapIcons.Name = "lblCapIcons"
        '
        'frmAbout
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tcAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.tcAbout.ResumeLayout(False)
        Me.tpFileInfo.ResumeLayout(False)
        Me.tpFileInfo.PerformLayout()
        Me.tpBackLink.ResumeLayout(False)
        Me.tpBackLink.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tcAbout As TabControl
    Friend WithEvents tpFileInfo As TabPage
    Friend WithEvents lblProductName As Label
    Friend WithEvents lblProductVersion As Label
    Friend WithEvents lblCopyRight As Label
    Friend WithEvents lblCapVersion As Label
    Friend WithEvents lblCapCopyRight As Label
    Friend WithEvents lblCapProduct As Label
    Friend WithEvents lblDescription As Label
    Friend WithEvents lblCapDescription As Label
    Friend WithEvents tpBackLink As TabPage
    Friend WithEvents lblIcon8 As LinkLabel
    Friend WithEvents lblSpecialTHx As Label
    Friend WithEvents lblCapSpecialTHx As Label
    Friend WithEvents lblCapMD5 As Label
    Friend WithEvents lblCapTHx As Label
    Friend WithEvents lblCapIcons As Label
    Friend WithEvents lblUpdater As LinkLabel
    Friend WithEvents lblVBParadies As LinkLabel
End Class
