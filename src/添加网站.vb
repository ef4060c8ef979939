' A Windows Forms dialog that maintains sites in the webwy_web table (name, url) and two lists of
' names per site, held in webwy_srl and webwy_srlcon and linked to the site through their cid
' column. Selecting a site row, by cell click or context menu, loads it into the text boxes,
' switches Button1 to update mode and reloads both child grids for that site. Form fields carry
' the state between handlers: 修改标识, 过虑标识 and 包含标识 each hold the id of the row being edited, with 0
' meaning add. 选中网站标识 and 选中网站名称 supply the cid and wname for child inserts, so a site must be
' selected before any child row can be added.
Imports System.Windows.Forms

Public Class 添加网站
    ''' <summary>
    ''' Id of the site row being edited, read by Button1_Click to choose update over insert; 读取数据
    ''' and a successful update reset it to 0.
    ''' </summary>
    Dim 修改标识 As Integer = 0
    ''' <summary>
    ''' Id of the webwy_srl row being edited in TB过虑名称; row selection and a confirmed edit reset it
    ''' to 0.
    ''' </summary>
    Dim 过虑标识 As Integer = 0
    ''' <summary>
    ''' Id of the selected site, used as the cid filter and insert value for both child tables;
    ''' while it is 0 the add branches refuse to insert.
    ''' </summary>
    Dim 选中网站标识 As Integer = 0
    Dim 包含标识 As Integer = 0
    ''' <summary>
    ''' Copied into the wname column of new child rows.
    ''' </summary>
    Dim 选中网站名称 As String = ""
#Region "   数据读取"
    '数据读取
    Public Sub 读取数据()

        TB网站名称.Text = ""
        TB网站地址.Text = "http://"
        Me.Button1.Text = "添加"
        修改标识 = 0
        ' Binding each grid column to a table column by DataPropertyName lets the handlers below
        ' read cells through the column names id, 网站名称 and 网站地址.
        Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_web")
        网站名称.DataPropertyName = "name"
        网站地址.DataPropertyName = "url"
        id.DataPropertyName = "id"
        DGV现在网站.DataSource = dt
    End Sub

    Public Sub 读取过虑数据(ByVal cid As Integer)
        ' cid is an Integer, so it is concatenated as a bare numeric literal.
        Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srl where cid=" & cid)
        dgv过虑名称.DataPropertyName = "name"
        dgv过虑所属网站.DataPropertyName = "wname"
        dgv过虑id.DataPropertyName = "id"
        dgv过虑cid.DataPropertyName = "cid"
        Me.DataGridView1过虑.DataSource = dt
    End Sub

    Public Sub 读取包含数据(ByVal cid As Integer)
        Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srlcon where cid=" & cid)
        dgv包含名称.DataPropertyName = "name"
        dgv包含所属网站.DataPropertyName = "wname"
        dgv包含id.DataPropertyName = "id"
        dgv包含cid.DataPropertyName = "cid"
        Me.DataGridView1包含.DataSource = dt
    End Sub

#End Region

#Region "   数据添加"
    '数据添加
    Public Sub 添加数据()
        If TB网站名称.Text = "" Then
            MsgBox("请输入网站名称", MsgBoxStyle.OkOnly)
            TB网站名称.Focus()
            Exit Sub
        End If
        If TB网站地址.Text = "" Or TB网站地址.Text = "http://" Then
            MsgBox("请输入网站地址", MsgBoxStyle.OkOnly)
            TB网站地址.Focus()
            Exit Sub
        End If
        ' A site counts as a duplicate only if both url and name match, so the same url under a
        ' new name is accepted. Doubling single quotes keeps the text inside the SQL literal, e.g.
        ' O'Brien becomes O''Brien.
        Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_web where url='" & TB网站地址.Text.Replace("'", "''") & "' and name='" & TB网站名称.Text.Replace("'", "''") & "'")
        If dt.Rows.Count > 0 Then
            MsgBox("已经有相同的网站添加过", MsgBoxStyle.OkOnly)
        Else
            ' On success the inputs go back to their initial values and the grid is reloaded; on
            ' failure the typed values stay for another try.
            If dbhelper.执行数据库("insert into webwy_web(name,url) values('" & TB网站名称.Text.Replace("'", "''") & "','" & TB网站地址.Text.Replace("'", "''") & "')") = True Then
                TB网站名称.Text = ""
                TB网站地址.Text = "http://"
                Threading.Thread.Sleep(1000)
                读取数据()

            Else
                MsgBox("添加错误，请重新添加", MsgBoxStyle.OkOnly)
            End If

        End If

    End Sub

#End Region

#Region "   数据修改"
    '数据修改
    Public Sub 修改数据()
        If TB网站名称.Text = "" Then
            MsgBox("请输入网站名称", MsgBoxStyle.OkOnly)
            TB网站名称.Focus()
            Exit Sub
        End If
        If TB网站地址.Text = "" Or TB网站地址.Text = "http://" Then
            MsgBox("请输入网站地址", MsgBoxStyle.OkOnly)
            TB网站地址.Focus()
            Exit Sub
        End If

        ' The row to update is the one whose id was stored in 修改标识 when it was selected; success
        ' returns the form to add mode.
        If dbhelper.执行数据库("update webwy_web set name='" & TB网站名称.Text.Replace("'", "''") & "',url='" & TB网站地址.Text.Replace("'", "''") & "' where id=" & 修改标识) = True Then
            TB网站名称.Text = ""
            TB网站地址.Text = "http://"
            Me.Button1.Text = "添加"
            修改标识 = 0
            Threading.Thread.Sleep(1000)
            读取数据()

        Else
            MsgBox("修改失败，请重新修改", MsgBoxStyle.OkOnly)
        End If

    End Sub

#End Region

    Private Sub 添加网站_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            读取数据()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions from the add and update paths are shown as a message box here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '检查是添加还是修改
            If 修改标识 = 0 Then
                添加数据()
            Else
                修改数据()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub TB网站地址_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB网站地址.KeyDown
        ' Enter calls 添加数据 directly rather than going through the 修改标识 check in Button1_Click, and
        ' exceptions are not caught in this handler.
        If e.KeyCode = Keys.Enter Then
            添加数据()
        End If
    End Sub

    Private Sub TB网站名称_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB网站名称.KeyDown
        If e.KeyCode = Keys.Enter Then
            添加数据()
        End If
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            '删除记录
            If MsgBox("是否真的要删除此记录？", MsgBoxStyle.YesNo, "问题") = MsgBoxResult.Yes Then
                ' The id comes from the grid's current row; if there is no row, the exception is
                ' swallowed silently. A successful delete reloads the grid, which also resets
                ' 修改标识.
                If dbhelper.执行数据库("delete from webwy_web where id=" & DGV现在网站.CurrentRow.Cells(id.Name).Value.ToString) = True Then
                    读取数据()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "   网站数据选择修改"
    '网站数据选择修改
    Private Sub 修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改ToolStripMenuItem.Click
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells(id.Name).Value
            TB网站地址.Text = DGV现在网站.CurrentRow.Cells(网站地址.Name).Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(网站名称.Name).Value
            Me.Button1.Text = "修改"
            选中网站名称 = DGV现在网站.CurrentRow.Cells(网站名称.Name).Value
            选中网站标识 = 修改标识
            读取过虑数据(选中网站标识)
            读取包含数据(选中网站标识)
            过虑标识 = 0
            包含标识 = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection logic as the 修改 menu item, but it also empties both child text boxes so no
    ''' text from the previous site carries over.
    ''' </summary>
    Private Sub DGV现在网站_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV现在网站.CellClick
        Try
            修改标识 = DGV现在网站.CurrentRow.Cells(id.Name).Value
            TB网站地址.Text = DGV现在网站.CurrentRow.Cells(网站地址.Name).Value
            TB网站名称.Text = DGV现在网站.CurrentRow.Cells(网站名称.Name).Value
            Me.Button1.Text = "修改"
            选中网站名称 = DGV现在网站.CurrentRow.Cells(网站名称.Name).Value
            选中网站标识 = 修改标识
            读取过虑数据(选中网站标识)
            读取包含数据(选中网站标识)
            TB过虑名称.Text = ""
            TB包含.Text = ""
            过虑标识 = 0
            包含标识 = 0
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Two modes: a non-zero 过虑标识 updates that row's name, otherwise a new row is inserted under
    ''' the selected site. Both first reject a name already present for the same cid.
    ''' </summary>
    Private Sub BT过虑确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT过虑确定.Click
        '修改标识大于0则设置为修改，否则为增加
        If 过虑标识 > 0 Then
            '检查数据
            If TB过虑名称.Text <> "" Then
                Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srl where name='" & TB过虑名称.Text.Replace("'", "''") & "' and cid=" & 选中网站标识)
                If dt.Rows.Count > 0 Then
                    MsgBox("已经有同样的过虑名称", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If

                '修改
                If dbhelper.执行数据库("update webwy_srl set name='" & TB过虑名称.Text.Replace("'", "''") & "' where id=" & 过虑标识) = True Then
                    Threading.Thread.Sleep(1000)
                    读取过虑数据(选中网站标识)
                End If
                ' The box is cleared and add mode restored whether or not the update returned
                ' True.
                TB过虑名称.Text = ""
                过虑标识 = 0
            Else
                MsgBox("请输入过虑名称：", MsgBoxStyle.OkOnly)
            End If
        Else
            '检查数据
            If TB过虑名称.Text <> "" And 选中网站标识 > 0 Then
                Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srl where name='" & TB过虑名称.Text.Replace("'", "''") & "' and cid=" & 选中网站标识)
                If dt.Rows.Count > 0 Then
                    MsgBox("已经有同样的过虑名称", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If

                ' wname and cid come from the selected site, not from the grid; the text box keeps
                ' its value after the insert.
                If dbhelper.执行数据库("insert into webwy_srl(name,wname,cid) values('" & TB过虑名称.Text.Replace("'", "''") & "','" & 选中网站名称.Replace("'", "''") & "'," & 选中网站标识 & ")") = True Then
                    Threading.Thread.Sleep(1000)
                    读取过虑数据(选中网站标识)
                End If
            Else
                MsgBox("请先选择要添加过虑的网站", MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub

    Private Sub 修改ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            过虑标识 = DataGridView1过虑.CurrentRow.Cells(dgv过虑id.Name).Value
            TB过虑名称.Text = DataGridView1过虑.CurrentRow.Cells(dgv过虑名称.Name).Value
            BT过虑确定.Text = "修改"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Try
            If MsgBox("是否真的要删除此记录？", MsgBoxStyle.YesNo, "问题") = MsgBoxResult.Yes Then
                ' After deletion the grid is reloaded for the still-selected site; a missing
                ' current row is swallowed by the empty Catch.
                If dbhelper.执行数据库("delete from webwy_srl where id=" & DataGridView1过虑.CurrentRow.Cells(dgv过虑id.Name).Value) = True Then
                    Threading.Thread.Sleep(1000)
                    读取过虑数据(选中网站标识)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TB过虑名称_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB过虑名称.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The click handler ignores sender and e, so passing Nothing is enough to reuse it for
            ' Enter.
            BT过虑确定_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BT过虑确定_Click against webwy_srlcon, driven by 包含标识: non-zero updates that row, zero
    ''' inserts under the selected site after the same per-cid duplicate check.
    ''' </summary>
    Private Sub BT包含_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT包含.Click
        '修改标识大于0则设置为修改，否则为增加
        If 包含标识 > 0 Then
            '检查数据
            If TB包含.Text <> "" Then
                Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srlcon where name='" & TB包含.Text.Replace("'", "''") & "' and cid=" & 选中网站标识)
                If dt.Rows.Count > 0 Then
                    MsgBox("已经有同样的包含名称", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If

                '修改
                If dbhelper.执行数据库("update webwy_srlcon set name='" & TB包含.Text.Replace("'", "''") & "' where id=" & 包含标识) = True Then
                    Threading.Thread.Sleep(1000)
                    读取包含数据(选中网站标识)
                End If
                ' Cleared and returned to add mode regardless of the update result.
                TB包含.Text = ""
                包含标识 = 0
            Else
                MsgBox("请输入包含名称：", MsgBoxStyle.OkOnly)
            End If
        Else
            '检查数据
            If TB包含.Text <> "" And 选中网站标识 > 0 Then
                Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_srlcon where name='" & TB包含.Text.Replace("'", "''") & "' and cid=" & 选中网站标识)
                If dt.Rows.Count > 0 Then
                    MsgBox("已经有同样的包含名称", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If

                ' The new row's wname and cid come from the site selected in DGV现在网站.
                If dbhelper.执行数据库("insert into webwy_srlcon(name,wname,cid) values('" & TB包含.Text.Replace("'", "''") & "','" & 选中网站名称.Replace("'", "''") & "'," & 选中网站标识 & ")") = True Then
                    Threading.Thread.Sleep(1000)
                    读取包含数据(选中网站标识)
                End If
            Else
                MsgBox("请先选择要添加包含的网站", MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub

    Private Sub TB包含_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB包含.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the click handler; its arguments are not read.
            BT包含_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub 修改ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Try
            包含标识 = DataGridView1包含.CurrentRow.Cells(dgv包含id.Name).Value
            TB包含.Text = DataGridView1包含.CurrentRow.Cells(dgv包含名称.Name).Value
            BT包含.Text = "修改"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 删除ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Try
            If MsgBox("是否真的要删除此记录？", MsgBoxStyle.YesNo, "问题") = MsgBoxResult.Yes Then
                ' Deletes by the current row's id and reloads only the 包含 grid for the selected
                ' site.
                If dbhelper.执行数据库("delete from webwy_srlcon where id=" & DataGridView1包含.CurrentRow.Cells(dgv包含id.Name).Value) = True Then
                    Threading.Thread.Sleep(1000)
                    读取包含数据(选中网站标识)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
