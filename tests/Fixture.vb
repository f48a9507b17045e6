Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database from the shipped schema.sql for every test, the program's shared state reset,
''' and direct SQL to seed and check rows without going through the program.
''' </summary>
Public Module Fixture
    ''' <summary>
    ''' Path of the current test's database, set by Reset and opened again by each Query call.
    ''' </summary>
    Public DbPath As String

    Public Sub Reset()
        ' Each call makes a new GUID name, so no test sees another's rows; the old files are left
        ' in the temp folder.
        DbPath = Path.Combine(Path.GetTempPath(), "eteian-test-" & Guid.NewGuid().ToString("N") & ".db")
        Using con As New SqliteConnection("Data Source=" & DbPath & ";Version=3")
            con.Open()
            ' The whole schema.sql, read from the folder of the running program, goes through a
            ' single ExecuteNonQuery.
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' Points the program's AccessDB at the same file through its usual connection string.
        StaticProperties.connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DbPath
        ' The screens' shared fields outlive a test in the same process, so they are put back to
        ' empty values here.
        E203.employeeId = ""
        E203.clientId = ""
        E203.productId = ""
        E203.employee = New EmployeeData
        E204.projectData = New ProjectData
    End Sub

    ''' <summary>
    ''' Values bind by position to the ? markers, and each call opens and closes its own connection.
    ''' </summary>
    Public Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Using con As New SqliteConnection("Data Source=" & DbPath & ";Version=3")
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter() With {.Value = v})
                Next
                Dim table As New DataTable
                Using reader = cmd.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table
            End Using
        End Using
    End Function

    Public Function Scalar(ByVal sql As String, ParamArray values() As Object) As Object
        Dim t As DataTable = Query(sql, values)
        ' Returns the first column of the first row, or Nothing when the query gives no rows.
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Public Sub Exec(ByVal sql As String, ParamArray values() As Object)
        Query(sql, values)
    End Sub

    ' One signed-up employee, as E102 stores it.
    Public Sub SeedEmployee()
        Exec("INSERT INTO employee (ID, 氏名, 会社名, 支店名, パスワード, 郵便番号, 住所, TEL, FAX, 携帯番号, Email, 秘密の質問（質問）, 秘密の質問（回答）) " &
             "VALUES ('sato', '佐藤一郎', '東和商事', '東京支店', 'pw1', '100-0001', '東京都千代田区1-1', '03-1111-2222', '03-1111-3333', '090-1111-2222', 'sato@example.jp', 2, 'ポチ')")
    End Sub

    Public Sub Check(ByVal condition As Boolean, ByVal message As String)
        If Not condition Then Throw New Exception("check failed: " & message)
    End Sub

    Public Sub Same(ByVal expected As Object, ByVal actual As Object, ByVal what As String)
        ' Both sides are compared as text, and Nothing and DBNull both count as Nothing. So
        ' Same(3, row("進捗度")) passes whether the column gives 3 as a number or as "3".
        If Not Object.Equals(If(expected Is Nothing, Nothing, expected.ToString()), If(actual Is Nothing OrElse IsDBNull(actual), Nothing, actual.ToString())) Then
            Throw New Exception(what & ": expected <" & Convert.ToString(expected) & "> but was <" & Convert.ToString(actual) & ">")
        End If
    End Sub
End Module
