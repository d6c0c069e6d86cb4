<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeb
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.men_new = New System.Windows.Forms.ToolStripMenuItem
        Me.men_open = New System.Windows.Forms.ToolStripMenuItem
        Me.men_save = New System.Windows.Forms.ToolStripMenuItem
        Me.men_savedata_as = New System.Windows.Forms.ToolStripMenuItem
        Me.men_save_web = New System.Windows.Forms.ToolStripMenuItem
        Me.men_ExportData = New System.Windows.Forms.ToolStripMenuItem
        Me.men_close = New System.Windows.Forms.ToolStripMenuItem
        Me.men_species = New System.Windows.Forms.ToolStripMenuItem
        Me.men_interactions = New System.Windows.Forms.ToolStripMenuItem
        Me.men_options = New System.Windows.Forms.ToolStripMenuItem
        Me.men_legend = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.men_help = New System.Windows.Forms.ToolStripMenuItem
        Me.men_about = New System.Windows.Forms.ToolStripMenuItem
        Me.men_license = New System.Windows.Forms.ToolStripMenuItem
        Me.pic_1 = New System.Windows.Forms.PictureBox
        Me.cmd_load = New System.Windows.Forms.Button
        Me.chk_enlarge = New System.Windows.Forms.CheckBox
        Me.scr_pred = New System.Windows.Forms.HScrollBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_scrl = New System.Windows.Forms.TextBox
        Me.txt_file = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.men_species, Me.men_interactions, Me.men_options, Me.men_legend, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1300, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.men_new, Me.men_open, Me.men_save, Me.men_savedata_as, Me.men_save_web, Me.men_ExportData, Me.men_close})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "file"
        '
        'men_new
        '
        Me.men_new.Name = "men_new"
        Me.men_new.Text = "new"
        '
        'men_open
        '
        Me.men_open.Name = "men_open"
        Me.men_open.Text = "open"
        '
        'men_save
        '
        Me.men_save.Name = "men_save"
        Me.men_save.Text = "save"
        '
        'men_savedata_as
        '
        Me.men_savedata_as.Name = "men_savedata_as"
        Me.men_savedata_as.Text = "save as"
        '
        'men_save_web
        '
        Me.men_save_web.Name = "men_save_web"
        Me.men_save_web.Text = "save web image"
        '
        'men_ExportData
        '
        Me.men_ExportData.Name = "men_ExportData"
        Me.men_ExportData.Text = "export data"
        '
        'men_close
        '
        Me.men_close.Name = "men_close"
        Me.men_close.Text = "close"
        '
        'men_species
        '
        Me.men_species.Name = "men_species"
        Me.men_species.Text = "species"
        '
        'men_interactions
        '
        Me.men_interactions.Enabled = False
        Me.men_interactions.Name = "men_interactions"
        Me.men_interactions.Text = "interactions"
        '
        'men_options
        '
        Me.men_options.Name = "men_options"
        Me.men_options.Text = "options"
        '
        'men_legend
        '
        Me.men_legend.Name = "men_legend"
        Me.men_legend.Text = "legend"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.men_help, Me.men_about, Me.men_license})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "help"
        '
        'men_help
        '
        Me.men_help.Name = "men_help"
        Me.men_help.Text = "manual"
        '
        'men_about
        '
        Me.men_about.Name = "men_about"
        Me.men_about.Text = "about"
        '
        'men_license
        '
        Me.men_license.Name = "men_license"
        Me.men_license.Text = "license"
        '
        'pic_1
        '
        Me.pic_1.BackColor = System.Drawing.Color.White
        Me.pic_1.Location = New System.Drawing.Point(0, 27)
        Me.pic_1.Name = "pic_1"
        Me.pic_1.Size = New System.Drawing.Size(1234, 775)
        Me.pic_1.TabIndex = 1
        Me.pic_1.TabStop = False
        '
        'cmd_load
        '
        Me.cmd_load.Location = New System.Drawing.Point(12, 810)
        Me.cmd_load.Name = "cmd_load"
        Me.cmd_load.Size = New System.Drawing.Size(75, 23)
        Me.cmd_load.TabIndex = 2
        Me.cmd_load.Text = "draw"
        Me.cmd_load.UseVisualStyleBackColor = True
        '
        'chk_enlarge
        '
        Me.chk_enlarge.AutoSize = True
        Me.chk_enlarge.Location = New System.Drawing.Point(100, 814)
        Me.chk_enlarge.Name = "chk_enlarge"
        Me.chk_enlarge.TabIndex = 3
        Me.chk_enlarge.Text = "enlarge"
        Me.chk_enlarge.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(200, 815)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "mid level position"
        '
        'scr_pred
        '
        Me.scr_pred.LargeChange = 1
        Me.scr_pred.Location = New System.Drawing.Point(300, 813)
        Me.scr_pred.Name = "scr_pred"
        Me.scr_pred.Size = New System.Drawing.Size(200, 17)
        Me.scr_pred.TabIndex = 5
        Me.scr_pred.Value = 50
        '
        'txt_scrl
        '
        Me.txt_scrl.Location = New System.Drawing.Point(510, 811)
        Me.txt_scrl.Name = "txt_scrl"
        Me.txt_scrl.Size = New System.Drawing.Size(40, 20)
        Me.txt_scrl.TabIndex = 6
        Me.txt_scrl.Text = "50"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(580, 815)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "file"
        '
        'txt_file
        '
        Me.txt_file.Location = New System.Drawing.Point(610, 811)
        Me.txt_file.Name = "txt_file"
        Me.txt_file.ReadOnly = True
        Me.txt_file.Size = New System.Drawing.Size(500, 20)
        Me.txt_file.TabIndex = 8
        '
        'frmWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1300, 1030)
        Me.Controls.Add(Me.txt_file)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_scrl)
        Me.Controls.Add(Me.scr_pred)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_enlarge)
        Me.Controls.Add(Me.cmd_load)
        Me.Controls.Add(Me.pic_1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmWeb"
        Me.Text = "food web"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_new As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_savedata_as As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_save_web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_close As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_species As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
