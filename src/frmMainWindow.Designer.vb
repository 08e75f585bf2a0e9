Partial Friend Class frmMainWindow
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private WithEvents cmdSoundStop As System.Windows.Forms.Button
	Private WithEvents cmdReset As System.Windows.Forms.Button
	Private WithEvents cmdStop As System.Windows.Forms.Button
	Private WithEvents cmdStart As System.Windows.Forms.Button
	Private WithEvents Timer1 As System.Windows.Forms.Timer
	Private WithEvents lblCurrentTime As System.Windows.Forms.Label
	Private WithEvents lblTotalDuration As System.Windows.Forms.Label
	Private WithEvents picProgress As System.Windows.Forms.PictureBox
	Private WithEvents cmdSetting As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMainWindow))
        Me.cmdSoundStop = New System.Windows.Forms.Button
        Me.cmdSetting = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdStop = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblCurrentTime = New System.Windows.Forms.Label
        Me.lblTotalDuration = New System.Windows.Forms.Label
        Me.picProgress = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'cmdSoundStop
        '
        Me.cmdSoundStop.AccessibleDescription = resources.GetString("cmdSoundStop.AccessibleDescription")
        Me.cmdSoundStop.AccessibleName = resources.GetString("cmdSoundStop.AccessibleName")
        Me.cmdSoundStop.Anchor = CType(resources.GetObject("cmdSoundStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSoundStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSoundStop.BackgroundImage = CType(resources.GetObject("cmdSoundStop.BackgroundImage"), System.Drawing.Image)
        Me.cmdSoundStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSoundStop.Dock = CType(resources.GetObject("cmdSoundStop.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSoundStop.Enabled = CType(resources.GetObject("cmdSoundStop.Enabled"), Boolean)
        Me.cmdSoundStop.FlatStyle = CType(resources.GetObject("cmdSoundStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSoundStop.Font = CType(resources.GetObject("cmdSoundStop.Font"), System.Drawing.Font)
        Me.cmdSoundStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSoundStop.Image = CType(resources.GetObject("cmdSoundStop.Image"), System.Drawing.Image)
        Me.cmdSoundStop.ImageAlign = CType(resources.GetObject("cmdSoundStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSoundStop.ImageIndex = CType(resources.GetObject("cmdSoundStop.ImageIndex"), Integer)
        Me.cmdSoundStop.ImeMode = CType(resources.GetObject("cmdSoundStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSoundStop.Location = CType(resources.GetObject("cmdSoundStop.Location"), System.Drawing.Point)
        Me.cmdSoundStop.Name = "cmdSoundStop"
        Me.cmdSoundStop.RightToLeft = CType(resources.GetObject("cmdSoundStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSoundStop.Size = CType(resources.GetObject("cmdSoundStop.Size"), System.Drawing.Size)
        Me.cmdSoundStop.TabIndex = CType(resources.GetObject("cmdSoundStop.TabIndex"), Integer)
        Me.cmdSoundStop.Text = resources.GetString("cmdSoundStop.Text")
        Me.cmdSoundStop.TextAlign = CType(resources.GetObject("cmdSoundStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdSoundStop.Visible = CType(resources.GetObject("cmdSoundStop.Visible"), Boolean)
        '
        'cmdSetting
        '
        Me.cmdSetting.AccessibleDescription = resources.GetString("cmdSetting.AccessibleDescription")
        Me.cmdSetting.AccessibleName = resources.GetString("cmdSetting.AccessibleName")
        Me.cmdSetting.Anchor = CType(resources.GetObject("cmdSetting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSetting.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetting.BackgroundImage = CType(resources.GetObject("cmdSetting.BackgroundImage"), System.Drawing.Image)
        Me.cmdSetting.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetting.Dock = CType(resources.GetObject("cmdSetting.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSetting.Enabled = CType(resources.GetObject("cmdSetting.Enabled"), Boolean)
        Me.cmdSetting.FlatStyle = CType(resources.GetObject("cmdSetting.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSetting.Font = CType(resources.GetObject("cmdSetting.Font"), System.Drawing.Font)
        Me.cmdSetting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetting.Image = CType(resources.GetObject("cmdSetting.Image"), System.Drawing.Image)
        Me.cmdSetting.ImageAlign = CType(resources.GetObject("cmdSetting.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSetting.ImageIndex = CType(resources.GetObject("cmdSetting.ImageIndex"), Integer)
        Me.cmdSetting.ImeMode = CType(resources.GetObject("cmdSetting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSetting.Location = CType(resources.GetObject("cmdSetting.Location"), System.Drawing.Point)
        Me.cmdSetting.Name = "cmdSetting"
        Me.cmdSetting.RightToLeft = CType(resources.GetObject("cmdSetting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSetting.Size = CType(resources.GetObject("cmdSetting.Size"), System.Drawing.Size)
        Me.cmdSetting.TabIndex = CType(resources.GetObject("cmdSetting.TabIndex"), Integer)
        Me.cmdSetting.Text = resources.GetString("cmdSetting.Text")
        Me.cmdSetting.TextAlign = CType(resources.GetObject("cmdSetting.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdSetting.Visible = CType(resources.GetObject("cmdSetting.Visible"), Boolean)
        '
        'cmdReset
        '
        Me.cmdReset.AccessibleDescription = resources.GetString("cmdReset.AccessibleDescription")
        Me.cmdReset.AccessibleName = resources.GetString("cmdReset.AccessibleName")
        Me.cmdReset.Anchor = CType(resources.GetObject("cmdReset.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.BackgroundImage = CType(resources.GetObject("cmdReset.BackgroundImage"), System.Drawing.Image)
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Dock = CType(resources.GetObject("cmdReset.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdReset.Enabled = CType(resources.GetObject("cmdReset.Enabled"), Boolean)
        Me.cmdReset.FlatStyle = CType(resources.GetObject("cmdReset.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdReset.Font = CType(resources.GetObject("cmdReset.Font"), System.Drawing.Font)
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Image = CType(resources.GetObject("cmdReset.Image"), System.Drawing.Image)
        Me.cmdReset.ImageAlign = CType(resources.GetObject("cmdReset.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdReset.ImageIndex = CType(resources.GetObject("cmdReset.ImageIndex"), Integer)
        Me.cmdReset.ImeMode = CType(resources.GetObject("cmdReset.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdReset.Location = CType(resources.GetObject("cmdReset.Location"), System.Drawing.Point)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = CType(resources.GetObject("cmdReset.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdReset.Size = CType(resources.GetObject("cmdReset.Size"), System.Drawing.Size)
        Me.cmdReset.TabIndex = CType(resources.GetObject("cmdReset.TabIndex"), Integer)
        Me.cmdReset.Text = resources.GetString("cmdReset.Text")
        Me.cmdReset.TextAlign = CType(resources.GetObject("cmdReset.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdReset.Visible = CType(resources.GetObject("cmdReset.Visible"), Boolean)
        '
        'cmdStop
        '
        Me.cmdStop.AccessibleDescription = resources.GetString("cmdStop.AccessibleDescription")
        Me.cmdStop.AccessibleName = resources.GetString("cmdStop.AccessibleName")
        Me.cmdStop.Anchor = CType(resources.GetObject("cmdStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStop.BackgroundImage = CType(resources.GetObject("cmdStop.BackgroundImage"), System.Drawing.Image)
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.Dock = CType(resources.GetObject("cmdStop.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdStop.Enabled = CType(resources.GetObject("cmdStop.Enabled"), Boolean)
        Me.cmdStop.FlatStyle = CType(resources.GetObject("cmdStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdStop.Font = CType(resources.GetObject("cmdStop.Font"), System.Drawing.Font)
        Me.cmdStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.ImageAlign = CType(resources.GetObject("cmdStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdStop.ImageIndex = CType(resources.GetObject("cmdStop.ImageIndex"), Integer)
        Me.cmdStop.ImeMode = CType(resources.GetObject("cmdStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdStop.Location = CType(resources.GetObject("cmdStop.Location"), System.Drawing.Point)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = CType(resources.GetObject("cmdStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdStop.Size = CType(resources.GetObject("cmdStop.Size"), System.Drawing.Size)
        Me.cmdStop.TabIndex = CType(resources.GetObject("cmdStop.TabIndex"), Integer)
        Me.cmdStop.Text = resources.GetString("cmdStop.Text")
        Me.cmdStop.TextAlign = CType(resources.GetObject("cmdStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdStop.Visible = CType(resources.GetObject("cmdStop.Visible"), Boolean)
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleDescription = resources.GetString("cmdStart.AccessibleDescription")
        Me.cmdStart.AccessibleName = resources.GetString("cmdStart.AccessibleName")
        Me.cmdStart.Anchor = CType(resources.GetObject("cmdStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStart.BackgroundImage = CType(resources.GetObject("cmdStart.BackgroundImage"), System.Drawing.Image)
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Dock = CType(resources.GetObject("cmdStart.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdStart.Enabled = CType(resources.GetObject("cmdStart.Enabled"), Boolean)
        Me.cmdStart.FlatStyle = CType(resources.GetObject("cmdStart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdStart.Font = CType(resources.GetObject("cmdStart.Font"), System.Drawing.Font)
        Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStart.Image = CType(resources.GetObject("cmdStart.Image"), System.Drawing.Image)
        Me.cmdStart.ImageAlign = CType(resources.GetObject("cmdStart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdStart.ImageIndex = CType(resources.GetObject("cmdStart.ImageIndex"), Integer)
        Me.cmdStart.ImeMode = CType(resources.GetObject("cmdStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdStart.Location = CType(resources.GetObject("cmdStart.Location"), System.Drawing.Point)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = CType(resources.GetObject("cmdStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdStart.Size = CType(resources.GetObject("cmdStart.Size"), System.Drawing.Size)
        Me.cmdStart.TabIndex = CType(resources.GetObject("cmdStart.TabIndex"), Integer)
        Me.cmdStart.Text = resources.GetString("cmdStart.Text")
        Me.cmdStart.TextAlign = CType(resources.GetObject("cmdStart.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdStart.Visible = CType(resources.GetObject("cmdStart.Visible"), Boolean)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'lblCurrentTime
        '
        Me.lblCurrentTime.AccessibleDescription = resources.GetString("lblCurrentTime.AccessibleDescription")
        Me.lblCurrentTime.AccessibleName = resources.GetString("lblCurrentTime.AccessibleName")
        Me.lblCurrentTime.Anchor = CType(resources.GetObject("lblCurrentTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentTime.AutoSize = CType(resources.GetObject("lblCurrentTime.AutoSize"), Boolean)
        Me.lblCurrentTime.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurrentTime.Dock = CType(resources.GetObject("lblCurrentTime.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCurrentTime.Enabled = CType(resources.GetObject("lblCurrentTime.Enabled"), Boolean)
        Me.lblCurrentTime.Font = CType(resources.GetObject("lblCurrentTime.Font"), System.Drawing.Font)
        Me.lblCurrentTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurrentTime.Image = CType(resources.GetObject("lblCurrentTime.Image"), System.Drawing.Image)
        Me.lblCurrentTime.ImageAlign = CType(resources.GetObject("lblCurrentTime.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCurrentTime.ImageIndex = CType(resources.GetObject("lblCurrentTime.ImageIndex"), Integer)
        Me.lblCurrentTime.ImeMode = CType(resources.GetObject("lblCurrentTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCurrentTime.Location = CType(resources.GetObject("lblCurrentTime.Location"), System.Drawing.Point)
        Me.lblCurrentTime.Name = "lblCurrentTime"
        Me.lblCurrentTime.RightToLeft = CType(resources.GetObject("lblCurrentTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCurrentTime.Size = CType(resources.GetObject("lblCurrentTime.Size"), System.Drawing.Size)
        Me.lblCurrentTime.TabIndex = CType(resources.GetObject("lblCurrentTime.TabIndex"), Integer)
        Me.lblCurrentTime.Text = resources.GetString("lblCurrentTime.Text")
        Me.lblCurrentTime.TextAlign = CType(resources.GetObject("lblCurrentTime.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCurrentTime.Visible = CType(resources.GetObject("lblCurrentTime.Visible"), Boolean)
        '
        'lblTotalDuration
        '
        Me.lblTotalDuration.AccessibleDescription = resources.GetString("lblTotalDuration.AccessibleDescription")
        Me.lblTotalDuration.AccessibleName = resources.GetString("lblTotalDuration.AccessibleName")
        Me.lblTotalDuration.Anchor = CType(resources.GetObject("lblTotalDuration.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTotalDuration.AutoSize = CType(resources.GetObject("lblTotalDuration.AutoSize"), Boolean)
        Me.lblTotalDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDuration.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalDuration.Dock = CType(resources.GetObject("lblTotalDuration.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTotalDuration.Enabled = CType(resources.GetObject("lblTotalDuration.Enabled"), Boolean)
        Me.lblTotalDuration.Font = CType(resources.GetObject("lblTotalDuration.Font"), System.Drawing.Font)
        Me.lblTotalDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalDuration.Image = CType(resources.GetObject("lblTotalDuration.Image"), System.Drawing.Image)
        Me.lblTotalDuration.ImageAlign = CType(resources.GetObject("lblTotalDuration.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTotalDuration.ImageIndex = CType(resources.GetObject("lblTotalDuration.ImageIndex"), Integer)
        Me.lblTotalDuration.ImeMode = CType(resources.GetObject("lblTotalDuration.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTotalDuration.Location = CType(resources.GetObject("lblTotalDuration.Location"), System.Drawing.Point)
        Me.lblTotalDuration.Name = "lblTotalDuration"
        Me.lblTotalDuration.RightToLeft = CType(resources.GetObject("lblTotalDuration.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTotalDuration.Size = CType(resources.GetObject("lblTotalDuration.Size"), System.Drawing.Size)
        Me.lblTotalDuration.TabIndex = CType(resources.GetObject("lblTotalDuration.TabIndex"), Integer)
        Me.lblTotalDuration.Text = resources.GetString("lblTotalDuration.Text")
        Me.lblTotalDuration.TextAlign = CType(resources.GetObject("lblTotalDuration.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTotalDuration.Visible = CType(resources.GetObject("lblTotalDuration.Visible"), Boolean)
        '
        'picProgress
        '
        Me.picProgress.AccessibleDescription = resources.GetString("picProgress.AccessibleDescription")
        Me.picProgress.AccessibleName = resources.GetString("picProgress.AccessibleName")
        Me.picProgress.Anchor = CType(resources.GetObject("picProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.picProgress.BackgroundImage = CType(resources.GetObject("picProgress.BackgroundImage"), System.Drawing.Image)
        Me.picProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProgress.Dock = CType(resources.GetObject("picProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.picProgress.Enabled = CType(resources.GetObject("picProgress.Enabled"), Boolean)
        Me.picProgress.Font = CType(resources.GetObject("picProgress.Font"), System.Drawing.Font)
        Me.picProgress.Image = CType(resources.GetObject("picProgress.Image"), System.Drawing.Image)
        Me.picProgress.ImeMode = CType(resources.GetObject("picProgress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.picProgress.Location = CType(resources.GetObject("picProgress.Location"), System.Drawing.Point)
        Me.picProgress.Name = "picProgress"
        Me.picProgress.RightToLeft = CType(resources.GetObject("picProgress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.picProgress.Size = CType(resources.GetObject("picProgress.Size"), System.Drawing.Size)
        Me.picProgress.SizeMode = CType(resources.GetObject("picProgress.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.picProgress.TabIndex = CType(resources.GetObject("picProgress.TabIndex"), Integer)
        Me.picProgress.TabStop = False
        Me.picProgress.Text = resources.GetString("picProgress.Text")
        Me.picProgress.Visible = CType(resources.GetObject("picProgress.Visible"), Boolean)
        '
        'frmMainWindow
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.picProgress)
        Me.Controls.Add(Me.cmdSoundStop)
        Me.Controls.Add(Me.cmdSetting)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.lblCurrentTime)
        Me.Controls.Add(Me.lblTotalDuration)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMainWindow"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
