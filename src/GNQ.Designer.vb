Partial Class GNQ
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Tab1 = Me.Factory.CreateRibbonTab
        Me.GrpGJX = Me.Factory.CreateRibbonGroup
        Me.TaskPaneToggle = Me.Factory.CreateRibbonToggleButton
        Me.DH = Me.Factory.CreateRibbonCheckBox
        Me.CSgroup = Me.Factory.CreateRibbonGroup
        Me.DXgroup = Me.Factory.CreateRibbonGroup
        Me.ZSgroup = Me.Factory.CreateRibbonGroup
        Me.SJgroup = Me.Factory.CreateRibbonGroup
        Me.SJformat = Me.Factory.CreateRibbonGroup
        Me.KJgroup = Me.Factory.CreateRibbonGroup
        Me.YJgroup = Me.Factory.CreateRibbonGroup
        Me.WJgroup = Me.Factory.CreateRibbonGroup
        Me.SYgroup = Me.Factory.CreateRibbonGroup
        Me.GZBgroup = Me.Factory.CreateRibbonGroup
        Me.ZSgroup_2 = Me.Factory.CreateRibbonGroup
        Me.DYGCSgroup = Me.Factory.CreateRibbonGroup
        Me.PJ = Me.Factory.CreateRibbonGroup
        Me.Autofilter = Me.Factory.CreateRibbonGroup
        Me.BGGgroup = Me.Factory.CreateRibbonGroup
        Me.Tab1.SuspendLayout()
        Me.GrpGJX.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Groups.Add(Me.GrpGJX)
        Me.Tab1.Groups.Add(Me.CSgroup)
        Me.Tab1.Groups.Add(Me.DXgroup)
        Me.Tab1.Groups.Add(Me.ZSgroup)
        Me.Tab1.Groups.Add(Me.SJgroup)
        Me.Tab1.Groups.Add(Me.SJformat)
        Me.Tab1.Groups.Add(Me.KJgroup)
        Me.Tab1.Groups.Add(Me.YJgroup)
        Me.Tab1.Groups.Add(Me.WJgroup)
        Me.Tab1.Groups.Add(Me.SYgroup)
        Me.Tab1.Groups.Add(Me.GZBgroup)
        Me.Tab1.Groups.Add(Me.ZSgroup_2)
        Me.Tab1.Groups.Add(Me.DYGCSgroup)
        Me.Tab1.Groups.Add(Me.PJ)
        Me.Tab1.Groups.Add(Me.Autofilter)
        Me.Tab1.Groups.Add(Me.BGGgroup)
        Me.Tab1.Label = "GNQ"
        Me.Tab1.Name = "Tab1"
        '
        'GrpGJX
        '
        Me.GrpGJX.Items.Add(Me.TaskPaneToggle)
        Me.GrpGJX.Items.Add(Me.DH)
        Me.GrpGJX.Label = "工具箱"
        Me.GrpGJX.Name = "GrpGJX"
        '
        'TaskPaneToggle
        '
        Me.TaskPaneToggle.Label = "任务窗格"
        Me.TaskPaneToggle.Name = "TaskPaneToggle"
        '
        'DH
        '
        Me.DH.Label = "启动时显示"
        Me.DH.Name = "DH"
        '
        'groups that ZHSZ switches; the dialogs' buttons stand in them
        '
        Me.CSgroup.Label = "CSgroup"
        Me.CSgroup.Name = "CSgroup"
        Me.DXgroup.Label = "DXgroup"
        Me.DXgroup.Name = "DXgroup"
        Me.ZSgroup.Label = "ZSgroup"
        Me.ZSgroup.Name = "ZSgroup"
        Me.SJgroup.Label = "SJgroup"
        Me.SJgroup.Name = "SJgroup"
        Me.SJformat.Label = "SJformat"
        Me.SJformat.Name = "SJformat"
        Me.KJgroup.Label = "KJgroup"
        Me.KJgroup.Name = "KJgroup"
        Me.YJgroup.Label = "YJgroup"
        Me.YJgroup.Name = "YJgroup"
        Me.WJgroup.Label = "WJgroup"
        Me.WJgroup.Name = "WJgroup"
        Me.SYgroup.Label = "SYgroup"
        Me.SYgroup.Name = "SYgroup"
        Me.GZBgroup.Label = "GZBgroup"
        Me.GZBgroup.Name = "GZBgroup"
        Me.ZSgroup_2.Label = "ZSgroup_2"
        Me.ZSgroup_2.Name = "ZSgroup_2"
        Me.DYGCSgroup.Label = "DYGCSgroup"
        Me.DYGCSgroup.Name = "DYGCSgroup"
        Me.PJ.Label = "PJ"
        Me.PJ.Name = "PJ"
        Me.Autofilter.Label = "Autofilter"
        Me.Autofilter.Name = "Autofilter"
        Me.BGGgroup.Label = "BGGgroup"
        Me.BGGgroup.Name = "BGGgroup"
        Me.PXbutton = Me.Factory.CreateRibbonButton : Me.GZBgroup.Items.Add(Me.PXbutton) : Me.PXbutton.Label = "表格排序定位" : Me.PXbutton.Name = "PXbutton"
        Me.ZHSZbutton = Me.Factory.CreateRibbonButton : Me.CSgroup.Items.Add(Me.ZHSZbutton) : Me.ZHSZbutton.Label = "EXCEL必备工具箱-设置" : Me.ZHSZbutton.Name = "ZHSZbutton"
        Me.HBDbutton = Me.Factory.CreateRibbonButton : Me.WJgroup.Items.Add(Me.HBDbutton) : Me.HBDbutton.Label = "EXCEL必备系列工具箱" : Me.HBDbutton.Name = "HBDbutton"
        Me.Crjghbutton = Me.Factory.CreateRibbonButton : Me.ZSgroup.Items.Add(Me.Crjghbutton) : Me.Crjghbutton.Label = "插入间隔空行" : Me.Crjghbutton.Name = "Crjghbutton"
        Me.RibbonIcobutton = Me.Factory.CreateRibbonButton : Me.WJgroup.Items.Add(Me.RibbonIcobutton) : Me.RibbonIcobutton.Label = "文件合集" : Me.RibbonIcobutton.Name = "RibbonIcobutton"
        '
        Me.PLButton = Me.Factory.CreateRibbonButton
        Me.DYGCSgroup.Items.Add(Me.PLButton)
        Me.PLButton.Label = "PL"
        Me.PLButton.Name = "PLButton"
        '
        Me.QZFQZFButton = Me.Factory.CreateRibbonButton
        Me.DYGCSgroup.Items.Add(Me.QZFQZFButton)
        Me.QZFQZFButton.Label = "QZFQZF"
        Me.QZFQZFButton.Name = "QZFQZFButton"
        Me.DDBT_1Button = Me.Factory.CreateRibbonButton
        Me.SJformat.Items.Add(Me.DDBT_1Button)
        Me.DDBT_1Button.Label = "平方处理"
        Me.DDBT_1Button.Name = "DDBT_1Button"
        '
        Me.CZJSButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.CZJSButton)
        Me.CZJSButton.Label = "唱唱锦霜"
        Me.CZJSButton.Name = "CZJSButton"
        Me.CJTHButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.CJTHButton)
        Me.CJTHButton.Label = "CJTH"
        Me.CJTHButton.Name = "CJTHButton"
        '
        Me.JMJMButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.JMJMButton)
        Me.JMJMButton.Label = "JMJM"
        Me.JMJMButton.Name = "JMJMButton"
        Me.WJHB1Button = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.WJHB1Button)
        Me.WJHB1Button.Label = "WJHB1"
        Me.WJHB1Button.Name = "WJHB1Button"
        Me.WJMLButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.WJMLButton)
        Me.WJMLButton.Label = "WJML"
        Me.WJMLButton.Name = "WJMLButton"
        Me.PLZHWJBBButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.PLZHWJBBButton)
        Me.PLZHWJBBButton.Label = "按要求批量新建文件夹（非递归）"
        Me.PLZHWJBBButton.Name = "PLZHWJBBButton"
        Me.PLXGWJMButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.PLXGWJMButton)
        Me.PLXGWJMButton.Label = "PLXGWJM"
        Me.PLXGWJMButton.Name = "PLXGWJMButton"
        '
        Me.WJHBButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.WJHBButton)
        Me.WJHBButton.Label = "多文件移入总表"
        Me.WJHBButton.Name = "WJHBButton"
        Me.PLQCBHSTButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.PLQCBHSTButton)
        Me.PLQCBHSTButton.Label = "多簿相同表汇总"
        Me.PLQCBHSTButton.Name = "PLQCBHSTButton"
        Me.SJSJButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.SJSJButton)
        Me.SJSJButton.Label = "数据收集"
        Me.SJSJButton.Name = "SJSJButton"
        Me.BGBJButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.BGBJButton)
        Me.BGBJButton.Label = "表格比对(指定主键)---EXCEL必备工具箱V15.95"
        Me.BGBJButton.Name = "BGBJButton"
        Me.BGHBButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.BGHBButton)
        Me.BGHBButton.Label = "表格合并"
        Me.BGHBButton.Name = "BGHBButton"
        Me.FLHZ_SJLYButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.FLHZ_SJLYButton)
        Me.FLHZ_SJLYButton.Label = "通用数据提取"
        Me.FLHZ_SJLYButton.Name = "FLHZ_SJLYButton"
        Me.DBHZButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.DBHZButton)
        Me.DBHZButton.Label = "数据标签整理应用"
        Me.DBHZButton.Name = "DBHZButton"
        '
        Me.PLFYFButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.PLFYFButton)
        Me.PLFYFButton.Label = "按行/列打印分页符"
        Me.PLFYFButton.Name = "PLFYFButton"
        Me.TYZJFG1Button = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.TYZJFG1Button)
        Me.TYZJFG1Button.Label = "页面设置"
        Me.TYZJFG1Button.Name = "TYZJFG1Button"
        Me.PLXGYMSZButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.PLXGYMSZButton)
        Me.PLXGYMSZButton.Label = "PLXGYMSZ"
        Me.PLXGYMSZButton.Name = "PLXGYMSZButton"
        Me.PLDYButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.PLDYButton)
        Me.PLDYButton.Label = "PLDY"
        Me.PLDYButton.Name = "PLDYButton"
        Me.PLDYwordButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.PLDYwordButton)
        Me.PLDYwordButton.Label = "批量多页转单页"
        Me.PLDYwordButton.Name = "PLDYwordButton"
        Me.FLButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.FLButton)
        Me.FLButton.Label = "按页面分拆工作表"
        Me.FLButton.Name = "FLButton"
        '
        Me.FLXSButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.FLXSButton)
        Me.FLXSButton.Label = "复利系数"
        Me.FLXSButton.Name = "FLXSButton"
        Me.SJZHButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.SJZHButton)
        Me.SJZHButton.Label = "数据转换selecti"
        Me.SJZHButton.Name = "SJZHButton"
        Me.SSWRButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.SSWRButton)
        Me.SSWRButton.Label = "数组转置"
        Me.SSWRButton.Name = "SSWRButton"
        Me.QNYCXJButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.QNYCXJButton)
        Me.QNYCXJButton.Label = "QNYCXJ"
        Me.QNYCXJButton.Name = "QNYCXJButton"
        Me.FJQHButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.FJQHButton)
        Me.FJQHButton.Label = "分级求和"
        Me.FJQHButton.Name = "FJQHButton"
        Me.GSJSButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.GSJSButton)
        Me.GSJSButton.Label = "个税计算"
        Me.GSJSButton.Name = "GSJSButton"
        '
        Me.TYRQButton = Me.Factory.CreateRibbonButton
        Me.SJformat.Items.Add(Me.TYRQButton)
        Me.TYRQButton.Label = "统一日期格式"
        Me.TYRQButton.Name = "TYRQButton"
        Me.DWDTHButton = Me.Factory.CreateRibbonButton
        Me.DYGCSgroup.Items.Add(Me.DWDTHButton)
        Me.DWDTHButton.Label = "DWDTH"
        Me.DWDTHButton.Name = "DWDTHButton"
        Me.RegExTestButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.RegExTestButton)
        Me.RegExTestButton.Label = "正規表現テスト"
        Me.RegExTestButton.Name = "RegExTestButton"
        Me.APZSXButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.APZSXButton)
        Me.APZSXButton.Label = "按条件分组处理"
        Me.APZSXButton.Name = "APZSXButton"
        Me.CXHBDYGButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.CXHBDYGButton)
        Me.CXHBDYGButton.Label = "制作动态超链接"
        Me.CXHBDYGButton.Name = "CXHBDYGButton"
        Me.ZDCSButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.ZDCSButton)
        Me.ZDCSButton.Label = "ZDCS"
        Me.ZDCSButton.Name = "ZDCSButton"
        '
        Me.TPDYGSXButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.TPDYGSXButton)
        Me.TPDYGSXButton.Label = "图片大小设置"
        Me.TPDYGSXButton.Name = "TPDYGSXButton"
        Me.TPJSButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.TPJSButton)
        Me.TPJSButton.Label = "图片统计"
        Me.TPJSButton.Name = "TPJSButton"
        Me.TPSXButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.TPSXButton)
        Me.TPSXButton.Label = "文本转图片"
        Me.TPSXButton.Name = "TPSXButton"
        Me.DCTPButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.DCTPButton)
        Me.DCTPButton.Label = "DCTP"
        Me.DCTPButton.Name = "DCTPButton"
        Me.KCHButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.KCHButton)
        Me.KCHButton.Label = "添加水印"
        Me.KCHButton.Name = "KCHButton"
        '
        Me.PLTJTPButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.PLTJTPButton)
        Me.PLTJTPButton.Label = "选择数据所在文件夹(如调用，别忘Rem 即可退出MyStart，返厚初中高三九年级数学学习)"
        Me.PLTJTPButton.Name = "PLTJTPButton"
        Me.XZWLTPButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.XZWLTPButton)
        Me.XZWLTPButton.Label = "XZWLTP"
        Me.XZWLTPButton.Name = "XZWLTPButton"
        Me.LXBZButton = Me.Factory.CreateRibbonButton
        Me.WJgroup.Items.Add(Me.LXBZButton)
        Me.LXBZButton.Label = "光盘与软件下载/获取密码"
        Me.LXBZButton.Name = "LXBZButton"
        Me.WSJTButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.WSJTButton)
        Me.WSJTButton.Label = "WSJT"
        Me.WSJTButton.Name = "WSJTButton"
        Me.QRTXMButton = Me.Factory.CreateRibbonButton
        Me.SYgroup.Items.Add(Me.QRTXMButton)
        Me.QRTXMButton.Label = "QRTXM"
        Me.QRTXMButton.Name = "QRTXMButton"
        '
        Me.MBButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.MBButton)
        Me.MBButton.Label = "MB"
        Me.MBButton.Name = "MBButton"
        Me.MLButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.MLButton)
        Me.MLButton.Label = "压缩.xls"
        Me.MLButton.Name = "MLButton"
        Me.GSZCZButton = Me.Factory.CreateRibbonButton
        Me.DXgroup.Items.Add(Me.GSZCZButton)
        Me.GSZCZButton.Label = "创建工程/新建台账/表头筛选"
        Me.GSZCZButton.Name = "GSZCZButton"
        Me.WDJFButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.WDJFButton)
        Me.WDJFButton.Label = "仅删除未使用此项目"
        Me.WDJFButton.Name = "WDJFButton"
        Me.CZGZBButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.CZGZBButton)
        Me.CZGZBButton.Label = "COMMAND SCRIPT-"
        Me.CZGZBButton.Name = "CZGZBButton"
        Me.GSZSButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.GSZSButton)
        Me.GSZSButton.Label = "工作表工具"
        Me.GSZSButton.Name = "GSZSButton"
        '
        Me.XZDYGButton = Me.Factory.CreateRibbonButton
        Me.DYGCSgroup.Items.Add(Me.XZDYGButton)
        Me.XZDYGButton.Label = "多区域复制"
        Me.XZDYGButton.Name = "XZDYGButton"
        Me.PLGZBMCButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.PLGZBMCButton)
        Me.PLGZBMCButton.Label = "条件设置备注内容"
        Me.PLGZBMCButton.Name = "PLGZBMCButton"
        Me.FGBGButton = Me.Factory.CreateRibbonButton
        Me.GZBgroup.Items.Add(Me.FGBGButton)
        Me.FGBGButton.Label = "拆分表格"
        Me.FGBGButton.Name = "FGBGButton"
        Me.HBDYGButton = Me.Factory.CreateRibbonButton
        Me.DYGCSgroup.Items.Add(Me.HBDYGButton)
        Me.HBDYGButton.Label = "合并单元格"
        Me.HBDYGButton.Name = "HBDYGButton"
        Me.XZFJButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.XZFJButton)
        Me.XZFJButton.Label = "V6.5跨表更新-示例工作室"
        Me.XZFJButton.Name = "XZFJButton"
        Me.PLSCKHLButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.PLSCKHLButton)
        Me.PLSCKHLButton.Label = "判断某行或列数据为零或空格则删除"
        Me.PLSCKHLButton.Name = "PLSCKHLButton"
        '
        Me.PTMailButton = Me.Factory.CreateRibbonButton
        Me.YJgroup.Items.Add(Me.PTMailButton)
        Me.PTMailButton.Label = "发送邮件"
        Me.PTMailButton.Name = "PTMailButton"
        Me.SJRGLButton = Me.Factory.CreateRibbonButton
        Me.YJgroup.Items.Add(Me.SJRGLButton)
        Me.SJRGLButton.Label = "短信管理"
        Me.SJRGLButton.Name = "SJRGLButton"
        Me.ZHWYDZDButton = Me.Factory.CreateRibbonButton
        Me.SJgroup.Items.Add(Me.ZHWYDZDButton)
        Me.ZHWYDZDButton.Label = "交易对账单识别(无线研究版)"
        Me.ZHWYDZDButton.Name = "ZHWYDZDButton"
        Me.CCBZButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.CCBZButton)
        Me.CCBZButton.Label = "CCBZ"
        Me.CCBZButton.Name = "CCBZButton"
        Me.RZZLButton = Me.Factory.CreateRibbonButton
        Me.CSgroup.Items.Add(Me.RZZLButton)
        Me.RZZLButton.Label = "RZZL"
        Me.RZZLButton.Name = "RZZLButton"
        Me.HSButton = Me.Factory.CreateRibbonButton
        Me.ZSgroup.Items.Add(Me.HSButton)
        Me.HSButton.Label = "HS"
        Me.HSButton.Name = "HSButton"
        '
        '
        'GNQ
        '
        Me.Name = "GNQ"
        Me.RibbonType = "Microsoft.Excel.Workbook"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.GrpGJX.ResumeLayout(False)
        Me.GrpGJX.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents GrpGJX As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents TaskPaneToggle As Microsoft.Office.Tools.Ribbon.RibbonToggleButton
    Friend WithEvents DH As Microsoft.Office.Tools.Ribbon.RibbonCheckBox
    Friend WithEvents CSgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents DXgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents ZSgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents SJgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents SJformat As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents KJgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents YJgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents WJgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents SYgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents GZBgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents ZSgroup_2 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents DYGCSgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents PJ As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Autofilter As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents BGGgroup As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents PXbutton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents ZHSZbutton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents HBDbutton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Crjghbutton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents RibbonIcobutton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents PLButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents QZFQZFButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents DDBT_1Button As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents CZJSButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents CJTHButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents JMJMButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents WJHB1Button As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents WJMLButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLZHWJBBButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLXGWJMButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents WJHBButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLQCBHSTButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents SJSJButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents BGBJButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents BGHBButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents FLHZ_SJLYButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents DBHZButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents PLFYFButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents TYZJFG1Button As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLXGYMSZButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLDYButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLDYwordButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents FLButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents FLXSButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents SJZHButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents SSWRButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents QNYCXJButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents FJQHButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents GSJSButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents TYRQButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents DWDTHButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents RegExTestButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents APZSXButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents CXHBDYGButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents ZDCSButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents TPDYGSXButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents TPJSButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents TPSXButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents DCTPButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents KCHButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents PLTJTPButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents XZWLTPButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents LXBZButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents WSJTButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents QRTXMButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents MBButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents MLButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents GSZCZButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents WDJFButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents CZGZBButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents GSZSButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents XZDYGButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLGZBMCButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents FGBGButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents HBDYGButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents XZFJButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents PLSCKHLButton As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents PTMailButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents SJRGLButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents ZHWYDZDButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents CCBZButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents RZZLButton As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents HSButton As Microsoft.Office.Tools.Ribbon.RibbonButton

End Class
