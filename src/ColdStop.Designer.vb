<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColdStop
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnuWhat As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOrder As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnlock As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Pausebtn As System.Windows.Forms.Button
	Public WithEvents httpremove As System.Windows.Forms.Button
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Freesite As System.Windows.Forms.Button
	Public WithEvents Combo3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
#End Region 
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents usrTimer As System.Windows.Forms.Timer
	Friend WithEvents usrTxt As System.Windows.Forms.TextBox
	Friend WithEvents localregval As System.Windows.Forms.TextBox
	Friend WithEvents paidbox As System.Windows.Forms.CheckBox
    Friend WithEvents XitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents recordsite As System.Windows.Forms.ListBox
    Friend WithEvents removefromButton As System.Windows.Forms.Button
    Friend WithEvents addtolistButton As System.Windows.Forms.Button
    Friend WithEvents currentIEBox As System.Windows.Forms.TextBox
    Friend WithEvents DetectIEtimer As System.Windows.Forms.Timer
    Friend WithEvents datusedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents dattdyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebDateBrowser As System.Windows.Forms.WebBrowser

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColdStop))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWhat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnlock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Pausebtn = New System.Windows.Forms.Button()
        Me.httpremove = New System.Windows.Forms.Button()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Freesite = New System.Windows.Forms.Button()
        Me.Combo3 = New System.Windows.Forms.ComboBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.usrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.usrTxt = New System.Windows.Forms.TextBox()
        Me.localregval = New System.Windows.Forms.TextBox()
        Me.paidbox = New System.Windows.Forms.CheckBox()
        Me.XitCheckBox = New System.Windows.Forms.CheckBox()
        Me.recordsite = New System.Windows.Forms.ListBox()
        Me.removefromButton = New System.Windows.Forms.Button()
        Me.addtolistButton = New System.Windows.Forms.Button()
        Me.currentIEBox = New System.Windows.Forms.TextBox()
        Me.DetectIEtimer = New System.Windows.Forms.Timer(Me.components)
        Me.datusedTextBox = New System.Windows.Forms.TextBox()
        Me.dattdyTextBox = New System.Windows.Forms.TextBox()
        Me.WebDateBrowser = New System.Windows.Forms.WebBrowser()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInfo})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1249, 24)
        Me.MainMenu1.TabIndex = 12
        '
        'mnuInfo
        '
        Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWhat, Me.mnuOrder, Me.mnuUnlock, Me.mnuHelp, Me.mnuExit})
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(40, 20)
        Me.mnuInfo.Text = "Info"
        '
        'mnuWhat
        '
        Me.mnuWhat.Name = "mnuWhat"
        Me.mnuWhat.Size = New System.Drawing.Size(137, 22)
        Me.mnuWhat.Text = "Whats This?"
        '
        'mnuOrder
        '
        Me.mnuOrder.Name = "mnuOrder"
        Me.mnuOrder.Size = New System.Drawing.Size(137, 22)
        Me.mnuOrder.Text = "Order"
        '
        'mnuUnlock
        '
        Me.mnuUnlock.Name = "mnuUnlock"
        Me.mnuUnlock.Size = New System.Drawing.Size(137, 22)
        Me.mnuUnlock.Text = "Unlock"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(137, 22)
        Me.mnuHelp.Text = "Help"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(137, 22)
        Me.mnuExit.Text = "Exit"
        '
        'Option1
        '
        Me.Option1.BackColor = System.Drawing.Color.Blue
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(72, 320)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(17, 17)
        Me.Option1.TabIndex = 2
        Me.Option1.TabStop = True
        Me.Option1.Text = "Option1"
        Me.Option1.UseVisualStyleBackColor = False
        Me.Option1.Visible = False
        '
        'Pausebtn
        '
        Me.Pausebtn.BackColor = System.Drawing.SystemColors.Control
        Me.Pausebtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pausebtn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pausebtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pausebtn.Location = New System.Drawing.Point(669, 370)
        Me.Pausebtn.Name = "Pausebtn"
        Me.Pausebtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pausebtn.Size = New System.Drawing.Size(74, 24)
        Me.Pausebtn.TabIndex = 11
        Me.Pausebtn.Text = "Pause"
        Me.Pausebtn.UseVisualStyleBackColor = False
        '
        'httpremove
        '
        Me.httpremove.BackColor = System.Drawing.SystemColors.Control
        Me.httpremove.Cursor = System.Windows.Forms.Cursors.Default
        Me.httpremove.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.httpremove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.httpremove.Location = New System.Drawing.Point(56, 64)
        Me.httpremove.Name = "httpremove"
        Me.httpremove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.httpremove.Size = New System.Drawing.Size(21, 25)
        Me.httpremove.TabIndex = 9
        Me.httpremove.Text = "Remove Site From List"
        Me.httpremove.UseVisualStyleBackColor = False
        Me.httpremove.Visible = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(24, 80)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(17, 25)
        Me.Check1.TabIndex = 8
        Me.Check1.Text = "Check1"
        Me.Check1.UseVisualStyleBackColor = False
        Me.Check1.Visible = False
        '
        'Freesite
        '
        Me.Freesite.BackColor = System.Drawing.SystemColors.Control
        Me.Freesite.Cursor = System.Windows.Forms.Cursors.Default
        Me.Freesite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freesite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Freesite.Location = New System.Drawing.Point(184, 368)
        Me.Freesite.Name = "Freesite"
        Me.Freesite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Freesite.Size = New System.Drawing.Size(305, 23)
        Me.Freesite.TabIndex = 7
        Me.Freesite.Text = "Change settings for this this site"
        Me.Freesite.UseVisualStyleBackColor = False
        Me.Freesite.Visible = False
        '
        'Combo3
        '
        Me.Combo3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3.Location = New System.Drawing.Point(168, 56)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3.Size = New System.Drawing.Size(313, 22)
        Me.Combo3.TabIndex = 6
        Me.Combo3.Visible = False
        '
        'Combo2
        '
        Me.Combo2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.Items.AddRange(New Object() {" Aircrash", " Beep", " Dog Bark", " Electrify", " Gunshot", " Jackhammer", " Laugh", " Punch", " Scream", " Trash", " Whitenoise"})
        Me.Combo2.Location = New System.Drawing.Point(641, 177)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(129, 22)
        Me.Combo2.TabIndex = 4
        Me.Combo2.Text = " Select Sound Options"
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(16, 32)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(585, 22)
        Me.Combo1.TabIndex = 0
        Me.Combo1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Cyan
        Me.Label2.Location = New System.Drawing.Point(618, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(177, 25)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = " ColdStop Active"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Location = New System.Drawing.Point(521, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(153, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Trusted Sites List"
        '
        'usrTimer
        '
        Me.usrTimer.Enabled = True
        Me.usrTimer.Interval = 1000
        '
        'usrTxt
        '
        Me.usrTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.usrTxt.Location = New System.Drawing.Point(24, 124)
        Me.usrTxt.Name = "usrTxt"
        Me.usrTxt.Size = New System.Drawing.Size(25, 20)
        Me.usrTxt.TabIndex = 95
        Me.usrTxt.Text = "0"
        Me.usrTxt.Visible = False
        '
        'localregval
        '
        Me.localregval.Location = New System.Drawing.Point(97, 113)
        Me.localregval.Name = "localregval"
        Me.localregval.Size = New System.Drawing.Size(100, 20)
        Me.localregval.TabIndex = 97
        Me.localregval.Visible = False
        '
        'paidbox
        '
        Me.paidbox.AutoSize = True
        Me.paidbox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.paidbox.Location = New System.Drawing.Point(622, 32)
        Me.paidbox.Name = "paidbox"
        Me.paidbox.Size = New System.Drawing.Size(46, 18)
        Me.paidbox.TabIndex = 98
        Me.paidbox.Text = "paid"
        Me.paidbox.UseVisualStyleBackColor = True
        Me.paidbox.Visible = False
        '
        'XitCheckBox
        '
        Me.XitCheckBox.AutoSize = True
        Me.XitCheckBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.XitCheckBox.Location = New System.Drawing.Point(709, 27)
        Me.XitCheckBox.Name = "XitCheckBox"
        Me.XitCheckBox.Size = New System.Drawing.Size(43, 18)
        Me.XitCheckBox.TabIndex = 99
        Me.XitCheckBox.Text = "exit"
        Me.XitCheckBox.UseVisualStyleBackColor = True
        Me.XitCheckBox.Visible = False
        '
        'recordsite
        '
        Me.recordsite.BackColor = System.Drawing.Color.MediumBlue
        Me.recordsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordsite.ForeColor = System.Drawing.Color.LavenderBlush
        Me.recordsite.FormattingEnabled = True
        Me.recordsite.HorizontalScrollbar = True
        Me.recordsite.Location = New System.Drawing.Point(520, 230)
        Me.recordsite.Name = "recordsite"
        Me.recordsite.ScrollAlwaysVisible = True
        Me.recordsite.Size = New System.Drawing.Size(391, 134)
        Me.recordsite.TabIndex = 135
        '
        'removefromButton
        '
        Me.removefromButton.Location = New System.Drawing.Point(806, 452)
        Me.removefromButton.Name = "removefromButton"
        Me.removefromButton.Size = New System.Drawing.Size(105, 23)
        Me.removefromButton.TabIndex = 134
        Me.removefromButton.Text = "Remove From List"
        Me.removefromButton.UseVisualStyleBackColor = True
        '
        'addtolistButton
        '
        Me.addtolistButton.Location = New System.Drawing.Point(520, 452)
        Me.addtolistButton.Name = "addtolistButton"
        Me.addtolistButton.Size = New System.Drawing.Size(75, 23)
        Me.addtolistButton.TabIndex = 133
        Me.addtolistButton.Text = "Add To List"
        Me.addtolistButton.UseVisualStyleBackColor = True
        '
        'currentIEBox
        '
        Me.currentIEBox.Location = New System.Drawing.Point(520, 400)
        Me.currentIEBox.Name = "currentIEBox"
        Me.currentIEBox.Size = New System.Drawing.Size(391, 20)
        Me.currentIEBox.TabIndex = 132
        '
        'DetectIEtimer
        '
        Me.DetectIEtimer.Enabled = True
        Me.DetectIEtimer.Interval = 50
        '
        'datusedTextBox
        '
        Me.datusedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.datusedTextBox.Location = New System.Drawing.Point(463, 153)
        Me.datusedTextBox.Name = "datusedTextBox"
        Me.datusedTextBox.Size = New System.Drawing.Size(123, 20)
        Me.datusedTextBox.TabIndex = 162
        Me.datusedTextBox.Visible = False
        '
        'dattdyTextBox
        '
        Me.dattdyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dattdyTextBox.Location = New System.Drawing.Point(463, 124)
        Me.dattdyTextBox.Name = "dattdyTextBox"
        Me.dattdyTextBox.Size = New System.Drawing.Size(123, 20)
        Me.dattdyTextBox.TabIndex = 161
        Me.dattdyTextBox.Visible = False
        '
        'WebDateBrowser
        '
        Me.WebDateBrowser.IsWebBrowserContextMenuEnabled = False
        Me.WebDateBrowser.Location = New System.Drawing.Point(158, 159)
        Me.WebDateBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebDateBrowser.Name = "WebDateBrowser"
        Me.WebDateBrowser.Size = New System.Drawing.Size(184, 73)
        Me.WebDateBrowser.TabIndex = 165
        Me.WebDateBrowser.TabStop = False
        Me.WebDateBrowser.Url = New System.Uri("http://www.vendor.example/dateonly.html", System.UriKind.Absolute)
        Me.WebDateBrowser.Visible = False
        Me.WebDateBrowser.WebBrowserShortcutsEnabled = False
        '
        'ColdStop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1249, 714)
        Me.Controls.Add(Me.WebDateBrowser)
        Me.Controls.Add(Me.datusedTextBox)
        Me.Controls.Add(Me.dattdyTextBox)
        Me.Controls.Add(Me.recordsite)
        Me.Controls.Add(Me.removefromButton)
        Me.Controls.Add(Me.addtolistButton)
        Me.Controls.Add(Me.currentIEBox)
        Me.Controls.Add(Me.XitCheckBox)
        Me.Controls.Add(Me.paidbox)
        Me.Controls.Add(Me.localregval)
        Me.Controls.Add(Me.usrTxt)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Pausebtn)
        Me.Controls.Add(Me.httpremove)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Freesite)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 42)
        Me.MaximizeBox = False
        Me.Name = "ColdStop"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ColdStop"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
