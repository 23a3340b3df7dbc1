''' <summary>
''' Deletes a target directory and then copies a source directory into it each day at configured
''' times, checking once per Timer1 tick and showing the countdown to each next run. At load, the
''' edit controls are filled from the shared settings for paths, times, title and hint. The save
''' button writes the edited values to .\程序配置.xml under 根节点.
''' </summary>
Public Class Form1

    '上一次 Timer1 检查定时的时间
    Private 上次时间 As Date = Now

    '计时器可能晚到而跳过设置的那一秒，所以看 上次 之后到 现在 之间是否经过了今天或昨天的 时间
    Private Function 经过(时间 As String, 上次 As Date, 现在 As Date) As Boolean
        ' Joins today's date with the stored time text and relies on the String-to-Date conversion
        ' to parse it, so "08:30:00" becomes today at 08:30.
        Dim 今天的时间 As Date = 现在.Date & " " & 时间
        ' The second clause handles midnight: with time "23:59:59", a tick at 23:59:58 followed by
        ' one at 00:00:00.5 misses today's time but has passed yesterday's.
        Return (上次 < 今天的时间 AndAlso 今天的时间 <= 现在) OrElse 上次 < 今天的时间.AddDays(-1)
    End Function

    ''' <summary>
    ''' Timer1 ticks every 1000 ms. Each job runs on the first tick at or after its set time, even
    ''' if the timer skipped that second. If both times are equal, the delete runs before the copy.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Each tick covers the span from the previous tick up to now, so consecutive spans never
        ' overlap and a passed time is caught by one tick only.
        Dim 上次 As Date = 上次时间
        上次时间 = Now
        Try
            '定时删除目录，目标目录不存在时没有要删除的
            If 经过(删除目录时间, 上次, 上次时间) AndAlso My.Computer.FileSystem.DirectoryExists(目标目录位置) Then My.Computer.FileSystem.DeleteDirectory(目标目录位置, FileIO.DeleteDirectoryOption.DeleteAllContents)

            '定时复制目录
            If 经过(复制目录时间, 上次, 上次时间) Then My.Computer.FileSystem.CopyDirectory(源目录位置, 目标目录位置)
        Catch ex As IO.IOException
            MsgBox(ex.Message)
        End Try

        '显示时间没用
        Dim 当前时间 As Date = Now
        Dim 下次删除时间, 下次复制时间 As Date
        下次删除时间 = Now.Date & " " & 删除目录时间
        下次复制时间 = Now.Date & " " & 复制目录时间

        ' A time that has already passed today rolls over to tomorrow, while a time exactly equal
        ' to now stays today with zero seconds left.
        If 当前时间 > 下次删除时间 Then 下次删除时间 = 下次删除时间.AddDays(1)
        If 当前时间 > 下次复制时间 Then 下次复制时间 = 下次复制时间.AddDays(1)

        ' DateDiff counts unit boundaries crossed, so from 10:59:59 to 11:00:01 it gives 2
        ' seconds, 1 minute and 1 hour.
        Lab离删除时间.Text = "下次删除目录时间 " & 下次删除时间 & "   离下次删除目录还剩" & DateDiff(DateInterval.Second, 当前时间, 下次删除时间) & "秒 约等于" & DateDiff(DateInterval.Minute, 当前时间, 下次删除时间) & "分钟 约等于" & DateDiff(DateInterval.Hour, 当前时间, 下次删除时间) & "小时"
        Lab离复制时间.Text = "下次复制目录时间 " & 下次复制时间 & "   离下次复制目录还剩" & DateDiff(DateInterval.Second, 当前时间, 下次复制时间) & "秒 约等于" & DateDiff(DateInterval.Minute, 当前时间, 下次复制时间) & "分钟 约等于" & DateDiff(DateInterval.Hour, 当前时间, 下次复制时间) & "小时"

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '窗口大小设置
        Lab提示.Text = 窗口提示
        Me.Text = 窗口标题
        Me.CenterToScreen()

        '设置
        Tex删除目录.Text = 目标目录位置
        Tex复制目录.Text = 源目录位置
        Tex窗口标题.Text = 窗口标题
        Tex窗口提示.Text = 窗口提示
        Mas删除目录时间.Text = 删除目录时间
        Mas复制目录时间.Text = 复制目录时间

    End Sub

    Private Sub But删除目录_Click(sender As Object, e As EventArgs) Handles But删除目录.Click

        Dim 目录对话框 = New FolderBrowserDialog With {
            .Description = "请选择一个要删除的目录"
        }
        If 目录对话框.ShowDialog() = DialogResult.OK Then
            Tex删除目录.Text = 目录对话框.SelectedPath
        End If
        目录对话框.Dispose()
        目录对话框 = Nothing

    End Sub

    Private Sub But复制目录_Click(sender As Object, e As EventArgs) Handles But复制目录.Click

        Dim 目录对话框 = New FolderBrowserDialog With {
            .Description = "请选择一个要复制的目录"
        }
        If 目录对话框.ShowDialog() = DialogResult.OK Then
            Tex复制目录.Text = 目录对话框.SelectedPath
        End If
        目录对话框.Dispose()
        目录对话框 = Nothing

    End Sub

    ''' <summary>
    ''' The relative config path resolves against the process's current directory, which need not be
    ''' the executable's folder.
    ''' </summary>
    Private Sub But保存_Click(sender As Object, e As EventArgs) Handles But保存.Click

        修改节点("根节点", "时间", "删除目录时间", Mas删除目录时间.Text, ".\程序配置.xml")
        修改节点("根节点", "时间", "复制目录时间", Mas复制目录时间.Text, ".\程序配置.xml")

        修改节点("根节点", "目录位置", "源目录位置", Tex复制目录.Text, ".\程序配置.xml")
        修改节点("根节点", "目录位置", "目标目录位置", Tex删除目录.Text, ".\程序配置.xml")

        修改节点("根节点", "提示", "窗口提示", Tex窗口提示.Text, ".\程序配置.xml")
        修改节点("根节点", "提示", "窗口标题", Tex窗口标题.Text, ".\程序配置.xml")

        MsgBox("数据已修改")
        Exit Sub

    End Sub

End Class
