''' <summary>
''' Options dialog for the food-web drawing, whose change handlers keep the dependent controls
''' consistent. The level, link-shape and cascade buttons decide which no-prey boxes are usable. The
''' no-prey boxes and chk_scale then decide which scale text boxes are enabled and tab-reachable.
''' Apply calls frmWeb's load handler and then writes every setting into the first row of
''' FrmSpecies.ds.general, creating that row when the table is empty. Cancel and a user close reload
''' the controls from that row, or from fixed defaults, and their change handlers re-derive the
''' enabled states. The cascade choices are copied into FrmInteractions only when its default
''' instance already exists.
''' </summary>
Public Class FrmOptions
    ''' <summary>
    ''' One dialog instance is reused by every scale-color click, and its custom-color palette is
    ''' shared with FrmSpecies.mycolors.
    ''' </summary>
    Public cd As New ColorDialog

    Private Sub FrmOptions_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the hatch list a selection before Apply stores SelectedIndex as scale_hach.
        lst_hach.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Leaving three-level mode disables every top-level input, including its no-prey box.
    ''' </summary>
    Private Sub rad_3lev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_3lev.CheckedChanged
        If rad_3lev.Checked = False Then
            grbx_top.Enabled = False

            txt_head_preytop.Enabled = False
            txt_scale_preytop.Enabled = False
            chk_nopreytop.Enabled = False
            chk_legend_preytop.Enabled = False

        Else
            grbx_top.Enabled = True

            txt_head_preytop.Enabled = True

            txt_scale_preytop.Enabled = True
            chk_legend_preytop.Enabled = True

            ' The top no-prey box is not re-enabled directly here, because the link-shape and
            ' cascade rules decide that.
            rad_triangle_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Only Enabled is changed here, so a no-prey box that was checked stays checked while it is
    ''' disabled.
    ''' </summary>
    Private Sub rad_triangle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_triangle.CheckedChanged
        ' With the bar shape, no no-prey box applies.
        If rad_bar.Checked = True Then
            chk_nopreylow.Enabled = False
            chk_NopreyMid.Enabled = False
            chk_nopreytop.Enabled = False
        Else
            ' With triangles, the low box is usable only under a bottom cascade, the top box only
            ' without a top cascade, and the mid box only with a top cascade and no bottom
            ' cascade. For example, top cascade on and bottom off leaves only chk_NopreyMid
            ' enabled.
            If rad_CascadeBottom.Checked = True Then
                chk_nopreylow.Enabled = True
            Else
                chk_nopreylow.Enabled = False
            End If
            If rad_CascadeTop.Checked = False Then
                chk_nopreytop.Enabled = True
            Else
                chk_nopreytop.Enabled = False
            End If
            If rad_CascadeBottom.Checked = False And rad_CascadeTop.Checked = True Then
                chk_NopreyMid.Enabled = True
            Else
                chk_NopreyMid.Enabled = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Re-derives Enabled and TabStop for all three scale boxes, keeping each pair equal so a
    ''' disabled box is also skipped by Tab.
    ''' </summary>
    Private Sub chk_scale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_scale.CheckedChanged
        ' With the common scale off, each level's scale box is editable unless that level is
        ' marked no-prey.
        If chk_scale.Checked = False Then
            If chk_nopreytop.Checked = False Then
                txt_scale_preytop.Enabled = True
            Else
                txt_scale_preytop.Enabled = False
            End If
            If chk_nopreytop.Checked = False Then
                txt_scale_preytop.TabStop = True
            Else
                txt_scale_preytop.TabStop = False
            End If
            If chk_nopreylow.Checked = False Then
                txt_scale_preylow.Enabled = True
            Else
                txt_scale_preylow.Enabled = False
            End If
            If chk_nopreylow.Checked = False Then
                txt_scale_preylow.TabStop = True
            Else
                txt_scale_preylow.TabStop = False
            End If
            ' This is the same rule as above for the mid level, written as a negation.
            txt_scale_pred.Enabled = Not chk_NopreyMid.Checked
            txt_scale_pred.TabStop = Not chk_NopreyMid.Checked
        Else
            ' With the common scale on, exactly one scale box is enabled. It is the level whose
            ' sum text equals frmWeb.sum_gr, tested in the order pred, preytop, preylow. Because
            ' pred is tested first, it wins even when chk_NopreyMid is checked.
            If txt_pred_sum.Text = frmWeb.sum_gr Then
                txt_scale_preytop.Enabled = False
                txt_scale_preytop.TabStop = False
                txt_scale_preylow.Enabled = False
                txt_scale_preylow.TabStop = False
                txt_scale_pred.Enabled = True
                txt_scale_pred.TabStop = True
            ElseIf txt_preytop_sum.Text = frmWeb.sum_gr And chk_nopreytop.Checked = False Then
                txt_scale_preytop.Enabled = True
                txt_scale_preytop.TabStop = True
                txt_scale_preylow.Enabled = False
                txt_scale_preylow.TabStop = False
                txt_scale_pred.Enabled = False
                txt_scale_pred.TabStop = False
            ElseIf txt_preytop_sum.Text = frmWeb.sum_gr And chk_nopreytop.Checked = True Then
                If CDbl(txt_pred_sum.Text) >= CDbl(txt_preylow_sum.Text) Then
                    txt_scale_preytop.Enabled = False
                    txt_scale_preytop.TabStop = False
                    txt_scale_preylow.Enabled = False
                    txt_scale_preylow.TabStop = False
                    txt_scale_pred.Enabled = True
                    txt_scale_pred.TabStop = True
                Else
                    txt_scale_preytop.Enabled = False
                    txt_scale_preytop.TabStop = False
                    txt_scale_preylow.Enabled = True
                    txt_scale_preylow.TabStop = True
                    txt_scale_pred.Enabled = False
                    txt_scale_pred.TabStop = False

                End If
            ElseIf txt_preylow_sum.Text = frmWeb.sum_gr And chk_nopreylow.Checked = False Then
                txt_scale_preytop.Enabled = False
                txt_scale_preytop.TabStop = False
                txt_scale_preylow.Enabled = True
                txt_scale_preylow.TabStop = True
                txt_scale_pred.Enabled = False
                txt_scale_pred.TabStop = False

            ElseIf txt_preylow_sum.Text = frmWeb.sum_gr And chk_nopreylow.Checked = True Then
                If CDbl(txt_pred_sum.Text) >= CDbl(txt_preytop_sum.Text) Then
                    txt_scale_preytop.Enabled = False
                    txt_scale_preytop.TabStop = False
                    txt_scale_preylow.Enabled = False
                    txt_scale_preylow.TabStop = False
                    txt_scale_pred.Enabled = True
                    txt_scale_pred.TabStop = True
                Else
                    txt_scale_preytop.Enabled = True
                    txt_scale_preytop.TabStop = True
                    txt_scale_preylow.Enabled = False
                    txt_scale_preylow.TabStop = False
                    txt_scale_pred.Enabled = False
                    txt_scale_pred.TabStop = False
                End If
            Else
                txt_scale_preytop.Enabled = False
                txt_scale_preytop.TabStop = False
                txt_scale_preylow.Enabled = False
                txt_scale_preylow.TabStop = False
                txt_scale_pred.Enabled = True
                txt_scale_pred.TabStop = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Keeps the top scale box disabled while its level has no prey or the common scale is on.
    ''' </summary>
    Private Sub chk_nopreytop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_nopreytop.CheckedChanged
        If chk_nopreytop.Checked = True Then
            txt_scale_preytop.Enabled = False
        ElseIf chk_scale.Checked = True Then
            txt_scale_preytop.Enabled = False
        Else
            txt_scale_preytop.Enabled = True
        End If
        ' When both outer levels are no-prey, the common scale is switched off and locked.
        ' Unchecking it fires chk_scale_CheckedChanged if it was checked.
        If chk_nopreytop.Checked = True And chk_nopreylow.Checked = True Then
            chk_scale.Enabled = False
            chk_scale.Checked = False
        Else
            chk_scale.Enabled = True
        End If
        ' The explicit call recomputes all three scale boxes with TabStop. It also overrides the
        ' single box set above, and it runs even when chk_scale did not change.
        chk_scale_CheckedChanged(sender, e)
    End Sub
    ''' <summary>
    ''' This mirrors chk_nopreytop_CheckedChanged for the low level.
    ''' </summary>
    Private Sub chk_nopreylow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_nopreylow.CheckedChanged
        If chk_nopreylow.Checked = True Then
            txt_scale_preylow.Enabled = False
        ElseIf chk_scale.Checked = True Then
            txt_scale_preylow.Enabled = False
        Else
            txt_scale_preylow.Enabled = True
        End If
        If chk_nopreylow.Checked = True And chk_nopreytop.Checked = True Then
            chk_scale.Enabled = False
            chk_scale.Checked = False
        Else
            chk_scale.Enabled = True
        End If
        chk_scale_CheckedChanged(sender, e)
    End Sub
    ''' <summary>
    ''' A no-prey mid level excludes the other two no-prey marks.
    ''' </summary>
    Private Sub chk_NoPreymid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_NopreyMid.CheckedChanged
        If chk_NopreyMid.Checked = True Then
            txt_scale_pred.Enabled = False
        ElseIf chk_scale.Checked = True Then
            txt_scale_pred.Enabled = False
        Else
            txt_scale_pred.Enabled = True
        End If
        If chk_NopreyMid.Checked = True Then
            ' Unchecking these boxes fires their own handlers, which re-evaluate chk_scale before
            ' the call at the end.
            chk_nopreylow.Checked = False
            chk_nopreylow.Enabled = False
            chk_nopreytop.Checked = False
            chk_nopreytop.Enabled = False
        Else
            ' Unchecking the mid box re-enables only chk_scale. Whether the top and low boxes
            ' become usable again is left to the cascade and link-shape handlers.
            chk_scale.Enabled = True
        End If
        chk_scale_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the same triangle rules as rad_triangle_CheckedChanged. In addition, it clears the
    ''' boxes it disables, so a disabled no-prey box is never left checked after a cascade change.
    ''' </summary>
    Private Sub rad_CascadeTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_CascadeTop.CheckedChanged
        If rad_triangle.Checked = True Then
            If rad_CascadeTop.Checked = True Then
                chk_nopreytop.Checked = False
                chk_nopreytop.Enabled = False
                If rad_CascadeBottom.Checked = False Then
                    chk_NopreyMid.Enabled = True
                End If
            Else
                chk_nopreytop.Enabled = True
                chk_NopreyMid.Checked = False
                chk_NopreyMid.Enabled = False

            End If
        Else
            ' With the bar shape, all no-prey boxes are locked, whatever the cascade.
            chk_nopreylow.Enabled = False
            chk_NopreyMid.Enabled = False
            chk_nopreytop.Enabled = False

        End If

        ' Testing the My.Forms backing field avoids creating FrmInteractions, which simply reading
        ' its default-instance property would do.
        If My.Forms.m_FrmInteractions Is Nothing = False Then
            If rad_CascadeTop.Checked = True Then
                FrmInteractions.rad_CascadeTop.Checked = True
            Else
                FrmInteractions.rad_UpwardsTop.Checked = True
            End If
        End If


    End Sub
    ''' <summary>
    ''' A bottom cascade rules out a no-prey mid level and allows a no-prey low level. Without it,
    ''' the low mark is cleared, and the mid box is usable only under a top cascade.
    ''' </summary>
    Private Sub rad_CascadeBottom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_CascadeBottom.CheckedChanged
        If rad_triangle.Checked = True Then
            If rad_CascadeBottom.Checked = True Then
                chk_NopreyMid.Checked = False
                chk_NopreyMid.Enabled = False
                chk_nopreylow.Enabled = True
            Else
                If rad_CascadeTop.Checked = True Then
                    chk_NopreyMid.Enabled = True
                Else
                    chk_NopreyMid.Enabled = False

                End If
                chk_nopreylow.Checked = False
                chk_nopreylow.Enabled = False
            End If
        Else
            chk_nopreylow.Enabled = False
            chk_NopreyMid.Enabled = False
            chk_nopreytop.Enabled = False

        End If
        If My.Forms.m_FrmInteractions Is Nothing = False Then
            If rad_CascadeBottom.Checked = True Then
                FrmInteractions.rad_CascadeBottom.Checked = True
            Else
                FrmInteractions.rad_UpwardsBottom.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The picker opens on gray each time rather than on the current scale color. frmWeb.colScale
    ''' and the shared custom colors change only when the user confirms with OK.
    ''' </summary>
    Private Sub cmd_scaleColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_scaleColor.Click
        cd.Color = Color.Gray
        cd.FullOpen = True
        cd.CustomColors = FrmSpecies.mycolors
        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            frmWeb.colScale = New SolidBrush(cd.Color)
            FrmSpecies.mycolors = cd.CustomColors
        End If
    End Sub

    Private Sub cmd_apply_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_apply.Click
        ' frmWeb's load handler runs before this form's values are written into the general row
        ' below.
        frmWeb.cmd_load_Click(sender, e)
        ' The cascade choices are pushed again here so FrmInteractions matches even when no
        ' cascade button changed.
        If My.Forms.m_FrmInteractions Is Nothing = False Then
            If rad_CascadeTop.Checked = True Then
                FrmInteractions.rad_CascadeTop.Checked = True
            Else
                FrmInteractions.rad_UpwardsTop.Checked = True
            End If
            If rad_CascadeBottom.Checked = True Then
                FrmInteractions.rad_CascadeBottom.Checked = True
            Else
                FrmInteractions.rad_UpwardsBottom.Checked = True
            End If
        End If


        ' Only row 0 of the general table is used. It is created on the first Apply and updated in
        ' place afterwards.
        If FrmSpecies.ds.general.Rows.Count = 0 Then
            Dim newRow As DataSet1.generalRow = FrmSpecies.ds.general.NewgeneralRow

            ' Each two-way choice is stored as one Boolean for its first button, and
            ' cmd_exit_click maps False back to the partner button.
            newRow.rad_levels = rad_3lev.Checked
            newRow.rad_CascadeTop = rad_CascadeTop.Checked
            newRow.rad_CascadeBottom = rad_CascadeBottom.Checked
            newRow.chk_legend_pred = chk_legend_pred.Checked
            newRow.chk_legend_preytop = chk_legend_preytop.Checked
            newRow.chk_legend_preylow = chk_legend_preylow.Checked
            newRow.chk_level = chk_scale.Checked
            newRow.chk_nopreytop = chk_nopreytop.Checked
            newRow.chk_nopreylow = chk_nopreylow.Checked
            newRow.txt_head_pred = txt_head_pred.Text
            newRow.txt_head_preytop = txt_head_preytop.Text
            newRow.txt_head_preylow = txt_head_preylow.Text
            newRow.txt_scale_pred = txt_scale_pred.Text
            newRow.txt_scale_preytop = txt_scale_preytop.Text
            newRow.txt_scale_preylow = txt_scale_preylow.Text
            newRow.legend_order = rad_Legend1.Checked
            newRow.scale_hach = lst_hach.SelectedIndex
            newRow.rad_linkshape = rad_triangle.Checked
            FrmSpecies.ds.general.AddgeneralRow(newRow)
        Else
            ' The fields are the same as for the new row, so the two lists must be kept in step
            ' when a setting is added.
            FrmSpecies.ds.general(0).rad_levels = rad_3lev.Checked
            FrmSpecies.ds.general(0).rad_CascadeTop = rad_CascadeTop.Checked
            FrmSpecies.ds.general(0).rad_CascadeBottom = rad_CascadeBottom.Checked
            FrmSpecies.ds.general(0).chk_legend_pred = chk_legend_pred.Checked
            FrmSpecies.ds.general(0).chk_legend_preytop = chk_legend_preytop.Checked
            FrmSpecies.ds.general(0).chk_legend_preylow = chk_legend_preylow.Checked
            FrmSpecies.ds.general(0).chk_level = chk_scale.Checked
            FrmSpecies.ds.general(0).chk_nopreytop = chk_nopreytop.Checked
            FrmSpecies.ds.general(0).chk_nopreylow = chk_nopreylow.Checked
            FrmSpecies.ds.general(0).txt_head_pred = txt_head_pred.Text
            FrmSpecies.ds.general(0).txt_head_preytop = txt_head_preytop.Text
            FrmSpecies.ds.general(0).txt_head_preylow = txt_head_preylow.Text
            FrmSpecies.ds.general(0).txt_scale_pred = txt_scale_pred.Text
            FrmSpecies.ds.general(0).txt_scale_preytop = txt_scale_preytop.Text
            FrmSpecies.ds.general(0).txt_scale_preylow = txt_scale_preylow.Text
            FrmSpecies.ds.general(0).legend_order = rad_Legend1.Checked
            FrmSpecies.ds.general(0).scale_hach = lst_hach.SelectedIndex
            FrmSpecies.ds.general(0).rad_linkshape = rad_triangle.Checked
        End If
    End Sub

    ''' <summary>
    ''' OK is Apply followed by hiding, so the instance and its control states survive for the next
    ''' opening.
    ''' </summary>
    Private Sub cmd_ok_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        cmd_apply_click(sender, e)
        Me.Hide()
    End Sub
    Private Sub cmd_exit_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exit.Click
        ' With nothing applied yet, cancel resets to fixed defaults: three levels, both cascades,
        ' all legends on, and the common scale and no-prey marks off.
        If FrmSpecies.ds.general.Rows.Count = 0 Then
            txt_scale_pred.Text = "0"
            txt_scale_preylow.Text = "0"
            txt_scale_preytop.Text = "0"
            rad_CascadeTop.Checked = True
            rad_CascadeBottom.Checked = True
            chk_legend_pred.Checked = True
            chk_legend_preytop.Checked = True
            chk_legend_preylow.Checked = True
            txt_head_pred.Text = "Mid species"
            txt_head_preytop.Text = "Top species"
            txt_head_preylow.Text = "Bottom species"
            rad_3lev.Checked = True
            chk_scale.Checked = False
            chk_nopreytop.Checked = False
            chk_nopreylow.Checked = False
            lst_hach.SelectedIndex = 0
            lst_hach.Text = ""
        Else
            ' Text fields are restored first. The Checked assignments below fire the change
            ' handlers, which then rebuild the enabled states from the restored values.
            txt_head_pred.Text = FrmSpecies.ds.general(0).txt_head_pred
            txt_head_preytop.Text = FrmSpecies.ds.general(0).txt_head_preytop
            txt_head_preylow.Text = FrmSpecies.ds.general(0).txt_head_preylow
            txt_scale_pred.Text = FrmSpecies.ds.general(0).txt_scale_pred
            txt_scale_preytop.Text = FrmSpecies.ds.general(0).txt_scale_preytop
            txt_scale_preylow.Text = FrmSpecies.ds.general(0).txt_scale_preylow
            lst_hach.SelectedIndex = FrmSpecies.ds.general(0).scale_hach
            If FrmSpecies.ds.general(0).rad_levels = True Then rad_3lev.Checked = True Else rad_2lev.Checked = True
            If FrmSpecies.ds.general(0).chk_legend_pred = True Then chk_legend_pred.Checked = True Else chk_legend_pred.Checked = False
            If FrmSpecies.ds.general(0).chk_legend_preytop = True Then chk_legend_preytop.Checked = True Else chk_legend_preytop.Checked = False
            If FrmSpecies.ds.general(0).chk_legend_preylow = True Then chk_legend_preylow.Checked = True Else chk_legend_preylow.Checked = False
            If FrmSpecies.ds.general(0).chk_level = True Then chk_scale.Checked = True Else chk_scale.Checked = False
            If FrmSpecies.ds.general(0).chk_nopreytop = True Then chk_nopreytop.Checked = True Else chk_nopreytop.Checked = False
            If FrmSpecies.ds.general(0).chk_nopreylow = True Then chk_nopreylow.Checked = True Else chk_nopreylow.Checked = False
            ' Restoring a cascade can clear a no-prey box just restored above. When the value
            ' changes, it also pushes the choice into an existing FrmInteractions.
            If FrmSpecies.ds.general(0).rad_CascadeTop = True Then rad_CascadeTop.Checked = True Else rad_UpwardsTop.Checked = True
            If FrmSpecies.ds.general(0).rad_CascadeBottom = True Then rad_CascadeBottom.Checked = True Else rad_UpwardsBottom.Checked = True
            If FrmSpecies.ds.general(0).legend_order = True Then rad_Legend1.Checked = True Else rad_Legend2.Checked = True
            ' Link shape is restored last. If it changes, its handler recomputes which no-prey
            ' boxes are enabled under the restored shape.
            If FrmSpecies.ds.general(0).rad_linkshape = True Then rad_triangle.Checked = True Else rad_bar.Checked = True

        End If
        Me.Hide()
    End Sub

    Private Sub FrmOptions_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled so the form is only hidden and keeps its instance.
        ' Closing it from the title bar therefore acts like cancel and reverts any unapplied edits.
        ' When the program or the system closes every window, this one closes too.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        cmd_exit_click(sender, e)
    End Sub
End Class
