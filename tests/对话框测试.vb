''' <summary>
''' Each dialog's jobs, run through the forms as the program opens them, against the database file
''' beside the tests. The runner must not run them in parallel: they share that file.
''' </summary>
Public Class 对话框测试
    ''' <summary>
    ''' Each test drives a dialog as a user would: it clears tables through 清空, seeds rows with
    ''' dbhelper, shows the form so its Load handler fills the grids, sets text boxes, and clicks
    ''' buttons and menu items. It then checks both the table, read back with 读取数据库, and the grid.
    ''' Order matters inside a test: selecting a row or clicking an edit item puts Button1 into
    ''' update mode, so the next click updates rather than inserts. Because 执行数据库 returns False
    ''' instead of throwing, 清空 never fails the test itself.
    ''' </summary>
    Private Shared Sub 清空(ParamArray 表() As String)
        For Each t As String In 表
            dbhelper.执行数据库("delete from " & t)
        Next
    End Sub

    ' A mouse click on a row: the grid's CellClick, which a test cannot raise otherwise.
    Private Shared Sub 点击行(ByVal grid As DataGridView, ByVal row As Integer)
        ' The handlers read CurrentRow, so the row is made current before the click; OnCellClick
        ' is protected, hence the reflection call.
        grid.CurrentCell = grid.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub 首次启动从架构建库()
        ' With data.db gone, 打开连接 finds no file and runs schema.sql on the next open.
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.db"))
        Using f As New 自动寻址()
            f.Show()
            Assert.Equal(0, f.DGV现在网站.Rows.Count)
        End Using
        ' All five listed tables must exist after the schema has run.
        Assert.Equal(5, dbhelper.读取数据库("select name from sqlite_master where type='table' and name in ('webwy_web','webwy_srl','webwy_srlcon','过滤规则','tb_hyw')").Rows.Count)
    End Sub

    <Fact>
    Public Sub 添加网站_添加并修改网站()
        清空("webwy_web")
        Using f As New 添加网站()
            f.Show()
            f.TB网站名称.Text = "甲"
            f.TB网站地址.Text = "http://a.example"
            ' A new form starts in add mode, so this click inserts.
            f.Button1.PerformClick()
            点击行(f.DGV现在网站, 0)
            Assert.Equal("甲", f.TB网站名称.Text)
            Assert.Equal("修改", f.Button1.Text)
            f.TB网站地址.Text = "http://b.example"
            ' Button1 is now in update mode from the row click, so the table still holds one row.
            f.Button1.PerformClick()
            Dim dt As DataTable = dbhelper.读取数据库("select * from webwy_web")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("http://b.example", dt.Rows(0)("url"))
            Assert.Equal("http://b.example", f.DGV现在网站.Rows(0).Cells(1).Value)
            Assert.Equal("添加", f.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 添加网站_给选中网站添加过虑和包含()
        清空("webwy_web", "webwy_srl", "webwy_srlcon")
        dbhelper.执行数据库("insert into webwy_web(name,url) values('甲','http://a.example')")
        dbhelper.执行数据库("insert into webwy_web(name,url) values('乙','http://b.example')")
        Using f As New 添加网站()
            f.Show()
            点击行(f.DGV现在网站, 1)
            f.TB过虑名称.Text = "广告"
            f.BT过虑确定.PerformClick()
            f.TB包含.Text = "新闻"
            f.BT包含.PerformClick()
            ' The keyword rows link to the website through this id, stored as cid.
            Dim cid As Integer = dbhelper.读取数据库("select id from webwy_web where name='乙'").Rows(0)("id")
            ' Each pair is a keyword table and the keyword expected in it.
            For Each 表 As String() In {New String() {"webwy_srl", "广告"}, New String() {"webwy_srlcon", "新闻"}}
                Dim dt As DataTable = dbhelper.读取数据库("select * from " & 表(0))
                Assert.Equal(1, dt.Rows.Count)
                Assert.Equal(表(1), dt.Rows(0)("name"))
                Assert.Equal("乙", dt.Rows(0)("wname"))
                Assert.Equal(cid, CInt(dt.Rows(0)("cid")))
            Next
            Assert.Equal("广告", f.DataGridView1过虑.Rows(0).Cells(0).Value)
            Assert.Equal("新闻", f.DataGridView1包含.Rows(0).Cells(0).Value)
            ' An edit begun under 乙 and left for another website: the next keyword is that website's own.
            f.DataGridView1过虑.CurrentCell = f.DataGridView1过虑.Rows(0).Cells(0)
            f.ToolStripMenuItem1.PerformClick()
            f.DataGridView1包含.CurrentCell = f.DataGridView1包含.Rows(0).Cells(0)
            f.ToolStripMenuItem4.PerformClick()
            ' Both keyword buttons are in update mode before another website is selected.
            Assert.Equal("修改修改", f.BT过虑确定.Text & f.BT包含.Text)
            点击行(f.DGV现在网站, 0)
            f.TB过虑名称.Text = "弹窗"
            f.BT过虑确定.PerformClick()
            f.TB包含.Text = "体育"
            f.BT包含.PerformClick()
            ' Two rows each, in id order, show that the keywords for 甲 were inserted and that 广告
            ' and 新闻 were not renamed.
            Assert.Equal("广告,弹窗", String.Join(",", From r As DataRow In dbhelper.读取数据库("select name from webwy_srl order by id").Rows Select r(0)))
            Assert.Equal("新闻,体育", String.Join(",", From r As DataRow In dbhelper.读取数据库("select name from webwy_srlcon order by id").Rows Select r(0)))
        End Using
    End Sub

    ' Answers the next MsgBox with Yes, as the user would.
    Private Shared Sub 下个对话框答是()
        ' The timer polls every 100 ms and disposes itself on the first tick that finds a modal
        ' form, so it answers only one dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Dispose()
                                       f.DialogResult = DialogResult.Yes
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub 添加网站_关键词列表为空时删除()
        清空("webwy_web", "webwy_srl", "webwy_srlcon")
        Using f As New 添加网站()
            f.Show()
            ' Both delete items are clicked while the keyword lists are empty; the test passes
            ' when no exception escapes a click.
            For Each 删除 As ToolStripMenuItem In {f.ToolStripMenuItem3, f.ToolStripMenuItem5}
                下个对话框答是()
                删除.PerformClick()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub 过虑_添加并修改规则()
        清空("过滤规则")
        Using f As New 过虑()
            f.Show()
            For Each 规则 As String In {"广告", "弹窗"}
                f.TB网站名称.Text = 规则
                f.Button1.PerformClick()
            Next
            ' The grid lists rules by id descending, so the newest, 弹窗, is row 0.
            Assert.Equal("弹窗", f.DGV现在网站.Rows(0).Cells(0).Value)
            ' Row 1 is 广告, the older rule.
            f.DGV现在网站.CurrentCell = f.DGV现在网站.Rows(1).Cells(0)
            f.修改ToolStripMenuItem.PerformClick()
            Assert.Equal("广告", f.TB网站名称.Text)
            Assert.Equal("修改", f.Button1.Text)
            f.TB网站名称.Text = "横幅"
            ' The update keeps the id, so 横幅 takes 广告's place and the count stays at 2.
            f.Button1.PerformClick()
            Dim dt As DataTable = dbhelper.读取数据库("select name from 过滤规则 order by id")
            Assert.Equal(2, dt.Rows.Count)
            Assert.Equal("横幅", dt.Rows(0)("name"))
            Assert.Equal("弹窗", dt.Rows(1)("name"))
            ' In descending order the renamed rule stays in row 1.
            Assert.Equal("横幅", f.DGV现在网站.Rows(1).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub 自动寻址_添加并修改地址()
        清空("tb_hyw")
        Using f As New 自动寻址()
            f.Show()
            f.TB网站名称.Text = "http://a.example"
            f.Button1.PerformClick()
            ' The edit item reads CurrentRow, so a cell must be current first.
            f.DGV现在网站.CurrentCell = f.DGV现在网站.Rows(0).Cells(0)
            f.修改ToolStripMenuItem.PerformClick()
            Assert.Equal("修改", f.Button1.Text)
            f.TB网站名称.Text = "http://b.example"
            f.Button1.PerformClick()
            Dim dt As DataTable = dbhelper.读取数据库("select name from tb_hyw")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("http://b.example", dt.Rows(0)("name"))
            Assert.Equal("http://b.example", f.DGV现在网站.Rows(0).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub 删除最后一行后列表清空()
        清空("webwy_web", "过滤规则", "tb_hyw")
        dbhelper.执行数据库("insert into webwy_web(name,url) values('甲','http://a.example')")
        dbhelper.执行数据库("insert into 过滤规则(name) values('广告')")
        dbhelper.执行数据库("insert into tb_hyw(name) values('http://a.example')")
        Using f1 As New 添加网站(), f2 As New 过虑(), f3 As New 自动寻址()
            f1.Show()
            f2.Show()
            f3.Show()
            ' One seeded row per table gives 3 grid rows in total.
            Assert.Equal(3, f1.DGV现在网站.Rows.Count + f2.DGV现在网站.Rows.Count + f3.DGV现在网站.Rows.Count)
            清空("webwy_web", "过滤规则", "tb_hyw")
            f1.读取数据()
            f2.读取数据()
            f3.读取数据()
            Assert.Equal(0, f1.DGV现在网站.Rows.Count)
            Assert.Equal(0, f2.DGV现在网站.Rows.Count)
            Assert.Equal(0, f3.DGV现在网站.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub 执行数据库_失败或未改动时为False()
        ' SQLite rejects the missing table, and 执行数据库 catches that and returns False.
        Assert.False(dbhelper.执行数据库("insert into 无此表(name) values('x')"))
        清空("tb_hyw")
        ' The delete succeeds on the empty table but changes no rows, which also gives False.
        Assert.False(dbhelper.执行数据库("delete from tb_hyw where id=1"))
    End Sub
End Class
