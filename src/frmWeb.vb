Partial Class frmWeb
    Inherits System.Windows.Forms.Form

    Friend WithEvents men_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_license As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_load As System.Windows.Forms.Button
    Friend WithEvents chk_enlarge As System.Windows.Forms.CheckBox
    Friend WithEvents scr_pred As System.Windows.Forms.HScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_scrl As System.Windows.Forms.TextBox
    Friend WithEvents txt_file As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents men_options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_legend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_ExportData As System.Windows.Forms.ToolStripMenuItem

    Public changed As Boolean

    Private Sub FrmWeb_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VirtualScreen spans all monitors, so the combined desktop width is tested here; only
        ' below 1300 does the form take that full width.
        If SystemInformation.VirtualScreen.Width < 1300 Then
            Me.Width = SystemInformation.VirtualScreen.Width
        End If

        If SystemInformation.VirtualScreen.Height < 1030 Then
            ' For example, a 900-pixel-high virtual screen gives a form height of 863.
            Me.Height = SystemInformation.VirtualScreen.Height - 37
        End If

        ' Showing then hiding runs the options form's load code now without leaving it on screen.
        FrmOptions.Show()  'load options form
        FrmOptions.Hide()
        changed = False
    End Sub

End Class
