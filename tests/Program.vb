Imports System.Linq
Imports foodweb_intraguild

''' <summary>
''' Starts the main window as the program does (its default instance, shown), lets pending window
''' messages run, answers the modal dialogs a job opens, and builds the three-level web that most
''' jobs start from, through the species and interactions windows as a user fills them.
''' </summary>
Public Module Program

    Public ReadOnly Property Web As frmWeb
        Get
            Dim w As frmWeb = foodweb_intraguild.My.Forms.frmWeb
            If Not w.Visible Then w.Show()
            Pump()
            Return w
        End Get
    End Property

    Public ReadOnly Property Species As FrmSpecies
        Get
            Return foodweb_intraguild.My.Forms.FrmSpecies
        End Get
    End Property

    Public ReadOnly Property Interactions As FrmInteractions
        Get
            Return foodweb_intraguild.My.Forms.FrmInteractions
        End Get
    End Property

    Public ReadOnly Property Options As FrmOptions
        Get
            Return foodweb_intraguild.My.Forms.FrmOptions
        End Get
    End Property

    Public Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs a job opens, in turn: a message box or colour dialog by the button
    ''' with the given text, a file dialog by typing the given path (one with a "/") and pressing its
    ''' Open or Save button. The texts of all dialogs met are collected in Seen. A dialog that no
    ''' step is left for is closed after two seconds by its Cancel or OK button, so no test leaves
    ''' one waiting.
    ''' </summary>
    Public Seen As New List(Of String)
    Private ReadOnly steps As New Queue(Of String)
    Private WithEvents watch As New Timer With {.Interval = 150, .Enabled = True}
    Private waiting As Form
    Private waitingSince As Date

    Public Sub Answer(ByVal ParamArray replies() As String)
        steps.Clear()
        For Each reply In replies
            steps.Enqueue(reply)
        Next
    End Sub

    Private Sub watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watch.Tick
        Dim dlg As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
        If dlg Is Nothing Then Return
        If dlg IsNot waiting Then
            waiting = dlg
            waitingSince = Now
            ' A message box keeps its text in a field of its own, not in a label.
            Dim texts = dlg.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(dlg)))
            Seen.Add(String.Join(" ", texts.Concat(AllControls(dlg).OfType(Of Label).Select(Function(l) l.Text))) & " " & dlg.Text)
        End If
        Dim reply As String
        If steps.Count > 0 Then
            reply = steps.Dequeue()
        ElseIf (Now - waitingSince).TotalSeconds > 2 Then
            Console.WriteLine("unanswered dialog: " & Seen.Last())
            reply = "Cancel"
        Else
            Return
        End If
        waiting = Nothing
        Dim buttons = AllControls(dlg).OfType(Of Button)()
        If reply.Contains("/") AndAlso buttons.Any(Function(b) b.Text = "Open" Or b.Text = "Save") Then
            ' "path|n" also picks the n-th file type of the dialog's filter.
            Dim parts = reply.Split("|"c)
            Dim boxes = AllControls(dlg).OfType(Of ComboBox)().Where(Function(b) b.GetType() Is GetType(ComboBox))
            If parts.Length > 1 Then boxes.First(Function(b) b.DropDownStyle = ComboBoxStyle.DropDownList).SelectedIndex = CInt(parts(1)) - 1
            boxes.First(Function(b) b.DropDownStyle <> ComboBoxStyle.DropDownList).Text = parts(0)
            buttons.First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
        Else
            Dim b = buttons.FirstOrDefault(Function(k) k.Text = reply)
            If b Is Nothing Then b = buttons.First(Function(k) k.Text = "OK" Or k.Text = "Cancel")
            b.PerformClick()
        End If
    End Sub

    Private Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ''' <summary>A new, unchanged project.</summary>
    Public Sub NewProject()
        Answer()
        Web.changed = False
        Web.men_new.PerformClick()
        Pump()
    End Sub

    Public Sub AddSpecies(ByVal add As Button, ByVal name As String, ByVal abundance As String, ByVal color As Color, Optional ByVal pattern As Integer = 0)
        Species.txt_name.Text = name
        Species.txt_abundance.Text = abundance
        Species.txt_name.BackColor = color
        Species.lst_hach.SelectedIndex = pattern
        add.PerformClick()
    End Sub

    ''' <summary>
    ''' A new project with two species on each level, confirmed with OK, and a link from each mid
    ''' species to a bottom and a top species.
    ''' </summary>
    Public Sub BuildWeb()
        NewProject()
        Web.men_species.PerformClick()
        Pump()
        AddSpecies(Species.cmd_addpreytop, "hawk", "20", Color.Red)
        AddSpecies(Species.cmd_addpreytop, "owl", "30", Color.Orange, 1)
        AddSpecies(Species.cmd_addpred, "mouse", "40", Color.Green)
        AddSpecies(Species.cmd_addpred, "vole", "60", Color.Lime, 2)
        AddSpecies(Species.cmd_addpreylow, "grass", "50", Color.Blue)
        AddSpecies(Species.cmd_addpreylow, "seeds", "50", Color.Cyan, 3)
        Species.cmd_ok2.PerformClick()
        Pump()
        Web.men_interactions.PerformClick()
        Pump()
        SetStrength(True, 0, 0, "60")
        SetStrength(True, 1, 1, "40")
        SetStrength(False, 0, 1, "70")
        Interactions.cmd_ok.PerformClick()
        Pump()
    End Sub

    ''' <summary>Enters one strength in the interactions window and applies it.</summary>
    Public Sub SetStrength(ByVal lowPanel As Boolean, ByVal consumer As Integer, ByVal source As Integer, ByVal strength As String)
        If lowPanel Then Interactions.rad_lowpanel.Checked = True Else Interactions.rad_toppanel.Checked = True
        Interactions.lst_predator.SelectedIndex = consumer
        Interactions.lst_prey.SelectedIndex = source
        Interactions.txt_strength.Text = strength
        Interactions.cmd_input.PerformClick()
    End Sub

End Module
