<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInteractions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInteractions))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rad_lowpanel = New System.Windows.Forms.RadioButton()
        Me.rad_toppanel = New System.Windows.Forms.RadioButton()
        Me.lst_predator = New System.Windows.Forms.ComboBox()
        Me.lst_prey = New System.Windows.Forms.ComboBox()
        Me.txt_strength = New System.Windows.Forms.TextBox()
        Me.txt_top_panel = New System.Windows.Forms.TextBox()
        Me.txt_low_panel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmd_input = New System.Windows.Forms.Button()
        Me.cmd_ok = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.men_clear_top = New System.Windows.Forms.ToolStripMenuItem()
        Me.men_clear_low = New System.Windows.Forms.ToolStripMenuItem()
        Me.men_clear_all = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmd_clear = New System.Windows.Forms.Button()
        Me.cmd_import_top = New System.Windows.Forms.Button()
        Me.cmd_import_low = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rad_CascadeTop = New System.Windows.Forms.RadioButton()
        Me.rad_UpwardsTop = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rad_CascadeBottom = New System.Windows.Forms.RadioButton()
        Me.rad_UpwardsBottom = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rad_lowpanel)
        Me.GroupBox1.Controls.Add(Me.rad_toppanel)
        Me.GroupBox1.Location = New System.Drawing.Point(318, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(191, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "active interactions"
        '
        'rad_lowpanel
        '
        Me.rad_lowpanel.AutoSize = True
        Me.rad_lowpanel.Checked = True
        Me.rad_lowpanel.Location = New System.Drawing.Point(97, 19)
        Me.rad_lowpanel.Name = "rad_lowpanel"
        Me.rad_lowpanel.Size = New System.Drawing.Size(86, 17)
        Me.rad_lowpanel.TabIndex = 1
        Me.rad_lowpanel.TabStop = True
        Me.rad_lowpanel.Text = "bottom panel"
        Me.rad_lowpanel.UseVisualStyleBackColor = True
        '
        'rad_toppanel
        '
        Me.rad_toppanel.AutoSize = True
        Me.rad_toppanel.Location = New System.Drawing.Point(22, 19)
        Me.rad_toppanel.Name = "rad_toppanel"
        Me.rad_toppanel.Size = New System.Drawing.Size(69, 17)
        Me.rad_toppanel.TabIndex = 0
        Me.rad_toppanel.Text = "top panel"
        Me.rad_toppanel.UseVisualStyleBackColor = True
        '
        'lst_predator
        '
        Me.lst_predator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_predator.FormattingEnabled = True
        Me.lst_predator.Location = New System.Drawing.Point(10, 148)
        Me.lst_predator.Name = "lst_predator"
        Me.lst_predator.Size = New System.Drawing.Size(217, 21)
        Me.lst_predator.TabIndex = 1
        '
        'lst_prey
        '
        Me.lst_prey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_prey.FormattingEnabled = True
        Me.lst_prey.Location = New System.Drawing.Point(233, 148)
        Me.lst_prey.Name = "lst_prey"
        Me.lst_prey.Size = New System.Drawing.Size(217, 21)
        Me.lst_prey.TabIndex = 2
        '
        'txt_strength
        '
        Me.txt_strength.Location = New System.Drawing.Point(456, 149)
        Me.txt_strength.Name = "txt_strength"
        Me.txt_strength.Size = New System.Drawing.Size(129, 20)
        Me.txt_strength.TabIndex = 3
        Me.txt_strength.Text = "0"
        Me.txt_strength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_top_panel
        '
        Me.txt_top_panel.Location = New System.Drawing.Point(10, 228)
        Me.txt_top_panel.Multiline = True
        Me.txt_top_panel.Name = "txt_top_panel"
        Me.txt_top_panel.ReadOnly = True
        Me.txt_top_panel.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_top_panel.Size = New System.Drawing.Size(312, 335)
        Me.txt_top_panel.TabIndex = 4
        Me.txt_top_panel.WordWrap = False
        '
        'txt_low_panel
        '
        Me.txt_low_panel.Location = New System.Drawing.Point(327, 228)
        Me.txt_low_panel.Multiline = True
        Me.txt_low_panel.Name = "txt_low_panel"
        Me.txt_low_panel.ReadOnly = True
        Me.txt_low_panel.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_low_panel.Size = New System.Drawing.Size(312, 335)
        Me.txt_low_panel.TabIndex = 5
        Me.txt_low_panel.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 210)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "top panel interactions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(333, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "bottom panel interactions"
        '
        'cmd_input
        '
        Me.cmd_input.Location = New System.Drawing.Point(606, 148)
        Me.cmd_input.Name = "cmd_input"
        Me.cmd_input.Size = New System.Drawing.Size(75, 23)
        Me.cmd_input.TabIndex = 10
        Me.cmd_input.Text = "apply"
        Me.cmd_input.UseVisualStyleBackColor = True
        '
        'cmd_ok
        '
        Me.cmd_ok.Location = New System.Drawing.Point(606, 62)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(75, 23)
        Me.cmd_ok.TabIndex = 11
        Me.cmd_ok.Text = "OK"
        Me.cmd_ok.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(471, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "interaction strength (%)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(693, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.men_clear_top, Me.men_clear_low, Me.men_clear_all})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClearToolStripMenuItem.Text = "clear"
        '
        'men_clear_top
        '
        Me.men_clear_top.Name = "men_clear_top"
        Me.men_clear_top.Size = New System.Drawing.Size(152, 22)
        Me.men_clear_top.Text = "Top panel"
        '
        'men_clear_low
        '
        Me.men_clear_low.Name = "men_clear_low"
        Me.men_clear_low.Size = New System.Drawing.Size(152, 22)
        Me.men_clear_low.Text = "Bottom panel"
        '
        'men_clear_all
        '
        Me.men_clear_all.Name = "men_clear_all"
        Me.men_clear_all.Size = New System.Drawing.Size(152, 22)
        Me.men_clear_all.Text = "All panels"
        '
        'cmd_clear
        '
        Me.cmd_clear.Location = New System.Drawing.Point(606, 119)
        Me.cmd_clear.Name = "cmd_clear"
        Me.cmd_clear.Size = New System.Drawing.Size(75, 23)
        Me.cmd_clear.TabIndex = 18
        Me.cmd_clear.Text = "clear all"
        Me.cmd_clear.UseVisualStyleBackColor = True
        '
        'cmd_import_top
        '
        Me.cmd_import_top.Enabled = False
        Me.cmd_import_top.Location = New System.Drawing.Point(224, 199)
        Me.cmd_import_top.Name = "cmd_import_top"
        Me.cmd_import_top.Size = New System.Drawing.Size(75, 23)
        Me.cmd_import_top.TabIndex = 19
        Me.cmd_import_top.Text = "import"
        Me.ToolTip1.SetToolTip(Me.cmd_import_top, "imports a .csv file containing interaction strength:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M x N matrix without h" & _
                "eaders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M consumers (rows) and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N food sources (columns)" & _
                "")
        Me.cmd_import_top.UseVisualStyleBackColor = True
        '
        'cmd_import_low
        '
        Me.cmd_import_low.Enabled = False
        Me.cmd_import_low.Location = New System.Drawing.Point(544, 199)
        Me.cmd_import_low.Name = "cmd_import_low"
        Me.cmd_import_low.Size = New System.Drawing.Size(75, 23)
        Me.cmd_import_low.TabIndex = 20
        Me.cmd_import_low.Text = "import"
        Me.ToolTip1.SetToolTip(Me.cmd_import_low, "imports a .csv file containing interaction strength:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M x N matrix without h" & _
                "eaders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M consumers (rows) and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N food sources (columns)" & _
                "")
        Me.cmd_import_low.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rad_CascadeTop)
        Me.GroupBox4.Controls.Add(Me.rad_UpwardsTop)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 49)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(119, 71)
        Me.GroupBox4.TabIndex = 214
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "top panel"
        '
        'rad_CascadeTop
        '
        Me.rad_CascadeTop.AutoSize = True
        Me.rad_CascadeTop.Checked = True
        Me.rad_CascadeTop.Location = New System.Drawing.Point(30, 17)
        Me.rad_CascadeTop.Name = "rad_CascadeTop"
        Me.rad_CascadeTop.Size = New System.Drawing.Size(69, 17)
        Me.rad_CascadeTop.TabIndex = 1
        Me.rad_CascadeTop.TabStop = True
        Me.rad_CascadeTop.Text = "top-down"
        Me.rad_CascadeTop.UseVisualStyleBackColor = True
        '
        'rad_UpwardsTop
        '
        Me.rad_UpwardsTop.AutoSize = True
        Me.rad_UpwardsTop.Location = New System.Drawing.Point(30, 40)
        Me.rad_UpwardsTop.Name = "rad_UpwardsTop"
        Me.rad_UpwardsTop.Size = New System.Drawing.Size(72, 17)
        Me.rad_UpwardsTop.TabIndex = 0
        Me.rad_UpwardsTop.Text = "bottom-up"
        Me.rad_UpwardsTop.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "Direction of Links"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rad_CascadeBottom)
        Me.GroupBox3.Controls.Add(Me.rad_UpwardsBottom)
        Me.GroupBox3.Location = New System.Drawing.Point(136, 49)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(119, 71)
        Me.GroupBox3.TabIndex = 213
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "bottom panel"
        '
        'rad_CascadeBottom
        '
        Me.rad_CascadeBottom.AutoSize = True
        Me.rad_CascadeBottom.Checked = True
        Me.rad_CascadeBottom.Location = New System.Drawing.Point(30, 17)
        Me.rad_CascadeBottom.Name = "rad_CascadeBottom"
        Me.rad_CascadeBottom.Size = New System.Drawing.Size(69, 17)
        Me.rad_CascadeBottom.TabIndex = 1
        Me.rad_CascadeBottom.TabStop = True
        Me.rad_CascadeBottom.Text = "top-down"
        Me.rad_CascadeBottom.UseVisualStyleBackColor = True
        '
        'rad_UpwardsBottom
        '
        Me.rad_UpwardsBottom.AutoSize = True
        Me.rad_UpwardsBottom.Location = New System.Drawing.Point(30, 40)
        Me.rad_UpwardsBottom.Name = "rad_UpwardsBottom"
        Me.rad_UpwardsBottom.Size = New System.Drawing.Size(72, 17)
        Me.rad_UpwardsBottom.TabIndex = 0
        Me.rad_UpwardsBottom.Text = "bottom-up"
        Me.rad_UpwardsBottom.UseVisualStyleBackColor = True
        '
        'FrmInteractions
        '
        Me.AcceptButton = Me.cmd_input
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(693, 598)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmd_import_low)
        Me.Controls.Add(Me.cmd_import_top)
        Me.Controls.Add(Me.cmd_clear)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmd_ok)
        Me.Controls.Add(Me.cmd_input)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_low_panel)
        Me.Controls.Add(Me.txt_top_panel)
        Me.Controls.Add(Me.txt_strength)
        Me.Controls.Add(Me.lst_prey)
        Me.Controls.Add(Me.lst_predator)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmInteractions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interactions"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_lowpanel As System.Windows.Forms.RadioButton
    Friend WithEvents rad_toppanel As System.Windows.Forms.RadioButton
    Friend WithEvents lst_predator As System.Windows.Forms.ComboBox
    Friend WithEvents lst_prey As System.Windows.Forms.ComboBox
    Friend WithEvents txt_strength As System.Windows.Forms.TextBox
    Friend WithEvents txt_top_panel As System.Windows.Forms.TextBox
    Friend WithEvents txt_low_panel As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmd_input As System.Windows.Forms.Button
    Friend WithEvents cmd_ok As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_clear_top As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_clear_low As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_clear_all As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_clear As System.Windows.Forms.Button
    Friend WithEvents cmd_import_top As System.Windows.Forms.Button
    Friend WithEvents cmd_import_low As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_CascadeTop As System.Windows.Forms.RadioButton
    Friend WithEvents rad_UpwardsTop As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_CascadeBottom As System.Windows.Forms.RadioButton
    Friend WithEvents rad_UpwardsBottom As System.Windows.Forms.RadioButton
End Class
