' Manages the 过滤规则 table from one form: it lists the rules in DGV现在网站, adds a rule or renames one
' from TB网站名称, and deletes the selected row. 修改标识 holds the mode and is shared by every handler.
' Picking a grid cell or the 修改 menu item loads that row and enters edit mode. A successful save
' returns the form to add mode and reloads the grid.
Imports System.Threading
Public Class 过虑
    ''' <summary>
    ''' A value of 0 means add mode; any other value is the id of the row being edited, and it is
    ''' used in the UPDATE where clause.
    ''' </summary>
    Private 修改标识 As Integer = 0
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Resets the form to add mode, then rebinds the grid to every rule, newest id first.
    ''' </summary>
    Public Sub 读取数据()
        TB网站名称.Text = ""
        Button1.Text = "添加"
        修改标识 = 0
        Dim dt As DataTable = dbhelper.读取数据库("select * from 过滤规则 order by id desc")
        过虑名称.DataPropertyName = "name"
        id.DataPropertyName = "id"
        DGV现在网站.DataSource = dt
    End Sub


    '添加新的过虑规则
    Public Sub 添加数据()
        If TB网站名称.Text = "" Then
            MsgBox("请添加过虑规则")
            TB网站名称.Focus()
            Exit Sub
        End If
        ' Doubling single quotes keeps the text one SQL literal, so it's becomes 'it''s'. Only an
        ' exact name match counts as a duplicate, and a duplicate skips the insert.
        Dim dt As DataTable = dbhelper.读取数据库("select * from 过滤规则 where  name='" + Replace(TB网站名称.Text, "'", "''") + "'")
        If dt.Rows.Count > 0 Then
            MsgBox("已经存在此规则")
            Exit Sub
        End If
        If dbhelper.执行数据库("insert into 过滤规则(name) VALUES ('" + Replace(TB网站名称.Text, "'", "''") + "')") Then
            TB网站名称.Text = ""
            Threading.Thread.Sleep(1000)
            Me.读取数据()
        Else
            MsgBox("添加规则失败")
        End If
    End Sub
    '修改现有数据
    Public Sub 修改数据()
        If TB网站名称.Text = "" Then
            MsgBox("请添加过虑规则")
            TB网站名称.Focus()
            Exit Sub
        End If
        ' The id is joined into the SQL as a bare number. On success the form returns to add mode,
        ' the same as after an insert.
        If dbhelper.执行数据库("update 过滤规则 set name='" + Replace(TB网站名称.Text, "'", "''") + "' where id=" & 修改标识) Then
            TB网站名称.Text = ""
            Button1.Text = "添加"
            修改标识 = 0
            Threading.Thread.Sleep(1000)
            Me.读取数据()
        Else
            MsgBox("修改规则失败")
        End If
    End Sub

    Private Sub 过虑_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.读取数据()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Picks the insert or update path from 修改标识.
            If 修改标识 = 0 Then
                Me.添加数据()
            Else
                Me.修改数据()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TB网站名称_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB网站名称.KeyDown
        ' Enter always runs the add path, even while 修改标识 holds an id.
        If e.KeyCode = Keys.Enter Then
            Me.添加数据()
        End If
    End Sub


    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            If MsgBox("确认删除此规则", MsgBoxStyle.YesNo, "确认") = MsgBoxResult.Yes Then
                ' Any exception here is swallowed silently, including the case with no current
                ' row. The grid reloads only after a successful delete.
                If dbhelper.执行数据库("delete from 过滤规则 where id=" + DGV现在网站.CurrentRow.Cells("id").Value.ToString) Then
                    Me.读取数据()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub 修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改ToolStripMenuItem.Click
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells("id").Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(过虑名称.Name).Value
            Button1.Text = "修改"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 现在已经添加的过虑_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV现在网站.CellClick
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells("id").Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(过虑名称.Name).Value
            Button1.Text = "修改"
        Catch ex As Exception
        End Try
    End Sub
End Class
