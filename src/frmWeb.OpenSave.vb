' Loads and saves a food-web project as an XML dataset held by FrmSpecies.ds, and exports the
' picture on this form as a bitmap or PNG file. Opening reads the file into the dataset, then
' copies its single settings row, general(0), back into controls on this form and on FrmOptions
' before calling cmd_load_Click. Saving goes the other way: control values are written into
' general(0) and the whole dataset is written out as XML. The shared changed flag drives the save
' prompts on open and close and is cleared after each successful load or save. txt_file holds the
' current project path, and an empty path sends Save to Save As.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Partial Public Class frmWeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True when a project load begins and back to False once the load finishes without error.
    ''' </summary>
    Public openfile As Boolean
    ''' <summary>
    ''' Bitmap that pic_1 is pointed back at after an image export.
    ''' </summary>
    Public bmp As Bitmap
    ''' <summary>
    ''' Fill colour for the scale; it is saved in the project as one ARGB Integer and rebuilt from
    ''' it on open.
    ''' </summary>
    Public colScale As New SolidBrush(Color.DarkGray)

    Friend WithEvents pic_1 As System.Windows.Forms.PictureBox
    Friend WithEvents DataSet1 As foodweb_intraguild.DataSet1
    Friend WithEvents men_open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_interactions As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Toggling the enlarge option reruns cmd_load_Click and marks the project as modified.
    ''' </summary>
    Private Sub chk_enlarge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_enlarge.CheckedChanged
        cmd_load_Click(sender, e)
        If sender IsNot men_open Then changed = True
    End Sub
    ''' <summary>
    ''' Text entry for the scroll value; bad input shows an error and falls back to 50.
    ''' </summary>
    Private Sub txt_scrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_scrl.TextChanged
        ' CInt throws on non-numeric text, and so does the scroll bar when the value is outside
        ' its range. Example: "abc" lands in the catch, and setting the text to "50" raises
        ' TextChanged again. That nested call sets the scroll bar to 50 and calls cmd_load_Click,
        ' then the outer catch calls it once more.
        Try
            scr_pred.Value = CInt(txt_scrl.Text)
            cmd_load_Click(sender, e)
        Catch ex As Exception
            MessageBox.Show("Value has to be between 0 and 100", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_scrl.Text = "50"
            cmd_load_Click(sender, e)
        End Try
        If sender IsNot men_open Then changed = True
    End Sub

    Private Sub men_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_open.Click

        ' Yes saves first, Cancel abandons the open, and No discards the unsaved changes.
        If changed = True Then
            Dim result As DialogResult = MessageBox.Show("Save the current project?", "Save", MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                men_save_Click(sender, e)
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim dlg As New OpenFileDialog
        With dlg
            .Filter = "xml (*.xml)|*.xml"
            .Title = "open food-web project"
        End With

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Declared outside the Try so the catch can close the stream if it was opened.
            Dim fs As FileStream = Nothing
            Try
                openfile = True
                ' The scale boxes hold "0" while the load runs; the values stored in the file
                ' overwrite them further down.
                FrmOptions.txt_scale_pred.Text = "0"
                FrmOptions.txt_scale_preytop.Text = "0"
                FrmOptions.txt_scale_preylow.Text = "0"

                FrmSpecies.Close()
                ' The file is opened read-only with ReadWrite sharing, so another program holding
                ' it open does not block the load.
                fs = New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                FrmSpecies.ds.ReadXml(fs)

                ' Show followed by Hide raises the form's Load event without leaving it on screen,
                ' before cmd_ok2_Click runs on it.
                FrmSpecies.Show()
                FrmSpecies.Hide()
                FrmSpecies.cmd_ok2_Click(sender, e)

                ' Each edit menu is enabled only when its table has at least one row.
                If FrmSpecies.ds.predator.Rows.Count > 0 Then FrmSpecies.men_editMid.Enabled = True Else FrmSpecies.men_editMid.Enabled = False
                If FrmSpecies.ds.preytop.Rows.Count > 0 Then FrmSpecies.men_editTop.Enabled = True Else FrmSpecies.men_editTop.Enabled = False
                If FrmSpecies.ds.preylow.Rows.Count > 0 Then FrmSpecies.men_editLow.Enabled = True Else FrmSpecies.men_editLow.Enabled = False

                ' And binds tighter than Or, so this reads as predator-and-preylow or
                ' predator-and-preytop. Example: 2 predator rows, 0 preytop and 3 preylow rows
                ' enable interactions. With 0 predator rows, interactions stay disabled whatever
                ' the prey counts are.
                If FrmSpecies.ds.predator.Rows.Count > 0 And FrmSpecies.ds.preylow.Rows.Count > 0 Or _
                    FrmSpecies.ds.predator.Rows.Count > 0 And FrmSpecies.ds.preytop.Rows.Count > 0 Then
                    FrmSpecies.cmd_open_interact.Enabled = True
                    men_interactions.Enabled = True
                Else
                    FrmSpecies.cmd_open_interact.Enabled = False
                    men_interactions.Enabled = False
                End If

                ' From here on, every setting is read from the first row of general; a file
                ' without that row throws and goes to the catch.
                FrmOptions.txt_head_pred.Text = FrmSpecies.ds.general(0).txt_head_pred
                FrmOptions.txt_head_preytop.Text = FrmSpecies.ds.general(0).txt_head_preytop
                FrmOptions.txt_head_preylow.Text = FrmSpecies.ds.general(0).txt_head_preylow
                FrmOptions.txt_scale_pred.Text = FrmSpecies.ds.general(0).txt_scale_pred
                FrmOptions.txt_scale_preytop.Text = FrmSpecies.ds.general(0).txt_scale_preytop
                FrmOptions.txt_scale_preylow.Text = FrmSpecies.ds.general(0).txt_scale_preylow

                ' Setting the text raises txt_scrl_TextChanged, which also sets the scroll bar and
                ' calls cmd_load_Click. The next line then sets the scroll bar directly.
                txt_scrl.Text = FrmSpecies.ds.general(0).scr_pred
                scr_pred.Value = FrmSpecies.ds.general(0).scr_pred
                FrmOptions.lst_hach.SelectedIndex = FrmSpecies.ds.general(0).scale_hach
                ' FromArgb rebuilds the colour from the Integer that ToArgb produced at save time,
                ' alpha included.
                colScale.Color = Color.FromArgb(FrmSpecies.ds.general(0).scale_color)

                ' A False value does not uncheck the first button; it checks the second button of
                ' the pair instead. The lines below store their radio pairs the same way.
                If FrmSpecies.ds.general(0).rad_levels = True Then FrmOptions.rad_3lev.Checked = True Else FrmOptions.rad_2lev.Checked = True
                If FrmSpecies.ds.general(0).chk_enlarge = True Then chk_enlarge.Checked = True Else chk_enlarge.Checked = False
                If FrmSpecies.ds.general(0).chk_legend_pred = True Then FrmOptions.chk_legend_pred.Checked = True Else FrmOptions.chk_legend_pred.Checked = False
                If FrmSpecies.ds.general(0).chk_legend_preytop = True Then FrmOptions.chk_legend_preytop.Checked = True Else FrmOptions.chk_legend_preytop.Checked = False
                If FrmSpecies.ds.general(0).chk_legend_preylow = True Then FrmOptions.chk_legend_preylow.Checked = True Else FrmOptions.chk_legend_preylow.Checked = False
                If FrmSpecies.ds.general(0).chk_level = True Then FrmOptions.chk_scale.Checked = True Else FrmOptions.chk_scale.Checked = False
                If FrmSpecies.ds.general(0).chk_nopreytop = True Then FrmOptions.chk_nopreytop.Checked = True Else FrmOptions.chk_nopreytop.Checked = False
                If FrmSpecies.ds.general(0).chk_nopreylow = True Then FrmOptions.chk_nopreylow.Checked = True Else FrmOptions.chk_nopreylow.Checked = False
                If FrmSpecies.ds.general(0).rad_CascadeTop = True Then FrmOptions.rad_CascadeTop.Checked = True Else FrmOptions.rad_UpwardsTop.Checked = True
                If FrmSpecies.ds.general(0).rad_CascadeBottom = True Then FrmOptions.rad_CascadeBottom.Checked = True Else FrmOptions.rad_UpwardsBottom.Checked = True
                If FrmSpecies.ds.general(0).legend_order = True Then FrmOptions.rad_Legend1.Checked = True Else FrmOptions.rad_Legend2.Checked = True
                If FrmSpecies.ds.general(0).rad_linkshape = True Then FrmOptions.rad_triangle.Checked = True Else FrmOptions.rad_bar.Checked = True

                txt_file.Text = dlg.FileName
                Me.Text = "food web - " & System.IO.Path.GetFileNameWithoutExtension(dlg.FileName)
                ' Control changes made above raise their own handlers, which can set changed. It
                ' is cleared again below so a freshly opened project counts as unmodified.
                cmd_load_Click(sender, e)

                openfile = False
                changed = False
                fs.Close()

            Catch ex As Exception
                ' Any failure while reading or applying the file closes the stream, calls
                ' men_new_Click, and reports the error.
                If fs IsNot Nothing Then fs.Close()
                men_new_Click(sender, e)
                MessageBox.Show("file could not be opend! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Copies all settings into the dataset, then asks for a path. The dataset is updated even if
    ''' the dialog is cancelled.
    ''' </summary>
    Private Sub men_savedata_as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_savedata_as.Click
        ' A project that has never been loaded has no settings row, so one is built here.
        ' Otherwise the existing row 0 is overwritten, which keeps general at a single row.
        If FrmSpecies.ds.general.Rows.Count = 0 Then
            Dim row1 As DataSet1.generalRow
            row1 = FrmSpecies.ds.general.NewgeneralRow
            row1.rad_levels = FrmOptions.rad_3lev.Checked
            row1.chk_enlarge = chk_enlarge.Checked
            row1.rad_CascadeTop = FrmOptions.rad_CascadeTop.Checked
            row1.rad_CascadeBottom = FrmOptions.rad_CascadeBottom.Checked
            row1.chk_legend_pred = FrmOptions.chk_legend_pred.Checked
            row1.chk_legend_preytop = FrmOptions.chk_legend_preytop.Checked
            row1.chk_legend_preylow = FrmOptions.chk_legend_preylow.Checked
            row1.chk_level = FrmOptions.chk_scale.Checked
            row1.chk_nopreytop = FrmOptions.chk_nopreytop.Checked
            row1.chk_nopreylow = FrmOptions.chk_nopreylow.Checked
            row1.txt_head_pred = FrmOptions.txt_head_pred.Text
            row1.txt_head_preytop = FrmOptions.txt_head_preytop.Text
            row1.txt_head_preylow = FrmOptions.txt_head_preylow.Text
            ' CSng parses the scale text using the current culture; text that is not a number
            ' throws here.
            row1.txt_scale_pred = CSng(FrmOptions.txt_scale_pred.Text)
            row1.txt_scale_preytop = CSng(FrmOptions.txt_scale_preytop.Text)
            row1.txt_scale_preylow = CSng(FrmOptions.txt_scale_preylow.Text)
            row1.scr_pred = scr_pred.Value
            row1.legend_order = FrmOptions.rad_Legend1.Checked
            ' ToArgb packs alpha, red, green and blue into one Integer, so any opaque colour is
            ' stored as a negative number.
            row1.scale_color = colScale.Color.ToArgb
            row1.scale_hach = FrmOptions.lst_hach.SelectedIndex
            row1.rad_linkshape = FrmOptions.rad_triangle.Checked
            FrmSpecies.ds.general.AddgeneralRow(row1)
        Else
            FrmSpecies.ds.general(0).rad_levels = FrmOptions.rad_3lev.Checked
            FrmSpecies.ds.general(0).chk_enlarge = chk_enlarge.Checked
            FrmSpecies.ds.general(0).rad_CascadeTop = FrmOptions.rad_CascadeTop.Checked
            FrmSpecies.ds.general(0).rad_CascadeBottom = FrmOptions.rad_CascadeBottom.Checked
            FrmSpecies.ds.general(0).chk_legend_pred = FrmOptions.chk_legend_pred.Checked
            FrmSpecies.ds.general(0).chk_legend_preytop = FrmOptions.chk_legend_preytop.Checked
            FrmSpecies.ds.general(0).chk_legend_preylow = FrmOptions.chk_legend_preylow.Checked
            FrmSpecies.ds.general(0).chk_level = FrmOptions.chk_scale.Checked
            FrmSpecies.ds.general(0).chk_nopreytop = FrmOptions.chk_nopreytop.Checked
            FrmSpecies.ds.general(0).chk_nopreylow = FrmOptions.chk_nopreylow.Checked
            FrmSpecies.ds.general(0).txt_head_pred = FrmOptions.txt_head_pred.Text
            FrmSpecies.ds.general(0).txt_head_preytop = FrmOptions.txt_head_preytop.Text
            FrmSpecies.ds.general(0).txt_head_preylow = FrmOptions.txt_head_preylow.Text
            FrmSpecies.ds.general(0).txt_scale_pred = CSng(FrmOptions.txt_scale_pred.Text)
            FrmSpecies.ds.general(0).txt_scale_preytop = CSng(FrmOptions.txt_scale_preytop.Text)
            FrmSpecies.ds.general(0).txt_scale_preylow = CSng(FrmOptions.txt_scale_preylow.Text)
            FrmSpecies.ds.general(0).scr_pred = scr_pred.Value
            FrmSpecies.ds.general(0).legend_order = FrmOptions.rad_Legend1.Checked
            FrmSpecies.ds.general(0).scale_color = colScale.Color.ToArgb
            FrmSpecies.ds.general(0).scale_hach = FrmOptions.lst_hach.SelectedIndex
            FrmSpecies.ds.general(0).rad_linkshape = FrmOptions.rad_triangle.Checked
        End If

        Dim dlg As New SaveFileDialog
        dlg.Filter = "xml (*.xml)|*.xml"
        dlg.Title = "save as"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileMode.Create truncates an existing file, so the XML replaces its whole content.
            Dim fs As New FileStream(dlg.FileName, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
            FrmSpecies.ds.WriteXml(fs)
            fs.Close()
            txt_file.Text = dlg.FileName
            Me.Text = "food web - " & System.IO.Path.GetFileNameWithoutExtension(dlg.FileName)
            changed = False
        End If
    End Sub
    ''' <summary>
    ''' Saves to the path in txt_file. With no path yet it defers to Save As, which also creates the
    ''' settings row when none exists.
    ''' </summary>
    Private Sub men_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_save.Click
        If txt_file.Text = "" Then
            men_savedata_as_Click(sender, e)
            Exit Sub
        End If
        ' Same field-by-field copy as in Save As; a field added to one copy must also be added to
        ' the other and to the load code.
        FrmSpecies.ds.general(0).rad_levels = FrmOptions.rad_3lev.Checked
        FrmSpecies.ds.general(0).chk_enlarge = chk_enlarge.Checked
        FrmSpecies.ds.general(0).rad_CascadeTop = FrmOptions.rad_CascadeTop.Checked
        FrmSpecies.ds.general(0).rad_CascadeBottom = FrmOptions.rad_CascadeBottom.Checked
        FrmSpecies.ds.general(0).chk_legend_pred = FrmOptions.chk_legend_pred.Checked
        FrmSpecies.ds.general(0).chk_legend_preytop = FrmOptions.chk_legend_preytop.Checked
        FrmSpecies.ds.general(0).chk_legend_preylow = FrmOptions.chk_legend_preylow.Checked
        FrmSpecies.ds.general(0).chk_level = FrmOptions.chk_scale.Checked
        FrmSpecies.ds.general(0).chk_nopreytop = FrmOptions.chk_nopreytop.Checked
        FrmSpecies.ds.general(0).chk_nopreylow = FrmOptions.chk_nopreylow.Checked
        FrmSpecies.ds.general(0).txt_head_pred = FrmOptions.txt_head_pred.Text
        FrmSpecies.ds.general(0).txt_head_preytop = FrmOptions.txt_head_preytop.Text
        FrmSpecies.ds.general(0).txt_head_preylow = FrmOptions.txt_head_preylow.Text
        FrmSpecies.ds.general(0).txt_scale_pred = CSng(FrmOptions.txt_scale_pred.Text)
        FrmSpecies.ds.general(0).txt_scale_preytop = CSng(FrmOptions.txt_scale_preytop.Text)
        FrmSpecies.ds.general(0).txt_scale_preylow = CSng(FrmOptions.txt_scale_preylow.Text)
        FrmSpecies.ds.general(0).scr_pred = scr_pred.Value
        FrmSpecies.ds.general(0).legend_order = FrmOptions.rad_Legend1.Checked
        FrmSpecies.ds.general(0).scale_color = colScale.Color.ToArgb
        FrmSpecies.ds.general(0).scale_hach = FrmOptions.lst_hach.SelectedIndex
        FrmSpecies.ds.general(0).rad_linkshape = FrmOptions.rad_triangle.Checked

        ' FileShare.None keeps other processes out of the file while the XML is being written.
        Dim fs As New FileStream(txt_file.Text, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
        FrmSpecies.ds.WriteXml(fs)
        Me.Text = "food web - " & System.IO.Path.GetFileNameWithoutExtension(txt_file.Text)
        fs.Close()
        changed = False
    End Sub
    ''' <summary>
    ''' The species form is shown and hidden so its Load has run before its interaction handler is
    ''' called.
    ''' </summary>
    Private Sub men_interactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_interactions.Click
        FrmSpecies.Show()
        FrmSpecies.Hide()
        FrmSpecies.cmd_open_interact_Click(sender, e)

    End Sub
    Private Sub men_species_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_species.Click
        ' The window title carries the project name without its extension, or just "Species" when
        ' no file is set.
        If txt_file.Text = "" Then FrmSpecies.Text = "Species" Else FrmSpecies.Text = "Species - " & System.IO.Path.GetFileNameWithoutExtension(txt_file.Text)
        FrmSpecies.Show()
        FrmSpecies.Activate()
    End Sub
    ''' <summary>
    ''' Uses the same Yes, No and Cancel prompt as opening; only Cancel keeps the form open.
    ''' </summary>
    Private Sub men_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_close.Click
        If changed = True Then
            Dim result As DialogResult = MessageBox.Show("Save the current project?", "Save", MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                men_save_Click(sender, e)
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub
    Private Sub men_save_web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_save_web.Click
        Dim dlg As New SaveFileDialog
        With dlg
            ' FilterIndex is 1-based: 1 is bitmap and 2 is PNG, and PNG is preselected. The format
            ' is taken from the chosen filter, not from the typed extension.
            .Filter = "bitmap (*.bmp)|*.bmp|png (*.png)|*.png"
            .FilterIndex = 2
            .Title = "save as"
        End With

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.FilterIndex = 1 Then
                Me.pic_1.Image.Save(dlg.FileName, Imaging.ImageFormat.Bmp)
            End If
            If dlg.FilterIndex = 2 Then
                Me.pic_1.Image.Save(dlg.FileName, Imaging.ImageFormat.Png)
            End If
        End If

        ' After the dialog closes, the form is repainted and pic_1 shows bmp again, whether or not
        ' a file was saved.
        Me.Refresh()
        pic_1.Image = bmp

    End Sub

End Class
