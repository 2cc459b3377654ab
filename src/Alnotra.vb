''' <summary>
''' A Windows Forms tester that runs a .NET regular expression from the pattern box against the
''' source text box and writes the output to the result box. Three buttons find all matches, replace
''' them with the replacement text, or split the source on them. All three use the m_模式 option
''' flags, which the checkbox handlers build up one bit at a time. Each button first calls 检测数据, and
''' any exception from the regex engine is written into the result box instead of being raised. On
''' load, the source box is filled from a local text file and the pattern box gets a default
''' pattern.
''' </summary>
Public Class Alnotra
    ''' <summary>
    ''' Starts as RegexOptions.None (0). Each checkbox handler ORs its flag in when checked and
    ''' masks it out with And Not when cleared. For example, IgnoreCase (1) then Compiled (8) gives
    ''' 9, and clearing Compiled gives 9 And Not 8 = 1.
    ''' </summary>
    Dim m_模式 As Text.RegularExpressions.RegexOptions
    ''' <summary>
    ''' Only the source and the pattern must be non-empty; the replacement may be empty, so Replace
    ''' can delete the matches.
    ''' </summary>
    Private Function 检测数据() As Boolean
        If 源文本.Text = "" Then MsgBox("请输入源文本！") : Return False
        If 正则表达式.Text = "" Then MsgBox("请输入正则表达式！") : Return False
        Return True
    End Function
    Private Sub 查找匹配字符串_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 查找匹配字符串.Click
        Try
            If 检测数据() Then
                Dim s As String = ""
                Dim 匹配项 As Text.RegularExpressions.Match
                ' An invalid pattern, or an option mix the engine rejects, throws here and lands
                ' in the Catch below.
                For Each 匹配项 In System.Text.RegularExpressions.Regex.Matches(源文本.Text, 正则表达式.Text, m_模式)
                    ' Each match value is followed by CRLF, so when nothing matches the result box
                    ' ends up empty.
                    s += 匹配项.Value + vbCrLf
                Next
                结果文本.Text = s
            End If
        Catch ex As Exception
            结果文本.Text = ex.ToString
        End Try
    End Sub
    Private Sub 替换匹配字符串_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 替换匹配字符串.Click
        Try
            If 检测数据() Then
                结果文本.Text = System.Text.RegularExpressions.Regex.Replace(源文本.Text, 正则表达式.Text, 替换字符串.Text, m_模式)
            End If
        Catch ex As Exception
            结果文本.Text = ex.ToString
        End Try
    End Sub
    Private Sub 正则表达式测试_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is relative, so it resolves against the current working directory.
        If IO.File.Exists("正则表达式测试.txt") Then
            源文本.Text = IO.File.ReadAllText("正则表达式测试.txt", System.Text.Encoding.Default)
        Else
            ' Creates an empty file when none exists and closes the stream at once so the file
            ' handle is released.
            IO.File.Open("正则表达式测试.txt", IO.FileMode.Create).Close()
        End If
        正则表达式.Text = "(?<=\s|[~!@#$%^&*()_+`\-={}|[\]\\:"";'<>?,./])Dalbevan\d{0,}(?=\s|[~!@#$%^&*()_+`\-={}|[\]\\:"";'<>?,./])"
    End Sub
    Private Sub 源文本_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 源文本.KeyDown
        ' Ctrl+A selects all text in this box; the result and replacement boxes repeat the same
        ' check.
        If e.Control And e.KeyCode = Keys.A Then
            源文本.SelectAll()
        End If
    End Sub
    Private Sub 结果文本_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 结果文本.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            结果文本.SelectAll()
        End If
    End Sub
    Private Sub 替换字符串_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 替换字符串.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            替换字符串.SelectAll()
        End If
    End Sub
    Private Sub 预编译_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 预编译.CheckedChanged
        If 预编译.Checked Then
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.Compiled
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.Compiled
        End If
    End Sub

    Private Sub 忽略语言区域_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 忽略语言区域.CheckedChanged
        If 忽略语言区域.Checked Then
            ' ECMAScript cannot be combined with this flag, so it is unchecked first. That raises
            ' its CheckedChanged, which clears the ECMAScript bit before this one is set.
            ECMAScript.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.CultureInvariant
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.CultureInvariant
        End If
    End Sub

    Private Sub ECMAScript_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ECMAScript.CheckedChanged
        ' The engine accepts ECMAScript only alongside IgnoreCase, Multiline and Compiled, so the
        ' five other flag checkboxes are cleared. Each assignment fires that box's handler, which
        ' masks its bit out before ECMAScript is added.
        If ECMAScript.Checked Then
            忽略语言区域.Checked = False
            匹配显式命名.Checked = False
            转义空白及注释.Checked = False
            从右向左.Checked = False
            全字符串解析.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.ECMAScript
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.ECMAScript
        End If
    End Sub

    Private Sub 匹配显式命名_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 匹配显式命名.CheckedChanged
        If 匹配显式命名.Checked Then
            ' Same mutual exclusion with ECMAScript as in 忽略语言区域_CheckedChanged.
            ECMAScript.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.ExplicitCapture
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.ExplicitCapture
        End If
    End Sub

    Private Sub 不区分大小写_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不区分大小写.CheckedChanged
        If 不区分大小写.Checked Then
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.IgnoreCase
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.IgnoreCase
        End If
    End Sub

    Private Sub 转义空白及注释_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转义空白及注释.CheckedChanged
        If 转义空白及注释.Checked Then
            ECMAScript.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.IgnorePatternWhitespace
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.IgnorePatternWhitespace
        End If
    End Sub

    Private Sub 按行匹配_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 按行匹配.CheckedChanged
        If 按行匹配.Checked Then
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.Multiline
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.Multiline
        End If
    End Sub

    Private Sub 从右向左_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从右向左.CheckedChanged
        If 从右向左.Checked Then
            ' Same mutual exclusion with ECMAScript as in 忽略语言区域_CheckedChanged.
            ECMAScript.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.RightToLeft
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.RightToLeft
        End If
    End Sub

    Private Sub 全字符串解析_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全字符串解析.CheckedChanged
        If 全字符串解析.Checked Then
            ECMAScript.Checked = False
            m_模式 = m_模式 Or System.Text.RegularExpressions.RegexOptions.Singleline
        Else
            m_模式 = m_模式 And Not System.Text.RegularExpressions.RegexOptions.Singleline
        End If
    End Sub

    Private Sub 拆分源字符串_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 拆分源字符串.Click
        Try
            If 检测数据() Then
                ' If nothing matches, the array holds the whole source as one element. Text
                ' captured by groups in the pattern is also returned as extra elements between the
                ' pieces.
                Dim 字符串组() As String = System.Text.RegularExpressions.Regex.Split(源文本.Text, 正则表达式.Text, m_模式)
                结果文本.Text = String.Join(vbCrLf + "===========华丽的分割线===========" + vbCrLf, 字符串组)
            End If
        Catch ex As Exception
            结果文本.Text = ex.ToString
        End Try
    End Sub
    ''' <summary>
    ''' Opens the link label's fixed address with the shell's default handler.
    ''' </summary>
    Private Sub VelviDor_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles VelviDor.LinkClicked
        System.Diagnostics.Process.Start("https://forum.example/home.php?mod=space&uid=1000")
    End Sub
End Class
