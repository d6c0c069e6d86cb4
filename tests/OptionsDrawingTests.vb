Imports System.IO
Imports System.Linq
Imports foodweb_intraguild

Public Class OptionsDrawingTests

    ''' <summary>
    ''' Reads the ARGB value of the web bitmap currently shown, so checks compare it against
    ''' Color.ToArgb.
    ''' </summary>
    Private Shared Function Pixel(ByVal x As Integer, ByVal y As Integer) As Integer
        Return CType(Web.pic_1.Image, Bitmap).GetPixel(x, y).ToArgb
    End Function

    <Fact>
    Public Sub ApplyRedrawsOkHidesCancelAndClosingRestoreTheStoredSettings()
        BuildWeb()
        Web.men_options.PerformClick()
        ' Apply draws with bars at once and stores the shape in the general row, where false means
        ' bars.
        Options.rad_bar.Checked = True
        Options.cmd_apply.PerformClick()
        ' A band runs straight down from the left end of the mouse bar to grass.
        Assert.Equal(Color.Green.ToArgb, Pixel(12, 420))
        Assert.False(Species.ds.general(0).rad_linkshape)
        ' These edits are not applied. The exit button hides the window and restores the last
        ' applied state: the default heading and bars.
        Options.txt_head_pred.Text = "Rodents"
        Options.rad_triangle.Checked = True
        Options.cmd_exit.PerformClick()
        Assert.Equal("Mid species", Options.txt_head_pred.Text)
        Assert.True(Options.rad_bar.Checked)
        Assert.False(Options.Visible)
        Web.men_options.PerformClick()
        ' Closing by the window itself also reverts, here back to three levels.
        Options.rad_2lev.Checked = True
        Options.Close()
        Assert.True(Options.rad_3lev.Checked)
        Assert.False(Options.Visible)
        Web.men_options.PerformClick()
        ' OK stores the triangle shape and hides the window.
        Options.rad_triangle.Checked = True
        Options.cmd_ok.PerformClick()
        Assert.False(Options.Visible)
        Assert.True(Species.ds.general(0).rad_linkshape)
    End Sub

    <Fact>
    Public Sub ControlsEnableOneAnother()
        NewProject()
        Web.men_options.PerformClick()
        ' Two levels disable the top group and the top scale box.
        Options.rad_2lev.Checked = True
        Assert.False(Options.grbx_top.Enabled)
        Assert.False(Options.txt_scale_preytop.Enabled)
        Options.rad_3lev.Checked = True
        Assert.True(Options.grbx_top.Enabled)
        ' Bars disable the check that hides bottom abundance. Triangles enable it, while the mid
        ' check stays off until the bottom direction is upward, when the bottom check is disabled
        ' instead.
        Options.rad_bar.Checked = True
        Assert.False(Options.chk_nopreylow.Enabled)
        Options.rad_triangle.Checked = True
        Assert.True(Options.chk_nopreylow.Enabled)
        Assert.False(Options.chk_NopreyMid.Enabled)
        Options.rad_UpwardsBottom.Checked = True
        Assert.True(Options.chk_NopreyMid.Enabled)
        Assert.False(Options.chk_nopreylow.Enabled)
        ' An upward top with top abundance hidden disables the top scale box.
        Options.rad_UpwardsTop.Checked = True
        Options.chk_nopreytop.Checked = True
        Assert.False(Options.txt_scale_preytop.Enabled)
        ' With the top already hidden, a cascading bottom with hidden bottom abundance disables
        ' the common-scale check.
        Options.rad_CascadeBottom.Checked = True
        Options.chk_nopreylow.Checked = True
        Assert.False(Options.chk_scale.Enabled)
        ' Exit discards these changes before the next project.
        Options.cmd_exit.PerformClick()
        ' On one scale, only the box of the largest level shown stays editable, by number: here the
        ' hidden top level (10) ties with the bottom (10), which beats the mid level (9).
        ScaleSums("10", "9", "10")
        ' Hiding the top is applied before the common scale is ticked. The bottom box stays
        ' editable, and the mid box is locked.
        Options.rad_UpwardsTop.Checked = True
        Options.chk_nopreytop.Checked = True
        Options.cmd_apply.PerformClick()
        Options.chk_scale.Checked = True
        Assert.True(Options.txt_scale_preylow.Enabled)
        Assert.False(Options.txt_scale_pred.Enabled)
        Options.cmd_exit.PerformClick()
        ' The largest, bottom level (10) is hidden, so the top (9) goes before the mid level (5).
        ScaleSums("9", "5", "10")
        ' Here the common scale is ticked before the bottom is hidden, and nothing is applied
        ' first.
        Options.chk_scale.Checked = True
        Options.chk_nopreylow.Checked = True
        Assert.True(Options.txt_scale_preytop.Enabled)
        Assert.False(Options.txt_scale_pred.Enabled)
        Options.cmd_exit.PerformClick()
    End Sub

    ''' <summary>
    ''' Builds a new project with one species on each level at the given abundances, confirms it,
    ''' and reopens the options window.
    ''' </summary>
    Private Shared Sub ScaleSums(ByVal top As String, ByVal mid As String, ByVal bottom As String)
        NewProject()
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpreytop, "hawk", top, Color.Red)
        AddSpecies(Species.cmd_addpred, "mouse", mid, Color.Green)
        AddSpecies(Species.cmd_addpreylow, "grass", bottom, Color.Blue)
        Species.cmd_ok2.PerformClick()
        Web.men_options.PerformClick()
    End Sub

    <Fact>
    Public Sub HiddenAbundanceDrawsCirclesAndScalesAreLabelledAndClamped()
        BuildWeb()
        Web.men_options.PerformClick()
        Options.rad_triangle.Checked = True
        Options.chk_nopreylow.Checked = True
        ' A mid scale of 5 individuals, drawn once Apply is clicked.
        Options.txt_scale_pred.Text = "5"
        Options.cmd_apply.PerformClick()
        ' grass is a circle centred in the left half of the bottom row; the bar is gone.
        Assert.Equal(Color.Blue.ToArgb, Pixel(235, 673))
        Assert.Equal(Color.White.ToArgb, Pixel(100, 700))
        ' The mid scale bar of 5 individuals: 9 * 5 px wide at x = 920.
        Assert.Equal(Color.DarkGray.ToArgb, Pixel(940, 350))
        Assert.Equal(Color.White.ToArgb, Pixel(970, 350))
        Seen.Clear()
        ' 50 is refused with a warning, and the box is reset to 10.
        Options.txt_scale_pred.Text = "50"
        Answer("OK")
        Options.cmd_apply.PerformClick()
        Assert.Contains(Seen, Function(s) s.Contains("Scale is too high to be drawn"))
        Assert.Equal("10", Options.txt_scale_pred.Text)
        ' With mid abundance hidden, a third mid species over two bottom ones gets its circle too.
        Web.men_species.PerformClick()
        ' A third mid species, shrew, is added over the two bottom species.
        AddSpecies(Species.cmd_addpred, "shrew", "10", Color.Purple)
        Species.cmd_ok2.PerformClick()
        ' With an upward bottom and mid abundance hidden, shrew gets a circle around (760, 338).
        Options.rad_UpwardsBottom.Checked = True
        Options.chk_NopreyMid.Checked = True
        Options.cmd_apply.PerformClick()
        Assert.Equal(Color.Purple.ToArgb, Pixel(760, 338))
        Options.cmd_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub EnlargeAndMidLevelPosition()
        BuildWeb()
        ' Enlarging adds 300 pixels to the height, from 775 to 1075, and keeps the width.
        Web.chk_enlarge.Checked = True
        Assert.Equal(New Size(1234, 1075), Web.pic_1.Image.Size)
        Web.chk_enlarge.Checked = False
        ' Typing 0 moves the scroll bar to 0 and redraws the mid row near the top.
        Web.txt_scrl.Text = "0"
        Assert.Equal(0, Web.scr_pred.Value)
        ' The mid row moves up to y = 150.
        Assert.Equal(Color.Green.ToArgb, Pixel(100, 160))
        Web.scr_pred.Value = 100
        ' Setting Value raises no Scroll event, so the protected OnScroll is invoked with
        ' EndScroll to act like the end of a drag. The handler copies 100 to the box and draws the
        ' mid row lower.
        Dim onScroll = GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onScroll.Invoke(Web.scr_pred, {New ScrollEventArgs(ScrollEventType.EndScroll, 100)})
        Assert.Equal("100", Web.txt_scrl.Text)
        Assert.Equal(Color.Green.ToArgb, Pixel(100, 510))
        ' A non-number and a value above 100 get the same message. Both the box and the bar go to
        ' 50, not to the previous 100.
        For Each wrong In {"abc", "101"}
            Seen.Clear()
            Answer("OK")
            Web.txt_scrl.Text = wrong
            Assert.Contains(Seen, Function(s) s.Contains("Value has to be between 0 and 100"))
            Assert.Equal("50", Web.txt_scrl.Text)
            Assert.Equal(50, Web.scr_pred.Value)
        Next
    End Sub

    <Fact>
    Public Sub LegendWindowShowsTheLegendAndExportsIt()
        BuildWeb()
        Web.men_legend.PerformClick()
        Dim legend As FrmLegend = foodweb_intraguild.My.Forms.FrmLegend
        Dim shown As Bitmap = CType(legend.pb_legend.Image, Bitmap)
        ' The hawk swatch of the first entry.
        Assert.Equal(Color.Red.ToArgb, shown.GetPixel(45, 47).ToArgb)
        ' A repaint frees the bitmap drawn before it, but not the one shown.
        legend.pb_legend.Refresh()
        ' bmp_legend holds the bitmap of the first repaint. The second repaint disposes it, so
        ' reading its Width throws, while the shown image stays readable.
        Dim drawn As Bitmap = legend.bmp_legend
        legend.pb_legend.Refresh()
        Assert.Throws(Of ArgumentException)(Function() drawn.Width)
        Assert.Equal(Color.Red.ToArgb, shown.GetPixel(45, 47).ToArgb)
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        ' A path alone keeps the dialog's preselected file type and gives PNG. "|1" picks the
        ' first entry of the type list and gives BMP.
        Answer(Path.Combine(dir, "legend.png"))
        legend.cmd_exportLegend.PerformClick()
        Answer(Path.Combine(dir, "legend.bmp") & "|1")
        legend.cmd_exportLegend.PerformClick()
        Assert.Equal(Imaging.ImageFormat.Png, Image.FromFile(Path.Combine(dir, "legend.png")).RawFormat)
        Assert.Equal(Imaging.ImageFormat.Bmp, Image.FromFile(Path.Combine(dir, "legend.bmp")).RawFormat)
        legend.Close()
    End Sub

    <Fact>
    Public Sub HelpOpensThePdfBesideTheProgramOrOffersASearchAndAboutShowsTheProgram()
        ' The About window is the default instance, so its visibility can be checked directly.
        Web.men_about.PerformClick()
        Dim about As About = foodweb_intraguild.My.Forms.About
        Assert.True(about.Visible)
        Assert.Equal("food web", about.lbl_title.Text)
        about.cmd_ok.PerformClick()
        Assert.False(about.Visible)

        Dim dir = foodweb_intraguild.My.Application.Info.DirectoryPath
        ' With license.pdf removed, the license item reports the missing file. "No" declines what
        ' the box offers.
        File.Delete(Path.Combine(dir, "license.pdf"))
        Seen.Clear()
        Answer("No")
        Web.men_license.PerformClick()
        Assert.Contains(Seen, Function(s) s.Contains("license.pdf does not exst."))
        ' The desktop's viewer is whatever xdg-open runs; here one that notes what it was given.
        Dim bin = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(bin)
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & bin & "/opened" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        ' A file with only a PDF header is enough for the help item to find the manual beside the
        ' program.
        File.WriteAllText(Path.Combine(dir, "Manual-FWD.pdf"), "%PDF-1.4")
        Web.men_help.PerformClick()
        ' The viewer runs as a separate process, so the test polls up to 50 times at 100 ms, 5
        ' seconds in all, for the note file.
        For i = 1 To 50
            If File.Exists(Path.Combine(bin, "opened")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.EndsWith("Manual-FWD.pdf", File.ReadAllText(Path.Combine(bin, "opened")).Trim())
        File.Delete(Path.Combine(dir, "Manual-FWD.pdf"))
    End Sub

End Class
