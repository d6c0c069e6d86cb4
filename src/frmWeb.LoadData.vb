' Loads species abundances and interaction strengths from the typed dataset on FrmSpecies into
' this form's shared arrays, then derives group totals, link totals and percentage sizes before
' pic_1 is refreshed. The click handler works in a fixed order: it sizes the abundance arrays
' first, and every later array takes its bounds from their lengths. Group totals are written to
' FrmOptions text boxes and later read back with CSng, so the scale boxes are forced to numeric
' text before any division. Options on FrmOptions decide which "no group" check boxes are enabled
' and whether sizes are scaled per group or against the largest group total.
Partial Public Class frmWeb
    Inherits System.Windows.Forms.Form


    Public Sub cmd_load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_load.Click


        ' Each abundance array gets one slot per row of its table. With zero rows, ReDim to -1
        ' gives an empty array, so every loop below that runs to Length - 1 does nothing for that
        ' group.
        ReDim PredAbundance(FrmSpecies.ds.predator.Rows.Count - 1)
        ReDim PreyTopAbundance(FrmSpecies.ds.preytop.Rows.Count - 1)
        ReDim PreyLowAbundance(FrmSpecies.ds.preylow.Rows.Count - 1)

        For i = 0 To PredAbundance.Length - 1
            ' Any read that throws counts as an abundance of 0, so one bad row does not stop the
            ' load. A typed row throws when its cell holds DBNull.
            Try
                PredAbundance(i) = FrmSpecies.ds.predator(i).PredAbundance
            Catch ex As Exception
                PredAbundance(i) = 0
            End Try

        Next
        For i = 0 To PreyTopAbundance.Length - 1
            Try
                PreyTopAbundance(i) = FrmSpecies.ds.preytop(i).PreyTopAbundance
            Catch ex As Exception
                PreyTopAbundance(i) = 0
            End Try

        Next
        For i = 0 To PreyLowAbundance.Length - 1
            Try
                PreyLowAbundance(i) = FrmSpecies.ds.preylow(i).PreyLowAbundance
            Catch ex As Exception
                PreyLowAbundance(i) = 0
            End Try

        Next
        ' The group total goes to a text box, and its percent box gets the total divided by 20.
        ' For example, abundances 10 and 30 give a total of 40 and a percent text of 2.
        preds = 0
        For i = 0 To PredAbundance.Length - 1
            preds = preds + PredAbundance(i)
        Next
        FrmOptions.txt_pred_sum.Text = CStr(preds)
        FrmOptions.txt_percent_pred.Text = CStr(preds / 20)
        preysTop = 0
        For i = 0 To PreyTopAbundance.Length - 1
            preysTop = preysTop + PreyTopAbundance(i)
        Next
        FrmOptions.txt_preytop_sum.Text = CStr(preysTop)
        FrmOptions.txt_percent_preytop.Text = CStr(preysTop / 20)
        preysLow = 0
        For i = 0 To PreyLowAbundance.Length - 1
            preysLow = preysLow + PreyLowAbundance(i)
        Next

        FrmOptions.txt_preylow_sum.Text = CStr(preysLow)
        FrmOptions.txt_percent_preylow.Text = CStr(preysLow / 20)

        ' In triangle mode, a group's check box is enabled only when the cascade options allow it.
        ' The low-prey box needs low prey and CascadeBottom checked. The top-prey box needs top
        ' prey and CascadeTop unchecked. The middle box needs CascadeTop checked and CascadeBottom
        ' unchecked. Outside triangle mode, all three are disabled.
        If FrmOptions.rad_triangle.Checked = True Then

            If PreyLowAbundance.Length = 0 Or FrmOptions.rad_CascadeBottom.Checked = False Then
                FrmOptions.chk_nopreylow.Enabled = False
            Else : FrmOptions.chk_nopreylow.Enabled = True
            End If

            If PreyTopAbundance.Length = 0 Or FrmOptions.rad_CascadeTop.Checked = True Then
                FrmOptions.chk_nopreytop.Enabled = False
            Else : FrmOptions.chk_nopreytop.Enabled = True
            End If

            If FrmOptions.rad_CascadeBottom.Checked = False And FrmOptions.rad_CascadeTop.Checked = True Then
                FrmOptions.chk_NopreyMid.Enabled = True
            Else : FrmOptions.chk_NopreyMid.Enabled = False
            End If
        Else
            FrmOptions.chk_nopreylow.Enabled = False
            FrmOptions.chk_NopreyMid.Enabled = False
            FrmOptions.chk_nopreytop.Enabled = False
        End If

        ' Non-numeric scale text is replaced by "0", so the CSng calls on these boxes further down
        ' cannot fail on the text.
        If IsNumeric(FrmOptions.txt_scale_pred.Text) = False Then FrmOptions.txt_scale_pred.Text = "0"
        If IsNumeric(FrmOptions.txt_scale_preylow.Text) = False Then FrmOptions.txt_scale_preylow.Text = "0"
        If IsNumeric(FrmOptions.txt_scale_preytop.Text) = False Then FrmOptions.txt_scale_preytop.Text = "0"

        ' A plain ReDim makes new zero-filled matrices. Any species pair with no matching dataset
        ' row keeps strength 0.
        ReDim links_pred_preyTop(PredAbundance.Length - 1, PreyTopAbundance.Length - 1)
        ReDim links_preyTop_pred(PreyTopAbundance.Length - 1, PredAbundance.Length - 1)
        ReDim links_pred_preyLow(PredAbundance.Length - 1, PreyLowAbundance.Length - 1)
        ReDim links_preyLow_pred(PreyLowAbundance.Length - 1, PredAbundance.Length - 1)

        ' This search scans every pred_preytop row for each predator and prey pair, so the cost is
        ' predators × top prey × rows. If several rows match one pair, the last one wins.
        For predCount = 0 To PredAbundance.Length - 1 ' Pred-PreyTop Links
            For preyCount = 0 To PreyTopAbundance.Length - 1
                For searchCount = 0 To FrmSpecies.ds.pred_preytop.Rows.Count - 1
                    Dim Pred_Preytop As DataSet1.pred_preytopRow
                    Pred_Preytop = FrmSpecies.ds.pred_preytop(searchCount)
                    If Pred_Preytop.InterPred = predCount And Pred_Preytop.InterPrey = preyCount Then links_pred_preyTop(predCount, preyCount) = FrmSpecies.ds.pred_preytop(searchCount).InterStrength
                Next
            Next
        Next
        ' Here a row matches when its InterPred equals the top-prey index and its InterPrey equals
        ' the predator index. The strength is stored at (prey, predator).
        For preyCount = 0 To PreyTopAbundance.Length - 1 'PreyTop-Pred Links
            For predCount = 0 To PredAbundance.Length - 1
                For searchCount = 0 To FrmSpecies.ds.preytop_pred.Rows.Count - 1
                    Dim Preytop_Pred As DataSet1.preytop_predRow
                    Preytop_Pred = FrmSpecies.ds.preytop_pred(searchCount)
                    If Preytop_Pred.InterPred = preyCount And Preytop_Pred.InterPrey = predCount Then
                        links_preyTop_pred(preyCount, predCount) = FrmSpecies.ds.preytop_pred(searchCount).InterStrength
                    End If
                Next
            Next
        Next

        ' This fills predator → low-prey strengths, with InterPred as the row index and InterPrey
        ' as the column index.
        For predCount = 0 To PredAbundance.Length - 1 'Pred-PreyLow PreyLow-Pred
            For preyCount = 0 To PreyLowAbundance.Length - 1
                For searchCount = 0 To FrmSpecies.ds.pred_preylow.Rows.Count - 1
                    Dim Pred_Prey As DataSet1.pred_preylowRow
                    Pred_Prey = FrmSpecies.ds.pred_preylow(searchCount)
                    If Pred_Prey.InterPred = predCount And Pred_Prey.InterPrey = preyCount Then
                        links_pred_preyLow(predCount, preyCount) = FrmSpecies.ds.pred_preylow(searchCount).InterStrength
                    End If
                Next
            Next
        Next

        ' As with the top-prey reverse table, InterPred is compared with the low-prey index and
        ' InterPrey with the predator index.
        For preyCount = 0 To PreyLowAbundance.Length - 1
            For predCount = 0 To PredAbundance.Length - 1
                For searchCount = 0 To FrmSpecies.ds.PreyLow_Pred.Rows.Count - 1
                    Dim PreyLow_Pred As DataSet1.PreyLow_PredRow
                    PreyLow_Pred = FrmSpecies.ds.PreyLow_Pred(searchCount)
                    If PreyLow_Pred.InterPred = preyCount And PreyLow_Pred.InterPrey = predCount Then
                        links_preyLow_pred(preyCount, predCount) = FrmSpecies.ds.PreyLow_Pred(searchCount).InterStrength
                    End If

                Next
            Next
        Next

        ' linksumme_bottomup(i) is the column total of links_pred_preyTop over all predators for
        ' top prey i. For example, strengths 0.5 and 0.25 into prey 0 give 0.75. If an addition
        ' throws, the running sum restarts from 0.
        ReDim Preserve linksumme_bottomup(PreyTopAbundance.Length - 1)
        For i = 0 To PreyTopAbundance.Length - 1
            For j = 0 To PredAbundance.Length - 1
                Try
                    summe = summe + links_pred_preyTop(j, i)
                Catch ex As Exception
                    summe = 0
                End Try
            Next
            ' summe is shared state. It is reset after each species and after each grand total, so
            ' the next sum starts from zero.
            linksumme_bottomup(i) = summe
            summe = 0
        Next

        ' This adds the per-prey totals into one figure for all predator → top-prey links.
        For i = 0 To linksumme_bottomup.Length - 1
            Try
                summe = summe + linksumme_bottomup(i)
            Catch ex As Exception
                summe = 0
            End Try
        Next
        summe_allerlinks_TopUp = summe
        summe = 0

        ' linksumme_topdown(i) sums links_preyTop_pred(j, i) over top prey j. That is the total
        ' for predator i in the reverse table.
        ReDim Preserve linksumme_topdown(PredAbundance.Length - 1)
        For i = 0 To PredAbundance.Length - 1
            For j = 0 To PreyTopAbundance.Length - 1
                Try
                    summe = summe + links_preyTop_pred(j, i)
                Catch ex As Exception
                    summe = 0
                End Try
            Next
            linksumme_topdown(i) = summe
            summe = 0
        Next

        For i = 0 To linksumme_topdown.Length - 1
            Try
                summe = summe + linksumme_topdown(i)
            Catch ex As Exception
                summe = 0
            End Try
        Next
        summe_allerlinks_TopDown = summe
        summe = 0

        ' linksumme_preyLow(i) sums predator → low-prey strengths into low prey i. The loop after
        ' it adds these up to summe_allerlinks_LowDown.
        ReDim Preserve linksumme_preyLow(PreyLowAbundance.Length - 1)
        For i = 0 To PreyLowAbundance.Length - 1
            For j = 0 To PredAbundance.Length - 1
                Try
                    summe = summe + links_pred_preyLow(j, i)
                Catch ex As Exception
                    summe = 0
                End Try
            Next
            linksumme_preyLow(i) = summe
            summe = 0
        Next
        For i = 0 To linksumme_preyLow.Length - 1
            Try
                summe = summe + linksumme_preyLow(i)
            Catch ex As Exception
                summe = 0
            End Try
        Next
        summe_allerlinks_LowDown = summe

        summe = 0

        ' linksumme_PreyUp(i) sums low-prey → predator strengths for predator i. Their grand total
        ' becomes summe_allerlinks_LowUp.
        ReDim Preserve linksumme_PreyUp(PredAbundance.Length - 1)
        For i = 0 To PredAbundance.Length - 1
            For j = 0 To PreyLowAbundance.Length - 1
                Try
                    summe = summe + links_preyLow_pred(j, i)
                Catch ex As Exception
                    summe = 0
                End Try
            Next
            linksumme_PreyUp(i) = summe
            summe = 0
        Next
        For i = 0 To linksumme_PreyUp.Length - 1
            Try
                summe = summe + linksumme_PreyUp(i)
            Catch ex As Exception
                summe = 0
            End Try
        Next
        summe_allerlinks_LowUp = summe
        summe = 0


        ' ReDim Preserve keeps earlier entries. So when a group is skipped below, its relative
        ' sizes stay as they were on the last load.
        ReDim Preserve rel_pred(PredAbundance.Length - 1)
        ReDim Preserve rel_preyTop(PreyTopAbundance.Length - 1)
        ReDim Preserve rel_preyLow(PreyLowAbundance.Length - 1)


        ' Each group's total counts toward the largest-group reference only when its "no group"
        ' box is unchecked. Take top prey 50, predators 40 and low prey 200 with no-low-prey
        ' checked: sumgr is {50, 40, 0}, so sum_gr is 50.
        Dim sumgr(2) As Double
        If FrmOptions.chk_nopreytop.Checked = False Then sumgr(0) = preysTop
        If FrmOptions.chk_NopreyMid.Checked = False Then sumgr(1) = preds
        If FrmOptions.chk_nopreylow.Checked = False Then sumgr(2) = preysLow

        sum_gr = sumgr.Max

        ' Unscaled mode makes each group's sizes percentages of that group's own total. For a
        ' predator total of 40, abundance 10 becomes (100 / 40) × 10 = 25, and a scale text of 8
        ' gives scl_pred = 20. A zero total sets everything to 0 instead of dividing.
        If FrmOptions.chk_scale.Checked = False Then
            ' The total is read back from the text box filled earlier, not from preds.
            If CSng(FrmOptions.txt_pred_sum.Text) = 0 Then
                For i = 0 To PredAbundance.Length - 1
                    rel_pred(i) = 0
                Next
                scl_pred = 0
            Else
                For i = 0 To PredAbundance.Length - 1
                    rel_pred(i) = (100 / CSng(FrmOptions.txt_pred_sum.Text)) * PredAbundance(i)
                Next
                scl_pred = (100 / CSng(FrmOptions.txt_pred_sum.Text)) * CSng(FrmOptions.txt_scale_pred.Text)
            End If
            ' When no-top-prey is checked, rel_preyTop and scl_preyTop are not touched here.
            If FrmOptions.chk_nopreytop.Checked = False Then
                If CSng(FrmOptions.txt_preytop_sum.Text) = 0 Then
                    For i = 0 To PreyTopAbundance.Length - 1
                        rel_preyTop(i) = 0
                    Next
                    scl_preyTop = 0
                Else

                    For i = 0 To PreyTopAbundance.Length - 1
                        rel_preyTop(i) = (100 / CSng(FrmOptions.txt_preytop_sum.Text)) * PreyTopAbundance(i)
                    Next
                    If FrmOptions.chk_scale.Checked = False Then
                        ' This enables the top-prey scale box whenever top-prey sizes are computed
                        ' in this mode.
                        FrmOptions.txt_scale_preytop.Enabled = True
                        scl_preyTop = (100 / CSng(FrmOptions.txt_preytop_sum.Text)) * CSng(FrmOptions.txt_scale_preytop.Text)
                    End If
                End If
            End If
            If FrmOptions.chk_nopreylow.Checked = False Then
                If CSng(FrmOptions.txt_preylow_sum.Text) = 0 Then
                    For i = 0 To PreyLowAbundance.Length - 1
                        rel_preyLow(i) = 0
                    Next
                    scl_preyLow = 0
                Else

                    For i = 0 To PreyLowAbundance.Length - 1
                        rel_preyLow(i) = (100 / CSng(FrmOptions.txt_preylow_sum.Text)) * PreyLowAbundance(i)
                    Next
                    If FrmOptions.chk_scale.Checked = False Then
                        ' The low-prey scale box is enabled in the same way here.
                        FrmOptions.txt_scale_preylow.Enabled = True
                        scl_preyLow = (100 / CSng(FrmOptions.txt_preylow_sum.Text)) * CSng(FrmOptions.txt_scale_preylow.Text)
                    End If
                End If
            End If
        Else

            ' Scaled mode divides all three groups by the one reference sum_gr, so sizes can be
            ' compared across groups. With sum_gr 50, a predator abundance of 10 becomes 20. If
            ' sum_gr is 0, every size and scale is set to 0.
            If sum_gr = 0 Then
                For i = 0 To PredAbundance.Length - 1
                    rel_pred(i) = 0
                Next
                scl_pred = 0
                For i = 0 To PreyTopAbundance.Length - 1
                    rel_preyTop(i) = 0
                Next
                scl_preyTop = 0
                For i = 0 To PreyLowAbundance.Length - 1
                    rel_preyLow(i) = 0
                Next
                scl_preyLow = 0
            Else
                For i = 0 To PredAbundance.Length - 1
                    rel_pred(i) = (100 / sum_gr) * PredAbundance(i)
                Next
                ' The scale boxes were forced to numeric text earlier, so CSng here gets a number.
                scl_pred = (100 / sum_gr) * CSng(FrmOptions.txt_scale_pred.Text)
                For i = 0 To PreyTopAbundance.Length - 1
                    rel_preyTop(i) = (100 / sum_gr) * PreyTopAbundance(i)
                Next
                scl_preyTop = (100 / sum_gr) * CSng(FrmOptions.txt_scale_preytop.Text)
                For i = 0 To PreyLowAbundance.Length - 1
                    rel_preyLow(i) = (100 / sum_gr) * PreyLowAbundance(i)
                Next
                scl_preyLow = (100 / sum_gr) * CSng(FrmOptions.txt_scale_preylow.Text)
            End If
        End If
        ' pred_preyLow_linksumme(counter) is the row total of links_pred_preyLow: all low-prey
        ' strengths for one predator. xd restarts at 0 for each predator.
        ReDim Preserve pred_preyLow_linksumme(PredAbundance.Length - 1)
        For counter = 0 To PredAbundance.Length - 1
            xd = 0.0
            For i = 0 To PreyLowAbundance.Length - 1
                Try
                    xd = xd + links_pred_preyLow(counter, i)
                Catch ex As Exception
                    xd = 0
                End Try
            Next
            pred_preyLow_linksumme(counter) = xd
        Next

        ' preyLow_pred_linksumme holds, for each low prey, the total of its row in
        ' links_preyLow_pred.
        ReDim Preserve preyLow_pred_linksumme(PreyLowAbundance.Length - 1)
        For counter = 0 To PreyLowAbundance.Length - 1
            xd = 0.0
            For i = 0 To PredAbundance.Length - 1
                Try
                    xd = xd + links_preyLow_pred(counter, i)
                Catch ex As Exception
                    xd = 0
                End Try
            Next
            preyLow_pred_linksumme(counter) = xd
        Next

        ' pred_preyTop_linksumme gives each predator the total of its row in links_pred_preyTop.
        ' Compare linksumme_bottomup, which totals the columns.
        ReDim Preserve pred_preyTop_linksumme(PredAbundance.Length - 1)
        For counter = 0 To PredAbundance.Length - 1
            xd = 0.0
            For i = 0 To PreyTopAbundance.Length - 1
                Try
                    xd = xd + links_pred_preyTop(counter, i)
                Catch ex As Exception
                    xd = 0
                End Try
            Next
            pred_preyTop_linksumme(counter) = xd
        Next

        ' preyTop_pred_linksumme gives each top prey the total of its row in links_preyTop_pred.
        ReDim Preserve preyTop_pred_linksumme(PreyTopAbundance.Length - 1)
        For counter = 0 To PreyTopAbundance.Length - 1
            xd = 0.0
            For i = 0 To PredAbundance.Length - 1
                Try
                    xd = xd + links_preyTop_pred(counter, i)
                Catch ex As Exception
                    xd = 0
                End Try
            Next
            preyTop_pred_linksumme(counter) = xd
        Next

        ' This repaints pic_1 with the values just computed, and pic_1 then shows bmp.
        pic_1.Refresh()
        ' Refresh runs only after every array and scale above is set, so the repaint uses this
        ' load's values.
        pic_1.Image = bmp
    End Sub

End Class
