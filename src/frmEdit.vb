''' <summary>
''' A dialog that edits one entry of a species list held on FrmSpecies: a predator, an upper prey or
''' a lower prey, chosen by whichever of the flags editPredator, editPreyTop or editPreyLow the
''' caller has set before showing it. Picking a row in lst_edit copies that entry's abundance text,
''' label text, colour and hatch index into this form. cmd_apply writes them back and redraws the
''' entry's 30x20 swatch, and then sets frmWeb.changed. cmd_edit applies, resets the form and closes
''' it, while cmd_esc only clears the flags and closes. The chosen colour is held in
''' txt_edit_name.BackColor between the colour button, the list load and apply.
''' </summary>
Public Class FrmEdit

    ''' <summary>
    ''' One ColorDialog kept for the form's lifetime, so its settings are reused on each click of
    ''' the colour button.
    ''' </summary>
    Public cd As New ColorDialog

    ''' <summary>
    ''' Opens the colour picker seeded with the colour now shown on the name box. Cancelling leaves
    ''' both that colour and the shared custom colours unchanged.
    ''' </summary>
    Private Sub cmd_edit_col_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_edit_col.Click
        cd.Color = Me.txt_edit_name.BackColor
        cd.FullOpen = True
        ' Custom colours come from FrmSpecies.mycolors and are written back on OK, so colours
        ' defined here carry over to later edits and to FrmSpecies.
        cd.CustomColors = FrmSpecies.mycolors

        If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_edit_name.BackColor = cd.Color
            FrmSpecies.mycolors = cd.CustomColors
        End If
    End Sub

    ''' <summary>
    ''' current_index is used directly on the FrmSpecies arrays, so the rows of lst_edit must be in
    ''' the same order as the arrays of the group being edited.
    ''' </summary>
    Private Sub lst_edit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_edit.SelectedIndexChanged
        Dim current_index As Integer = Me.lst_edit.SelectedIndex

        ' The three checks are separate Ifs, not ElseIf. If more than one flag were set, the last
        ' matching group's values would be the ones left on screen.
        If FrmSpecies.editPredator = True Then
            Me.txt_edit_abund.Text = FrmSpecies.tb_pred_abund(current_index).Text
            Me.txt_edit_name.Text = FrmSpecies.tb_pred_lbl(current_index).Text
            Me.txt_edit_name.BackColor = FrmSpecies.pred_col(current_index)
            ' The hatch list position is the stored hatch index, 0 for solid up to 7, the same
            ' numbering cmd_apply uses to pick a brush.
            Me.lst_edit_hach.SelectedIndex = FrmSpecies.PredHach_index(current_index)
        End If
        If FrmSpecies.editPreyTop = True Then
            Me.txt_edit_abund.Text = FrmSpecies.tb_preyTop_abund(current_index).Text
            Me.txt_edit_name.Text = FrmSpecies.tb_preyTop_lbl(current_index).Text
            Me.txt_edit_name.BackColor = FrmSpecies.preyTop_col(current_index)
            Me.lst_edit_hach.SelectedIndex = FrmSpecies.PreyTopHach_index(current_index)
        End If
        If FrmSpecies.editPreyLow = True Then
            Me.txt_edit_abund.Text = FrmSpecies.tb_preyLow_abund(current_index).Text
            Me.txt_edit_name.Text = FrmSpecies.tb_preyLow_lbl(current_index).Text
            Me.txt_edit_name.BackColor = FrmSpecies.preyLow_col(current_index)
            Me.lst_edit_hach.SelectedIndex = FrmSpecies.PreyLowHach_index(current_index)
        End If
    End Sub

    ''' <summary>
    ''' Cancel clears all three flags without writing anything back, so a later apply cannot write
    ''' into a group by mistake. Focus then returns to FrmSpecies.txt_name.
    ''' </summary>
    Private Sub cmd_esc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_esc.Click
        FrmSpecies.editPreyTop = False
        FrmSpecies.editPreyLow = False
        FrmSpecies.editPredator = False
        FrmSpecies.txt_name.Select()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the dialog's values into the selected entry of the flagged group, then redraws that
    ''' entry's swatch from the stored colour and hatch index. The predator, upper prey and lower
    ''' prey blocks repeat the same steps on their own arrays.
    ''' </summary>
    Private Sub cmd_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_apply.Click
        Dim current_index As Integer = Me.lst_edit.SelectedIndex
        If FrmSpecies.editPredator = True Then
            FrmSpecies.tb_pred_abund(current_index).Text = Me.txt_edit_abund.Text
            FrmSpecies.tb_pred_lbl(current_index).Text = Me.txt_edit_name.Text
            FrmSpecies.pred_col(current_index) = Me.txt_edit_name.BackColor
            ' The hatch index is stored before the brushes are built, so the choice below reads
            ' the new value and not the old one.
            FrmSpecies.PredHach_index(current_index) = Me.lst_edit_hach.SelectedIndex

            ' Every brush is built, whichever is needed: a solid fill for index 0 and
            ' black-on-colour patterns for 1 to 7. Only one of them is used for drawing.
            Dim MyBrush As New SolidBrush(FrmSpecies.pred_col(current_index))
            ' Create an instance of a HatchBrush.
            Dim myHorizontalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Horizontal, Color.Black, FrmSpecies.pred_col(current_index))
            Dim myVerticalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Vertical, Color.Black, FrmSpecies.pred_col(current_index))
            Dim myCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Cross, Color.Black, FrmSpecies.pred_col(current_index))
            Dim myForwardDiagnoalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, FrmSpecies.pred_col(current_index))
            Dim myBackwardDiagonalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, FrmSpecies.pred_col(current_index))
            Dim myDiagonalCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DiagonalCross, Color.Black, FrmSpecies.pred_col(current_index))
            ' Despite its name, this brush draws the DottedDiamond pattern, which is what index 7
            ' shows.
            Dim myDottedGridBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DottedDiamond, Color.Black, FrmSpecies.pred_col(current_index))

            ' Starts as the solid brush, so any index outside 0 to 7 also draws solid. For
            ' example, -1 from an empty hatch list gives a solid swatch. Index 3 ends as the Cross
            ' pattern.
            Dim my_brush As Brush = MyBrush
            If FrmSpecies.PredHach_index(current_index) = 0 Then : my_brush = MyBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 1 Then : my_brush = myHorizontalHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 2 Then : my_brush = myVerticalHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 3 Then : my_brush = myCrossHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 4 Then : my_brush = myForwardDiagnoalHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 5 Then : my_brush = myBackwardDiagonalHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 6 Then : my_brush = myDiagonalCrossHatchBrush : End If
            If FrmSpecies.PredHach_index(current_index) = 7 Then : my_brush = myDottedGridBrush : End If

            ' A new 30x20 bitmap is made on each apply and filled edge to edge. FrmSpecies.bmp and
            ' FrmSpecies.g are shared fields that are overwritten here, while the picture box
            ' keeps its own reference to this bitmap.
            FrmSpecies.bmp = New Bitmap(30, 20)
            FrmSpecies.g = Graphics.FromImage(FrmSpecies.bmp)
            FrmSpecies.g.FillRectangle(my_brush, 0, 0, 30, 20)
            ' The swatch is set as the BackgroundImage of the picture box at the same index as the
            ' entry's text boxes.
            FrmSpecies.pb_PredHach(current_index).BackgroundImage = FrmSpecies.bmp

        End If
        ' Same steps as the predator block, applied to the upper prey arrays and their picture
        ' boxes.
        If FrmSpecies.editPreyTop = True Then
            FrmSpecies.tb_preyTop_abund(current_index).Text = Me.txt_edit_abund.Text
            FrmSpecies.tb_preyTop_lbl(current_index).Text = Me.txt_edit_name.Text
            FrmSpecies.preyTop_col(current_index) = Me.txt_edit_name.BackColor
            FrmSpecies.PreyTopHach_index(current_index) = Me.lst_edit_hach.SelectedIndex

            Dim MyBrush As New SolidBrush(FrmSpecies.preyTop_col(current_index))
            ' Create an instance of a HatchBrush.
            Dim myHorizontalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Horizontal, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myVerticalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Vertical, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Cross, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myForwardDiagnoalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myBackwardDiagonalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myDiagonalCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DiagonalCross, Color.Black, FrmSpecies.preyTop_col(current_index))
            Dim myDottedGridBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DottedDiamond, Color.Black, FrmSpecies.preyTop_col(current_index))

            Dim my_brush As Brush = MyBrush
            If FrmSpecies.PreyTopHach_index(current_index) = 0 Then : my_brush = MyBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 1 Then : my_brush = myHorizontalHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 2 Then : my_brush = myVerticalHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 3 Then : my_brush = myCrossHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 4 Then : my_brush = myForwardDiagnoalHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 5 Then : my_brush = myBackwardDiagonalHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 6 Then : my_brush = myDiagonalCrossHatchBrush : End If
            If FrmSpecies.PreyTopHach_index(current_index) = 7 Then : my_brush = myDottedGridBrush : End If

            ' A fresh bitmap again, so the upper prey swatch does not share an image with any
            ' other entry.
            FrmSpecies.bmp = New Bitmap(30, 20)
            FrmSpecies.g = Graphics.FromImage(FrmSpecies.bmp)
            FrmSpecies.g.FillRectangle(my_brush, 0, 0, 30, 20)
            FrmSpecies.pb_PreyTopHach(current_index).BackgroundImage = FrmSpecies.bmp

        End If
        ' Same steps again for the lower prey arrays.
        If FrmSpecies.editPreyLow = True Then
            FrmSpecies.tb_preyLow_abund(current_index).Text = Me.txt_edit_abund.Text
            FrmSpecies.tb_preyLow_lbl(current_index).Text = Me.txt_edit_name.Text
            FrmSpecies.preyLow_col(current_index) = Me.txt_edit_name.BackColor
            FrmSpecies.PreyLowHach_index(current_index) = Me.lst_edit_hach.SelectedIndex

            Dim MyBrush As New SolidBrush(FrmSpecies.preyLow_col(current_index))
            ' Create an instance of a HatchBrush.
            Dim myHorizontalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Horizontal, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myVerticalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Vertical, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Cross, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myForwardDiagnoalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myBackwardDiagonalHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myDiagonalCrossHatchBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DiagonalCross, Color.Black, FrmSpecies.preyLow_col(current_index))
            Dim myDottedGridBrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DottedDiamond, Color.Black, FrmSpecies.preyLow_col(current_index))

            Dim my_brush As Brush = MyBrush
            If FrmSpecies.PreyLowHach_index(current_index) = 0 Then : my_brush = MyBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 1 Then : my_brush = myHorizontalHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 2 Then : my_brush = myVerticalHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 3 Then : my_brush = myCrossHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 4 Then : my_brush = myForwardDiagnoalHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 5 Then : my_brush = myBackwardDiagonalHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 6 Then : my_brush = myDiagonalCrossHatchBrush : End If
            If FrmSpecies.PreyLowHach_index(current_index) = 7 Then : my_brush = myDottedGridBrush : End If

            ' As in the other blocks, the shared bmp and g fields now point at this swatch.
            FrmSpecies.bmp = New Bitmap(30, 20)
            FrmSpecies.g = Graphics.FromImage(FrmSpecies.bmp)
            FrmSpecies.g.FillRectangle(my_brush, 0, 0, 30, 20)
            FrmSpecies.pb_PreyLowHach(current_index).BackgroundImage = FrmSpecies.bmp

        End If

        ' Set after the group blocks, even when no flag matched. Whatever reads frmWeb.changed
        ' will therefore see a change after any apply.
        frmWeb.changed = True
    End Sub

    ''' <summary>
    ''' OK applies first, while the flags are still set, and only then clears them. Reversing that
    ''' order would make the apply write nothing.
    ''' </summary>
    Private Sub cmd_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_edit.Click
        cmd_apply_Click(sender, e)
        FrmSpecies.editPreyTop = False
        FrmSpecies.editPreyLow = False
        FrmSpecies.editPredator = False

        ' The fields are reset before closing, so a later showing of this same instance starts
        ' blank.
        Me.txt_edit_abund.Text = ""
        Me.txt_edit_name.Text = ""
        ' Index 0 is the solid, unhatched fill in the numbering used by cmd_apply.
        Me.lst_edit_hach.SelectedIndex = 0
        ' White is the default colour that the colour button will offer next time unless a row is
        ' loaded first.
        Me.txt_edit_name.BackColor = Color.White
        FrmSpecies.txt_name.Select()
        Me.Close()
    End Sub

End Class
