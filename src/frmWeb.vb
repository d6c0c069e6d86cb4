Partial Class frmWeb
    Inherits System.Windows.Forms.Form

    Friend WithEvents men_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_license As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_load As System.Windows.Forms.Button
    Friend WithEvents chk_enlarge As System.Windows.Forms.CheckBox
    Friend WithEvents scr_pred As System.Windows.Forms.HScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_scrl As System.Windows.Forms.TextBox
    Friend WithEvents txt_file As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents men_options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_legend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents men_ExportData As System.Windows.Forms.ToolStripMenuItem

    Public changed As Boolean
    Public interactionOpened As Boolean

    ' Abundances per level and their totals, as cmd_load_Click reads them from FrmSpecies.ds.
    Public PredAbundance(), PreyTopAbundance(), PreyLowAbundance() As Double
    Public preds, preysTop, preysLow As Double
    ' Link strengths, indexed (source, target), and their row and column sums.
    Public links_pred_preyTop(,), links_preyTop_pred(,), links_pred_preyLow(,), links_preyLow_pred(,) As Double
    Public linksumme_bottomup(), linksumme_topdown(), linksumme_preyLow(), linksumme_PreyUp() As Double
    Public summe_allerlinks_TopUp, summe_allerlinks_TopDown, summe_allerlinks_LowDown, summe_allerlinks_LowUp As Double
    Public pred_preyLow_linksumme(), preyLow_pred_linksumme(), pred_preyTop_linksumme(), preyTop_pred_linksumme() As Double
    Public summe, xd, sum_gr, z As Double
    ' Shares of each level in percent, and the scale bars in the same units.
    Public rel_pred(), rel_preyTop(), rel_preyLow() As Double
    Public scl_pred, scl_preyTop, scl_preyLow As Single

    ' Brushes and pens per species: colR, colBlow and colBtop hold the chosen pattern of each.
    Public colR(), colBlow(), colBtop() As Brush
    Public colR_n(), colBlow_n(), colBtop_n() As SolidBrush
    Public colR_h(), colR_v(), colR_c(), colR_l(), colR_r(), colR_d(), colR_o() As Drawing2D.HatchBrush
    Public colBlow_h(), colBlow_v(), colBlow_c(), colBlow_l(), colBlow_r(), colBlow_d(), colBlow_o() As Drawing2D.HatchBrush
    Public colBtop_h(), colBtop_v(), colBtop_c(), colBtop_l(), colBtop_r(), colBtop_d(), colBtop_o() As Drawing2D.HatchBrush
    Public colpR(), colpBlow(), colpBtop() As Pen
    Public scaleHachures As Brush

    ' Drawing state of pic_1_Paint. x is Single like the link widths added to it, so the link
    ' lines call the Single overload of DrawLine.
    Public g As Graphics
    Private painting As Boolean
    Public x As Single
    Public y As Integer
    Public pred_ziel(), preyTop_ziel(), preyLow_ziel() As Integer

    Private Sub FrmWeb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' VirtualScreen spans all monitors, so the combined desktop width is tested here; only
        ' below 1300 does the form take that full width.
        If SystemInformation.VirtualScreen.Width < 1300 Then
            Me.Width = SystemInformation.VirtualScreen.Width
        End If

        If SystemInformation.VirtualScreen.Height < 1030 Then
            ' For example, a 900-pixel-high virtual screen gives a form height of 863.
            Me.Height = SystemInformation.VirtualScreen.Height - 37
        End If

        ' Showing then hiding runs the options form's load code now without leaving it on screen.
        FrmOptions.Show()  'load options form
        FrmOptions.Hide()
        ' Fills the level arrays that pic_1_Paint reads, so the first paint finds them.
        cmd_load_Click(sender, e)
        changed = False
    End Sub

End Class
