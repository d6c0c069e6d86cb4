Imports System.IO
Imports foodweb_intraguild

Public Class ProjectFileTests

    ''' <summary>
    ''' Gives each test a unique temporary folder so runs never share files.
    ''' </summary>
    Private Shared Function Folder() As String
        Dim f = Path.Combine(Path.GetTempPath(), "foodweb-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(f)
        Return f
    End Function

    <Fact>
    Public Sub SaveAsThenOpenRestoresSpeciesLinksAndSettings()
        BuildWeb()
        ' These are changed straight on the controls, with no Apply or OK, and the save still
        ' writes them.
        Options.rad_bar.Checked = True
        Options.rad_UpwardsBottom.Checked = True
        Options.txt_head_pred.Text = "Rodents"
        Web.chk_enlarge.Checked = True
        Web.colScale.Color = Color.Navy
        Dim file = Path.Combine(Folder(), "lake.xml")
        Answer(file)
        ' Saving binds the file. It clears the changed flag and puts the file name, without its
        ' extension, in the title.
        Web.men_savedata_as.PerformClick()
        Assert.False(Web.changed)
        Assert.Equal("food web - lake", Web.Text)

        ' Resetting to defaults first shows that the values checked after opening come from the
        ' file.
        NewProject()
        Assert.Equal(0, Species.ds.predator.Rows.Count)
        Assert.Equal("Mid species", Options.txt_head_pred.Text)
        Answer(file)
        Web.men_open.PerformClick()
        Pump()

        Assert.Equal("food web - lake", Web.Text)
        Assert.Equal(file, Web.txt_file.Text)
        Assert.Equal({"mouse", "vole"}, {Species.tb_pred_lbl(0).Text, Species.tb_pred_lbl(1).Text})
        Assert.Equal(60.0, Web.links_pred_preyLow(0, 0))
        Assert.Equal(70.0, Web.links_preyTop_pred(0, 1))
        Assert.True(Options.rad_bar.Checked)
        Assert.True(Options.rad_UpwardsBottom.Checked)
        Assert.Equal("Rodents", Options.txt_head_pred.Text)
        Assert.True(Web.chk_enlarge.Checked)
        Assert.Equal(Color.Navy.ToArgb, Web.colScale.Color.ToArgb)
        Assert.True(Web.men_interactions.Enabled)
        Assert.Equal(New Size(1234, 1075), Web.pic_1.Image.Size)
        Assert.False(Web.changed)
    End Sub

    <Fact>
    Public Sub SaveRewritesTheBoundFileAndAsksForANameWhenNoneIsBound()
        BuildWeb()
        Dim file = Path.Combine(Folder(), "pond.xml")
        ' The first save has no bound file and asks for a name. The second opens no dialog, since
        ' none is queued, and writes the heading edited in between.
        Answer(file)
        Web.men_save.PerformClick()
        Assert.Equal(file, Web.txt_file.Text)
        Options.txt_head_preylow.Text = "Plants"
        Web.men_save.PerformClick()
        Dim saved As New DataSet1
        saved.ReadXml(file)
        Assert.Equal("Plants", saved.general(0).txt_head_preylow)
        Assert.Equal(2, saved.preytop.Rows.Count)
    End Sub

    <Fact>
    Public Sub OpenOfAnUnreadableFileShowsErrorAndLeavesNewProject()
        BuildWeb()
        Dim file = Path.Combine(Folder(), "broken.xml")
        System.IO.File.WriteAllText(file, "<not a project")
        Seen.Clear()
        ' BuildWeb left the project changed, so "No" answers the save prompt, the path answers the
        ' file dialog, and "OK" closes the error.
        Answer("No", file, "OK")
        Web.men_open.PerformClick()
        Pump()
        Assert.Contains(Seen, Function(s) s.Contains("file could not be opend!"))
        Assert.Equal(0, Species.ds.predator.Rows.Count)
        Assert.Equal("food web", Web.Text)
    End Sub

    <Fact>
    Public Sub NewAsksFirstWhenChanged()
        BuildWeb()
        Assert.True(Web.changed)
        ' Cancel keeps the web. "No" discards it unsaved and resets the counts, the scale text,
        ' the scale colour and the bitmap.
        Answer("Cancel")
        Web.men_new.PerformClick()
        Assert.Equal(2, Species.ds.predator.Rows.Count)
        Answer("No")
        Web.men_new.PerformClick()
        Assert.Equal(0, Species.ds.predator.Rows.Count)
        Assert.Equal(0, Species.count_pred)
        Assert.Equal("0", Options.txt_scale_pred.Text)
        Assert.Equal(Color.DarkGray.ToArgb, Web.colScale.Color.ToArgb)
        Dim bmp As Bitmap = CType(Web.pic_1.Image, Bitmap)
        Assert.Equal(Color.White.ToArgb, bmp.GetPixel(200, 360).ToArgb)
        ' Species confirmed with OK are a change as well.
        Assert.False(Web.changed)
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpred, "fox", "10", Color.Brown)
        Species.cmd_ok2.PerformClick()
        Assert.True(Web.changed)
    End Sub

    <Fact>
    Public Sub CloseCancelKeepsTheProjectOpen()
        BuildWeb()
        Answer("Cancel")
        Web.men_close.PerformClick()
        Assert.True(Web.Visible)
        Assert.Equal(2, Species.ds.predator.Rows.Count)
    End Sub

    <Fact>
    Public Sub SaveWebImageWritesPngOrBmpByFilter()
        BuildWeb()
        Dim dir = Folder()
        Answer(Path.Combine(dir, "web.png"))
        Web.men_save_web.PerformClick()
        Answer(Path.Combine(dir, "web.bmp") & "|1")
        Web.men_save_web.PerformClick()
        Assert.Equal(Imaging.ImageFormat.Png, Image.FromFile(Path.Combine(dir, "web.png")).RawFormat)
        Assert.Equal(Imaging.ImageFormat.Bmp, Image.FromFile(Path.Combine(dir, "web.bmp")).RawFormat)
    End Sub

    <Fact>
    Public Sub ExportDataWritesThreeFilesIntoTheChosenFolder()
        BuildWeb()
        Dim dir = Folder()
        ' The dialog supplies only the folder, since the three file names are fixed.
        Answer(Path.Combine(dir, "file names are predefined"))
        Web.men_ExportData.PerformClick()
        Assert.Equal({"title,N.units", "food-web,Ind"}, File.ReadAllLines(Path.Combine(dir, "properties.csv")))
        Dim nodes = File.ReadAllLines(Path.Combine(dir, "nodes.csv"))
        ' The suffixes _1, _2 and _3 mark bottom, mid and top, and colours are written as RGB. The
        ' 7 lines are a header plus six species.
        Assert.Equal("grass_1,bottom,50,0,0,255", nodes(1))
        Assert.Equal(7, nodes.Length)
        Dim links = File.ReadAllLines(Path.Combine(dir, "trophic.links.csv"))
        Assert.Equal({"consumer,resource,strength", "hawk_3,vole_2,70", "mouse_2,grass_1,60", "vole_2,seeds_1,40"}, links)
        Seen.Clear()
        ' A second export into the same folder asks before replacing, and Cancel stops it.
        Answer(Path.Combine(dir, "again"), "Cancel")
        Web.men_ExportData.PerformClick()
        Assert.Contains(Seen, Function(s) s.Contains("Replace existing files?"))
        ' A web with no top species exports the levels it has.
        NewProject()
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpred, "mouse", "40", Color.Green)
        Species.cmd_ok2.PerformClick()
        ' Here "OK" confirms the replace. Green is written as 0,128,0, and with no links only the
        ' header remains.
        Answer(Path.Combine(dir, "again"), "OK")
        Web.men_ExportData.PerformClick()
        Assert.Equal({"node,level,N,color_R,color_G,color_B", "mouse_2,mid,40,0,128,0"}, File.ReadAllLines(Path.Combine(dir, "nodes.csv")))
        Assert.Equal({"consumer,resource,strength"}, File.ReadAllLines(Path.Combine(dir, "trophic.links.csv")))
    End Sub

End Class
