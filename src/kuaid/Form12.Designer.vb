Namespace kuaid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Me.XSourceList = New System.Windows.Forms.ListBox
        Me.YSourceList = New System.Windows.Forms.ListBox
        Me.XTargetList = New System.Windows.Forms.ListBox
        Me.YTargetList = New System.Windows.Forms.ListBox
        Me.kdstring01 = New System.Windows.Forms.ListBox
        Me.ExtractList = New System.Windows.Forms.ListBox
        Me.kdscount = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TypeList = New System.Windows.Forms.ListBox
        Me.kdlayer = New System.Windows.Forms.ListBox
        Me.SegmentOneList1 = New System.Windows.Forms.ListBox
        Me.SegmentOneList2 = New System.Windows.Forms.ListBox
        Me.SegmentOneList3 = New System.Windows.Forms.ListBox
        Me.SegmentOneList4 = New System.Windows.Forms.ListBox
        Me.SegmentTwoList1 = New System.Windows.Forms.ListBox
        Me.SegmentTwoList2 = New System.Windows.Forms.ListBox
        Me.SegmentTwoList3 = New System.Windows.Forms.ListBox
        Me.SegmentTwoList4 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'XSourceList
        '
        Me.XSourceList.FormattingEnabled = True
        Me.XSourceList.ItemHeight = 12
        Me.XSourceList.Items.AddRange(New Object() {"100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300"})
        Me.XSourceList.Location = New System.Drawing.Point(327, 33)
        Me.XSourceList.Name = "XSourceList"
        Me.XSourceList.Size = New System.Drawing.Size(83, 88)
        Me.XSourceList.TabIndex = 7
        '
        'YSourceList
        '
        Me.YSourceList.FormattingEnabled = True
        Me.YSourceList.ItemHeight = 12
        Me.YSourceList.Items.AddRange(New Object() {"100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300"})
        Me.YSourceList.Location = New System.Drawing.Point(241, 33)
        Me.YSourceList.Name = "YSourceList"
        Me.YSourceList.Size = New System.Drawing.Size(83, 88)
        Me.YSourceList.TabIndex = 7
        '
        'XTargetList
        '
        Me.XTargetList.FormattingEnabled = True
        Me.XTargetList.ItemHeight = 12
        Me.XTargetList.Items.AddRange(New Object() {"12000", "12500", "13000", "13500", "14000", "14500"})
        Me.XTargetList.Location = New System.Drawing.Point(327, 148)
        Me.XTargetList.Name = "XTargetList"
        Me.XTargetList.Size = New System.Drawing.Size(83, 88)
        Me.XTargetList.TabIndex = 7
        '
        'YTargetList
        '
        Me.YTargetList.FormattingEnabled = True
        Me.YTargetList.ItemHeight = 12
        Me.YTargetList.Items.AddRange(New Object() {"12000", "12500", "13000", "13500", "14000", "14500"})
        Me.YTargetList.Location = New System.Drawing.Point(241, 148)
        Me.YTargetList.Name = "YTargetList"
        Me.YTargetList.Size = New System.Drawing.Size(83, 88)
        Me.YTargetList.TabIndex = 7
        '
        'kdstring01
        '
        Me.kdstring01.FormattingEnabled = True
        Me.kdstring01.ItemHeight = 12
        Me.kdstring01.Items.AddRange(New Object() {"项目号", "工程名称", "图名", "图号"})
        Me.kdstring01.Location = New System.Drawing.Point(241, 264)
        Me.kdstring01.Name = "kdstring01"
        Me.kdstring01.Size = New System.Drawing.Size(83, 52)
        Me.kdstring01.TabIndex = 7
        '
        'ExtractList
        '
        Me.ExtractList.FormattingEnabled = True
        Me.ExtractList.ItemHeight = 12
        Me.ExtractList.Items.AddRange(New Object() {"属性", "提取属性1", "提取属性2", "提取属性3", "提取属性4", "提取属性5", "提取属性6", "提取属性7", "提取属性8", "提取属性9"})
        Me.ExtractList.Location = New System.Drawing.Point(241, 377)
        Me.ExtractList.Name = "ExtractList"
        Me.ExtractList.Size = New System.Drawing.Size(83, 208)
        Me.ExtractList.TabIndex = 7
        '
        'kdscount
        '
        Me.kdscount.FormattingEnabled = True
        Me.kdscount.ItemHeight = 12
        Me.kdscount.Items.AddRange(New Object() {"19", "20", "21", "22", "23"})
        Me.kdscount.Location = New System.Drawing.Point(327, 320)
        Me.kdscount.Name = "kdscount"
        Me.kdscount.Size = New System.Drawing.Size(83, 52)
        Me.kdscount.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(315, 604)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "确定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TypeList
        '
        Me.TypeList.FormattingEnabled = True
        Me.TypeList.ItemHeight = 12
        Me.TypeList.Items.AddRange(New Object() {"图层方式输出", "单点方式输出"})
        Me.TypeList.Location = New System.Drawing.Point(241, 603)
        Me.TypeList.Name = "TypeList"
        Me.TypeList.Size = New System.Drawing.Size(70, 40)
        Me.TypeList.TabIndex = 7
        '
        'kdlayer
        '
        Me.kdlayer.FormattingEnabled = True
        Me.kdlayer.ItemHeight = 12
        Me.kdlayer.Items.AddRange(New Object() {"0", "BT1", "BT2", "BT3", "CB", "JD", "NX", "ZZ", "STP"})
        Me.kdlayer.Location = New System.Drawing.Point(241, 687)
        Me.kdlayer.Name = "kdlayer"
        Me.kdlayer.Size = New System.Drawing.Size(83, 76)
        Me.kdlayer.TabIndex = 7
        '
        'SegmentOneList1
        '
        Me.SegmentOneList1.FormattingEnabled = True
        Me.SegmentOneList1.ItemHeight = 12
        Me.SegmentOneList1.Items.AddRange(New Object() {"16", "20", "24", "30", "32"})
        Me.SegmentOneList1.Location = New System.Drawing.Point(16, 33)
        Me.SegmentOneList1.Name = "SegmentOneList1"
        Me.SegmentOneList1.Size = New System.Drawing.Size(134, 40)
        Me.SegmentOneList1.TabIndex = 7
        '
        'SegmentOneList2
        '
        Me.SegmentOneList2.FormattingEnabled = True
        Me.SegmentOneList2.ItemHeight = 12
        Me.SegmentOneList2.Items.AddRange(New Object() {"10", "13", "14"})
        Me.SegmentOneList2.Location = New System.Drawing.Point(16, 97)
        Me.SegmentOneList2.Name = "SegmentOneList2"
        Me.SegmentOneList2.Size = New System.Drawing.Size(134, 40)
        Me.SegmentOneList2.TabIndex = 7
        '
        'SegmentOneList3
        '
        Me.SegmentOneList3.FormattingEnabled = True
        Me.SegmentOneList3.ItemHeight = 12
        Me.SegmentOneList3.Items.AddRange(New Object() {"32", "60", "65", "100", "110"})
        Me.SegmentOneList3.Location = New System.Drawing.Point(16, 161)
        Me.SegmentOneList3.Name = "SegmentOneList3"
        Me.SegmentOneList3.Size = New System.Drawing.Size(134, 40)
        Me.SegmentOneList3.TabIndex = 7
        '
        'SegmentOneList4
        '
        Me.SegmentOneList4.FormattingEnabled = True
        Me.SegmentOneList4.ItemHeight = 12
        Me.SegmentOneList4.Items.AddRange(New Object() {"15", "16", "18", "20", "23", "25", "28", "30", "32", "35", "40", "45", "50", "55", "60"})
        Me.SegmentOneList4.Location = New System.Drawing.Point(16, 225)
        Me.SegmentOneList4.Name = "SegmentOneList4"
        Me.SegmentOneList4.Size = New System.Drawing.Size(134, 40)
        Me.SegmentOneList4.TabIndex = 7
        '
        'SegmentTwoList1
        '
        Me.SegmentTwoList1.FormattingEnabled = True
        Me.SegmentTwoList1.ItemHeight = 12
        Me.SegmentTwoList1.Items.AddRange(New Object() {"2.5", "2", "3"})
        Me.SegmentTwoList1.Location = New System.Drawing.Point(16, 399)
        Me.SegmentTwoList1.Name = "SegmentTwoList1"
        Me.SegmentTwoList1.Size = New System.Drawing.Size(134, 40)
        Me.SegmentTwoList1.TabIndex = 7
        '
        'SegmentTwoList2
        '
        Me.SegmentTwoList2.FormattingEnabled = True
        Me.SegmentTwoList2.ItemHeight = 12
        Me.SegmentTwoList2.Items.AddRange(New Object() {"9", "10", "12"})
        Me.SegmentTwoList2.Location = New System.Drawing.Point(16, 463)
        Me.SegmentTwoList2.Name = "SegmentTwoList2"
        Me.SegmentTwoList2.Size = New System.Drawing.Size(134, 40)
        Me.SegmentTwoList2.TabIndex = 7
        '
        'SegmentTwoList3
        '
        Me.SegmentTwoList3.FormattingEnabled = True
        Me.SegmentTwoList3.ItemHeight = 12
        Me.SegmentTwoList3.Items.AddRange(New Object() {"1", "1.5", "1.8", "4", "1.7", "2"})
        Me.SegmentTwoList3.Location = New System.Drawing.Point(16, 527)
        Me.SegmentTwoList3.Name = "SegmentTwoList3"
        Me.SegmentTwoList3.Size = New System.Drawing.Size(134, 40)
        Me.SegmentTwoList3.TabIndex = 7
        '
        'SegmentTwoList4
        '
        Me.SegmentTwoList4.FormattingEnabled = True
        Me.SegmentTwoList4.ItemHeight = 12
        Me.SegmentTwoList4.Items.AddRange(New Object() {"5.5", "6", "13", "6.5", "7", "12.5"})
        Me.SegmentTwoList4.Location = New System.Drawing.Point(16, 591)
        Me.SegmentTwoList4.Name = "SegmentTwoList4"
        Me.SegmentTwoList4.Size = New System.Drawing.Size(134, 40)
        Me.SegmentTwoList4.TabIndex = 7
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 773)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.SegmentTwoList4)
        Me.Controls.Add(Me.SegmentTwoList3)
        Me.Controls.Add(Me.SegmentTwoList2)
        Me.Controls.Add(Me.SegmentTwoList1)
        Me.Controls.Add(Me.SegmentOneList4)
        Me.Controls.Add(Me.SegmentOneList3)
        Me.Controls.Add(Me.SegmentOneList2)
        Me.Controls.Add(Me.SegmentOneList1)
        Me.Controls.Add(Me.kdlayer)
        Me.Controls.Add(Me.TypeList)
        Me.Controls.Add(Me.kdscount)
        Me.Controls.Add(Me.ExtractList)
        Me.Controls.Add(Me.kdstring01)
        Me.Controls.Add(Me.YTargetList)
        Me.Controls.Add(Me.YSourceList)
        Me.Controls.Add(Me.XTargetList)
        Me.Controls.Add(Me.XSourceList)
        Me.Name = "Form12"
        Me.Text = "Form12"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XSourceList As System.Windows.Forms.ListBox
    Friend WithEvents YSourceList As System.Windows.Forms.ListBox
    Friend WithEvents XTargetList As System.Windows.Forms.ListBox
    Friend WithEvents YTargetList As System.Windows.Forms.ListBox
    Friend WithEvents kdstring01 As System.Windows.Forms.ListBox
    Friend WithEvents ExtractList As System.Windows.Forms.ListBox
    Friend WithEvents kdscount As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TypeList As System.Windows.Forms.ListBox
    Friend WithEvents kdlayer As System.Windows.Forms.ListBox
    Friend WithEvents SegmentOneList1 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentOneList2 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentOneList3 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentOneList4 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentTwoList1 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentTwoList2 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentTwoList3 As System.Windows.Forms.ListBox
    Friend WithEvents SegmentTwoList4 As System.Windows.Forms.ListBox
End Class
End Namespace
