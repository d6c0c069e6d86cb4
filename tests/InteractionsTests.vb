Imports System.IO
Imports System.Linq
Imports foodweb_intraguild

Public Class InteractionsTests

    ''' <summary>
    ''' Starts a new project, sets the bottom-panel direction in the options window before any
    ''' species exist, and adds a mid-level mouse. It then adds a top hawk and a bottom grass only
    ''' when asked, and opens the interactions window from the species window. The panels the window
    ''' offers therefore depend on which levels hold species.
    ''' </summary>
    Private Shared Sub OpenWith(ByVal top As Boolean, ByVal bottom As Boolean, Optional ByVal upwardsBottom As Boolean = False)
        NewProject()
        Options.rad_UpwardsBottom.Checked = upwardsBottom
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpred, "mouse", "40", Color.Green)
        If top Then AddSpecies(Species.cmd_addpreytop, "hawk", "20", Color.Red)
        If bottom Then AddSpecies(Species.cmd_addpreylow, "grass", "50", Color.Blue)
        Species.cmd_open_interact.PerformClick()
    End Sub

    ''' <summary>
    ''' Each case closes the window with OK before the next OpenWith, because every case reuses the
    ''' same default form instances.
    ''' </summary>
    <Fact>
    Public Sub OpensOnThePanelTheLevelsAllowWithTheDirectionsOfTheOptions()
        ' With only a bottom species, the low panel is chosen and the top choice is disabled. The
        ' second case mirrors this with only a top species.
        OpenWith(False, True)
        Assert.True(Interactions.rad_lowpanel.Checked)
        Assert.False(Interactions.rad_toppanel.Enabled)
        Interactions.cmd_ok.PerformClick()
        OpenWith(True, False)
        Assert.True(Interactions.rad_toppanel.Checked)
        Assert.False(Interactions.rad_lowpanel.Enabled)
        Interactions.cmd_ok.PerformClick()
        ' With both levels present, the top panel is chosen first and the low panel stays enabled.
        ' The upward bottom direction set in the options appears here, while the top direction,
        ' never set, shows as cascade.
        OpenWith(True, True, True)
        Assert.True(Interactions.rad_toppanel.Checked)
        Assert.True(Interactions.rad_lowpanel.Enabled)
        Assert.True(Interactions.rad_UpwardsBottom.Checked)
        Assert.True(Interactions.rad_CascadeTop.Checked)
        Interactions.cmd_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub StrengthsAreShownStoredListedAndWarnedAboveHundredPercent()
        ' BuildWeb leaves three links: mouse to grass at 60, vole to seeds at 40 and hawk to vole
        ' at 70.
        BuildWeb()
        Web.men_interactions.PerformClick()
        ' bottom panel, top-down: mouse eats grass (60 from BuildWeb)
        Interactions.rad_lowpanel.Checked = True
        ' Moving to index 1 and back to 0 raises a selection change even if 0 was already
        ' selected, so the strength box is refilled from the stored mouse to grass link.
        Interactions.lst_prey.SelectedIndex = 1
        Interactions.lst_prey.SelectedIndex = 0
        Assert.Equal("60", Interactions.txt_strength.Text)
        Seen.Clear()
        ' The warning is a modal box. The queued "OK" lets the Program timer close it and record
        ' its text in Seen.
        Answer("OK")
        ' Mouse already gives 60 to grass, and 50 to seeds makes 110. The warning appears, yet the
        ' panel text lists the new link, so the value is kept.
        SetStrength(True, 0, 1, "50")
        Assert.Contains(Seen, Function(s) s.Contains("Total interaction strength of mouse exceeds 100%"))
        Assert.Contains("mouse --> seeds: 50", Interactions.txt_low_panel.Text)
        Assert.Contains("hawk --> vole: 70", Interactions.txt_top_panel.Text)
        ' bottom panel, bottom-up: grass feeds on vole
        Interactions.rad_UpwardsBottom.Checked = True
        ' In the upward direction, consumer 0 is grass and source 1 is vole. The value goes to
        ' PreyLow_Pred rather than pred_preylow, so each direction keeps its own strengths.
        SetStrength(True, 0, 1, "30")
        Assert.Equal(30.0F, Species.ds.PreyLow_Pred.First(Function(r) r.InterPred = 0 And r.InterPrey = 1).InterStrength)
        Assert.Contains("grass --> vole: 30", Interactions.txt_low_panel.Text)
        ' top panel, top-down: hawk eats mouse and vole
        Seen.Clear()
        Answer("OK")
        ' Hawk already takes 70 from vole, so 40 on mouse brings hawk to 110.
        SetStrength(False, 0, 0, "40")
        Assert.Contains(Seen, Function(s) s.Contains("Total interaction strength of hawk exceeds 100%"))
        ' top panel, bottom-up: vole feeds on hawk and owl
        Interactions.rad_UpwardsTop.Checked = True
        Seen.Clear()
        ' In the upward top panel, vole (index 1) feeds on hawk (index 0). 80 alone stays within
        ' 100, so no dialog opens and Seen stays empty. The next 30 on owl then brings vole to
        ' 110.
        SetStrength(False, 1, 0, "80")
        Assert.Empty(Seen)
        Answer("OK")
        SetStrength(False, 1, 1, "30")
        Assert.Contains(Seen, Function(s) s.Contains("Total interaction strength of vole exceeds 100%"))
        Assert.Contains("vole --> owl: 30", Interactions.txt_top_panel.Text)
        ' A strength that is not a number is refused, and the link keeps its value.
        Seen.Clear()
        Answer("OK")
        ' The refused text leaves the earlier 30 in pred_preytop, the table that holds upward top
        ' links.
        SetStrength(False, 1, 1, "lots")
        Assert.Contains(Seen, Function(s) s.Contains("has to be a number"))
        Assert.Equal(30.0F, Species.ds.pred_preytop.First(Function(r) r.InterPred = 1 And r.InterPrey = 1).InterStrength)
        Interactions.cmd_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub ClearingZeroesItsPanelsOnlyAfterAsking()
        BuildWeb()
        Web.men_interactions.PerformClick()
        ' Cancel on the confirmation keeps every strength.
        Answer("Cancel")
        Interactions.cmd_clear.PerformClick()
        Assert.Equal(60.0F, Species.ds.pred_preylow(0).InterStrength)
        ' The selected link of the cleared panel is cleared too (hawk --> vole: 70, vole --> seeds: 40).
        Interactions.lst_prey.SelectedIndex = 1
        Answer("OK")
        Interactions.men_clear_top.PerformClick()
        Assert.Equal(0.0F, Species.ds.preytop_pred.Max(Function(r) r.InterStrength))
        Assert.Equal(60.0F, Species.ds.pred_preylow(0).InterStrength)
        ' Selects vole to seeds (40) in the low panel before that panel is cleared.
        Interactions.rad_lowpanel.Checked = True
        Interactions.lst_predator.SelectedIndex = 1
        Interactions.lst_prey.SelectedIndex = 1
        Answer("OK")
        Interactions.men_clear_low.PerformClick()
        Assert.Equal(0.0F, Species.ds.pred_preylow.Max(Function(r) r.InterStrength))
        ' A strength is entered again so that both "clear all" and the clear button have a nonzero
        ' value to remove. A maximum of 0 shows that every row was zeroed.
        SetStrength(True, 1, 1, "40")
        Answer("OK")
        Interactions.men_clear_all.PerformClick()
        Assert.Equal(0.0F, Species.ds.pred_preylow.Max(Function(r) r.InterStrength))
        SetStrength(True, 1, 1, "40")
        Answer("OK")
        Interactions.cmd_clear.PerformClick()
        Assert.Equal(0.0F, Species.ds.pred_preylow.Max(Function(r) r.InterStrength))
        Interactions.cmd_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub ImportReadsAStrengthMatrixForEachPanelAndDirection()
        BuildWeb()
        Web.men_interactions.PerformClick()
        ' The 2 by 2 matrix is read as rows for consumers and columns for sources. Row 0, column 1
        ' (20) lands on InterPred 0, InterPrey 1, and row 1, column 0 (30) lands on InterPred 1,
        ' InterPrey 0.
        Dim file = Path.GetTempFileName()
        System.IO.File.WriteAllLines(file, {"10;20", "30;40"})
        ' Each import opens a file dialog, so the path is queued again before every click.
        Answer(file)
        Interactions.cmd_import_low.PerformClick()
        Assert.Equal(20.0F, Species.ds.pred_preylow.First(Function(r) r.InterPred = 0 And r.InterPrey = 1).InterStrength)
        Interactions.rad_UpwardsBottom.Checked = True
        Answer(file)
        Interactions.cmd_import_low.PerformClick()
        Assert.Equal(30.0F, Species.ds.PreyLow_Pred.First(Function(r) r.InterPred = 1 And r.InterPrey = 0).InterStrength)
        Answer(file)
        Interactions.cmd_import_top.PerformClick()
        ' In the top-down top panel, the same cell 20 becomes hawk to vole.
        Assert.Equal(20.0F, Species.ds.preytop_pred.First(Function(r) r.InterPred = 0 And r.InterPrey = 1).InterStrength)
        Assert.Contains("hawk --> vole: 20", Interactions.txt_top_panel.Text)
        Interactions.rad_UpwardsTop.Checked = True
        Answer(file)
        Interactions.cmd_import_top.PerformClick()
        ' In the upward top panel, cell row 1, column 1 (40) goes to pred_preytop.
        Assert.Equal(40.0F, Species.ds.pred_preytop.First(Function(r) r.InterPred = 1 And r.InterPrey = 1).InterStrength)
        ' One column where two are needed.
        System.IO.File.WriteAllLines(file, {"10", "30"})
        Seen.Clear()
        ' The path answers the file dialog, and "OK" closes the error box that follows.
        Answer(file, "OK")
        Interactions.cmd_import_top.PerformClick()
        Assert.Contains(Seen, Function(s) s.Contains("Error importing data!"))
        Interactions.cmd_ok.PerformClick()
    End Sub

    <Fact>
    Public Sub DirectionsGoToTheOptionsAndOkDrawsTheLinks()
        BuildWeb()
        Web.men_interactions.PerformClick()
        ' The direction radio in this window changes the options window at once, before OK.
        Interactions.rad_UpwardsTop.Checked = True
        Assert.True(Options.rad_UpwardsTop.Checked)
        Interactions.rad_CascadeTop.Checked = True
        ' In the upward top panel, vole (1) feeds on hawk (0). After OK, the link matrix holds 50
        ' at consumer 1, source 0.
        SetStrength(False, 1, 0, "50")
        Interactions.cmd_ok.PerformClick()
        Assert.True(Options.rad_CascadeTop.Checked)
        Assert.False(Interactions.Visible)
        Assert.Equal(50.0, Web.links_preyTop_pred(1, 0))
        ' The triangle from mouse down to grass fills the space between their bars.
        Assert.Equal(Color.Green.ToArgb, CType(Web.pic_1.Image, Bitmap).GetPixel(60, 420).ToArgb)
    End Sub

End Class
