<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Holdform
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Holdform))
        Me.FileListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.HoldExitBut = New System.Windows.Forms.Button
        Me.holdupBut = New System.Windows.Forms.Button
        Me.holdDnBut = New System.Windows.Forms.Button
        Me.holdButt = New System.Windows.Forms.Button
        Me.LoadBut = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.helpBut = New System.Windows.Forms.Button
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topLabel = New System.Windows.Forms.Label
        Me.Timerscroll = New System.Windows.Forms.Timer(Me.components)
        Me.botpanel = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.allholdCk = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.topPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileListBox1
        '
        Me.FileListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileListBox1.FormattingEnabled = True
        Me.FileListBox1.Location = New System.Drawing.Point(15, 76)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Pattern = "*.h01"
        Me.FileListBox1.ScrollAlwaysVisible = True
        Me.FileListBox1.Size = New System.Drawing.Size(391, 304)
        Me.FileListBox1.TabIndex = 1
        '
        'HoldExitBut
        '
        Me.HoldExitBut.BackColor = System.Drawing.Color.Transparent
        Me.HoldExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HoldExitBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HoldExitBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.HoldExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.HoldExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.HoldExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HoldExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoldExitBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HoldExitBut.Image = CType(resources.GetObject("HoldExitBut.Image"), System.Drawing.Image)
        Me.HoldExitBut.Location = New System.Drawing.Point(427, 325)
        Me.HoldExitBut.Name = "HoldExitBut"
        Me.HoldExitBut.Size = New System.Drawing.Size(86, 55)
        Me.HoldExitBut.TabIndex = 3
        Me.HoldExitBut.Tag = "Click to exit hold. "
        Me.HoldExitBut.Text = "E&xit"
        Me.HoldExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.HoldExitBut.UseVisualStyleBackColor = False
        '
        'holdupBut
        '
        Me.holdupBut.BackColor = System.Drawing.Color.Transparent
        Me.holdupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.holdupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdupBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.holdupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.holdupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holdupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdupBut.Image = CType(resources.GetObject("holdupBut.Image"), System.Drawing.Image)
        Me.holdupBut.Location = New System.Drawing.Point(427, 76)
        Me.holdupBut.Name = "holdupBut"
        Me.holdupBut.Size = New System.Drawing.Size(86, 55)
        Me.holdupBut.TabIndex = 30
        Me.holdupBut.TabStop = False
        Me.holdupBut.Tag = "Click to Move up 1 Name in list."
        Me.holdupBut.Text = "Up"
        Me.holdupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.holdupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.holdupBut.UseVisualStyleBackColor = False
        '
        'holdDnBut
        '
        Me.holdDnBut.BackColor = System.Drawing.Color.Transparent
        Me.holdDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.holdDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.holdDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.holdDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holdDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdDnBut.Image = CType(resources.GetObject("holdDnBut.Image"), System.Drawing.Image)
        Me.holdDnBut.Location = New System.Drawing.Point(427, 139)
        Me.holdDnBut.Name = "holdDnBut"
        Me.holdDnBut.Size = New System.Drawing.Size(86, 55)
        Me.holdDnBut.TabIndex = 29
        Me.holdDnBut.TabStop = False
        Me.holdDnBut.Tag = "Click to Move down 1 Name in list."
        Me.holdDnBut.Text = "Down"
        Me.holdDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.holdDnBut.UseVisualStyleBackColor = False
        '
        'holdButt
        '
        Me.holdButt.BackColor = System.Drawing.Color.Transparent
        Me.holdButt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.holdButt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdButt.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdButt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.holdButt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.holdButt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.holdButt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holdButt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holdButt.Image = CType(resources.GetObject("holdButt.Image"), System.Drawing.Image)
        Me.holdButt.Location = New System.Drawing.Point(427, 200)
        Me.holdButt.Name = "holdButt"
        Me.holdButt.Size = New System.Drawing.Size(86, 55)
        Me.holdButt.TabIndex = 0
        Me.holdButt.Tag = "Click to put the current sale on hold. "
        Me.holdButt.Text = "&Hold Current"
        Me.holdButt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.holdButt.UseVisualStyleBackColor = False
        '
        'LoadBut
        '
        Me.LoadBut.BackColor = System.Drawing.Color.Transparent
        Me.LoadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LoadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LoadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LoadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.LoadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LoadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadBut.Image = CType(resources.GetObject("LoadBut.Image"), System.Drawing.Image)
        Me.LoadBut.Location = New System.Drawing.Point(427, 263)
        Me.LoadBut.Name = "LoadBut"
        Me.LoadBut.Size = New System.Drawing.Size(86, 55)
        Me.LoadBut.TabIndex = 2
        Me.LoadBut.Tag = "Click to Select name to load invoice from hold list."
        Me.LoadBut.Text = "&Select Load"
        Me.LoadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LoadBut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Wheat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 20)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "  Time         Date             Customer Name"
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(492, 7)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 0
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Controls.Add(Me.helpBut)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(529, 42)
        Me.topPanel.TabIndex = 57
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Black
        Me.topLabel.Location = New System.Drawing.Point(12, 6)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(477, 28)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "Sales on Hold"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timerscroll
        '
        Me.Timerscroll.Interval = 250
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 390)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(529, 38)
        Me.botpanel.TabIndex = 58
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Lavender
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(13, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(504, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Example Systems  00 0000 0000          info@examplesystems.example"
        Me.helpbox.Text = "Example Systems  00 0000 0000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'allholdCk
        '
        Me.allholdCk.AutoSize = True
        Me.allholdCk.BackColor = System.Drawing.Color.Transparent
        Me.allholdCk.Checked = True
        Me.allholdCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.allholdCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allholdCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allholdCk.Location = New System.Drawing.Point(418, 51)
        Me.allholdCk.Name = "allholdCk"
        Me.allholdCk.Size = New System.Drawing.Size(111, 19)
        Me.allholdCk.TabIndex = 59
        Me.allholdCk.Tag = "Tick to Show all on hold."
        Me.allholdCk.Text = "Show all Holds."
        Me.allholdCk.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(326, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 60
        Me.Button1.Text = "Refresh"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Holdform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources._4TanBack
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(529, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.allholdCk)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LoadBut)
        Me.Controls.Add(Me.holdButt)
        Me.Controls.Add(Me.HoldExitBut)
        Me.Controls.Add(Me.holdupBut)
        Me.Controls.Add(Me.holdDnBut)
        Me.Controls.Add(Me.FileListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(545, 444)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(545, 444)
        Me.Name = "Holdform"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.topPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileListBox1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents HoldExitBut As System.Windows.Forms.Button
    Friend WithEvents holdupBut As System.Windows.Forms.Button
    Friend WithEvents holdDnBut As System.Windows.Forms.Button
    Friend WithEvents holdButt As System.Windows.Forms.Button
    Friend WithEvents LoadBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents Timerscroll As System.Windows.Forms.Timer
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents allholdCk As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
