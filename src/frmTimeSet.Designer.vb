Partial Friend Class frmTimeSet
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
	
	Private WithEvents cmdCancel As System.Windows.Forms.Button
	Private WithEvents cmdOK As System.Windows.Forms.Button
	Private WithEvents txtBellFinish As System.Windows.Forms.TextBox
	Private WithEvents txtBell2nd As System.Windows.Forms.TextBox
	Private WithEvents txtBell1st As System.Windows.Forms.TextBox
	Private WithEvents lblMin2 As System.Windows.Forms.Label
	Private WithEvents lblMinFinish As System.Windows.Forms.Label
	Private WithEvents lblMin1 As System.Windows.Forms.Label
	Private WithEvents lblFinish As System.Windows.Forms.Label
	Private WithEvents lblBell2nd As System.Windows.Forms.Label
	Private WithEvents lblBell1st As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTimeSet))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtBellFinish = New System.Windows.Forms.TextBox
        Me.txtBell2nd = New System.Windows.Forms.TextBox
        Me.txtBell1st = New System.Windows.Forms.TextBox
        Me.lblMin2 = New System.Windows.Forms.Label
        Me.lblMinFinish = New System.Windows.Forms.Label
        Me.lblMin1 = New System.Windows.Forms.Label
        Me.lblFinish = New System.Windows.Forms.Label
        Me.lblBell2nd = New System.Windows.Forms.Label
        Me.lblBell1st = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = resources.GetObject("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = resources.GetObject("cmdCancel.AccessibleName")
        Me.cmdCancel.Anchor = CType(resources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = CType(resources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCancel.Enabled = CType(resources.GetObject("cmdCancel.Enabled"), Boolean)
        Me.cmdCancel.FlatStyle = CType(resources.GetObject("cmdCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCancel.Font = CType(resources.GetObject("cmdCancel.Font"), System.Drawing.Font)
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = CType(resources.GetObject("cmdCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.ImageIndex = CType(resources.GetObject("cmdCancel.ImageIndex"), Integer)
        Me.cmdCancel.ImeMode = CType(resources.GetObject("cmdCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCancel.Location = CType(resources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = CType(resources.GetObject("cmdCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCancel.Size = CType(resources.GetObject("cmdCancel.Size"), System.Drawing.Size)
        Me.cmdCancel.TabIndex = CType(resources.GetObject("cmdCancel.TabIndex"), Integer)
        Me.cmdCancel.Text = resources.GetString("cmdCancel.Text")
        Me.cmdCancel.TextAlign = CType(resources.GetObject("cmdCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetObject("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetObject("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
        Me.cmdOK.FlatStyle = CType(resources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOK.Font = CType(resources.GetObject("cmdOK.Font"), System.Drawing.Font)
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = CType(resources.GetObject("cmdOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.ImageIndex = CType(resources.GetObject("cmdOK.ImageIndex"), Integer)
        Me.cmdOK.ImeMode = CType(resources.GetObject("cmdOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOK.Location = CType(resources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = CType(resources.GetObject("cmdOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOK.Size = CType(resources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(resources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(resources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'txtBellFinish
        '
        Me.txtBellFinish.AcceptsReturn = True
        Me.txtBellFinish.AccessibleDescription = resources.GetObject("txtBellFinish.AccessibleDescription")
        Me.txtBellFinish.AccessibleName = resources.GetObject("txtBellFinish.AccessibleName")
        Me.txtBellFinish.Anchor = CType(resources.GetObject("txtBellFinish.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtBellFinish.AutoSize = CType(resources.GetObject("txtBellFinish.AutoSize"), Boolean)
        Me.txtBellFinish.BackColor = System.Drawing.SystemColors.Window
        Me.txtBellFinish.BackgroundImage = CType(resources.GetObject("txtBellFinish.BackgroundImage"), System.Drawing.Image)
        Me.txtBellFinish.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBellFinish.Dock = CType(resources.GetObject("txtBellFinish.Dock"), System.Windows.Forms.DockStyle)
        Me.txtBellFinish.Enabled = CType(resources.GetObject("txtBellFinish.Enabled"), Boolean)
        Me.txtBellFinish.Font = CType(resources.GetObject("txtBellFinish.Font"), System.Drawing.Font)
        Me.txtBellFinish.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBellFinish.ImeMode = CType(resources.GetObject("txtBellFinish.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtBellFinish.Location = CType(resources.GetObject("txtBellFinish.Location"), System.Drawing.Point)
        Me.txtBellFinish.MaxLength = CType(resources.GetObject("txtBellFinish.MaxLength"), Integer)
        Me.txtBellFinish.Multiline = CType(resources.GetObject("txtBellFinish.Multiline"), Boolean)
        Me.txtBellFinish.Name = "txtBellFinish"
        Me.txtBellFinish.PasswordChar = CType(resources.GetObject("txtBellFinish.PasswordChar"), Char)
        Me.txtBellFinish.RightToLeft = CType(resources.GetObject("txtBellFinish.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtBellFinish.ScrollBars = CType(resources.GetObject("txtBellFinish.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtBellFinish.Size = CType(resources.GetObject("txtBellFinish.Size"), System.Drawing.Size)
        Me.txtBellFinish.TabIndex = CType(resources.GetObject("txtBellFinish.TabIndex"), Integer)
        Me.txtBellFinish.Text = resources.GetString("txtBellFinish.Text")
        Me.txtBellFinish.TextAlign = CType(resources.GetObject("txtBellFinish.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtBellFinish.Visible = CType(resources.GetObject("txtBellFinish.Visible"), Boolean)
        Me.txtBellFinish.WordWrap = CType(resources.GetObject("txtBellFinish.WordWrap"), Boolean)
        '
        'txtBell2nd
        '
        Me.txtBell2nd.AcceptsReturn = True
        Me.txtBell2nd.AccessibleDescription = resources.GetObject("txtBell2nd.AccessibleDescription")
        Me.txtBell2nd.AccessibleName = resources.GetObject("txtBell2nd.AccessibleName")
        Me.txtBell2nd.Anchor = CType(resources.GetObject("txtBell2nd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtBell2nd.AutoSize = CType(resources.GetObject("txtBell2nd.AutoSize"), Boolean)
        Me.txtBell2nd.BackColor = System.Drawing.SystemColors.Window
        Me.txtBell2nd.BackgroundImage = CType(resources.GetObject("txtBell2nd.BackgroundImage"), System.Drawing.Image)
        Me.txtBell2nd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBell2nd.Dock = CType(resources.GetObject("txtBell2nd.Dock"), System.Windows.Forms.DockStyle)
        Me.txtBell2nd.Enabled = CType(resources.GetObject("txtBell2nd.Enabled"), Boolean)
        Me.txtBell2nd.Font = CType(resources.GetObject("txtBell2nd.Font"), System.Drawing.Font)
        Me.txtBell2nd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBell2nd.ImeMode = CType(resources.GetObject("txtBell2nd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtBell2nd.Location = CType(resources.GetObject("txtBell2nd.Location"), System.Drawing.Point)
        Me.txtBell2nd.MaxLength = CType(resources.GetObject("txtBell2nd.MaxLength"), Integer)
        Me.txtBell2nd.Multiline = CType(resources.GetObject("txtBell2nd.Multiline"), Boolean)
        Me.txtBell2nd.Name = "txtBell2nd"
        Me.txtBell2nd.PasswordChar = CType(resources.GetObject("txtBell2nd.PasswordChar"), Char)
        Me.txtBell2nd.RightToLeft = CType(resources.GetObject("txtBell2nd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtBell2nd.ScrollBars = CType(resources.GetObject("txtBell2nd.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtBell2nd.Size = CType(resources.GetObject("txtBell2nd.Size"), System.Drawing.Size)
        Me.txtBell2nd.TabIndex = CType(resources.GetObject("txtBell2nd.TabIndex"), Integer)
        Me.txtBell2nd.Text = resources.GetString("txtBell2nd.Text")
        Me.txtBell2nd.TextAlign = CType(resources.GetObject("txtBell2nd.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtBell2nd.Visible = CType(resources.GetObject("txtBell2nd.Visible"), Boolean)
        Me.txtBell2nd.WordWrap = CType(resources.GetObject("txtBell2nd.WordWrap"), Boolean)
        '
        'txtBell1st
        '
        Me.txtBell1st.AcceptsReturn = True
        Me.txtBell1st.AccessibleDescription = resources.GetObject("txtBell1st.AccessibleDescription")
        Me.txtBell1st.AccessibleName = resources.GetObject("txtBell1st.AccessibleName")
        Me.txtBell1st.Anchor = CType(resources.GetObject("txtBell1st.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtBell1st.AutoSize = CType(resources.GetObject("txtBell1st.AutoSize"), Boolean)
        Me.txtBell1st.BackColor = System.Drawing.SystemColors.Window
        Me.txtBell1st.BackgroundImage = CType(resources.GetObject("txtBell1st.BackgroundImage"), System.Drawing.Image)
        Me.txtBell1st.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBell1st.Dock = CType(resources.GetObject("txtBell1st.Dock"), System.Windows.Forms.DockStyle)
        Me.txtBell1st.Enabled = CType(resources.GetObject("txtBell1st.Enabled"), Boolean)
        Me.txtBell1st.Font = CType(resources.GetObject("txtBell1st.Font"), System.Drawing.Font)
        Me.txtBell1st.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBell1st.ImeMode = CType(resources.GetObject("txtBell1st.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtBell1st.Location = CType(resources.GetObject("txtBell1st.Location"), System.Drawing.Point)
        Me.txtBell1st.MaxLength = CType(resources.GetObject("txtBell1st.MaxLength"), Integer)
        Me.txtBell1st.Multiline = CType(resources.GetObject("txtBell1st.Multiline"), Boolean)
        Me.txtBell1st.Name = "txtBell1st"
        Me.txtBell1st.PasswordChar = CType(resources.GetObject("txtBell1st.PasswordChar"), Char)
        Me.txtBell1st.RightToLeft = CType(resources.GetObject("txtBell1st.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtBell1st.ScrollBars = CType(resources.GetObject("txtBell1st.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtBell1st.Size = CType(resources.GetObject("txtBell1st.Size"), System.Drawing.Size)
        Me.txtBell1st.TabIndex = CType(resources.GetObject("txtBell1st.TabIndex"), Integer)
        Me.txtBell1st.Text = resources.GetString("txtBell1st.Text")
        Me.txtBell1st.TextAlign = CType(resources.GetObject("txtBell1st.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtBell1st.Visible = CType(resources.GetObject("txtBell1st.Visible"), Boolean)
        Me.txtBell1st.WordWrap = CType(resources.GetObject("txtBell1st.WordWrap"), Boolean)
        '
        'lblMin2
        '
        Me.lblMin2.AccessibleDescription = resources.GetObject("lblMin2.AccessibleDescription")
        Me.lblMin2.AccessibleName = resources.GetObject("lblMin2.AccessibleName")
        Me.lblMin2.Anchor = CType(resources.GetObject("lblMin2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMin2.AutoSize = CType(resources.GetObject("lblMin2.AutoSize"), Boolean)
        Me.lblMin2.BackColor = System.Drawing.SystemColors.Control
        Me.lblMin2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMin2.Dock = CType(resources.GetObject("lblMin2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMin2.Enabled = CType(resources.GetObject("lblMin2.Enabled"), Boolean)
        Me.lblMin2.Font = CType(resources.GetObject("lblMin2.Font"), System.Drawing.Font)
        Me.lblMin2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMin2.Image = CType(resources.GetObject("lblMin2.Image"), System.Drawing.Image)
        Me.lblMin2.ImageAlign = CType(resources.GetObject("lblMin2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMin2.ImageIndex = CType(resources.GetObject("lblMin2.ImageIndex"), Integer)
        Me.lblMin2.ImeMode = CType(resources.GetObject("lblMin2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMin2.Location = CType(resources.GetObject("lblMin2.Location"), System.Drawing.Point)
        Me.lblMin2.Name = "lblMin2"
        Me.lblMin2.RightToLeft = CType(resources.GetObject("lblMin2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMin2.Size = CType(resources.GetObject("lblMin2.Size"), System.Drawing.Size)
        Me.lblMin2.TabIndex = CType(resources.GetObject("lblMin2.TabIndex"), Integer)
        Me.lblMin2.Text = resources.GetString("lblMin2.Text")
        Me.lblMin2.TextAlign = CType(resources.GetObject("lblMin2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMin2.Visible = CType(resources.GetObject("lblMin2.Visible"), Boolean)
        '
        'lblMinFinish
        '
        Me.lblMinFinish.AccessibleDescription = resources.GetObject("lblMinFinish.AccessibleDescription")
        Me.lblMinFinish.AccessibleName = resources.GetObject("lblMinFinish.AccessibleName")
        Me.lblMinFinish.Anchor = CType(resources.GetObject("lblMinFinish.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMinFinish.AutoSize = CType(resources.GetObject("lblMinFinish.AutoSize"), Boolean)
        Me.lblMinFinish.BackColor = System.Drawing.SystemColors.Control
        Me.lblMinFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinFinish.Dock = CType(resources.GetObject("lblMinFinish.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMinFinish.Enabled = CType(resources.GetObject("lblMinFinish.Enabled"), Boolean)
        Me.lblMinFinish.Font = CType(resources.GetObject("lblMinFinish.Font"), System.Drawing.Font)
        Me.lblMinFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinFinish.Image = CType(resources.GetObject("lblMinFinish.Image"), System.Drawing.Image)
        Me.lblMinFinish.ImageAlign = CType(resources.GetObject("lblMinFinish.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMinFinish.ImageIndex = CType(resources.GetObject("lblMinFinish.ImageIndex"), Integer)
        Me.lblMinFinish.ImeMode = CType(resources.GetObject("lblMinFinish.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMinFinish.Location = CType(resources.GetObject("lblMinFinish.Location"), System.Drawing.Point)
        Me.lblMinFinish.Name = "lblMinFinish"
        Me.lblMinFinish.RightToLeft = CType(resources.GetObject("lblMinFinish.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMinFinish.Size = CType(resources.GetObject("lblMinFinish.Size"), System.Drawing.Size)
        Me.lblMinFinish.TabIndex = CType(resources.GetObject("lblMinFinish.TabIndex"), Integer)
        Me.lblMinFinish.Text = resources.GetString("lblMinFinish.Text")
        Me.lblMinFinish.TextAlign = CType(resources.GetObject("lblMinFinish.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMinFinish.Visible = CType(resources.GetObject("lblMinFinish.Visible"), Boolean)
        '
        'lblMin1
        '
        Me.lblMin1.AccessibleDescription = resources.GetObject("lblMin1.AccessibleDescription")
        Me.lblMin1.AccessibleName = resources.GetObject("lblMin1.AccessibleName")
        Me.lblMin1.Anchor = CType(resources.GetObject("lblMin1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMin1.AutoSize = CType(resources.GetObject("lblMin1.AutoSize"), Boolean)
        Me.lblMin1.BackColor = System.Drawing.SystemColors.Control
        Me.lblMin1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMin1.Dock = CType(resources.GetObject("lblMin1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMin1.Enabled = CType(resources.GetObject("lblMin1.Enabled"), Boolean)
        Me.lblMin1.Font = CType(resources.GetObject("lblMin1.Font"), System.Drawing.Font)
        Me.lblMin1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMin1.Image = CType(resources.GetObject("lblMin1.Image"), System.Drawing.Image)
        Me.lblMin1.ImageAlign = CType(resources.GetObject("lblMin1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMin1.ImageIndex = CType(resources.GetObject("lblMin1.ImageIndex"), Integer)
        Me.lblMin1.ImeMode = CType(resources.GetObject("lblMin1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMin1.Location = CType(resources.GetObject("lblMin1.Location"), System.Drawing.Point)
        Me.lblMin1.Name = "lblMin1"
        Me.lblMin1.RightToLeft = CType(resources.GetObject("lblMin1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMin1.Size = CType(resources.GetObject("lblMin1.Size"), System.Drawing.Size)
        Me.lblMin1.TabIndex = CType(resources.GetObject("lblMin1.TabIndex"), Integer)
        Me.lblMin1.Text = resources.GetString("lblMin1.Text")
        Me.lblMin1.TextAlign = CType(resources.GetObject("lblMin1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMin1.Visible = CType(resources.GetObject("lblMin1.Visible"), Boolean)
        '
        'lblFinish
        '
        Me.lblFinish.AccessibleDescription = resources.GetObject("lblFinish.AccessibleDescription")
        Me.lblFinish.AccessibleName = resources.GetObject("lblFinish.AccessibleName")
        Me.lblFinish.Anchor = CType(resources.GetObject("lblFinish.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFinish.AutoSize = CType(resources.GetObject("lblFinish.AutoSize"), Boolean)
        Me.lblFinish.BackColor = System.Drawing.SystemColors.Control
        Me.lblFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFinish.Dock = CType(resources.GetObject("lblFinish.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFinish.Enabled = CType(resources.GetObject("lblFinish.Enabled"), Boolean)
        Me.lblFinish.Font = CType(resources.GetObject("lblFinish.Font"), System.Drawing.Font)
        Me.lblFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinish.Image = CType(resources.GetObject("lblFinish.Image"), System.Drawing.Image)
        Me.lblFinish.ImageAlign = CType(resources.GetObject("lblFinish.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFinish.ImageIndex = CType(resources.GetObject("lblFinish.ImageIndex"), Integer)
        Me.lblFinish.ImeMode = CType(resources.GetObject("lblFinish.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFinish.Location = CType(resources.GetObject("lblFinish.Location"), System.Drawing.Point)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.RightToLeft = CType(resources.GetObject("lblFinish.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFinish.Size = CType(resources.GetObject("lblFinish.Size"), System.Drawing.Size)
        Me.lblFinish.TabIndex = CType(resources.GetObject("lblFinish.TabIndex"), Integer)
        Me.lblFinish.Text = resources.GetString("lblFinish.Text")
        Me.lblFinish.TextAlign = CType(resources.GetObject("lblFinish.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFinish.Visible = CType(resources.GetObject("lblFinish.Visible"), Boolean)
        '
        'lblBell2nd
        '
        Me.lblBell2nd.AccessibleDescription = resources.GetObject("lblBell2nd.AccessibleDescription")
        Me.lblBell2nd.AccessibleName = resources.GetObject("lblBell2nd.AccessibleName")
        Me.lblBell2nd.Anchor = CType(resources.GetObject("lblBell2nd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblBell2nd.AutoSize = CType(resources.GetObject("lblBell2nd.AutoSize"), Boolean)
        Me.lblBell2nd.BackColor = System.Drawing.SystemColors.Control
        Me.lblBell2nd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBell2nd.Dock = CType(resources.GetObject("lblBell2nd.Dock"), System.Windows.Forms.DockStyle)
        Me.lblBell2nd.Enabled = CType(resources.GetObject("lblBell2nd.Enabled"), Boolean)
        Me.lblBell2nd.Font = CType(resources.GetObject("lblBell2nd.Font"), System.Drawing.Font)
        Me.lblBell2nd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBell2nd.Image = CType(resources.GetObject("lblBell2nd.Image"), System.Drawing.Image)
        Me.lblBell2nd.ImageAlign = CType(resources.GetObject("lblBell2nd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblBell2nd.ImageIndex = CType(resources.GetObject("lblBell2nd.ImageIndex"), Integer)
        Me.lblBell2nd.ImeMode = CType(resources.GetObject("lblBell2nd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblBell2nd.Location = CType(resources.GetObject("lblBell2nd.Location"), System.Drawing.Point)
        Me.lblBell2nd.Name = "lblBell2nd"
        Me.lblBell2nd.RightToLeft = CType(resources.GetObject("lblBell2nd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblBell2nd.Size = CType(resources.GetObject("lblBell2nd.Size"), System.Drawing.Size)
        Me.lblBell2nd.TabIndex = CType(resources.GetObject("lblBell2nd.TabIndex"), Integer)
        Me.lblBell2nd.Text = resources.GetString("lblBell2nd.Text")
        Me.lblBell2nd.TextAlign = CType(resources.GetObject("lblBell2nd.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblBell2nd.Visible = CType(resources.GetObject("lblBell2nd.Visible"), Boolean)
        '
        'lblBell1st
        '
        Me.lblBell1st.AccessibleDescription = resources.GetObject("lblBell1st.AccessibleDescription")
        Me.lblBell1st.AccessibleName = resources.GetObject("lblBell1st.AccessibleName")
        Me.lblBell1st.Anchor = CType(resources.GetObject("lblBell1st.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblBell1st.AutoSize = CType(resources.GetObject("lblBell1st.AutoSize"), Boolean)
        Me.lblBell1st.BackColor = System.Drawing.SystemColors.Control
        Me.lblBell1st.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBell1st.Dock = CType(resources.GetObject("lblBell1st.Dock"), System.Windows.Forms.DockStyle)
        Me.lblBell1st.Enabled = CType(resources.GetObject("lblBell1st.Enabled"), Boolean)
        Me.lblBell1st.Font = CType(resources.GetObject("lblBell1st.Font"), System.Drawing.Font)
        Me.lblBell1st.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBell1st.Image = CType(resources.GetObject("lblBell1st.Image"), System.Drawing.Image)
        Me.lblBell1st.ImageAlign = CType(resources.GetObject("lblBell1st.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblBell1st.ImageIndex = CType(resources.GetObject("lblBell1st.ImageIndex"), Integer)
        Me.lblBell1st.ImeMode = CType(resources.GetObject("lblBell1st.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblBell1st.Location = CType(resources.GetObject("lblBell1st.Location"), System.Drawing.Point)
        Me.lblBell1st.Name = "lblBell1st"
        Me.lblBell1st.RightToLeft = CType(resources.GetObject("lblBell1st.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblBell1st.Size = CType(resources.GetObject("lblBell1st.Size"), System.Drawing.Size)
        Me.lblBell1st.TabIndex = CType(resources.GetObject("lblBell1st.TabIndex"), Integer)
        Me.lblBell1st.Text = resources.GetString("lblBell1st.Text")
        Me.lblBell1st.TextAlign = CType(resources.GetObject("lblBell1st.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblBell1st.Visible = CType(resources.GetObject("lblBell1st.Visible"), Boolean)
        '
        'frmTimeSet
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = resources.GetObject("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetObject("$this.AccessibleName")
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCancel, Me.cmdOK, Me.txtBellFinish, Me.txtBell2nd, Me.txtBell1st, Me.lblMin2, Me.lblMinFinish, Me.lblMin1, Me.lblFinish, Me.lblBell2nd, Me.lblBell1st})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmTimeSet"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        Me.ResumeLayout(False)

    End Sub
#End Region 
	
End Class
