Imports System.IO
Imports System.Linq
Imports foodweb_intraguild

Public Class SpeciesTests

    ''' <summary>
    ''' Checks the web that BuildWeb leaves behind. The three species tables, the web's abundance
    ''' array and link matrix, the hatch button images and the label controls must all agree, and
    ''' the entry fields must be reset to an empty name, "0" and a white background.
    ''' </summary>
    <Fact>
    Public Sub AddAndOkPutSpeciesIntoProjectAndWeb()
        BuildWeb()
        Assert.Equal(2, Species.ds.preytop.Rows.Count)
        Assert.Equal("vole", Species.ds.predator(1).PredName)
        Assert.Equal(60.0F, Species.ds.predator(1).PredAbundance)
        Assert.Equal(2, Species.ds.predator(1).PredHach)
        Assert.Equal(Color.Blue.ToArgb, Species.ds.preylow(0).PreyLowColor)
        ' Web.PredAbundance follows the predator row order: row 0 holds 40 and row 1, vole, holds
        ' 60.
        Assert.Equal(New Double() {40, 60}, Web.PredAbundance)
        Assert.Equal(60.0, Web.links_pred_preyLow(0, 0))
        ' The pixel at (5, 5) of the first top species' hatch button shows the colour that was
        ' painted into its bitmap, which here is red.
        Assert.Equal(Color.Red.ToArgb, CType(Species.pb_PreyTopHach(0).BackgroundImage, Bitmap).GetPixel(5, 5).ToArgb)
        Assert.Contains(Species.tb_pred_lbl(1), Species.pnl_mid.Controls.Cast(Of Control))
        Assert.Equal("", Species.txt_name.Text)
        Assert.Equal("0", Species.txt_abundance.Text)
        Assert.Equal(Color.White.ToArgb, Species.txt_name.BackColor.ToArgb)
        ' An abundance that is not a number is refused, and the window stays open to correct it.
        Web.men_species.PerformClick()
        ' "many" goes into the abundance box as text, so the check happens only when that value is
        ' confirmed or used.
        AddSpecies(Species.cmd_addpred, "rat", "many", Color.Black)
        ' Seen is emptied so that the count below covers only the messages raised by the next two
        ' clicks.
        Seen.Clear()
        Answer("OK", "OK")
        Species.cmd_ok2.PerformClick()
        Species.cmd_open_interact.PerformClick()
        ' A count of 2 means cmd_ok2 and cmd_open_interact each raise the not-a-number message,
        ' and neither one saves the rat row or opens Interactions.
        Assert.Equal(2, Seen.Where(Function(s) s.Contains("""many"" is not a number")).Count)
        Assert.True(Species.Visible)
        Assert.False(Interactions.Visible)
        Assert.Equal(2, Species.ds.predator.Rows.Count)
        ' cmd_esc closes the Species window, which the refused entries left open.
        Species.cmd_esc.PerformClick()
    End Sub

    <Fact>
    Public Sub ColourButtonTakesTheColourChosenInTheDialog()
        NewProject()
        Web.men_species.PerformClick()
        ' The colour dialog is answered with OK, so the name box takes the dialog's colour, which
        ' is expected to be gray.
        Answer("OK")
        Species.cmd_color.PerformClick()
        Assert.Equal(Color.Gray.ToArgb, Species.txt_name.BackColor.ToArgb)
        Species.cmd_esc.PerformClick()
    End Sub

    <Fact>
    Public Sub AutoColourHandsOutColoursFromTheChosenStart()
        BuildWeb()
        Web.men_species.PerformClick()
        Species.lst_AutoColorStart.SelectedItem = "green"
        ' Starting at "green", the two predators get consecutive entries AutoColor(20) and
        ' AutoColor(21), and both hatch indices are reset to 0.
        Species.cmd_AutoColorMid.PerformClick()
        Assert.Equal({Species.AutoColor(20), Species.AutoColor(21)}, Species.pred_col)
        Assert.Equal({0, 0}, Species.PredHach_index)
        Species.cmd_ok2.PerformClick()
        ' Colours reach the dataset only on cmd_ok2, where they are stored as ARGB integers.
        Assert.Equal(Species.AutoColor(21).ToArgb, Species.ds.predator(1).PredColor)
    End Sub

    <Fact>
    Public Sub EditDialogChangesTheSpeciesPickedInItsList()
        BuildWeb()
        Web.men_species.PerformClick()
        Species.men_editMid.PerformClick()
        ' FrmEdit is read through its My.Forms default instance, the same instance the menu
        ' opened.
        Dim edit As FrmEdit = foodweb_intraguild.My.Forms.FrmEdit
        Assert.Equal("mouse", edit.txt_edit_name.Text)
        ' Picking list entry 1 loads that species' stored abundance into the box, so vole shows
        ' "60".
        edit.lst_edit.SelectedIndex = 1
        Assert.Equal("60", edit.txt_edit_abund.Text)
        edit.txt_edit_name.Text = "shrew"
        edit.txt_edit_abund.Text = "25"
        edit.lst_edit_hach.SelectedIndex = 7
        edit.cmd_edit.PerformClick()
        Assert.Equal("shrew", Species.tb_pred_lbl(1).Text)
        ' After cmd_edit, editPredator is back to False and no edit is left pending.
        Assert.False(Species.editPredator)
        ' A double-click on a name opens the dialog on that species; cancel writes nothing.
        Dim onDoubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onDoubleClick.Invoke(Species.tb_preyLow_lbl(1), {EventArgs.Empty})
        edit = foodweb_intraguild.My.Forms.FrmEdit
        Assert.Equal("seeds", edit.txt_edit_name.Text)
        edit.txt_edit_name.Text = "nuts"
        edit.cmd_esc.PerformClick()
        Assert.Equal("seeds", Species.tb_preyLow_lbl(1).Text)
        ' The edit has changed only the label so far. cmd_ok2 writes the name, abundance and hatch
        ' 7 to the predator row, and also renames the pair rows where InterPred = 1.
        Species.cmd_ok2.PerformClick()
        Assert.Equal("shrew", Species.ds.predator(1).PredName)
        Assert.Equal(25.0F, Species.ds.predator(1).PredAbundance)
        Assert.Equal(7, Species.ds.predator(1).PredHach)
        Assert.Equal("shrew", Species.ds.pred_preylow.First(Function(r) r.InterPred = 1).InterPredName)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheLastSpeciesOrAllAfterAsking()
        BuildWeb()
        ' The scale is set to 5 so the test can see the full delete put it back to "0".
        Options.txt_scale_pred.Text = "5"
        Web.men_species.PerformClick()
        ' men_delTop removes only the last top species, which takes the count from 2 to 1.
        Species.men_delTop.PerformClick()
        Assert.Equal(1, Species.count_preyTop)
        Assert.Single(Species.tb_preyTop_lbl)
        Species.cmd_ok2.PerformClick()
        Assert.Equal(1, Species.ds.preytop.Rows.Count)
        Web.men_interactions.PerformClick()
        Web.men_species.PerformClick()
        ' Cancelling the confirmation leaves every level unchanged. Only OK clears all three
        ' counts, releases the Interactions default instance and disables both ways of opening it.
        Answer("Cancel")
        Species.men_del.PerformClick()
        Assert.Equal(2, Species.count_pred)
        Answer("OK")
        Species.men_del.PerformClick()
        Assert.Equal({0, 0, 0}, {Species.count_pred, Species.count_preyTop, Species.count_preyLow})
        Assert.Null(foodweb_intraguild.My.Forms.m_FrmInteractions)
        Assert.Equal("0", Options.txt_scale_pred.Text)
        Assert.False(Species.cmd_open_interact.Enabled)
        Assert.False(Web.men_interactions.Enabled)
        ' The web is drawn again from what is entered next, with no strength left from before.
        AddSpecies(Species.cmd_addpred, "fox", "10", Color.Black)
        AddSpecies(Species.cmd_addpreytop, "lynx", "10", Color.Red)
        ' Deleting the only entry of a level leaves nothing there to edit.
        Species.men_delTop.PerformClick()
        Assert.False(Species.men_editTop.Enabled)
        AddSpecies(Species.cmd_addpreytop, "lynx", "10", Color.Red)
        AddSpecies(Species.cmd_addpreylow, "hare", "10", Color.Blue)
        Species.cmd_ok2.PerformClick()
        ' With a single species on each level, the point at (400, 350) of the redrawn web takes
        ' the mid-level fox's black.
        Assert.Equal(Color.Black.ToArgb, CType(Web.pic_1.Image, Bitmap).GetPixel(400, 350).ToArgb)
        For Each pairs As DataTable In {Species.ds.pred_preylow, Species.ds.PreyLow_Pred, Species.ds.pred_preytop, Species.ds.preytop_pred}
            ' Each of the four pair tables holds exactly one row, and its strength starts at 0
            ' rather than being carried over from the deleted web.
            Assert.Equal(0.0F, Assert.Single(pairs.Rows)("InterStrength"))
        Next
    End Sub

    <Fact>
    Public Sub ImportReadsOneSpeciesALineInEveryColourForm()
        NewProject()
        Web.men_species.PerformClick()
        Dim file = Path.GetTempFileName()
        ' Each line reads name;abundance;colour;hatch. The colour can be R,G,B, or A,R,G,B, or a
        ' packed ARGB integer, or a colour name. The hatch name is matched without regard to case.
        System.IO.File.WriteAllLines(file, {"ant;5;0,128,255;horizontal", "bee;7;255,10,20,30;Dotted", "cat;9;" & Color.Olive.ToArgb & ";none", "dog;;Red;DiagonalCross"})
        Answer(file)
        Species.men_import_predator.PerformClick()
        Assert.Equal(4, Species.count_pred)
        Assert.Equal({"ant", "bee", "cat", "dog"}, Species.tb_pred_lbl.Select(Function(t) t.Text))
        ' The empty abundance of "dog" is read as "0".
        Assert.Equal({"5", "7", "9", "0"}, Species.tb_pred_abund.Select(Function(t) t.Text))
        Assert.Equal({Color.FromArgb(0, 128, 255).ToArgb, Color.FromArgb(10, 20, 30).ToArgb, Color.Olive.ToArgb, Color.Red.ToArgb}, Species.pred_col.Select(Function(c) c.ToArgb))
        ' The hatch names map to indices: horizontal gives 1, Dotted gives 7, none gives 0 and
        ' DiagonalCross gives 6.
        Assert.Equal({1, 7, 0, 6}, Species.PredHach_index)
        ' A file that cannot be read shows the error.
        Seen.Clear()
        ' While the FileStream holds the file with FileShare.None the import cannot read it. The
        ' queued OK then dismisses the error box.
        Using locked As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Answer(file, "OK")
            Species.men_import_preylow.PerformClick()
        End Using
        Assert.Contains(Seen, Function(s) s.Contains("Error importing data!"))
        Species.cmd_esc.PerformClick()
    End Sub

    <Fact>
    Public Sub CopyPutsTheMidLevelOnTheTopLevel()
        BuildWeb()
        Web.men_species.PerformClick()
        Species.men_copypredtoprey.PerformClick()
        Assert.Equal({"mouse", "vole"}, Species.tb_preyTop_lbl.Select(Function(t) t.Text))
        ' The top level takes the mid level's names, colours and hatches, so vole's hatch 2 lands
        ' at PreyTopHach_index(1).
        Assert.Equal(Species.pred_col, Species.preyTop_col)
        Species.cmd_ok2.PerformClick()
        Assert.Equal("vole", Species.ds.preytop(1).PreyTopName)
        Assert.Equal(2, Species.PreyTopHach_index(1))
        ' The copied top species start with no link strength, so links_preyTop_pred(0, 1) is 0.
        Assert.Equal(0.0, Web.links_preyTop_pred(0, 1))
    End Sub

    <Fact>
    Public Sub CancelAndClosingDropWhatWasNotConfirmed()
        BuildWeb()
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpred, "rat", "10", Color.Black)
        ' cmd_esc drops the added rat and hides the window.
        Species.cmd_esc.PerformClick()
        Assert.Equal(2, Species.count_pred)
        Assert.False(Species.Visible)
        Web.men_species.PerformClick()
        Species.men_delLow.PerformClick()
        ' Closing the window throws away an unconfirmed delete in the same way as cmd_esc does.
        Species.Close()
        Assert.Equal(2, Species.count_preyLow)
        Assert.Equal(2, Species.ds.preylow.Rows.Count)
        ' A copy of the mid level is undone too, with the top species and their links.
        Web.men_species.PerformClick()
        Species.men_copypredtoprey.PerformClick()
        Species.cmd_esc.PerformClick()
        Assert.Equal({"hawk", "owl"}, Species.tb_preyTop_lbl.Select(Function(t) t.Text))
        ' After cancelling the copy, the top names go back to hawk and owl and the pair strengths
        ' come back, with 70 as the largest.
        Assert.Equal(70.0F, Species.ds.preytop_pred.Max(Function(r) r.InterStrength))
    End Sub

    <Fact>
    Public Sub InteractionsButtonOpensOnceMidAndPreyLevelsExist()
        NewProject()
        Web.men_species.PerformClick()
        AddSpecies(Species.cmd_addpred, "fox", "10", Color.Brown)
        ' The button stays disabled until both a mid-level and a low-level species exist.
        Assert.False(Species.cmd_open_interact.Enabled)
        AddSpecies(Species.cmd_addpreylow, "hare", "20", Color.Gray)
        Species.cmd_open_interact.PerformClick()
        Assert.True(Interactions.Visible)
        ' One mid and one low species make a single pred_preylow pair row.
        Assert.Equal(1, Species.ds.pred_preylow.Rows.Count)
        Interactions.cmd_ok.PerformClick()
    End Sub

End Class
