Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.UserDesigner.Native
Imports log4net

Partial Public Class frmReportDesign
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportDesign))
        Dim SuperToolTip109 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem109 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem109 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip110 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem110 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem110 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip111 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem111 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem111 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip112 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem112 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem112 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip113 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem113 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem113 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip114 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem114 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem114 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip115 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem115 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem115 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip116 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem116 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem116 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip117 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem117 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem117 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip118 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem118 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem118 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip119 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem119 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem119 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip120 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem120 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem120 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip121 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem121 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem121 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip122 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem122 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem122 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip123 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem123 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem123 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip124 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem124 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem124 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip125 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem125 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem125 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip126 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem126 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem126 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip127 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem127 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem127 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip128 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem128 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem128 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip129 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem129 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem129 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip130 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem130 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem130 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip131 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem131 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem131 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip132 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem132 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem132 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip133 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem133 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem133 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip134 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem134 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem134 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip135 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem135 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem135 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip136 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem136 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem136 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip137 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem137 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem137 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip138 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem138 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem138 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip139 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem139 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem139 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip140 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem140 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem140 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip141 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem141 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem141 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip142 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem142 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem142 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip143 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem143 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem143 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip144 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem144 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem144 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CommandBarItem18.ImageOptions.Image = CType(resources.GetObject("CommandBarItem18.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem18.Name = "CommandBarItem18"
        SuperToolTip109.FixedTooltipWidth = True
        ToolTipTitleItem109.Text = "Decrease Vertical Spacing"
        ToolTipItem109.LeftIndent = 6
        ToolTipItem109.Text = "Decrease the vertical spacing between the selected controls."
        SuperToolTip109.Items.Add(ToolTipTitleItem109)
        SuperToolTip109.Items.Add(ToolTipItem109)
        SuperToolTip109.MaxWidth = 210
        CommandBarItem18.SuperTip = SuperToolTip109
        CommandBarItem19.Caption = "Remove Vertical Spacing"
        CommandBarItem19.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceConcatenate
        CommandBarItem19.Enabled = False
        CommandBarItem19.Id = 19
        CommandBarItem19.ImageOptions.Image = CType(resources.GetObject("CommandBarItem19.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem19.Name = "CommandBarItem19"
        SuperToolTip110.FixedTooltipWidth = True
        ToolTipTitleItem110.Text = "Remove Vertical Spacing"
        ToolTipItem110.LeftIndent = 6
        ToolTipItem110.Text = "Remove the vertical spacing between the selected controls."
        SuperToolTip110.Items.Add(ToolTipTitleItem110)
        SuperToolTip110.Items.Add(ToolTipItem110)
        SuperToolTip110.MaxWidth = 210
        CommandBarItem19.SuperTip = SuperToolTip110
        CommandBarItem20.Caption = "Center Horizontally"
        CommandBarItem20.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterHorizontally
        CommandBarItem20.Enabled = False
        CommandBarItem20.Id = 20
        CommandBarItem20.ImageOptions.Image = CType(resources.GetObject("CommandBarItem20.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem20.Name = "CommandBarItem20"
        SuperToolTip111.FixedTooltipWidth = True
        ToolTipTitleItem111.Text = "Center Horizontally"
        ToolTipItem111.LeftIndent = 6
        ToolTipItem111.Text = "Horizontally center the selected controls within a band."
        SuperToolTip111.Items.Add(ToolTipTitleItem111)
        SuperToolTip111.Items.Add(ToolTipItem111)
        SuperToolTip111.MaxWidth = 210
        CommandBarItem20.SuperTip = SuperToolTip111
        CommandBarItem21.Caption = "Center Vertically"
        CommandBarItem21.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterVertically
        CommandBarItem21.Enabled = False
        CommandBarItem21.Id = 21
        CommandBarItem21.ImageOptions.Image = CType(resources.GetObject("CommandBarItem21.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem21.Name = "CommandBarItem21"
        SuperToolTip112.FixedTooltipWidth = True
        ToolTipTitleItem112.Text = "Center Vertically"
        ToolTipItem112.LeftIndent = 6
        ToolTipItem112.Text = "Vertically center the selected controls within a band."
        SuperToolTip112.Items.Add(ToolTipTitleItem112)
        SuperToolTip112.Items.Add(ToolTipItem112)
        SuperToolTip112.MaxWidth = 210
        CommandBarItem21.SuperTip = SuperToolTip112
        CommandBarItem22.Caption = "Bring to Front"
        CommandBarItem22.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BringToFront
        CommandBarItem22.Enabled = False
        CommandBarItem22.Id = 22
        CommandBarItem22.ImageOptions.Image = CType(resources.GetObject("CommandBarItem22.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem22.Name = "CommandBarItem22"
        SuperToolTip113.FixedTooltipWidth = True
        ToolTipTitleItem113.Text = "Bring to Front"
        ToolTipItem113.LeftIndent = 6
        ToolTipItem113.Text = "Bring the selected controls to the front."
        SuperToolTip113.Items.Add(ToolTipTitleItem113)
        SuperToolTip113.Items.Add(ToolTipItem113)
        SuperToolTip113.MaxWidth = 210
        CommandBarItem22.SuperTip = SuperToolTip113
        CommandBarItem23.Caption = "Send to Back"
        CommandBarItem23.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SendToBack
        CommandBarItem23.Enabled = False
        CommandBarItem23.Id = 23
        CommandBarItem23.ImageOptions.Image = CType(resources.GetObject("CommandBarItem23.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem23.Name = "CommandBarItem23"
        SuperToolTip114.FixedTooltipWidth = True
        ToolTipTitleItem114.Text = "Send to Back"
        ToolTipItem114.LeftIndent = 6
        ToolTipItem114.Text = "Move the selected controls to the back."
        SuperToolTip114.Items.Add(ToolTipTitleItem114)
        SuperToolTip114.Items.Add(ToolTipItem114)
        SuperToolTip114.MaxWidth = 210
        CommandBarItem23.SuperTip = SuperToolTip114
        CommandBarItem24.Caption = "Bold"
        CommandBarItem24.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontBold
        CommandBarItem24.Enabled = False
        CommandBarItem24.Id = 24
        CommandBarItem24.ImageOptions.Image = CType(resources.GetObject("CommandBarItem24.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem24.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        CommandBarItem24.Name = "CommandBarItem24"
        SuperToolTip115.FixedTooltipWidth = True
        ToolTipTitleItem115.Text = "Bold (Ctrl+B)"
        ToolTipItem115.LeftIndent = 6
        ToolTipItem115.Text = "Make the selected text bold."
        SuperToolTip115.Items.Add(ToolTipTitleItem115)
        SuperToolTip115.Items.Add(ToolTipItem115)
        SuperToolTip115.MaxWidth = 210
        CommandBarItem24.SuperTip = SuperToolTip115
        CommandBarItem25.Caption = "Italic"
        CommandBarItem25.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontItalic
        CommandBarItem25.Enabled = False
        CommandBarItem25.Id = 25
        CommandBarItem25.ImageOptions.Image = CType(resources.GetObject("CommandBarItem25.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem25.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        CommandBarItem25.Name = "CommandBarItem25"
        SuperToolTip116.FixedTooltipWidth = True
        ToolTipTitleItem116.Text = "Italic (Ctrl+I)"
        ToolTipItem116.LeftIndent = 6
        ToolTipItem116.Text = "Italicize the text."
        SuperToolTip116.Items.Add(ToolTipTitleItem116)
        SuperToolTip116.Items.Add(ToolTipItem116)
        SuperToolTip116.MaxWidth = 210
        CommandBarItem25.SuperTip = SuperToolTip116
        CommandBarItem26.Caption = "Underline"
        CommandBarItem26.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontUnderline
        CommandBarItem26.Enabled = False
        CommandBarItem26.Id = 26
        CommandBarItem26.ImageOptions.Image = CType(resources.GetObject("CommandBarItem26.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem26.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        CommandBarItem26.Name = "CommandBarItem26"
        SuperToolTip117.FixedTooltipWidth = True
        ToolTipTitleItem117.Text = "Underline (Ctrl+U)"
        ToolTipItem117.LeftIndent = 6
        ToolTipItem117.Text = "Underline the selected text."
        SuperToolTip117.Items.Add(ToolTipTitleItem117)
        SuperToolTip117.Items.Add(ToolTipItem117)
        SuperToolTip117.MaxWidth = 210
        CommandBarItem26.SuperTip = SuperToolTip117
        CommandColorBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        CommandColorBarItem1.Caption = "Foreground Color"
        CommandColorBarItem1.CloseSubMenuOnClick = False
        CommandColorBarItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ForeColor
        CommandColorBarItem1.Enabled = False
        CommandColorBarItem1.Id = 27
        CommandColorBarItem1.ImageOptions.Image = CType(resources.GetObject("CommandColorBarItem1.ImageOptions.Image"), System.Drawing.Image)
        CommandColorBarItem1.Name = "CommandColorBarItem1"
        SuperToolTip118.FixedTooltipWidth = True
        ToolTipTitleItem118.Text = "Foreground Color"
        ToolTipItem118.LeftIndent = 6
        ToolTipItem118.Text = "Change the text foreground color."
        SuperToolTip118.Items.Add(ToolTipTitleItem118)
        SuperToolTip118.Items.Add(ToolTipItem118)
        SuperToolTip118.MaxWidth = 210
        CommandColorBarItem1.SuperTip = SuperToolTip118
        CommandColorBarItem2.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        CommandColorBarItem2.Caption = "Background Color"
        CommandColorBarItem2.CloseSubMenuOnClick = False
        CommandColorBarItem2.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BackColor
        CommandColorBarItem2.Enabled = False
        CommandColorBarItem2.Id = 28
        CommandColorBarItem2.ImageOptions.Image = CType(resources.GetObject("CommandColorBarItem2.ImageOptions.Image"), System.Drawing.Image)
        CommandColorBarItem2.Name = "CommandColorBarItem2"
        SuperToolTip119.FixedTooltipWidth = True
        ToolTipTitleItem119.Text = "Background Color"
        ToolTipItem119.LeftIndent = 6
        ToolTipItem119.Text = "Change the text background color."
        SuperToolTip119.Items.Add(ToolTipTitleItem119)
        SuperToolTip119.Items.Add(ToolTipItem119)
        SuperToolTip119.MaxWidth = 210
        CommandColorBarItem2.SuperTip = SuperToolTip119
        CommandBarItem27.Caption = "Align Text Left"
        CommandBarItem27.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyLeft
        CommandBarItem27.Enabled = False
        CommandBarItem27.Id = 29
        CommandBarItem27.ImageOptions.Image = CType(resources.GetObject("CommandBarItem27.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem27.Name = "CommandBarItem27"
        SuperToolTip120.FixedTooltipWidth = True
        ToolTipTitleItem120.Text = "Align Text Left"
        ToolTipItem120.LeftIndent = 6
        ToolTipItem120.Text = "Align text to the left."
        SuperToolTip120.Items.Add(ToolTipTitleItem120)
        SuperToolTip120.Items.Add(ToolTipItem120)
        SuperToolTip120.MaxWidth = 210
        CommandBarItem27.SuperTip = SuperToolTip120
        CommandBarItem28.Caption = "Center Text"
        CommandBarItem28.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyCenter
        CommandBarItem28.Enabled = False
        CommandBarItem28.Id = 30
        CommandBarItem28.ImageOptions.Image = CType(resources.GetObject("CommandBarItem28.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem28.Name = "CommandBarItem28"
        SuperToolTip121.FixedTooltipWidth = True
        ToolTipTitleItem121.Text = "Center Text"
        ToolTipItem121.LeftIndent = 6
        ToolTipItem121.Text = "Center text."
        SuperToolTip121.Items.Add(ToolTipTitleItem121)
        SuperToolTip121.Items.Add(ToolTipItem121)
        SuperToolTip121.MaxWidth = 210
        CommandBarItem28.SuperTip = SuperToolTip121
        CommandBarItem29.Caption = "Align Text Right"
        CommandBarItem29.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyRight
        CommandBarItem29.Enabled = False
        CommandBarItem29.Id = 31
        CommandBarItem29.ImageOptions.Image = CType(resources.GetObject("CommandBarItem29.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem29.Name = "CommandBarItem29"
        SuperToolTip122.FixedTooltipWidth = True
        ToolTipTitleItem122.Text = "Align Text Right"
        ToolTipItem122.LeftIndent = 6
        ToolTipItem122.Text = "Align text to the right."
        SuperToolTip122.Items.Add(ToolTipTitleItem122)
        SuperToolTip122.Items.Add(ToolTipItem122)
        SuperToolTip122.MaxWidth = 210
        CommandBarItem29.SuperTip = SuperToolTip122
        CommandBarItem30.Caption = "Justify"
        CommandBarItem30.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyJustify
        CommandBarItem30.Enabled = False
        CommandBarItem30.Id = 32
        CommandBarItem30.ImageOptions.Image = CType(resources.GetObject("CommandBarItem30.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem30.Name = "CommandBarItem30"
        SuperToolTip123.FixedTooltipWidth = True
        ToolTipTitleItem123.Text = "Justify"
        ToolTipItem123.LeftIndent = 6
        ToolTipItem123.Text = "Align text to both the left and right sides, adding extra space between words as " &
    "necessary."
        SuperToolTip123.Items.Add(ToolTipTitleItem123)
        SuperToolTip123.Items.Add(ToolTipItem123)
        SuperToolTip123.MaxWidth = 210
        CommandBarItem30.SuperTip = SuperToolTip123
        CommandBarItem35.Caption = "New Report"
        CommandBarItem35.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        CommandBarItem35.Description = "Create a new blank report."
        CommandBarItem35.Enabled = False
        CommandBarItem35.Id = 37
        CommandBarItem35.ImageOptions.Image = CType(resources.GetObject("CommandBarItem35.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem35.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem35.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem35.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        CommandBarItem35.Name = "CommandBarItem35"
        SuperToolTip124.FixedTooltipWidth = True
        ToolTipTitleItem124.Text = "New Blank Report (Ctrl+N)"
        ToolTipItem124.LeftIndent = 6
        ToolTipItem124.Text = "Create a new blank report."
        SuperToolTip124.Items.Add(ToolTipTitleItem124)
        SuperToolTip124.Items.Add(ToolTipItem124)
        SuperToolTip124.MaxWidth = 210
        CommandBarItem35.SuperTip = SuperToolTip124
        CommandBarItem36.Caption = "New Report via Wizard..."
        CommandBarItem36.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReportWizard
        CommandBarItem36.Description = "Launch the report wizard to create a new report."
        CommandBarItem36.Enabled = False
        CommandBarItem36.Id = 38
        CommandBarItem36.ImageOptions.Image = CType(resources.GetObject("CommandBarItem36.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem36.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem36.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem36.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        CommandBarItem36.Name = "CommandBarItem36"
        SuperToolTip125.FixedTooltipWidth = True
        ToolTipTitleItem125.Text = "New Report via Wizard (Ctrl+W)"
        ToolTipItem125.LeftIndent = 6
        ToolTipItem125.Text = "Launch the report wizard to create a new report."
        SuperToolTip125.Items.Add(ToolTipTitleItem125)
        SuperToolTip125.Items.Add(ToolTipItem125)
        SuperToolTip125.MaxWidth = 210
        CommandBarItem36.SuperTip = SuperToolTip125
        CommandBarItem37.Caption = "Save"
        CommandBarItem37.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        CommandBarItem37.Description = "Save the current report."
        CommandBarItem37.Enabled = False
        CommandBarItem37.Id = 39
        CommandBarItem37.ImageOptions.Image = CType(resources.GetObject("CommandBarItem37.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem37.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem37.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem37.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        CommandBarItem37.Name = "CommandBarItem37"
        SuperToolTip126.FixedTooltipWidth = True
        ToolTipTitleItem126.Text = "Save Report (Ctrl+S)"
        ToolTipItem126.LeftIndent = 6
        ToolTipItem126.Text = "Save the current report."
        SuperToolTip126.Items.Add(ToolTipTitleItem126)
        SuperToolTip126.Items.Add(ToolTipItem126)
        SuperToolTip126.MaxWidth = 210
        CommandBarItem37.SuperTip = SuperToolTip126
        CommandBarItem38.Caption = "Save As..."
        CommandBarItem38.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        CommandBarItem38.Description = "Save the current report with a new name."
        CommandBarItem38.Enabled = False
        CommandBarItem38.Id = 40
        CommandBarItem38.ImageOptions.Image = CType(resources.GetObject("CommandBarItem38.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem38.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem38.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem38.Name = "CommandBarItem38"
        SuperToolTip127.FixedTooltipWidth = True
        ToolTipTitleItem127.Text = "Save Report As"
        ToolTipItem127.LeftIndent = 6
        ToolTipItem127.Text = "Save the current report with a new name."
        SuperToolTip127.Items.Add(ToolTipTitleItem127)
        SuperToolTip127.Items.Add(ToolTipItem127)
        SuperToolTip127.MaxWidth = 210
        CommandBarItem38.SuperTip = SuperToolTip127
        CommandBarItem39.Caption = "Cut"
        CommandBarItem39.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Cut
        CommandBarItem39.Enabled = False
        CommandBarItem39.Id = 41
        CommandBarItem39.ImageOptions.Image = CType(resources.GetObject("CommandBarItem39.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem39.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem39.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem39.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        CommandBarItem39.Name = "CommandBarItem39"
        SuperToolTip128.FixedTooltipWidth = True
        ToolTipTitleItem128.Text = "Cut (Ctrl+X)"
        ToolTipItem128.LeftIndent = 6
        ToolTipItem128.Text = "Cut the selected controls from the report and put them on the Clipboard."
        SuperToolTip128.Items.Add(ToolTipTitleItem128)
        SuperToolTip128.Items.Add(ToolTipItem128)
        SuperToolTip128.MaxWidth = 210
        CommandBarItem39.SuperTip = SuperToolTip128
        CommandBarItem40.Caption = "Copy"
        CommandBarItem40.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Copy
        CommandBarItem40.Enabled = False
        CommandBarItem40.Id = 42
        CommandBarItem40.ImageOptions.Image = CType(resources.GetObject("CommandBarItem40.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem40.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem40.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem40.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        CommandBarItem40.Name = "CommandBarItem40"
        SuperToolTip129.FixedTooltipWidth = True
        ToolTipTitleItem129.Text = "Copy (Ctrl+C)"
        ToolTipItem129.LeftIndent = 6
        ToolTipItem129.Text = "Copy the selected controls and put them on the Clipboard."
        SuperToolTip129.Items.Add(ToolTipTitleItem129)
        SuperToolTip129.Items.Add(ToolTipItem129)
        SuperToolTip129.MaxWidth = 210
        CommandBarItem40.SuperTip = SuperToolTip129
        CommandBarItem41.Caption = "Paste"
        CommandBarItem41.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Paste
        CommandBarItem41.Enabled = False
        CommandBarItem41.Id = 43
        CommandBarItem41.ImageOptions.Image = CType(resources.GetObject("CommandBarItem41.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem41.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem41.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem41.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        CommandBarItem41.Name = "CommandBarItem41"
        SuperToolTip130.FixedTooltipWidth = True
        ToolTipTitleItem130.Text = "Paste (Ctrl+V)"
        ToolTipItem130.LeftIndent = 6
        ToolTipItem130.Text = "Paste the contents of the Clipboard."
        SuperToolTip130.Items.Add(ToolTipTitleItem130)
        SuperToolTip130.Items.Add(ToolTipItem130)
        SuperToolTip130.MaxWidth = 210
        CommandBarItem41.SuperTip = SuperToolTip130
        CommandBarItem42.Caption = "Undo"
        CommandBarItem42.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        CommandBarItem42.Enabled = False
        CommandBarItem42.Id = 44
        CommandBarItem42.ImageOptions.Image = CType(resources.GetObject("CommandBarItem42.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem42.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem42.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem42.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        CommandBarItem42.Name = "CommandBarItem42"
        SuperToolTip131.FixedTooltipWidth = True
        ToolTipTitleItem131.Text = "Undo (Ctrl+Z)"
        ToolTipItem131.LeftIndent = 6
        ToolTipItem131.Text = "Undo the last operation."
        SuperToolTip131.Items.Add(ToolTipTitleItem131)
        SuperToolTip131.Items.Add(ToolTipItem131)
        SuperToolTip131.MaxWidth = 210
        CommandBarItem42.SuperTip = SuperToolTip131
        CommandBarItem43.Caption = "Redo"
        CommandBarItem43.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        CommandBarItem43.Enabled = False
        CommandBarItem43.Id = 45
        CommandBarItem43.ImageOptions.Image = CType(resources.GetObject("CommandBarItem43.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem43.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem43.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem43.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys))
        CommandBarItem43.Name = "CommandBarItem43"
        SuperToolTip132.FixedTooltipWidth = True
        ToolTipTitleItem132.Text = "Redo (Ctrl+Y)"
        ToolTipItem132.LeftIndent = 6
        ToolTipItem132.Text = "Redo the last operation."
        SuperToolTip132.Items.Add(ToolTipTitleItem132)
        SuperToolTip132.Items.Add(ToolTipItem132)
        SuperToolTip132.MaxWidth = 210
        CommandBarItem43.SuperTip = SuperToolTip132
        CommandBarItem44.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        CommandBarItem44.Caption = "Zoom"
        CommandBarItem44.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Zoom
        CommandBarItem44.Enabled = False
        CommandBarItem44.Id = 46
        CommandBarItem44.ImageOptions.Image = CType(resources.GetObject("CommandBarItem44.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem44.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem44.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem44.Name = "CommandBarItem44"
        SuperToolTip133.FixedTooltipWidth = True
        ToolTipTitleItem133.Text = "Zoom"
        ToolTipItem133.LeftIndent = 6
        ToolTipItem133.Text = "Change the zoom level of the document designer."
        SuperToolTip133.Items.Add(ToolTipTitleItem133)
        SuperToolTip133.Items.Add(ToolTipItem133)
        SuperToolTip133.MaxWidth = 210
        CommandBarItem44.SuperTip = SuperToolTip133
        CommandBarItem45.Caption = "Zoom In"
        CommandBarItem45.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        CommandBarItem45.Enabled = False
        CommandBarItem45.Id = 47
        CommandBarItem45.ImageOptions.Image = CType(resources.GetObject("CommandBarItem45.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem45.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem45.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem45.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Add), System.Windows.Forms.Keys))
        CommandBarItem45.Name = "CommandBarItem45"
        SuperToolTip134.FixedTooltipWidth = True
        ToolTipTitleItem134.Text = "Zoom In (Ctrl+Add)"
        ToolTipItem134.LeftIndent = 6
        ToolTipItem134.Text = "Zoom in to get a close-up view of the report."
        SuperToolTip134.Items.Add(ToolTipTitleItem134)
        SuperToolTip134.Items.Add(ToolTipItem134)
        SuperToolTip134.MaxWidth = 210
        CommandBarItem45.SuperTip = SuperToolTip134
        CommandBarItem46.Caption = "Zoom Out"
        CommandBarItem46.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        CommandBarItem46.Enabled = False
        CommandBarItem46.Id = 48
        CommandBarItem46.ImageOptions.Image = CType(resources.GetObject("CommandBarItem46.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem46.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem46.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem46.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Subtract), System.Windows.Forms.Keys))
        CommandBarItem46.Name = "CommandBarItem46"
        SuperToolTip135.FixedTooltipWidth = True
        ToolTipTitleItem135.Text = "Zoom Out (Ctrl+Subtract)"
        ToolTipItem135.LeftIndent = 6
        ToolTipItem135.Text = "Zoom out to see more of the report at a reduced size."
        SuperToolTip135.Items.Add(ToolTipTitleItem135)
        SuperToolTip135.Items.Add(ToolTipItem135)
        SuperToolTip135.MaxWidth = 210
        CommandBarItem46.SuperTip = SuperToolTip135
        BarEditItem1.Edit = Me.RecentlyUsedItemsComboBox1
        BarEditItem1.EditWidth = 140
        BarEditItem1.Id = 49
        BarEditItem1.Name = "BarEditItem1"
        SuperToolTip136.FixedTooltipWidth = True
        ToolTipTitleItem136.Text = "Font"
        ToolTipItem136.LeftIndent = 6
        ToolTipItem136.Text = "Change the font face."
        SuperToolTip136.Items.Add(ToolTipTitleItem136)
        SuperToolTip136.Items.Add(ToolTipItem136)
        SuperToolTip136.MaxWidth = 210
        BarEditItem1.SuperTip = SuperToolTip136
        Me.RecentlyUsedItemsComboBox1.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.RecentlyUsedItemsComboBox1.AppearanceDropDown.Options.UseFont = True
        Me.RecentlyUsedItemsComboBox1.AutoHeight = False
        Me.RecentlyUsedItemsComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RecentlyUsedItemsComboBox1.Name = "RecentlyUsedItemsComboBox1"
        BarEditItem2.Edit = Me.DesignRepositoryItemComboBox1
        BarEditItem2.Id = 50
        BarEditItem2.Name = "BarEditItem2"
        SuperToolTip137.FixedTooltipWidth = True
        ToolTipTitleItem137.Text = "Font Size"
        ToolTipItem137.LeftIndent = 6
        ToolTipItem137.Text = "Change the font size."
        SuperToolTip137.Items.Add(ToolTipTitleItem137)
        SuperToolTip137.Items.Add(ToolTipItem137)
        SuperToolTip137.MaxWidth = 210
        BarEditItem2.SuperTip = SuperToolTip137
        Me.DesignRepositoryItemComboBox1.AutoHeight = False
        Me.DesignRepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DesignRepositoryItemComboBox1.Name = "DesignRepositoryItemComboBox1"
        BarDockPanelsListItem1.Caption = "Windows"
        BarDockPanelsListItem1.Id = 51
        BarDockPanelsListItem1.ImageOptions.Image = CType(resources.GetObject("BarDockPanelsListItem1.ImageOptions.Image"), System.Drawing.Image)
        BarDockPanelsListItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarDockPanelsListItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        BarDockPanelsListItem1.Name = "BarDockPanelsListItem1"
        BarDockPanelsListItem1.ShowCustomizationItem = False
        BarDockPanelsListItem1.ShowDockPanels = True
        BarDockPanelsListItem1.ShowToolbars = False
        SuperToolTip138.FixedTooltipWidth = True
        ToolTipTitleItem138.Text = "Show/Hide Windows"
        ToolTipItem138.LeftIndent = 6
        ToolTipItem138.Text = "Show or hide the Tool Box, Report Explorer, Field List and Property Grid windows."
        SuperToolTip138.Items.Add(ToolTipTitleItem138)
        SuperToolTip138.Items.Add(ToolTipItem138)
        SuperToolTip138.MaxWidth = 210
        BarDockPanelsListItem1.SuperTip = SuperToolTip138
        ScriptsCommandBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        ScriptsCommandBarItem1.Caption = "Scripts"
        ScriptsCommandBarItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ShowScriptsTab
        ScriptsCommandBarItem1.Enabled = False
        ScriptsCommandBarItem1.Id = 52
        ScriptsCommandBarItem1.ImageOptions.Image = CType(resources.GetObject("ScriptsCommandBarItem1.ImageOptions.Image"), System.Drawing.Image)
        ScriptsCommandBarItem1.ImageOptions.LargeImage = CType(resources.GetObject("ScriptsCommandBarItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        ScriptsCommandBarItem1.Name = "ScriptsCommandBarItem1"
        SuperToolTip139.FixedTooltipWidth = True
        ToolTipTitleItem139.Text = "Show/Hide Scripts"
        ToolTipItem139.LeftIndent = 6
        ToolTipItem139.Text = "Show or hide the Scripts Editor."
        SuperToolTip139.Items.Add(ToolTipTitleItem139)
        SuperToolTip139.Items.Add(ToolTipItem139)
        SuperToolTip139.MaxWidth = 210
        ScriptsCommandBarItem1.SuperTip = SuperToolTip139
        CommandBarItem47.Caption = "Back"
        CommandBarItem47.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlBackward
        CommandBarItem47.Enabled = False
        CommandBarItem47.Id = 53
        CommandBarItem47.ImageOptions.Image = CType(resources.GetObject("CommandBarItem47.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem47.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem47.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem47.Name = "CommandBarItem47"
        SuperToolTip140.FixedTooltipWidth = True
        ToolTipTitleItem140.Text = "Back"
        ToolTipItem140.LeftIndent = 6
        ToolTipItem140.Text = "Move back to the previous page."
        SuperToolTip140.Items.Add(ToolTipTitleItem140)
        SuperToolTip140.Items.Add(ToolTipItem140)
        SuperToolTip140.MaxWidth = 210
        CommandBarItem47.SuperTip = SuperToolTip140
        CommandBarItem48.Caption = "Forward"
        CommandBarItem48.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlForward
        CommandBarItem48.Enabled = False
        CommandBarItem48.Id = 54
        CommandBarItem48.ImageOptions.Image = CType(resources.GetObject("CommandBarItem48.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem48.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem48.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem48.Name = "CommandBarItem48"
        SuperToolTip141.FixedTooltipWidth = True
        ToolTipTitleItem141.Text = "Forward"
        ToolTipItem141.LeftIndent = 6
        ToolTipItem141.Text = "Move forward to the next page."
        SuperToolTip141.Items.Add(ToolTipTitleItem141)
        SuperToolTip141.Items.Add(ToolTipItem141)
        SuperToolTip141.MaxWidth = 210
        CommandBarItem48.SuperTip = SuperToolTip141
        CommandBarItem49.Caption = "Home"
        CommandBarItem49.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlHome
        CommandBarItem49.Enabled = False
        CommandBarItem49.Id = 55
        CommandBarItem49.ImageOptions.Image = CType(resources.GetObject("CommandBarItem49.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem49.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem49.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem49.Name = "CommandBarItem49"
        SuperToolTip142.FixedTooltipWidth = True
        ToolTipTitleItem142.Text = "Home"
        ToolTipItem142.LeftIndent = 6
        ToolTipItem142.Text = "Display the home page."
        SuperToolTip142.Items.Add(ToolTipTitleItem142)
        SuperToolTip142.Items.Add(ToolTipItem142)
        SuperToolTip142.MaxWidth = 210
        CommandBarItem49.SuperTip = SuperToolTip142
        CommandBarItem50.Caption = "Refresh"
        CommandBarItem50.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlRefresh
        CommandBarItem50.Enabled = False
        CommandBarItem50.Id = 56
        CommandBarItem50.ImageOptions.Image = CType(resources.GetObject("CommandBarItem50.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem50.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem50.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem50.Name = "CommandBarItem50"
        SuperToolTip143.FixedTooltipWidth = True
        ToolTipTitleItem143.Text = "Refresh"
        ToolTipItem143.LeftIndent = 6
        ToolTipItem143.Text = "Refresh this page."
        SuperToolTip143.Items.Add(ToolTipTitleItem143)
        SuperToolTip143.Items.Add(ToolTipItem143)
        SuperToolTip143.MaxWidth = 210
        CommandBarItem50.SuperTip = SuperToolTip143
        CommandBarItem51.Caption = "Find"
        CommandBarItem51.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlFind
        CommandBarItem51.Enabled = False
        CommandBarItem51.Id = 57
        CommandBarItem51.ImageOptions.Image = CType(resources.GetObject("CommandBarItem51.ImageOptions.Image"), System.Drawing.Image)
        CommandBarItem51.ImageOptions.LargeImage = CType(resources.GetObject("CommandBarItem51.ImageOptions.LargeImage"), System.Drawing.Image)
        CommandBarItem51.Name = "CommandBarItem51"
        SuperToolTip144.FixedTooltipWidth = True
        ToolTipTitleItem144.Text = "Find"
        ToolTipItem144.LeftIndent = 6
        ToolTipItem144.Text = "Find the text on this page."
        SuperToolTip144.Items.Add(ToolTipTitleItem144)
        SuperToolTip144.Items.Add(ToolTipItem144)
        SuperToolTip144.MaxWidth = 210
        CommandBarItem51.SuperTip = SuperToolTip144
        XrDesignBarButtonGroup1.Id = 60
        XrDesignBarButtonGroup1.ItemLinks.Add(CommandColorBarItem2)
        XrDesignBarButtonGroup1.ItemLinks.Add(CommandColorBarItem1)
        XrDesignBarButtonGroup1.Name = "XrDesignBarButtonGroup1"
        XrDesignBarButtonGroup2.Id = 61
        XrDesignBarButtonGroup2.ItemLinks.Add(CommandBarItem24)
        XrDesignBarButtonGroup2.ItemLinks.Add(CommandBarItem25)
        XrDesignBarButtonGroup2.ItemLinks.Add(CommandBarItem26)
        XrDesignBarButtonGroup2.Name = "XrDesignBarButtonGroup2"
        XrDesignBarButtonGroup3.Id = 62
        XrDesignBarButtonGroup3.ItemLinks.Add(CommandBarItem27)
        XrDesignBarButtonGroup3.ItemLinks.Add(CommandBarItem28)
        XrDesignBarButtonGroup3.ItemLinks.Add(CommandBarItem29)
        XrDesignBarButtonGroup3.ItemLinks.Add(CommandBarItem30)
        XrDesignBarButtonGroup3.Name = "XrDesignBarButtonGroup3"
        XrDesignBarButtonGroup4.Id = 63
        XrDesignBarButtonGroup4.ItemLinks.Add(CommandBarItem1)
        XrDesignBarButtonGroup4.ItemLinks.Add(CommandBarItem2)
    End Sub

End Class
