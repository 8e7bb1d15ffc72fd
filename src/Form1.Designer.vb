<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BdkeyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BdkDataSet = New WindowsApplication1.bdkDataSet1
        Me.BdkeyTableAdapter = New WindowsApplication1.bdkDataSetTableAdapters.bdkeyTableAdapter
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.BdkDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.序号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.关键字DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.排名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.搜索量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.收录量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.网页标题DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.关键字链接DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.标题链接DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.sc = New System.Windows.Forms.Button
        Me.cxurl = New System.Windows.Forms.TextBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.cxks = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.BdkeyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdkDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdkDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BdkeyBindingSource
        '
        Me.BdkeyBindingSource.DataMember = "bdkey"
        Me.BdkeyBindingSource.DataSource = Me.BdkDataSet
        '
        'BdkDataSet
        '
        Me.BdkDataSet.DataSetName = "bdkDataSet"
        Me.BdkDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BdkeyTableAdapter
        '
        Me.BdkeyTableAdapter.ClearBeforeFill = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|" & Global.Microsoft.VisualBasic.ChrW(92) & "bdk.mdb"
        '
        'BdkDataSetBindingSource
        '
        Me.BdkDataSetBindingSource.DataSource = Me.BdkDataSet
        Me.BdkDataSetBindingSource.Position = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn, Me.关键字DataGridViewTextBoxColumn, Me.排名DataGridViewTextBoxColumn, Me.搜索量DataGridViewTextBoxColumn, Me.收录量DataGridViewTextBoxColumn, Me.网页标题DataGridViewTextBoxColumn, Me.关键字链接DataGridViewTextBoxColumn, Me.标题链接DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BdkeyBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(12, 165)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 60
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(993, 436)
        Me.DataGridView1.TabIndex = 8
        '
        '序号DataGridViewTextBoxColumn
        '
        Me.序号DataGridViewTextBoxColumn.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn.Name = "序号DataGridViewTextBoxColumn"
        '
        '关键字DataGridViewTextBoxColumn
        '
        Me.关键字DataGridViewTextBoxColumn.DataPropertyName = "关键字"
        Me.关键字DataGridViewTextBoxColumn.HeaderText = "关键字"
        Me.关键字DataGridViewTextBoxColumn.Name = "关键字DataGridViewTextBoxColumn"
        '
        '排名DataGridViewTextBoxColumn
        '
        Me.排名DataGridViewTextBoxColumn.DataPropertyName = "排名"
        Me.排名DataGridViewTextBoxColumn.HeaderText = "排名"
        Me.排名DataGridViewTextBoxColumn.Name = "排名DataGridViewTextBoxColumn"
        '
        '搜索量DataGridViewTextBoxColumn
        '
        Me.搜索量DataGridViewTextBoxColumn.DataPropertyName = "搜索量"
        Me.搜索量DataGridViewTextBoxColumn.HeaderText = "搜索量"
        Me.搜索量DataGridViewTextBoxColumn.Name = "搜索量DataGridViewTextBoxColumn"
        '
        '收录量DataGridViewTextBoxColumn
        '
        Me.收录量DataGridViewTextBoxColumn.DataPropertyName = "收录量"
        Me.收录量DataGridViewTextBoxColumn.HeaderText = "收录量"
        Me.收录量DataGridViewTextBoxColumn.Name = "收录量DataGridViewTextBoxColumn"
        '
        '网页标题DataGridViewTextBoxColumn
        '
        Me.网页标题DataGridViewTextBoxColumn.DataPropertyName = "网页标题"
        Me.网页标题DataGridViewTextBoxColumn.HeaderText = "网页标题"
        Me.网页标题DataGridViewTextBoxColumn.Name = "网页标题DataGridViewTextBoxColumn"
        '
        '关键字链接DataGridViewTextBoxColumn
        '
        Me.关键字链接DataGridViewTextBoxColumn.DataPropertyName = "关键字链接"
        Me.关键字链接DataGridViewTextBoxColumn.HeaderText = "关键字链接"
        Me.关键字链接DataGridViewTextBoxColumn.Name = "关键字链接DataGridViewTextBoxColumn"
        '
        '标题链接DataGridViewTextBoxColumn
        '
        Me.标题链接DataGridViewTextBoxColumn.DataPropertyName = "标题链接"
        Me.标题链接DataGridViewTextBoxColumn.HeaderText = "标题链接"
        Me.标题链接DataGridViewTextBoxColumn.Name = "标题链接DataGridViewTextBoxColumn"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.sc)
        Me.GroupBox1.Controls.Add(Me.cxurl)
        Me.GroupBox1.Controls.Add(Me.WebBrowser1)
        Me.GroupBox1.Controls.Add(Me.cxks)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(993, 89)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(761, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Label12"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(458, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "停止"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 12)
        Me.Label11.TabIndex = 19
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(847, 21)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(50, 18)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 14)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "http://"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(847, 62)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 21)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.Visible = False
        '
        'sc
        '
        Me.sc.Location = New System.Drawing.Point(555, 18)
        Me.sc.Name = "sc"
        Me.sc.Size = New System.Drawing.Size(75, 23)
        Me.sc.TabIndex = 14
        Me.sc.Text = "删除"
        Me.sc.UseVisualStyleBackColor = True
        '
        'cxurl
        '
        Me.cxurl.Location = New System.Drawing.Point(56, 20)
        Me.cxurl.Name = "cxurl"
        Me.cxurl.Size = New System.Drawing.Size(283, 21)
        Me.cxurl.TabIndex = 13
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(903, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(84, 63)
        Me.WebBrowser1.TabIndex = 12
        Me.WebBrowser1.Visible = False
        '
        'cxks
        '
        Me.cxks.Location = New System.Drawing.Point(363, 18)
        Me.cxks.Name = "cxks"
        Me.cxks.Size = New System.Drawing.Size(75, 23)
        Me.cxks.TabIndex = 11
        Me.cxks.Text = "开始"
        Me.cxks.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(993, 52)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(569, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "百度收录："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(398, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "百度快照日期："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(232, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "百度流量："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(180, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 12)
        Me.Label7.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(115, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "关键字数："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(488, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(299, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 12)
        Me.Label2.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(83, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 12)
        Me.Label5.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "百度权重："
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 621)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "示例软件-百度流量查询工具2011测试版       www.sample-soft.example    技术问题QQ:10000"
        CType(Me.BdkeyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdkDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdkDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BdkDataSet As WindowsApplication1.bdkDataSet1
    Friend WithEvents BdkeyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BdkeyTableAdapter As WindowsApplication1.bdkDataSetTableAdapters.bdkeyTableAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents BdkDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sc As System.Windows.Forms.Button
    Friend WithEvents cxurl As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents cxks As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 序号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 关键字DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 排名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 搜索量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 收录量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 网页标题DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 关键字链接DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 标题链接DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
