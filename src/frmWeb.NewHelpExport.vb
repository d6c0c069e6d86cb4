' Resets the food-web window to a blank project, redraws when the slider moves, opens the manual
' and licence PDFs, shows the legend, about and options forms, and exports the current web as
' three CSV files. The reset and the slider share the changed flag, and a sender of men_open makes
' both skip their user-facing effect (the save prompt or the change mark). The reset clears
' FrmSpecies and the FrmOptions controls first and calls cmd_load_Click last, so the redraw sees
' the defaults. The export reads species counts, text boxes, colours and interaction tables from
' FrmSpecies.
Imports System.IO
Imports System.Xml.Serialization
Partial Public Class frmWeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True when men_new_Click starts restoring defaults and back to False just before the
    ''' redraw, so it is True only during that reset.
    ''' </summary>
    Public newfile As Boolean

#Region "file control "
    ''' <summary>
    ''' When the sender is men_open, the save prompt is skipped and the reset runs without asking.
    ''' </summary>
    Private Sub men_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_new.Click
        If Not sender Is men_open Then
            If changed Then
                Dim result As DialogResult = MessageBox.Show("Save the current project?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' Yes saves and then goes on with the reset, Cancel leaves the project
                    ' untouched, and No discards the changes.
                    men_save_Click(sender, e)
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
        End If
        newfile = True
#Region "restore initial condition"
        If Not FrmInteractions Is Nothing Then
            FrmInteractions = Nothing
        End If
        ' The species are deleted before the form is closed. openfile is True only around the
        ' Close call and is lowered right after it.
        FrmSpecies.men_del_Click(sender, e)
        openfile = True
        FrmSpecies.Close()
        openfile = False
        FrmOptions.txt_scale_pred.Text = "0"
        FrmOptions.txt_scale_preylow.Text = "0"
        FrmOptions.txt_scale_preytop.Text = "0"
        FrmOptions.rad_CascadeTop.Checked = True
        FrmOptions.rad_CascadeBottom.Checked = True
        FrmOptions.chk_legend_pred.Checked = True
        FrmOptions.chk_legend_preytop.Checked = True
        FrmOptions.chk_legend_preylow.Checked = True
        FrmOptions.txt_head_pred.Text = "Mid species"
        FrmOptions.txt_head_preytop.Text = "Top species"
        FrmOptions.txt_head_preylow.Text = "Bottom species"
        FrmOptions.rad_3lev.Checked = True
        chk_enlarge.Checked = False
        FrmOptions.chk_scale.Checked = False
        FrmOptions.chk_nopreytop.Checked = False
        FrmOptions.chk_nopreylow.Checked = False
        ' Setting Value in code does not raise the Scroll event, so scr_pred_Scroll will not
        ' update the text box here; it is set to the same 50 by hand.
        scr_pred.Value = 50
        txt_scrl.Text = "50"
        txt_file.Text = ""
        FrmOptions.lst_hach.SelectedIndex = 0
        FrmOptions.lst_hach.Text = ""
        colScale.Color = Color.DarkGray
        Me.Text = "food web"
        ' Both flags are lowered after every control has its default, so the fresh project counts
        ' as unchanged and the next reset will not prompt to save.
        newfile = False
        changed = False
#End Region
        ' Redraws the web from the defaults just restored.
        cmd_load_Click(sender, e)
    End Sub
    Private Sub scr_pred_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scr_pred.Scroll
        ' The integer value is turned into text implicitly, and the web is redrawn on every scroll
        ' step.
        txt_scrl.Text = scr_pred.Value
        cmd_load_Click(sender, e)
        ' A slider move counts as an edit unless the call came with men_open as the sender.
        If Not sender Is men_open Then changed = True
    End Sub
#End Region
#Region "Help menu control"
    Private Sub men_legend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_legend.Click
        FrmLegend.Show()
        ' The picture box is refreshed first, and only then is the stored legend bitmap assigned.
        FrmLegend.pb_legend.Refresh()
        FrmLegend.pb_legend.Image = FrmLegend.bmp_legend
    End Sub
    Private Sub men_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_help.Click
        ' The manual is looked for only in the folder of the running application.
        Dim adobe_dir As String = My.Application.Info.DirectoryPath
        If File.Exists(adobe_dir & "\Manual-FWD.pdf") = True Then
            Dim readme As New Process
            ' Under Unix, Mono's shell start answers "Access denied", so xdg-open is given the path.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                readme.StartInfo.FileName = "xdg-open"
                ' The path is wrapped in quotes so a folder name with spaces reaches xdg-open as
                ' one argument.
                readme.StartInfo.Arguments = """" & Path.Combine(adobe_dir, "Manual-FWD.pdf") & """"
            Else
                ' With the file itself as FileName, the shell opens it with its associated PDF
                ' viewer.
                readme.StartInfo.FileName = adobe_dir & "\Manual-FWD.pdf"
            End If
            readme.Start()
        Else
            ' Answering No ends the handler without opening anything.
            Dim answer As Integer = MessageBox.Show("File " & adobe_dir & "\Manual-FWD.pdf does not exst." & ControlChars.CrLf & "Do you want to search manually?", "File search", MessageBoxButtons.YesNo)
            If answer = DialogResult.Yes Then
                Dim searchMan As New OpenFileDialog()
                With searchMan
                    .Filter = "pdf (*.pdf)|*.pdf|all files (*.*)|*.*"
                    .FilterIndex = 1
                    .InitialDirectory = adobe_dir
                    ' The chosen file is opened as above.
                    If .ShowDialog() = DialogResult.OK Then
                        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & .FileName & """") Else Process.Start(.FileName)
                    End If
                End With
            End If
        End If
    End Sub
    Private Sub men_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_about.Click
        About.Show()
    End Sub
    Private Sub men_license_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_license.Click
        ' Works the same way as men_help_Click, only for license.pdf.
        Dim adobe_dir As String = My.Application.Info.DirectoryPath
        If File.Exists(adobe_dir & "\license.pdf") = True Then
            Dim readme As New Process
            ' Under Unix, Mono's shell start answers "Access denied", so xdg-open is given the path.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                readme.StartInfo.FileName = "xdg-open"
                readme.StartInfo.Arguments = """" & Path.Combine(adobe_dir, "license.pdf") & """"
            Else
                readme.StartInfo.FileName = adobe_dir & "\license.pdf"
            End If
            readme.Start()
        Else
            Dim answer As Integer = MessageBox.Show("File " & adobe_dir & "\license.pdf does not exst." & ControlChars.CrLf & "Do you want to search manually?", "File search", MessageBoxButtons.YesNo)
            If answer = DialogResult.Yes Then
                Dim searchMan As New OpenFileDialog()
                With searchMan
                    .Filter = "pdf (*.pdf)|*.pdf|all files (*.*)|*.*"
                    .FilterIndex = 1
                    .InitialDirectory = adobe_dir
                    ' The chosen file is opened as above.
                    If .ShowDialog() = DialogResult.OK Then
                        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & .FileName & """") Else Process.Start(.FileName)
                    End If
                End With
            End If
        End If
    End Sub
#End Region
#Region "options menu"
    Private Sub men_options_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_options.Click
        ' Activate brings the options form to the front when it is already open.
        FrmOptions.Show()
        FrmOptions.Activate()
    End Sub
#End Region
#Region "export data"
    Private Sub men_ExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_ExportData.Click
        Dim fdb As New FolderBrowserDialog
        ' The save dialog is used only to pick a folder; whatever name the user types is dropped
        ' and just its directory is kept.
        Dim SFD As New SaveFileDialog
        With SFD
            .FileName = "file names are predefined"
            .Title = "select a folder"
        End With
        If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Declared outside the Try so the Catch can close whichever writers were opened.
            Dim foto_lev As StreamWriter = Nothing, foto_link As StreamWriter = Nothing
            Try
                Dim SaveFile As String = Path.GetDirectoryName(SFD.FileName)
                ' One question covers all three files: Cancel stops before anything is written,
                ' and OK lets FileMode.Create truncate every existing file.
                If File.Exists(SaveFile & "\properties.csv") Or File.Exists(SaveFile & "\nodes.csv") Or File.Exists(SaveFile & "\trophic.links.csv") Then
                    If MessageBox.Show("Replace existing files?", "Export", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                End If
                Dim tmp As String
                Dim title As String
                tmp = SaveFile & "\" & "properties" & ".csv"
                Dim fs_title As New FileStream(tmp, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
                Dim foto_title As StreamWriter = New StreamWriter(fs_title)
                ' The title is the loaded file name without its extension, or "food-web" when no
                ' file is loaded.
                If txt_file.Text = "" Then title = "food-web" Else title = IO.Path.GetFileNameWithoutExtension(txt_file.Text)
                foto_title.WriteLine("title,N.units")
                ' The units column is always written as "Ind".
                foto_title.WriteLine(title & ",Ind")
                foto_title.Close()

                Dim fs_lev As New FileStream(SaveFile & "\nodes.csv", FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
                foto_lev = New StreamWriter(fs_lev)
                foto_lev.WriteLine("node,level,N,color_R,color_G,color_B")
                ' Node ids get a level suffix (_1 bottom, _2 mid, _3 top), so a label used on two
                ' levels stays distinct. For example, "Algae" at the bottom becomes "Algae_1". The
                ' label, abundance and colour arrays are read by the same index up to the level's
                ' count, so a level with no species writes no line.
                For i As Integer = 0 To FrmSpecies.count_preyLow - 1
                    foto_lev.WriteLine(FrmSpecies.tb_preyLow_lbl(i).Text & "_1,bottom," & FrmSpecies.tb_preyLow_abund(i).Text & "," & FrmSpecies.preyLow_col(i).R & "," & FrmSpecies.preyLow_col(i).G & "," & FrmSpecies.preyLow_col(i).B)
                Next
                For i As Integer = 0 To FrmSpecies.count_pred - 1
                    foto_lev.WriteLine(FrmSpecies.tb_pred_lbl(i).Text & "_2,mid," & FrmSpecies.tb_pred_abund(i).Text & "," & FrmSpecies.pred_col(i).R & "," & FrmSpecies.pred_col(i).G & "," & FrmSpecies.pred_col(i).B)
                Next
                For i As Integer = 0 To FrmSpecies.count_preyTop - 1
                    foto_lev.WriteLine(FrmSpecies.tb_preyTop_lbl(i).Text & "_3,top," & FrmSpecies.tb_preyTop_abund(i).Text & "," & FrmSpecies.preyTop_col(i).R & "," & FrmSpecies.preyTop_col(i).G & "," & FrmSpecies.preyTop_col(i).B)
                Next
                foto_lev.Close()

                tmp = SaveFile & "\" & "trophic.links.csv"
                Dim fs_link As New FileStream(tmp, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
                foto_link = New StreamWriter(fs_link)
                ' Each of the four interaction tables gets its own pair of level suffixes, and
                ' only strengths above zero are written, so links of zero or less are left out.
                foto_link.WriteLine("consumer,resource,strength")
                ' Top to mid: a row with InterPredName "Fox", InterPreyName "Rabbit" and strength
                ' 2 gives the line "Fox_3,Rabbit_2,2".
                For i As Integer = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    With FrmSpecies.ds.preytop_pred(i)
                        If .InterStrength > 0 Then foto_link.WriteLine(.InterPredName & "_3," & .InterPreyName & "_2," & .InterStrength)
                    End With
                Next
                ' Mid to bottom: the consumer gets _2 and the resource gets _1.
                For i As Integer = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    With FrmSpecies.ds.pred_preylow(i)
                        If .InterStrength > 0 Then foto_link.WriteLine(.InterPredName & "_2," & .InterPreyName & "_1," & .InterStrength)
                    End With
                Next
                ' In this table the bottom species is the consumer, so the link runs from _1 to
                ' _2.
                For i As Integer = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    With FrmSpecies.ds.PreyLow_Pred(i)
                        If .InterStrength > 0 Then foto_link.WriteLine(.InterPredName & "_1," & .InterPreyName & "_2," & .InterStrength)
                    End With
                Next
                ' Mid consuming top: _2 to _3.
                For i As Integer = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    With FrmSpecies.ds.pred_preytop(i)
                        If .InterStrength > 0 Then foto_link.WriteLine(.InterPredName & "_2," & .InterPreyName & "_3," & .InterStrength)
                    End With
                Next
                foto_link.Close()
            Catch ex As Exception
                If foto_lev IsNot Nothing Then foto_lev.Close()
                If foto_link IsNot Nothing Then foto_link.Close()
                MessageBox.Show("Files were not exported correctly! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

        End If

    End Sub
#End Region
End Class
