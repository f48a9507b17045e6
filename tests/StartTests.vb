''' <summary>
''' Jobs 1 to 4: the start through My.MyApplication, the first run, the sign-in and leaving.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The program's real startup runs through My.MyApplication. Run blocks until the application
    ''' ends, so every window it opens is queued in advance.
    ''' </summary>
    Public Shared Sub StartShowsTheSplashThenTheMainWindow()
        SeedEmployee()
        Dim splashShown As Boolean = False
        Ui.Expect(Of E201)(Sub(d)
                               ' The splash is looked up while the sign-in window is being
                               ' answered. It must be open then, with PictureBox1 pointing at
                               ' StaticProperties.splashImgPath.
                               Dim splash As E100 = Application.OpenForms.OfType(Of E100)().FirstOrDefault()
                               splashShown = splash IsNot Nothing AndAlso splash.PictureBox1.ImageLocation = StaticProperties.splashImgPath
                               d.TextBox1.Text = "sato"
                               d.TextBox2.Text = "pw1"
                               Ui.Click(d.Button1)
                           End Sub)
        ' Closing the main window and answering Yes to "終了します" is what lets Run return.
        Ui.Expect(Of E203)(Sub(main) main.Close())
        Ui.Answer(DialogResult.Yes, "終了します")
        Call New WindowsApplication1.My.MyApplication().Run(New String() {})
        Check(splashShown, "the splash with its image is up while the program starts")
        ' E203.employeeId is shared state. "1" is the pk of the employee SeedEmployee inserts on
        ' the fresh database.
        Same("1", E203.employeeId, "signed in as the registered employee")
    End Sub

    ''' <summary>
    ''' A first run with no employee goes through E103, then E101, then E102.
    ''' </summary>
    Public Shared Sub FirstRunAgreesAndRegistersTheFirstEmployee()
        Ui.Expect(Of E103)(Sub(d) Ui.Click(d.Button1))
        Ui.Expect(Of E101)(Sub(d) Ui.Click(d.Button1))
        Ui.Expect(Of E102)(Sub(d)
                               d.TextBox1.Text = "suzuki"
                               d.TextBox3.Text = "東和商事"
                               d.TextBox5.Text = "secret"
                               d.ComboBox1.SelectedIndex = 3
                               d.TextBox12.Text = "桜小学校"
                               ' The first press of Button1 is missing the name. The message it
                               ' raises is answered by the Answer queued after the three Expect
                               ' calls, because it appears only after E102 is handled.
                               Ui.Click(d.Button1)
                               Check(d.Visible, "a failed check keeps E102 open")
                               d.TextBox2.Text = "鈴木花子"
                               d.TextBox11.Text = "suzuki@example.jp"
                               Ui.Click(d.Button1)
                           End Sub)
        Ui.Answer(DialogResult.OK, "「氏名」を入力してください。")
        ' Showing E203 is what sets off the queued windows. The assertions below run once the flow
        ' has finished.
        Dim main As New E203
        main.Show()
        Check(main.Visible, "the main window stays open")
        Same("suzuki", main.TextBox8.Text, "profile ID")
        Same("鈴木花子", main.TextBox9.Text, "profile name")
        Same("suzuki@example.jp", main.TextBox25.Text, "profile email")
        ' The secret question picked as index 3 in E102 shows as index 3 in main's profile.
        Same(3, main.ComboBox5.SelectedIndex, "secret question")
        ' Only a row with this ID and password and a 作成日 set can match, and its pk must be the one
        ' now signed in.
        Same(E203.employeeId, Scalar("SELECT pk FROM employee WHERE ID = 'suzuki' AND パスワード = 'secret' AND 作成日 IS NOT NULL"), "the registered row is the signed-in employee")
        Same("東和商事", E203.employee.companyName, "shared employee data")
    End Sub

    ''' <summary>
    ''' Three first runs are declined, each at a different step. Each leaves the main window closed
    ''' or disposed, and none of them writes an employee.
    ''' </summary>
    Public Shared Sub NotAgreeingOrCancellingEndsTheFirstRun()
        Ui.Expect(Of E103)(Sub(d) Ui.Click(d.Button1))
        Ui.Expect(Of E101)(Sub(d) Ui.Click(d.Button2))
        Dim first As New E203
        first.Show()
        Check(first.IsDisposed OrElse Not first.Visible, "not agreeing closes the main window")

        Ui.Expect(Of E103)(Sub(d) Ui.Click(d.Button2))
        Dim second As New E203
        second.Show()
        Check(second.IsDisposed OrElse Not second.Visible, "cancelling the notice closes the main window")

        Ui.Expect(Of E103)(Sub(d) Ui.Click(d.Button1))
        Ui.Expect(Of E101)(Sub(d) Ui.Click(d.Button1))
        Ui.Expect(Of E102)(Sub(d) Ui.Click(d.Button2))
        Dim third As New E203
        third.Show()
        Check(third.IsDisposed OrElse Not third.Visible, "cancelling the registration closes the main window")
        Same(0, Scalar("SELECT COUNT(*) FROM employee"), "nobody registered")
    End Sub

    Public Shared Sub SignInRefusesAWrongPasswordThenAcceptsTheRightOne()
        SeedEmployee()
        Ui.Expect(Of E201)(Sub(d)
                               d.TextBox1.Text = "sato"
                               d.TextBox2.Text = "wrong"
                               Ui.Click(d.Button1)
                               ' The refused pair keeps E201 open and leaves employeeId empty. The
                               ' later "パスワードが違います" answer covers the message box this attempt
                               ' raises.
                               Check(d.Visible AndAlso E203.employeeId = "", "a wrong pair is refused")
                               d.TextBox2.Text = "pw1"
                               Ui.Click(d.Button1)
                           End Sub)
        Ui.Answer(DialogResult.OK, "パスワードが違います")
        Dim main As New E203
        main.Show()
        Check(main.Visible, "the main window opens")
        Same("1", E203.employeeId, "signed-in employee")
        Same("佐藤一郎", E203.employee.name, "employee name")
        Same("090-1111-2222", E203.employee.cellPhone, "employee mobile")
    End Sub

    ''' <summary>
    ''' Button2 on E201 ends the program, so main never stays visible.
    ''' </summary>
    Public Shared Sub CancellingTheSignInEndsTheProgram()
        SeedEmployee()
        Ui.Expect(Of E201)(Sub(d) Ui.Click(d.Button2))
        Dim main As New E203
        main.Show()
        Check(main.IsDisposed OrElse Not main.Visible, "cancelling the sign-in closes the main window")
    End Sub

    ''' <summary>
    ''' Answering No to "終了します" cancels the close and keeps the window. Yes lets it close.
    ''' </summary>
    Public Shared Sub LeavingAsksForConfirmationAndNoKeepsTheWindow()
        Dim main As E203 = Screens.SignedIn()
        Ui.Answer(DialogResult.No, "終了します")
        main.Close()
        Check(main.Visible, "No keeps the main window open")
        Ui.Answer(DialogResult.Yes, "終了します")
        main.Close()
        Check(main.IsDisposed OrElse Not main.Visible, "Yes closes it")
    End Sub
End Class
