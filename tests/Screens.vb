''' <summary>
''' Opens the program's windows as a user reaches them.
''' </summary>
Public Module Screens
    ' The main window, signed in through E201 as the seeded employee.
    Public Function SignedIn() As E203
        SeedEmployee()
        Ui.Expect(Of E201)(Sub(d)
                               d.TextBox1.Text = "sato"
                               d.TextBox2.Text = "pw1"
                               Ui.Click(d.Button1)
                           End Sub)
        Dim main As New E203
        main.Show()
        Return main
    End Function

    ' The proposal wizard as E204 opens it: 0 new, 1 continue, 2 redo.
    Public Sub Wizard(ByVal openCase As Integer, ByVal proposalPk As String, ByVal handle As Action(Of E206))
        E204.projectData.clientName = "青葉工業"
        E204.projectData.clientType = "製造業"
        E204.projectData.projectName = "生産管理刷新"
        E204.projectData.projectPk = "1"
        Ui.Expect(Of E206)(handle)
        Dim wizard As New E206 With {.openCase = openCase, .proposalPk = proposalPk}
        wizard.ShowDialog()
    End Sub
End Module
