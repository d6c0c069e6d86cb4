' Draws a food-web diagram of up to three levels into an off-screen bitmap each time pic_1 paints.
' It first builds per-species pens and fill brushes for the predator, low-prey and top-prey
' groups, using colours and hatch indices on FrmSpecies. It then draws in a fixed order: a white
' background, a legend column, each level as a row of proportional bars or of circles, a scale
' bar, and the link shapes between levels. The links are triangles, or bands joining two bars in
' bar mode, and every layout choice comes from FrmOptions controls. It reads form-level arrays
' such as rel_pred, PredAbundance and the link matrices, which must be sized and filled before a
' paint arrives. State kept between paints includes bmp, g, the brush arrays, the scl_ scale
' widths and the painting flag.
Partial Public Class frmWeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole body sits inside Try/Finally, so painting is cleared even when a drawing step
    ''' throws; otherwise every later paint would stop at the guard. Nothing is drawn through
    ''' e.Graphics. All output goes into bmp through the g field, and pic_1 is resized to the bitmap
    ''' further down.
    ''' </summary>
    Private Sub pic_1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic_1.Paint
        ' Under Mono a message box repaints pic_1 as it disables and enables this form, so a paint
        ' would start inside the one that shows it. That repaint is skipped; g stays with the first.
        If painting Then Exit Sub
        painting = True
        Try

        ' Three fonts are made on every pass: fnt_std for legend labels, fnt_sml for scale
        ' captions and the bold fnt_hd for legend headers.
        Dim fnt_std As Font
        fnt_std = New Font("Arial", 11)
        Dim fnt_sml As Font
        fnt_sml = New Font("Arial", 9)
        Dim fnt_hd As Font
        fnt_hd = New Font("Arial", 11, FontStyle.Bold)

        Dim b As SolidBrush
        ' b is the black brush for every string drawn here; the pattern lines of the hatches use
        ' Color.Black directly instead.
        b = New SolidBrush(Color.Black)

        ' indx walks the brush arrays, while idz and idi are the outer and inner species indexes
        ' in the nested legend, layout and link loops.
        Dim indx As Integer
        Dim idz As Integer
        Dim idi As Integer

        ' Each final-brush array gets one slot per species label of its group. Because the upper
        ' bound is Length - 1, a group with no labels gets an empty array, and every loop over it
        ' runs zero times. Preserve keeps old entries when the count grows, but the loops below
        ' overwrite every slot on each pass anyway.
        ReDim Preserve colR(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colBlow(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBtop(FrmSpecies.tb_preyTop_lbl.Length - 1)

        ' The colp arrays hold one pen per species for the thin link lines drawn over the
        ' triangles in triangle mode.
        ReDim Preserve colpR(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colpBlow(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colpBtop(FrmSpecies.tb_preyTop_lbl.Length - 1)


        ' Each predator gets eight candidate brushes. Going by the loops below, suffix n is solid,
        ' h horizontal, v vertical, c cross, l forward diagonal, r backward diagonal, d diagonal
        ' cross and o dotted diamond. colR later refers to one of them.
        ReDim Preserve colR_n(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_h(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_v(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_c(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_l(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_r(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_d(FrmSpecies.tb_pred_lbl.Length - 1)
        ReDim Preserve colR_o(FrmSpecies.tb_pred_lbl.Length - 1)

        ' The same eight-brush set is built for the low-prey group, sized from that group's own
        ' label count.
        ReDim Preserve colBlow_n(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_h(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_v(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_c(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_l(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_r(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_d(FrmSpecies.tb_preyLow_lbl.Length - 1)
        ReDim Preserve colBlow_o(FrmSpecies.tb_preyLow_lbl.Length - 1)

        ' The same eight-brush set is built for the top-prey group, sized from its label count.
        ReDim Preserve colBtop_n(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_h(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_v(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_c(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_l(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_r(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_d(FrmSpecies.tb_preyTop_lbl.Length - 1)
        ReDim Preserve colBtop_o(FrmSpecies.tb_preyTop_lbl.Length - 1)


        ' Each predator gets a pen in its FrmSpecies colour. If reading the colour or making the
        ' pen throws, for example when pred_col has fewer entries than there are labels, that
        ' species falls back to white instead of ending the paint.
        For indx = 0 To colpR.Length - 1
            Try
                colpR(indx) = New Pen(FrmSpecies.pred_col(indx))
            Catch ex As Exception
                colpR(indx) = New Pen(Color.White)
            End Try
        Next

        For indx = 0 To colpBlow.Length - 1
            Try
                colpBlow(indx) = New Pen(FrmSpecies.preyLow_col(indx))
            Catch ex As Exception
                colpBlow(indx) = New Pen(Color.White)
            End Try
        Next

        For indx = 0 To colpBtop.Length - 1
            Try
                colpBtop(indx) = New Pen(FrmSpecies.preyTop_col(indx))
            Catch ex As Exception
                colpBtop(indx) = New Pen(Color.White)
            End Try
        Next

        ' These are solid fills in each predator's colour, with the same white fallback pattern
        ' that every brush loop in this file uses.
        For indx = 0 To colR_n.Length - 1
            Try
                colR_n(indx) = New SolidBrush((FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_n(indx) = New SolidBrush(Color.White)
            End Try
        Next

        ' HatchBrush takes the pattern colour first and the background second, so each hatched
        ' fill shows black lines over the species' own colour, or over white when the colour
        ' cannot be read.
        For indx = 0 To colR_h.Length - 1
            Try
                colR_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (Color.White))
            End Try
        Next
        For indx = 0 To colR_v.Length - 1
            Try
                colR_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colR_c.Length - 1
            Try
                colR_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colR_l.Length - 1
            Try
                colR_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colR_r.Length - 1
            Try
                colR_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colR_d.Length - 1
            Try
                colR_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colR_o.Length - 1
            Try
                colR_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (FrmSpecies.pred_col(indx)))
            Catch ex As Exception
                colR_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (Color.White))
            End Try
        Next
        ' the same with the other sgroups

        For indx = 0 To colBlow_n.Length - 1
            Try
                ' The low-prey brushes follow the predator pattern exactly, reading preyLow_col
                ' instead of pred_col.
                colBlow_n(indx) = New SolidBrush(FrmSpecies.preyLow_col(indx))
            Catch ex As Exception
                colBlow_n(indx) = New SolidBrush(Color.White)
            End Try
        Next

        For indx = 0 To colBlow_h.Length - 1
            Try
                colBlow_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_v.Length - 1
            Try
                colBlow_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_c.Length - 1
            Try
                colBlow_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_l.Length - 1
            Try
                colBlow_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_r.Length - 1
            Try
                colBlow_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_d.Length - 1
            Try
                colBlow_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBlow_o.Length - 1
            Try
                colBlow_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (FrmSpecies.preyLow_col(indx)))
            Catch ex As Exception
                colBlow_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_n.Length - 1
            Try
                ' The top-prey brushes read preyTop_col and use the same eight styles and white
                ' fallback.
                colBtop_n(indx) = New SolidBrush(FrmSpecies.preyTop_col(indx))
            Catch ex As Exception
                colBtop_n(indx) = New SolidBrush(Color.White)
            End Try
        Next

        For indx = 0 To colBtop_h.Length - 1
            Try
                colBtop_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_h(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_v.Length - 1
            Try
                colBtop_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_v(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_c.Length - 1
            Try
                colBtop_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_c(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_l.Length - 1
            Try
                colBtop_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_l(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_r.Length - 1
            Try
                colBtop_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_r(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_d.Length - 1
            Try
                colBtop_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_d(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (Color.White))
            End Try
        Next

        For indx = 0 To colBtop_o.Length - 1
            Try
                colBtop_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (FrmSpecies.preyTop_col(indx)))
            Catch ex As Exception
                colBtop_o(indx) = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (Color.White))
            End Try
        Next
        ' colR(idz) is picked from the predator's hatch index. Values 1 to 7 select the h, v, c,
        ' l, r, d and o brushes in that order, and any other value, 0 included, gives the solid
        ' brush. For example, PredHach_index(2) = 5 makes predator 2 fill with the
        ' backward-diagonal brush. colR holds a reference to that brush object, not a new brush.
        For idz = 0 To FrmSpecies.tb_pred_lbl.Length - 1


            '... Pred Hachures. Hier werden schwarze H__achure drauf gesetzt
            '... Es gibt 7 verschiedene Muster + "no hachure.

            If FrmSpecies.PredHach_index(idz) = 1 Then
                colR(idz) = colR_h(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 2 Then
                colR(idz) = colR_v(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 3 Then
                colR(idz) = colR_c(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 4 Then
                colR(idz) = colR_l(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 5 Then
                colR(idz) = colR_r(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 6 Then
                colR(idz) = colR_d(idz)
            ElseIf FrmSpecies.PredHach_index(idz) = 7 Then
                colR(idz) = colR_o(idz)
            Else
                colR(idz) = colR_n(idz)
            End If
        Next
        ' Low prey use the same index-to-brush mapping through PreyLowHach_index.
        For idz = 0 To FrmSpecies.tb_preyLow_lbl.Length - 1
            If FrmSpecies.PreyLowHach_index(idz) = 1 Then
                colBlow(idz) = colBlow_h(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 2 Then
                colBlow(idz) = colBlow_v(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 3 Then
                colBlow(idz) = colBlow_c(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 4 Then
                colBlow(idz) = colBlow_l(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 5 Then
                colBlow(idz) = colBlow_r(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 6 Then
                colBlow(idz) = colBlow_d(idz)
            ElseIf FrmSpecies.PreyLowHach_index(idz) = 7 Then
                colBlow(idz) = colBlow_o(idz)
            Else
                colBlow(idz) = colBlow_n(idz)
            End If
        Next
        ' Top prey use the same index-to-brush mapping through PreyTopHach_index.
        For idz = 0 To FrmSpecies.tb_preyTop_lbl.Length - 1
            If FrmSpecies.PreyTopHach_index(idz) = 1 Then
                colBtop(idz) = colBtop_h(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 2 Then
                colBtop(idz) = colBtop_v(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 3 Then
                colBtop(idz) = colBtop_c(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 4 Then
                colBtop(idz) = colBtop_l(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 5 Then
                colBtop(idz) = colBtop_r(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 6 Then
                colBtop(idz) = colBtop_d(idz)
            ElseIf FrmSpecies.PreyTopHach_index(idz) = 7 Then
                colBtop(idz) = colBtop_o(idz)
            Else
                colBtop(idz) = colBtop_n(idz)
            End If
        Next


        ' The bitmap is 1234 wide in both modes. Only the height changes: 1075 enlarged and 775
        ' otherwise. pic_1 is set to the same size further down. The bitmap of the previous paint
        ' is freed, unless pic_1 still shows it.
        If bmp IsNot Nothing AndAlso bmp IsNot pic_1.Image Then bmp.Dispose()
        ' The height chosen here matches the level rows set further down: the low level sits at y
        ' 910 in the enlarged bitmap and at 660 otherwise.
        If chk_enlarge.Checked = True Then

            bmp = New Bitmap(1234, 1075)

            ' From here on, g draws into the new bitmap, and every Fill and Draw call in this
            ' method targets bmp rather than the screen.
            g = Graphics.FromImage(bmp)
            ' A new Bitmap starts out transparent, so it is filled white before anything else is
            ' drawn.
            g.FillRectangle(Brushes.White, 0, 0, 1234, 1075)
        Else

            bmp = New Bitmap(1234, 775)

            g = Graphics.FromImage(bmp)

            g.FillRectangle(Brushes.White, 0, 0, 1234, 775)
        End If

        ' When newfile is set, the pass ends with just the white bitmap, and the legend, levels,
        ' scales and links are all skipped.
        If newfile Then
        Else
            ' HighQuality smoothing antialiases the circles, triangle edges and slanted link lines
            ' drawn below.
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            'legend entries
            If FrmOptions.rad_Legend2.Checked Then

                ' The legend column starts at y 120, and every item drawn moves y down: 22 after a
                ' header, 20 after a species row and 5 between groups. Each swatch is a 12 by 12
                ' square at x 1040, with its label at x 1061 drawn 3 pixels higher so the text
                ' lines up with the square. With one header and two rows, the header sits at 120
                ' and the swatches at 142 and 162.
                y = 120

                If FrmOptions.chk_legend_pred.Checked Then
                    'pred



                    If preds > 0 Or summe_allerlinks_TopDown > 0 Or summe_allerlinks_LowUp > 0 Then
                        ' In this ordering the header appears when the group has individuals or
                        ' when any of the listed link totals is positive, so a group present only
                        ' through links still gets a heading.
                        g.DrawString(FrmOptions.txt_head_pred.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    ' Each row has its own Try, so an error on one species, such as a label array
                    ' shorter than PredAbundance, drops only that row, and y does not advance for
                    ' it.
                    For idz = 0 To PredAbundance.Length - 1
                        Try
                            ' A predator gets a legend row when it has individuals or a positive
                            ' top-down or prey-up link sum; the circle count further down uses the
                            ' same test.
                            If PredAbundance(idz) > 0 Or linksumme_topdown(idz) > 0 Or linksumme_PreyUp(idz) > 0 Then
                                g.FillRectangle(colR(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_pred_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try

                    Next
                End If
                ' The 5-pixel gap is added even when the group above was switched off, so a hidden
                ' group still shifts the next one down.
                y = y + 5
                ' Top prey appear in the legend only when three-level mode is selected.
                If FrmOptions.chk_legend_preytop.Checked And FrmOptions.rad_3lev.Checked Then

                    'preytop
                    If preysTop > 0 Or summe_allerlinks_TopDown > 0 Or summe_allerlinks_TopUp > 0 Then
                        g.DrawString(FrmOptions.txt_head_preytop.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    For idz = 0 To PreyTopAbundance.Length - 1
                        Try
                            ' A top-prey row needs individuals or a positive bottom-up link sum.
                            If PreyTopAbundance(idz) > 0 Or linksumme_bottomup(idz) > 0 Then
                                g.FillRectangle(colBtop(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_preyTop_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
                y = y + 5
                If FrmOptions.chk_legend_preylow.Checked Then

                    'preylow
                    If preysLow > 0 Or summe_allerlinks_LowDown > 0 Then
                        g.DrawString(FrmOptions.txt_head_preylow.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    For idz = 0 To PreyLowAbundance.Length - 1
                        Try
                            ' A low-prey row needs individuals or a positive linksumme_preyLow
                            ' entry, the same test used for low-prey circles.
                            If PreyLowAbundance(idz) > 0 Or linksumme_preyLow(idz) > 0 Then
                                g.FillRectangle(colBlow(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_preyLow_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
            Else
                ' The alternative ordering lists top prey first, then predators, then low prey,
                ' starting from the same y of 120.
                y = 120
                If FrmOptions.chk_legend_preytop.Checked And FrmOptions.rad_3lev.Checked Then

                    'preytop
                    If preysTop > 0 Or summe_allerlinks_TopDown > 0 Or summe_allerlinks_TopUp > 0 Then
                        g.DrawString(FrmOptions.txt_head_preytop.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    For idz = 0 To PreyTopAbundance.Length - 1
                        Try
                            If PreyTopAbundance(idz) > 0 Or linksumme_bottomup(idz) > 0 Then
                                g.FillRectangle(colBtop(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_preyTop_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
                y = y + 5
                If FrmOptions.chk_legend_pred.Checked Then
                    'pred

                    If preds > 0 Then
                        ' In this ordering the predator header and rows depend on abundance alone
                        ' (preds and PredAbundance), without the link sums that the first ordering
                        ' also accepts.
                        g.DrawString(FrmOptions.txt_head_pred.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    For idz = 0 To PredAbundance.Length - 1
                        Try
                            If PredAbundance(idz) > 0 Then
                                g.FillRectangle(colR(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_pred_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
                y = y + 5
                If FrmOptions.chk_legend_preylow.Checked Then

                    'preylow
                    If preysLow > 0 Or summe_allerlinks_LowDown > 0 Then
                        g.DrawString(FrmOptions.txt_head_preylow.Text, fnt_hd, b, 1040, y)
                        y = y + 22
                    End If

                    For idz = 0 To PreyLowAbundance.Length - 1
                        Try
                            If PreyLowAbundance(idz) > 0 Or linksumme_preyLow(idz) > 0 Then
                                g.FillRectangle(colBlow(idz), 1040, y, 12, 12)
                                g.DrawRectangle(Pens.Black, 1040, y, 12, 12)
                                g.DrawString(CStr(FrmSpecies.tb_preyLow_lbl(idz).Text), fnt_std, b, 1061, y - 3)
                                y = y + 20
                            End If
                        Catch ex As Exception

                        End Try

                    Next
                End If
            End If


            'legend entries
            'wo ist y , hat zuvor einen Wert
            'legend entries

            Dim ziel_preyLow(FrmSpecies.tb_preyLow_lbl.Length - 1) As Integer
            ' The ziel_ arrays hold the x centre of each species' circle for levels drawn as
            ' circles. Entries stay 0 for species without a circle and for levels drawn as bars,
            ' whose link endpoints come from the _ziel arrays instead.
            Dim ziel_preyTop(FrmSpecies.tb_preyTop_lbl.Length - 1) As Integer
            Dim ziel_pred(FrmSpecies.tb_pred_lbl.Length - 1) As Integer

            ' pred_preyTop_linksumme is grown to the larger of the predator and top-prey counts,
            ' because it is read by top-prey index when link totals are weighted further down.
            If PredAbundance.Length > PreyTopAbundance.Length Then
                ReDim Preserve pred_preyTop_linksumme(PredAbundance.Length - 1)
            Else
                ReDim Preserve pred_preyTop_linksumme(PreyTopAbundance.Length - 1)
            End If
            ' pred_preyLow_linksumme is grown the same way; it is read by low-prey index in a loop
            ' that has no Try around it.
            If PredAbundance.Length > PreyLowAbundance.Length Then
                ReDim Preserve pred_preyLow_linksumme(PredAbundance.Length - 1)
            Else
                ReDim Preserve pred_preyLow_linksumme(PreyLowAbundance.Length - 1)
            End If

            ' pic_1 is given the same size as the bitmap, in both modes.
            If chk_enlarge.Checked = True Then
                Me.pic_1.Width = 1234

                Me.pic_1.Height = 1075
            Else
                Me.pic_1.Width = 1234
                Me.pic_1.Height = 775
            End If

            'EEEEEEEEEEEEEEE make buttom line level

            Dim bar_pred As Integer
            ' The bar_ values are the top y of each level's row; bars are 60 pixels high and
            ' circles 26, and ax_bar is the width of the bar segment being drawn.
            Dim bar_preyLow As Integer
            Dim bar_preyTop As Integer
            Dim ax_bar As Integer

            ' In three-level mode the top prey sit at y 50, and the predator row moves down 3.5
            ' pixels per scr_pred step. The Double result is rounded into the Integer with
            ' banker's rounding, so scr_pred.Value = 3 gives 150 + 10.5, stored as 160. In
            ' two-level mode the predators start at 50 and bar_preyTop is 10, although the top
            ' level is only drawn in three-level mode.
            If FrmOptions.rad_3lev.Checked Then
                If chk_enlarge.Checked = True Then
                    bar_pred = 280 + scr_pred.Value * 3.5
                    bar_preyLow = 910
                    bar_preyTop = 50

                Else
                    bar_pred = 150 + scr_pred.Value * 3.5

                    bar_preyLow = 660
                    bar_preyTop = 50
                End If
            Else
                If chk_enlarge.Checked = True Then
                    bar_pred = 50 + scr_pred.Value * 3.5
                    bar_preyLow = 910
                    bar_preyTop = 10
                Else
                    bar_pred = 50 + scr_pred.Value * 3.5
                    bar_preyLow = 660
                    bar_preyTop = 10
                End If
            End If

            'sum no. of links
            Dim number_pred_links As Integer = 0
            ' These counts give how many species of each level get a circle, using the same
            ' visibility tests as the legend. They set the circle spacing below.
            For idz = 0 To PredAbundance.Length - 1
                If PredAbundance(idz) > 0 Or linksumme_topdown(idz) > 0 Or linksumme_PreyUp(idz) > 0 Then number_pred_links = number_pred_links + 1
            Next idz
            Dim number_preyLow_links As Integer = 0
            For idz = 0 To PreyLowAbundance.Length - 1
                If PreyLowAbundance(idz) > 0 Or linksumme_preyLow(idz) > 0 Then number_preyLow_links = number_preyLow_links + 1
            Next idz
            ' When no low prey qualify, the full array length is used instead, so the spacing
            ' divides by a non-zero count whenever the level has entries.
            If number_preyLow_links = 0 Then number_preyLow_links = PreyLowAbundance.Length
            Dim number_preyTop_links As Integer = 0
            For idz = 0 To PreyTopAbundance.Length - 1
                If PreyTopAbundance(idz) > 0 Or linksumme_bottomup(idz) > 0 Then number_preyTop_links = number_preyTop_links + 1
            Next idz
            ' Top prey get the same fallback to the full array length when none qualify.
            If number_preyTop_links = 0 Then number_preyTop_links = PreyTopAbundance.Length

            ' Predators are drawn as bars when bar mode is on or chk_NopreyMid is unchecked, and
            ' as circles only when neither holds. Bars run left to right from x 10 with a width of
            ' 9 * rel_pred, so shares adding up to 100 fill x 10 to 910, just left of the scale
            ' bar at 920. For rel_pred = {40, 30, 30} the segments start at 10, 370 and 640 and
            ' are 360, 270 and 270 pixels wide.
            If FrmOptions.rad_bar.Checked Or FrmOptions.chk_NopreyMid.Checked = False Then
                'Trophic levels Pred, Prey as bars
                If preds > 0 Then
                    x = 10
                    For idz = 0 To PredAbundance.Length - 1
                        ax_bar = 9 * rel_pred(idz)
                        g.FillRectangle(colR(idz), x, bar_pred, ax_bar, 60)
                        ' Only segments with a positive share get an outline, so a species with no
                        ' share leaves no black stroke.
                        If rel_pred(idz) > 0 Then g.DrawRectangle(Pens.Black, x, bar_pred, ax_bar, 60)
                        x = x + ax_bar

                    Next
                End If

            Else
                ' Circles are 26 pixels across and evenly spread: the spacing is 900 / count, the
                ' first centre is half a spacing past x 10, and 13 is subtracted to get the left
                ' edge. With 3 visible predators the spacing is 300 and the centres fall at 160,
                ' 460 and 760. ziel_pred stores those centres as link endpoints.
                x = 10 + 450 / number_pred_links - 13
                For idz = 0 To PredAbundance.Length - 1

                    If PredAbundance(idz) > 0 Or linksumme_topdown(idz) > 0 Or linksumme_PreyUp(idz) > 0 Then
                        g.FillEllipse(colR(idz), x, bar_pred, 26, 26)
                        g.DrawEllipse(Pens.Black, x, bar_pred, 26, 26)
                        ziel_pred(idz) = x + 13
                        x = x + 900 / number_pred_links
                    End If
                Next

            End If

            ' The low level is drawn as circles only when bar mode is off, chk_nopreylow is
            ' checked and the bottom cascade is selected; every other combination draws bars.
            If FrmOptions.rad_bar.Checked Or FrmOptions.chk_nopreylow.Checked = False Or FrmOptions.rad_CascadeBottom.Checked = False Then
                If preysLow > 0 Then
                    x = 10
                    For idz = 0 To PreyLowAbundance.Length - 1
                        ax_bar = 9 * rel_preyLow(idz)
                        g.FillRectangle(colBlow(idz), x, bar_preyLow, ax_bar, 60)
                        If rel_preyLow(idz) > 0 Then g.DrawRectangle(Pens.Black, x, bar_preyLow, ax_bar, 60)
                        x = x + ax_bar
                    Next
                End If
            Else
                ' Low-prey circles use the same even spacing as the predator circles, on the
                ' low-prey row, and their centres go into ziel_preyLow.
                x = 10 + 450 / number_preyLow_links - 13
                For idz = 0 To PreyLowAbundance.Length - 1
                    If PreyLowAbundance(idz) > 0 Or linksumme_preyLow(idz) > 0 Then
                        g.FillEllipse(colBlow(idz), x, bar_preyLow, 26, 26)
                        g.DrawEllipse(Pens.Black, x, bar_preyLow, 26, 26)
                        ziel_preyLow(idz) = x + 13

                        x = x + 900 / number_preyLow_links
                    End If
                Next

            End If
            'ypytop
            If FrmOptions.rad_3lev.Checked Then
                ' The top level is drawn as circles only when bar mode is off, chk_nopreytop is
                ' checked and the top cascade is not selected. Every other combination draws bars.
                If FrmOptions.rad_bar.Checked = False And FrmOptions.rad_CascadeTop.Checked = False Then
                    If FrmOptions.chk_nopreytop.Checked = False Then

                        If preysTop > 0 Then
                            x = 10
                            For idz = 0 To PreyTopAbundance.Length - 1
                                ax_bar = 9 * rel_preyTop(idz)
                                g.FillRectangle(colBtop(idz), x, bar_preyTop, ax_bar, 60)
                                If rel_preyTop(idz) > 0 Then g.DrawRectangle(Pens.Black, x, bar_preyTop, ax_bar, 60)
                                x = x + ax_bar
                            Next
                        End If
                    Else
                        ' Top-prey circle centres are stored in ziel_preyTop, where the
                        ' predator-to-top triangles look for their apexes.
                        x = 10 + 450 / number_preyTop_links - 13
                        For idz = 0 To PreyTopAbundance.Length - 1
                            If PreyTopAbundance(idz) > 0 Or linksumme_bottomup(idz) > 0 Then
                                g.FillEllipse(colBtop(idz), x, bar_preyTop, 26, 26)
                                g.DrawEllipse(Pens.Black, x, bar_preyTop, 26, 26)
                                ziel_preyTop(idz) = x + 13
                                x = x + 900 / number_preyTop_links
                            End If
                        Next
                    End If
                Else
                    ' Top-prey bars use the same proportional layout from x 10 as the other
                    ' levels.
                    If preysTop > 0 Then
                        x = 10
                        For idz = 0 To PreyTopAbundance.Length - 1
                            ax_bar = 9 * rel_preyTop(idz)
                            g.FillRectangle(colBtop(idz), x, bar_preyTop, ax_bar, 60)
                            If rel_preyTop(idz) > 0 Then g.DrawRectangle(Pens.Black, x, bar_preyTop, ax_bar, 60)
                            x = x + ax_bar
                        Next
                    End If
                End If

            End If

            'the scale
            Dim form_scale As SolidBrush, form_scaleHachure, form_scaleHachure_v, form_scaleHachure_c, form_scaleHachure_d, form_scaleHachure_l, form_scaleHachure_r, form_scaleHachure_o As Drawing2D.HatchBrush
            ' The scale brushes use colScale.Color with the same hatch styles as the species
            ' brushes.
            form_scale = New SolidBrush(colScale.Color)
            form_scaleHachure = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, Color.Black, (colScale.Color))
            form_scaleHachure_v = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, Color.Black, (colScale.Color))
            form_scaleHachure_c = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, Color.Black, (colScale.Color))
            form_scaleHachure_l = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.ForwardDiagonal, Color.Black, (colScale.Color))
            form_scaleHachure_r = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, (colScale.Color))
            form_scaleHachure_d = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Black, (colScale.Color))
            form_scaleHachure_o = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DottedDiamond, Color.Black, (colScale.Color))

            ' The solid brush is the default, so a lst_hach index outside 0 to 7, such as -1 with
            ' nothing selected, still gives a filled scale bar.
            scaleHachures = form_scale
            If FrmOptions.lst_hach.SelectedIndex = 0 Then scaleHachures = form_scale
            If FrmOptions.lst_hach.SelectedIndex = 1 Then scaleHachures = form_scaleHachure
            If FrmOptions.lst_hach.SelectedIndex = 2 Then scaleHachures = form_scaleHachure_v
            If FrmOptions.lst_hach.SelectedIndex = 3 Then scaleHachures = form_scaleHachure_c
            If FrmOptions.lst_hach.SelectedIndex = 4 Then scaleHachures = form_scaleHachure_l
            If FrmOptions.lst_hach.SelectedIndex = 5 Then scaleHachures = form_scaleHachure_r
            If FrmOptions.lst_hach.SelectedIndex = 6 Then scaleHachures = form_scaleHachure_d
            If FrmOptions.lst_hach.SelectedIndex = 7 Then scaleHachures = form_scaleHachure_o


            ' z caps the scale at a fraction of the group's total. At the cap the bar is 9 * 100 *
            ' z pixels wide: 90 when a legend is shown and 315 when none is. From x 920, a
            ' 90-pixel bar ends at 1010, left of the legend column at 1040.
            If FrmOptions.chk_legend_pred.Checked Or FrmOptions.chk_legend_preytop.Checked Or FrmOptions.chk_legend_preylow.Checked Then
                z = 0.1
            Else
                z = 0.35
            End If

            ' draw 3 scales for pred, preylow and preytop
            If FrmOptions.txt_scale_pred.Enabled And Not FrmOptions.chk_NopreyMid.Checked Then
                ' The text box contents are compared as a number. Text that cannot be converted
                ' throws, which ends this pass through the Finally block.
                If FrmOptions.txt_scale_pred.Text > z * sum_gr Then
                    MsgBox("Scale is too high to be drawn")
                    ' An over-large value is replaced by z * sum_gr minus 0.5, rounded, which
                    ' comes close to rounding down. With z = 0.1 and sum_gr = 237, 23.7 - 0.5 =
                    ' 23.2 gives 23. The new value is written back to the options text box and
                    ' then sets the bar width.
                    FrmOptions.txt_scale_pred.Text = Math.Round(z * sum_gr - 0.5, 0)

                    ' scl_pred is the scale value as a percentage of sum_gr, and the bar uses 9
                    ' pixels per percent like the level bars. A scale of 20 out of 400 gives 5
                    ' percent, which is a 45-pixel bar.
                    scl_pred = 100 / sum_gr * FrmOptions.txt_scale_pred.Text

                    g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                    g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)

                    If FrmOptions.txt_scale_pred.Text > 0 Then
                        ' The caption is singular for exactly 1 and plural for any other positive
                        ' value; zero or negative values leave the bar without a caption.
                        If FrmOptions.txt_scale_pred.Text = 1 Then
                            g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                        Else
                            g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                        End If
                    End If
                Else
                    ' When the value is within range, scl_pred is not recalculated here, so the
                    ' width comes from whatever scl_pred already holds.
                    g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                    g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)

                    If FrmOptions.txt_scale_pred.Text > 0 Then
                        If FrmOptions.txt_scale_pred.Text = 1 Then
                            g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                        Else
                            g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                        End If
                    End If

                End If
            Else
                ' When the predator scale box is disabled or the mid level is hidden, the single
                ' scale goes to the low level if its box is enabled. Failing that it goes to the
                ' top level in three-level mode, and otherwise back to the predator row.
                If FrmOptions.txt_scale_preylow.Enabled Then
                    ' The low-level check compares against the total typed into txt_preylow_sum,
                    ' and scl_preyLow is the scale value as a percentage of that total.
                    If FrmOptions.txt_scale_preylow.Text > z * FrmOptions.txt_preylow_sum.Text Then
                        MsgBox("Scale is too high to be drawn")
                        FrmOptions.txt_scale_preylow.Text = Math.Round(z * preysLow - 0.5, 0)

                        scl_preyLow = 100 / FrmOptions.txt_preylow_sum.Text * FrmOptions.txt_scale_preylow.Text

                        g.FillRectangle(scaleHachures, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        If FrmOptions.txt_scale_preylow.Text > 0 Then
                            If FrmOptions.txt_scale_preylow.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyLow + 63)
                            Else
                                g.DrawString(FrmOptions.txt_scale_preylow.Text + " Individuals", fnt_sml, b, 920, bar_preyLow - 15)
                            End If
                        End If
                    Else
                        g.FillRectangle(scaleHachures, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        If FrmOptions.txt_scale_preylow.Text > 0 Then
                            If FrmOptions.txt_scale_preylow.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyLow + 63)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_preylow.Text + " Individuals"), fnt_sml, b, 920, bar_preyLow - 15)
                            End If
                        End If
                    End If
                Else
                    If FrmOptions.rad_3lev.Checked Then
                        ' The top-level check works the same way against txt_preytop_sum, and the
                        ' bar sits on the top-prey row at bar_preyTop.
                        If FrmOptions.txt_scale_preytop.Text > z * FrmOptions.txt_preytop_sum.Text Then
                            MsgBox("Scale is too high to be drawn")
                            FrmOptions.txt_scale_preytop.Text = Math.Round(z * preysTop - 0.5, 0)


                            scl_preyTop = 100 / FrmOptions.txt_preytop_sum.Text * FrmOptions.txt_scale_preytop.Text

                            g.FillRectangle(scaleHachures, 920, bar_preyTop, 9 * scl_preyTop, 60)
                            g.DrawRectangle(Pens.Black, 920, bar_preyTop, 9 * scl_preyTop, 60)

                            If FrmOptions.txt_scale_preytop.Text > 0 Then
                                If FrmOptions.txt_scale_preytop.Text = 1 Then
                                    g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyTop - 15)
                                Else
                                    g.DrawString(CStr(FrmOptions.txt_scale_preytop.Text + " Individuals"), fnt_sml, b, 920, bar_preyTop - 15)
                                End If
                            End If
                        Else
                            g.FillRectangle(scaleHachures, 920, bar_preyTop, 9 * scl_preyTop, 60)
                            g.DrawRectangle(Pens.Black, 920, bar_preyTop, 9 * scl_preyTop, 60)

                            If FrmOptions.txt_scale_preytop.Text > 0 Then
                                If FrmOptions.txt_scale_preytop.Text = 1 Then
                                    g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyTop - 15)
                                Else
                                    g.DrawString(CStr(FrmOptions.txt_scale_preytop.Text + " Individuals"), fnt_sml, b, 920, bar_preyTop - 15)
                                End If
                            End If
                        End If
                    Else
                        ' In two-level mode with neither other box usable, the predator scale is
                        ' checked against sum_gr, as in the first branch.
                        If FrmOptions.txt_scale_pred.Text > z * sum_gr Then
                            MsgBox("Scale is too high to be drawn")
                            FrmOptions.txt_scale_pred.Text = Math.Round(z * sum_gr - 0.5, 0)

                            scl_pred = 100 / sum_gr * FrmOptions.txt_scale_pred.Text

                            g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                            g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)

                            If FrmOptions.txt_scale_pred.Text > 0 Then
                                If FrmOptions.txt_scale_pred.Text = 1 Then
                                    g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                                Else
                                    g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                                End If
                            End If
                        Else
                            g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                            g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)

                            If FrmOptions.txt_scale_pred.Text > 0 Then
                                If FrmOptions.txt_scale_pred.Text = 1 Then
                                    g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                                Else
                                    g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' With chk_scale unchecked, every shown level gets its own scale bar at x 920 on its
            ' own row, drawn on top of whatever the block above placed there.
            If FrmOptions.chk_scale.Checked = False Then

                If FrmOptions.chk_NopreyMid.Checked = False Then
                    ' The mid-level scale here is checked against txt_pred_sum, not against
                    ' sum_gr.
                    If FrmOptions.txt_scale_pred.Text > z * FrmOptions.txt_pred_sum.Text Then
                        MsgBox("Scale for Mid level is too high to be drawn")
                        FrmOptions.txt_scale_pred.Text = Math.Round(z * preds - 0.5, 0)

                        scl_pred = 100 / FrmOptions.txt_pred_sum.Text * FrmOptions.txt_scale_pred.Text

                        g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)

                        If FrmOptions.txt_scale_pred.Text > 0 Then
                            If FrmOptions.txt_scale_pred.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                            End If
                        End If
                    Else
                        g.FillRectangle(scaleHachures, 920, bar_pred, 9 * scl_pred, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_pred, 9 * scl_pred, 60)
                        If FrmOptions.txt_scale_pred.Text > 0 Then
                            If FrmOptions.txt_scale_pred.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_pred - 15)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_pred.Text + " Individuals"), fnt_sml, b, 920, bar_pred - 15)
                            End If
                        End If
                    End If
                End If

                ' The bottom-level scale bar is drawn whenever low prey are not hidden, using the
                ' txt_preylow_sum total.
                If FrmOptions.chk_nopreylow.Checked = False Then
                    If FrmOptions.txt_scale_preylow.Text > z * FrmOptions.txt_preylow_sum.Text Then
                        MsgBox("Scale for Bottom level is too high to be drawn")
                        FrmOptions.txt_scale_preylow.Text = Math.Round(z * preysLow - 0.5, 0)

                        scl_preyLow = 100 / FrmOptions.txt_preylow_sum.Text * FrmOptions.txt_scale_preylow.Text

                        g.FillRectangle(scaleHachures, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyLow, 9 * scl_preyLow, 60)

                        If FrmOptions.txt_scale_preylow.Text > 0 Then
                            If FrmOptions.txt_scale_preylow.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyLow + 63)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_preylow.Text + " Individuals"), fnt_sml, b, 920, bar_preyLow - 15)
                            End If
                        End If
                    Else
                        g.FillRectangle(scaleHachures, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyLow, 9 * scl_preyLow, 60)
                        If FrmOptions.txt_scale_preylow.Text > 0 Then
                            If FrmOptions.txt_scale_preylow.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyLow + 63)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_preylow.Text + " Individuals"), fnt_sml, b, 920, bar_preyLow - 15)
                            End If
                        End If
                    End If
                End If

                ' The top-level scale bar needs three-level mode and top prey not hidden.
                If FrmOptions.chk_nopreytop.Checked = False And FrmOptions.rad_3lev.Checked Then
                    If FrmOptions.txt_scale_preytop.Text > z * FrmOptions.txt_preytop_sum.Text Then
                        MsgBox("Scale for Top level is too high to be drawn")
                        FrmOptions.txt_scale_preytop.Text = Math.Round(z * preysTop - 0.5, 0)
                        scl_preyTop = 100 / FrmOptions.txt_preytop_sum.Text * FrmOptions.txt_scale_preytop.Text
                        g.FillRectangle(scaleHachures, 920, bar_preyTop, 9 * scl_preyTop, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyTop, 9 * scl_preyTop, 60)

                        If FrmOptions.txt_scale_preytop.Text > 0 Then
                            If FrmOptions.txt_scale_preytop.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyTop - 15)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_preytop.Text + " Individuals"), fnt_sml, b, 920, bar_preyTop - 15)
                            End If
                        End If
                    Else
                        g.FillRectangle(scaleHachures, 920, bar_preyTop, 9 * scl_preyTop, 60)
                        g.DrawRectangle(Pens.Black, 920, bar_preyTop, 9 * scl_preyTop, 60)

                        If FrmOptions.txt_scale_preytop.Text > 0 Then
                            If FrmOptions.txt_scale_preytop.Text = 1 Then
                                g.DrawString("1 Individual", fnt_sml, b, 920, bar_preyTop - 15)
                            Else
                                g.DrawString(CStr(FrmOptions.txt_scale_preytop.Text + " Individuals"), fnt_sml, b, 920, bar_preyTop - 15)
                            End If
                        End If
                    End If
                End If
            End If

            'Links drawing preyTop-pred
            ReDim Preserve preyTop_ziel(PreyTopAbundance.Length - 1)
            ' preyTop_ziel(i) is the x centre of top-prey i's bar segment, built as a running sum:
            ' half the first width, then half of each neighbouring pair. For rel_preyTop = {40,
            ' 30, 30} the centres are 190, 505 and 775, matching the segments 10 to 370, 370 to
            ' 640 and 640 to 910. An index error stops the loop and leaves the remaining entries
            ' as they were.
            Try
                x = 0
                x = 10 + 9 * (rel_preyTop(0) / 2)
                preyTop_ziel(0) = x

                For idz = 1 To PreyTopAbundance.Length - 1
                    x = x + 9 * ((rel_preyTop(idz - 1) + rel_preyTop(idz)) / 2)
                    preyTop_ziel(idz) = x
                Next
            Catch ex As Exception

            End Try

            ReDim Preserve pred_ziel(PredAbundance.Length - 1)
            ' The same bar-centre running sum is computed for predators; these centres are the
            ' triangle apexes when links point at predator bars.
            Try
                x = 0
                x = 10 + 9 * (rel_pred(0) / 2)
                pred_ziel(0) = x

                For idz = 1 To PredAbundance.Length - 1
                    x = x + 9 * ((rel_pred(idz - 1) + rel_pred(idz)) / 2)
                    pred_ziel(idz) = x
                Next
            Catch ex As Exception

            End Try

            ReDim Preserve preyLow_ziel(PreyLowAbundance.Length - 1)
            ' The same bar-centre running sum is computed for low prey, used as apexes for
            ' predator-to-low triangles.
            Try
                x = 0
                x = 10 + 9 * (rel_preyLow(0) / 2)
                preyLow_ziel(0) = x

                For idz = 1 To PreyLowAbundance.Length - 1
                    x = x + 9 * ((rel_preyLow(idz - 1) + rel_preyLow(idz)) / 2)
                    preyLow_ziel(idz) = x
                Next
            Catch ex As Exception

            End Try


            'Pred links preylow
            'links pred - preylow
            Dim cml_pred(PredAbundance.Length - 1) As Double
            ' The cml arrays hold each species' left edge as a cumulative percentage of its level,
            ' and the cml...2 arrays hold the right edge. For shares {40, 30, 30}, cml is {0, 40,
            ' 70} and cml2 is {40, 70, 100}. A bar's pixel x is 10 + 9 * that value.
            Dim cml_pred2(PredAbundance.Length - 1) As Double
            Dim cml_preyLow(PreyLowAbundance.Length - 1) As Double
            Dim cml_preyLow2(PreyLowAbundance.Length - 1) As Double
            Dim cml_preyTop(PreyTopAbundance.Length - 1) As Double
            Dim cml_preyTop2(PreyTopAbundance.Length - 1) As Double

            ' The _w matrices turn each link entry into a width share of the owning species' bar,
            ' computed as rel / 100 * link. With rel_pred(0) = 40 and links_pred_preyLow(0, 1) =
            ' 0.25, the slice is 10 percent, or 90 pixels wide. Each species' slices are then laid
            ' side by side along its bar.
            Dim links_pred_preyLow_w(PredAbundance.Length - 1, PreyLowAbundance.Length - 1) As Single
            Dim links_pred_preyTop_w(PredAbundance.Length - 1, PreyTopAbundance.Length - 1) As Single

            Dim links_preyTop_pred_w(PreyTopAbundance.Length - 1, PredAbundance.Length - 1) As Single 'preytop pred
            Dim links_preyLow_pred_w(PreyLowAbundance.Length - 1, PredAbundance.Length - 1) As Single 'preylow pred


            ' summe_links_pred_preyTop_w holds the total width share of each predator's top-prey
            ' slices; it is used to pack those slices against the right end of the predator's bar.
            Dim summe_links_pred_preyTop_w(PredAbundance.Length - 1) As Double

            ' This array is indexed by low prey and sums links_preyLow_pred_w over all predators.
            Dim summe_links_pred_preyLow_w(PreyLowAbundance.Length - 1) As Double

            ' The linksumme_ arrays scale a per-species link total by that species' share, in the
            ' same way as the matrices.
            Dim linksumme_pred_preyTop_w(PreyTopAbundance.Length - 1) As Double
            Dim linksumme_preyTop_pred_w(PredAbundance.Length - 1) As Double
            '................................ preylow
            Dim linksumme_pred_preyLow_w(PreyLowAbundance.Length - 1) As Double


            ' The Try blocks here stop an empty or short rel array from ending the pass; any
            ' entries not reached stay at zero.
            Try
                xd = 0
                cml_pred(0) = 0
                For idz = 1 To PredAbundance.Length - 1
                    xd = xd + rel_pred(idz - 1)
                    cml_pred(idz) = xd
                Next
            Catch ex As Exception

            End Try
            'cml pred
            Try
                xd = 0
                For idz = 0 To PredAbundance.Length - 1
                    xd = xd + rel_pred(idz)
                    cml_pred2(idz) = xd
                Next
            Catch ex As Exception

            End Try
            Try
                xd = 0
                cml_preyTop(0) = 0
                For idz = 1 To PreyTopAbundance.Length - 1
                    xd = xd + rel_preyTop(idz - 1)
                    cml_preyTop(idz) = xd
                Next
            Catch ex As Exception

            End Try
            Try
                xd = 0
                cml_preyLow(0) = 0
                For idz = 1 To PreyLowAbundance.Length - 1
                    xd = xd + rel_preyLow(idz - 1)
                    cml_preyLow(idz) = xd
                Next

            Catch ex As Exception

            End Try
            Try
                xd = 0
                For idz = 0 To PreyLowAbundance.Length - 1
                    xd = xd + rel_preyLow(idz)
                    cml_preyLow2(idz) = xd
                Next
            Catch ex As Exception

            End Try

            'working strenth between pred preyLow
            For idz = 0 To PredAbundance.Length - 1
                For idi = 0 To PreyLowAbundance.Length - 1
                    Try
                        ' A link or share that cannot be read, for instance when a matrix is
                        ' smaller than the current species counts, gives a zero-width slice
                        ' instead of an error.
                        links_pred_preyLow_w(idz, idi) = rel_pred(idz) / 100 * links_pred_preyLow(idz, idi)
                    Catch ex As Exception
                        links_pred_preyLow_w(idz, idi) = 0
                    End Try

                Next
            Next
            'working strenth between preyLow pred
            For idz = 0 To PreyLowAbundance.Length - 1
                For idi = 0 To PredAbundance.Length - 1
                    Try
                        ' The reverse matrix is weighted by the low prey's share, so the same link
                        ' can have different widths at its two ends.
                        links_preyLow_pred_w(idz, idi) = rel_preyLow(idz) / 100 * links_preyLow_pred(idz, idi)
                    Catch ex As Exception
                        links_preyLow_pred_w(idz, idi) = 0
                    End Try

                Next
            Next
            'preytop pred 
            For idz = 0 To PredAbundance.Length - 1
                For idi = 0 To PreyTopAbundance.Length - 1

                    Try
                        links_pred_preyTop_w(idz, idi) = rel_pred(idz) / 100 * links_pred_preyTop(idz, idi)
                    Catch ex As Exception
                        links_pred_preyTop_w(idz, idi) = 0
                    End Try

                Next
            Next
            ' working strength between preyTop pred
            For idz = 0 To PreyTopAbundance.Length - 1
                For idi = 0 To PredAbundance.Length - 1

                    Try
                        links_preyTop_pred_w(idz, idi) = rel_preyTop(idz) / 100 * links_preyTop_pred(idz, idi)
                    Catch ex As Exception
                        links_preyTop_pred_w(idz, idi) = 0
                    End Try

                Next
            Next

            ' The row sums across top prey for each predator feed the right-aligned start of its
            ' top-link slices.
            For idz = 0 To PredAbundance.Length - 1
                xd = 0
                For idi = 0 To PreyTopAbundance.Length - 1
                    xd = xd + links_pred_preyTop_w(idz, idi)
                Next
                summe_links_pred_preyTop_w(idz) = xd
            Next

            For idz = 0 To PreyLowAbundance.Length - 1
                xd = 0
                For idi = 0 To PredAbundance.Length - 1
                    xd = xd + links_preyLow_pred_w(idz, idi)

                Next
                summe_links_pred_preyLow_w(idz) = xd
            Next
            'linksumme top pred
            For idz = 0 To PreyTopAbundance.Length - 1
                Try

                    xd = 0
                    ' Each top-prey link total is weighted by that species' share; any failure
                    ' leaves it at 0.
                    xd = rel_preyTop(idz) / 100 * pred_preyTop_linksumme(idz)
                Catch
                    xd = 0
                End Try

                linksumme_pred_preyTop_w(idz) = xd
            Next
            For idz = 0 To PredAbundance.Length - 1
                Try

                    xd = 0
                    ' The predator-side totals for top links are weighted by each predator's share
                    ' the same way.
                    xd = rel_pred(idz) / 100 * preyTop_pred_linksumme(idz)
                Catch
                    xd = 0
                End Try

                linksumme_preyTop_pred_w(idz) = xd
            Next

            'linksumme low pred
            ' .............  working strength
            For idz = 0 To PreyLowAbundance.Length - 1
                xd = 0
                ' This loop has no Try. It needs pred_preyLow_linksumme grown above to at least
                ' the low-prey count, and rel_preyLow at least that long too.
                xd = rel_preyLow(idz) / 100 * pred_preyLow_linksumme(idz)
                linksumme_pred_preyLow_w(idz) = xd
            Next

            'draw links
            ' ......................triangle

            If FrmOptions.rad_triangle.Checked Then

                ' pred preylow
                Try
                    ' In triangle mode with the bottom cascade, each predator's bar bottom is cut
                    ' into consecutive slices, one per low prey. Each slice becomes a triangle
                    ' whose apex is that prey's bar centre or circle centre. When the link is
                    ' positive, a line in the predator's pen also runs from the slice middle to
                    ' the apex.
                    If FrmOptions.rad_CascadeBottom.Checked Then

                        ' With chk_nopreylow unchecked the low level was drawn as bars, so the
                        ' apexes use preyLow_ziel; otherwise it was drawn as circles, and
                        ' ziel_preyLow is used.
                        If FrmOptions.chk_nopreylow.Checked = False Then

                            For idz = 0 To PredAbundance.Length - 1
                                x = 10 + 9 * cml_pred(idz)
                                'for the triangles
                                For idi = 0 To PreyLowAbundance.Length - 1

                                    ' In the bar case only low prey with individuals get a slice,
                                    ' so x does not advance for absent prey.
                                    If PreyLowAbundance(idi) > 0 Then
                                        'draw hachured triangles
                                        If links_pred_preyLow(idz, idi) > 0 Then
                                            g.DrawLine(colpR(idz), x + 9 * (links_pred_preyLow_w(idz, idi) / 2), bar_pred + 60, preyLow_ziel(idi), bar_preyLow)
                                        End If

                                        Dim pnts_triangle(2) As System.Drawing.Point

                                        ' The base sits at bar_pred + 59, one pixel inside the
                                        ' 60-pixel bar, so the fill joins the bar without a gap.
                                        pnts_triangle(0) = New Point(x, bar_pred + 59)
                                        pnts_triangle(1) = New Point(preyLow_ziel(idi), bar_preyLow)
                                        pnts_triangle(2) = New Point(x + (9 * links_pred_preyLow_w(idz, idi)), bar_pred + 59)

                                        g.FillPolygon(colR(idz), pnts_triangle)


                                        ' The slices follow one another, starting at the
                                        ' predator's left edge, 10 + 9 * cml_pred.
                                        x = x + 9 * links_pred_preyLow_w(idz, idi)
                                    End If
                                Next
                            Next
                        Else
                            For idz = 0 To PredAbundance.Length - 1
                                x = 10 + 9 * cml_pred(idz)
                                'for the triangles
                                For idi = 0 To PreyLowAbundance.Length - 1
                                    'draw hachured triangles

                                    If links_pred_preyLow(idz, idi) > 0 Then

                                        g.DrawLine(colpR(idz), x + 9 * (links_pred_preyLow_w(idz, idi) / 2), bar_pred + 60, ziel_preyLow(idi), bar_preyLow)

                                    End If
                                    ' In the circle variant every low prey gets a triangle,
                                    ' present or not; a zero weight gives a triangle with no
                                    ' width.
                                    Dim pnts_triangle(2) As System.Drawing.Point

                                    pnts_triangle(0) = New Point(x, bar_pred + 59)
                                    pnts_triangle(1) = New Point(ziel_preyLow(idi), bar_preyLow)
                                    pnts_triangle(2) = New Point(x + (9 * links_pred_preyLow_w(idz, idi)), bar_pred + 59)

                                    g.FillPolygon(colR(idz), pnts_triangle)

                                    x = x + 9 * links_pred_preyLow_w(idz, idi)
                                Next
                            Next
                        End If
                    End If
                Catch

                End Try

                ' preylow pred
                Try
                    ' Without the bottom cascade the direction reverses. Each low-prey bar's top
                    ' edge is sliced per predator, and the triangles rise to the predator's bar
                    ' centre (pred_ziel) or to the bottom of its circle at bar_pred + 26.
                    If FrmOptions.rad_CascadeBottom.Checked = False Then


                        ' chk_NopreyMid unchecked corresponds to the predator bars drawn earlier,
                        ' so the apexes use the bar centres in pred_ziel.
                        If FrmOptions.chk_NopreyMid.Checked = False Then

                            For idz = 0 To PreyLowAbundance.Length - 1
                                x = 10 + 9 * cml_preyLow(idz)
                                'for the triangles
                                For idi = 0 To PredAbundance.Length - 1

                                    If PredAbundance(idi) > 0 Then
                                        'draw hachured triangles

                                        If links_preyLow_pred(idz, idi) > 0 Then

                                            g.DrawLine(colpBlow(idz), x + 9 * (links_preyLow_pred_w(idz, idi) / 2), bar_preyLow + 1, pred_ziel(idi), bar_pred + 60 - 1)

                                        End If

                                        Dim pnts_triangle(2) As System.Drawing.Point

                                        pnts_triangle(0) = New Point(x, bar_preyLow + 1)
                                        pnts_triangle(1) = New Point(pred_ziel(idi), bar_pred + (59 * 1))
                                        pnts_triangle(2) = New Point(x + (9 * links_preyLow_pred_w(idz, idi)), bar_preyLow + 1)

                                        g.FillPolygon(colBlow(idz), pnts_triangle)

                                        x = x + 9 * links_preyLow_pred_w(idz, idi)
                                    End If
                                Next
                            Next
                        Else


                            For idz = 0 To PreyLowAbundance.Length - 1
                                x = 10 + 9 * cml_preyLow(idz)
                                'for the triangles
                                For idi = 0 To PredAbundance.Length - 1

                                    If links_preyLow_pred(idz, idi) > 0 Then
                                        'draw hachured triangles


                                        g.DrawLine(colpBlow(idz), x + 9 * (links_preyLow_pred_w(idz, idi) / 2), bar_preyLow + 1, ziel_pred(idi), bar_pred + 26)

                                    End If

                                    Dim pnts_triangle(2) As System.Drawing.Point

                                    pnts_triangle(0) = New Point(x, bar_preyLow + 1)
                                    pnts_triangle(1) = New Point(ziel_pred(idi), bar_pred + 26)
                                    pnts_triangle(2) = New Point(x + (9 * links_preyLow_pred_w(idz, idi)), bar_preyLow + 1)

                                    g.FillPolygon(colBlow(idz), pnts_triangle)

                                    x = x + 9 * links_preyLow_pred_w(idz, idi)
                                Next
                            Next
                        End If
                    End If
                Catch
                End Try

                ' pred preytop
                Try
                    ' Predator-to-top triangles are drawn only in three-level mode without the top
                    ' cascade. Their bases lie on the predator bar's top edge at bar_pred + 1, and
                    ' the apex is the bottom of the top-prey bar or circle.
                    If FrmOptions.rad_3lev.Checked And FrmOptions.rad_CascadeTop.Checked = False Then


                        If FrmOptions.chk_nopreytop.Checked = False Then
                            For idz = 0 To PredAbundance.Length - 1
                                ' The slices are packed against the predator's right edge: x
                                ' starts at 9 + 9 * cml_pred2, minus the total top-link width. For
                                ' a predator spanning 40 to 70 percent with a top-link share of
                                ' 10, x starts at 9 + 630 - 90 = 549 and the slices end at 639.
                                x = 9 + 9 * cml_pred2(idz) - 9 * summe_links_pred_preyTop_w(idz)
                                For idi = 0 To PreyTopAbundance.Length - 1

                                    If PreyTopAbundance(idi) > 0 Then
                                        'draw hachured triangles

                                        If links_pred_preyTop(idz, idi) > 0 Then

                                            g.DrawLine(colpR(idz), x + 9 * (links_pred_preyTop_w(idz, idi) / 2), bar_pred + 1, preyTop_ziel(idi), (bar_preyTop + (59 * 1)))

                                        End If

                                        Dim pnts_triangle(2) As System.Drawing.Point

                                        pnts_triangle(0) = New Point(x, bar_pred + 1)
                                        pnts_triangle(1) = New Point(preyTop_ziel(idi), bar_preyTop + (59 * 1))
                                        pnts_triangle(2) = New Point(x + (9 * links_pred_preyTop_w(idz, idi)), bar_pred + 1)

                                        g.FillPolygon(colR(idz), pnts_triangle)

                                        x = x + 9 * links_pred_preyTop_w(idz, idi)
                                    End If
                                Next
                            Next
                        Else

                            For idz = 0 To PredAbundance.Length - 1
                                x = 9 + 9 * cml_pred2(idz) - 9 * summe_links_pred_preyTop_w(idz)
                                For idi = 0 To PreyTopAbundance.Length - 1
                                    If links_pred_preyTop(idz, idi) > 0 Then
                                        'draw hachured triangles
                                        g.DrawLine(colpR(idz), x + 9 * (links_pred_preyTop_w(idz, idi) / 2), bar_pred + 1, ziel_preyTop(idi), bar_preyTop + 26)
                                    End If

                                    ' As with the low level, the circle variant builds a triangle
                                    ' for every top prey, and a zero weight makes it empty.
                                    Dim pnts_triangle(2) As System.Drawing.Point

                                    pnts_triangle(0) = New Point(x, bar_pred + 1)
                                    pnts_triangle(1) = New Point(ziel_preyTop(idi), bar_preyTop + 26)
                                    pnts_triangle(2) = New Point(x + (9 * links_pred_preyTop_w(idz, idi)), bar_pred + 1)

                                    g.FillPolygon(colR(idz), pnts_triangle)

                                    x = x + 9 * links_pred_preyTop_w(idz, idi)
                                Next
                            Next
                        End If

                    End If
                Catch

                End Try

                ' preytop pred 

                Try

                    ' With the top cascade on, the top prey drive the drawing. Each top bar's
                    ' bottom edge is sliced per predator, and the triangles point down to the
                    ' predator's bar centre or circle top at bar_pred.
                    If FrmOptions.rad_3lev.Checked And FrmOptions.rad_CascadeTop.Checked Then
                        If FrmOptions.chk_NopreyMid.Checked = False Then
                            For idz = 0 To PreyTopAbundance.Length - 1
                                ' In the bar case an absent top prey is skipped whole, while the
                                ' circle variant below processes every top prey.
                                If PreyTopAbundance(idz) > 0 Then
                                    x = 10 + 9 * cml_preyTop(idz)
                                    'for the triangles
                                    For idi = 0 To PredAbundance.Length - 1



                                        If links_preyTop_pred(idz, idi) > 0 Then


                                            g.DrawLine(colpBtop(idz), x + 9 * (links_preyTop_pred_w(idz, idi) / 2), bar_preyTop + 60, pred_ziel(idi), bar_pred)

                                        End If

                                        Dim pnts_triangle(2) As System.Drawing.Point

                                        pnts_triangle(0) = New Point(x, bar_preyTop + 59)
                                        pnts_triangle(1) = New Point(pred_ziel(idi), bar_pred)
                                        pnts_triangle(2) = New Point(x + (9 * links_preyTop_pred_w(idz, idi)), bar_preyTop + 59)

                                        g.FillPolygon(colBtop(idz), pnts_triangle)

                                        x = x + 9 * links_preyTop_pred_w(idz, idi)
                                    Next
                                End If
                            Next
                        Else

                            For idz = 0 To PreyTopAbundance.Length - 1
                                x = 10 + 9 * cml_preyTop(idz)
                                'for the triangles
                                For idi = 0 To PredAbundance.Length - 1


                                    If links_preyTop_pred(idz, idi) > 0 Then


                                        g.DrawLine(colpBtop(idz), x + 9 * (links_preyTop_pred_w(idz, idi) / 2), bar_preyTop + 60, ziel_pred(idi), bar_pred)

                                    End If

                                    Dim pnts_triangle(2) As System.Drawing.Point

                                    pnts_triangle(0) = New Point(x, bar_preyTop + 59)
                                    pnts_triangle(1) = New Point(ziel_pred(idi), bar_pred)
                                    pnts_triangle(2) = New Point(x + (9 * links_preyTop_pred_w(idz, idi)), bar_preyTop + 59)

                                    g.FillPolygon(colBtop(idz), pnts_triangle)

                                    x = x + 9 * links_preyTop_pred_w(idz, idi)
                                Next
                            Next
                        End If
                    End If
                Catch ex As Exception

                End Try

            End If

            'Rechteck drawing

            If FrmOptions.rad_bar.Checked = True Then
                'alle bars sind gleich dick--
                'das liegt daran das bottomup und top down gleich sind mit 9
                'weil der prey weniger  liste ist

                Dim pred_low_btm As Integer
                ' Bar mode joins levels with bands: one edge is a slice on one bar and the
                ' opposite edge a slice on the other. pred_low_btm, low_pred_btm and pred_TOP_btm
                ' are the running x positions along the bars involved.
                Dim low_pred_btm As Integer
                Dim pred_TOP_btm As Integer


                ' With the bottom cascade, predators form the outer loop and their slices move
                ' right along the predator bar. Each low prey's slice position comes from
                ' cml_preyLow, which is bumped after each step so the next predator's band to the
                ' same prey starts to its right. For a low prey at cml 0 whose first band is 20
                ' percent wide at the prey end, that band covers x 10 to 190, and the next
                ' predator's band to it begins at 190.
                If FrmOptions.rad_CascadeBottom.Checked Then
                    For idz = 0 To PredAbundance.Length - 1
                        pred_low_btm = 10 + 9 * (cml_pred(idz))

                        For idi = 0 To PreyLowAbundance.Length - 1
                            low_pred_btm = 10 + 9 * (cml_preyLow(idi))

                            ' A band is filled only when both species have individuals, but the
                            ' positions advance anyway, so absent species still take up their
                            ' width.
                            If PredAbundance(idz) > 0 And PreyLowAbundance(idi) > 0 Then

                                Dim pnts_cascade(3) As System.Drawing.Point

                                pnts_cascade(0) = New Point(pred_low_btm, bar_pred + 59)

                                pnts_cascade(1) = New Point(low_pred_btm, bar_preyLow)
                                pnts_cascade(2) = New Point((low_pred_btm) + 9 * links_preyLow_pred_w(idi, idz), bar_preyLow)
                                pnts_cascade(3) = New Point((pred_low_btm) + 9 * links_pred_preyLow_w(idz, idi), bar_pred + 59)

                                g.FillPolygon(colR(idz), pnts_cascade)

                            End If
                            pred_low_btm = pred_low_btm + 9 * links_pred_preyLow_w(idz, idi)
                            ' cml_preyLow is overwritten here and no longer holds left edges after
                            ' this loop.
                            cml_preyLow(idi) = cml_preyLow(idi) + links_preyLow_pred_w(idi, idz)


                        Next
                    Next

                Else
                    ' Without the bottom cascade the low prey drive the loop and are filled in
                    ' low-prey colours, and cml_pred is the array that advances per band.
                    For idz = 0 To PreyLowAbundance.Length - 1
                        pred_low_btm = 10 + 9 * (cml_preyLow(idz))

                        For idi = 0 To PredAbundance.Length - 1
                            low_pred_btm = 10 + 9 * (cml_pred(idi))

                            If PreyLowAbundance(idz) > 0 And PredAbundance(idi) > 0 Then

                                Dim pnts_cascade(3) As System.Drawing.Point

                                pnts_cascade(0) = New Point((low_pred_btm), bar_pred + 60)

                                pnts_cascade(1) = New Point(pred_low_btm, bar_preyLow + 1)
                                pnts_cascade(2) = New Point((pred_low_btm) + 9 * links_preyLow_pred_w(idz, idi), bar_preyLow + 1)
                                pnts_cascade(3) = New Point((low_pred_btm) + 9 * links_pred_preyLow_w(idi, idz), bar_pred + 60)

                                g.FillPolygon(colBlow(idz), pnts_cascade)

                            End If
                            pred_low_btm = pred_low_btm + 9 * links_preyLow_pred_w(idz, idi)
                            cml_pred(idi) = cml_pred(idi) + links_pred_preyLow_w(idi, idz)

                        Next
                    Next

                End If

                ' cml_pred is rebuilt as plain left edges because the loop above may have shifted
                ' it, and the top-level bands below start from it.
                Try

                    xd = 0
                    cml_pred(0) = 0
                    For idz = 1 To PredAbundance.Length - 1
                        xd = xd + rel_pred(idz - 1)
                        cml_pred(idz) = xd
                    Next
                Catch ex As Exception

                End Try

                If FrmOptions.rad_3lev.Checked Then
                    ' With the top cascade, top prey drive the loop with top-prey colours, and the
                    ' predator positions advance in cml_pred.
                    If FrmOptions.rad_CascadeTop.Checked Then
                        For idz = 0 To PreyTopAbundance.Length - 1
                            pred_TOP_btm = 10 + 9 * (cml_preyTop(idz))

                            For idi = 0 To PredAbundance.Length - 1
                                low_pred_btm = 10 + 9 * (cml_pred(idi))

                                If PreyTopAbundance(idz) > 0 And PredAbundance(idi) > 0 Then

                                    Dim pnts_cascade(3) As System.Drawing.Point

                                    pnts_cascade(0) = New Point(pred_TOP_btm, bar_preyTop + 59)

                                    pnts_cascade(1) = New Point(low_pred_btm, bar_pred)
                                    pnts_cascade(2) = New Point((low_pred_btm) + 9 * links_pred_preyTop_w(idi, idz), bar_pred)
                                    pnts_cascade(3) = New Point((pred_TOP_btm) + 9 * links_preyTop_pred_w(idz, idi), bar_preyTop + 59)

                                    g.FillPolygon(colBtop(idz), pnts_cascade)


                                End If
                                pred_TOP_btm = pred_TOP_btm + 9 * links_preyTop_pred_w(idz, idi)
                                cml_pred(idi) = cml_pred(idi) + links_pred_preyTop_w(idi, idz)

                            Next
                        Next
                    Else
                        ' Otherwise predators drive the loop with predator colours, and
                        ' cml_preyTop advances by each band's width at the top-prey end.
                        For idz = 0 To PredAbundance.Length - 1
                            low_pred_btm = 10 + 9 * (cml_pred(idz))

                            For idi = 0 To PreyTopAbundance.Length - 1
                                pred_TOP_btm = 10 + 9 * (cml_preyTop(idi))

                                If PredAbundance(idz) > 0 And PreyTopAbundance(idi) > 0 Then

                                    Dim pnts_cascade(3) As System.Drawing.Point

                                    pnts_cascade(0) = New Point(pred_TOP_btm, bar_preyTop + 60)

                                    pnts_cascade(1) = New Point(low_pred_btm, bar_pred + 1)
                                    pnts_cascade(2) = New Point((low_pred_btm) + 9 * links_pred_preyTop_w(idz, idi), bar_pred + 1)
                                    pnts_cascade(3) = New Point((pred_TOP_btm) + 9 * links_preyTop_pred_w(idi, idz), bar_preyTop + 60)

                                    g.FillPolygon(colR(idz), pnts_cascade)

                                End If
                                low_pred_btm = low_pred_btm + 9 * links_pred_preyTop_w(idz, idi)

                                cml_preyTop(idi) = cml_preyTop(idi) + links_preyTop_pred_w(idi, idz)
                            Next
                        Next
                    End If
                End If

            End If

        End If
        ' g is released here, on both paths, while bmp is kept for display. The fonts and the
        ' black brush are made fresh on each paint and released here too.
        g.Dispose()
        fnt_std.Dispose()
        fnt_sml.Dispose()
        fnt_hd.Dispose()
        b.Dispose()
        Finally
            ' The re-entry flag is cleared on every exit, whether normal or by exception.
            painting = False
        End Try
    End Sub

End Class
