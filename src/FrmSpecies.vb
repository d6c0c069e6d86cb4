' Edits the species of a three-level food web: a mid level kept in ds.predator, a bottom level in
' ds.preylow and a top level in ds.preytop. Each species is shown as a row of read-only name and
' abundance boxes beside a colour-and-hatch swatch. For each level, parallel arrays indexed by
' position hold the controls, colours and hatch numbers, and a counter holds how many there are.
' The add, import, auto-colour, copy, delete and edit handlers change only these arrays.
' cmd_ok2_Click writes them into ds and completes the four pair tables, while cmd_esc_Click
' discards them and rebuilds them from ds through the load handler.
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class FrmSpecies
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' One colour dialog shared by every press of the colour button. Its colour is set back to gray
    ''' before each showing, but it keeps its other settings between openings.
    ''' </summary>
    Public cd As New ColorDialog
    ''' <summary>
    ''' Custom colours from the last confirmed colour dialog. They are handed back to cd on the next
    ''' opening, so swatches the user defined persist while the form lives. The value is Nothing
    ''' until the first OK.
    ''' </summary>
    Public mycolors As Integer()
    ''' <summary>
    ''' Number of live mid-level entries. Every mid-level array is used from position 0 to
    ''' count_pred - 1, and the counter after an increment is the 1-based row number used in control
    ''' names and in the row's y position. Example: the third entry is named txt_pred_lbl3 and sits
    ''' at y = 15 + 30 * 2 = 75.
    ''' </summary>
    Public count_pred As Integer
    ''' <summary>
    ''' Same role as count_pred for the bottom level, whose rows are placed on pnl_low.
    ''' </summary>
    Public count_preyLow As Integer
    ''' <summary>
    ''' Same role for the top level, whose rows are placed on pnl_top. men_copypredtoprey_Click sets
    ''' it equal to count_pred.
    ''' </summary>
    Public count_preyTop As Integer
    ''' <summary>
    ''' Name boxes, one per entry and level, at the same positions as the abundance boxes, swatches,
    ''' colours and hatch numbers of that level. The single slot they start with is Nothing until a
    ''' load or add fills it, so validation and cleanup use the counters and not just the array
    ''' length.
    ''' </summary>
    Public tb_pred_lbl(0) As TextBox
    Public tb_preyLow_lbl(0) As TextBox
    Public tb_preyTop_lbl(0) As TextBox
    ''' <summary>
    ''' Abundance boxes hold the abundance as plain text. Nothing parses it until cmd_ok2_Click
    ''' checks it with IsNumeric and converts it with CSng.
    ''' </summary>
    Public tb_pred_abund(0) As TextBox
    Public tb_preyLow_abund(0) As TextBox
    Public tb_preyTop_abund(0) As TextBox
    ''' <summary>
    ''' Swatch boxes whose background image is the only place the drawn pattern exists. ds keeps
    ''' just the colour and the hatch number, and the swatch is redrawn from those two.
    ''' </summary>
    Public pb_PredHach() As PictureBox
    Public pb_PreyLowHach() As PictureBox
    Public pb_PreyTopHach() As PictureBox
    ''' <summary>
    ''' Hatch number per entry, stored in ds as PredHach, PreyLowHach or PreyTopHach. The mapping is
    ''' 0 solid, 1 horizontal, 2 vertical, 3 cross, 4 forward diagonal, 5 backward diagonal, 6
    ''' diagonal cross and 7 dotted diamond. Any other number draws solid, because the solid brush
    ''' is each handler's default.
    ''' </summary>
    Public PredHach_index(0) As Integer
    Public PreyLowHach_index(0) As Integer
    Public PreyTopHach_index(0) As Integer
    ''' <summary>
    ''' Colour per entry. It is written to ds with ToArgb and read back with Color.FromArgb, so the
    ''' packed integer round-trips through the tables.
    ''' </summary>
    Public pred_col() As Color
    Public preyLow_col() As Color
    Public preyTop_col() As Color
    ''' <summary>
    ''' Palette for the three auto-colour buttons, with 69 entries at indices 0 to 68. The handlers
    ''' start at 0, 20, 39 or 52 by the chosen start item and wrap to 0 after 68.
    ''' </summary>
    Public AutoColor() As Color = {Color.FromArgb(102, 0, 0), Color.FromArgb(153, 0, 0), Color.FromArgb(204, 0, 0), _
                                      Color.FromArgb(255, 0, 0), Color.FromArgb(255, 51, 51), Color.FromArgb(255, 102, 102), _
 Color.FromArgb(255, 153, 153), Color.FromArgb(102, 51, 0), Color.FromArgb(153, 76, 0), _
 Color.FromArgb(204, 102, 0), Color.FromArgb(255, 128, 0), Color.FromArgb(255, 153, 51), _
 Color.FromArgb(255, 178, 102), Color.FromArgb(255, 204, 153), Color.FromArgb(102, 102, 0), _
 Color.FromArgb(153, 153, 0), Color.FromArgb(204, 204, 0), Color.FromArgb(255, 255, 0), _
 Color.FromArgb(255, 255, 102), Color.FromArgb(255, 255, 204), Color.FromArgb(51, 102, 0), _
 Color.FromArgb(76, 153, 0), Color.FromArgb(102, 204, 0), Color.FromArgb(128, 255, 0), _
 Color.FromArgb(178, 255, 102), Color.FromArgb(204, 255, 153), Color.FromArgb(0, 102, 51), _
 Color.FromArgb(0, 153, 76), Color.FromArgb(0, 204, 102), Color.FromArgb(0, 255, 128), _
 Color.FromArgb(102, 255, 178), Color.FromArgb(153, 255, 204), Color.FromArgb(0, 102, 102), _
 Color.FromArgb(0, 153, 153), Color.FromArgb(0, 204, 204), Color.FromArgb(0, 255, 255), _
 Color.FromArgb(51, 255, 255), Color.FromArgb(102, 255, 255), Color.FromArgb(153, 255, 255), _
 Color.FromArgb(0, 51, 102), Color.FromArgb(0, 76, 153), Color.FromArgb(0, 102, 204), _
 Color.FromArgb(0, 128, 255), Color.FromArgb(51, 153, 255), Color.FromArgb(102, 178, 255), _
 Color.FromArgb(153, 204, 255), Color.FromArgb(0, 0, 102), Color.FromArgb(0, 0, 204), _
 Color.FromArgb(0, 0, 255), Color.FromArgb(51, 51, 255), Color.FromArgb(102, 102, 255), _
 Color.FromArgb(153, 153, 255), Color.FromArgb(76, 0, 153), Color.FromArgb(102, 0, 204), _
 Color.FromArgb(153, 51, 255), Color.FromArgb(178, 102, 255), Color.FromArgb(204, 153, 255), _
 Color.FromArgb(102, 0, 102), Color.FromArgb(153, 0, 153), Color.FromArgb(204, 0, 204), _
 Color.FromArgb(255, 0, 255), Color.FromArgb(255, 102, 255), Color.FromArgb(255, 153, 255), _
 Color.FromArgb(102, 0, 51), Color.FromArgb(153, 0, 76), Color.FromArgb(204, 0, 102), _
 Color.FromArgb(255, 0, 127), Color.FromArgb(255, 102, 178), Color.FromArgb(255, 153, 204)}
    Public AutoColor_index As Integer
    Public pred_chk() As RadioButton
    Public preyLow_chk() As RadioButton
    Public preyTop_chk() As RadioButton
    ''' <summary>
    ''' Scratch bitmap and Graphics, replaced for every swatch drawn. Each swatch keeps its own
    ''' bitmap as BackgroundImage, so assigning new values here leaves earlier swatches as they
    ''' were.
    ''' </summary>
    Public bmp As Bitmap
    Public g As Graphics
    ''' <summary>
    ''' Position of the entry handed to the edit window. The edit handlers set it from the
    ''' double-clicked name box, or to 0 when the cast of the sender fails.
    ''' </summary>
    Public nr As Integer
    Public x As Integer
    Public y As Integer
    ''' <summary>
    ''' Each flag names the level the edit window is working on. Each edit handler sets its own flag
    ''' to True, and nothing in this form sets them back.
    ''' </summary>
    Public editPredator As Boolean
    Public editPreyTop As Boolean
    Public editPreyLow As Boolean
    ''' <summary>
    ''' True while cmd_open_interact_Click runs OK and the main window's load call at the end of OK,
    ''' then False again.
    ''' </summary>
    Public openinteraction As Boolean
    ''' <summary>
    ''' Set by men_copypredtoprey_Click. OK then clears the stored top level and its pair tables;
    ''' cancel keeps them.
    ''' </summary>
    Public copiedpredtoprey As Boolean
    ''' <summary>
    ''' Working copy of the species tables and the four pair tables. The arrays are loaded from it
    ''' by FrmSpecies_Load and written back to it only by cmd_ok2_Click.
    ''' </summary>
    Public ds As New DataSet1

    ''' <summary>
    ''' Builds one row of controls per stored species, level by level, in table order. The position
    ''' a is taken from the level's counter, so it matches the loop variable i only when the
    ''' counters are zero on entry; cmd_esc_Click zeroes them before calling this. Each step grows
    ''' every array of the level with ReDim Preserve, so all arrays of a level keep the same length
    ''' as its counter.
    ''' </summary>
    Private Sub FrmSpecies_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer = 0
        For i = 0 To ds.predator.Rows.Count - 1
            Dim a As Integer
            a = count_pred
            count_pred = count_pred + 1

            ReDim Preserve tb_pred_lbl(a)
            tb_pred_lbl(a) = New TextBox
            With tb_pred_lbl(a)
                .Text = ds.predator(a).PredName
                .Name = "txt_pred_lbl" & count_pred
                ' Rows are 30 pixels apart starting at y = 15. The name box sits at x 24 and is
                ' 157 wide, the swatch at x 187 and 30 wide, and the abundance at x 223. Example:
                ' the second row lands at y = 45.
                .Location = New System.Drawing.Point(24, 15 + (30 * (count_pred - 1)))
                .Width = 157
                .Height = 20
                .ReadOnly = True
            End With
            pnl_mid.Controls.Add(tb_pred_lbl(a))
            ' Double-clicking a name opens the edit window on that entry. men_editMid_Click finds
            ' the position by comparing the sender with every box in tb_pred_lbl.
            AddHandler tb_pred_lbl(a).DoubleClick, AddressOf men_editMid_Click
            ReDim Preserve tb_pred_abund(a)
            tb_pred_abund(a) = New TextBox
            With tb_pred_abund(a)
                ' The stored single-precision abundance becomes text here and is parsed again on
                ' OK, so what OK writes back is whatever this text reads as in the current
                ' culture.
                .Text = ds.predator(a).PredAbundance
                .TextAlign = HorizontalAlignment.Right
                .Name = "txt_pred_abund" & count_pred
                .Location = New System.Drawing.Point(223, 15 + (30 * (count_pred - 1)))
                .Width = 70
                .Height = 20
                .ReadOnly = True
            End With
            pnl_mid.Controls.Add(tb_pred_abund(a))
            ReDim Preserve pred_col(a)
            ' The stored integer is the packed ARGB value, so alpha comes back along with red,
            ' green and blue.
            pred_col(a) = System.Drawing.Color.FromArgb(ds.predator(a).PredColor)

            ReDim Preserve PredHach_index(a)
            PredHach_index(a) = ds.predator(a).PredHach

            ' All eight brushes are built with black lines over the species colour, and one is
            ' chosen by the hatch number. Because the solid brush is the default, a number outside
            ' 0 to 7 from ds still draws solid.
            Dim pred_col_blend As SolidBrush = New SolidBrush(pred_col(a))
            Dim pred_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, pred_col(a))
            Dim pred_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, pred_col(a))
            Dim pred_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, pred_col(a))
            Dim pred_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, pred_col(a))
            Dim pred_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, pred_col(a))
            Dim pred_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, pred_col(a))
            Dim pred_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, pred_col(a))
            Dim pb_pred_col_blend As Brush = pred_col_blend
            If PredHach_index(a) = 0 Then
                pb_pred_col_blend = pred_col_blend
            End If
            If PredHach_index(a) = 1 Then
                pb_pred_col_blend = pred_col_blend_horizontal
            End If
            If PredHach_index(a) = 2 Then
                pb_pred_col_blend = pred_col_blend_vertical
            End If
            If PredHach_index(a) = 3 Then
                pb_pred_col_blend = pred_col_blend_cross
            End If
            If PredHach_index(a) = 4 Then
                pb_pred_col_blend = pred_col_blend_forwardDiagonal
            End If
            If PredHach_index(a) = 5 Then
                pb_pred_col_blend = pred_col_blend_backwardDiagonal
            End If
            If PredHach_index(a) = 6 Then
                pb_pred_col_blend = pred_col_blend_diagonalCross
            End If
            If PredHach_index(a) = 7 Then
                pb_pred_col_blend = pred_col_blend_dottedDiamond
            End If
            ReDim Preserve pb_PredHach(a)
            ' A new 30 by 20 bitmap is filled once with the chosen brush and kept as the swatch's
            ' background. The swatch is not redrawn unless an auto-colour button or a handler
            ' outside this form replaces the image.
            bmp = New Bitmap(30, 20)
            g = Graphics.FromImage(bmp)
            g.FillRectangle(pb_pred_col_blend, 0, 0, 30, 20)
            pb_PredHach(a) = New PictureBox
            With pb_PredHach(a)
                .Name = "pic_PredHach" & count_pred
                .Location = New System.Drawing.Point(187, 15 + (30 * (count_pred - 1)))
                .Width = 30
                .Height = 20
                .BackgroundImage = bmp
                .BorderStyle = BorderStyle.FixedSingle
            End With
            pnl_mid.Controls.Add(pb_PredHach(a))
        Next
        ' The bottom level follows the same steps as the mid level. Its rows go on pnl_low and
        ' open men_editLow_Click on double-click.
        For i = 0 To ds.preylow.Rows.Count - 1
            Dim a As Integer
            a = count_preyLow
            count_preyLow = count_preyLow + 1

            ReDim Preserve tb_preyLow_lbl(a)
            tb_preyLow_lbl(a) = New TextBox
            With tb_preyLow_lbl(a)
                .Text = ds.preylow(a).PreyLowName
                .Name = "txt_preylow_lbl" & count_preyLow
                .Location = New System.Drawing.Point(24, 15 + (30 * (count_preyLow - 1)))
                .Width = 157
                .Height = 20
                .ReadOnly = True
            End With
            pnl_low.Controls.Add(tb_preyLow_lbl(a))
            AddHandler tb_preyLow_lbl(a).DoubleClick, AddressOf men_editLow_Click
            ReDim Preserve tb_preyLow_abund(a)
            tb_preyLow_abund(a) = New TextBox
            With tb_preyLow_abund(a)
                .Text = ds.preylow(a).PreyLowAbundance
                .TextAlign = HorizontalAlignment.Right
                .Name = "txt_preylow_abund" & count_preyLow
                .Location = New System.Drawing.Point(223, 15 + (30 * (count_preyLow - 1)))
                .Width = 70
                .Height = 20
                .ReadOnly = True
            End With
            pnl_low.Controls.Add(tb_preyLow_abund(a))
            ReDim Preserve preyLow_col(a)

            preyLow_col(a) = System.Drawing.Color.FromArgb(ds.preylow(a).PreyLowColor)


            ReDim Preserve PreyLowHach_index(a)
            PreyLowHach_index(a) = ds.preylow(a).PreyLowHach

            Dim preyLow_col_blend As SolidBrush = New SolidBrush(preyLow_col(a))
            Dim preyLow_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, preyLow_col(a))
            Dim preyLow_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, preyLow_col(a))

            Dim pb_preyLow_col_blend As Brush = preyLow_col_blend
            If PreyLowHach_index(a) = 0 Then
                pb_preyLow_col_blend = preyLow_col_blend
            End If
            If PreyLowHach_index(a) = 1 Then
                pb_preyLow_col_blend = preyLow_col_blend_horizontal
            End If
            If PreyLowHach_index(a) = 2 Then
                pb_preyLow_col_blend = preyLow_col_blend_vertical
            End If
            If PreyLowHach_index(a) = 3 Then
                pb_preyLow_col_blend = preyLow_col_blend_cross
            End If
            If PreyLowHach_index(a) = 4 Then
                pb_preyLow_col_blend = preyLow_col_blend_forwardDiagonal
            End If
            If PreyLowHach_index(a) = 5 Then
                pb_preyLow_col_blend = preyLow_col_blend_backwardDiagonal
            End If
            If PreyLowHach_index(a) = 6 Then
                pb_preyLow_col_blend = preyLow_col_blend_diagonalCross
            End If
            If PreyLowHach_index(a) = 7 Then
                pb_preyLow_col_blend = preyLow_col_blend_dottedDiamond
            End If
            ReDim Preserve pb_PreyLowHach(a)
            bmp = New Bitmap(30, 20)
            g = Graphics.FromImage(bmp)
            g.FillRectangle(pb_preyLow_col_blend, 0, 0, 30, 20)
            pb_PreyLowHach(a) = New PictureBox
            With pb_PreyLowHach(a)
                .Name = "pic_PreyLowHach" & count_preyLow
                .Location = New System.Drawing.Point(187, 15 + (30 * (count_preyLow - 1)))
                .Width = 30
                .Height = 20
                .BackgroundImage = bmp
                .BorderStyle = BorderStyle.FixedSingle
            End With
            pnl_low.Controls.Add(pb_PreyLowHach(a))
        Next


        ' The top level follows the same steps again. Its rows go on pnl_top and open
        ' men_editTop_Click on double-click.
        For i = 0 To ds.preytop.Rows.Count - 1
            Dim a As Integer
            a = count_preyTop
            count_preyTop = count_preyTop + 1

            ReDim Preserve tb_preyTop_lbl(a)
            tb_preyTop_lbl(a) = New TextBox
            With tb_preyTop_lbl(a)
                .Text = ds.preytop(a).PreyTopName
                .Name = "txt_preytop_lbl" & count_preyTop
                .Location = New System.Drawing.Point(24, 15 + (30 * (count_preyTop - 1)))
                .Width = 157
                .Height = 20
                .ReadOnly = True
            End With
            pnl_top.Controls.Add(tb_preyTop_lbl(a))
            AddHandler tb_preyTop_lbl(a).DoubleClick, AddressOf men_editTop_Click
            ReDim Preserve tb_preyTop_abund(a)
            tb_preyTop_abund(a) = New TextBox
            With tb_preyTop_abund(a)
                .Text = ds.preytop(a).PreyTopAbundance
                .TextAlign = HorizontalAlignment.Right
                .Name = "txt_preytop_abund" & count_preyTop
                .Location = New System.Drawing.Point(223, 15 + (30 * (count_preyTop - 1)))
                .Width = 70
                .Height = 20
                .ReadOnly = True
            End With
            pnl_top.Controls.Add(tb_preyTop_abund(a))
            ReDim Preserve preyTop_col(a)

            preyTop_col(a) = System.Drawing.Color.FromArgb(ds.preytop(a).PreyTopColor)


            ReDim Preserve PreyTopHach_index(a)
            PreyTopHach_index(a) = ds.preytop(a).PreyTopHach

            Dim preyTop_col_blend As SolidBrush = New SolidBrush(preyTop_col(a))
            Dim preyTop_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, preyTop_col(a))
            Dim preyTop_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, preyTop_col(a))

            Dim pb_preyTop_col_blend As Brush = preyTop_col_blend
            If PreyTopHach_index(a) = 0 Then
                pb_preyTop_col_blend = preyTop_col_blend
            End If
            If PreyTopHach_index(a) = 1 Then
                pb_preyTop_col_blend = preyTop_col_blend_horizontal
            End If
            If PreyTopHach_index(a) = 2 Then
                pb_preyTop_col_blend = preyTop_col_blend_vertical
            End If
            If PreyTopHach_index(a) = 3 Then
                pb_preyTop_col_blend = preyTop_col_blend_cross
            End If
            If PreyTopHach_index(a) = 4 Then
                pb_preyTop_col_blend = preyTop_col_blend_forwardDiagonal
            End If
            If PreyTopHach_index(a) = 5 Then
                pb_preyTop_col_blend = preyTop_col_blend_backwardDiagonal
            End If
            If PreyTopHach_index(a) = 6 Then
                pb_preyTop_col_blend = preyTop_col_blend_diagonalCross
            End If
            If PreyTopHach_index(a) = 7 Then
                pb_preyTop_col_blend = preyTop_col_blend_dottedDiamond
            End If
            ReDim Preserve pb_PreyTopHach(a)
            bmp = New Bitmap(30, 20)
            g = Graphics.FromImage(bmp)
            g.FillRectangle(pb_preyTop_col_blend, 0, 0, 30, 20)
            pb_PreyTopHach(a) = New PictureBox
            With pb_PreyTopHach(a)
                .Name = "pic_PreyTopHach" & count_preyTop
                .Location = New System.Drawing.Point(187, 15 + (30 * (count_preyTop - 1)))
                .Width = 30
                .Height = 20
                .BackgroundImage = bmp
                .BorderStyle = BorderStyle.FixedSingle
            End With
            pnl_top.Controls.Add(pb_PreyTopHach(a))
        Next

        ' The input fields start at hatch 0 and at the first auto-colour start item, with the
        ' cursor in the name box ready for a new entry.
        lst_hach.SelectedIndex = 0
        lst_AutoColorStart.SelectedIndex = 0
        txt_name.Select()
    End Sub

    ''' <summary>
    ''' Commits the form to ds in stages. It validates the abundances, then empties or extends each
    ''' species table so it has one row per entry, copies every field by position, and refreshes
    ''' names in the four pair tables. Next it adds any missing predator–prey pair with strength 0,
    ''' and finally it calls the main window's load handler. Entries and rows are matched purely by
    ''' position, so the order on screen is the order in the table.
    ''' </summary>
    Public Sub cmd_ok2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ok2.Click
        ' An abundance that is not a number is refused before anything is hidden or written, and
        ' the window stays open to correct it.
        For Each abund In tb_pred_abund.Take(count_pred).Concat(tb_preyLow_abund.Take(count_preyLow)).Concat(tb_preyTop_abund.Take(count_preyTop))
            ' IsNumeric also rejects an empty box, so every entry on every level needs some number
            ' before anything is written.
            If IsNumeric(abund.Text) = False Then
                Me.Show()
                MessageBox.Show("Abundance """ & abund.Text & """ is not a number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next
        ' The form is hidden only after all abundances pass. cmd_open_interact_Click reads Visible
        ' afterwards to learn whether validation succeeded.
        Me.Hide()
        ' A copy of the mid level replaces the stored top level and all strengths involving it.
        If copiedpredtoprey = True Then
            ds.preytop.Clear()
            ds.pred_preytop.Clear()
            ds.preytop_pred.Clear()
            copiedpredtoprey = False
        End If

        ' A level with fewer entries than rows has lost entries, so its table is emptied and every
        ' entry is re-added by the append step below. Example: 3 stored rows and 2 entries clear
        ' the table, then rows are appended for positions 0 and 1.
        If count_pred < ds.predator.Rows.Count Then
            ds.predator.Clear()
        End If
        If count_preyLow < ds.preylow.Rows.Count Then
            ds.preylow.Clear()
        End If
        If count_preyTop < ds.preytop.Rows.Count Then
            ds.preytop.Clear()
        End If
        ' Appends rows for entries past the current row count. Example: a table of 2 rows with 4
        ' entries gains rows for positions 2 and 3. With equal counts nothing is appended, and the
        ' next step overwrites the existing rows in place.
        If count_pred > ds.predator.Rows.Count Then
            ' The loop runs to the array length, which equals count_pred here, because every add,
            ' delete, load and copy resizes the arrays to the counter.
            For i = ds.predator.Rows.Count To tb_pred_lbl.Length - 1
                Dim predatorRow As DataSet1.predatorRow = ds.predator.NewpredatorRow()
                predatorRow.PredName = tb_pred_lbl(i).Text
                ' The abundance text was checked above. CSng follows the current culture, so
                ' "1.5" and "1,5" read differently by locale.
                predatorRow.PredAbundance = CSng(tb_pred_abund(i).Text)
                predatorRow.PredColor = pred_col(i).ToArgb
                predatorRow.PredHach = PredHach_index(i)
                ds.predator.AddpredatorRow(predatorRow)
            Next
        End If
        If count_preyLow > ds.preylow.Rows.Count Then
            For i = ds.preylow.Rows.Count To tb_preyLow_lbl.Length - 1
                Dim preylowRow As DataSet1.preylowRow = ds.preylow.NewpreylowRow()
                preylowRow.PreyLowName = tb_preyLow_lbl(i).Text
                preylowRow.PreyLowAbundance = CSng(tb_preyLow_abund(i).Text)
                preylowRow.PreyLowColor = preyLow_col(i).ToArgb
                preylowRow.PreyLowHach = PreyLowHach_index(i)
                ds.preylow.AddpreylowRow(preylowRow)
            Next
        End If
        If count_preyTop > ds.preytop.Rows.Count Then
            For i = ds.preytop.Rows.Count To tb_preyTop_lbl.Length - 1
                Dim preytopRow As DataSet1.preytopRow = ds.preytop.NewpreytopRow()
                preytopRow.PreyTopName = tb_preyTop_lbl(i).Text
                preytopRow.PreyTopAbundance = CSng(tb_preyTop_abund(i).Text)
                preytopRow.PreyTopColor = preyTop_col(i).ToArgb
                preytopRow.PreyTopHach = PreyTopHach_index(i)
                ds.preytop.AddpreytopRow(preytopRow)
            Next
        End If


        ' Every row is rewritten from the entry at the same position. Changes made by auto-colour
        ' or through the edit window therefore reach ds even when no row was added or removed.
        For i = 0 To ds.predator.Rows.Count - 1
            ds.predator(i).PredName = tb_pred_lbl(i).Text
            ds.predator(i).PredAbundance = CSng(tb_pred_abund(i).Text)
            ds.predator(i).PredColor = pred_col(i).ToArgb
            ds.predator(i).PredHach = PredHach_index(i)
        Next
        For i = 0 To ds.preylow.Rows.Count - 1
            ds.preylow(i).PreyLowName = tb_preyLow_lbl(i).Text
            ds.preylow(i).PreyLowAbundance = CSng(tb_preyLow_abund(i).Text)
            ds.preylow(i).PreyLowColor = preyLow_col(i).ToArgb
            ds.preylow(i).PreyLowHach = PreyLowHach_index(i)
        Next
        For i = 0 To ds.preytop.Rows.Count - 1
            ds.preytop(i).PreyTopName = tb_preyTop_lbl(i).Text
            ds.preytop(i).PreyTopAbundance = CSng(tb_preyTop_abund(i).Text)
            ds.preytop(i).PreyTopColor = preyTop_col(i).ToArgb
            ds.preytop(i).PreyTopHach = PreyTopHach_index(i)
        Next

        'update: 
        '1. predator.predname;    pred_preylow.interpredname
        '2. predator.predname;    PreyLow_Pred.interpreyname
        '3. predator.predname;    pred_preytop.interpredname
        '4. predator.predname;    preytop_pred.interpreyname

        For i = 0 To ds.predator.Rows.Count - 1
            ' A pair row whose InterPred equals a predator's PredNum takes that predator's current
            ' name. In pred_preylow and pred_preytop the predator is InterPred and the prey is
            ' InterPrey; in PreyLow_Pred and preytop_pred the prey level is InterPred and the
            ' predator is InterPrey.
            For j = 0 To ds.pred_preylow.Rows.Count - 1
                Dim pred_preylowRow As DataSet1.pred_preylowRow = ds.pred_preylow(j)
                If pred_preylowRow.InterPred = ds.predator(i).PredNum Then
                    pred_preylowRow.InterPredName = ds.predator(i).PredName
                End If
            Next
        Next

        ' Same refresh for the prey end of pred_preylow, matched on PreyLowNum.
        For i = 0 To ds.preylow.Rows.Count - 1
            For j = 0 To ds.pred_preylow.Rows.Count - 1
                Dim pred_preylowRow As DataSet1.pred_preylowRow = ds.pred_preylow(j)
                If pred_preylowRow.InterPrey = ds.preylow(i).PreyLowNum Then
                    pred_preylowRow.InterPreyName = ds.preylow(i).PreyLowName
                End If
            Next
        Next

        ' PreyLow_Pred keeps the bottom species in InterPred, so this block takes names from
        ' preylow and the next takes them from predator.
        For i = 0 To ds.preylow.Rows.Count - 1
            For j = 0 To ds.PreyLow_Pred.Rows.Count - 1
                Dim PreyLow_PredRow As DataSet1.PreyLow_PredRow = ds.PreyLow_Pred(j)
                If PreyLow_PredRow.InterPred = ds.preylow(i).PreyLowNum Then
                    PreyLow_PredRow.InterPredName = ds.preylow(i).PreyLowName
                End If
            Next
        Next

        For i = 0 To ds.predator.Rows.Count - 1
            For j = 0 To ds.PreyLow_Pred.Rows.Count - 1
                Dim PreyLow_PredRow As DataSet1.PreyLow_PredRow = ds.PreyLow_Pred(j)
                If PreyLow_PredRow.InterPrey = ds.predator(i).PredNum Then
                    PreyLow_PredRow.InterPreyName = ds.predator(i).PredName
                End If
            Next
        Next

        ' pred_preytop and preytop_pred get the same two-sided refresh against the top level,
        ' matched on PredNum and PreyTopNum.
        For i = 0 To ds.predator.Rows.Count - 1
            For j = 0 To ds.pred_preytop.Rows.Count - 1
                Dim pred_preytopRow As DataSet1.pred_preytopRow = ds.pred_preytop(j)
                If pred_preytopRow.InterPred = ds.predator(i).PredNum Then
                    pred_preytopRow.InterPredName = ds.predator(i).PredName
                End If
            Next
        Next

        For i = 0 To ds.preytop.Rows.Count - 1
            For j = 0 To ds.pred_preytop.Rows.Count - 1
                Dim pred_preytopRow As DataSet1.pred_preytopRow = ds.pred_preytop(j)
                If pred_preytopRow.InterPrey = ds.preytop(i).PreyTopNum Then
                    pred_preytopRow.InterPreyName = ds.preytop(i).PreyTopName
                End If
            Next
        Next

        For i = 0 To ds.preytop.Rows.Count - 1
            For j = 0 To ds.preytop_pred.Rows.Count - 1
                Dim preytop_predRow As DataSet1.preytop_predRow = ds.preytop_pred(j)
                If preytop_predRow.InterPred = ds.preytop(i).PreyTopNum Then
                    preytop_predRow.InterPredName = ds.preytop(i).PreyTopName
                End If
            Next
        Next

        For i = 0 To ds.predator.Rows.Count - 1
            For j = 0 To ds.preytop_pred.Rows.Count - 1
                Dim preytop_predRow As DataSet1.preytop_predRow = ds.preytop_pred(j)
                If preytop_predRow.InterPrey = ds.predator(i).PredNum Then
                    preytop_predRow.InterPreyName = ds.predator(i).PredName
                End If
            Next
        Next


        ' Ensures every predator and bottom-level pair has a row. The search matches on PredNum
        ' and PreyLowNum and stops at the first hit, and an existing row keeps its strength
        ' untouched. Example: 2 predators and 3 bottom species need 6 rows; if 4 distinct pairs
        ' exist, only the other 2 are added.
        For i = 0 To ds.predator.Rows.Count - 1
            For k = 0 To ds.preylow.Rows.Count - 1
                Dim index As Integer = -1
                If ds.pred_preylow.Rows.Count > 0 Then  'only if there is already data
                    For j = 0 To ds.pred_preylow.Rows.Count - 1
                        Dim pred_preylowRow As DataSet1.pred_preylowRow = ds.pred_preylow(j)
                        If pred_preylowRow.InterPred = ds.predator(i).PredNum And pred_preylowRow.InterPrey = ds.preylow(k).PreyLowNum Then 'existing connection found
                            index = j
                            Exit For
                        End If
                    Next
                End If
                If index = -1 Then
                    ' A new pair stores the loop positions i and k in InterPred and InterPrey,
                    ' starts at strength 0 and carries both current names.
                    Dim pred_preylowRow As DataSet1.pred_preylowRow = ds.pred_preylow.Newpred_preylowRow()
                    pred_preylowRow.InterPred = i
                    pred_preylowRow.InterPrey = k
                    pred_preylowRow.InterStrength = 0
                    pred_preylowRow.InterPredName = ds.predator(i).PredName
                    pred_preylowRow.InterPreyName = ds.preylow(k).PreyLowName
                    ds.pred_preylow.Addpred_preylowRow(pred_preylowRow)
                End If
            Next
        Next


        ' Same completion for PreyLow_Pred, with the bottom species at position i in InterPred and
        ' the predator at position j in InterPrey.
        For i = 0 To ds.preylow.Rows.Count - 1
            For j = 0 To ds.predator.Rows.Count - 1
                Dim index As Integer = -1
                If ds.PreyLow_Pred.Rows.Count > 0 Then  'only if there is already data
                    For k = 0 To ds.PreyLow_Pred.Rows.Count - 1
                        Dim PreyLow_PredRow As DataSet1.PreyLow_PredRow = ds.PreyLow_Pred(k)
                        If PreyLow_PredRow.InterPred = ds.preylow(i).PreyLowNum And PreyLow_PredRow.InterPrey = ds.predator(j).PredNum Then 'existing connection found
                            index = k
                            Exit For
                        End If
                    Next
                End If
                If index = -1 Then
                    Dim PreyLow_PredRow As DataSet1.PreyLow_PredRow = ds.PreyLow_Pred.NewPreyLow_PredRow()
                    PreyLow_PredRow.InterPred = i
                    PreyLow_PredRow.InterPrey = j
                    PreyLow_PredRow.InterStrength = 0
                    PreyLow_PredRow.InterPredName = ds.preylow(i).PreyLowName
                    PreyLow_PredRow.InterPreyName = ds.predator(j).PredName
                    ds.PreyLow_Pred.AddPreyLow_PredRow(PreyLow_PredRow)
                End If
            Next
        Next

        ' Same completion for pred_preytop, with the predator in InterPred and the top species in
        ' InterPrey.
        For i = 0 To ds.predator.Rows.Count - 1
            For j = 0 To ds.preytop.Rows.Count - 1
                Dim index As Integer = -1
                If ds.pred_preytop.Rows.Count > 0 Then  'only if there is already data
                    For k = 0 To ds.pred_preytop.Rows.Count - 1
                        Dim pred_preytopRow As DataSet1.pred_preytopRow = ds.pred_preytop(k)
                        If pred_preytopRow.InterPred = ds.predator(i).PredNum And pred_preytopRow.InterPrey = ds.preytop(j).PreyTopNum Then 'existing connection found
                            index = k
                            Exit For
                        End If
                    Next
                End If
                If index = -1 Then
                    Dim pred_preytopRow As DataSet1.pred_preytopRow = ds.pred_preytop.Newpred_preytopRow()
                    pred_preytopRow.InterPred = i
                    pred_preytopRow.InterPrey = j
                    pred_preytopRow.InterStrength = 0
                    pred_preytopRow.InterPredName = ds.predator(i).PredName
                    pred_preytopRow.InterPreyName = ds.preytop(j).PreyTopName
                    ds.pred_preytop.Addpred_preytopRow(pred_preytopRow)
                End If
            Next
        Next

        ' Same completion for preytop_pred, with the top species in InterPred and the predator in
        ' InterPrey.
        For i = 0 To ds.preytop.Rows.Count - 1
            For j = 0 To ds.predator.Rows.Count - 1
                Dim index As Integer = -1
                If ds.preytop_pred.Rows.Count > 0 Then  'only if there is already data
                    For k = 0 To ds.preytop_pred.Rows.Count - 1
                        Dim preytop_predRow As DataSet1.preytop_predRow = ds.preytop_pred(k)
                        If preytop_predRow.InterPred = ds.preytop(i).PreyTopNum And preytop_predRow.InterPrey = ds.predator(j).PredNum Then 'existing connection found
                            index = k
                            Exit For
                        End If
                    Next
                End If
                If index = -1 Then
                    Dim preytop_predRow As DataSet1.preytop_predRow = ds.preytop_pred.Newpreytop_predRow()
                    preytop_predRow.InterPred = i
                    preytop_predRow.InterPrey = j
                    preytop_predRow.InterStrength = 0
                    preytop_predRow.InterPredName = ds.preytop(i).PreyTopName
                    preytop_predRow.InterPreyName = ds.predator(j).PredName
                    ds.preytop_pred.Addpreytop_predRow(preytop_predRow)
                End If
            Next
        Next

        'from pred_preylow
        For k = 0 To ds.pred_preylow.Rows.Count - 1
            ' This second pass matches InterPred against row positions, the values the pair
            ' builder above stores, whereas the first refresh matched on PredNum. Where both
            ' passes hit the same row, this later pass sets the final name.
            For i = 0 To ds.predator.Rows.Count - 1
                If ds.pred_preylow(k).InterPred = i Then ds.pred_preylow(k).InterPredName = ds.predator(i).PredName
            Next
        Next
        ' The prey end of pred_preylow is named from the bottom species at the position held in
        ' InterPrey.
        For k = 0 To ds.pred_preylow.Rows.Count - 1
            For i = 0 To ds.preylow.Rows.Count - 1
                If ds.pred_preylow(k).InterPrey = i Then ds.pred_preylow(k).InterPreyName = ds.preylow(i).PreyLowName
            Next
        Next

        'from preylow_pred
        For k = 0 To ds.PreyLow_Pred.Rows.Count - 1
            ' In PreyLow_Pred, InterPred holds a bottom position, so the name comes from preylow.
            For i = 0 To ds.preylow.Rows.Count - 1
                If ds.PreyLow_Pred(k).InterPred = i Then ds.PreyLow_Pred(k).InterPredName = ds.preylow(i).PreyLowName
            Next
        Next
        ' In PreyLow_Pred, InterPrey holds a predator position, so the name comes from predator.
        For k = 0 To ds.PreyLow_Pred.Rows.Count - 1
            For i = 0 To ds.predator.Rows.Count - 1
                If ds.PreyLow_Pred(k).InterPrey = i Then ds.PreyLow_Pred(k).InterPreyName = ds.predator(i).PredName
            Next
        Next

        'from pred_preytop
        For k = 0 To ds.pred_preytop.Rows.Count - 1
            ' In pred_preytop, the predator end is named from predator at the position held in
            ' InterPred.
            For i = 0 To ds.predator.Rows.Count - 1
                If ds.pred_preytop(k).InterPred = i Then ds.pred_preytop(k).InterPredName = ds.predator(i).PredName
            Next
        Next
        ' In pred_preytop, the prey end is named from preytop at the position held in InterPrey.
        For k = 0 To ds.pred_preytop.Rows.Count - 1
            For i = 0 To ds.preytop.Rows.Count - 1
                If ds.pred_preytop(k).InterPrey = i Then ds.pred_preytop(k).InterPreyName = ds.preytop(i).PreyTopName
            Next
        Next


        'from preytop_pred
        For k = 0 To ds.preytop_pred.Rows.Count - 1
            ' In preytop_pred, InterPred holds a top position, so the name comes from preytop.
            For i = 0 To ds.preytop.Rows.Count - 1
                If ds.preytop_pred(k).InterPred = i Then ds.preytop_pred(k).InterPredName = ds.preytop(i).PreyTopName
            Next
        Next
        ' In preytop_pred, InterPrey holds a predator position, so the name comes from predator.
        For k = 0 To ds.preytop_pred.Rows.Count - 1
            For i = 0 To ds.predator.Rows.Count - 1
                If ds.preytop_pred(k).InterPrey = i Then ds.preytop_pred(k).InterPreyName = ds.predator(i).PredName
            Next
        Next


        ' Called last, once all species and pair tables have been written, with the same sender
        ' and e.
        frmWeb.cmd_load_Click(sender, e)
        ' The project now holds what was confirmed, so leaving it asks to save first.
        frmWeb.changed = True
    End Sub

    ''' <summary>
    ''' Discards every unconfirmed change. It disposes each level's controls, zeroes the counters
    ''' and the copy flag, and rebuilds the rows from ds through the load handler. The counters must
    ''' be zero before FrmSpecies_Load, because it uses them as the next array position. The
    ''' form-closing handler also calls this when the user closes the window.
    ''' </summary>
    Public Sub cmd_esc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_esc.Click
        Me.Hide()
        Dim i As Integer = 0
        ' The count guard keeps the loop away from the initial Nothing slot of an empty level.
        ' Once any entry exists, the array length equals the count.
        If count_pred > 0 Then
            For i = 0 To tb_pred_lbl.Length - 1
                Me.Controls.Remove(tb_pred_abund(i))
                tb_pred_abund(i).Dispose()
                Me.Controls.Remove(tb_pred_lbl(i))
                ' Detaches the double-click handler attached when the row was built, before the
                ' box is disposed.
                RemoveHandler tb_pred_lbl(i).DoubleClick, AddressOf men_editMid_Click
                tb_pred_lbl(i).Dispose()
                Me.Controls.Remove(pb_PredHach(i))
                pb_PredHach(i).Dispose()
            Next
        End If

        If count_preyLow > 0 Then
            For i = 0 To tb_preyLow_lbl.Length - 1
                Me.Controls.Remove(tb_preyLow_abund(i))
                tb_preyLow_abund(i).Dispose()
                Me.Controls.Remove(tb_preyLow_lbl(i))
                RemoveHandler tb_preyLow_lbl(i).DoubleClick, AddressOf men_editLow_Click
                tb_preyLow_lbl(i).Dispose()
                Me.Controls.Remove(pb_PreyLowHach(i))
                pb_PreyLowHach(i).Dispose()
            Next
        End If

        If count_preyTop > 0 Then
            For i = 0 To tb_preyTop_lbl.Length - 1
                Me.Controls.Remove(tb_preyTop_abund(i))
                tb_preyTop_abund(i).Dispose()
                Me.Controls.Remove(tb_preyTop_lbl(i))
                RemoveHandler tb_preyTop_lbl(i).DoubleClick, AddressOf men_editTop_Click
                tb_preyTop_lbl(i).Dispose()
                Me.Controls.Remove(pb_PreyTopHach(i))
                pb_PreyTopHach(i).Dispose()
            Next
        End If

        ' Zeroed before the reload so FrmSpecies_Load fills the arrays from position 0 again.
        count_pred = 0
        count_preyLow = 0
        count_preyTop = 0
        ' A pending copy of the mid level to the top is dropped, so a later OK no longer clears
        ' the top level and its pair tables.
        copiedpredtoprey = False

        FrmSpecies_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Confirms the species through cmd_ok2_Click and, if that succeeds, opens FrmInteractions set
    ''' up for the levels that have entries.
    ''' </summary>
    Public Sub cmd_open_interact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_open_interact.Click
        openinteraction = True
        cmd_ok2_Click(sender, e)
        ' Still shown means OK refused an abundance, so the interactions window does not open.
        If Me.Visible Then
            openinteraction = False
            Exit Sub
        End If
        ' The panel choice follows which prey levels have entries. With no top level only the
        ' bottom panel is usable; with no bottom level only the top panel is; with both, the top
        ' panel is preselected. With neither prey level the first branch is taken.
        If count_preyTop = 0 Then
            FrmInteractions.rad_lowpanel.Enabled = True
            FrmInteractions.rad_lowpanel.Checked = True

            FrmInteractions.rad_toppanel.Enabled = False
            FrmInteractions.rad_toppanel.Checked = False
        ElseIf count_preyLow = 0 Then
            FrmInteractions.rad_toppanel.Checked = True
            FrmInteractions.rad_toppanel.Enabled = True
            FrmInteractions.rad_lowpanel.Checked = False
            FrmInteractions.rad_lowpanel.Enabled = False
        Else
            FrmInteractions.rad_lowpanel.Enabled = True
            FrmInteractions.rad_toppanel.Enabled = True
            FrmInteractions.rad_toppanel.Checked = True
        End If
        ' Each import button on the interactions window is enabled when both levels of its pair
        ' have entries. Neither button is disabled here.
        If count_pred > 0 And count_preyLow > 0 Then
            FrmInteractions.cmd_import_low.Enabled = True
        End If
        If count_pred > 0 And count_preyTop > 0 Then
            FrmInteractions.cmd_import_top.Enabled = True
        End If
        ' The upward or cascade choice for each side is copied from FrmOptions, so both windows
        ' show the same setting.
        If FrmOptions.rad_UpwardsTop.Checked = True Then
            FrmInteractions.rad_UpwardsTop.Checked = True
        Else
            FrmInteractions.rad_CascadeTop.Checked = True
        End If
        If FrmOptions.rad_UpwardsBottom.Checked = True Then
            FrmInteractions.rad_UpwardsBottom.Checked = True
        Else
            FrmInteractions.rad_CascadeBottom.Checked = True
        End If

        FrmInteractions.Show()
        ' Reset before the interactions window's own handlers are called, so they run with
        ' openinteraction False.
        openinteraction = False
        ' Calls the panel handler and then the input handler directly, after the radio buttons
        ' above are set.
        FrmInteractions.rad_lowpanel_CheckedChanged(sender, e)
        FrmInteractions.cmd_input_Click(sender, e)
        FrmInteractions.Activate()
        FrmInteractions.WindowState = FormWindowState.Normal
        ' Tells the main window that the interactions window has been opened.
        frmWeb.interactionOpened = True
    End Sub

    ''' <summary>
    ''' Opens the colour dialog at gray with the custom-colour area expanded. Only OK takes the
    ''' colour, putting it on txt_name.BackColor, which is where the three add handlers read a new
    ''' entry's colour. Cancel leaves the previous colour in place.
    ''' </summary>
    Private Sub cmd_color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_color.Click
        cd.Color = Color.Gray
        cd.FullOpen = True
        cd.CustomColors = mycolors
        If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_name.BackColor = cd.Color
            mycolors = cd.CustomColors
        End If
    End Sub

    ''' <summary>
    ''' Appends one mid-level entry from the input fields: the name from txt_name, the abundance
    ''' text from txt_abundance, the colour from txt_name.BackColor and the hatch from lst_hach.
    ''' Nothing is checked here; OK refuses a non-numeric abundance later. The mid-level import
    ''' calls this once per file line after filling those fields.
    ''' </summary>
    Public Sub cmd_addpred_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_addpred.Click
        Dim cb As New CheckBox
        Dim i As Integer
        ' i is the new position, and count_pred after the increment is the 1-based row number.
        ' Example: with two entries, i = 2, count_pred = 3 and the row goes at y = 75.
        i = count_pred
        count_pred = count_pred + 1

        ' Each array is grown to i with ReDim Preserve, so after an add every mid-level array
        ' holds exactly count_pred items. After a reset that left a longer array, the same ReDim
        ' cuts it back to this size.
        ReDim Preserve tb_pred_lbl(i)
        tb_pred_lbl(i) = New TextBox
        With tb_pred_lbl(i)
            .Text = txt_name.Text
            .Name = "txt_pred_lbl" & count_pred
            .Location = New System.Drawing.Point(24, 15 + (30 * (count_pred - 1)))
            .Width = 157
            .Height = 20
            .ReadOnly = True
        End With
        pnl_mid.Controls.Add(tb_pred_lbl(i))
        AddHandler tb_pred_lbl(i).DoubleClick, AddressOf men_editMid_Click

        ReDim Preserve pred_col(i)
        ' The colour is taken before the input fields are reset at the end, since the reset turns
        ' txt_name white.
        pred_col(i) = txt_name.BackColor


        ReDim Preserve tb_pred_abund(i)
        tb_pred_abund(i) = New TextBox
        With tb_pred_abund(i)
            .Text = txt_abundance.Text
            .TextAlign = HorizontalAlignment.Right
            .Name = "txt_pred_abund" & count_pred
            .Location = New System.Drawing.Point(223, 15 + (30 * (count_pred - 1)))
            .Width = 70
            .Height = 20
            .ReadOnly = True
        End With
        pnl_mid.Controls.Add(tb_pred_abund(i))
        Dim pred_col_now As Color = txt_name.BackColor
        Dim pred_col_blend As SolidBrush = New SolidBrush(pred_col_now)
        Dim pred_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, pred_col_now)
        Dim pred_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, pred_col_now)
        Dim pred_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, pred_col_now)
        Dim pred_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, pred_col_now)
        Dim pred_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, pred_col_now)
        Dim pred_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, pred_col_now)
        Dim pred_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, pred_col_now)

        ' Picks one of the eight brushes by the hatch list's index, with the solid brush as the
        ' default.
        Dim pb_pred_col_blend As Brush = pred_col_blend
        If lst_hach.SelectedIndex = 0 Then
            pb_pred_col_blend = pred_col_blend
        End If
        If lst_hach.SelectedIndex = 1 Then
            pb_pred_col_blend = pred_col_blend_horizontal
        End If
        If lst_hach.SelectedIndex = 2 Then
            pb_pred_col_blend = pred_col_blend_vertical
        End If
        If lst_hach.SelectedIndex = 3 Then
            pb_pred_col_blend = pred_col_blend_cross
        End If
        If lst_hach.SelectedIndex = 4 Then
            pb_pred_col_blend = pred_col_blend_forwardDiagonal
        End If
        If lst_hach.SelectedIndex = 5 Then
            pb_pred_col_blend = pred_col_blend_backwardDiagonal
        End If
        If lst_hach.SelectedIndex = 6 Then
            pb_pred_col_blend = pred_col_blend_diagonalCross
        End If
        If lst_hach.SelectedIndex = 7 Then
            pb_pred_col_blend = pred_col_blend_dottedDiamond
        End If
        ReDim Preserve pb_PredHach(i)

        ReDim Preserve PredHach_index(i)
        ' The list index itself is stored as the hatch number, so the list items must stay in the
        ' 0 to 7 order of the brushes above.
        PredHach_index(i) = lst_hach.SelectedIndex

        bmp = New Bitmap(30, 20)
        g = Graphics.FromImage(bmp)
        g.FillRectangle(pb_pred_col_blend, 0, 0, 30, 20)
        pb_PredHach(i) = New PictureBox
        With pb_PredHach(i)
            .Name = "pic_PredHach" & count_pred
            .Location = New System.Drawing.Point(187, 15 + (30 * (count_pred - 1)))
            .Width = 30
            .Height = 20
            .BackgroundImage = bmp
            .BorderStyle = BorderStyle.FixedSingle
        End With
        pnl_mid.Controls.Add(pb_PredHach(i))

        ' The inputs go back to their defaults: abundance 0, an empty name, white colour and solid
        ' hatch. Import relies on the hatch reset for lines whose hatch text it does not
        ' recognise.
        txt_abundance.Text = "0"
        txt_name.Text = ""
        txt_name.BackColor = Color.White
        lst_hach.SelectedIndex = 0
        men_editMid.Enabled = True

        ' The interactions button and menu are turned on once predators and at least one prey
        ' level exist. They are not turned off here.
        If (count_pred > 0 And count_preyLow > 0) Or (count_pred > 0 And count_preyTop > 0) Then
            cmd_open_interact.Enabled = True
            frmWeb.men_interactions.Enabled = True
        End If
        txt_name.Focus()
    End Sub
    ''' <summary>
    ''' Same steps as cmd_addpred_Click for the bottom level. The row goes on pnl_low, its name box
    ''' opens men_editLow_Click on double-click, and the bottom edit menu is enabled.
    ''' </summary>
    Public Sub cmd_addpreylow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_addpreylow.Click

        Dim i As Integer
        i = count_preyLow
        count_preyLow = count_preyLow + 1

        ReDim Preserve tb_preyLow_lbl(i)
        tb_preyLow_lbl(i) = New TextBox
        With tb_preyLow_lbl(i)
            .Text = txt_name.Text
            .Name = "txt_preylow_lbl" & count_preyLow
            .Location = New System.Drawing.Point(24, 15 + (30 * (count_preyLow - 1)))
            .Width = 157
            .Height = 20
            .ReadOnly = True
        End With
        pnl_low.Controls.Add(tb_preyLow_lbl(i))
        AddHandler tb_preyLow_lbl(i).DoubleClick, AddressOf men_editLow_Click

        ReDim Preserve tb_preyLow_abund(i)
        tb_preyLow_abund(i) = New TextBox
        With tb_preyLow_abund(i)
            .Text = txt_abundance.Text
            .TextAlign = HorizontalAlignment.Right
            .Name = "txt_preylow_abund" & count_preyLow
            .Location = New System.Drawing.Point(223, 15 + (30 * (count_preyLow - 1)))
            .Width = 70
            .Height = 20
            .ReadOnly = True
        End With
        pnl_low.Controls.Add(tb_preyLow_abund(i))


        ReDim Preserve preyLow_col(i)
        preyLow_col(i) = txt_name.BackColor

        Dim preyLow_col_now As Color = txt_name.BackColor
        Dim preyLow_col_blend As SolidBrush = New SolidBrush(preyLow_col_now)
        Dim preyLow_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, preyLow_col_now)
        Dim preyLow_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, preyLow_col_now)

        Dim pb_preyLow_col_blend As Brush = preyLow_col_blend
        If lst_hach.SelectedIndex = 0 Then
            pb_preyLow_col_blend = preyLow_col_blend
        End If
        If lst_hach.SelectedIndex = 1 Then
            pb_preyLow_col_blend = preyLow_col_blend_horizontal
        End If
        If lst_hach.SelectedIndex = 2 Then
            pb_preyLow_col_blend = preyLow_col_blend_vertical
        End If
        If lst_hach.SelectedIndex = 3 Then
            pb_preyLow_col_blend = preyLow_col_blend_cross
        End If
        If lst_hach.SelectedIndex = 4 Then
            pb_preyLow_col_blend = preyLow_col_blend_forwardDiagonal
        End If
        If lst_hach.SelectedIndex = 5 Then
            pb_preyLow_col_blend = preyLow_col_blend_backwardDiagonal
        End If
        If lst_hach.SelectedIndex = 6 Then
            pb_preyLow_col_blend = preyLow_col_blend_diagonalCross
        End If
        If lst_hach.SelectedIndex = 7 Then
            pb_preyLow_col_blend = preyLow_col_blend_dottedDiamond
        End If
        ReDim Preserve pb_PreyLowHach(i)
        ReDim Preserve PreyLowHach_index(i)
        PreyLowHach_index(i) = lst_hach.SelectedIndex

        bmp = New Bitmap(30, 20)
        g = Graphics.FromImage(bmp)
        g.FillRectangle(pb_preyLow_col_blend, 0, 0, 30, 20)
        pb_PreyLowHach(i) = New PictureBox
        With pb_PreyLowHach(i)
            .Name = "pic_PreyLowHach" & count_preyLow
            .Location = New System.Drawing.Point(187, 15 + (30 * (count_preyLow - 1)))
            .Width = 30
            .Height = 20
            .BackgroundImage = bmp
            .BorderStyle = BorderStyle.FixedSingle
        End With
        pnl_low.Controls.Add(pb_PreyLowHach(i))

        txt_abundance.Text = "0"
        txt_name.Text = ""
        txt_name.BackColor = Color.White
        lst_hach.SelectedIndex = 0
        men_editLow.Enabled = True

        If (count_pred > 0 And count_preyLow > 0) Or (count_pred > 0 And count_preyTop > 0) Then
            cmd_open_interact.Enabled = True
            frmWeb.men_interactions.Enabled = True
        End If

        txt_name.Focus()
    End Sub


    ''' <summary>
    ''' Same steps as cmd_addpred_Click for the top level. The row goes on pnl_top, its name box
    ''' opens men_editTop_Click on double-click, and the top edit menu is enabled.
    ''' </summary>
    Private Sub cmd_addpreytop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_addpreytop.Click
        Dim i As Integer
        i = count_preyTop
        count_preyTop = count_preyTop + 1

        ReDim Preserve tb_preyTop_lbl(i)
        tb_preyTop_lbl(i) = New TextBox
        With tb_preyTop_lbl(i)
            .Text = txt_name.Text
            .Name = "txt_preytop_lbl" & count_preyTop
            .Location = New System.Drawing.Point(24, 15 + (30 * (count_preyTop - 1)))
            .Width = 157
            .Height = 20
            .ReadOnly = True
        End With
        pnl_top.Controls.Add(tb_preyTop_lbl(i))
        AddHandler tb_preyTop_lbl(i).DoubleClick, AddressOf men_editTop_Click

        ReDim Preserve tb_preyTop_abund(i)
        tb_preyTop_abund(i) = New TextBox
        With tb_preyTop_abund(i)
            .Text = txt_abundance.Text
            .TextAlign = HorizontalAlignment.Right
            .Name = "txt_preytop_abund" & count_preyTop
            .Location = New System.Drawing.Point(223, 15 + (30 * (count_preyTop - 1)))
            .Width = 70
            .Height = 20
            .ReadOnly = True
        End With
        pnl_top.Controls.Add(tb_preyTop_abund(i))


        ReDim Preserve preyTop_col(i)
        preyTop_col(i) = txt_name.BackColor

        Dim preyTop_col_now As Color = txt_name.BackColor
        Dim preyTop_col_blend As SolidBrush = New SolidBrush(preyTop_col_now)
        Dim preyTop_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, preyTop_col_now)
        Dim preyTop_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, preyTop_col_now)

        Dim pb_preyTop_col_blend As Brush = preyTop_col_blend
        If lst_hach.SelectedIndex = 0 Then
            pb_preyTop_col_blend = preyTop_col_blend
        End If
        If lst_hach.SelectedIndex = 1 Then
            pb_preyTop_col_blend = preyTop_col_blend_horizontal
        End If
        If lst_hach.SelectedIndex = 2 Then
            pb_preyTop_col_blend = preyTop_col_blend_vertical
        End If
        If lst_hach.SelectedIndex = 3 Then
            pb_preyTop_col_blend = preyTop_col_blend_cross
        End If
        If lst_hach.SelectedIndex = 4 Then
            pb_preyTop_col_blend = preyTop_col_blend_forwardDiagonal
        End If
        If lst_hach.SelectedIndex = 5 Then
            pb_preyTop_col_blend = preyTop_col_blend_backwardDiagonal
        End If
        If lst_hach.SelectedIndex = 6 Then
            pb_preyTop_col_blend = preyTop_col_blend_diagonalCross
        End If
        If lst_hach.SelectedIndex = 7 Then
            pb_preyTop_col_blend = preyTop_col_blend_dottedDiamond
        End If
        ReDim Preserve pb_PreyTopHach(i)
        ReDim Preserve PreyTopHach_index(i)
        PreyTopHach_index(i) = lst_hach.SelectedIndex

        bmp = New Bitmap(30, 20)
        g = Graphics.FromImage(bmp)
        g.FillRectangle(pb_preyTop_col_blend, 0, 0, 30, 20)
        pb_PreyTopHach(i) = New PictureBox
        With pb_PreyTopHach(i)
            .Name = "pic_PreyTopHach" & count_preyTop
            .Location = New System.Drawing.Point(187, 15 + (30 * (count_preyTop - 1)))
            .Width = 30
            .Height = 20
            .BackgroundImage = bmp
            .BorderStyle = BorderStyle.FixedSingle
        End With
        pnl_top.Controls.Add(pb_PreyTopHach(i))

        txt_abundance.Text = "0"
        txt_name.Text = ""
        txt_name.BackColor = Color.White
        lst_hach.SelectedIndex = 0
        men_editTop.Enabled = True

        If (count_pred > 0 And count_preyLow > 0) Or (count_pred > 0 And count_preyTop > 0) Then
            cmd_open_interact.Enabled = True
            frmWeb.men_interactions.Enabled = True
        End If

        txt_name.Focus()
    End Sub

    ''' <summary>
    ''' Recolours every top-level entry from AutoColor in order, starting at the index for the
    ''' chosen start item and wrapping after 68, and resets each hatch to solid. Example: starting
    ''' at 39, five entries take 39 to 43; starting at 52 with 20 entries, the last three wrap to 0,
    ''' 1 and 2. Only the arrays and swatches change; ds takes the colours on OK.
    ''' </summary>
    Private Sub cmd_AutoColorTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_AutoColorTop.Click
        Dim index As Integer
        ' When none of the four items matches, index keeps its default of 0, the same start as
        ' red.
        If lst_AutoColorStart.SelectedItem Is "red" Then
            index = 0
        End If
        If lst_AutoColorStart.SelectedItem Is "green" Then
            index = 20
        End If
        If lst_AutoColorStart.SelectedItem Is "blue" Then
            index = 39
        End If
        If lst_AutoColorStart.SelectedItem Is "purple" Then
            index = 52
        End If
        If count_preyTop > 0 Then
            For i As Integer = 0 To preyTop_col.Length - 1
                ' The wrap test comes before the lookup, so index 68, the last palette entry, is
                ' used, and 69 goes back to 0.
                If index > 68 Then
                    index = 0
                End If
                preyTop_col(i) = AutoColor(index)
                PreyTopHach_index(i) = 0

                ' A solid brush is used because the hatch number was just set to 0, so the swatch
                ' and the stored hatch agree.
                Dim preyTop_col_blend As SolidBrush = New SolidBrush(preyTop_col(i))

                bmp = New Bitmap(30, 20)
                g = Graphics.FromImage(bmp)
                g.FillRectangle(preyTop_col_blend, 0, 0, 30, 20)
                pb_PreyTopHach(i).BackgroundImage = bmp
                index = index + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same recolouring for the mid level, from the chosen start index with the same wrap,
    ''' resetting every mid-level hatch to solid.
    ''' </summary>
    Private Sub cmd_AutoColorMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_AutoColorMid.Click
        Dim index As Integer
        If lst_AutoColorStart.SelectedItem Is "red" Then
            index = 0
        End If
        If lst_AutoColorStart.SelectedItem Is "green" Then
            index = 20
        End If
        If lst_AutoColorStart.SelectedItem Is "blue" Then
            index = 39
        End If
        If lst_AutoColorStart.SelectedItem Is "purple" Then
            index = 52
        End If
        If count_pred > 0 Then
            For i As Integer = 0 To pred_col.Length - 1
                If index > 68 Then
                    index = 0
                End If
                pred_col(i) = AutoColor(index)
                PredHach_index(i) = 0
                Dim pred_col_blend As SolidBrush = New SolidBrush(pred_col(i))

                bmp = New Bitmap(30, 20)
                g = Graphics.FromImage(bmp)
                g.FillRectangle(pred_col_blend, 0, 0, 30, 20)
                pb_PredHach(i).BackgroundImage = bmp
                index = index + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same recolouring for the bottom level, from the chosen start index with the same wrap,
    ''' resetting every bottom-level hatch to solid.
    ''' </summary>
    Private Sub cmd_AutoColorBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_AutoColorBottom.Click
        Dim index As Integer
        If lst_AutoColorStart.SelectedItem Is "red" Then
            index = 0
        End If
        If lst_AutoColorStart.SelectedItem Is "green" Then
            index = 20
        End If
        If lst_AutoColorStart.SelectedItem Is "blue" Then
            index = 39
        End If
        If lst_AutoColorStart.SelectedItem Is "purple" Then
            index = 52
        End If
        If count_preyLow > 0 Then
            For i As Integer = 0 To preyLow_col.Length - 1
                If index > 68 Then
                    index = 0
                End If
                preyLow_col(i) = AutoColor(index)
                PreyLowHach_index(i) = 0
                Dim preyLow_col_blend As SolidBrush = New SolidBrush(preyLow_col(i))

                bmp = New Bitmap(30, 20)
                g = Graphics.FromImage(bmp)
                g.FillRectangle(preyLow_col_blend, 0, 0, 30, 20)
                pb_PreyLowHach(i).BackgroundImage = bmp
                index = index + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Replaces the top level with a copy of the mid level. It removes and disposes the current top
    ''' rows, then builds one top row per predator with the same name, abundance text, colour and
    ''' hatch. ds is not touched until OK.
    ''' </summary>
    Private Sub men_copypredtoprey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_copypredtoprey.Click
        Dim i As Integer
        If count_preyTop > 0 Then
            ' The old rows are removed before count_preyTop is zeroed, because the loop needs the
            ' old arrays to reach their controls.
            For i = 0 To tb_preyTop_lbl.Length - 1
                pnl_top.Controls.Remove(tb_preyTop_abund(i))
                pnl_top.Controls.Remove(tb_preyTop_lbl(i))
                pnl_top.Controls.Remove(pb_PreyTopHach(i))
                tb_preyTop_abund(i).Dispose() : tb_preyTop_lbl(i).Dispose() : pb_PreyTopHach(i).Dispose()
            Next
        End If
        count_preyTop = 0
        ' OK clears preytop, finds count_preyTop above the row count and appends every copied
        ' entry as a new row. The pair tables are then rebuilt with strength 0.
        copiedpredtoprey = True
        If count_pred > 0 Then
            For i = 0 To tb_pred_abund.Length - 1
                count_preyTop = count_preyTop + 1


                ' At i = 0 this ReDim Preserve cuts the old, possibly longer, top arrays to one
                ' slot. After the loop, every top array has exactly as many items as the mid
                ' level.
                ReDim Preserve tb_preyTop_lbl(i)
                tb_preyTop_lbl(i) = New TextBox
                With tb_preyTop_lbl(i)
                    .Text = tb_pred_lbl(i).Text
                    .Name = "txt_preytop_lbl" & count_preyTop
                    .Location = New System.Drawing.Point(24, 15 + (30 * (count_preyTop - 1)))
                    .Width = 157
                    .Height = 20
                    .ReadOnly = True
                End With
                pnl_top.Controls.Add(tb_preyTop_lbl(i))
                AddHandler tb_preyTop_lbl(i).DoubleClick, AddressOf men_editTop_Click


                ReDim Preserve tb_preyTop_abund(i)
                tb_preyTop_abund(i) = New TextBox
                With tb_preyTop_abund(i)
                    .Text = tb_pred_abund(i).Text
                    .TextAlign = HorizontalAlignment.Right
                    .Name = "txt_preytop_abund" & count_preyTop
                    .Location = New System.Drawing.Point(223, 15 + (30 * (count_preyTop - 1)))
                    .Width = 70
                    .Height = 20
                    .ReadOnly = True
                End With
                pnl_top.Controls.Add(tb_preyTop_abund(i))

                ReDim Preserve preyTop_col(i)

                ' Colour is copied by value from the predator at the same position. Later changes
                ' to one level do not affect the other.
                preyTop_col(i) = pred_col(i)
                Dim preyTop_col_now As Color = preyTop_col(i)
                Dim preyTop_col_blend As SolidBrush = New SolidBrush(preyTop_col_now)


                Dim preyTop_col_blend_horizontal As HatchBrush = New HatchBrush(HatchStyle.Horizontal, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_vertical As HatchBrush = New HatchBrush(HatchStyle.Vertical, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_cross As HatchBrush = New HatchBrush(HatchStyle.Cross, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_forwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.ForwardDiagonal, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_backwardDiagonal As HatchBrush = New HatchBrush(HatchStyle.BackwardDiagonal, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_diagonalCross As HatchBrush = New HatchBrush(HatchStyle.DiagonalCross, Color.Black, preyTop_col_now)
                Dim preyTop_col_blend_dottedDiamond As HatchBrush = New HatchBrush(HatchStyle.DottedDiamond, Color.Black, preyTop_col_now)

                Dim pb_preyTop_col_blend As Brush = preyTop_col_blend
                ' The swatch uses the predator's hatch number with the same brush mapping as an
                ' add, so both levels look alike.
                If PredHach_index(i) = 0 Then
                    pb_preyTop_col_blend = preyTop_col_blend
                End If
                If PredHach_index(i) = 1 Then
                    pb_preyTop_col_blend = preyTop_col_blend_horizontal
                End If
                If PredHach_index(i) = 2 Then
                    pb_preyTop_col_blend = preyTop_col_blend_vertical
                End If
                If PredHach_index(i) = 3 Then
                    pb_preyTop_col_blend = preyTop_col_blend_cross
                End If
                If PredHach_index(i) = 4 Then
                    pb_preyTop_col_blend = preyTop_col_blend_forwardDiagonal
                End If
                If PredHach_index(i) = 5 Then
                    pb_preyTop_col_blend = preyTop_col_blend_backwardDiagonal
                End If
                If PredHach_index(i) = 6 Then
                    pb_preyTop_col_blend = preyTop_col_blend_diagonalCross
                End If
                If PredHach_index(i) = 7 Then
                    pb_preyTop_col_blend = preyTop_col_blend_dottedDiamond
                End If
                ReDim Preserve pb_PreyTopHach(i)
                ReDim Preserve PreyTopHach_index(i)
                PreyTopHach_index(i) = PredHach_index(i)
                pb_PreyTopHach(i) = pb_PredHach(i)
                bmp = New Bitmap(30, 20)
                g = Graphics.FromImage(bmp)
                g.FillRectangle(pb_preyTop_col_blend, 0, 0, 30, 20)
                pb_PreyTopHach(i) = New PictureBox
                With pb_PreyTopHach(i)
                    .Name = "pic_PreyTopHach" & count_preyTop
                    .Location = New System.Drawing.Point(187, 15 + (30 * (count_preyTop - 1)))
                    .Width = 30
                    .Height = 20
                    .BackgroundImage = bmp
                    .BorderStyle = BorderStyle.FixedSingle
                End With
                pnl_top.Controls.Add(pb_PreyTopHach(i))


                ' The input fields are reset and the menus enabled inside the loop, once per
                ' copied entry. The end state matches a single add.
                txt_abundance.Text = "0"
                txt_name.Text = ""
                txt_name.BackColor = Color.White
                lst_hach.SelectedIndex = 0
                men_editTop.Enabled = True

                If (count_pred > 0 And count_preyLow > 0) Or (count_pred > 0 And count_preyTop > 0) Then
                    cmd_open_interact.Enabled = True
                    frmWeb.men_interactions.Enabled = True
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Closing the window acts as cancel unless the main form is opening a file or every window
    ''' is being closed.
    ''' </summary>
    Private Sub FrmSpecies_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While frmWeb.openfile is True, or when the program or the system closes every window,
        ' the close proceeds. Otherwise it is cancelled and handled like cancel, which hides the
        ' form and reloads it from ds, so the instance and its fields survive for the next opening.
        If frmWeb.openfile = True Or e.CloseReason <> CloseReason.UserClosing Then
            e.Cancel = False
        Else
            e.Cancel = True
            cmd_esc_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Clears every species and interaction from the form. The question is asked only while
    ''' frmWeb.newfile is False; a caller that sets newfile to True first gets the reset without a
    ''' prompt. The pair tables in ds are cleared here, but the species tables are not: a later OK
    ''' finds counts of 0 below the row counts and empties them, while cancel reloads the species
    ''' without their pairs.
    ''' </summary>
    Public Sub men_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_del.Click
        If count_pred <> 0 Or count_preyTop <> 0 Or count_preyLow <> 0 Then
            If frmWeb.newfile = False Then
                ' OK sets newfile to True so the reset below runs. Cancel sets it to False and
                ' nothing is removed.
                If MessageBox.Show("Discard all data?" & vbNewLine & " (species + interactions)", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                    frmWeb.newfile = True
                Else
                    frmWeb.newfile = False
                End If
            End If

            If frmWeb.newfile = True Then
                ' Setting the default instance to Nothing makes the next reference to
                ' FrmInteractions create a fresh form.
                If FrmInteractions IsNot Nothing Then
                    FrmInteractions = Nothing
                End If
                ' The three scale fields on FrmOptions go back to 0 along with the species.
                FrmOptions.txt_scale_preytop.Text = "0"
                FrmOptions.txt_scale_pred.Text = "0"
                FrmOptions.txt_scale_preylow.Text = "0"
                Dim i As Integer
                ' Each level is handled only when it has entries, so the initial Nothing slot of
                ' an empty level is never disposed.
                If count_pred > 0 Then
                    For i = 0 To tb_pred_lbl.Length - 1
                        pnl_mid.Controls.Remove(tb_pred_abund(i))
                        pnl_mid.Controls.Remove(tb_pred_lbl(i))
                        pnl_mid.Controls.Remove(pb_PredHach(i))
                        tb_pred_abund(i).Dispose() : tb_pred_lbl(i).Dispose() : pb_PredHach(i).Dispose()
                    Next
                End If
                If count_preyTop > 0 Then
                    For i = 0 To tb_preyTop_lbl.Length - 1
                        pnl_top.Controls.Remove(tb_preyTop_abund(i))
                        pnl_top.Controls.Remove(tb_preyTop_lbl(i))
                        pnl_top.Controls.Remove(pb_PreyTopHach(i))
                        tb_preyTop_abund(i).Dispose() : tb_preyTop_lbl(i).Dispose() : pb_PreyTopHach(i).Dispose()
                    Next
                End If
                If count_preyLow > 0 Then
                    For i = 0 To tb_preyLow_lbl.Length - 1
                        pnl_low.Controls.Remove(tb_preyLow_abund(i))
                        pnl_low.Controls.Remove(tb_preyLow_lbl(i))
                        pnl_low.Controls.Remove(pb_PreyLowHach(i))
                        tb_preyLow_abund(i).Dispose() : tb_preyLow_lbl(i).Dispose() : pb_PreyLowHach(i).Dispose()
                    Next
                End If
                ' Only the counters are reset. The arrays keep their old length, holding disposed
                ' controls, until the next add resizes them from position 0.
                count_pred = 0
                count_preyTop = 0
                count_preyLow = 0
                ' The interactions go with the species, so species added later start at strength 0.
                ds.pred_preylow.Clear()
                ds.PreyLow_Pred.Clear()
                ds.pred_preytop.Clear()
                ds.preytop_pred.Clear()
                ' The edit menus and the interactions entry points are turned off because no level
                ' has entries left.
                men_editMid.Enabled = False
                men_editTop.Enabled = False
                men_editLow.Enabled = False
                cmd_open_interact.Enabled = False
                frmWeb.men_interactions.Enabled = False
                ' Only New holds newfile set until its reset ends; a delete from this menu draws again.
                If sender Is men_del Then frmWeb.newfile = False
            End If
        End If
        ' Marked as changed on every call, even when there were no species or the question was
        ' cancelled.
        frmWeb.changed = True
    End Sub

    ''' <summary>
    ''' Replaces the mid level with entries from a semicolon-separated file, one entry per line:
    ''' name; abundance; colour; hatch. Each line is written into the input fields and added through
    ''' cmd_addpred_Click, so imported entries follow the same rules as a manual add. The existing
    ''' rows are removed before the file is opened, so a failure partway keeps the lines added so
    ''' far and shows the error message.
    ''' </summary>
    Private Sub men_import_predator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_import_predator.Click
        Dim delimiter1(0) As Char
        delimiter1(0) = ";"c
        Dim entries As String()
        Dim data As String
        Dim streamreader As StreamReader
        Dim filestream As FileStream
        Dim dlg As New OpenFileDialog
        With dlg
            .Filter = "csv (*.csv)|*.csv"
            .Title = "import mid level"
        End With
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim c As Integer
                If count_pred > 0 Then
                    For c = 0 To tb_pred_lbl.Length - 1
                        pnl_mid.Controls.Remove(tb_pred_abund(c))
                        pnl_mid.Controls.Remove(tb_pred_lbl(c))
                        pnl_mid.Controls.Remove(pb_PredHach(c))
                        tb_pred_abund(c).Dispose() : tb_pred_lbl(c).Dispose() : pb_PredHach(c).Dispose()
                    Next
                End If
                count_pred = 0
                ' FileShare.None keeps other processes from opening the file while it is being
                ' read.
                filestream = New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                streamreader = New StreamReader(filestream)
                Do While streamreader.Peek <> -1
                    data = streamreader.ReadLine()
                    entries = data.Split(delimiter1)
                    ' Pads the fields to four, so a short line reads its missing fields as Nothing
                    ' instead of failing on the index. Example: "Fox;12" has Nothing for colour
                    ' and hatch. An empty line still adds an entry with an empty name and
                    ' abundance 0.
                    ReDim Preserve entries(3)
                    txt_name.Text = entries(0)
                    Try
                        ' In Visual Basic, Nothing compares equal to an empty string, so a missing
                        ' or blank abundance becomes 0. Any other text, numeric or not, is taken
                        ' as it is and checked only on OK.
                        If entries(1) = "" Or entries(1) = vbNullString Then
                            txt_abundance.Text = "0"
                        Else
                            txt_abundance.Text = entries(1)
                        End If
                    Catch ex As Exception
                        txt_abundance.Text = "0"
                    End Try
                    Try
                        Dim col As New Color
                        Try
                            ' With commas, three parts are red, green and blue, and four parts are
                            ' alpha, red, green and blue in Color.FromArgb's order; "0,128,255"
                            ' gives an opaque colour. Without commas, the text is read as one
                            ' packed ARGB integer, the form ds stores. Text that fails both, such
                            ' as a colour name, is tried with Color.FromName. If that also throws,
                            ' the outer handler makes the entry gray.
                            If entries(2).Contains(",") Then
                                Dim delimiter2(0) As Char
                                delimiter2(0) = ","c
                                Dim entries2 As String()
                                entries2 = entries(2).Split(delimiter2)
                                ReDim Preserve entries2(3)
                                If entries2(3) = vbNullString Then
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)))
                                Else
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)), CInt(entries2(3)))
                                End If
                            Else
                                col = System.Drawing.Color.FromArgb(CInt(entries(2)))
                            End If
                        Catch ex As Exception
                            col = Color.FromName(entries(2))
                        End Try
                        txt_name.BackColor = col
                    Catch ex As Exception
                        txt_name.BackColor = Color.Gray
                    End Try
                    Try
                        ' Hatch names map to the list indices in several spellings each: diagonal
                        ' down to 4, diagonal up to 5, dotted to 7. Text that matches none leaves
                        ' the list as it was. Since every add resets the list to 0, such lines
                        ' after the first are drawn solid, while the first keeps the user's
                        ' current selection.
                        If entries(3) = "none" Then
                            lst_hach.SelectedIndex = 0
                        End If
                        If entries(3) = "horizontal" Or entries(3) = "Horizontal" Then
                            lst_hach.SelectedIndex = 1
                        End If
                        If entries(3) = "vertical" Or entries(3) = "Vertical" Then
                            lst_hach.SelectedIndex = 2
                        End If
                        If entries(3) = "cross" Or entries(3) = "Cross" Then
                            lst_hach.SelectedIndex = 3
                        End If
                        If entries(3) = "diagonal down" Or entries(3) = "diagonaldown" Or entries(3) = "diagonalDown" Or entries(3) = "Diagonaldown" Or entries(3) = "DiagonalDown" Or entries(3) = "Diagonal Down" Or entries(3) = "Diagonal down" Then
                            lst_hach.SelectedIndex = 4
                        End If
                        If entries(3) = "diagonal up" Or entries(3) = "diagonalup" Or entries(3) = "diagonalUp" Or entries(3) = "Diagonalup" Or entries(3) = "DiagonalUp" Or entries(3) = "Diagonal Up" Or entries(3) = "Diagonal up" Then
                            lst_hach.SelectedIndex = 5
                        End If
                        If entries(3) = "diagonal cross" Or entries(3) = "diagonalcross" Or entries(3) = "diagonalCross" Or entries(3) = "Diagonalcross" Or entries(3) = "DiagonalCross" Or entries(3) = "Diagonal Cross" Or entries(3) = "Diagonal cross" Then
                            lst_hach.SelectedIndex = 6
                        End If
                        If entries(3) = "dotted" Or entries(3) = "Dotted" Then
                            lst_hach.SelectedIndex = 7
                        End If
                    Catch ex As Exception
                        lst_hach.SelectedIndex = 0
                    End Try


                    ' Adds the entry from the filled fields; the add then clears them for the next
                    ' line.
                    cmd_addpred_Click(sender, e)
                Loop
                streamreader.Close()
                filestream.Close()
            Catch ex As Exception
                MessageBox.Show("Error importing data!" & vbNewLine & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same import for the top level, replacing its rows through cmd_addpreytop_Click. A pending
    ''' copy from the mid level stays flagged, so OK still clears the top level and its pair tables
    ''' before writing the imported rows.
    ''' </summary>
    Private Sub men_import_preytop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_import_preytop.Click
        Dim delimiter1(0) As Char
        delimiter1(0) = ";"c
        Dim entries As String()
        Dim data As String
        Dim streamreader As StreamReader
        Dim filestream As FileStream
        Dim dlg As New OpenFileDialog
        With dlg
            .Filter = "csv (*.csv)|*.csv"
            .Title = "import top level"
        End With
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim c As Integer
                If count_preyTop > 0 Then
                    For c = 0 To tb_preyTop_lbl.Length - 1
                        pnl_top.Controls.Remove(tb_preyTop_abund(c))
                        pnl_top.Controls.Remove(tb_preyTop_lbl(c))
                        pnl_top.Controls.Remove(pb_PreyTopHach(c))
                        tb_preyTop_abund(c).Dispose() : tb_preyTop_lbl(c).Dispose() : pb_PreyTopHach(c).Dispose()
                    Next
                End If
                count_preyTop = 0
                filestream = New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                streamreader = New StreamReader(filestream)
                Do While streamreader.Peek <> -1
                    data = streamreader.ReadLine()
                    entries = data.Split(delimiter1)
                    ReDim Preserve entries(3)
                    txt_name.Text = entries(0)
                    Try
                        If entries(1) = "" Or entries(1) = vbNullString Then
                            txt_abundance.Text = "0"
                        Else
                            txt_abundance.Text = entries(1)
                        End If
                    Catch ex As Exception
                        txt_abundance.Text = "0"
                    End Try
                    Try
                        Dim col As New Color
                        Try
                            If entries(2).Contains(",") Then
                                Dim delimiter2(0) As Char
                                delimiter2(0) = ","c
                                Dim entries2 As String()
                                entries2 = entries(2).Split(delimiter2)
                                ReDim Preserve entries2(3)
                                If entries2(3) = vbNullString Then
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)))
                                Else
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)), CInt(entries2(3)))
                                End If
                            Else
                                col = System.Drawing.Color.FromArgb(CInt(entries(2)))
                            End If
                        Catch ex As Exception
                            col = Color.FromName(entries(2))
                        End Try
                        txt_name.BackColor = col
                    Catch ex As Exception
                        txt_name.BackColor = Color.Gray
                    End Try
                    Try
                        If entries(3) = "none" Then
                            lst_hach.SelectedIndex = 0
                        End If
                        If entries(3) = "horizontal" Or entries(3) = "Horizontal" Then
                            lst_hach.SelectedIndex = 1
                        End If
                        If entries(3) = "vertical" Or entries(3) = "Vertical" Then
                            lst_hach.SelectedIndex = 2
                        End If
                        If entries(3) = "cross" Or entries(3) = "Cross" Then
                            lst_hach.SelectedIndex = 3
                        End If
                        If entries(3) = "diagonal down" Or entries(3) = "diagonaldown" Or entries(3) = "diagonalDown" Or entries(3) = "Diagonaldown" Or entries(3) = "DiagonalDown" Or entries(3) = "Diagonal Down" Or entries(3) = "Diagonal down" Then
                            lst_hach.SelectedIndex = 4
                        End If
                        If entries(3) = "diagonal up" Or entries(3) = "diagonalup" Or entries(3) = "diagonalUp" Or entries(3) = "Diagonalup" Or entries(3) = "DiagonalUp" Or entries(3) = "Diagonal Up" Or entries(3) = "Diagonal up" Then
                            lst_hach.SelectedIndex = 5
                        End If
                        If entries(3) = "diagonal cross" Or entries(3) = "diagonalcross" Or entries(3) = "diagonalCross" Or entries(3) = "Diagonalcross" Or entries(3) = "DiagonalCross" Or entries(3) = "Diagonal Cross" Or entries(3) = "Diagonal cross" Then
                            lst_hach.SelectedIndex = 6
                        End If
                        If entries(3) = "dotted" Or entries(3) = "Dotted" Then
                            lst_hach.SelectedIndex = 7
                        End If
                    Catch ex As Exception
                        lst_hach.SelectedIndex = 0
                    End Try


                    cmd_addpreytop_Click(sender, e)
                Loop
                streamreader.Close()
                filestream.Close()
            Catch ex As Exception
                MessageBox.Show("Error importing data!" & vbNewLine & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same import for the bottom level, replacing its rows through cmd_addpreylow_Click.
    ''' </summary>
    Private Sub men_import_preylow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_import_preylow.Click
        Dim delimiter1(0) As Char
        delimiter1(0) = ";"c
        Dim entries As String()
        Dim data As String
        Dim streamreader As StreamReader
        Dim filestream As FileStream
        Dim dlg As New OpenFileDialog
        With dlg
            .Filter = "csv (*.csv)|*.csv"
            .Title = "import bottom level"
        End With
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim c As Integer
                If count_preyLow > 0 Then
                    For c = 0 To tb_preyLow_lbl.Length - 1
                        pnl_low.Controls.Remove(tb_preyLow_abund(c))
                        pnl_low.Controls.Remove(tb_preyLow_lbl(c))
                        pnl_low.Controls.Remove(pb_PreyLowHach(c))
                        tb_preyLow_abund(c).Dispose() : tb_preyLow_lbl(c).Dispose() : pb_PreyLowHach(c).Dispose()
                    Next
                End If
                count_preyLow = 0
                filestream = New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                streamreader = New StreamReader(filestream)
                Do While streamreader.Peek <> -1
                    data = streamreader.ReadLine()
                    entries = data.Split(delimiter1)
                    ReDim Preserve entries(3)
                    txt_name.Text = entries(0)
                    Try
                        If entries(1) = "" Or entries(1) = vbNullString Then
                            txt_abundance.Text = "0"
                        Else
                            txt_abundance.Text = entries(1)
                        End If
                    Catch ex As Exception
                        txt_abundance.Text = "0"
                    End Try
                    Try
                        Dim col As New Color
                        Try
                            If entries(2).Contains(",") Then
                                Dim delimiter2(0) As Char
                                delimiter2(0) = ","c
                                Dim entries2 As String()
                                entries2 = entries(2).Split(delimiter2)
                                ReDim Preserve entries2(3)
                                If entries2(3) = vbNullString Then
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)))
                                Else
                                    col = System.Drawing.Color.FromArgb(CInt(entries2(0)), CInt(entries2(1)), CInt(entries2(2)), CInt(entries2(3)))
                                End If
                            Else
                                col = System.Drawing.Color.FromArgb(CInt(entries(2)))
                            End If
                        Catch ex As Exception
                            col = Color.FromName(entries(2))
                        End Try
                        txt_name.BackColor = col
                    Catch ex As Exception
                        txt_name.BackColor = Color.Gray
                    End Try
                    Try
                        If entries(3) = "none" Then
                            lst_hach.SelectedIndex = 0
                        End If
                        If entries(3) = "horizontal" Or entries(3) = "Horizontal" Then
                            lst_hach.SelectedIndex = 1
                        End If
                        If entries(3) = "vertical" Or entries(3) = "Vertical" Then
                            lst_hach.SelectedIndex = 2
                        End If
                        If entries(3) = "cross" Or entries(3) = "Cross" Then
                            lst_hach.SelectedIndex = 3
                        End If
                        If entries(3) = "diagonal down" Or entries(3) = "diagonaldown" Or entries(3) = "diagonalDown" Or entries(3) = "Diagonaldown" Or entries(3) = "DiagonalDown" Or entries(3) = "Diagonal Down" Or entries(3) = "Diagonal down" Then
                            lst_hach.SelectedIndex = 4
                        End If
                        If entries(3) = "diagonal up" Or entries(3) = "diagonalup" Or entries(3) = "diagonalUp" Or entries(3) = "Diagonalup" Or entries(3) = "DiagonalUp" Or entries(3) = "Diagonal Up" Or entries(3) = "Diagonal up" Then
                            lst_hach.SelectedIndex = 5
                        End If
                        If entries(3) = "diagonal cross" Or entries(3) = "diagonalcross" Or entries(3) = "diagonalCross" Or entries(3) = "Diagonalcross" Or entries(3) = "DiagonalCross" Or entries(3) = "Diagonal Cross" Or entries(3) = "Diagonal cross" Then
                            lst_hach.SelectedIndex = 6
                        End If
                        If entries(3) = "dotted" Or entries(3) = "Dotted" Then
                            lst_hach.SelectedIndex = 7
                        End If
                    Catch ex As Exception
                        lst_hach.SelectedIndex = 0
                    End Try
                    cmd_addpreylow_Click(sender, e)
                Loop
                streamreader.Close()
                filestream.Close()
            Catch ex As Exception
                MessageBox.Show("Error importing data!" & vbNewLine & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens FrmEdit on one top-level entry. Every top-level name is appended to the edit list, the
    ''' entry's position is taken from the double-clicked box, and its name, colour, abundance and
    ''' hatch are copied into the edit window. editPreyTop tells which level the edit window is
    ''' working on.
    ''' </summary>
    Public Sub men_editTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_editTop.Click
        editPreyTop = True
        Dim i As Integer
        For i = 0 To tb_preyTop_lbl.Length - 1
            FrmEdit.lst_edit.Items.Add(tb_preyTop_lbl(i).Text)
        Next
        Try
            Dim box As TextBox
            ' From the menu the sender is not a TextBox, so the cast throws and nr falls back to
            ' 0, the first entry.
            box = CType(sender, TextBox)
            For i = 0 To tb_preyTop_lbl.Length - 1
                If tb_preyTop_lbl(i) Is box Then
                    nr = i
                End If
            Next
        Catch ex As Exception
            nr = 0
        End Try

        ' nr indexes the edit list and all three top-level arrays, so it must lie within 0 to
        ' count_preyTop - 1.
        FrmEdit.lst_edit.SelectedIndex = nr
        FrmEdit.txt_edit_name.Text = tb_preyTop_lbl(nr).Text

        FrmEdit.txt_edit_name.BackColor = preyTop_col(nr)
        FrmEdit.txt_edit_abund.Text = tb_preyTop_abund(nr).Text

        FrmEdit.lst_edit_hach.SelectedIndex = PreyTopHach_index(nr)

        FrmEdit.Show()
        FrmEdit.Activate()
    End Sub

    ''' <summary>
    ''' Same as men_editTop_Click for the mid level, setting editPredator and reading the mid-level
    ''' arrays.
    ''' </summary>
    Public Sub men_editMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_editMid.Click
        editPredator = True
        Dim i As Integer
        For i = 0 To tb_pred_lbl.Length - 1
            FrmEdit.lst_edit.Items.Add(tb_pred_lbl(i).Text)
        Next
        Try
            Dim box As TextBox
            ' From the menu the cast throws and nr becomes 0; from a double-click it becomes the
            ' position of the clicked box.
            box = CType(sender, TextBox)
            For i = 0 To tb_pred_lbl.Length - 1
                If tb_pred_lbl(i) Is box Then
                    nr = i
                End If
            Next
        Catch ex As Exception
            nr = 0
        End Try

        FrmEdit.lst_edit.SelectedIndex = nr
        FrmEdit.txt_edit_name.Text = tb_pred_lbl(nr).Text

        FrmEdit.txt_edit_name.BackColor = pred_col(nr)
        FrmEdit.txt_edit_abund.Text = tb_pred_abund(nr).Text

        FrmEdit.lst_edit_hach.SelectedIndex = PredHach_index(nr)

        FrmEdit.Show()
        FrmEdit.Activate()
    End Sub

    ''' <summary>
    ''' Same as men_editTop_Click for the bottom level, setting editPreyLow and reading the
    ''' bottom-level arrays.
    ''' </summary>
    Public Sub men_editLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_editLow.Click
        editPreyLow = True
        Dim i As Integer
        For i = 0 To tb_preyLow_lbl.Length - 1
            FrmEdit.lst_edit.Items.Add(tb_preyLow_lbl(i).Text)
        Next
        Try
            Dim box As TextBox
            box = CType(sender, TextBox)
            For i = 0 To tb_preyLow_lbl.Length - 1
                If tb_preyLow_lbl(i) Is box Then
                    nr = i
                End If
            Next
        Catch ex As Exception
            nr = 0
        End Try

        FrmEdit.lst_edit.SelectedIndex = nr
        FrmEdit.txt_edit_name.Text = tb_preyLow_lbl(nr).Text

        FrmEdit.txt_edit_name.BackColor = preyLow_col(nr)
        FrmEdit.txt_edit_abund.Text = tb_preyLow_abund(nr).Text

        FrmEdit.lst_edit_hach.SelectedIndex = PreyLowHach_index(nr)

        FrmEdit.Show()
        FrmEdit.Activate()
    End Sub

    ''' <summary>
    ''' Removes only the last top-level entry. It takes that entry's three controls off the panel,
    ''' shrinks every top array by one and lowers the counter. ds is unchanged until OK, which then
    ''' finds fewer entries than rows, empties the table and re-adds the rest. Example: with one
    ''' entry, i = 0, and ReDim Preserve to -1 leaves empty arrays.
    ''' </summary>
    Public Sub men_delTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_delTop.Click
        If count_preyTop > 0 Then
            Dim i As Integer
            i = count_preyTop - 1
            pnl_top.Controls.Remove(tb_preyTop_abund(i))
            pnl_top.Controls.Remove(tb_preyTop_lbl(i))
            pnl_top.Controls.Remove(pb_PreyTopHach(i))
            ReDim Preserve tb_preyTop_lbl(i - 1)
            ReDim Preserve tb_preyTop_abund(i - 1)

            ReDim Preserve preyTop_col(i - 1)

            ReDim Preserve pb_PreyTopHach(i - 1)
            ReDim Preserve PreyTopHach_index(i - 1)
            count_preyTop = count_preyTop - 1
            ' With no entries left, the edit menu is turned off, so its handler is not reached
            ' with an empty level from the menu.
            If count_preyTop = 0 Then men_editTop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same removal of the last entry for the mid level, turning off the mid edit menu when none
    ''' remain.
    ''' </summary>
    Public Sub men_delMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_delMid.Click
        If count_pred > 0 Then
            Dim i As Integer
            i = count_pred - 1
            pnl_mid.Controls.Remove(tb_pred_abund(i))
            pnl_mid.Controls.Remove(tb_pred_lbl(i))
            pnl_mid.Controls.Remove(pb_PredHach(i))
            ReDim Preserve tb_pred_lbl(i - 1)
            ReDim Preserve tb_pred_abund(i - 1)
            ReDim Preserve pred_col(i - 1)

            ReDim Preserve pb_PredHach(i - 1)
            ReDim Preserve PredHach_index(i - 1)
            count_pred = count_pred - 1
            If count_pred = 0 Then men_editMid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same removal of the last entry for the bottom level, turning off the bottom edit menu when
    ''' none remain.
    ''' </summary>
    Public Sub men_delLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_delLow.Click
        If count_preyLow > 0 Then
            Dim i As Integer
            i = count_preyLow - 1
            pnl_low.Controls.Remove(tb_preyLow_abund(i))
            pnl_low.Controls.Remove(tb_preyLow_lbl(i))
            pnl_low.Controls.Remove(pb_PreyLowHach(i))
            ReDim Preserve tb_preyLow_lbl(i - 1)
            ReDim Preserve tb_preyLow_abund(i - 1)

            ReDim Preserve preyLow_col(i - 1)

            ReDim Preserve pb_PreyLowHach(i - 1)
            ReDim Preserve PreyLowHach_index(i - 1)
            count_preyLow = count_preyLow - 1
            If count_preyLow = 0 Then men_editLow.Enabled = False
        End If
    End Sub
End Class
