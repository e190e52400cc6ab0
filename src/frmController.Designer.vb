<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AppSplitter = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.txtLVApps = New System.Windows.Forms.TextBox
        Me.cbLVAppsAutoStart = New System.Windows.Forms.ComboBox
        Me.lvApps = New DMachine.DropdownListview
        Me.appname = New System.Windows.Forms.ColumnHeader
        Me.appdescription = New System.Windows.Forms.ColumnHeader
        Me.appautostart = New System.Windows.Forms.ColumnHeader
        Me.appinstances = New System.Windows.Forms.ColumnHeader
        Me.appmaxinstances = New System.Windows.Forms.ColumnHeader
        Me.lvPlugins = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.InstanceConsoleSplitter = New System.Windows.Forms.SplitContainer
        Me.gbApp = New System.Windows.Forms.GroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.lvAppPlugins = New System.Windows.Forms.ListView
        Me.pluginname = New System.Windows.Forms.ColumnHeader
        Me.plugindescription = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lvAppInstances = New System.Windows.Forms.ListView
        Me.instanceid = New System.Windows.Forms.ColumnHeader
        Me.listenport = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tsApps = New System.Windows.Forms.ToolStrip
        Me.txtConsole = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.labStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbWhole = New System.Windows.Forms.ToolStripProgressBar
        Me.pbPart = New System.Windows.Forms.ToolStripProgressBar
        Me.AppSplitter.Panel1.SuspendLayout()
        Me.AppSplitter.Panel2.SuspendLayout()
        Me.AppSplitter.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.InstanceConsoleSplitter.Panel1.SuspendLayout()
        Me.InstanceConsoleSplitter.Panel2.SuspendLayout()
        Me.InstanceConsoleSplitter.SuspendLayout()
        Me.gbApp.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AppSplitter
        '
        Me.AppSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppSplitter.Location = New System.Drawing.Point(0, 0)
        Me.AppSplitter.Name = "AppSplitter"
        Me.AppSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'AppSplitter.Panel1
        '
        Me.AppSplitter.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'AppSplitter.Panel2
        '
        Me.AppSplitter.Panel2.Controls.Add(Me.InstanceConsoleSplitter)
        Me.AppSplitter.Size = New System.Drawing.Size(846, 715)
        Me.AppSplitter.SplitterDistance = 178
        Me.AppSplitter.TabIndex = 4
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtLVApps)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cbLVAppsAutoStart)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lvApps)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.lvPlugins)
        Me.SplitContainer3.Size = New System.Drawing.Size(846, 178)
        Me.SplitContainer3.SplitterDistance = 527
        Me.SplitContainer3.TabIndex = 7
        '
        'txtLVApps
        '
        Me.txtLVApps.Location = New System.Drawing.Point(213, 66)
        Me.txtLVApps.Name = "txtLVApps"
        Me.txtLVApps.Size = New System.Drawing.Size(121, 20)
        Me.txtLVApps.TabIndex = 2
        Me.txtLVApps.Visible = False
        '
        'cbLVAppsAutoStart
        '
        Me.cbLVAppsAutoStart.FormattingEnabled = True
        Me.cbLVAppsAutoStart.Location = New System.Drawing.Point(229, 92)
        Me.cbLVAppsAutoStart.Name = "cbLVAppsAutoStart"
        Me.cbLVAppsAutoStart.Size = New System.Drawing.Size(121, 21)
        Me.cbLVAppsAutoStart.TabIndex = 1
        '
        'lvApps
        '
        Me.lvApps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.appname, Me.appdescription, Me.appautostart, Me.appinstances, Me.appmaxinstances})
        Me.lvApps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvApps.FullRowSelect = True
        Me.lvApps.Location = New System.Drawing.Point(0, 0)
        Me.lvApps.Name = "lvApps"
        Me.lvApps.Size = New System.Drawing.Size(527, 178)
        Me.lvApps.TabIndex = 0
        Me.lvApps.UseCompatibleStateImageBehavior = False
        Me.lvApps.View = System.Windows.Forms.View.Details
        '
        'appname
        '
        Me.appname.Text = "Application"
        Me.appname.Width = 70
        '
        'appdescription
        '
        Me.appdescription.Text = "Description"
        Me.appdescription.Width = 71
        '
        'appautostart
        '
        Me.appautostart.Text = "Auto Start"
        Me.appautostart.Width = 64
        '
        'appinstances
        '
        Me.appinstances.Text = "Instances"
        Me.appinstances.Width = 63
        '
        'appmaxinstances
        '
        Me.appmaxinstances.Text = "Max Instances"
        Me.appmaxinstances.Width = 86
        '
        'lvPlugins
        '
        Me.lvPlugins.CheckBoxes = True
        Me.lvPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlugins.FullRowSelect = True
        Me.lvPlugins.HideSelection = False
        Me.lvPlugins.Location = New System.Drawing.Point(0, 0)
        Me.lvPlugins.MultiSelect = False
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.ShowGroups = False
        Me.lvPlugins.Size = New System.Drawing.Size(315, 178)
        Me.lvPlugins.TabIndex = 28
        Me.lvPlugins.UseCompatibleStateImageBehavior = False
        Me.lvPlugins.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Plugin"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 184
        '
        'InstanceConsoleSplitter
        '
        Me.InstanceConsoleSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstanceConsoleSplitter.Location = New System.Drawing.Point(0, 0)
        Me.InstanceConsoleSplitter.Name = "InstanceConsoleSplitter"
        Me.InstanceConsoleSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'InstanceConsoleSplitter.Panel1
        '
        Me.InstanceConsoleSplitter.Panel1.Controls.Add(Me.gbApp)
        '
        'InstanceConsoleSplitter.Panel2
        '
        Me.InstanceConsoleSplitter.Panel2.Controls.Add(Me.txtConsole)
        Me.InstanceConsoleSplitter.Size = New System.Drawing.Size(846, 533)
        Me.InstanceConsoleSplitter.SplitterDistance = 311
        Me.InstanceConsoleSplitter.TabIndex = 5
        '
        'gbApp
        '
        Me.gbApp.Controls.Add(Me.SplitContainer1)
        Me.gbApp.Controls.Add(Me.Panel3)
        Me.gbApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbApp.Location = New System.Drawing.Point(0, 0)
        Me.gbApp.Name = "gbApp"
        Me.gbApp.Size = New System.Drawing.Size(846, 311)
        Me.gbApp.TabIndex = 5
        Me.gbApp.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 44)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(840, 264)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Label6"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Label1"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(260, 264)
        Me.TextBox2.TabIndex = 15
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lvAppPlugins)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.lvAppInstances)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Size = New System.Drawing.Size(576, 264)
        Me.SplitContainer2.SplitterDistance = 290
        Me.SplitContainer2.TabIndex = 0
        '
        'lvAppPlugins
        '
        Me.lvAppPlugins.CheckBoxes = True
        Me.lvAppPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.pluginname, Me.plugindescription})
        Me.lvAppPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAppPlugins.FullRowSelect = True
        Me.lvAppPlugins.HideSelection = False
        Me.lvAppPlugins.Location = New System.Drawing.Point(0, 0)
        Me.lvAppPlugins.MultiSelect = False
        Me.lvAppPlugins.Name = "lvAppPlugins"
        Me.lvAppPlugins.ShowGroups = False
        Me.lvAppPlugins.Size = New System.Drawing.Size(290, 264)
        Me.lvAppPlugins.TabIndex = 27
        Me.lvAppPlugins.UseCompatibleStateImageBehavior = False
        Me.lvAppPlugins.View = System.Windows.Forms.View.Details
        '
        'pluginname
        '
        Me.pluginname.Text = "Plugin"
        Me.pluginname.Width = 93
        '
        'plugindescription
        '
        Me.plugindescription.Text = "Description"
        Me.plugindescription.Width = 171
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 264)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Plugins:"
        '
        'lvAppInstances
        '
        Me.lvAppInstances.CheckBoxes = True
        Me.lvAppInstances.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.instanceid, Me.listenport})
        Me.lvAppInstances.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAppInstances.FullRowSelect = True
        Me.lvAppInstances.HideSelection = False
        Me.lvAppInstances.Location = New System.Drawing.Point(0, 0)
        Me.lvAppInstances.MultiSelect = False
        Me.lvAppInstances.Name = "lvAppInstances"
        Me.lvAppInstances.ShowGroups = False
        Me.lvAppInstances.Size = New System.Drawing.Size(282, 264)
        Me.lvAppInstances.TabIndex = 30
        Me.lvAppInstances.UseCompatibleStateImageBehavior = False
        Me.lvAppInstances.View = System.Windows.Forms.View.Details
        '
        'instanceid
        '
        Me.instanceid.Text = "ID"
        Me.instanceid.Width = 73
        '
        'listenport
        '
        Me.listenport.Text = "Listen Port"
        Me.listenport.Width = 180
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(282, 264)
        Me.Panel2.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Instances:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tsApps)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(840, 28)
        Me.Panel3.TabIndex = 7
        '
        'tsApps
        '
        Me.tsApps.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsApps.Location = New System.Drawing.Point(0, 0)
        Me.tsApps.Name = "tsApps"
        Me.tsApps.Size = New System.Drawing.Size(840, 25)
        Me.tsApps.TabIndex = 9
        '
        'txtConsole
        '
        Me.txtConsole.BackColor = System.Drawing.Color.Black
        Me.txtConsole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConsole.ForeColor = System.Drawing.Color.Green
        Me.txtConsole.Location = New System.Drawing.Point(0, 0)
        Me.txtConsole.Multiline = True
        Me.txtConsole.Name = "txtConsole"
        Me.txtConsole.Size = New System.Drawing.Size(846, 218)
        Me.txtConsole.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.labStatus, Me.pbWhole, Me.pbPart})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 693)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(846, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'labStatus
        '
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(831, 17)
        Me.labStatus.Spring = True
        '
        'pbWhole
        '
        Me.pbWhole.Name = "pbWhole"
        Me.pbWhole.Size = New System.Drawing.Size(100, 16)
        Me.pbWhole.Visible = False
        '
        'pbPart
        '
        Me.pbPart.Name = "pbPart"
        Me.pbPart.Size = New System.Drawing.Size(100, 16)
        Me.pbPart.Visible = False
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(846, 715)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.AppSplitter)
        Me.Name = "frmController"
        Me.Text = "frmController"
        Me.AppSplitter.Panel1.ResumeLayout(False)
        Me.AppSplitter.Panel2.ResumeLayout(False)
        Me.AppSplitter.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.InstanceConsoleSplitter.Panel1.ResumeLayout(False)
        Me.InstanceConsoleSplitter.Panel2.ResumeLayout(False)
        Me.InstanceConsoleSplitter.Panel2.PerformLayout()
        Me.InstanceConsoleSplitter.ResumeLayout(False)
        Me.gbApp.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AppSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents labStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbWhole As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents pbPart As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents InstanceConsoleSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents gbApp As System.Windows.Forms.GroupBox
    Friend WithEvents txtConsole As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvPlugins As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvAppPlugins As System.Windows.Forms.ListView
    Friend WithEvents pluginname As System.Windows.Forms.ColumnHeader
    Friend WithEvents plugindescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvAppInstances As System.Windows.Forms.ListView
    Friend WithEvents instanceid As System.Windows.Forms.ColumnHeader
    Friend WithEvents listenport As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tsApps As System.Windows.Forms.ToolStrip
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvApps As DropdownListview
    Friend WithEvents appname As System.Windows.Forms.ColumnHeader
    Friend WithEvents appdescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents appautostart As System.Windows.Forms.ColumnHeader
    Friend WithEvents appinstances As System.Windows.Forms.ColumnHeader
    Friend WithEvents appmaxinstances As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbLVAppsAutoStart As System.Windows.Forms.ComboBox
    Friend WithEvents txtLVApps As System.Windows.Forms.TextBox
End Class
