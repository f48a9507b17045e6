''' <summary>
''' The first-run notice that E101 shows before the licence agreement. 次へ returns Ignore and
''' キャンセル returns Cancel, through the buttons' DialogResult.
''' </summary>
Public Class E103
End Class
