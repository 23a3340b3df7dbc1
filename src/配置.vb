''' <summary>
''' Reads settings from 程序配置.xml in the current directory through the field initializers, which run
''' when the module is first used. 读取节点 returns one element's text by its root/parent/node path.
''' 修改节点 rewrites one element and saves the file, but leaves these fields unchanged.
''' </summary>
Module 配置

    '程序配置.xml 中的设置，程序启动时读取
    Public 删除目录时间 As String = 读取节点("根节点", "时间", "删除目录时间", ".\程序配置.xml")
    Public 复制目录时间 As String = 读取节点("根节点", "时间", "复制目录时间", ".\程序配置.xml")
    Public 源目录位置 As String = 读取节点("根节点", "目录位置", "源目录位置", ".\程序配置.xml")
    Public 目标目录位置 As String = 读取节点("根节点", "目录位置", "目标目录位置", ".\程序配置.xml")
    Public 窗口提示 As String = 读取节点("根节点", "提示", "窗口提示", ".\程序配置.xml")
    Public 窗口标题 As String = 读取节点("根节点", "提示", "窗口标题", ".\程序配置.xml")

    Public Function 读取节点(根节点 As String, 父节点 As String, 节点 As String, 文件 As String) As String

        Dim 文档 As New XmlDocument
        文档.Load(文件)
        ' If the path matches no element, SelectSingleNode returns Nothing and reading InnerText
        ' throws.
        Return 文档.SelectSingleNode(根节点 & "/" & 父节点 & "/" & 节点).InnerText

    End Function

    Public Sub 修改节点(根节点 As String, 父节点 As String, 节点 As String, 值 As String, 文件 As String)

        Dim 文档 As New XmlDocument
        文档.Load(文件)
        文档.SelectSingleNode(根节点 & "/" & 父节点 & "/" & 节点).InnerText = 值
        文档.Save(文件)

    End Sub

End Module
