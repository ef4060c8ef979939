<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加网站
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加网站))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB网站名称 = New System.Windows.Forms.TextBox()
        Me.TB网站地址 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DGV现在网站 = New System.Windows.Forms.DataGridView()
        Me.网站名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.网站地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1过虑 = New System.Windows.Forms.DataGridView()
        Me.dgv过虑名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv过虑所属网站 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv过虑cid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv过虑id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2过虑 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT过虑确定 = New System.Windows.Forms.Button()
        Me.TB过虑名称 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1包含 = New System.Windows.Forms.DataGridView()
        Me.dgv包含名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv包含所属网站 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv包含cid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv包含id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2包含 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT包含 = New System.Windows.Forms.Button()
        Me.TB包含 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DGV现在网站, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1过虑, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2过虑.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridView1包含, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2包含.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "网站名称:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "网站地址:"
        '
        'TB网站名称
        '
        Me.TB网站名称.Location = New System.Drawing.Point(71, 17)
        Me.TB网站名称.Name = "TB网站名称"
        Me.TB网站名称.Size = New System.Drawing.Size(225, 21)
        Me.TB网站名称.TabIndex = 2
        '
        'TB网站地址
        '
        Me.TB网站地址.Location = New System.Drawing.Point(71, 49)
        Me.TB网站地址.Name = "TB网站地址"
        Me.TB网站地址.Size = New System.Drawing.Size(225, 21)
        Me.TB网站地址.TabIndex = 3
        Me.TB网站地址.Text = "http://"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(302, 15)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 55)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "添加/修改"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TB网站地址)
        Me.GroupBox1.Controls.Add(Me.TB网站名称)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 79)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "修改网站信息"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DGV现在网站)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(385, 223)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "现有网站列表（双击选择）"
        '
        'DGV现在网站
        '
        Me.DGV现在网站.AllowUserToAddRows = False
        Me.DGV现在网站.AllowUserToDeleteRows = False
        Me.DGV现在网站.AllowUserToResizeRows = False
        Me.DGV现在网站.ColumnHeadersHeight = 20
        Me.DGV现在网站.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.网站名称, Me.网站地址, Me.id})
        Me.DGV现在网站.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGV现在网站.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DGV现在网站.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV现在网站.Location = New System.Drawing.Point(3, 17)
        Me.DGV现在网站.MultiSelect = False
        Me.DGV现在网站.Name = "DGV现在网站"
        Me.DGV现在网站.RowHeadersVisible = False
        Me.DGV现在网站.RowTemplate.Height = 23
        Me.DGV现在网站.Size = New System.Drawing.Size(379, 203)
        Me.DGV现在网站.TabIndex = 0
        '
        '网站名称
        '
        Me.网站名称.HeaderText = "网站名称"
        Me.网站名称.Name = "网站名称"
        Me.网站名称.Width = 150
        '
        '网站地址
        '
        Me.网站地址.HeaderText = "网站地址"
        Me.网站地址.Name = "网站地址"
        Me.网站地址.Width = 220
        '
        'id
        '
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改ToolStripMenuItem, Me.ToolStripMenuItem2, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(99, 54)
        '
        '修改ToolStripMenuItem
        '
        Me.修改ToolStripMenuItem.Name = "修改ToolStripMenuItem"
        Me.修改ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.修改ToolStripMenuItem.Text = "修改"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(95, 6)
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGridView1过虑)
        Me.GroupBox3.Controls.Add(Me.BT过虑确定)
        Me.GroupBox3.Controls.Add(Me.TB过虑名称)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(403, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(243, 308)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "当前网站的过虑列表"
        '
        'DataGridView1过虑
        '
        Me.DataGridView1过虑.AllowUserToAddRows = False
        Me.DataGridView1过虑.AllowUserToDeleteRows = False
        Me.DataGridView1过虑.AllowUserToResizeRows = False
        Me.DataGridView1过虑.ColumnHeadersHeight = 20
        Me.DataGridView1过虑.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv过虑名称, Me.dgv过虑所属网站, Me.dgv过虑cid, Me.dgv过虑id})
        Me.DataGridView1过虑.ContextMenuStrip = Me.ContextMenuStrip2过虑
        Me.DataGridView1过虑.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DataGridView1过虑.Location = New System.Drawing.Point(6, 49)
        Me.DataGridView1过虑.MultiSelect = False
        Me.DataGridView1过虑.Name = "DataGridView1过虑"
        Me.DataGridView1过虑.RowHeadersVisible = False
        Me.DataGridView1过虑.RowTemplate.Height = 23
        Me.DataGridView1过虑.Size = New System.Drawing.Size(234, 256)
        Me.DataGridView1过虑.TabIndex = 5
        '
        'dgv过虑名称
        '
        Me.dgv过虑名称.HeaderText = "网站过虑名称"
        Me.dgv过虑名称.Name = "dgv过虑名称"
        '
        'dgv过虑所属网站
        '
        Me.dgv过虑所属网站.HeaderText = "所属网站"
        Me.dgv过虑所属网站.Name = "dgv过虑所属网站"
        Me.dgv过虑所属网站.Width = 120
        '
        'dgv过虑cid
        '
        Me.dgv过虑cid.HeaderText = "cid"
        Me.dgv过虑cid.Name = "dgv过虑cid"
        Me.dgv过虑cid.Visible = False
        '
        'dgv过虑id
        '
        Me.dgv过虑id.HeaderText = "id"
        Me.dgv过虑id.Name = "dgv过虑id"
        Me.dgv过虑id.Visible = False
        '
        'ContextMenuStrip2过虑
        '
        Me.ContextMenuStrip2过虑.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip2过虑.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2过虑.Size = New System.Drawing.Size(99, 54)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem1.Text = "修改"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(95, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem3.Text = "删除"
        '
        'BT过虑确定
        '
        Me.BT过虑确定.Location = New System.Drawing.Point(174, 17)
        Me.BT过虑确定.Name = "BT过虑确定"
        Me.BT过虑确定.Size = New System.Drawing.Size(63, 21)
        Me.BT过虑确定.TabIndex = 4
        Me.BT过虑确定.Text = "确定"
        Me.BT过虑确定.UseVisualStyleBackColor = True
        '
        'TB过虑名称
        '
        Me.TB过虑名称.Location = New System.Drawing.Point(72, 16)
        Me.TB过虑名称.Name = "TB过虑名称"
        Me.TB过虑名称.Size = New System.Drawing.Size(95, 21)
        Me.TB过虑名称.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "过虑名称:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridView1包含)
        Me.GroupBox4.Controls.Add(Me.BT包含)
        Me.GroupBox4.Controls.Add(Me.TB包含)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(652, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(243, 308)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "当前网站的包含列表"
        '
        'DataGridView1包含
        '
        Me.DataGridView1包含.AllowUserToAddRows = False
        Me.DataGridView1包含.AllowUserToDeleteRows = False
        Me.DataGridView1包含.AllowUserToResizeRows = False
        Me.DataGridView1包含.ColumnHeadersHeight = 20
        Me.DataGridView1包含.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv包含名称, Me.dgv包含所属网站, Me.dgv包含cid, Me.dgv包含id})
        Me.DataGridView1包含.ContextMenuStrip = Me.ContextMenuStrip2包含
        Me.DataGridView1包含.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DataGridView1包含.Location = New System.Drawing.Point(6, 49)
        Me.DataGridView1包含.MultiSelect = False
        Me.DataGridView1包含.Name = "DataGridView1包含"
        Me.DataGridView1包含.RowHeadersVisible = False
        Me.DataGridView1包含.RowTemplate.Height = 23
        Me.DataGridView1包含.Size = New System.Drawing.Size(234, 256)
        Me.DataGridView1包含.TabIndex = 5
        '
        'dgv包含名称
        '
        Me.dgv包含名称.HeaderText = "包含名称"
        Me.dgv包含名称.Name = "dgv包含名称"
        '
        'dgv包含所属网站
        '
        Me.dgv包含所属网站.HeaderText = "所属网站"
        Me.dgv包含所属网站.Name = "dgv包含所属网站"
        Me.dgv包含所属网站.Width = 120
        '
        'dgv包含cid
        '
        Me.dgv包含cid.HeaderText = "cid"
        Me.dgv包含cid.Name = "dgv包含cid"
        Me.dgv包含cid.Visible = False
        '
        'dgv包含id
        '
        Me.dgv包含id.HeaderText = "id"
        Me.dgv包含id.Name = "dgv包含id"
        Me.dgv包含id.Visible = False
        '
        'ContextMenuStrip2包含
        '
        Me.ContextMenuStrip2包含.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripSeparator2, Me.ToolStripMenuItem5})
        Me.ContextMenuStrip2包含.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2包含.Size = New System.Drawing.Size(99, 54)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem4.Text = "修改"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(95, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem5.Text = "删除"
        '
        'BT包含
        '
        Me.BT包含.Location = New System.Drawing.Point(174, 17)
        Me.BT包含.Name = "BT包含"
        Me.BT包含.Size = New System.Drawing.Size(63, 21)
        Me.BT包含.TabIndex = 4
        Me.BT包含.Text = "确定"
        Me.BT包含.UseVisualStyleBackColor = True
        '
        'TB包含
        '
        Me.TB包含.Location = New System.Drawing.Point(72, 16)
        Me.TB包含.Name = "TB包含"
        Me.TB包含.Size = New System.Drawing.Size(95, 21)
        Me.TB包含.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "过虑名称:"
        '
        '添加网站
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 327)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加网站"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "添加网站"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DGV现在网站, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1过虑, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2过虑.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DataGridView1包含, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2包含.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB网站名称 As System.Windows.Forms.TextBox
    Friend WithEvents TB网站地址 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV现在网站 As System.Windows.Forms.DataGridView
    Friend WithEvents 网站名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 网站地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BT过虑确定 As System.Windows.Forms.Button
    Friend WithEvents TB过虑名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1过虑 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv过虑名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv过虑所属网站 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv过虑cid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv过虑id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2过虑 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1包含 As System.Windows.Forms.DataGridView
    Friend WithEvents BT包含 As System.Windows.Forms.Button
    Friend WithEvents TB包含 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgv包含名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv包含所属网站 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv包含cid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv包含id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2包含 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
End Class
