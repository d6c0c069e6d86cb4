<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLegend
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLegend))
        Me.cmd_exportLegend = New System.Windows.Forms.Button()
        Me.pb_legend = New System.Windows.Forms.PictureBox()
        CType(Me.pb_legend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_exportLegend
        '
        Me.cmd_exportLegend.Location = New System.Drawing.Point(14, 15)
        Me.cmd_exportLegend.Name = "cmd_exportLegend"
        Me.cmd_exportLegend.Size = New System.Drawing.Size(75, 23)
        Me.cmd_exportLegend.TabIndex = 0
        Me.cmd_exportLegend.Text = "export"
        Me.cmd_exportLegend.UseVisualStyleBackColor = True
        '
        'pb_legend
        '
        Me.pb_legend.BackColor = System.Drawing.Color.White
        Me.pb_legend.Location = New System.Drawing.Point(12, 53)
        Me.pb_legend.Name = "pb_legend"
        Me.pb_legend.Size = New System.Drawing.Size(350, 787)
        Me.pb_legend.TabIndex = 1
        Me.pb_legend.TabStop = False
        '
        'FrmLegend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(411, 848)
        Me.Controls.Add(Me.pb_legend)
        Me.Controls.Add(Me.cmd_exportLegend)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLegend"
        Me.Text = "Legend"
        CType(Me.pb_legend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_exportLegend As System.Windows.Forms.Button
    Friend WithEvents pb_legend As System.Windows.Forms.PictureBox
End Class
