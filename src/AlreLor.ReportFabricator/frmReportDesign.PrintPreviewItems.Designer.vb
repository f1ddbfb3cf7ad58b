Partial Class frmReportDesign
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportDesign))
        Dim SuperToolTip79 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem79 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem105 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip80 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem80 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem106 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip81 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem81 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem107 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip82 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem82 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem108 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip83 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem83 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem109 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip84 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem84 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem110 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip85 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem85 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem111 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip86 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem86 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem112 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip87 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem87 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem113 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip88 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem88 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem114 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip89 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem89 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem115 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip90 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem90 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem116 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip91 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem91 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem117 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip92 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem92 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem118 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip93 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem93 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem119 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip94 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem94 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem120 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip95 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem95 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem121 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip96 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem96 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem122 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip97 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem97 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem123 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip98 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem98 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem124 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip99 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem99 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem125 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip100 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem100 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem126 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip101 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem101 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem127 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip102 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem102 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem128 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip103 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem103 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem129 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip104 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem104 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem130 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip105 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem105 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem131 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip106 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem106 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem132 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip107 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem107 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem133 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip108 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem108 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem134 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip109 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem109 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem135 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()

        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem3)
        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem4)
        Me.XrDesignBarButtonGroup4.Name = "XrDesignBarButtonGroup4"
        '
        'XrDesignBarButtonGroup5
        '
        Me.XrDesignBarButtonGroup5.Id = 64
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem5)
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem6)
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem7)
        Me.XrDesignBarButtonGroup5.Name = "XrDesignBarButtonGroup5"
        '
        'XrDesignBarButtonGroup6
        '
        Me.XrDesignBarButtonGroup6.Id = 65
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem9)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem8)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem10)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem11)
        Me.XrDesignBarButtonGroup6.Name = "XrDesignBarButtonGroup6"
        '
        'XrDesignBarButtonGroup7
        '
        Me.XrDesignBarButtonGroup7.Id = 66
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem12)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem13)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem14)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem15)
        Me.XrDesignBarButtonGroup7.Name = "XrDesignBarButtonGroup7"
        '
        'XrDesignBarButtonGroup8
        '
        Me.XrDesignBarButtonGroup8.Id = 67
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem16)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem17)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem18)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem19)
        Me.XrDesignBarButtonGroup8.Name = "XrDesignBarButtonGroup8"
        '
        'XrDesignBarButtonGroup9
        '
        Me.XrDesignBarButtonGroup9.Id = 68
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem20)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem21)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem22)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem23)
        Me.XrDesignBarButtonGroup9.Name = "XrDesignBarButtonGroup9"
        '
        'PrintPreviewBarItem1
        '
        Me.PrintPreviewBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem1.Caption = "Bookmarks"
        Me.PrintPreviewBarItem1.Command = DevExpress.XtraPrinting.PrintingSystemCommand.DocumentMap
        Me.PrintPreviewBarItem1.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem1.Enabled = False
        Me.PrintPreviewBarItem1.Id = 69
        Me.PrintPreviewBarItem1.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem1.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem1.Name = "PrintPreviewBarItem1"
        SuperToolTip79.FixedTooltipWidth = True
        ToolTipTitleItem79.Text = "Document Map"
        ToolTipItem105.LeftIndent = 6
        ToolTipItem105.Text = "Open the Document Map, which allows you to navigate through a structural view of " &
    "the document."
        SuperToolTip79.Items.Add(ToolTipTitleItem79)
        SuperToolTip79.Items.Add(ToolTipItem105)
        SuperToolTip79.MaxWidth = 210
        Me.PrintPreviewBarItem1.SuperTip = SuperToolTip79
        '
        'PrintPreviewBarItem2
        '
        Me.PrintPreviewBarItem2.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem2.Caption = "Parameters"
        Me.PrintPreviewBarItem2.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Parameters
        Me.PrintPreviewBarItem2.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem2.Enabled = False
        Me.PrintPreviewBarItem2.Id = 70
        Me.PrintPreviewBarItem2.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem2.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem2.Name = "PrintPreviewBarItem2"
        SuperToolTip80.FixedTooltipWidth = True
        ToolTipTitleItem80.Text = "Parameters"
        ToolTipItem106.LeftIndent = 6
        ToolTipItem106.Text = "Open the Parameters pane, which allows you to enter values for report parameters" &
    "."
        SuperToolTip80.Items.Add(ToolTipTitleItem80)
        SuperToolTip80.Items.Add(ToolTipItem106)
        SuperToolTip80.MaxWidth = 210
        Me.PrintPreviewBarItem2.SuperTip = SuperToolTip80
        '
        'PrintPreviewBarItem3
        '
        Me.PrintPreviewBarItem3.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem3.Caption = "Find"
        Me.PrintPreviewBarItem3.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Find
        Me.PrintPreviewBarItem3.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem3.Enabled = False
        Me.PrintPreviewBarItem3.Id = 71
        Me.PrintPreviewBarItem3.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem3.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem3.Name = "PrintPreviewBarItem3"
        SuperToolTip81.FixedTooltipWidth = True
        ToolTipTitleItem81.Text = "Find"
        ToolTipItem107.LeftIndent = 6
        ToolTipItem107.Text = "Show the Find dialog to find text in the document."
        SuperToolTip81.Items.Add(ToolTipTitleItem81)
        SuperToolTip81.Items.Add(ToolTipItem107)
        SuperToolTip81.MaxWidth = 210
        Me.PrintPreviewBarItem3.SuperTip = SuperToolTip81
        '
        'PrintPreviewBarItem4
        '
        Me.PrintPreviewBarItem4.Caption = "Options"
        Me.PrintPreviewBarItem4.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Customize
        Me.PrintPreviewBarItem4.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem4.Enabled = False
        Me.PrintPreviewBarItem4.Id = 72
        Me.PrintPreviewBarItem4.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem4.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem4.Name = "PrintPreviewBarItem4"
        SuperToolTip82.FixedTooltipWidth = True
        ToolTipTitleItem82.Text = "Options"
        ToolTipItem108.LeftIndent = 6
        ToolTipItem108.Text = "Open the Print Options dialog, in which you can change printing options."
        SuperToolTip82.Items.Add(ToolTipTitleItem82)
        SuperToolTip82.Items.Add(ToolTipItem108)
        SuperToolTip82.MaxWidth = 210
        Me.PrintPreviewBarItem4.SuperTip = SuperToolTip82
        '
        'PrintPreviewBarItem5
        '
        Me.PrintPreviewBarItem5.Caption = "Print"
        Me.PrintPreviewBarItem5.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Print
        Me.PrintPreviewBarItem5.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem5.Enabled = False
        Me.PrintPreviewBarItem5.Id = 73
        Me.PrintPreviewBarItem5.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem5.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem5.Name = "PrintPreviewBarItem5"
        SuperToolTip83.FixedTooltipWidth = True
        ToolTipTitleItem83.Text = "Print (Ctrl+P)"
        ToolTipItem109.LeftIndent = 6
        ToolTipItem109.Text = "Select a printer, number of copies and other printing options before printing."
        SuperToolTip83.Items.Add(ToolTipTitleItem83)
        SuperToolTip83.Items.Add(ToolTipItem109)
        SuperToolTip83.MaxWidth = 210
        Me.PrintPreviewBarItem5.SuperTip = SuperToolTip83
        '
        'PrintPreviewBarItem6
        '
        Me.PrintPreviewBarItem6.Caption = "Quick Print"
        Me.PrintPreviewBarItem6.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PrintDirect
        Me.PrintPreviewBarItem6.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem6.Enabled = False
        Me.PrintPreviewBarItem6.Id = 74
        Me.PrintPreviewBarItem6.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem6.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem6.Name = "PrintPreviewBarItem6"
        SuperToolTip84.FixedTooltipWidth = True
        ToolTipTitleItem84.Text = "Quick Print"
        ToolTipItem110.LeftIndent = 6
        ToolTipItem110.Text = "Send the document directly to the default printer without making changes."
        SuperToolTip84.Items.Add(ToolTipTitleItem84)
        SuperToolTip84.Items.Add(ToolTipItem110)
        SuperToolTip84.MaxWidth = 210
        Me.PrintPreviewBarItem6.SuperTip = SuperToolTip84
        '
        'PrintPreviewBarItem7
        '
        Me.PrintPreviewBarItem7.Caption = "Custom Margins..."
        Me.PrintPreviewBarItem7.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageSetup
        Me.PrintPreviewBarItem7.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem7.Enabled = False
        Me.PrintPreviewBarItem7.Id = 75
        Me.PrintPreviewBarItem7.Name = "PrintPreviewBarItem7"
        SuperToolTip85.FixedTooltipWidth = True
        ToolTipTitleItem85.Text = "Page Setup"
        ToolTipItem111.LeftIndent = 6
        ToolTipItem111.Text = "Show the Page Setup dialog."
        SuperToolTip85.Items.Add(ToolTipTitleItem85)
        SuperToolTip85.Items.Add(ToolTipItem111)
        SuperToolTip85.MaxWidth = 210
        Me.PrintPreviewBarItem7.SuperTip = SuperToolTip85
        '
        'PrintPreviewBarItem8
        '
        Me.PrintPreviewBarItem8.Caption = "Header/Footer"
        Me.PrintPreviewBarItem8.Command = DevExpress.XtraPrinting.PrintingSystemCommand.EditPageHF
        Me.PrintPreviewBarItem8.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem8.Enabled = False
        Me.PrintPreviewBarItem8.Id = 76
        Me.PrintPreviewBarItem8.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem8.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem8.Name = "PrintPreviewBarItem8"
        SuperToolTip86.FixedTooltipWidth = True
        ToolTipTitleItem86.Text = "Header and Footer"
        ToolTipItem112.LeftIndent = 6
        ToolTipItem112.Text = "Edit the header and footer of the document."
        SuperToolTip86.Items.Add(ToolTipTitleItem86)
        SuperToolTip86.Items.Add(ToolTipItem112)
        SuperToolTip86.MaxWidth = 210
        Me.PrintPreviewBarItem8.SuperTip = SuperToolTip86
        '
        'PrintPreviewBarItem9
        '
        Me.PrintPreviewBarItem9.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem9.Caption = "Scale"
        Me.PrintPreviewBarItem9.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Scale
        Me.PrintPreviewBarItem9.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem9.Enabled = False
        Me.PrintPreviewBarItem9.Id = 77
        Me.PrintPreviewBarItem9.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem9.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem9.Name = "PrintPreviewBarItem9"
        SuperToolTip87.FixedTooltipWidth = True
        ToolTipTitleItem87.Text = "Scale"
        ToolTipItem113.LeftIndent = 6
        ToolTipItem113.Text = "Stretch or shrink the printed output to a percentage of its actual size."
        SuperToolTip87.Items.Add(ToolTipTitleItem87)
        SuperToolTip87.Items.Add(ToolTipItem113)
        SuperToolTip87.MaxWidth = 210
        Me.PrintPreviewBarItem9.SuperTip = SuperToolTip87
        '
        'PrintPreviewBarItem10
        '
        Me.PrintPreviewBarItem10.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem10.Caption = "Pointer"
        Me.PrintPreviewBarItem10.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Pointer
        Me.PrintPreviewBarItem10.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem10.Enabled = False
        Me.PrintPreviewBarItem10.GroupIndex = 1
        Me.PrintPreviewBarItem10.Id = 78
        Me.PrintPreviewBarItem10.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem10.Name = "PrintPreviewBarItem10"
        Me.PrintPreviewBarItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip88.FixedTooltipWidth = True
        ToolTipTitleItem88.Text = "Mouse Pointer"
        ToolTipItem114.LeftIndent = 6
        ToolTipItem114.Text = "Show the mouse pointer."
        SuperToolTip88.Items.Add(ToolTipTitleItem88)
        SuperToolTip88.Items.Add(ToolTipItem114)
        SuperToolTip88.MaxWidth = 210
        Me.PrintPreviewBarItem10.SuperTip = SuperToolTip88
        '
        'PrintPreviewBarItem11
        '
        Me.PrintPreviewBarItem11.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem11.Caption = "Hand Tool"
        Me.PrintPreviewBarItem11.Command = DevExpress.XtraPrinting.PrintingSystemCommand.HandTool
        Me.PrintPreviewBarItem11.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem11.Enabled = False
        Me.PrintPreviewBarItem11.GroupIndex = 1
        Me.PrintPreviewBarItem11.Id = 79
        Me.PrintPreviewBarItem11.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem11.Name = "PrintPreviewBarItem11"
        Me.PrintPreviewBarItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip89.FixedTooltipWidth = True
        ToolTipTitleItem89.Text = "Hand Tool"
        ToolTipItem115.LeftIndent = 6
        ToolTipItem115.Text = "Invoke the Hand tool to manually scroll through pages."
        SuperToolTip89.Items.Add(ToolTipTitleItem89)
        SuperToolTip89.Items.Add(ToolTipItem115)
        SuperToolTip89.MaxWidth = 210
        Me.PrintPreviewBarItem11.SuperTip = SuperToolTip89
        '
        'PrintPreviewBarItem12
        '
        Me.PrintPreviewBarItem12.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem12.Caption = "Magnifier"
        Me.PrintPreviewBarItem12.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Magnifier
        Me.PrintPreviewBarItem12.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem12.Enabled = False
        Me.PrintPreviewBarItem12.GroupIndex = 1
        Me.PrintPreviewBarItem12.Id = 80
        Me.PrintPreviewBarItem12.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem12.Name = "PrintPreviewBarItem12"
        Me.PrintPreviewBarItem12.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip90.FixedTooltipWidth = True
        ToolTipTitleItem90.Text = "Magnifier"
        ToolTipItem116.LeftIndent = 6
        ToolTipItem116.Text = "Invoke the Magnifier tool." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking once on a docum" &
    "ent zooms it so that a single page becomes entirely visible, while clicking anot" &
    "her time zooms it to 100% of the normal size."
        SuperToolTip90.Items.Add(ToolTipTitleItem90)
        SuperToolTip90.Items.Add(ToolTipItem116)
        SuperToolTip90.MaxWidth = 210
        Me.PrintPreviewBarItem12.SuperTip = SuperToolTip90
        '
        'PrintPreviewBarItem13
        '
        Me.PrintPreviewBarItem13.Caption = "Zoom Out"
        Me.PrintPreviewBarItem13.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomOut
        Me.PrintPreviewBarItem13.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem13.Enabled = False
        Me.PrintPreviewBarItem13.Id = 81
        Me.PrintPreviewBarItem13.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem13.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem13.Name = "PrintPreviewBarItem13"
        SuperToolTip91.FixedTooltipWidth = True
        ToolTipTitleItem91.Text = "Zoom Out"
        ToolTipItem117.LeftIndent = 6
        ToolTipItem117.Text = "Zoom out to see more of the page at a reduced size."
        SuperToolTip91.Items.Add(ToolTipTitleItem91)
        SuperToolTip91.Items.Add(ToolTipItem117)
        SuperToolTip91.MaxWidth = 210
        Me.PrintPreviewBarItem13.SuperTip = SuperToolTip91
        '
        'PrintPreviewBarItem14
        '
        Me.PrintPreviewBarItem14.Caption = "Zoom In"
        Me.PrintPreviewBarItem14.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomIn
        Me.PrintPreviewBarItem14.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem14.Enabled = False
        Me.PrintPreviewBarItem14.Id = 82
        Me.PrintPreviewBarItem14.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem14.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem14.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem14.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem14.Name = "PrintPreviewBarItem14"
        SuperToolTip92.FixedTooltipWidth = True
        ToolTipTitleItem92.Text = "Zoom In"
        ToolTipItem118.LeftIndent = 6
        ToolTipItem118.Text = "Zoom in to get a close-up view of the document."
        SuperToolTip92.Items.Add(ToolTipTitleItem92)
        SuperToolTip92.Items.Add(ToolTipItem118)
        SuperToolTip92.MaxWidth = 210
        Me.PrintPreviewBarItem14.SuperTip = SuperToolTip92
        '
        'PrintPreviewBarItem15
        '
        Me.PrintPreviewBarItem15.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem15.Caption = "Zoom"
        Me.PrintPreviewBarItem15.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Zoom
        Me.PrintPreviewBarItem15.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem15.Enabled = False
        Me.PrintPreviewBarItem15.Id = 83
        Me.PrintPreviewBarItem15.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem15.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem15.Name = "PrintPreviewBarItem15"
        SuperToolTip93.FixedTooltipWidth = True
        ToolTipTitleItem93.Text = "Zoom"
        ToolTipItem119.LeftIndent = 6
        ToolTipItem119.Text = "Change the zoom level of the document preview."
        SuperToolTip93.Items.Add(ToolTipTitleItem93)
        SuperToolTip93.Items.Add(ToolTipItem119)
        SuperToolTip93.MaxWidth = 210
        Me.PrintPreviewBarItem15.SuperTip = SuperToolTip93
        '
        'PrintPreviewBarItem16
        '
        Me.PrintPreviewBarItem16.Caption = "First Page"
        Me.PrintPreviewBarItem16.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowFirstPage
        Me.PrintPreviewBarItem16.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem16.Enabled = False
        Me.PrintPreviewBarItem16.Id = 84
        Me.PrintPreviewBarItem16.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem16.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem16.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem16.Name = "PrintPreviewBarItem16"
        SuperToolTip94.FixedTooltipWidth = True
        ToolTipTitleItem94.Text = "First Page (Ctrl+Home)"
        ToolTipItem120.LeftIndent = 6
        ToolTipItem120.Text = "Navigate to the first page of the document."
        SuperToolTip94.Items.Add(ToolTipTitleItem94)
        SuperToolTip94.Items.Add(ToolTipItem120)
        SuperToolTip94.MaxWidth = 210
        Me.PrintPreviewBarItem16.SuperTip = SuperToolTip94
        '
        'PrintPreviewBarItem17
        '
        Me.PrintPreviewBarItem17.Caption = "Previous Page"
        Me.PrintPreviewBarItem17.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowPrevPage
        Me.PrintPreviewBarItem17.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem17.Enabled = False
        Me.PrintPreviewBarItem17.Id = 85
        Me.PrintPreviewBarItem17.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem17.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem17.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem17.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem17.Name = "PrintPreviewBarItem17"
        SuperToolTip95.FixedTooltipWidth = True
        ToolTipTitleItem95.Text = "Previous Page (PageUp)"
        ToolTipItem121.LeftIndent = 6
        ToolTipItem121.Text = "Navigate to the previous page of the document."
        SuperToolTip95.Items.Add(ToolTipTitleItem95)
        SuperToolTip95.Items.Add(ToolTipItem121)
        SuperToolTip95.MaxWidth = 210
        Me.PrintPreviewBarItem17.SuperTip = SuperToolTip95
        '
        'PrintPreviewBarItem18
        '
        Me.PrintPreviewBarItem18.Caption = "Next  Page "
        Me.PrintPreviewBarItem18.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowNextPage
        Me.PrintPreviewBarItem18.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem18.Enabled = False
        Me.PrintPreviewBarItem18.Id = 86
        Me.PrintPreviewBarItem18.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem18.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem18.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem18.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem18.Name = "PrintPreviewBarItem18"
        SuperToolTip96.FixedTooltipWidth = True
        ToolTipTitleItem96.Text = "Next Page (PageDown)"
        ToolTipItem122.LeftIndent = 6
        ToolTipItem122.Text = "Navigate to the next page of the document."
        SuperToolTip96.Items.Add(ToolTipTitleItem96)
        SuperToolTip96.Items.Add(ToolTipItem122)
        SuperToolTip96.MaxWidth = 210
        Me.PrintPreviewBarItem18.SuperTip = SuperToolTip96
        '
        'PrintPreviewBarItem19
        '
        Me.PrintPreviewBarItem19.Caption = "Last  Page "
        Me.PrintPreviewBarItem19.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowLastPage
        Me.PrintPreviewBarItem19.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem19.Enabled = False
        Me.PrintPreviewBarItem19.Id = 87
        Me.PrintPreviewBarItem19.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem19.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem19.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem19.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem19.Name = "PrintPreviewBarItem19"
        SuperToolTip97.FixedTooltipWidth = True
        ToolTipTitleItem97.Text = "Last Page (Ctrl+End)"
        ToolTipItem123.LeftIndent = 6
        ToolTipItem123.Text = "Navigate to the last page of the document."
        SuperToolTip97.Items.Add(ToolTipTitleItem97)
        SuperToolTip97.Items.Add(ToolTipItem123)
        SuperToolTip97.MaxWidth = 210
        Me.PrintPreviewBarItem19.SuperTip = SuperToolTip97
        '
        'PrintPreviewBarItem20
        '
        Me.PrintPreviewBarItem20.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem20.Caption = "Many Pages"
        Me.PrintPreviewBarItem20.Command = DevExpress.XtraPrinting.PrintingSystemCommand.MultiplePages
        Me.PrintPreviewBarItem20.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem20.Enabled = False
        Me.PrintPreviewBarItem20.Id = 88
        Me.PrintPreviewBarItem20.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem20.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem20.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem20.Name = "PrintPreviewBarItem20"
        SuperToolTip98.FixedTooltipWidth = True
        ToolTipTitleItem98.Text = "View Many Pages"
        ToolTipItem124.LeftIndent = 6
        ToolTipItem124.Text = "Choose the page layout to arrange the document pages in preview."
        SuperToolTip98.Items.Add(ToolTipTitleItem98)
        SuperToolTip98.Items.Add(ToolTipItem124)
        SuperToolTip98.MaxWidth = 210
        Me.PrintPreviewBarItem20.SuperTip = SuperToolTip98
        '
        'PrintPreviewBarItem21
        '
        Me.PrintPreviewBarItem21.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem21.Caption = "Page Color"
        Me.PrintPreviewBarItem21.Command = DevExpress.XtraPrinting.PrintingSystemCommand.FillBackground
        Me.PrintPreviewBarItem21.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem21.Enabled = False
        Me.PrintPreviewBarItem21.Id = 89
        Me.PrintPreviewBarItem21.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem21.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem21.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem21.Name = "PrintPreviewBarItem21"
        SuperToolTip99.FixedTooltipWidth = True
        ToolTipTitleItem99.Text = "Background Color"
        ToolTipItem125.LeftIndent = 6
        ToolTipItem125.Text = "Choose a color for the background of the document pages."
        SuperToolTip99.Items.Add(ToolTipTitleItem99)
        SuperToolTip99.Items.Add(ToolTipItem125)
        SuperToolTip99.MaxWidth = 210
        Me.PrintPreviewBarItem21.SuperTip = SuperToolTip99
        '
        'PrintPreviewBarItem22
        '
        Me.PrintPreviewBarItem22.Caption = "Watermark"
        Me.PrintPreviewBarItem22.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Watermark
        Me.PrintPreviewBarItem22.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem22.Enabled = False
        Me.PrintPreviewBarItem22.Id = 90
        Me.PrintPreviewBarItem22.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem22.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem22.Name = "PrintPreviewBarItem22"
        SuperToolTip100.FixedTooltipWidth = True
        ToolTipTitleItem100.Text = "Watermark"
        ToolTipItem126.LeftIndent = 6
        ToolTipItem126.Text = "Insert ghosted text or image behind the content of a page." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This i" &
   "s often used to indicate that a document is to be treated specially."
        SuperToolTip100.Items.Add(ToolTipTitleItem100)
        SuperToolTip100.Items.Add(ToolTipItem126)
        SuperToolTip100.MaxWidth = 210
        Me.PrintPreviewBarItem22.SuperTip = SuperToolTip100
        '
        'PrintPreviewBarItem23
        '
        Me.PrintPreviewBarItem23.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem23.Caption = "Export To"
        Me.PrintPreviewBarItem23.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportFile
        Me.PrintPreviewBarItem23.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem23.Enabled = False
        Me.PrintPreviewBarItem23.Id = 91
        Me.PrintPreviewBarItem23.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem23.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem23.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem23.Name = "PrintPreviewBarItem23"
        SuperToolTip101.FixedTooltipWidth = True
        ToolTipTitleItem101.Text = "Export To..."
        ToolTipItem127.LeftIndent = 6
        ToolTipItem127.Text = "Export the current document in one of the available formats, and save it to the f" &
    "ile on a disk."
        SuperToolTip101.Items.Add(ToolTipTitleItem101)
        SuperToolTip101.Items.Add(ToolTipItem127)
        SuperToolTip101.MaxWidth = 210
        Me.PrintPreviewBarItem23.SuperTip = SuperToolTip101
        '
        'PrintPreviewBarItem24
        '
        Me.PrintPreviewBarItem24.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem24.Caption = "E-Mail As"
        Me.PrintPreviewBarItem24.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendFile
        Me.PrintPreviewBarItem24.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem24.Enabled = False
        Me.PrintPreviewBarItem24.Id = 92
        Me.PrintPreviewBarItem24.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem24.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem24.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem24.Name = "PrintPreviewBarItem24"
        SuperToolTip102.FixedTooltipWidth = True
        ToolTipTitleItem102.Text = "E-Mail As..."
        ToolTipItem128.LeftIndent = 6
        ToolTipItem128.Text = "Export the current document in one of the available formats, and attach it to the" &
    " e-mail."
        SuperToolTip102.Items.Add(ToolTipTitleItem102)
        SuperToolTip102.Items.Add(ToolTipItem128)
        SuperToolTip102.MaxWidth = 210
        Me.PrintPreviewBarItem24.SuperTip = SuperToolTip102
        '
        'PrintPreviewBarItem25
        '
        Me.PrintPreviewBarItem25.Caption = "Close"
        Me.PrintPreviewBarItem25.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ClosePreview
        Me.PrintPreviewBarItem25.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem25.Enabled = False
        Me.PrintPreviewBarItem25.Id = 93
        Me.PrintPreviewBarItem25.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem25.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem25.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem25.Name = "PrintPreviewBarItem25"
        SuperToolTip103.FixedTooltipWidth = True
        ToolTipTitleItem103.Text = "Close Print Preview"
        ToolTipItem129.LeftIndent = 6
        ToolTipItem129.Text = "Close Print Preview of the document."
        SuperToolTip103.Items.Add(ToolTipTitleItem103)
        SuperToolTip103.Items.Add(ToolTipItem129)
        SuperToolTip103.MaxWidth = 210
        Me.PrintPreviewBarItem25.SuperTip = SuperToolTip103
        '
        'PrintPreviewBarItem26
        '
        Me.PrintPreviewBarItem26.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem26.Caption = "Orientation"
        Me.PrintPreviewBarItem26.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageOrientation
        Me.PrintPreviewBarItem26.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem26.Enabled = False
        Me.PrintPreviewBarItem26.Id = 94
        Me.PrintPreviewBarItem26.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem26.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem26.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem26.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem26.Name = "PrintPreviewBarItem26"
        SuperToolTip104.FixedTooltipWidth = True
        ToolTipTitleItem104.Text = "Page Orientation"
        ToolTipItem130.LeftIndent = 6
        ToolTipItem130.Text = "Switch the pages between portrait and landscape layouts."
        SuperToolTip104.Items.Add(ToolTipTitleItem104)
        SuperToolTip104.Items.Add(ToolTipItem130)
        SuperToolTip104.MaxWidth = 210
        Me.PrintPreviewBarItem26.SuperTip = SuperToolTip104
        '
        'PrintPreviewBarItem27
        '
        Me.PrintPreviewBarItem27.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem27.Caption = "Size"
        Me.PrintPreviewBarItem27.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PaperSize
        Me.PrintPreviewBarItem27.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem27.Enabled = False
        Me.PrintPreviewBarItem27.Id = 95
        Me.PrintPreviewBarItem27.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem27.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem27.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem27.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem27.Name = "PrintPreviewBarItem27"
        SuperToolTip105.FixedTooltipWidth = True
        ToolTipTitleItem105.Text = "Page Size"
        ToolTipItem131.LeftIndent = 6
        ToolTipItem131.Text = "Choose the paper size of the document."
        SuperToolTip105.Items.Add(ToolTipTitleItem105)
        SuperToolTip105.Items.Add(ToolTipItem131)
        SuperToolTip105.MaxWidth = 210
        Me.PrintPreviewBarItem27.SuperTip = SuperToolTip105
        '
        'PrintPreviewBarItem28
        '
        Me.PrintPreviewBarItem28.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem28.Caption = "Margins"
        Me.PrintPreviewBarItem28.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageMargins
        Me.PrintPreviewBarItem28.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem28.Enabled = False
        Me.PrintPreviewBarItem28.Id = 96
        Me.PrintPreviewBarItem28.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem28.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem28.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem28.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem28.Name = "PrintPreviewBarItem28"
        SuperToolTip106.FixedTooltipWidth = True
        ToolTipTitleItem106.Text = "Page Margins"
        ToolTipItem132.LeftIndent = 6
        ToolTipItem132.Text = "Select the margin sizes for the entire document." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To apply specif" &
    "ic margin sizes to the document, click Custom Margins."
        SuperToolTip106.Items.Add(ToolTipTitleItem106)
        SuperToolTip106.Items.Add(ToolTipItem132)
        SuperToolTip106.MaxWidth = 210
        Me.PrintPreviewBarItem28.SuperTip = SuperToolTip106
        '
        'PrintPreviewBarItem29
        '
        Me.PrintPreviewBarItem29.Caption = "PDF File"
        Me.PrintPreviewBarItem29.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendPdf
        Me.PrintPreviewBarItem29.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem29.Description = "Adobe Portable Document Format"
        Me.PrintPreviewBarItem29.Enabled = False
        Me.PrintPreviewBarItem29.Id = 97
        Me.PrintPreviewBarItem29.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem29.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem29.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem29.Name = "PrintPreviewBarItem29"
        SuperToolTip107.FixedTooltipWidth = True
        ToolTipTitleItem107.Text = "E-Mail As PDF"
        ToolTipItem133.LeftIndent = 6
        ToolTipItem133.Text = "Export the document to PDF and attach it to the e-mail."
        SuperToolTip107.Items.Add(ToolTipTitleItem107)
        SuperToolTip107.Items.Add(ToolTipItem133)
        SuperToolTip107.MaxWidth = 210
        Me.PrintPreviewBarItem29.SuperTip = SuperToolTip107
        '
        'PrintPreviewBarItem30
        '
        Me.PrintPreviewBarItem30.Caption = "Text File"
        Me.PrintPreviewBarItem30.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendTxt
        Me.PrintPreviewBarItem30.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem30.Description = "Plain Text"
        Me.PrintPreviewBarItem30.Enabled = False
        Me.PrintPreviewBarItem30.Id = 98
        Me.PrintPreviewBarItem30.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem30.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem30.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem30.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem30.Name = "PrintPreviewBarItem30"
        SuperToolTip108.FixedTooltipWidth = True
        ToolTipTitleItem108.Text = "E-Mail As Text"
        ToolTipItem134.LeftIndent = 6
        ToolTipItem134.Text = "Export the document to Text and attach it to the e-mail."
        SuperToolTip108.Items.Add(ToolTipTitleItem108)
        SuperToolTip108.Items.Add(ToolTipItem134)
        SuperToolTip108.MaxWidth = 210
        Me.PrintPreviewBarItem30.SuperTip = SuperToolTip108
        '
        'PrintPreviewBarItem31
        '
        Me.PrintPreviewBarItem31.Caption = "CSV File"
        Me.PrintPreviewBarItem31.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendCsv
        Me.PrintPreviewBarItem31.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem31.Description = "Comma-Separated Values Text"
        Me.PrintPreviewBarItem31.Enabled = False
        Me.PrintPreviewBarItem31.Id = 99
        Me.PrintPreviewBarItem31.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem31.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem31.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem31.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem31.Name = "PrintPreviewBarItem31"
        SuperToolTip109.FixedTooltipWidth = True
        ToolTipTitleItem109.Text = "E-Mail As CSV"
        ToolTipItem135.LeftIndent = 6
        ToolTipItem135.Text = "Export the document to CSV and attach it to the e-mail."
        SuperToolTip109.Items.Add(ToolTipTitleItem109)
        SuperToolTip109.Items.Add(ToolTipItem135)
        SuperToolTip109.MaxWidth = 210
        Me.PrintPreviewBarItem31.SuperTip = SuperToolTip109
        '
        'PrintPreviewBarItem32
        '
        Me.PrintPreviewBarItem32.Caption = "MHT File"
    End Sub
End Class
