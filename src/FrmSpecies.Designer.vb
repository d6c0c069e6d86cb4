<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSpecies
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSpecies))
        Me.cmd_addpred = New System.Windows.Forms.Button
        Me.cmd_addpreylow = New System.Windows.Forms.Button
        Me.cmd_color = New System.Windows.Forms.Button
        Me.cmd_open_interact = New System.Windows.Forms.Button
        Me.cmd_ok2 = New System.Windows.Forms.Button
        Me.lst_hach = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_abundance = New System.Windows.Forms.TextBox
        Me.txt_name = New System.Windows.Forms.TextBox
        Me.cmd_addpreytop = New System.Windows.Forms.Button
        Me.cmd_esc = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.men_import_preytop = New System.Windows.Forms.ToolStripMenuItem
        Me.men_import_predator = New System.Windows.Forms.ToolStripMenuItem
        Me.men_import_preylow = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.men_editTop = New System.Windows.Forms.ToolStripMenuItem
        Me.men_editMid = New System.Windows.Forms.ToolStripMenuItem
        Me.men_editLow = New System.Windows.Forms.ToolStripMenuItem
        Me.men_copypredtoprey = New System.Windows.Forms.ToolStripMenuItem
        Me.men_del = New System.Windows.Forms.ToolStripMenuItem
        Me.men_delTop = New System.Windows.Forms.ToolStripMenuItem
        Me.men_delMid = New System.Windows.Forms.ToolStripMenuItem
        Me.men_delLow = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnl_top = New System.Windows.Forms.Panel
        Me.pnl_mid = New System.Windows.Forms.Panel
        Me.pnl_low = New System.Windows.Forms.Panel
        Me.cmd_AutoColorTop = New System.Windows.Forms.Button
        Me.cmd_AutoColorBottom = New System.Windows.Forms.Button
        Me.cmd_AutoColorMid = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lst_AutoColorStart = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_addpred
        '
        Me.cmd_addpred.Location = New System.Drawing.Point(474, 41)
        Me.cmd_addpred.Name = "cmd_addpred"
        Me.cmd_addpred.Size = New System.Drawing.Size(106, 23)
        Me.cmd_addpred.TabIndex = 5
        Me.cmd_addpred.Text = "add to mid level"
        Me.cmd_addpred.UseVisualStyleBackColor = True
        '
        'cmd_addpreylow
        '
        Me.cmd_addpreylow.Location = New System.Drawing.Point(474, 70)
        Me.cmd_addpreylow.Name = "cmd_addpreylow"
        Me.cmd_addpreylow.Size = New System.Drawing.Size(106, 23)
        Me.cmd_addpreylow.TabIndex = 1
        Me.cmd_addpreylow.Text = "add to bottom level"
        Me.cmd_addpreylow.UseVisualStyleBackColor = True
        '
        'cmd_color
        '
        Me.cmd_color.Location = New System.Drawing.Point(251, 38)
        Me.cmd_color.Name = "cmd_color"
        Me.cmd_color.Size = New System.Drawing.Size(75, 23)
        Me.cmd_color.TabIndex = 2
        Me.cmd_color.Text = "color"
        Me.cmd_color.UseVisualStyleBackColor = True
        '
        'cmd_open_interact
        '
        Me.cmd_open_interact.Enabled = False
        Me.cmd_open_interact.Location = New System.Drawing.Point(866, 36)
        Me.cmd_open_interact.Name = "cmd_open_interact"
        Me.cmd_open_interact.Size = New System.Drawing.Size(106, 23)
        Me.cmd_open_interact.TabIndex = 4
        Me.cmd_open_interact.Text = "interactions"
        Me.cmd_open_interact.UseVisualStyleBackColor = True
        '
        'cmd_ok2
        '
        Me.cmd_ok2.Location = New System.Drawing.Point(866, 65)
        Me.cmd_ok2.Name = "cmd_ok2"
        Me.cmd_ok2.Size = New System.Drawing.Size(106, 23)
        Me.cmd_ok2.TabIndex = 1
        Me.cmd_ok2.Text = "OK"
        Me.cmd_ok2.UseVisualStyleBackColor = True
        '
        'lst_hach
        '
        Me.lst_hach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_hach.FormattingEnabled = True
        Me.lst_hach.Items.AddRange(New Object() {"none", "horizontal", "vertical", "cross", "diagonal down", "diagonal up", "diagonal cross", "dotted"})
        Me.lst_hach.Location = New System.Drawing.Point(332, 40)
        Me.lst_hach.Name = "lst_hach"
        Me.lst_hach.Size = New System.Drawing.Size(107, 21)
        Me.lst_hach.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_abundance)
        Me.GroupBox1.Controls.Add(Me.txt_name)
        Me.GroupBox1.Controls.Add(Me.cmd_addpreytop)
        Me.GroupBox1.Controls.Add(Me.cmd_color)
        Me.GroupBox1.Controls.Add(Me.lst_hach)
        Me.GroupBox1.Controls.Add(Me.cmd_addpreylow)
        Me.GroupBox1.Controls.Add(Me.cmd_addpred)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(586, 99)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "input"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(329, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "pattern"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "abundance"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "name"
        '
        'txt_abundance
        '
        Me.txt_abundance.Location = New System.Drawing.Point(175, 40)
        Me.txt_abundance.Name = "txt_abundance"
        Me.txt_abundance.Size = New System.Drawing.Size(70, 20)
        Me.txt_abundance.TabIndex = 9
        Me.txt_abundance.Text = "0"
        Me.txt_abundance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_name
        '
        Me.txt_name.Location = New System.Drawing.Point(12, 40)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(157, 20)
        Me.txt_name.TabIndex = 8
        '
        'cmd_addpreytop
        '
        Me.cmd_addpreytop.Location = New System.Drawing.Point(474, 12)
        Me.cmd_addpreytop.Name = "cmd_addpreytop"
        Me.cmd_addpreytop.Size = New System.Drawing.Size(106, 23)
        Me.cmd_addpreytop.TabIndex = 14
        Me.cmd_addpreytop.Text = "add to top level"
        Me.cmd_addpreytop.UseVisualStyleBackColor = True
        '
        'cmd_esc
        '
        Me.cmd_esc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_esc.Location = New System.Drawing.Point(866, 94)
        Me.cmd_esc.Name = "cmd_esc"
        Me.cmd_esc.Size = New System.Drawing.Size(106, 23)
        Me.cmd_esc.TabIndex = 6
        Me.cmd_esc.Text = "cancel"
        Me.cmd_esc.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(981, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.men_import_preytop, Me.men_import_predator, Me.men_import_preylow})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ImportToolStripMenuItem.Text = "import"
        '
        'men_import_preytop
        '
        Me.men_import_preytop.Name = "men_import_preytop"
        Me.men_import_preytop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.men_import_preytop.Size = New System.Drawing.Size(184, 22)
        Me.men_import_preytop.Text = "Top level"
        Me.men_import_preytop.ToolTipText = "imports a .csv file with: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "name; abundance; color"
        '
        'men_import_predator
        '
        Me.men_import_predator.Name = "men_import_predator"
        Me.men_import_predator.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.men_import_predator.Size = New System.Drawing.Size(184, 22)
        Me.men_import_predator.Text = "Mid level"
        Me.men_import_predator.ToolTipText = "imports a .csv file with: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "name; abundance; color"
        '
        'men_import_preylow
        '
        Me.men_import_preylow.Name = "men_import_preylow"
        Me.men_import_preylow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.men_import_preylow.Size = New System.Drawing.Size(184, 22)
        Me.men_import_preylow.Text = "Bottom level"
        Me.men_import_preylow.ToolTipText = "imports a .csv file with: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "name; abundance; color"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.men_editTop, Me.men_editMid, Me.men_editLow, Me.men_copypredtoprey, Me.men_del, Me.men_delTop, Me.men_delMid, Me.men_delLow})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "edit"
        '
        'men_editTop
        '
        Me.men_editTop.Enabled = False
        Me.men_editTop.Name = "men_editTop"
        Me.men_editTop.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.men_editTop.Size = New System.Drawing.Size(227, 22)
        Me.men_editTop.Text = "Top level"
        '
        'men_editMid
        '
        Me.men_editMid.Enabled = False
        Me.men_editMid.Name = "men_editMid"
        Me.men_editMid.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.men_editMid.Size = New System.Drawing.Size(227, 22)
        Me.men_editMid.Text = "Mid level"
        '
        'men_editLow
        '
        Me.men_editLow.Enabled = False
        Me.men_editLow.Name = "men_editLow"
        Me.men_editLow.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.men_editLow.Size = New System.Drawing.Size(227, 22)
        Me.men_editLow.Text = "Bottom level"
        '
        'men_copypredtoprey
        '
        Me.men_copypredtoprey.Name = "men_copypredtoprey"
        Me.men_copypredtoprey.Size = New System.Drawing.Size(227, 22)
        Me.men_copypredtoprey.Text = "copy Mid to Top level"
        '
        'men_del
        '
        Me.men_del.Name = "men_del"
        Me.men_del.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.men_del.Size = New System.Drawing.Size(227, 22)
        Me.men_del.Text = "delete All"
        '
        'men_delTop
        '
        Me.men_delTop.Name = "men_delTop"
        Me.men_delTop.Size = New System.Drawing.Size(227, 22)
        Me.men_delTop.Text = "delete last entry Top level"
        '
        'men_delMid
        '
        Me.men_delMid.Name = "men_delMid"
        Me.men_delMid.Size = New System.Drawing.Size(227, 22)
        Me.men_delMid.Text = "delete last entry Mid level"
        '
        'men_delLow
        '
        Me.men_delLow.Name = "men_delLow"
        Me.men_delLow.Size = New System.Drawing.Size(227, 22)
        Me.men_delLow.Text = "delete last entry Bottom level"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(62, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Top level"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(386, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Mid level"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(710, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 15)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Bottom level"
        '
        'pnl_top
        '
        Me.pnl_top.AutoScroll = True
        Me.pnl_top.Location = New System.Drawing.Point(12, 160)
        Me.pnl_top.Name = "pnl_top"
        Me.pnl_top.Size = New System.Drawing.Size(312, 634)
        Me.pnl_top.TabIndex = 21
        '
        'pnl_mid
        '
        Me.pnl_mid.AutoScroll = True
        Me.pnl_mid.Location = New System.Drawing.Point(336, 160)
        Me.pnl_mid.Name = "pnl_mid"
        Me.pnl_mid.Size = New System.Drawing.Size(312, 634)
        Me.pnl_mid.TabIndex = 22
        '
        'pnl_low
        '
        Me.pnl_low.AutoScroll = True
        Me.pnl_low.Location = New System.Drawing.Point(660, 160)
        Me.pnl_low.Name = "pnl_low"
        Me.pnl_low.Size = New System.Drawing.Size(312, 634)
        Me.pnl_low.TabIndex = 22
        '
        'cmd_AutoColorTop
        '
        Me.cmd_AutoColorTop.Location = New System.Drawing.Point(128, 12)
        Me.cmd_AutoColorTop.Name = "cmd_AutoColorTop"
        Me.cmd_AutoColorTop.Size = New System.Drawing.Size(106, 23)
        Me.cmd_AutoColorTop.TabIndex = 25
        Me.cmd_AutoColorTop.Text = "top level"
        Me.cmd_AutoColorTop.UseVisualStyleBackColor = True
        '
        'cmd_AutoColorBottom
        '
        Me.cmd_AutoColorBottom.Location = New System.Drawing.Point(128, 70)
        Me.cmd_AutoColorBottom.Name = "cmd_AutoColorBottom"
        Me.cmd_AutoColorBottom.Size = New System.Drawing.Size(106, 23)
        Me.cmd_AutoColorBottom.TabIndex = 23
        Me.cmd_AutoColorBottom.Text = "bottom level"
        Me.cmd_AutoColorBottom.UseVisualStyleBackColor = True
        '
        'cmd_AutoColorMid
        '
        Me.cmd_AutoColorMid.Location = New System.Drawing.Point(128, 41)
        Me.cmd_AutoColorMid.Name = "cmd_AutoColorMid"
        Me.cmd_AutoColorMid.Size = New System.Drawing.Size(106, 23)
        Me.cmd_AutoColorMid.TabIndex = 24
        Me.cmd_AutoColorMid.Text = "mid level"
        Me.cmd_AutoColorMid.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lst_AutoColorStart)
        Me.GroupBox2.Controls.Add(Me.cmd_AutoColorTop)
        Me.GroupBox2.Controls.Add(Me.cmd_AutoColorBottom)
        Me.GroupBox2.Controls.Add(Me.cmd_AutoColorMid)
        Me.GroupBox2.Location = New System.Drawing.Point(610, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 99)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Auto color"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "start"
        '
        'lst_AutoColorStart
        '
        Me.lst_AutoColorStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_AutoColorStart.FormattingEnabled = True
        Me.lst_AutoColorStart.Items.AddRange(New Object() {"red", "green", "blue", "purple"})
        Me.lst_AutoColorStart.Location = New System.Drawing.Point(15, 43)
        Me.lst_AutoColorStart.Name = "lst_AutoColorStart"
        Me.lst_AutoColorStart.Size = New System.Drawing.Size(107, 21)
        Me.lst_AutoColorStart.TabIndex = 15
        '
        'FrmSpecies
        '
        Me.AcceptButton = Me.cmd_ok2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.cmd_esc
        Me.ClientSize = New System.Drawing.Size(981, 803)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnl_low)
        Me.Controls.Add(Me.pnl_mid)
        Me.Controls.Add(Me.pnl_top)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmd_esc)
        Me.Controls.Add(Me.cmd_ok2)
        Me.Controls.Add(Me.cmd_open_interact)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmSpecies"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Species"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd_addpred As System.Windows.Forms.Button
    Friend WithEvents cmd_addpreylow As System.Windows.Forms.Button
    Friend WithEvents cmd_color As System.Windows.Forms.Button
    Friend WithEvents cmd_open_interact As System.Windows.Forms.Button
    Friend WithEvents cmd_ok2 As System.Windows.Forms.Button
    Friend WithEvents lst_hach As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_abundance As System.Windows.Forms.TextBox
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents cmd_esc As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmd_addpreytop As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_import_predator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_import_preytop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_import_preylow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_editTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_editMid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_editLow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_copypredtoprey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnl_top As System.Windows.Forms.Panel
    Friend WithEvents pnl_mid As System.Windows.Forms.Panel
    Friend WithEvents pnl_low As System.Windows.Forms.Panel
    Friend WithEvents men_delTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_delMid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_delLow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_AutoColorTop As System.Windows.Forms.Button
    Friend WithEvents cmd_AutoColorBottom As System.Windows.Forms.Button
    Friend WithEvents cmd_AutoColorMid As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lst_AutoColorStart As System.Windows.Forms.ComboBox
End Class
