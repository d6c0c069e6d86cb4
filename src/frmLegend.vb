' The form draws a legend into a fresh bitmap on every paint of the picture box and lets the user
' save the displayed legend as BMP or PNG. Each legend entry is a colored square with a label,
' grouped into predators, top prey and low prey. The paint handler reads check and radio states
' from FrmOptions, label arrays from FrmSpecies, and abundances, link sums and brushes from
' frmWeb. The fields bmp_legend and g are shared: paint rebuilds both, and export hands the
' picture box the latest bmp_legend after saving.
Imports System.Drawing.Imaging

Public Class FrmLegend
    Public g As Graphics
    Public bmp_legend As Bitmap

    Private Sub cmd_exportLegend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_exportLegend.Click
        Dim dlg As New SaveFileDialog()
        With dlg
            .Filter = "bitmap (*.bmp)|*.bmp|png (*.png)|*.png"
            ' FilterIndex is 1-based, so 2 preselects the PNG entry.
            .FilterIndex = 2
            .Title = "save as"
        End With
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The format follows the filter the user picked, not the extension typed into the file
            ' name.
            If dlg.FilterIndex = 1 Then
                pb_legend.Image.Save(dlg.FileName, ImageFormat.Bmp)
            End If
            If dlg.FilterIndex = 2 Then
                pb_legend.Image.Save(dlg.FileName, ImageFormat.Png)
            End If
        End If
        ' After the dialog closes, whether or not a file was saved, the picture box takes the
        ' bitmap from the last paint, so the next export saves that bitmap.
        Me.Refresh()
        pb_legend.Image = bmp_legend

    End Sub

    Private Sub pb_legend_paing(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pb_legend.Paint
        ' The count starts at 3, one row for each group heading, and each label slot adds one row
        ' of 21 pixels.
        Dim i As Integer = 3 'Rahmen
        Dim spez As Font = New Font("Arial", 11) 'type Schreib
        Dim spez2 As Font = New Font("Arial", 9)
        Dim Ueber As Font = New Font("Arial", 11, FontStyle.Bold)

        Dim Brush As System.Drawing.SolidBrush
        Brush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)


        ' Whole label-array lengths are counted, so species that are later skipped for zero
        ' abundance still add height.
        If FrmOptions.chk_legend_pred.Checked Then
            i = i + FrmSpecies.tb_pred_lbl.Length
        End If
        If FrmOptions.chk_legend_preylow.Checked Then
            i = i + FrmSpecies.tb_preyLow_lbl.Length
        End If
        If FrmOptions.chk_legend_preytop.Checked Then
            i = i + FrmSpecies.tb_preyTop_lbl.Length
        End If
        Dim h As Integer = i * 21
        ' The bitmap of the previous paint is freed, unless the picture box still shows it.
        If bmp_legend IsNot Nothing AndAlso bmp_legend IsNot pb_legend.Image Then bmp_legend.Dispose()
        ' 37 rows give 37 * 21 = 777 pixels, which is below 787, so 787 acts as a minimum height.
        ' For example, 10 predator, 15 top and 20 low labels give i = 48, which yields a
        ' 1008-pixel bitmap.
        If i > 37 Then
            bmp_legend = New Bitmap(350, h)
            g = Graphics.FromImage(bmp_legend)
            g.FillRectangle(Brushes.White, 0, 0, 350, h)
            pb_legend.Width = 350
            pb_legend.Height = h
        Else
            bmp_legend = New Bitmap(350, 787)
            g = Graphics.FromImage(bmp_legend)
            g.FillRectangle(Brushes.White, 0, 0, 350, 787)
            pb_legend.Width = 350
            pb_legend.Height = 787
        End If
        ' Antialiasing applies to the squares and outlines drawn below.
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        ' This layout lists predators first, then top prey, then low prey. The Else branch puts
        ' top prey first.
        If FrmOptions.rad_Legend2.Checked Then
            ' Headings advance y by 22 and entries by 20, and each group is followed by a 5-pixel
            ' gap.
            Dim y As Single = 20
            If FrmOptions.chk_legend_pred.Checked Then
                If frmWeb.preds > 0 Then
                    g.DrawString(FrmOptions.txt_head_pred.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                ' The row count in i is no longer needed once h is set, so i is reused as the
                ' index. The loop runs over PredAbundance, while the colors and labels use the
                ' same index. An out-of-range index throws inside the Try, the exception is
                ' swallowed, and that row is skipped without moving y.
                For i = 0 To frmWeb.PredAbundance.Length - 1
                    Try
                        If frmWeb.PredAbundance(i) > 0 Then
                            g.FillRectangle(frmWeb.colR(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            ' The label starts 21 pixels right of the square and 3 pixels higher,
                            ' to line the 11-point text up with the 12-pixel box.
                            g.DrawString(FrmSpecies.tb_pred_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
            y = y + 5
            ' Top prey appear only when the three-level option is selected. Plain And evaluates
            ' both checks.
            If FrmOptions.chk_legend_preytop.Checked And FrmOptions.rad_3lev.Checked Then
                ' The heading appears if the group has any members or any top-down or top-up
                ' links, even if no single entry is drawn.
                If frmWeb.preysTop > 0 Or frmWeb.summe_allerlinks_TopDown > 0 Or frmWeb.summe_allerlinks_TopUp > 0 Then
                    g.DrawString(FrmOptions.txt_head_preytop.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                For i = 0 To frmWeb.PreyTopAbundance.Length - 1
                    Try
                        ' A species with zero abundance is still listed if it has bottom-up links.
                        If frmWeb.PreyTopAbundance(i) > 0 Or frmWeb.linksumme_bottomup(i) > 0 Then
                            g.FillRectangle(frmWeb.colBtop(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            g.DrawString(FrmSpecies.tb_preyTop_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try

                Next
            End If
            y = y + 5
            If FrmOptions.chk_legend_preylow.Checked Then
                ' Low prey get a heading if they have members or top-down links, and each entry
                ' appears if it has abundance or links.
                If frmWeb.preysLow > 0 Or frmWeb.summe_allerlinks_LowDown > 0 Then
                    g.DrawString(FrmOptions.txt_head_preylow.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                For i = 0 To frmWeb.PreyLowAbundance.Length - 1
                    Try
                        If frmWeb.PreyLowAbundance(i) > 0 Or frmWeb.linksumme_preyLow(i) > 0 Then
                            g.FillRectangle(frmWeb.colBlow(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            g.DrawString(FrmSpecies.tb_preyLow_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try

                Next
            End If

            '''''''''''''''''standart'''''''''''''''''''
        Else
            ' This branch repeats the same drawing blocks in the order top prey, predators, low
            ' prey, with identical spacing.
            Dim y As Single = 20
            If FrmOptions.chk_legend_preytop.Checked And FrmOptions.rad_3lev.Checked Then
                If frmWeb.preysTop > 0 Or frmWeb.summe_allerlinks_TopDown > 0 Or frmWeb.summe_allerlinks_TopUp > 0 Then
                    g.DrawString(FrmOptions.txt_head_preytop.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                ' As in the other layout, a bad index is swallowed and the row is skipped.
                For i = 0 To frmWeb.PreyTopAbundance.Length - 1
                    Try
                        If frmWeb.PreyTopAbundance(i) > 0 Or frmWeb.linksumme_bottomup(i) > 0 Then
                            g.FillRectangle(frmWeb.colBtop(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            g.DrawString(FrmSpecies.tb_preyTop_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
            y = y + 5
            If FrmOptions.chk_legend_pred.Checked Then
                If frmWeb.preds > 0 Then
                    g.DrawString(FrmOptions.txt_head_pred.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                For i = 0 To frmWeb.PredAbundance.Length - 1
                    Try
                        If frmWeb.PredAbundance(i) > 0 Then
                            g.FillRectangle(frmWeb.colR(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            g.DrawString(FrmSpecies.tb_pred_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
            y = y + 5
            If FrmOptions.chk_legend_preylow.Checked Then
                If frmWeb.preysLow > 0 Or frmWeb.summe_allerlinks_LowDown > 0 Then
                    g.DrawString(FrmOptions.txt_head_preylow.Text, Ueber, Brush, 40, y)
                    y = y + 22
                End If
                ' Low prey always come last in both layouts.
                For i = 0 To frmWeb.PreyLowAbundance.Length - 1
                    Try
                        If frmWeb.PreyLowAbundance(i) > 0 Or frmWeb.linksumme_preyLow(i) > 0 Then
                            g.FillRectangle(frmWeb.colBlow(i), 40, y, 12, 12)
                            g.DrawRectangle(Pens.Black, 40, y, 12, 12)
                            g.DrawString(FrmSpecies.tb_preyLow_lbl(i).Text, spez, Brush, 40 + 21, y - 3)
                            y = y + 20
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If

        End If
        ' The Graphics, fonts and brush are made fresh on each paint and released here.
        g.Dispose() : spez.Dispose() : spez2.Dispose() : Ueber.Dispose() : Brush.Dispose()
    End Sub
End Class '''Klasse
'''!!!!NamsenSpace
