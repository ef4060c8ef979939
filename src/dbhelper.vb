''' <summary>
''' The database that the three dialogs read and write: a SQLite file beside the program, made from
''' schema.sql the first time it is opened.
''' </summary>
Module dbhelper
    Private ReadOnly 数据库文件 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.db")

    Private Function 打开连接() As SqliteConnection
        Dim 新建 As Boolean = Not File.Exists(数据库文件)
        Dim conn As New SqliteConnection("Data Source=" & 数据库文件)
        conn.Open()
        If 新建 Then
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), conn)
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return conn
    End Function

    '返回查询的所有行，列名与SQL一致
    Public Function 读取数据库(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using conn As SqliteConnection = 打开连接(), adapter As New SqliteDataAdapter(sql, conn)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    '语句执行成功并改动了至少一行时返回True，否则返回False
    Public Function 执行数据库(ByVal sql As String) As Boolean
        Try
            Using conn As SqliteConnection = 打开连接(), cmd As New SqliteCommand(sql, conn)
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
