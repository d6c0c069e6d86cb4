<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEdit))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_edit_name = New System.Windows.Forms.TextBox()
        Me.lst_edit = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmd_edit = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_edit_abund = New System.Windows.Forms.TextBox()
        Me.cmd_edit_col = New System.Windows.Forms.Button()
        Me.lst_edit_hach = New System.Windows.Forms.ComboBox()
        Me.cmd_esc = New System.Windows.Forms.Button()
        Me.cmd_apply = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(329, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "pattern"
        '
        'txt_edit_name
        '
        Me.txt_edit_name.Location = New System.Drawing.Point(12, 84)
        Me.txt_edit_name.Name = "txt_edit_name"
        Me.txt_edit_name.Size = New System.Drawing.Size(157, 20)
        Me.txt_edit_name.TabIndex = 20
        '
        'lst_edit
        '
        Me.lst_edit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_edit.FormattingEnabled = True
        Me.lst_edit.Location = New System.Drawing.Point(12, 34)
        Me.lst_edit.Name = "lst_edit"
        Me.lst_edit.Size = New System.Drawing.Size(157, 21)
        Me.lst_edit.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "abundance"
        '
        'cmd_edit
        '
        Me.cmd_edit.Location = New System.Drawing.Point(514, 68)
        Me.cmd_edit.Name = "cmd_edit"
        Me.cmd_edit.Size = New System.Drawing.Size(86, 23)
        Me.cmd_edit.TabIndex = 1
        Me.cmd_edit.Text = "ok"
        Me.cmd_edit.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "name"
        '
        'txt_edit_abund
        '
        Me.txt_edit_abund.Location = New System.Drawing.Point(175, 84)
        Me.txt_edit_abund.Name = "txt_edit_abund"
        Me.txt_edit_abund.Size = New System.Drawing.Size(70, 20)
        Me.txt_edit_abund.TabIndex = 17
        Me.txt_edit_abund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmd_edit_col
        '
        Me.cmd_edit_col.Location = New System.Drawing.Point(251, 82)
        Me.cmd_edit_col.Name = "cmd_edit_col"
        Me.cmd_edit_col.Size = New System.Drawing.Size(75, 23)
        Me.cmd_edit_col.TabIndex = 14
        Me.cmd_edit_col.Text = "color"
        Me.cmd_edit_col.UseVisualStyleBackColor = True
        '
        'lst_edit_hach
        '
        Me.lst_edit_hach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lst_edit_hach.FormattingEnabled = True
        Me.lst_edit_hach.Items.AddRange(New Object() {"none", "horizontal", "vertical", "cross", "diagonal down", "diagonal up", "diagonal cross", "dotted"})
        Me.lst_edit_hach.Location = New System.Drawing.Point(332, 84)
        Me.lst_edit_hach.Name = "lst_edit_hach"
        Me.lst_edit_hach.Size = New System.Drawing.Size(107, 21)
        Me.lst_edit_hach.TabIndex = 15
        '
        'cmd_esc
        '
        Me.cmd_esc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_esc.Location = New System.Drawing.Point(514, 97)
        Me.cmd_esc.Name = "cmd_esc"
        Me.cmd_esc.Size = New System.Drawing.Size(86, 23)
        Me.cmd_esc.TabIndex = 2
        Me.cmd_esc.Text = "cancel"
        Me.cmd_esc.UseVisualStyleBackColor = True
        '
        'cmd_apply
        '
        Me.cmd_apply.Location = New System.Drawing.Point(514, 39)
        Me.cmd_apply.Name = "cmd_apply"
        Me.cmd_apply.Size = New System.Drawing.Size(86, 23)
        Me.cmd_apply.TabIndex = 23
        Me.cmd_apply.Text = "apply"
        Me.cmd_apply.UseVisualStyleBackColor = True
        '
        'FrmEdit
        '
        Me.AcceptButton = Me.cmd_edit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_esc
        Me.ClientSize = New System.Drawing.Size(612, 153)
        Me.Controls.Add(Me.cmd_apply)
        Me.Controls.Add(Me.cmd_esc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_edit_name)
        Me.Controls.Add(Me.lst_edit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmd_edit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_edit_abund)
        Me.Controls.Add(Me.cmd_edit_col)
        Me.Controls.Add(Me.lst_edit_hach)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_edit_name As System.Windows.Forms.TextBox
    Friend WithEvents lst_edit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmd_edit As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_edit_abund As System.Windows.Forms.TextBox
    Friend WithEvents cmd_edit_col As System.Windows.Forms.Button
    Friend WithEvents lst_edit_hach As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_esc As System.Windows.Forms.Button
    Friend WithEvents cmd_apply As System.Windows.Forms.Button
End Class
