''' <summary>
''' Keeps the tb_hyw table of site names in step with a form. A grid lists each id and name, the
''' text box with Button1 adds or renames an entry, and context-menu items delete a row or start
''' editing one. 修改标识 holds the mode: 0 means the next Button1 click inserts, and any other value is
''' the id that the click updates. Selecting a row sets this mode, and 读取数据 resets it to 0 after
''' each successful reload.
''' </summary>
Public Class 自动寻址
    Dim 修改标识 As Integer = 0

    Sub 读取数据()
        TB网站名称.Text = ""
        Button1.Text = "添加"
        修改标识 = 0
        Dim dt As DataTable = dbhelper.读取数据库("select id,name from tb_hyw")
        包含名称.DataPropertyName = "name"
        id.DataPropertyName = "id"
        DGV现在网站.DataSource = dt
    End Sub

    Sub 添加数据()
        If TB网站名称.Text = "" Then
            MsgBox("网站名称不能为空。")
            TB网站名称.Focus()
        Else
            ' Single quotes are doubled, so a name such as O'Neil becomes 'O''Neil' inside the SQL
            ' literal; insert and update escape the same way.
            Dim dt As DataTable = dbhelper.读取数据库("select * from tb_hyw where name='" & Replace(TB网站名称.Text, "'", "''") & "'")
            ' The duplicate-name check runs only when adding; 修改数据 writes the new name without it.
            If dt.Rows.Count > 0 Then
                MsgBox("已有相同网站名称，不要重复添加。")
            Else
                If dbhelper.执行数据库("insert into tb_hyw (name)values('" & Replace(TB网站名称.Text, "'", "''") & "')") Then
                    TB网站名称.Text = ""
                    System.Threading.Thread.Sleep(1000)
                    读取数据()
                Else
                    MsgBox("添加失败。")
                End If
            End If
        End If
    End Sub

    Sub 修改数据()
        If TB网站名称.Text = "" Then
            MsgBox("网站名称不能为空。")
            TB网站名称.Focus()
        Else
            ' 修改标识 is appended as the numeric id, so editing id 7 gives "where id=7".
            If dbhelper.执行数据库("update tb_hyw set [name]='" & Replace(TB网站名称.Text, "'", "''") & "' where id=" & 修改标识) Then
                TB网站名称.Text = ""
                Button1.Text = "添加"
                修改标识 = 0
                System.Threading.Thread.Sleep(1000)
                读取数据()
            Else
                MsgBox("修改数据库失败.")
            End If
        End If
    End Sub

    Private Sub 自动寻址_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            读取数据()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' The mode chosen by 修改标识 decides between insert and update.
            If 修改标识 = 0 Then
                添加数据()
            Else
                修改数据()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TB网站名称_KeyDown(sender As Object, e As KeyEventArgs) Handles TB网站名称.KeyDown
        ' Enter always calls 添加数据 directly, bypassing Button1's mode check, so it inserts even
        ' while 修改标识 holds an id.
        If e.KeyCode = Keys.Enter Then
            添加数据()
        End If
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            If MsgBox("确定要删除吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                ' The id comes from the grid's current row; any exception, including one from a
                ' missing current row, is swallowed without a message.
                If dbhelper.执行数据库("delete from tb_hyw where id=" & DGV现在网站.CurrentRow.Cells(id.Name).Value.ToString) Then
                    读取数据()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 修改ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 修改ToolStripMenuItem.Click
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells("id").Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(包含名称.Name).Value
            Button1.Text = "修改"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGV现在网站_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV现在网站.CellClick
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells("id").Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(包含名称.Name).Value
            Button1.Text = "修改"
        Catch ex As Exception

        End Try
    End Sub
End Class
