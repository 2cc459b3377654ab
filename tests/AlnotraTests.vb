''' <summary>
''' Drives the Alnotra regex form through its controls and checks what ends up in the result box. 启动
''' gives each test its own temporary current directory, seeds the sample file when asked, shows the
''' form and starts a 100 ms timer that records and closes any other open form, so message boxes
''' raised by button clicks never block the test. 查找 clicks the find button and reads back the
''' result. The option tests check each box, compare the result, then uncheck it and expect the
''' first result again, so every option must both take effect and undo cleanly.
''' </summary>
Public Class AlnotraTests
    ''' <summary>
    ''' The texts of the message boxes that the form showed. Each box is closed from inside its own
    ''' message loop, so that no test waits on it; Mono's box keeps its text in msgbox_text.
    ''' </summary>
    Private ReadOnly 提示 As New List(Of String)

    ''' <summary>
    ''' Starts the form as the compiled Main does, in a new current directory whose sample file
    ''' holds the given text, or that has none where the text is Nothing.
    ''' </summary>
    Private Function 启动(源 As String) As Alnotra
        ' A random name gives each test a directory no other test shares, so one test's sample
        ' file cannot reach another.
        Dim 目录 As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(目录)
        If 源 IsNot Nothing Then IO.File.WriteAllText(IO.Path.Combine(目录, "正则表达式测试.txt"), 源, Text.Encoding.Default)
        ' The sample file name is relative, so the directory must be current before the form is
        ' constructed.
        Environment.CurrentDirectory = 目录
        Dim 窗体 As New Alnotra
        Dim 计时器 As New Timer With {.Interval = 100}
        AddHandler 计时器.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      ' Any open form that is not the Alnotra window is taken to
                                      ' be a message box.
                                      If TypeOf f IsNot Alnotra Then
                                          提示.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                          ' Closing a form changes Application.OpenForms, so the
                                          ' loop stops after one close; later boxes are caught on
                                          ' later ticks.
                                          f.Close()
                                          Exit For
                                      End If
                                  Next
                              End Sub
        ' Disposing the timer with the form stops it from ticking after a test's Using block ends.
        AddHandler 窗体.Disposed, Sub() 计时器.Dispose()
        计时器.Start()
        窗体.Show()
        Return 窗体
    End Function

    Private Shared Function 查找(窗体 As Alnotra) As String
        窗体.查找匹配字符串.PerformClick()
        Return 窗体.结果文本.Text
    End Function

    <Fact>
    Public Sub 启动时读入样本文件_默认模式查找Dalbevan()
        Dim 源 As String = "a Dalbevan12 xDalbevan3 (Dalbevan) 中文" & vbCrLf
        Using 窗体 = 启动(源)
            Assert.Equal(源, 窗体.源文本.Text)
            ' No pattern is typed, so the form's default pattern decides: Dalbevan12 and the
            ' bracketed Dalbevan are expected, but not xDalbevan3.
            Assert.Equal("Dalbevan12" & vbCrLf & "Dalbevan" & vbCrLf, 查找(窗体))
        End Using
    End Sub

    <Fact>
    Public Sub 没有样本文件时创建空文件()
        Using 窗体 = 启动(Nothing)
            Assert.Equal(0, New IO.FileInfo("正则表达式测试.txt").Length)
            IO.File.WriteAllText("正则表达式测试.txt", "")
            Assert.Equal("", 窗体.源文本.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 替换支持组引用()
        Using 窗体 = 启动("Dalbevan12 Dalbevan3")
            窗体.正则表达式.Text = "Dalbevan(\d)"
            窗体.替换字符串.Text = "[$1]"
            窗体.替换匹配字符串.PerformClick()
            ' $1 is the captured digit, so Dalbevan1 becomes [1], and the 2 after it is kept.
            Assert.Equal("[1]2 [3]", 窗体.结果文本.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 拆分以分割线连接_捕获组成为一段_匹配显式命名则不成段()
        Dim 线 As String = vbCrLf & "===========华丽的分割线===========" & vbCrLf
        Using 窗体 = 启动("a1b")
            窗体.正则表达式.Text = "(\d)"
            窗体.拆分源字符串.PerformClick()
            ' Regex.Split puts captured groups into its output, so the captured 1 becomes a piece
            ' of its own between a and b.
            Assert.Equal("a" & 线 & "1" & 线 & "b", 窗体.结果文本.Text)
            窗体.匹配显式命名.Checked = True
            窗体.拆分源字符串.PerformClick()
            ' With explicit capture the unnamed group no longer captures, so only a and b remain.
            Assert.Equal("a" & 线 & "b", 窗体.结果文本.Text)
            窗体.匹配显式命名.Checked = False
            窗体.拆分源字符串.PerformClick()
            Assert.Equal("a" & 线 & "1" & 线 & "b", 窗体.结果文本.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 每个选项改变查找结果_取消后复原()
        Using 窗体 = 启动("")
            ' Each row holds the check box, the source, the pattern and the result expected while
            ' that box is checked.
            Dim 用例 As Object()() = {
                New Object() {窗体.不区分大小写, "aA", "a", "a" & vbCrLf & "A" & vbCrLf},
                New Object() {窗体.按行匹配, "x" & vbLf & "y", "^\w", "x" & vbCrLf & "y" & vbCrLf},
                New Object() {窗体.全字符串解析, "a" & vbLf & "b", "a.b", "a" & vbLf & "b" & vbCrLf},
                New Object() {窗体.从右向左, "ab", "\w", "b" & vbCrLf & "a" & vbCrLf},
                New Object() {窗体.转义空白及注释, "ab", "a b # 注释", "ab" & vbCrLf},
                New Object() {窗体.ECMAScript, "aé", "\w", "a" & vbCrLf}}
            For Each c In 用例
                Dim 框 As CheckBox = c(0)
                窗体.源文本.Text = c(1)
                窗体.正则表达式.Text = c(2)
                ' The unchecked result is the baseline that must return once the box is cleared
                ' again.
                Dim 原 As String = 查找(窗体)
                框.Checked = True
                Assert.Equal(c(3), 查找(窗体))
                框.Checked = False
                Assert.Equal(原, 查找(窗体))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub 忽略语言区域与预编译只动自己的位()
        Dim 区域 = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tr-TR")
        Try
            Using 窗体 = 启动("İI")
                窗体.正则表达式.Text = "i"
                窗体.不区分大小写.Checked = True
                Assert.Equal("İ" & vbCrLf, 查找(窗体))
                窗体.忽略语言区域.Checked = True
                Assert.Equal("I" & vbCrLf, 查找(窗体))
                窗体.预编译.Checked = True
                窗体.预编译.Checked = False
                Assert.Equal("I" & vbCrLf, 查找(窗体))
                窗体.忽略语言区域.Checked = False
                Assert.Equal("İ" & vbCrLf, 查找(窗体))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = 区域
        End Try
    End Sub

    <Fact>
    Public Sub ECMAScript与不相容的选项互相取消()
        Using 窗体 = 启动("aé")
            窗体.正则表达式.Text = "\w"
            For Each 框 In {窗体.忽略语言区域, 窗体.匹配显式命名, 窗体.转义空白及注释, 窗体.从右向左, 窗体.全字符串解析}
                框.Checked = True
                窗体.ECMAScript.Checked = True
                ' With ECMAScript on, \w matches only the ASCII a.
                Assert.Equal("a" & vbCrLf, 查找(窗体))
                框.Checked = True
                框.Checked = False
                Assert.Equal("a" & vbCrLf & "é" & vbCrLf, 查找(窗体))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub 源文本或模式为空时提示且结果不变()
        Using 窗体 = 启动("")
            窗体.结果文本.Text = "旧"
            窗体.查找匹配字符串.PerformClick()
            窗体.源文本.Text = "a"
            窗体.正则表达式.Text = ""
            窗体.查找匹配字符串.PerformClick()
            ' The empty source is reported first; then, with source present, the empty pattern.
            Assert.Equal({"请输入源文本！", "请输入正则表达式！"}, 提示)
            Assert.Equal("旧", 窗体.结果文本.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 错误的模式把异常写进结果框()
        Using 窗体 = 启动("a")
            窗体.正则表达式.Text = "(a"
            For Each 按钮 In {窗体.查找匹配字符串, 窗体.替换匹配字符串, 窗体.拆分源字符串}
                窗体.结果文本.Text = ""
                按钮.PerformClick()
                ' The result box is cleared before each click, so stale text cannot make the check
                ' pass.
                Assert.StartsWith("System.ArgumentException", 窗体.结果文本.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CtrlA全选三个文本框()
        Using 窗体 = 启动("abc")
            ' OnKeyDown is protected, so reflection delivers Ctrl+A without a real keyboard.
            Dim 按键 = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each 框 In {窗体.源文本, 窗体.结果文本, 窗体.替换字符串}
                框.Text = "abc"
                框.Select(0, 0)
                按键.Invoke(框, {New KeyEventArgs(Keys.Control Or Keys.A)})
                ' Ctrl+A from an empty selection must select all three characters.
                Assert.Equal(3, 框.SelectionLength)
            Next
        End Using
    End Sub
End Class
