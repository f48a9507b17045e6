''' <summary>
''' Shows the E103 dialog as it loads and, unless that returns Ignore, closes itself with Retry;
''' otherwise Button1 closes it with Ignore and Button2 with Retry, while the window's own Close
''' command is swallowed so one of the buttons must decide.
''' </summary>
Public Class E101
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = &H112 Then
            '閉じるボタンが押されたとき
            If (m.WParam.ToInt64() And &HFFF0) = &HF060 Then
                Exit Sub
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub E101_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Activate()
        Dim frm = New E103
        If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.Ignore Then
            Me.DialogResult = DialogResult.Retry
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Ignore means the user agreed.
        Me.DialogResult = DialogResult.Ignore
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub
End Class
