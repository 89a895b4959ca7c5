<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Qhelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Qhelp))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'Qhelp
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Text = "Quick Help"
        Me.ClientSize = New System.Drawing.Size(707, 488)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Qhelp"
        '
        'Text1
        '
        Me.Text1.AutoSize = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.Size = New System.Drawing.Size(657, 377)
        Me.Text1.Location = New System.Drawing.Point(32, 56)
        Me.Text1.Multiline = True
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text1.TabIndex = 0
        Me.Text1.Text = vbCrLf & _
            "                                                                       ColdStop Quick Help" & vbCrLf & _
            vbCrLf & _
            vbCrLf & _
            vbCrLf & _
            "       Continue: Start program, starts main program enabling protection for Microsoft  Internet Explorer" & vbCrLf & _
            "       Popup ads and popup active server pages are disabled from view.Program icon is shown in tray." & vbCrLf & _
            "       Full protection from popup ads and asps is now enabled." & vbCrLf & _
            "          " & vbCrLf & _
            "        Pause:When enabled will read resume, Coldstop is running but no protection" & vbCrLf & _
            "        from popups at this time enabling view of popups you want to see or for local page " & vbCrLf & _
            "        migration.To end pause click resume." & vbCrLf & _
            vbCrLf & _
            "        Resume: Ends pause cycle for ColdStop protection from popups enabled" & vbCrLf & _
            "       " & vbCrLf & _
            "        Stop: Ends Program " & vbCrLf & _
            "                                " & vbCrLf & _
            "        Holding shift down will also pause the program just while you hold down shift." & vbCrLf & _
            "                                             " & vbCrLf & _
            "                Select Sound Options: choose from list of 10 different " & vbCrLf & _
            "                cool sound effects to play when popup kill occurs." & vbCrLf
        Me.Text1.AcceptsReturn = True
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.CausesValidation = True
        Me.Text1.Enabled = True
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.HideSelection = True
        Me.Text1.ReadOnly = False
        Me.Text1.MaxLength = 0
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.TabStop = True
        Me.Text1.Visible = True
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text1.Name = "Text1"
        Me.Controls.Add(Me.Text1)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
