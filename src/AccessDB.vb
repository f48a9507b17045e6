' Runs SQL against one database through a single OleDb connection, command and reader held in
' shared fields, so every caller uses the same session. Connect opens the connection from
' StaticProperties.connectionString and binds the command to it. ExecuteSql runs statements that
' return no rows, and GetDataset copies query results into a DataTable. Each call overwrites the
' same command's text, so calls must not overlap. A failure in ExecuteSql or GetDataset closes the
' shared connection, so Connect must run again before the next call.
Imports System.Data.OleDb

Public Class AccessDB


    ''' <summary>
    ''' Shared by every method; its ConnectionString is set only in Connect, and Disconnect closes
    ''' it only while it is open.
    ''' </summary>
    Private Shared myCon As OleDbConnection = New OleDbConnection
    Private Shared myCommand As OleDbCommand = New OleDbCommand
    Private Shared myReader As OleDbDataReader = Nothing


    'データベースへ接続
    Public Shared Function Connect()
        ' Any failure, including calling Connect while the connection is already open, returns
        ' False rather than throwing. With no declared return type, callers receive a boxed
        ' Boolean.
        Try
            ' データベースへ接続(MicrosoftのグローバルACEでexcel等にアクセスする場合があるので汎用がいいか？Microsoft.ACE.OLEDB.12.0)
            myCon.ConnectionString = StaticProperties.connectionString
            myCon.Open()

            'コマンドに接続を設定
            myCommand.Connection = myCon

            'コマンドはSQL文設定
            myCommand.CommandType = CommandType.Text
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    '以下DB終了処理

    Public Shared Function Disconnect()
        'リーダーが閉じてないなら閉じる
        If (Not myReader Is Nothing) Then
            If Not myReader.IsClosed Then
                Try
                    myReader.Close()
                Catch ex As Exception
                    System.Console.WriteLine("OleDbDataReader を切断に失敗しました")
                    ' Returning here skips disposing the command and closing the connection, so
                    ' both stay as they were.
                    Return False
                End Try
                System.Console.WriteLine("OleDbDataReader を閉じました")
            End If
        End If

        'コマンドがnullでないなら処理
        If (Not myCommand Is Nothing) Then
            myCommand.Dispose()
            System.Console.WriteLine("OleDbCommand をdisposeしました")
        End If


        '接続がnullでないかつ開いているなら処理
        If (Not myCon Is Nothing) AndAlso myCon.State = ConnectionState.Open Then
            Try
                myCon.Close()
            Catch ex As Exception
                Return False
            End Try
            System.Console.WriteLine("接続を閉じました")
        End If

        System.Console.WriteLine("処理を終了しました")
        Return True
    End Function

    'SQLを実行します。
    Public Shared Function ExecuteSql(ByVal strSQL As String) As Boolean
        'SQLをプリント
        System.Console.Out.WriteLine(strSQL)
        'コマンドオブジェクトにSQL文の登録
        myCommand.CommandText = strSQL

        Try
            'INSERT文等の発行
            myCommand.ExecuteNonQuery()
            System.Console.WriteLine("SQLを実行しました")
        Catch ex As Exception
            System.Console.Out.WriteLine(ex)
            ' The failure path disposes the shared command and closes the connection, so later
            ' calls find no open connection until Connect runs again.
            myCommand.Dispose()
            myCon.Close()
            System.Console.WriteLine("接続を閉じました")
            Return False
        End Try
        Return True
    End Function

    'SQLを実行します(引数あり)
    Public Shared Function ExecuteSql(ByVal strSQL As String, ByVal paramList As ArrayList) As Boolean
        'SQLをプリント
        System.Console.Out.WriteLine(strSQL)
        'コマンドオブジェクトにSQL文の登録
        myCommand.CommandText = strSQL

        Try
            'パラメータリストの取得
            Dim parmCount As Integer = 0
            ' Clearing first stops parameters from an earlier call being sent with this statement.
            myCommand.Parameters.Clear()
            For Each obj As Object In paramList
                ' OleDb binds parameters by position, not by name, so the Nth value in paramList
                ' fills the Nth ? placeholder. For example, two values become @0 and @1, bound to
                ' the first and second ?. Every value is typed VarChar, and an empty list sends no
                ' parameters.
                Dim param As New OleDbParameter("@" & parmCount, OleDbType.VarChar)
                param.Value = obj
                myCommand.Parameters.Add(param)
                parmCount = parmCount + 1
            Next
            'INSERT文等の発行
            myCommand.ExecuteNonQuery()
            System.Console.WriteLine("SQLを実行しました")
        Catch ex As Exception
            System.Console.Out.WriteLine(ex)
            myCommand.Dispose()
            myCon.Close()
            System.Console.WriteLine("接続を閉じました")
            Return False
        End Try
        Return True
    End Function

    'SQLを実行して結果を取得します(引数付き)
    Public Shared Function GetDataset(ByVal strSQL As String, ByVal paramList As ArrayList) As DataTable
        'SQLをプリント
        System.Console.Out.WriteLine(strSQL)
        Dim retTable As New DataTable
        'コマンドオブジェクトにSQL文の登録
        myCommand.CommandText = strSQL
        Try
            'パラメータリストの取得
            Dim parmCount As Integer = 0
            myCommand.Parameters.Clear()

            For Each obj As Object In paramList
                Dim param As New OleDbParameter("@" & parmCount, OleDbType.VarChar)
                param.Value = obj
                myCommand.Parameters.Add(param)
                parmCount = parmCount + 1
            Next
            'データリーダーを実行
            myReader = myCommand.ExecuteReader
            '取得したレコードを「retTable」へ格納
            retTable.Load(myReader)
            System.Console.WriteLine("データを取得しました")
        Catch ex As Exception
            'データリーダーを閉じる
            If myReader IsNot Nothing Then
                myReader.Close()
            End If
            'コマンドオブジェクトの開放
            myCommand.Dispose()
            'データベースの切断
            myCon.Close()
            System.Console.WriteLine("接続を閉じました")
            System.Console.Out.WriteLine(ex.ToString)
            ' Nothing signals failure, which callers can tell apart from an empty DataTable
            ' returned when the query matches no rows.
            Return Nothing
        End Try
        Return retTable
    End Function

    'SQLを実行して結果を取得します
    Public Shared Function GetDataset(ByVal strSQL As String) As DataTable
        ' Unlike the overload above, this one neither prints the SQL nor clears parameters, so any
        ' left on the shared command by an earlier parameterized call stay attached.
        Dim retTable As New DataTable
        'コマンドオブジェクトにSQL文の登録
        myCommand.CommandText = strSQL
        Try
            'データリーダーを実行
            myReader = myCommand.ExecuteReader
            '取得したレコードを「retTable」へ格納
            retTable.Load(myReader)
            System.Console.WriteLine("データを取得しました")
        Catch ex As Exception
            'データリーダーを閉じる
            If myReader IsNot Nothing Then
                myReader.Close()
            End If
            'コマンドオブジェクトの開放
            myCommand.Dispose()
            'データベースの切断
            myCon.Close()
            System.Console.WriteLine("接続を閉じました")
            System.Console.Out.WriteLine(ex.ToString)
            Return Nothing
        End Try
        Return retTable
    End Function

End Class
