' Edits the interaction strengths of a two-panel food web, which are stored in four link tables of
' FrmSpecies.ds. Each panel uses one of two tables, chosen by that panel's orientation radio
' button. The two lists pick a pair, and the selection handlers look up its link row to show the
' stored strength. The input button writes the typed value back, warns when a group's total
' exceeds 100, and rebuilds the text listings of both panels. Clearing and CSV import write to the
' tables directly and then redraw the listings, while OK mirrors the orientations to FrmOptions
' and reloads the web through frmWeb; while FrmSpecies.openinteraction is set, lookups and
' write-backs from list and orientation changes are skipped.
Imports System.Windows.Forms
Imports System.IO

''' <summary>
''' The form keeps only three selection fields of its own. Every strength lives in the link tables
''' of FrmSpecies.ds and every label comes from the label arrays on FrmSpecies, so both must be
''' filled before the lists are populated.
''' </summary>
Public Class FrmInteractions
    ''' <summary>
    ''' index1 and index2 are the list positions of the chosen pair, with no selection (-1) read as
    ''' 0. zeile is the position of the link row last found for a pair; it is shared by the lookup
    ''' and input handlers, and each reads it right after its own search.
    ''' </summary>
    Public index1, index2, zeile As Integer


#Region " buttons "
    ''' <summary>
    ''' Stores the typed strength into the link row of the selected pair, in the table that belongs
    ''' to the active panel and its orientation. It then checks the per-group totals of that table
    ''' and rewrites the listings of both panels from the tables; the window caption is refreshed
    ''' first.
    ''' </summary>
    Public Sub cmd_input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_input.Click

        Dim i, R As Integer
        Dim totper As Single

        ' The caption shows the loaded web's name without folder or extension, or just the base
        ' title when no file name is set.
        If frmWeb.txt_file.Text = "" Then
            Me.Text = "Interactions"
        Else
            Me.Text = "Interactions - " & System.IO.Path.GetFileNameWithoutExtension(frmWeb.txt_file.Text)
        End If

        If lst_predator.SelectedIndex = -1 Then
            index1 = 0
        Else
            index1 = lst_predator.SelectedIndex
        End If

        If lst_prey.SelectedIndex = -1 Then
            index2 = 0
        Else
            index2 = lst_prey.SelectedIndex
        End If

        ' A strength that is not a number is refused before any table is written.
        If IsNumeric(txt_strength.Text) = False Then
            MessageBox.Show("Interaction strength has to be a number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'write data row for interactions table - check, if important row already exists:
        If rad_lowpanel.Checked = True And FrmSpecies.count_preyLow > 0 Then 'low panel

            ' The low panel is used only when it has at least one lower-prey group. With none, a
            ' checked low panel still falls through to the top-panel branch below.
            If rad_CascadeBottom.Checked = True Then 'top-down

                ' In this orientation InterPred is a position in the predator list and InterPrey a
                ' position in the lower-prey list, so the row whose pair equals the two selections
                ' is the one to overwrite.
                For i = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    Dim drpresup As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(i)
                    If drpresup.InterPred = lst_predator.SelectedIndex And drpresup.InterPrey = lst_prey.SelectedIndex Then
                        zeile = i
                        Exit For
                    End If
                Next i

                'write data row for interactions table
                Dim drinteractions As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(zeile)
                ' The text is converted to a number using the current culture.
                drinteractions.InterStrength = txt_strength.Text

                ' For each predator, sums the strengths of all its links in this table by matching
                ' InterPred to that predator's PredNum, and warns for any predator whose total
                ' exceeds 100. The warning does not undo the write above.
                For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                    totper = 0
                    For R = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                        Dim drstrength As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(R)
                        If drstrength.InterPred = FrmSpecies.ds.predator(i).PredNum Then
                            totper = totper + drstrength.InterStrength
                        End If
                    Next R
                    ' Rounding happens before the comparison, so a total of 100.4 passes silently
                    ' and 100.6 becomes 101 and warns. Math.Round rounds halves to even, so 100.5
                    ' gives 100 and passes, while 101.5 gives 102.
                    If Math.Round(totper) > 100 Then
                        MessageBox.Show("Total interaction strength of " & FrmSpecies.tb_pred_lbl(i).Text & " exceeds 100%" & vbCrLf & "Web will not be drawn correctly", "warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Next i

            Else 'bottom-up

                ' Here the first list shows lower-prey groups and the second shows predators, so
                ' InterPred indexes lower prey. The search does not stop at a match, so the last
                ' matching row is the one used.
                For i = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    Dim drpresup As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(i)
                    If drpresup.InterPred = lst_predator.SelectedIndex And drpresup.InterPrey = lst_prey.SelectedIndex Then zeile = i
                Next i

                'write data row for interactions table
                Dim drinteractions As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(zeile)
                drinteractions.InterStrength = txt_strength.Text

                ' Totals are grouped by lower-prey group, matching InterPred to PreyLowNum, and
                ' the warning names the group through tb_preyLow_lbl at the same position i.
                For i = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                    totper = 0
                    For R = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                        Dim drstrength As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(R)
                        If drstrength.InterPred = FrmSpecies.ds.preylow(i).PreyLowNum Then
                            totper = totper + drstrength.InterStrength
                        End If
                    Next R
                    If Math.Round(totper) > 100 Then MessageBox.Show("Total interaction strength of " & FrmSpecies.tb_preyLow_lbl(i).Text & " exceeds 100%" & vbCrLf & "Web will not be drawn correctly", "warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Next i
            End If


        Else 'top panel

            ' This branch runs when the low panel is unchecked or has no lower prey. With
            ' rad_CascadeTop unchecked it edits pred_preytop, where predators form the first list;
            ' with it checked it edits preytop_pred, where top-prey groups form the first list.
            If rad_CascadeTop.Checked = False Then 'bottom-up

                For i = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    Dim drpresup As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(i)
                    If drpresup.InterPred = lst_predator.SelectedIndex And drpresup.InterPrey = lst_prey.SelectedIndex Then
                        zeile = i
                        Exit For
                    End If
                Next i

                'write data row for interactions table
                Dim drinteractions As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(zeile)
                drinteractions.InterStrength = txt_strength.Text

                ' Same total check as on the low panel, grouped by predator through PredNum.
                For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                    totper = 0
                    For R = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                        Dim drstrength As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(R)
                        If drstrength.InterPred = FrmSpecies.ds.predator(i).PredNum Then
                            totper = totper + drstrength.InterStrength
                        End If
                    Next R
                    If Math.Round(totper) > 100 Then
                        MessageBox.Show("Total interaction strength of " & FrmSpecies.tb_pred_lbl(i).Text & " exceeds 100%" & vbCrLf & "Web will not be drawn correctly", "warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Next i

            Else 'top-down
                For i = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    Dim drpresup As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(i)
                    If drpresup.InterPred = lst_predator.SelectedIndex And drpresup.InterPrey = lst_prey.SelectedIndex Then
                        zeile = i
                        Exit For
                    End If
                Next i

                'write data row for interactions table
                Dim drinteractions As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(zeile)
                drinteractions.InterStrength = txt_strength.Text

                ' Totals are grouped by top-prey group through PreyTopNum and labelled from
                ' tb_preyTop_lbl.
                For i = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                    totper = 0
                    For R = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                        Dim drstrength As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(R)
                        If drstrength.InterPred = FrmSpecies.ds.preytop(i).PreyTopNum Then
                            totper = totper + drstrength.InterStrength
                        End If
                    Next R

                    If Math.Round(totper) > 100 Then
                        MessageBox.Show("Total interaction strength of " & FrmSpecies.tb_preyTop_lbl(i).Text & " exceeds 100%" & vbCrLf & "Web will not be drawn correctly", "warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Next i
            End If
        End If

        ' Both listings are rebuilt from empty on every input, so afterwards the text matches the
        ' tables, including links changed elsewhere such as by import or clearing.
        txt_low_panel.Text = ""
        txt_top_panel.Text = ""
        'list all interactions on panels
        If rad_CascadeBottom.Checked = True Then 'top-down
            For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                For k = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                    For m = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                        Dim row As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(m)
                        If row.InterPred = i And row.InterPrey = k Then
                            txt_low_panel.Text = txt_low_panel.Text & FrmSpecies.ds.pred_preylow(m).InterPredName & " --> " & FrmSpecies.ds.pred_preylow(m).InterPreyName & ": " & CStr(FrmSpecies.ds.pred_preylow(m).InterStrength) & Environment.NewLine
                        End If
                    Next m
                Next k
            Next i

        Else
            ' The outer loop runs over lower-prey groups and the inner one over predators, which
            ' follows the reversed meaning of InterPred and InterPrey in PreyLow_Pred.
            For i = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                For k = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                    For m = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                        Dim row As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(m)
                        If row.InterPred = i And row.InterPrey = k Then
                            txt_low_panel.Text = txt_low_panel.Text & FrmSpecies.ds.PreyLow_Pred(m).InterPredName & " --> " & FrmSpecies.ds.PreyLow_Pred(m).InterPreyName & ": " & CStr(FrmSpecies.ds.PreyLow_Pred(m).InterStrength) & Environment.NewLine
                        End If
                    Next m
                Next k
            Next i
        End If

        ' The top listing takes its table from rad_CascadeTop alone, whichever panel is currently
        ' being edited.
        If rad_CascadeTop.Checked = False Then 'bottom-up
            For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                For k = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                    For m = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                        Dim row As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(m)
                        If row.InterPred = i And row.InterPrey = k Then
                            txt_top_panel.Text = txt_top_panel.Text & FrmSpecies.ds.pred_preytop(m).InterPredName & " --> " & FrmSpecies.ds.pred_preytop(m).InterPreyName & ": " & CStr(FrmSpecies.ds.pred_preytop(m).InterStrength) & Environment.NewLine
                        End If
                    Next m
                Next k
            Next i

        Else
            For i = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                For k = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                    For m = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                        Dim row As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(m)
                        If row.InterPred = i And row.InterPrey = k Then
                            txt_top_panel.Text = txt_top_panel.Text & FrmSpecies.ds.preytop_pred(m).InterPredName & " --> " & FrmSpecies.ds.preytop_pred(m).InterPreyName & ": " & CStr(FrmSpecies.ds.preytop_pred(m).InterStrength) & Environment.NewLine
                        End If
                    Next m
                Next k
            Next i
        End If

        frmWeb.changed = True

    End Sub

    ''' <summary>
    ''' Hides the editor, copies both orientation choices to FrmOptions, and then calls frmWeb's
    ''' load handler with this event's sender and arguments. The options are set before that call,
    ''' so they are in place when it runs.
    ''' </summary>
    Public Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        Me.Hide()

        ' Each panel maps to one of two option buttons: a checked cascade button sets the cascade
        ' option, and anything else sets the upwards option.
        If rad_CascadeTop.Checked = True Then
            FrmOptions.rad_CascadeTop.Checked = True
        Else
            FrmOptions.rad_UpwardsTop.Checked = True
        End If

        If rad_CascadeBottom.Checked = True Then
            FrmOptions.rad_CascadeBottom.Checked = True
        Else
            FrmOptions.rad_UpwardsBottom.Checked = True
        End If

        frmWeb.cmd_load_Click(sender, e)
        frmWeb.changed = True

    End Sub

    ''' <summary>
    ''' After confirmation, zeroes every link in all four tables regardless of orientation, so the
    ''' tables of the orientations not shown are cleared too.
    ''' </summary>
    Public Sub cmd_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_clear.Click

        If MessageBox.Show("Discard all interactions?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

            Dim i As Integer

            'clear tables
            For i = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                Dim row As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(i)
                row = FrmSpecies.ds.pred_preylow(i)
                row.InterStrength = 0
            Next i

            For i = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                Dim row As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(i)
                row = FrmSpecies.ds.PreyLow_Pred(i)
                row.InterStrength = 0
            Next i

            For i = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                Dim row As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(i)
                row = FrmSpecies.ds.pred_preytop(i)
                row.InterStrength = 0
            Next i

            For i = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                Dim row As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(i)
                row = FrmSpecies.ds.preytop_pred(i)
                row.InterStrength = 0
            Next i

            'clear listboxes and textboxes
            lst_predator.SelectedIndex = 0
            lst_prey.SelectedIndex = 0
            ' This is set after the selections, whose change handlers load the stored strength
            ' into this box. That way cmd_input_Click below writes 0 to the selected link and
            ' passes its IsNumeric check.
            txt_strength.Text = "0"

            ' Reuses the input handler to refresh the caption and rebuild both listings. Its 100
            ' check then finds every total at 0.
            cmd_input_Click(sender, e)

        End If

        frmWeb.changed = True

    End Sub

    ''' <summary>
    ''' Zeroes only the low-panel table of the current orientation. The other low table keeps its
    ''' values, and they reappear when the orientation is switched back.
    ''' </summary>
    Private Sub men_clear_low_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_clear_low.Click
        If MessageBox.Show("Clear all interactions on bottom panel?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            If rad_CascadeBottom.Checked = True Then
                For i = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    FrmSpecies.ds.pred_preylow(i).InterStrength = 0
                Next
            Else
                For i = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    FrmSpecies.ds.PreyLow_Pred(i).InterStrength = 0
                Next
            End If
            ' cmd_input_Click first stores txt_strength into the selected link of the active
            ' panel, then rebuilds both panel lists. On this panel that link is cleared as well.
            If rad_lowpanel.Checked = True Then txt_strength.Text = "0"
            cmd_input_Click(sender, e)
            frmWeb.changed = True
        End If
    End Sub

    Private Sub men_clear_top_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_clear_top.Click
        If MessageBox.Show("Clear all interactions on top panel?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            If rad_CascadeTop.Checked = False Then
                For i = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    FrmSpecies.ds.pred_preytop(i).InterStrength = 0
                Next
            Else
                For i = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    FrmSpecies.ds.preytop_pred(i).InterStrength = 0
                Next

            End If
            ' As in the bottom-panel handler, the box is forced to 0 only when the top panel is
            ' selected, so the input call does not write a stale value into a cleared top link.
            If rad_toppanel.Checked = True Then txt_strength.Text = "0"
            cmd_input_Click(sender, e)
            frmWeb.changed = True
        End If
    End Sub

    ''' <summary>
    ''' Behaves like the Clear button, including its confirmation prompt.
    ''' </summary>
    Private Sub men_clear_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles men_clear_all.Click
        cmd_clear_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reads a semicolon-separated file into the top-panel table of the current orientation. Each
    ''' line belongs to one group of the first list, and field R of that line is the strength toward
    ''' the R-th group of the second list. For example, with predators first and three top-prey
    ''' groups, a first line of "10;20;30" sets predator 0's links to 10, 20 and 30.
    ''' </summary>
    Private Sub cmd_import_top_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_import_top.Click
        '---values that have not been specified using the GUI are NOT taken over from the import, original value is kept!---
        Dim i, R As Integer
        Dim delimiters() As Char = {";"c}
        Dim aktentry As String
        Dim trennung() As String
        ' Declared here so that an import error still closes the file.
        Dim fStream As FileStream = Nothing

        'open dialog
        Dim dailog As New OpenFileDialog
        dailog.Filter = "csv (*.csv)|*.csv"
        dailog.Title = "import"
        ' Cancelling the dialog leaves every table as it was.
        If dailog.ShowDialog = DialogResult.OK Then
            If rad_CascadeTop.Checked = False Then 'bottom-up
                Try
                    ' FileShare.None makes the open fail if another program holds the file open.
                    ' That IOException ends in the catch below, which shows the format message.
                    fStream = New FileStream(dailog.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                    Dim sr As New StreamReader(fStream)
                    Dim row As DataSet1.pred_preytopRow
                    Dim updaterow As Integer

                    For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                        ' If the file has fewer lines than groups, ReadLine returns Nothing and
                        ' Split throws; a line with too few fields throws on trennung(R). Both
                        ' cases end in the catch, and extra lines or fields are ignored.
                        aktentry = sr.ReadLine()
                        trennung = aktentry.Split(delimiters)

                        For R = 0 To FrmSpecies.ds.preytop.Rows.Count - 1

                            ' Locates the link row for the pair (i, R). The loop does not stop
                            ' early, so the last matching row wins.
                            For L = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                                If FrmSpecies.ds.pred_preytop(L).InterPred = i And FrmSpecies.ds.pred_preytop(L).InterPrey = R Then
                                    updaterow = L
                                End If
                            Next L

                            row = FrmSpecies.ds.pred_preytop(updaterow)
                            ' CSng parses with the current culture, so decimal separators must
                            ' follow the system settings, and a non-number throws into the catch.
                            ' Rows written before a failing entry keep their imported values,
                            ' because nothing is rolled back.
                            row.InterStrength = CSng(trennung(R))
                        Next R
                    Next i
                    ' Only the top listing is rebuilt, in the same order cmd_input_Click uses.
                    txt_top_panel.Text = ""
                    For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                        For R = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                            For L = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                                If FrmSpecies.ds.pred_preytop(L).InterPred = i And FrmSpecies.ds.pred_preytop(L).InterPrey = R Then
                                    txt_top_panel.Text = txt_top_panel.Text & FrmSpecies.ds.pred_preytop(L).InterPredName & " --> " & FrmSpecies.ds.pred_preytop(L).InterPreyName & ": " & CStr(FrmSpecies.ds.pred_preytop(L).InterStrength) & Environment.NewLine
                                End If
                            Next L
                        Next R
                    Next i

                    sr.Close()
                    fStream.Close()
                Catch ex As Exception
                    ' fStream stays Nothing when the open itself failed, so it is closed only if
                    ' it was created.
                    If fStream IsNot Nothing Then fStream.Close()
                    MessageBox.Show("Error importing data!" & vbCrLf & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Else 'top-down
                Try
                    fStream = New FileStream(dailog.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                    Dim sr As New StreamReader(fStream)
                    Dim row As DataSet1.preytop_predRow
                    Dim updaterow As Integer

                    ' The layout is reversed here: one line per top-prey group and one field per
                    ' predator, matching preytop_pred's use of InterPred as a top-prey position.
                    For i = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                        aktentry = sr.ReadLine()
                        trennung = aktentry.Split(delimiters)

                        For R = 0 To FrmSpecies.ds.predator.Rows.Count - 1

                            For L = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                                If FrmSpecies.ds.preytop_pred(L).InterPred = i And FrmSpecies.ds.preytop_pred(L).InterPrey = R Then
                                    updaterow = L
                                End If
                            Next L

                            row = FrmSpecies.ds.preytop_pred(updaterow)

                            row.InterStrength = CSng(trennung(R))

                        Next R

                    Next i
                    txt_top_panel.Text = ""
                    For i = 0 To FrmSpecies.ds.preytop.Rows.Count - 1
                        For R = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                            For L = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                                If FrmSpecies.ds.preytop_pred(L).InterPred = i And FrmSpecies.ds.preytop_pred(L).InterPrey = R Then
                                    txt_top_panel.Text = txt_top_panel.Text & FrmSpecies.ds.preytop_pred(L).InterPredName & " --> " & FrmSpecies.ds.preytop_pred(L).InterPreyName & ": " & CStr(FrmSpecies.ds.preytop_pred(L).InterStrength) & Environment.NewLine
                                End If
                            Next L
                        Next R
                    Next i

                    sr.Close()
                    fStream.Close()
                Catch ex As Exception
                    If fStream IsNot Nothing Then fStream.Close()
                    MessageBox.Show("Error importing data!" & vbCrLf & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
        frmWeb.changed = True
    End Sub

    ''' <summary>
    ''' Uses the same file format and error handling as the top import, applied to the low-panel
    ''' table chosen by rad_CascadeBottom. With that button checked, lines are predators and fields
    ''' are lower-prey groups; otherwise lines are lower-prey groups and fields are predators.
    ''' </summary>
    Private Sub cmd_import_low_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_import_low.Click
        'values that have not been specified using the GUI are NOT taken over from the import, original value is kept!
        Dim i, R As Integer
        Dim delimiters() As Char = {";"c}
        Dim aktentry As String
        Dim trennung() As String
        ' Declared here so that an import error still closes the file.
        Dim fStream As FileStream = Nothing

        'open dialog
        Dim dailog As New OpenFileDialog
        dailog.Filter = "csv (*.csv)|*.csv"
        dailog.Title = "import"
        If dailog.ShowDialog = DialogResult.OK Then
            If rad_CascadeBottom.Checked = True Then
                Try
                    fStream = New FileStream(dailog.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                    Dim sr As New StreamReader(fStream)
                    Dim row As DataSet1.pred_preylowRow
                    Dim updaterow As Integer

                    For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                        aktentry = sr.ReadLine()
                        trennung = aktentry.Split(delimiters)

                        For R = 0 To FrmSpecies.ds.preylow.Rows.Count - 1

                            For L = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                                If FrmSpecies.ds.pred_preylow(L).InterPred = i And FrmSpecies.ds.pred_preylow(L).InterPrey = R Then
                                    updaterow = L
                                End If
                            Next L

                            row = FrmSpecies.ds.pred_preylow(updaterow)
                            row.InterStrength = CSng(trennung(R))
                        Next R

                    Next i
                    ' Only the low listing is refreshed after a low import.
                    txt_low_panel.Text = ""
                    For i = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                        For R = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                            For L = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                                If FrmSpecies.ds.pred_preylow(L).InterPred = i And FrmSpecies.ds.pred_preylow(L).InterPrey = R Then
                                    txt_low_panel.Text = txt_low_panel.Text & FrmSpecies.ds.pred_preylow(L).InterPredName & " --> " & FrmSpecies.ds.pred_preylow(L).InterPreyName & ": " & CStr(FrmSpecies.ds.pred_preylow(L).InterStrength) & Environment.NewLine
                                End If
                            Next L
                        Next R
                    Next i

                    sr.Close()
                    fStream.Close()
                Catch ex As Exception
                    If fStream IsNot Nothing Then fStream.Close()
                    MessageBox.Show("Error importing data!" & vbCrLf & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                Try
                    fStream = New FileStream(dailog.FileName, FileMode.Open, FileAccess.Read, FileShare.None)
                    Dim sr As New StreamReader(fStream)
                    Dim row As DataSet1.PreyLow_PredRow
                    Dim updaterow As Integer

                    For i = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                        aktentry = sr.ReadLine()
                        trennung = aktentry.Split(delimiters)

                        For R = 0 To FrmSpecies.ds.predator.Rows.Count - 1

                            For L = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                                If FrmSpecies.ds.PreyLow_Pred(L).InterPred = i And FrmSpecies.ds.PreyLow_Pred(L).InterPrey = R Then
                                    updaterow = L
                                End If
                            Next L

                            row = FrmSpecies.ds.PreyLow_Pred(updaterow)

                            row.InterStrength = CSng(trennung(R))

                        Next R

                    Next i
                    txt_low_panel.Text = ""
                    For i = 0 To FrmSpecies.ds.preylow.Rows.Count - 1
                        For R = 0 To FrmSpecies.ds.predator.Rows.Count - 1
                            For L = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                                If FrmSpecies.ds.PreyLow_Pred(L).InterPred = i And FrmSpecies.ds.PreyLow_Pred(L).InterPrey = R Then
                                    txt_low_panel.Text = txt_low_panel.Text & FrmSpecies.ds.PreyLow_Pred(L).InterPredName & " --> " & FrmSpecies.ds.PreyLow_Pred(L).InterPreyName & ": " & CStr(FrmSpecies.ds.PreyLow_Pred(L).InterStrength) & Environment.NewLine
                                End If
                            Next L
                        Next R
                    Next i

                    sr.Close()
                    fStream.Close()
                Catch ex As Exception
                    If fStream IsNot Nothing Then fStream.Close()
                    MessageBox.Show("Error importing data!" & vbCrLf & "Please check data format", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
        frmWeb.changed = True
    End Sub

#End Region

    ''' <summary>
    ''' Refills both lists with the labels of the active panel and orientation, then selects the
    ''' first pair. The orientation handlers call it too, so it runs whenever an orientation
    ''' changes, not only when the panel choice does.
    ''' </summary>
    Public Sub rad_lowpanel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_lowpanel.CheckedChanged

        lst_predator.Items.Clear()
        lst_prey.Items.Clear()
        Dim i As Integer

        ' Uses the same panel test as the input handler, so a low panel without lower prey shows
        ' the top-panel lists.
        If rad_lowpanel.Checked = True And FrmSpecies.count_preyLow > 0 Then
            If rad_CascadeBottom.Checked = True Then 'top-down
                For i = 0 To FrmSpecies.tb_pred_lbl.Length - 1
                    lst_predator.Items.Add(FrmSpecies.tb_pred_lbl(i).Text)
                Next

                For i = 0 To FrmSpecies.tb_preyLow_lbl.Length - 1
                    lst_prey.Items.Add(FrmSpecies.tb_preyLow_lbl(i).Text)
                Next
                ' Shows the strength of link row 0 before any lookup. The selection changes at the
                ' end of this handler then normally replace it by looking up the pair (0, 0),
                ' except while openinteraction is set.
                txt_strength.Text = FrmSpecies.ds.pred_preylow(0).InterStrength
            Else
                For i = 0 To FrmSpecies.tb_preyLow_lbl.Length - 1
                    lst_predator.Items.Add(FrmSpecies.tb_preyLow_lbl(i).Text)
                Next

                For i = 0 To FrmSpecies.tb_pred_lbl.Length - 1
                    lst_prey.Items.Add(FrmSpecies.tb_pred_lbl(i).Text)
                Next
                txt_strength.Text = FrmSpecies.ds.PreyLow_Pred(0).InterStrength
            End If

        Else

            If rad_CascadeTop.Checked = False Then 'bottom-up
                For i = 0 To FrmSpecies.tb_pred_lbl.Length - 1
                    lst_predator.Items.Add(FrmSpecies.tb_pred_lbl(i).Text)
                Next

                For i = 0 To FrmSpecies.tb_preyTop_lbl.Length - 1
                    lst_prey.Items.Add(FrmSpecies.tb_preyTop_lbl(i).Text)
                Next
                txt_strength.Text = FrmSpecies.ds.pred_preytop(0).InterStrength
            Else
                For i = 0 To FrmSpecies.tb_preyTop_lbl.Length - 1
                    lst_predator.Items.Add(FrmSpecies.tb_preyTop_lbl(i).Text)
                Next
                For i = 0 To FrmSpecies.tb_pred_lbl.Length - 1
                    lst_prey.Items.Add(FrmSpecies.tb_pred_lbl(i).Text)
                Next
                txt_strength.Text = FrmSpecies.ds.preytop_pred(0).InterStrength
            End If
        End If

        ' Both label arrays and the chosen link table must be non-empty. Row 0 is read above and
        ' index 0 is selected here, and either throws on an empty source.
        lst_predator.SelectedIndex = 0
        lst_prey.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Shows the stored strength of the newly selected pair, so the user edits the current value
    ''' rather than the last one typed. While openinteraction is set it does nothing and the box
    ''' keeps its text.
    ''' </summary>
    Private Sub lst_predator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_predator.SelectedIndexChanged
        Dim i As Integer

        If FrmSpecies.openinteraction = True Then Exit Sub

        If lst_predator.SelectedIndex = -1 Then
            index1 = 0
        Else
            index1 = lst_predator.SelectedIndex
        End If

        If lst_prey.SelectedIndex = -1 Then
            index2 = 0
        Else
            index2 = lst_prey.SelectedIndex
        End If

        ' The panel test checks the radio buttons only, and when neither panel button is checked
        ' the box is left unchanged.
        If rad_lowpanel.Checked = True Then
            If rad_CascadeBottom.Checked = True Then
                For i = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    Dim row As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.pred_preylow(zeile).InterStrength
            Else
                For i = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    Dim row As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.PreyLow_Pred(zeile).InterStrength
            End If
        ElseIf rad_toppanel.Checked = True Then
            If rad_CascadeTop.Checked = False Then
                For i = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    Dim row As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.pred_preytop(zeile).InterStrength
            Else
                For i = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    Dim row As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.preytop_pred(zeile).InterStrength
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same lookup as the predator list handler. Both handlers are needed because a change
    ''' in either list alone changes the pair.
    ''' </summary>
    Private Sub lst_prey_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_prey.SelectedIndexChanged
        Dim i As Integer

        If FrmSpecies.openinteraction = True Then Exit Sub

        If lst_predator.SelectedIndex = -1 Then
            index1 = 0
        Else
            index1 = lst_predator.SelectedIndex
        End If

        If lst_prey.SelectedIndex = -1 Then
            index2 = 0
        Else
            index2 = lst_prey.SelectedIndex
        End If

        If rad_lowpanel.Checked = True Then
            If rad_CascadeBottom.Checked = True Then
                For i = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    Dim row As DataSet1.pred_preylowRow = FrmSpecies.ds.pred_preylow(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.pred_preylow(zeile).InterStrength
            Else
                For i = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    Dim row As DataSet1.PreyLow_PredRow = FrmSpecies.ds.PreyLow_Pred(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.PreyLow_Pred(zeile).InterStrength
            End If
        ElseIf rad_toppanel.Checked = True Then
            If rad_CascadeTop.Checked = False Then
                For i = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    Dim row As DataSet1.pred_preytopRow = FrmSpecies.ds.pred_preytop(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.pred_preytop(zeile).InterStrength
            Else
                For i = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    Dim row As DataSet1.preytop_predRow = FrmSpecies.ds.preytop_pred(i)
                    If row.InterPred = index1 And row.InterPrey = index2 Then
                        zeile = i
                        Exit For
                    End If
                Next i
                txt_strength.Text = FrmSpecies.ds.preytop_pred(zeile).InterStrength
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever this button's checked state changes, in either direction. It repopulates the
    ''' lists, then, unless openinteraction is set, writes the box back through cmd_input_Click,
    ''' which also rebuilds the listings, and mirrors the choice to FrmOptions.
    ''' </summary>
    Private Sub rad_CascadeTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_CascadeTop.CheckedChanged
        rad_lowpanel_CheckedChanged(sender, e)
        If FrmSpecies.openinteraction = False Then
            cmd_input_Click(sender, e)
        Else
            ' While openinteraction is set, the FrmOptions buttons are not updated either, so the
            ' options stay as they were.
            Exit Sub
        End If
        If rad_CascadeTop.Checked = True Then
            FrmOptions.rad_CascadeTop.Checked = True
        Else
            FrmOptions.rad_UpwardsTop.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Bottom-panel counterpart of the handler above; it mirrors the choice to FrmOptions' bottom
    ''' buttons.
    ''' </summary>
    Private Sub rad_CascadeBottom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_CascadeBottom.CheckedChanged
        rad_lowpanel_CheckedChanged(sender, e)
        If FrmSpecies.openinteraction = False Then
            cmd_input_Click(sender, e)
        Else
            Exit Sub
        End If
        If rad_CascadeBottom.Checked = True Then
            FrmOptions.rad_CascadeBottom.Checked = True
        Else
            FrmOptions.rad_UpwardsBottom.Checked = True
        End If
    End Sub

End Class
