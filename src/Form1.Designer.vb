<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.indicator1 = New System.Windows.Forms.ProgressBar()
        Me.v1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bar2 = New System.Windows.Forms.ProgressBar()
        Me.bar1 = New System.Windows.Forms.ProgressBar()
        Me.l2 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowOnTopOfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutPCMeterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.indicator2 = New System.Windows.Forms.ProgressBar()
        Me.v2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bar4 = New System.Windows.Forms.ProgressBar()
        Me.bar3 = New System.Windows.Forms.ProgressBar()
        Me.l4 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.t = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b4 = New System.Windows.Forms.Button()
        Me.b3 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.b1 = New System.Windows.Forms.Button()
        Me.con = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.iden = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.mode = New System.Windows.Forms.TextBox()
        Me.x = New System.Windows.Forms.TextBox()
        Me.y = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox1.Controls.Add(Me.indicator1)
        Me.GroupBox1.Controls.Add(Me.v1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.bar2)
        Me.GroupBox1.Controls.Add(Me.bar1)
        Me.GroupBox1.Controls.Add(Me.l2)
        Me.GroupBox1.Controls.Add(Me.l1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'indicator1
        '
        Me.indicator1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.indicator1.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.indicator1, "indicator1")
        Me.indicator1.Maximum = 2147399999
        Me.indicator1.Name = "indicator1"
        Me.indicator1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'v1
        '
        resources.ApplyResources(Me.v1, "v1")
        Me.v1.ForeColor = System.Drawing.Color.Blue
        Me.v1.Name = "v1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'bar2
        '
        Me.bar2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bar2.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        resources.ApplyResources(Me.bar2, "bar2")
        Me.bar2.Maximum = 2147399999
        Me.bar2.Name = "bar2"
        Me.bar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'bar1
        '
        Me.bar1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bar1.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        resources.ApplyResources(Me.bar1, "bar1")
        Me.bar1.Maximum = 2147399999
        Me.bar1.Name = "bar1"
        Me.bar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'l2
        '
        resources.ApplyResources(Me.l2, "l2")
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Name = "l2"
        '
        'l1
        '
        resources.ApplyResources(Me.l1, "l1")
        Me.l1.ForeColor = System.Drawing.Color.Black
        Me.l1.Name = "l1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Name = "Label9"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowOnTopOfToolStripMenuItem, Me.ToolStripSeparator3, Me.ResumeToolStripMenuItem, Me.PauseToolStripMenuItem, Me.ToolStripSeparator2, Me.ShowToolStripMenuItem, Me.HToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutPCMeterToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'ShowOnTopOfToolStripMenuItem
        '
        Me.ShowOnTopOfToolStripMenuItem.CheckOnClick = True
        Me.ShowOnTopOfToolStripMenuItem.Name = "ShowOnTopOfToolStripMenuItem"
        resources.ApplyResources(Me.ShowOnTopOfToolStripMenuItem, "ShowOnTopOfToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ResumeToolStripMenuItem
        '
        Me.ResumeToolStripMenuItem.Name = "ResumeToolStripMenuItem"
        resources.ApplyResources(Me.ResumeToolStripMenuItem, "ResumeToolStripMenuItem")
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        resources.ApplyResources(Me.PauseToolStripMenuItem, "PauseToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ShowToolStripMenuItem
        '
        resources.ApplyResources(Me.ShowToolStripMenuItem, "ShowToolStripMenuItem")
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        '
        'HToolStripMenuItem
        '
        Me.HToolStripMenuItem.Name = "HToolStripMenuItem"
        resources.ApplyResources(Me.HToolStripMenuItem, "HToolStripMenuItem")
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        resources.ApplyResources(Me.CloseToolStripMenuItem, "CloseToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'AboutPCMeterToolStripMenuItem
        '
        resources.ApplyResources(Me.AboutPCMeterToolStripMenuItem, "AboutPCMeterToolStripMenuItem")
        Me.AboutPCMeterToolStripMenuItem.Name = "AboutPCMeterToolStripMenuItem"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Controls.Add(Me.indicator2)
        Me.GroupBox2.Controls.Add(Me.v2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.bar4)
        Me.GroupBox2.Controls.Add(Me.bar3)
        Me.GroupBox2.Controls.Add(Me.l4)
        Me.GroupBox2.Controls.Add(Me.l3)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'indicator2
        '
        Me.indicator2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.indicator2.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.indicator2, "indicator2")
        Me.indicator2.Maximum = 2147399999
        Me.indicator2.Name = "indicator2"
        Me.indicator2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'v2
        '
        resources.ApplyResources(Me.v2, "v2")
        Me.v2.ForeColor = System.Drawing.Color.Blue
        Me.v2.Name = "v2"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'bar4
        '
        Me.bar4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bar4.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        resources.ApplyResources(Me.bar4, "bar4")
        Me.bar4.Maximum = 2147399999
        Me.bar4.Name = "bar4"
        Me.bar4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'bar3
        '
        Me.bar3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bar3.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        resources.ApplyResources(Me.bar3, "bar3")
        Me.bar3.Maximum = 2147399999
        Me.bar3.Name = "bar3"
        Me.bar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'l4
        '
        resources.ApplyResources(Me.l4, "l4")
        Me.l4.ForeColor = System.Drawing.Color.Black
        Me.l4.Name = "l4"
        '
        'l3
        '
        resources.ApplyResources(Me.l3, "l3")
        Me.l3.ForeColor = System.Drawing.Color.Black
        Me.l3.Name = "l3"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Name = "Label7"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'AltToolStripMenuItem
        '
        Me.AltToolStripMenuItem.Name = "AltToolStripMenuItem"
        resources.ApplyResources(Me.AltToolStripMenuItem, "AltToolStripMenuItem")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.t)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.b5)
        Me.Panel1.Controls.Add(Me.b4)
        Me.Panel1.Controls.Add(Me.b3)
        Me.Panel1.Controls.Add(Me.b2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.b1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        't
        '
        resources.ApplyResources(Me.t, "t")
        Me.t.FormattingEnabled = True
        Me.t.Name = "t"
        Me.t.Sorted = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'b5
        '
        resources.ApplyResources(Me.b5, "b5")
        Me.b5.Name = "b5"
        Me.b5.UseVisualStyleBackColor = True
        '
        'b4
        '
        resources.ApplyResources(Me.b4, "b4")
        Me.b4.Name = "b4"
        Me.b4.UseVisualStyleBackColor = True
        '
        'b3
        '
        resources.ApplyResources(Me.b3, "b3")
        Me.b3.Name = "b3"
        Me.b3.UseVisualStyleBackColor = True
        '
        'b2
        '
        resources.ApplyResources(Me.b2, "b2")
        Me.b2.Name = "b2"
        Me.b2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'b1
        '
        resources.ApplyResources(Me.b1, "b1")
        Me.b1.Name = "b1"
        Me.b1.UseVisualStyleBackColor = True
        '
        'con
        '
        resources.ApplyResources(Me.con, "con")
        Me.con.Name = "con"
        Me.con.ReadOnly = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'Timer3
        '
        Me.Timer3.Interval = 10
        '
        'iden
        '
        resources.ApplyResources(Me.iden, "iden")
        Me.iden.Name = "iden"
        Me.iden.ReadOnly = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'mode
        '
        resources.ApplyResources(Me.mode, "mode")
        Me.mode.Name = "mode"
        Me.mode.ReadOnly = True
        '
        'x
        '
        resources.ApplyResources(Me.x, "x")
        Me.x.Name = "x"
        Me.x.ReadOnly = True
        '
        'y
        '
        resources.ApplyResources(Me.y, "y")
        Me.y.Name = "y"
        Me.y.ReadOnly = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = My.Resources.down12
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ControlBox = False
        Me.Controls.Add(Me.y)
        Me.Controls.Add(Me.mode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.iden)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.x)
        Me.Controls.Add(Me.con)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents bar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents v1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents v2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents bar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents l4 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents indicator1 As System.Windows.Forms.ProgressBar
    Friend WithEvents indicator2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AboutPCMeterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowOnTopOfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents con As System.Windows.Forms.TextBox
    Friend WithEvents iden As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents mode As System.Windows.Forms.TextBox
    Friend WithEvents x As System.Windows.Forms.TextBox
    Friend WithEvents y As System.Windows.Forms.TextBox
End Class
