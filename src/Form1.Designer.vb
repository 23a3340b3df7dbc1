<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lab提示 = New System.Windows.Forms.Label()
        Me.Lab离删除时间 = New System.Windows.Forms.Label()
        Me.Lab离复制时间 = New System.Windows.Forms.Label()
        Me.Mas删除目录时间 = New System.Windows.Forms.MaskedTextBox()
        Me.Lab删除目录时间 = New System.Windows.Forms.Label()
        Me.Mas复制目录时间 = New System.Windows.Forms.MaskedTextBox()
        Me.Lab复制目录时间 = New System.Windows.Forms.Label()
        Me.Lab复制目录 = New System.Windows.Forms.Label()
        Me.Lab删除目录 = New System.Windows.Forms.Label()
        Me.Tex删除目录 = New System.Windows.Forms.TextBox()
        Me.Tex复制目录 = New System.Windows.Forms.TextBox()
        Me.But删除目录 = New System.Windows.Forms.Button()
        Me.But复制目录 = New System.Windows.Forms.Button()
        Me.Tex窗口标题 = New System.Windows.Forms.TextBox()
        Me.Tex窗口提示 = New System.Windows.Forms.TextBox()
        Me.Lab窗口标题 = New System.Windows.Forms.Label()
        Me.Lab窗口提示 = New System.Windows.Forms.Label()
        Me.Gro系统设置 = New System.Windows.Forms.GroupBox()
        Me.But保存 = New System.Windows.Forms.Button()
        Me.Gro系统设置.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Lab提示
        '
        Me.Lab提示.Font = New System.Drawing.Font("华文琥珀", 38.0!)
        Me.Lab提示.ForeColor = System.Drawing.Color.Red
        Me.Lab提示.Location = New System.Drawing.Point(626, 13)
        Me.Lab提示.Name = "Lab提示"
        Me.Lab提示.Size = New System.Drawing.Size(380, 192)
        Me.Lab提示.TabIndex = 0
        Me.Lab提示.Text = "数据库备份程序正在运行，请勿关闭此窗口"
        '
        'Lab离删除时间
        '
        Me.Lab离删除时间.AutoSize = True
        Me.Lab离删除时间.Location = New System.Drawing.Point(10, 13)
        Me.Lab离删除时间.Name = "Lab离删除时间"
        Me.Lab离删除时间.Size = New System.Drawing.Size(0, 12)
        Me.Lab离删除时间.TabIndex = 1
        '
        'Lab离复制时间
        '
        Me.Lab离复制时间.AutoSize = True
        Me.Lab离复制时间.Location = New System.Drawing.Point(10, 36)
        Me.Lab离复制时间.Name = "Lab离复制时间"
        Me.Lab离复制时间.Size = New System.Drawing.Size(0, 12)
        Me.Lab离复制时间.TabIndex = 2
        '
        'Mas删除目录时间
        '
        Me.Mas删除目录时间.Location = New System.Drawing.Point(536, 20)
        Me.Mas删除目录时间.Mask = "90:00:00"
        Me.Mas删除目录时间.Name = "Mas删除目录时间"
        Me.Mas删除目录时间.Size = New System.Drawing.Size(61, 21)
        Me.Mas删除目录时间.TabIndex = 4
        Me.Mas删除目录时间.Text = "164700"
        '
        'Lab删除目录时间
        '
        Me.Lab删除目录时间.AutoSize = True
        Me.Lab删除目录时间.Location = New System.Drawing.Point(453, 24)
        Me.Lab删除目录时间.Name = "Lab删除目录时间"
        Me.Lab删除目录时间.Size = New System.Drawing.Size(89, 12)
        Me.Lab删除目录时间.TabIndex = 5
        Me.Lab删除目录时间.Text = "删除目录时间："
        '
        'Mas复制目录时间
        '
        Me.Mas复制目录时间.Location = New System.Drawing.Point(536, 47)
        Me.Mas复制目录时间.Mask = "90:00:00"
        Me.Mas复制目录时间.Name = "Mas复制目录时间"
        Me.Mas复制目录时间.Size = New System.Drawing.Size(61, 21)
        Me.Mas复制目录时间.TabIndex = 6
        Me.Mas复制目录时间.Text = "165000"
        '
        'Lab复制目录时间
        '
        Me.Lab复制目录时间.AutoSize = True
        Me.Lab复制目录时间.Location = New System.Drawing.Point(453, 51)
        Me.Lab复制目录时间.Name = "Lab复制目录时间"
        Me.Lab复制目录时间.Size = New System.Drawing.Size(89, 12)
        Me.Lab复制目录时间.TabIndex = 7
        Me.Lab复制目录时间.Text = "复制目录时间："
        '
        'Lab复制目录
        '
        Me.Lab复制目录.AutoSize = True
        Me.Lab复制目录.Location = New System.Drawing.Point(7, 51)
        Me.Lab复制目录.Name = "Lab复制目录"
        Me.Lab复制目录.Size = New System.Drawing.Size(65, 12)
        Me.Lab复制目录.TabIndex = 9
        Me.Lab复制目录.Text = "复制目录："
        '
        'Lab删除目录
        '
        Me.Lab删除目录.AutoSize = True
        Me.Lab删除目录.Location = New System.Drawing.Point(7, 24)
        Me.Lab删除目录.Name = "Lab删除目录"
        Me.Lab删除目录.Size = New System.Drawing.Size(65, 12)
        Me.Lab删除目录.TabIndex = 8
        Me.Lab删除目录.Text = "删除目录："
        '
        'Tex删除目录
        '
        Me.Tex删除目录.Location = New System.Drawing.Point(66, 20)
        Me.Tex删除目录.Name = "Tex删除目录"
        Me.Tex删除目录.Size = New System.Drawing.Size(338, 21)
        Me.Tex删除目录.TabIndex = 10
        '
        'Tex复制目录
        '
        Me.Tex复制目录.Location = New System.Drawing.Point(66, 47)
        Me.Tex复制目录.Name = "Tex复制目录"
        Me.Tex复制目录.Size = New System.Drawing.Size(338, 21)
        Me.Tex复制目录.TabIndex = 11
        '
        'But删除目录
        '
        Me.But删除目录.Location = New System.Drawing.Point(410, 19)
        Me.But删除目录.Name = "But删除目录"
        Me.But删除目录.Size = New System.Drawing.Size(35, 23)
        Me.But删除目录.TabIndex = 12
        Me.But删除目录.Text = "..."
        Me.But删除目录.UseVisualStyleBackColor = True
        '
        'But复制目录
        '
        Me.But复制目录.Location = New System.Drawing.Point(410, 46)
        Me.But复制目录.Name = "But复制目录"
        Me.But复制目录.Size = New System.Drawing.Size(35, 23)
        Me.But复制目录.TabIndex = 13
        Me.But复制目录.Text = "..."
        Me.But复制目录.UseVisualStyleBackColor = True
        '
        'Tex窗口标题
        '
        Me.Tex窗口标题.Location = New System.Drawing.Point(66, 101)
        Me.Tex窗口标题.Name = "Tex窗口标题"
        Me.Tex窗口标题.Size = New System.Drawing.Size(379, 21)
        Me.Tex窗口标题.TabIndex = 17
        '
        'Tex窗口提示
        '
        Me.Tex窗口提示.Location = New System.Drawing.Point(66, 74)
        Me.Tex窗口提示.Name = "Tex窗口提示"
        Me.Tex窗口提示.Size = New System.Drawing.Size(379, 21)
        Me.Tex窗口提示.TabIndex = 16
        '
        'Lab窗口标题
        '
        Me.Lab窗口标题.AutoSize = True
        Me.Lab窗口标题.Location = New System.Drawing.Point(7, 105)
        Me.Lab窗口标题.Name = "Lab窗口标题"
        Me.Lab窗口标题.Size = New System.Drawing.Size(65, 12)
        Me.Lab窗口标题.TabIndex = 15
        Me.Lab窗口标题.Text = "窗口标题："
        '
        'Lab窗口提示
        '
        Me.Lab窗口提示.AutoSize = True
        Me.Lab窗口提示.Location = New System.Drawing.Point(7, 78)
        Me.Lab窗口提示.Name = "Lab窗口提示"
        Me.Lab窗口提示.Size = New System.Drawing.Size(65, 12)
        Me.Lab窗口提示.TabIndex = 14
        Me.Lab窗口提示.Text = "窗口提示："
        '
        'Gro系统设置
        '
        Me.Gro系统设置.Controls.Add(Me.But保存)
        Me.Gro系统设置.Controls.Add(Me.Tex删除目录)
        Me.Gro系统设置.Controls.Add(Me.Tex窗口标题)
        Me.Gro系统设置.Controls.Add(Me.Tex窗口提示)
        Me.Gro系统设置.Controls.Add(Me.Mas删除目录时间)
        Me.Gro系统设置.Controls.Add(Me.Lab窗口标题)
        Me.Gro系统设置.Controls.Add(Me.Lab窗口提示)
        Me.Gro系统设置.Controls.Add(Me.Mas复制目录时间)
        Me.Gro系统设置.Controls.Add(Me.But复制目录)
        Me.Gro系统设置.Controls.Add(Me.But删除目录)
        Me.Gro系统设置.Controls.Add(Me.Tex复制目录)
        Me.Gro系统设置.Controls.Add(Me.Lab删除目录时间)
        Me.Gro系统设置.Controls.Add(Me.Lab复制目录时间)
        Me.Gro系统设置.Controls.Add(Me.Lab删除目录)
        Me.Gro系统设置.Controls.Add(Me.Lab复制目录)
        Me.Gro系统设置.Location = New System.Drawing.Point(12, 66)
        Me.Gro系统设置.Name = "Gro系统设置"
        Me.Gro系统设置.Size = New System.Drawing.Size(608, 139)
        Me.Gro系统设置.TabIndex = 18
        Me.Gro系统设置.TabStop = False
        Me.Gro系统设置.Text = "系统设置"
        '
        'But保存
        '
        Me.But保存.Location = New System.Drawing.Point(455, 74)
        Me.But保存.Name = "But保存"
        Me.But保存.Size = New System.Drawing.Size(142, 48)
        Me.But保存.TabIndex = 18
        Me.But保存.Text = "保 存(&B)"
        Me.But保存.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 215)
        Me.Controls.Add(Me.Gro系统设置)
        Me.Controls.Add(Me.Lab离复制时间)
        Me.Controls.Add(Me.Lab离删除时间)
        Me.Controls.Add(Me.Lab提示)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "备份HSP和NBHSP数据库 [晚上2点备份]"
        Me.Gro系统设置.ResumeLayout(False)
        Me.Gro系统设置.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lab提示 As System.Windows.Forms.Label
    Friend WithEvents Lab离删除时间 As System.Windows.Forms.Label
    Friend WithEvents Lab离复制时间 As System.Windows.Forms.Label
    Friend WithEvents Mas删除目录时间 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Lab删除目录时间 As System.Windows.Forms.Label
    Friend WithEvents Mas复制目录时间 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Lab复制目录时间 As System.Windows.Forms.Label
    Friend WithEvents Lab复制目录 As System.Windows.Forms.Label
    Friend WithEvents Lab删除目录 As System.Windows.Forms.Label
    Friend WithEvents Tex删除目录 As System.Windows.Forms.TextBox
    Friend WithEvents Tex复制目录 As System.Windows.Forms.TextBox
    Friend WithEvents But删除目录 As System.Windows.Forms.Button
    Friend WithEvents But复制目录 As System.Windows.Forms.Button
    Friend WithEvents Tex窗口标题 As System.Windows.Forms.TextBox
    Friend WithEvents Tex窗口提示 As System.Windows.Forms.TextBox
    Friend WithEvents Lab窗口标题 As System.Windows.Forms.Label
    Friend WithEvents Lab窗口提示 As System.Windows.Forms.Label
    Friend WithEvents Gro系统设置 As System.Windows.Forms.GroupBox
    Friend WithEvents But保存 As System.Windows.Forms.Button

End Class
