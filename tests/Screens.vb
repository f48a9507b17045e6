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
End Module
