<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.chk_legend_preylow = New System.Windows.Forms.CheckBox()
        Me.txt_head_preylow = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_head_pred = New System.Windows.Forms.TextBox()
        Me.chk_legend_pred = New System.Windows.Forms.CheckBox()
        Me.chk_legend_preytop = New System.Windows.Forms.CheckBox()
        Me.txt_head_preytop = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.rad_CascadeBottom = New System.Windows.Forms.RadioButton()
        Me.rad_UpwardsBottom = New System.Windows.Forms.RadioButton()
        Me.grbx_top = New System.Windows.Forms.GroupBox()
        Me.rad_CascadeTop = New System.Windows.Forms.RadioButton()
        Me.rad_UpwardsTop = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rad_Legend2 = New System.Windows.Forms.RadioButton()
        Me.rad_Legend1 = New System.Windows.Forms.RadioButton()
        Me.chk_NopreyMid = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lst_hach = New System.Windows.Forms.ComboBox()
        Me.cmd_scaleColor = New System.Windows.Forms.Button()
        Me.chk_nopreylow = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_scale_preylow = New System.Windows.Forms.TextBox()
        Me.txt_percent_preylow = New System.Windows.Forms.TextBox()
        Me.txt_preylow_sum = New System.Windows.Forms.TextBox()
        Me.txt_scale_preytop = New System.Windows.Forms.TextBox()
        Me.txt_scale_pred = New System.Windows.Forms.TextBox()
        Me.chk_nopreytop = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_percent_preytop = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_preytop_sum = New System.Windows.Forms.TextBox()
        Me.txt_percent_pred = New System.Windows.Forms.TextBox()
        Me.txt_pred_sum = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rad_3lev = New System.Windows.Forms.RadioButton()
        Me.rad_2lev = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rad_bar = New System.Windows.Forms.RadioButton()
        Me.rad_triangle = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chk_scale = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmd_apply = New System.Windows.Forms.Button()
        Me.cmd_ok = New System.Windows.Forms.Button()
        Me.cmd_exit = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grbx_top.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_legend_preylow
        '
        Me.chk_legend_preylow.AutoSize = True
        Me.chk_legend_preylow.Checked = True
        Me.chk_legend_preylow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_legend_preylow.Location = New System.Drawing.Point(34, 90)
        Me.chk_legend_preylow.Name = "chk_legend_preylow"
        Me.chk_legend_preylow.Size = New System.Drawing.Size(122, 17)
        Me.chk_legend_preylow.TabIndex = 210
        Me.chk_legend_preylow.TabStop = False
        Me.chk_legend_preylow.Text = "Legend bottom level"
        Me.chk_legend_preylow.UseVisualStyleBackColor = True
        '
        'txt_head_preylow
        '
        Me.txt_head_preylow.Location = New System.Drawing.Point(156, 88)
        Me.txt_head_preylow.Name = "txt_head_preylow"
        Me.txt_head_preylow.Size = New System.Drawing.Size(129, 20)
        Me.txt_head_preylow.TabIndex = 207
        Me.txt_head_preylow.Text = "Bottom species"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "Legend"
        '
        'txt_head_pred
        '
        Me.txt_head_pred.Location = New System.Drawing.Point(156, 62)
        Me.txt_head_pred.Name = "txt_head_pred"
        Me.txt_head_pred.Size = New System.Drawing.Size(129, 20)
        Me.txt_head_pred.TabIndex = 206
        Me.txt_head_pred.Text = "Mid species"
        '
        'chk_legend_pred
        '
        Me.chk_legend_pred.AutoSize = True
        Me.chk_legend_pred.Checked = True
        Me.chk_legend_pred.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_legend_pred.Location = New System.Drawing.Point(34, 64)
        Me.chk_legend_pred.Name = "chk_legend_pred"
        Me.chk_legend_pred.Size = New System.Drawing.Size(106, 17)
        Me.chk_legend_pred.TabIndex = 204
        Me.chk_legend_pred.TabStop = False
        Me.chk_legend_pred.Text = "Legend mid level"
        Me.chk_legend_pred.UseVisualStyleBackColor = True
        '
        'chk_legend_preytop
        '
        Me.chk_legend_preytop.AutoSize = True
        Me.chk_legend_preytop.Checked = True
        Me.chk_legend_preytop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_legend_preytop.Location = New System.Drawing.Point(34, 38)
        Me.chk_legend_preytop.Name = "chk_legend_preytop"
        Me.chk_legend_preytop.Size = New System.Drawing.Size(105, 17)
        Me.chk_legend_preytop.TabIndex = 209
        Me.chk_legend_preytop.TabStop = False
        Me.chk_legend_preytop.Text = "Legend top level"
        Me.chk_legend_preytop.UseVisualStyleBackColor = True
        '
        'txt_head_preytop
        '
        Me.txt_head_preytop.Location = New System.Drawing.Point(156, 36)
        Me.txt_head_preytop.Name = "txt_head_preytop"
        Me.txt_head_preytop.Size = New System.Drawing.Size(129, 20)
        Me.txt_head_preytop.TabIndex = 205
        Me.txt_head_preytop.Text = "Top species"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.rad_CascadeBottom)
        Me.GroupBox3.Controls.Add(Me.rad_UpwardsBottom)
        Me.GroupBox3.Location = New System.Drawing.Point(172, 38)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(115, 81)
        Me.GroupBox3.TabIndex = 213
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "bottom panel"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Location = New System.Drawing.Point(123, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(119, 81)
        Me.GroupBox4.TabIndex = 214
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "bottom panel"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(30, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(69, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "top-down"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(30, 52)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "bottom-up"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'rad_CascadeBottom
        '
        Me.rad_CascadeBottom.AutoSize = True
        Me.rad_CascadeBottom.Checked = True
        Me.rad_CascadeBottom.Location = New System.Drawing.Point(30, 29)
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
        Me.rad_UpwardsBottom.Location = New System.Drawing.Point(30, 52)
        Me.rad_UpwardsBottom.Name = "rad_UpwardsBottom"
        Me.rad_UpwardsBottom.Size = New System.Drawing.Size(72, 17)
        Me.rad_UpwardsBottom.TabIndex = 0
        Me.rad_UpwardsBottom.Text = "bottom-up"
        Me.rad_UpwardsBottom.UseVisualStyleBackColor = True
        '
        'grbx_top
        '
        Me.grbx_top.Controls.Add(Me.rad_CascadeTop)
        Me.grbx_top.Controls.Add(Me.rad_UpwardsTop)
        Me.grbx_top.Location = New System.Drawing.Point(30, 38)
        Me.grbx_top.Name = "grbx_top"
        Me.grbx_top.Size = New System.Drawing.Size(115, 81)
        Me.grbx_top.TabIndex = 214
        Me.grbx_top.TabStop = False
        Me.grbx_top.Text = "top panel"
        '
        'rad_CascadeTop
        '
        Me.rad_CascadeTop.AutoSize = True
        Me.rad_CascadeTop.Checked = True
        Me.rad_CascadeTop.Location = New System.Drawing.Point(30, 29)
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
        Me.rad_UpwardsTop.Location = New System.Drawing.Point(30, 52)
        Me.rad_UpwardsTop.Name = "rad_UpwardsTop"
        Me.rad_UpwardsTop.Size = New System.Drawing.Size(72, 17)
        Me.rad_UpwardsTop.TabIndex = 0
        Me.rad_UpwardsTop.Text = "bottom-up"
        Me.rad_UpwardsTop.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.rad_Legend2)
        Me.GroupBox5.Controls.Add(Me.rad_Legend1)
        Me.GroupBox5.Location = New System.Drawing.Point(301, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(62, 106)
        Me.GroupBox5.TabIndex = 215
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Order"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(45, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(45, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "1"
        '
        'rad_Legend2
        '
        Me.rad_Legend2.AutoSize = True
        Me.rad_Legend2.Location = New System.Drawing.Point(44, 19)
        Me.rad_Legend2.Name = "rad_Legend2"
        Me.rad_Legend2.Size = New System.Drawing.Size(14, 13)
        Me.rad_Legend2.TabIndex = 1
        Me.rad_Legend2.UseVisualStyleBackColor = True
        '
        'rad_Legend1
        '
        Me.rad_Legend1.AutoSize = True
        Me.rad_Legend1.Checked = True
        Me.rad_Legend1.Location = New System.Drawing.Point(16, 19)
        Me.rad_Legend1.Name = "rad_Legend1"
        Me.rad_Legend1.Size = New System.Drawing.Size(14, 13)
        Me.rad_Legend1.TabIndex = 0
        Me.rad_Legend1.TabStop = True
        Me.rad_Legend1.UseVisualStyleBackColor = True
        '
        'chk_NopreyMid
        '
        Me.chk_NopreyMid.AutoSize = True
        Me.chk_NopreyMid.Location = New System.Drawing.Point(475, 90)
        Me.chk_NopreyMid.Name = "chk_NopreyMid"
        Me.chk_NopreyMid.Size = New System.Drawing.Size(114, 17)
        Me.chk_NopreyMid.TabIndex = 242
        Me.chk_NopreyMid.TabStop = False
        Me.chk_NopreyMid.Text = "no abundance mid"
        Me.chk_NopreyMid.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(305, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 240
        Me.Label16.Text = "pattern"
        '
        'lst_hach
        '
        Me.lst_hach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_hach.FormattingEnabled = True
        Me.lst_hach.Items.AddRange(New Object() {"none", "horizontal", "vertical", "cross", "diagonal down", "diagonal up", "diagonal cross", "dotted"})
        Me.lst_hach.Location = New System.Drawing.Point(305, 107)
        Me.lst_hach.Name = "lst_hach"
        Me.lst_hach.Size = New System.Drawing.Size(107, 21)
        Me.lst_hach.TabIndex = 239
        '
        'cmd_scaleColor
        '
        Me.cmd_scaleColor.Location = New System.Drawing.Point(305, 56)
        Me.cmd_scaleColor.Name = "cmd_scaleColor"
        Me.cmd_scaleColor.Size = New System.Drawing.Size(75, 23)
        Me.cmd_scaleColor.TabIndex = 238
        Me.cmd_scaleColor.Text = "color"
        Me.cmd_scaleColor.UseVisualStyleBackColor = True
        '
        'chk_nopreylow
        '
        Me.chk_nopreylow.AutoSize = True
        Me.chk_nopreylow.Location = New System.Drawing.Point(475, 113)
        Me.chk_nopreylow.Name = "chk_nopreylow"
        Me.chk_nopreylow.Size = New System.Drawing.Size(130, 17)
        Me.chk_nopreylow.TabIndex = 237
        Me.chk_nopreylow.TabStop = False
        Me.chk_nopreylow.Text = "no abundance bottom"
        Me.chk_nopreylow.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(218, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 236
        Me.Label14.Text = "Bottom"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(87, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "Top"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(149, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 234
        Me.Label12.Text = "Middle"
        '
        'txt_scale_preylow
        '
        Me.txt_scale_preylow.Location = New System.Drawing.Point(211, 59)
        Me.txt_scale_preylow.Name = "txt_scale_preylow"
        Me.txt_scale_preylow.Size = New System.Drawing.Size(60, 20)
        Me.txt_scale_preylow.TabIndex = 233
        Me.txt_scale_preylow.Text = "0"
        Me.txt_scale_preylow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_percent_preylow
        '
        Me.txt_percent_preylow.Location = New System.Drawing.Point(211, 111)
        Me.txt_percent_preylow.Name = "txt_percent_preylow"
        Me.txt_percent_preylow.ReadOnly = True
        Me.txt_percent_preylow.Size = New System.Drawing.Size(60, 20)
        Me.txt_percent_preylow.TabIndex = 232
        Me.txt_percent_preylow.TabStop = False
        Me.txt_percent_preylow.Text = "0"
        Me.txt_percent_preylow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_preylow_sum
        '
        Me.txt_preylow_sum.Location = New System.Drawing.Point(211, 86)
        Me.txt_preylow_sum.Name = "txt_preylow_sum"
        Me.txt_preylow_sum.ReadOnly = True
        Me.txt_preylow_sum.Size = New System.Drawing.Size(60, 20)
        Me.txt_preylow_sum.TabIndex = 231
        Me.txt_preylow_sum.TabStop = False
        Me.txt_preylow_sum.Text = "0"
        Me.txt_preylow_sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_scale_preytop
        '
        Me.txt_scale_preytop.Location = New System.Drawing.Point(71, 59)
        Me.txt_scale_preytop.Name = "txt_scale_preytop"
        Me.txt_scale_preytop.Size = New System.Drawing.Size(60, 20)
        Me.txt_scale_preytop.TabIndex = 230
        Me.txt_scale_preytop.Text = "0"
        Me.txt_scale_preytop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_scale_pred
        '
        Me.txt_scale_pred.Location = New System.Drawing.Point(141, 59)
        Me.txt_scale_pred.Name = "txt_scale_pred"
        Me.txt_scale_pred.Size = New System.Drawing.Size(60, 20)
        Me.txt_scale_pred.TabIndex = 229
        Me.txt_scale_pred.Text = "0"
        Me.txt_scale_pred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk_nopreytop
        '
        Me.chk_nopreytop.AutoSize = True
        Me.chk_nopreytop.Location = New System.Drawing.Point(475, 67)
        Me.chk_nopreytop.Name = "chk_nopreytop"
        Me.chk_nopreytop.Size = New System.Drawing.Size(113, 17)
        Me.chk_nopreytop.TabIndex = 220
        Me.chk_nopreytop.TabStop = False
        Me.chk_nopreytop.Text = "no abundance top"
        Me.chk_nopreytop.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 228
        Me.Label5.Text = "5% of sum"
        '
        'txt_percent_preytop
        '
        Me.txt_percent_preytop.Location = New System.Drawing.Point(71, 111)
        Me.txt_percent_preytop.Name = "txt_percent_preytop"
        Me.txt_percent_preytop.ReadOnly = True
        Me.txt_percent_preytop.Size = New System.Drawing.Size(60, 20)
        Me.txt_percent_preytop.TabIndex = 227
        Me.txt_percent_preytop.TabStop = False
        Me.txt_percent_preytop.Text = "0"
        Me.txt_percent_preytop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 226
        Me.Label7.Text = "Sum"
        '
        'txt_preytop_sum
        '
        Me.txt_preytop_sum.Location = New System.Drawing.Point(71, 86)
        Me.txt_preytop_sum.Name = "txt_preytop_sum"
        Me.txt_preytop_sum.ReadOnly = True
        Me.txt_preytop_sum.Size = New System.Drawing.Size(60, 20)
        Me.txt_preytop_sum.TabIndex = 225
        Me.txt_preytop_sum.TabStop = False
        Me.txt_preytop_sum.Text = "0"
        Me.txt_preytop_sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_percent_pred
        '
        Me.txt_percent_pred.Location = New System.Drawing.Point(141, 111)
        Me.txt_percent_pred.Name = "txt_percent_pred"
        Me.txt_percent_pred.ReadOnly = True
        Me.txt_percent_pred.Size = New System.Drawing.Size(60, 20)
        Me.txt_percent_pred.TabIndex = 224
        Me.txt_percent_pred.TabStop = False
        Me.txt_percent_pred.Text = "0"
        Me.txt_percent_pred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_pred_sum
        '
        Me.txt_pred_sum.Location = New System.Drawing.Point(141, 86)
        Me.txt_pred_sum.Name = "txt_pred_sum"
        Me.txt_pred_sum.ReadOnly = True
        Me.txt_pred_sum.Size = New System.Drawing.Size(60, 20)
        Me.txt_pred_sum.TabIndex = 223
        Me.txt_pred_sum.TabStop = False
        Me.txt_pred_sum.Text = "0"
        Me.txt_pred_sum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 222
        Me.Label4.Text = "Scale"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(31, 62)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 13)
        Me.Label70.TabIndex = 221
        Me.Label70.Text = "Scale"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 243
        Me.Label10.Text = "General settings"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rad_3lev)
        Me.GroupBox1.Controls.Add(Me.rad_2lev)
        Me.GroupBox1.Location = New System.Drawing.Point(30, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(115, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "levels"
        '
        'rad_3lev
        '
        Me.rad_3lev.AutoSize = True
        Me.rad_3lev.Checked = True
        Me.rad_3lev.Location = New System.Drawing.Point(30, 23)
        Me.rad_3lev.Name = "rad_3lev"
        Me.rad_3lev.Size = New System.Drawing.Size(61, 17)
        Me.rad_3lev.TabIndex = 1
        Me.rad_3lev.TabStop = True
        Me.rad_3lev.Text = "3 levels"
        Me.rad_3lev.UseVisualStyleBackColor = True
        '
        'rad_2lev
        '
        Me.rad_2lev.AutoSize = True
        Me.rad_2lev.Location = New System.Drawing.Point(30, 47)
        Me.rad_2lev.Name = "rad_2lev"
        Me.rad_2lev.Size = New System.Drawing.Size(61, 17)
        Me.rad_2lev.TabIndex = 0
        Me.rad_2lev.Text = "2 levels"
        Me.rad_2lev.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rad_bar)
        Me.GroupBox2.Controls.Add(Me.rad_triangle)
        Me.GroupBox2.Location = New System.Drawing.Point(172, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(115, 81)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "link shape"
        '
        'rad_bar
        '
        Me.rad_bar.AutoSize = True
        Me.rad_bar.Location = New System.Drawing.Point(30, 47)
        Me.rad_bar.Name = "rad_bar"
        Me.rad_bar.Size = New System.Drawing.Size(45, 17)
        Me.rad_bar.TabIndex = 1
        Me.rad_bar.Text = "bars"
        Me.rad_bar.UseVisualStyleBackColor = True
        '
        'rad_triangle
        '
        Me.rad_triangle.AutoSize = True
        Me.rad_triangle.Checked = True
        Me.rad_triangle.Location = New System.Drawing.Point(30, 23)
        Me.rad_triangle.Name = "rad_triangle"
        Me.rad_triangle.Size = New System.Drawing.Size(64, 17)
        Me.rad_triangle.TabIndex = 0
        Me.rad_triangle.TabStop = True
        Me.rad_triangle.Text = "triangles"
        Me.rad_triangle.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Direction of Links"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 137)
        Me.Panel1.TabIndex = 244
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.grbx_top)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Location = New System.Drawing.Point(334, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 137)
        Me.Panel2.TabIndex = 245
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.chk_legend_preylow)
        Me.Panel3.Controls.Add(Me.txt_head_preylow)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.txt_head_pred)
        Me.Panel3.Controls.Add(Me.chk_legend_pred)
        Me.Panel3.Controls.Add(Me.chk_legend_preytop)
        Me.Panel3.Controls.Add(Me.txt_head_preytop)
        Me.Panel3.Location = New System.Drawing.Point(8, 311)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(389, 137)
        Me.Panel3.TabIndex = 246
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.chk_scale)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.chk_NopreyMid)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.lst_hach)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.cmd_scaleColor)
        Me.Panel4.Controls.Add(Me.chk_nopreylow)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.chk_nopreytop)
        Me.Panel4.Controls.Add(Me.txt_scale_preylow)
        Me.Panel4.Controls.Add(Me.txt_percent_preylow)
        Me.Panel4.Controls.Add(Me.txt_preylow_sum)
        Me.Panel4.Controls.Add(Me.txt_scale_preytop)
        Me.Panel4.Controls.Add(Me.txt_scale_pred)
        Me.Panel4.Controls.Add(Me.txt_percent_preytop)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.txt_preytop_sum)
        Me.Panel4.Controls.Add(Me.txt_percent_pred)
        Me.Panel4.Controls.Add(Me.txt_pred_sum)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label70)
        Me.Panel4.Location = New System.Drawing.Point(8, 155)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(646, 150)
        Me.Panel4.TabIndex = 247
        '
        'chk_scale
        '
        Me.chk_scale.AutoSize = True
        Me.chk_scale.Location = New System.Drawing.Point(475, 44)
        Me.chk_scale.Name = "chk_scale"
        Me.chk_scale.Size = New System.Drawing.Size(137, 17)
        Me.chk_scale.TabIndex = 244
        Me.chk_scale.TabStop = False
        Me.chk_scale.Text = "all levels on same scale"
        Me.chk_scale.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(302, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 243
        Me.Label17.Text = "Scale bar"
        '
        'cmd_apply
        '
        Me.cmd_apply.Location = New System.Drawing.Point(499, 341)
        Me.cmd_apply.Name = "cmd_apply"
        Me.cmd_apply.Size = New System.Drawing.Size(75, 23)
        Me.cmd_apply.TabIndex = 248
        Me.cmd_apply.Text = "apply"
        Me.cmd_apply.UseVisualStyleBackColor = True
        '
        'cmd_ok
        '
        Me.cmd_ok.Location = New System.Drawing.Point(499, 370)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(75, 23)
        Me.cmd_ok.TabIndex = 249
        Me.cmd_ok.Text = "ok"
        Me.cmd_ok.UseVisualStyleBackColor = True
        '
        'cmd_exit
        '
        Me.cmd_exit.Location = New System.Drawing.Point(499, 399)
        Me.cmd_exit.Name = "cmd_exit"
        Me.cmd_exit.Size = New System.Drawing.Size(75, 23)
        Me.cmd_exit.TabIndex = 250
        Me.cmd_exit.Text = "cancel"
        Me.cmd_exit.UseVisualStyleBackColor = True
        '
        'FrmOptions
        '
        Me.AcceptButton = Me.cmd_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(662, 455)
        Me.Controls.Add(Me.cmd_exit)
        Me.Controls.Add(Me.cmd_ok)
        Me.Controls.Add(Me.cmd_apply)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grbx_top.ResumeLayout(False)
        Me.grbx_top.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk_legend_preylow As System.Windows.Forms.CheckBox
    Friend WithEvents txt_head_preylow As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_head_pred As System.Windows.Forms.TextBox
    Friend WithEvents chk_legend_pred As System.Windows.Forms.CheckBox
    Friend WithEvents chk_legend_preytop As System.Windows.Forms.CheckBox
    Friend WithEvents txt_head_preytop As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_CascadeBottom As System.Windows.Forms.RadioButton
    Friend WithEvents rad_UpwardsBottom As System.Windows.Forms.RadioButton
    Friend WithEvents grbx_top As System.Windows.Forms.GroupBox
    Friend WithEvents rad_CascadeTop As System.Windows.Forms.RadioButton
    Friend WithEvents rad_UpwardsTop As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rad_Legend2 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_Legend1 As System.Windows.Forms.RadioButton
    Friend WithEvents chk_NopreyMid As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lst_hach As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_scaleColor As System.Windows.Forms.Button
    Friend WithEvents chk_nopreylow As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_scale_preylow As System.Windows.Forms.TextBox
    Friend WithEvents txt_percent_preylow As System.Windows.Forms.TextBox
    Friend WithEvents txt_preylow_sum As System.Windows.Forms.TextBox
    Friend WithEvents txt_scale_preytop As System.Windows.Forms.TextBox
    Friend WithEvents txt_scale_pred As System.Windows.Forms.TextBox
    Friend WithEvents chk_nopreytop As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_percent_preytop As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_preytop_sum As System.Windows.Forms.TextBox
    Friend WithEvents txt_percent_pred As System.Windows.Forms.TextBox
    Friend WithEvents txt_pred_sum As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_3lev As System.Windows.Forms.RadioButton
    Friend WithEvents rad_2lev As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rad_bar As System.Windows.Forms.RadioButton
    Friend WithEvents rad_triangle As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmd_apply As System.Windows.Forms.Button
    Friend WithEvents cmd_ok As System.Windows.Forms.Button
    Friend WithEvents chk_scale As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_exit As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
