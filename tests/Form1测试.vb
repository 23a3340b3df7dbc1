''' <summary>
''' 每个测试在自己的临时目录中运行，程序配置.xml 写在那里，目录位置是其中的相对路径。
''' 配置模块只在第一次使用时读取一次文件，所以所有测试写入相同的值。
''' </summary>
Public Class Form1测试
    Implements IDisposable

    ''' <summary>
    ''' This is saved so Dispose can restore it; the constructor switches to the temp directory
    ''' because the configuration module reads .\程序配置.xml relative to the current directory.
    ''' </summary>
    Private ReadOnly 原目录 As String = Environment.CurrentDirectory
    Private ReadOnly 临时目录 As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly 窗体 As New Form1

    Public Sub New()
        Directory.CreateDirectory(临时目录)
        Environment.CurrentDirectory = 临时目录
        Dim 配置文件 = <根节点>
                       <时间><删除目录时间>01:02:03</删除目录时间><复制目录时间>04:05:06</复制目录时间></时间>
                       <目录位置><源目录位置>源</源目录位置><目标目录位置>目标</目标目录位置></目录位置>
                       <提示><窗口提示>测试提示</窗口提示><窗口标题>测试标题</窗口标题></提示>
                   </根节点>
        配置文件.Save("程序配置.xml")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        窗体.Dispose()
        删除目录时间 = "01:02:03"
        复制目录时间 = "04:05:06"
        Environment.CurrentDirectory = 原目录
        Directory.Delete(临时目录, True)
    End Sub

    '执行 操作（如点击按钮），并在它打开的模态窗口出现后对其执行 应答
    Private Sub 点击并应答(操作 As Action, 应答 As Action(Of Form))
        ' A WinForms timer ticks through the message loop that ShowDialog runs, so this handler
        ' fires while 操作 is still blocked inside the modal call; it polls every 200 ms until a
        ' modal form exists.
        Dim 计时器 As New Timer With {.Interval = 200}
        AddHandler 计时器.Tick, Sub()
                                 Dim 对话框 = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Modal)
                                 If 对话框 Is Nothing Then Return
                                 计时器.Stop()
                                 应答(对话框)
                             End Sub
        计时器.Start()
        操作()
        计时器.Dispose()
    End Sub

    '确定返回对话框所选的桌面目录，只写入按钮自己的文本框；取消不改变它
    Private Sub 检查选择目录(按钮 As Button, 自己的 As TextBox, 另一个 As TextBox)
        窗体.Show()
        ' The answer selects the first root node of the dialog's tree, which the asserts expect to
        ' be the desktop folder.
        Dim 桌面 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        点击并应答(AddressOf 按钮.PerformClick, Sub(对话框)
                           Dim 目录树 = 对话框.Controls.OfType(Of TreeView).First()
                           目录树.SelectedNode = 目录树.Nodes(0)
                           对话框.AcceptButton.PerformClick()
                       End Sub)
        Assert.Equal(桌面, 自己的.Text)
        Assert.NotEqual(桌面, 另一个.Text)
        点击并应答(AddressOf 按钮.PerformClick, Sub(对话框) 对话框.DialogResult = DialogResult.Cancel)
        Assert.Equal(桌面, 自己的.Text)
    End Sub

    <Fact>
    Public Sub 删除目录按钮选择目录()
        检查选择目录(窗体.But删除目录, 窗体.Tex删除目录, 窗体.Tex复制目录)
    End Sub

    <Fact>
    Public Sub 复制目录按钮选择目录()
        检查选择目录(窗体.But复制目录, 窗体.Tex复制目录, 窗体.Tex删除目录)
    End Sub

    <Fact>
    Public Sub 启动时显示配置()
        窗体.Show()
        Assert.Equal("测试标题", 窗体.Text)
        Assert.Equal("测试提示", 窗体.Lab提示.Text)
        ' The delete box shows the target location and the copy box shows the source location,
        ' matching the directory each timed action works on.
        Assert.Equal({"目标", "源", "测试标题", "测试提示", "01:02:03", "04:05:06"},
                     {窗体.Tex删除目录.Text, 窗体.Tex复制目录.Text, 窗体.Tex窗口标题.Text, 窗体.Tex窗口提示.Text, 窗体.Mas删除目录时间.Text, 窗体.Mas复制目录时间.Text})
    End Sub

    <Fact>
    Public Sub 保存写入各自节点()
        窗体.Show()
        窗体.Mas删除目录时间.Text = "07:08:09"
        窗体.Mas复制目录时间.Text = "10:11:12"
        窗体.Tex删除目录.Text = "新目标"
        窗体.Tex复制目录.Text = "新源"
        窗体.Tex窗口提示.Text = "新提示"
        窗体.Tex窗口标题.Text = "新标题"
        点击并应答(AddressOf 窗体.But保存.PerformClick, Sub(对话框) 对话框.Close())
        Dim 配置文件 = XDocument.Load("程序配置.xml").Root
        Assert.Equal({"07:08:09", "10:11:12", "新源", "新目标", "新提示", "新标题"},
                     {配置文件.<时间>.<删除目录时间>.Value, 配置文件.<时间>.<复制目录时间>.Value, 配置文件.<目录位置>.<源目录位置>.Value,
                      配置文件.<目录位置>.<目标目录位置>.Value, 配置文件.<提示>.<窗口提示>.Value, 配置文件.<提示>.<窗口标题>.Value})
    End Sub

    '在一秒刚开始时交给 设置 这一秒的时间，再调用 Timer1 的处理程序
    Private Sub 计时(Optional 设置 As Action(Of Date) = Nothing)
        ' Sleeps to the next whole second, so the handler runs early in a second the setter can
        ' name exactly; for example, at millisecond 300 it waits 700 ms.
        Threading.Thread.Sleep(1000 - Now.Millisecond)
        Dim 现在 = Now
        设置?.Invoke(现在.AddMilliseconds(-现在.Millisecond))
        GetType(Form1).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(窗体, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub 到时删除目标目录()
        Directory.CreateDirectory(Path.Combine("目标", "子"))
        File.WriteAllText(Path.Combine("目标", "子", "旧.txt"), "旧")
        计时(Sub(这一秒) 删除目录时间 = 这一秒.ToString("HH:mm:ss"))
        Assert.False(Directory.Exists("目标"))
        '计时器跳过了设置的那一秒，下一次触发时仍然删除
        Directory.CreateDirectory("目标")
        计时(Sub(这一秒) 删除目录时间 = 这一秒.AddSeconds(1).ToString("HH:mm:ss"))
        Threading.Thread.Sleep(1000)
        计时()
        Assert.False(Directory.Exists("目标"))
    End Sub

    <Fact>
    Public Sub 到时复制源目录()
        Directory.CreateDirectory(Path.Combine("源", "子"))
        File.WriteAllText(Path.Combine("源", "子", "数据.txt"), "数据")
        '目标目录还不存在，两个时间相同：先删除（没有要删除的），再复制
        计时(Sub(这一秒)
               删除目录时间 = 这一秒.ToString("HH:mm:ss")
               复制目录时间 = 删除目录时间
           End Sub)
        Assert.Equal("数据", File.ReadAllText(Path.Combine("目标", "子", "数据.txt")))
        '目标中已有同名文件，复制失败时显示消息，程序继续运行
        Dim 已提示 = False
        点击并应答(Sub() 计时(Sub(这一秒) 复制目录时间 = 这一秒.ToString("HH:mm:ss")),
                 Sub(对话框)
                     已提示 = True
                     对话框.Close()
                 End Sub)
        Assert.True(已提示)
    End Sub

    '删除在 90 秒后，今天；复制在 90 秒前，所以是明天
    <Fact>
    Public Sub 显示下次时间和剩余时间()
        Dim 现在 As Date
        计时(Sub(这一秒)
               现在 = 这一秒
               删除目录时间 = 这一秒.AddSeconds(90).ToString("HH:mm:ss")
               复制目录时间 = 这一秒.AddSeconds(-90).ToString("HH:mm:ss")
           End Sub)
        Assert.StartsWith("下次删除目录时间 " & 现在.AddSeconds(90) & "   离下次删除目录还剩89秒", 窗体.Lab离删除时间.Text)
        ' The delete time is 90 s ahead; the copy time is 90 s behind, so it rolls to tomorrow,
        ' 86400 − 90 = 86310 s away. The expected counts are one below these.
        Assert.StartsWith("下次复制目录时间 " & 现在.AddSeconds(-90).AddDays(1) & "   离下次复制目录还剩86309秒", 窗体.Lab离复制时间.Text)
    End Sub

End Class
