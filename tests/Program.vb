Imports foodweb_intraguild

''' <summary>
''' Starts the main window as the program does (its default instance, shown) and lets pending
''' window messages run, so the tests reach the forms as a user would.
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

    Public Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

End Module
