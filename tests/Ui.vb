Imports System.Reflection

''' <summary>
''' Answers the windows a handler opens, in the order the test expects them, from a WinForms timer
''' that ticks inside their modal loops. A modal window nobody expected is cancelled and fails the
''' test, so a test never hangs on one.
''' </summary>
Public Module Ui
    Private ReadOnly expected As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly problems As New List(Of String)
    Private WithEvents timer As Timer

    ' Handle the next window of type T that becomes visible.
    Public Sub Expect(Of T As Form)(ByVal handle As Action(Of T))
        expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) handle(DirectCast(f, T))))
        Start()
    End Sub

    ' Answer the next message box, checking its text where one is given.
    Public Sub Answer(ByVal result As DialogResult, Optional ByVal textContains As String = Nothing)
        expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) IsMessageBox(f),
            Sub(f)
                Dim text As String = MessageText(f)
                If textContains IsNot Nothing AndAlso Not text.Contains(textContains) Then problems.Add("message <" & text & "> lacks <" & textContains & ">")
                f.DialogResult = result
            End Sub))
        Start()
    End Sub

    ' Answer the next file dialog as a user does: type the full path and press its open or save button.
    Public Sub ChooseFile(ByVal fullPath As String)
        expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name = "DialogForm",
            Sub(f)
                Dim dialog As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Dim fields As Type = GetType(FileDialog)
                DirectCast(fields.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), ComboBox).Text = fullPath
                DirectCast(fields.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick()
            End Sub))
        Start()
    End Sub

    Private Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    Private Sub Start()
        If timer Is Nothing Then
            timer = New Timer() With {.Interval = 30}
        End If
        timer.Start()
    End Sub

    ' A window is answered once it has been shown, so that its Load (which may open dialogs of its own) is over.
    Private Function Shown(ByVal f As Form) As Boolean
        Return CBool(GetType(Form).GetField("shown_raised", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If seen.Contains(f) OrElse Not f.Visible OrElse Not Shown(f) Then Continue For
            If expected.Count > 0 AndAlso expected.Peek().Key.Invoke(f) Then
                seen.Add(f)
                ' Run outside the tick, so that a window the handler opens gets its own ticks.
                Dim handle As Action(Of Form) = expected.Dequeue().Value
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 handle(f)
                                             Catch ex As Exception
                                                 problems.Add(f.GetType().Name & ": " & ex.Message)
                                                 Console.WriteLine(problems.Last())
                                                 f.Dispose()
                                             End Try
                                         End Sub))
            ElseIf f.Modal OrElse IsMessageBox(f) Then
                seen.Add(f)
                problems.Add("unexpected window " & f.GetType().Name & " <" & If(IsMessageBox(f), MessageText(f), f.Text) & ">")
                Console.WriteLine(problems.Last())
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ' Raise a control's event as a user's action does, through the control's own On... method.
    Public Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {If(args, EventArgs.Empty).GetType()}, Nothing).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick")
    End Sub

    Public Sub SelectRow(ByVal grid As DataGridView, ByVal index As Integer)
        grid.ClearSelection()
        grid.Rows(index).Selected = True
    End Sub

    ' Choose a grid row as a click on it does.
    Public Sub ChooseRow(ByVal grid As DataGridView, ByVal index As Integer)
        SelectRow(grid, index)
        Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(0, index))
    End Sub

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ' Fails the test if an expected window never came or an unexpected one did.
    Public Sub Finish()
        If expected.Count > 0 Then problems.Add(expected.Count & " expected window(s) never opened")
        If problems.Count > 0 Then
            Dim text As String = String.Join("; ", problems)
            problems.Clear()
            Throw New Exception(text)
        End If
    End Sub

    Public Sub CloseAll()
        expected.Clear()
        problems.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        seen.Clear()
    End Sub
End Module
