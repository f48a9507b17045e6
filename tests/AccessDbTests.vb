''' <summary>
''' AccessDB through the OLE DB stand-in, on a database made from the shipped SQL.
''' </summary>
Public Class AccessDbTests

    ''' <summary>
    ''' Wraps the values in the ArrayList that AccessDB.ExecuteSql and GetDataset take for their ?
    ''' markers, with the first value going to the first marker.
    ''' </summary>
    Private Shared Function Args(ParamArray values() As Object) As ArrayList
        Return New ArrayList(values)
    End Function

    ''' <summary>
    ''' Two inserts, an update of the first and a delete of the second leave one row. The count is
    ''' read after Disconnect through Fixture's own SQLite connection, so it comes from the file
    ''' rather than from AccessDB.
    ''' </summary>
    Public Shared Sub ParameterisedInsertUpdateDeleteAndSelect()
        Check(AccessDB.Connect(), "connect")
        ' The single quotes in 特記事項 are part of the value, and as a parameter they must be stored
        ' as written.
        Check(AccessDB.ExecuteSql("INSERT INTO client (会社名, 業種, 特記事項, 作成日, 更新日) VALUES (?, ?, ?, now(), now())", Args("青葉工業", "製造業", "'引用符'も可")), "insert")
        Check(AccessDB.ExecuteSql("INSERT INTO client (会社名, 業種, 特記事項) VALUES (?, ?, ?)", Args("緑商会", "卸売業", "")), "second insert")
        Check(AccessDB.ExecuteSql("UPDATE client SET 業種 = ? WHERE 会社名 = ?", Args("機械製造業", "青葉工業")), "update")
        Check(AccessDB.ExecuteSql("DELETE FROM client WHERE 会社名 = ?", Args("緑商会")), "delete")
        Dim table As DataTable = AccessDB.GetDataset("SELECT 会社名, 業種, 特記事項, 作成日 FROM client WHERE 会社名 LIKE ?", Args("%青葉%"))
        AccessDB.Disconnect()

        Same(1, Scalar("SELECT COUNT(*) FROM client"), "rows left")
        Same(1, table.Rows.Count, "rows read")
        Same("機械製造業", table.Rows(0)("業種"), "updated value")
        Same("'引用符'も可", table.Rows(0)("特記事項"), "quoted text kept as a value")
        ' now() gives the local date and time as text that sorts in time order
        Dim created As String = table.Rows(0)("作成日").ToString()
        ' The text is parsed with the exact format yyyy/MM/dd HH:mm:ss, so any other layout throws
        ' and fails the test.
        Check(DateTime.Now.Subtract(DateTime.ParseExact(created, "yyyy/MM/dd HH:mm:ss", Nothing)).TotalMinutes < 1, "now() gave " & created)
    End Sub

    Public Shared Sub ConnectRefusesAMissingDatabase()
        ' This changes the connection string for this test only, because Fixture.Reset sets it
        ' again. SQLite creates a missing file on open by default, and the second check rules that
        ' out.
        StaticProperties.connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Path.GetTempPath(), "no-such-eteian.db")
        Check(Not AccessDB.Connect(), "a missing database must not open")
        Check(Not File.Exists(Path.Combine(Path.GetTempPath(), "no-such-eteian.db")), "no database file is made")
    End Sub

    Public Shared Sub ConnectFailsWhileAlreadyOpen()
        Check(AccessDB.Connect(), "first connect")
        ' Connect reports False while a connection is open, and the later tests use this to tell
        ' whether a failure closed the connection.
        Check(Not AccessDB.Connect(), "a second connect without Disconnect fails")
        AccessDB.Disconnect()
        Check(AccessDB.Connect(), "connect after disconnect")
        AccessDB.Disconnect()
    End Sub

    Public Shared Sub AFailingStatementGivesFalseOrNothingAndClosesTheConnection()
        Check(AccessDB.Connect(), "connect")
        Check(Not AccessDB.ExecuteSql("INSERT INTO nowhere (x) VALUES (?)", Args(1)), "failed statement gives False")
        ' the connection is closed, so Connect succeeds again
        Check(AccessDB.Connect(), "connect after a failed statement")
        Check(AccessDB.GetDataset("SELECT x FROM nowhere WHERE x = ?", Args(1)) Is Nothing, "failed query gives Nothing")
        Check(AccessDB.Connect(), "connect after a failed query")
        Check(AccessDB.GetDataset("SELECT x FROM nowhere") Is Nothing, "failed query without parameters gives Nothing")
        Check(AccessDB.Connect(), "connect after a failed plain query")
        ' Reset gives a fresh database, so client has no rows here.
        Same(0, AccessDB.GetDataset("SELECT pk FROM client").Rows.Count, "an empty result is an empty table, not Nothing")
        AccessDB.Disconnect()
    End Sub

    Public Shared Sub ParametersBindByPositionAsText()
        Check(AccessDB.Connect(), "connect")
        Check(AccessDB.ExecuteSql("INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk) VALUES (?, ?, ?, ?, ?, ?)", Args("1回目", "2026/12/01", Nothing, 3, True, 7)), "insert")
        ' The number 2 and the text "7" both match the row inserted above, which has 進捗度 3 and
        ' 案件pk 7.
        Dim row As DataRow = AccessDB.GetDataset("SELECT * FROM business WHERE 進捗度 >= ? AND 案件pk = ?", Args(2, "7")).Rows(0)
        AccessDB.Disconnect()
        Same("True", row("提案"), "a Boolean goes as its text")
        Same(3, row("進捗度"), "a numeric column keeps a number")
        Check(IsDBNull(row("内容")), "Nothing goes as NULL")
        Check(AccessDB.Connect(), "connect")
        ' Two ? markers get only one value. No Disconnect follows, because a failed statement
        ' leaves the connection closed, as the test above shows.
        Check(Not AccessDB.ExecuteSql("INSERT INTO client (会社名, 業種) VALUES (?, ?)", Args("青葉工業")), "a missing value fails the statement, as with Access")
        Same(0, Scalar("SELECT COUNT(*) FROM client"), "nothing inserted")
    End Sub
End Class
