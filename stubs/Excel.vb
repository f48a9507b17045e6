' Stand-in for Microsoft.Office.Interop.Excel, which needs Excel itself. It keeps only the members
' that E204's 報告書出力 calls and does the file work through ClosedXML.
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ' Ends Excel. The stand-in runs no process, and ClosedXML holds no file open between calls.
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal path As String) As Workbook
            Return New Workbook(New XLWorkbook(path))
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As XLWorkbook

        Friend Sub New(ByVal book As XLWorkbook)
            Me.book = book
        End Sub

        Public ReadOnly Property Worksheets(ByVal name As String) As Worksheet
            Get
                Return New Worksheet(book.Worksheet(name))
            End Get
        End Property

        Public Sub Save()
            book.Save()
        End Sub

        Public Sub Close()
            book.Dispose()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As IXLWorksheet

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.sheet = sheet
        End Sub

        Public ReadOnly Property Range(ByVal address As String) As Range
            Get
                Return New Range(sheet.Cell(address))
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly cell As IXLCell

        Friend Sub New(ByVal cell As IXLCell)
            Me.cell = cell
        End Sub

        ' As in Excel, a value that begins with an apostrophe is stored as the text after it.
        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(ByVal value As Object)
                Dim text As String = TryCast(value, String)
                If text IsNot Nothing AndAlso text.StartsWith("'") Then
                    cell.SetValue(text.Substring(1))
                    cell.DataType = XLDataType.Text
                Else
                    cell.Value = value
                End If
            End Set
        End Property
    End Class

End Namespace
