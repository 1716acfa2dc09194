<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MusicPlayer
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
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Play")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stop")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pause")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Increase Volume")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Decrease Volume")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Exit")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Voice Commands", New System.Windows.Forms.TreeNode() {TreeNode41, TreeNode42, TreeNode43, TreeNode44, TreeNode45, TreeNode46})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MusicPlayer))
        Me.txtSongName = New System.Windows.Forms.TextBox()
        Me.trckDuration = New System.Windows.Forms.TrackBar()
        Me.trckVolume = New System.Windows.Forms.TrackBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtProgress = New System.Windows.Forms.TextBox()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TrackCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        CType(Me.trckDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trckVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSongName
        '
        Me.txtSongName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSongName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSongName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSongName.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.txtSongName.Location = New System.Drawing.Point(12, 12)
        Me.txtSongName.Name = "txtSongName"
        Me.txtSongName.ReadOnly = True
        Me.txtSongName.Size = New System.Drawing.Size(419, 25)
        Me.txtSongName.TabIndex = 0
        '
        'trckDuration
        '
        Me.trckDuration.Location = New System.Drawing.Point(168, 4)
        Me.trckDuration.Name = "trckDuration"
        Me.trckDuration.Size = New System.Drawing.Size(195, 45)
        Me.trckDuration.TabIndex = 1
        '
        'trckVolume
        '
        Me.trckVolume.Location = New System.Drawing.Point(369, 3)
        Me.trckVolume.Maximum = 100
        Me.trckVolume.Minimum = 1
        Me.trckVolume.Name = "trckVolume"
        Me.trckVolume.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trckVolume.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.trckVolume.Size = New System.Drawing.Size(45, 69)
        Me.trckVolume.TabIndex = 2
        Me.trckVolume.TickFrequency = 0
        Me.trckVolume.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trckVolume.Value = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtProgress)
        Me.Panel1.Controls.Add(Me.trckVolume)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.btnPause)
        Me.Panel1.Controls.Add(Me.trckDuration)
        Me.Panel1.Controls.Add(Me.btnPlay)
        Me.Panel1.Location = New System.Drawing.Point(12, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(419, 77)
        Me.Panel1.TabIndex = 3
        '
        'txtProgress
        '
        Me.txtProgress.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProgress.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.txtProgress.Location = New System.Drawing.Point(168, 39)
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.ReadOnly = True
        Me.txtProgress.Size = New System.Drawing.Size(195, 25)
        Me.txtProgress.TabIndex = 4
        '
        'btnStop
        '
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStop.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.btnStop.Location = New System.Drawing.Point(3, 36)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(74, 36)
        Me.btnStop.TabIndex = 3
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPause.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.btnPause.Location = New System.Drawing.Point(83, 36)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(79, 36)
        Me.btnPause.TabIndex = 2
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlay.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.btnPlay.Location = New System.Drawing.Point(3, 3)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(159, 30)
        Me.btnPlay.TabIndex = 0
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TrackCol})
        Me.ListView1.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 126)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(419, 157)
        Me.ListView1.TabIndex = 4
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TrackCol
        '
        Me.TrackCol.Text = "MP3s"
        '
        'Timer1
        '
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Font = New System.Drawing.Font("Segoe UI Symbol", 10.0!)
        Me.TreeView1.Location = New System.Drawing.Point(437, 12)
        Me.TreeView1.Name = "TreeView1"
        TreeNode41.Name = "Node1"
        TreeNode41.Text = "Play"
        TreeNode42.Name = "Node2"
        TreeNode42.Text = "Stop"
        TreeNode43.Name = "Node3"
        TreeNode43.Text = "Pause"
        TreeNode44.Name = "Node4"
        TreeNode44.Text = "Increase Volume"
        TreeNode45.Name = "Node5"
        TreeNode45.Text = "Decrease Volume"
        TreeNode46.Name = "Node6"
        TreeNode46.Text = "Exit"
        TreeNode47.Name = "Node0"
        TreeNode47.Text = "Voice Commands"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode47})
        Me.TreeView1.Size = New System.Drawing.Size(197, 271)
        Me.TreeView1.TabIndex = 5
        '
        'MusicPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(646, 295)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtSongName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MusicPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agnitio - Music Player"
        CType(Me.trckDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trckVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtSongName As TextBox
    Friend WithEvents trckDuration As TrackBar
    Friend WithEvents trckVolume As TrackBar
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnPlay As Button
    Friend WithEvents btnStop As Button
    Friend WithEvents btnPause As Button
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtProgress As TextBox
    Friend WithEvents TrackCol As ColumnHeader
    Friend WithEvents TreeView1 As TreeView
End Class
