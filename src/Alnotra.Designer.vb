<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alnotra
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Alnotra))
        Me.源文本 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.结果文本 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.正则表达式 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.替换字符串 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.查找匹配字符串 = New System.Windows.Forms.Button()
        Me.替换匹配字符串 = New System.Windows.Forms.Button()
        Me.预编译 = New System.Windows.Forms.CheckBox()
        Me.忽略语言区域 = New System.Windows.Forms.CheckBox()
        Me.ECMAScript = New System.Windows.Forms.CheckBox()
        Me.匹配显式命名 = New System.Windows.Forms.CheckBox()
        Me.不区分大小写 = New System.Windows.Forms.CheckBox()
        Me.转义空白及注释 = New System.Windows.Forms.CheckBox()
        Me.按行匹配 = New System.Windows.Forms.CheckBox()
        Me.从右向左 = New System.Windows.Forms.CheckBox()
        Me.全字符串解析 = New System.Windows.Forms.CheckBox()
        Me.拆分源字符串 = New System.Windows.Forms.Button()
        Me.VelviDor = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        '源文本
        '
        Me.源文本.AcceptsReturn = True
        Me.源文本.AcceptsTab = True
        Me.源文本.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.源文本.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.源文本.Location = New System.Drawing.Point(16, 32)
        Me.源文本.Multiline = True
        Me.源文本.Name = "源文本"
        Me.源文本.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.源文本.Size = New System.Drawing.Size(600, 300)
        Me.源文本.TabIndex = 0
        Me.源文本.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "源文本"
        '
        '结果文本
        '
        Me.结果文本.AcceptsReturn = True
        Me.结果文本.AcceptsTab = True
        Me.结果文本.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.结果文本.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.结果文本.Location = New System.Drawing.Point(626, 32)
        Me.结果文本.Multiline = True
        Me.结果文本.Name = "结果文本"
        Me.结果文本.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.结果文本.Size = New System.Drawing.Size(600, 300)
        Me.结果文本.TabIndex = 2
        Me.结果文本.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(626, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "结果"
        '
        '正则表达式
        '
        Me.正则表达式.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.正则表达式.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.正则表达式.Location = New System.Drawing.Point(114, 344)
        Me.正则表达式.Name = "正则表达式"
        Me.正则表达式.Size = New System.Drawing.Size(1112, 26)
        Me.正则表达式.TabIndex = 4
        Me.正则表达式.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(16, 347)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "正则表达式:"
        '
        '替换字符串
        '
        Me.替换字符串.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.替换字符串.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.替换字符串.Location = New System.Drawing.Point(45, 377)
        Me.替换字符串.Multiline = True
        Me.替换字符串.Name = "替换字符串"
        Me.替换字符串.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.替换字符串.Size = New System.Drawing.Size(743, 105)
        Me.替换字符串.TabIndex = 6
        Me.替换字符串.WordWrap = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(16, 380)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 83)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "替换字符串"
        '
        '查找匹配字符串
        '
        Me.查找匹配字符串.AutoSize = True
        Me.查找匹配字符串.Location = New System.Drawing.Point(803, 377)
        Me.查找匹配字符串.Name = "查找匹配字符串"
        Me.查找匹配字符串.Size = New System.Drawing.Size(99, 23)
        Me.查找匹配字符串.TabIndex = 8
        Me.查找匹配字符串.Text = "查找匹配字符串"
        Me.查找匹配字符串.UseVisualStyleBackColor = True
        '
        '替换匹配字符串
        '
        Me.替换匹配字符串.AutoSize = True
        Me.替换匹配字符串.Location = New System.Drawing.Point(803, 435)
        Me.替换匹配字符串.Name = "替换匹配字符串"
        Me.替换匹配字符串.Size = New System.Drawing.Size(99, 23)
        Me.替换匹配字符串.TabIndex = 9
        Me.替换匹配字符串.Text = "替换匹配字符串"
        Me.替换匹配字符串.UseVisualStyleBackColor = True
        '
        '预编译
        '
        Me.预编译.AutoSize = True
        Me.预编译.Location = New System.Drawing.Point(933, 376)
        Me.预编译.Name = "预编译"
        Me.预编译.Size = New System.Drawing.Size(60, 16)
        Me.预编译.TabIndex = 11
        Me.预编译.Text = "预编译"
        Me.预编译.UseVisualStyleBackColor = True
        '
        '忽略语言区域
        '
        Me.忽略语言区域.AutoSize = True
        Me.忽略语言区域.Location = New System.Drawing.Point(1049, 376)
        Me.忽略语言区域.Name = "忽略语言区域"
        Me.忽略语言区域.Size = New System.Drawing.Size(96, 16)
        Me.忽略语言区域.TabIndex = 12
        Me.忽略语言区域.Text = "忽略语言区域"
        Me.忽略语言区域.UseVisualStyleBackColor = True
        '
        'ECMAScript
        '
        Me.ECMAScript.AutoSize = True
        Me.ECMAScript.Location = New System.Drawing.Point(1049, 418)
        Me.ECMAScript.Name = "ECMAScript"
        Me.ECMAScript.Size = New System.Drawing.Size(84, 16)
        Me.ECMAScript.TabIndex = 13
        Me.ECMAScript.Text = "ECMAScript"
        Me.ECMAScript.UseVisualStyleBackColor = True
        '
        '匹配显式命名
        '
        Me.匹配显式命名.AutoSize = True
        Me.匹配显式命名.Location = New System.Drawing.Point(933, 460)
        Me.匹配显式命名.Name = "匹配显式命名"
        Me.匹配显式命名.Size = New System.Drawing.Size(96, 16)
        Me.匹配显式命名.TabIndex = 14
        Me.匹配显式命名.Text = "匹配显式命名"
        Me.匹配显式命名.UseVisualStyleBackColor = True
        '
        '不区分大小写
        '
        Me.不区分大小写.AutoSize = True
        Me.不区分大小写.Location = New System.Drawing.Point(933, 397)
        Me.不区分大小写.Name = "不区分大小写"
        Me.不区分大小写.Size = New System.Drawing.Size(96, 16)
        Me.不区分大小写.TabIndex = 15
        Me.不区分大小写.Text = "不区分大小写"
        Me.不区分大小写.UseVisualStyleBackColor = True
        '
        '转义空白及注释
        '
        Me.转义空白及注释.AutoSize = True
        Me.转义空白及注释.Location = New System.Drawing.Point(1049, 397)
        Me.转义空白及注释.Name = "转义空白及注释"
        Me.转义空白及注释.Size = New System.Drawing.Size(156, 16)
        Me.转义空白及注释.TabIndex = 16
        Me.转义空白及注释.Text = "可注释并消除非转义空白"
        Me.转义空白及注释.UseVisualStyleBackColor = True
        '
        '按行匹配
        '
        Me.按行匹配.AutoSize = True
        Me.按行匹配.Location = New System.Drawing.Point(933, 418)
        Me.按行匹配.Name = "按行匹配"
        Me.按行匹配.Size = New System.Drawing.Size(84, 16)
        Me.按行匹配.TabIndex = 17
        Me.按行匹配.Text = "^$按行匹配"
        Me.按行匹配.UseVisualStyleBackColor = True
        '
        '从右向左
        '
        Me.从右向左.AutoSize = True
        Me.从右向左.Location = New System.Drawing.Point(1049, 439)
        Me.从右向左.Name = "从右向左"
        Me.从右向左.Size = New System.Drawing.Size(72, 16)
        Me.从右向左.TabIndex = 18
        Me.从右向左.Text = "从右向左"
        Me.从右向左.UseVisualStyleBackColor = True
        '
        '全字符串解析
        '
        Me.全字符串解析.AutoSize = True
        Me.全字符串解析.Location = New System.Drawing.Point(933, 439)
        Me.全字符串解析.Name = "全字符串解析"
        Me.全字符串解析.Size = New System.Drawing.Size(96, 16)
        Me.全字符串解析.TabIndex = 19
        Me.全字符串解析.Text = "全字符串解析"
        Me.全字符串解析.UseVisualStyleBackColor = True
        '
        '拆分源字符串
        '
        Me.拆分源字符串.Location = New System.Drawing.Point(803, 406)
        Me.拆分源字符串.Name = "拆分源字符串"
        Me.拆分源字符串.Size = New System.Drawing.Size(99, 23)
        Me.拆分源字符串.TabIndex = 20
        Me.拆分源字符串.Text = "拆分源字符串"
        Me.拆分源字符串.UseVisualStyleBackColor = True
        '
        'VelviDor
        '
        Me.VelviDor.AutoSize = True
        Me.VelviDor.Location = New System.Drawing.Point(156, 16)
        Me.VelviDor.Name = "VelviDor"
        Me.VelviDor.Size = New System.Drawing.Size(227, 12)
        Me.VelviDor.TabIndex = 21
        Me.VelviDor.TabStop = True
        Me.VelviDor.Text = "吾爱破解论坛 sampleuser 首发版，点击访问"
        '
        'Alnotra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1238, 494)
        Me.Controls.Add(Me.VelviDor)
        Me.Controls.Add(Me.拆分源字符串)
        Me.Controls.Add(Me.全字符串解析)
        Me.Controls.Add(Me.从右向左)
        Me.Controls.Add(Me.按行匹配)
        Me.Controls.Add(Me.转义空白及注释)
        Me.Controls.Add(Me.不区分大小写)
        Me.Controls.Add(Me.匹配显式命名)
        Me.Controls.Add(Me.ECMAScript)
        Me.Controls.Add(Me.忽略语言区域)
        Me.Controls.Add(Me.预编译)
        Me.Controls.Add(Me.替换匹配字符串)
        Me.Controls.Add(Me.查找匹配字符串)
        Me.Controls.Add(Me.替换字符串)
        Me.Controls.Add(Me.正则表达式)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.结果文本)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.源文本)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Alnotra"
        Me.Text = "Alnotra"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 源文本 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 结果文本 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 正则表达式 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 替换字符串 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 查找匹配字符串 As System.Windows.Forms.Button
    Friend WithEvents 替换匹配字符串 As System.Windows.Forms.Button
    Friend WithEvents 预编译 As System.Windows.Forms.CheckBox
    Friend WithEvents 忽略语言区域 As System.Windows.Forms.CheckBox
    Friend WithEvents ECMAScript As System.Windows.Forms.CheckBox
    Friend WithEvents 匹配显式命名 As System.Windows.Forms.CheckBox
    Friend WithEvents 不区分大小写 As System.Windows.Forms.CheckBox
    Friend WithEvents 转义空白及注释 As System.Windows.Forms.CheckBox
    Friend WithEvents 按行匹配 As System.Windows.Forms.CheckBox
    Friend WithEvents 从右向左 As System.Windows.Forms.CheckBox
    Friend WithEvents 全字符串解析 As System.Windows.Forms.CheckBox
    Friend WithEvents 拆分源字符串 As System.Windows.Forms.Button
    Friend WithEvents VelviDor As System.Windows.Forms.LinkLabel

End Class
