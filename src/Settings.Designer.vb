<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtDefinedName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ckbMale = New System.Windows.Forms.CheckBox()
        Me.ckbFemale = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ckbLight = New System.Windows.Forms.CheckBox()
        Me.ckbDark = New System.Windows.Forms.CheckBox()
        Me.grpUpdate = New System.Windows.Forms.GroupBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.grpGeneral = New System.Windows.Forms.GroupBox()
        Me.ckbCrash = New System.Windows.Forms.CheckBox()
        Me.ckbUsage = New System.Windows.Forms.CheckBox()
        Me.ckbTraining = New System.Windows.Forms.CheckBox()
        Me.ckbTray = New System.Windows.Forms.CheckBox()
        Me.ckbStartup = New System.Windows.Forms.CheckBox()
        Me.UpdateManager = New System.ComponentModel.BackgroundWorker()
        Me.btnLoseFocus2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpUpdate.SuspendLayout()
        Me.grpGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnMinimize)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(474, 33)
        Me.Panel1.TabIndex = 0
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.ForeColor = System.Drawing.Color.Black
        Me.btnMinimize.Location = New System.Drawing.Point(401, 4)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(31, 23)
        Me.btnMinimize.TabIndex = 2
        Me.btnMinimize.Text = "-"
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(438, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(31, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Symbol", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Agnitio - Settings"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.grpUpdate)
        Me.Panel2.Controls.Add(Me.grpGeneral)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(474, 384)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtDefinedName)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(239, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(227, 127)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "What's your name?"
        '
        'txtDefinedName
        '
        Me.txtDefinedName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDefinedName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDefinedName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDefinedName.Location = New System.Drawing.Point(9, 77)
        Me.txtDefinedName.Name = "txtDefinedName"
        Me.txtDefinedName.Size = New System.Drawing.Size(209, 23)
        Me.txtDefinedName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 45)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "If you want to get a more personalized " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "experience, then you can give A" &
    "gnitio " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your name and it will call you that way."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnLoseFocus2)
        Me.GroupBox3.Controls.Add(Me.LinkLabel2)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(239, 245)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(227, 131)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Copyrights && License"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(116, 74)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(49, 15)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Support"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(61, 74)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(49, 15)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Website"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(58, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 30)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Copyright Example Vendor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "© 2017"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PictureBox1.Image = My.Resources.Resources.logo2
        Me.PictureBox1.Location = New System.Drawing.Point(7, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ckbMale)
        Me.GroupBox2.Controls.Add(Me.ckbFemale)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(239, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(227, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Choose a Voice"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Restart Required!"
        '
        'ckbMale
        '
        Me.ckbMale.AutoSize = True
        Me.ckbMale.Location = New System.Drawing.Point(6, 53)
        Me.ckbMale.Name = "ckbMale"
        Me.ckbMale.Size = New System.Drawing.Size(84, 19)
        Me.ckbMale.TabIndex = 1
        Me.ckbMale.Text = "Male Voice"
        Me.ckbMale.UseVisualStyleBackColor = True
        '
        'ckbFemale
        '
        Me.ckbFemale.AutoSize = True
        Me.ckbFemale.Checked = True
        Me.ckbFemale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbFemale.Location = New System.Drawing.Point(6, 28)
        Me.ckbFemale.Name = "ckbFemale"
        Me.ckbFemale.Size = New System.Drawing.Size(145, 19)
        Me.ckbFemale.TabIndex = 0
        Me.ckbFemale.Text = "Female Voice (Default)"
        Me.ckbFemale.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ckbLight)
        Me.GroupBox1.Controls.Add(Me.ckbDark)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 276)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(227, 100)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Agnitio Themes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Restart Required!"
        '
        'ckbLight
        '
        Me.ckbLight.AutoSize = True
        Me.ckbLight.Checked = True
        Me.ckbLight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbLight.Location = New System.Drawing.Point(5, 53)
        Me.ckbLight.Name = "ckbLight"
        Me.ckbLight.Size = New System.Drawing.Size(93, 19)
        Me.ckbLight.TabIndex = 3
        Me.ckbLight.Text = "Light Theme"
        Me.ckbLight.UseVisualStyleBackColor = True
        '
        'ckbDark
        '
        Me.ckbDark.AutoSize = True
        Me.ckbDark.Location = New System.Drawing.Point(5, 28)
        Me.ckbDark.Name = "ckbDark"
        Me.ckbDark.Size = New System.Drawing.Size(139, 19)
        Me.ckbDark.TabIndex = 2
        Me.ckbDark.Text = "Dark Theme (Default)"
        Me.ckbDark.UseVisualStyleBackColor = True
        '
        'grpUpdate
        '
        Me.grpUpdate.Controls.Add(Me.btnUpdate)
        Me.grpUpdate.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.grpUpdate.ForeColor = System.Drawing.Color.Black
        Me.grpUpdate.Location = New System.Drawing.Point(6, 170)
        Me.grpUpdate.Name = "grpUpdate"
        Me.grpUpdate.Size = New System.Drawing.Size(227, 100)
        Me.grpUpdate.TabIndex = 1
        Me.grpUpdate.TabStop = False
        Me.grpUpdate.Text = "Update Manager"
        '
        'btnUpdate
        '
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Location = New System.Drawing.Point(12, 33)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(202, 35)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "Check for Updates"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'grpGeneral
        '
        Me.grpGeneral.Controls.Add(Me.ckbCrash)
        Me.grpGeneral.Controls.Add(Me.ckbUsage)
        Me.grpGeneral.Controls.Add(Me.ckbTraining)
        Me.grpGeneral.Controls.Add(Me.ckbTray)
        Me.grpGeneral.Controls.Add(Me.ckbStartup)
        Me.grpGeneral.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGeneral.ForeColor = System.Drawing.Color.Black
        Me.grpGeneral.Location = New System.Drawing.Point(6, 6)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(227, 158)
        Me.grpGeneral.TabIndex = 0
        Me.grpGeneral.TabStop = False
        Me.grpGeneral.Text = "General Settings"
        '
        'ckbCrash
        '
        Me.ckbCrash.AutoSize = True
        Me.ckbCrash.Location = New System.Drawing.Point(6, 122)
        Me.ckbCrash.Name = "ckbCrash"
        Me.ckbCrash.Size = New System.Drawing.Size(196, 19)
        Me.ckbCrash.TabIndex = 5
        Me.ckbCrash.Text = "Send Anonymous Crash Reports"
        Me.ckbCrash.UseVisualStyleBackColor = True
        '
        'ckbUsage
        '
        Me.ckbUsage.AutoSize = True
        Me.ckbUsage.Location = New System.Drawing.Point(6, 97)
        Me.ckbUsage.Name = "ckbUsage"
        Me.ckbUsage.Size = New System.Drawing.Size(198, 19)
        Me.ckbUsage.TabIndex = 4
        Me.ckbUsage.Text = "Send Anonymous Usage Reports"
        Me.ckbUsage.UseVisualStyleBackColor = True
        '
        'ckbTraining
        '
        Me.ckbTraining.AutoSize = True
        Me.ckbTraining.Checked = True
        Me.ckbTraining.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbTraining.Location = New System.Drawing.Point(6, 72)
        Me.ckbTraining.Name = "ckbTraining"
        Me.ckbTraining.Size = New System.Drawing.Size(104, 19)
        Me.ckbTraining.TabIndex = 3
        Me.ckbTraining.Text = "Training Mode"
        Me.ckbTraining.UseVisualStyleBackColor = True
        '
        'ckbTray
        '
        Me.ckbTray.AutoSize = True
        Me.ckbTray.Checked = True
        Me.ckbTray.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbTray.Location = New System.Drawing.Point(6, 47)
        Me.ckbTray.Name = "ckbTray"
        Me.ckbTray.Size = New System.Drawing.Size(156, 19)
        Me.ckbTray.TabIndex = 2
        Me.ckbTray.Text = "Minimize to System Tray"
        Me.ckbTray.UseVisualStyleBackColor = True
        '
        'ckbStartup
        '
        Me.ckbStartup.AutoSize = True
        Me.ckbStartup.Location = New System.Drawing.Point(6, 22)
        Me.ckbStartup.Name = "ckbStartup"
        Me.ckbStartup.Size = New System.Drawing.Size(153, 19)
        Me.ckbStartup.TabIndex = 1
        Me.ckbStartup.Text = "Run at Windows Startup"
        Me.ckbStartup.UseVisualStyleBackColor = True
        '
        'UpdateManager
        '
        Me.UpdateManager.WorkerReportsProgress = True
        Me.UpdateManager.WorkerSupportsCancellation = True
        '
        'btnLoseFocus2
        '
        Me.btnLoseFocus2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoseFocus2.Location = New System.Drawing.Point(212, 115)
        Me.btnLoseFocus2.Name = "btnLoseFocus2"
        Me.btnLoseFocus2.Size = New System.Drawing.Size(10, 10)
        Me.btnLoseFocus2.TabIndex = 5
        Me.btnLoseFocus2.UseVisualStyleBackColor = True
        Me.btnLoseFocus2.Visible = False
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(474, 417)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agnitio - Settings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpUpdate.ResumeLayout(False)
        Me.grpGeneral.ResumeLayout(False)
        Me.grpGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents grpGeneral As GroupBox
    Friend WithEvents ckbStartup As CheckBox
    Friend WithEvents ckbTray As CheckBox
    Friend WithEvents ckbTraining As CheckBox
    Friend WithEvents ckbUsage As CheckBox
    Friend WithEvents ckbCrash As CheckBox
    Friend WithEvents grpUpdate As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnMinimize As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ckbLight As CheckBox
    Friend WithEvents ckbDark As CheckBox
    Friend WithEvents ckbMale As CheckBox
    Friend WithEvents ckbFemale As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents UpdateManager As System.ComponentModel.BackgroundWorker
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtDefinedName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnLoseFocus2 As Button
End Class
