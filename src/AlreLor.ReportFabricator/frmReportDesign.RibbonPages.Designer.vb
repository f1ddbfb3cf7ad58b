Partial Class frmReportDesign
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportDesign))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PrintPreviewBarItem32.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendMht
        Me.PrintPreviewBarItem32.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem32.Description = "Single File Web Page"
        Me.PrintPreviewBarItem32.Enabled = False
        Me.PrintPreviewBarItem32.Id = 100
        Me.PrintPreviewBarItem32.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem32.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem32.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem32.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem32.Name = "PrintPreviewBarItem32"
        SuperToolTip1.FixedTooltipWidth = True
        ToolTipTitleItem1.Text = "E-Mail As MHT"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Export the document to MHT and attach it to the e-mail."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.MaxWidth = 210
        Me.PrintPreviewBarItem32.SuperTip = SuperToolTip1
        Me.PrintPreviewBarItem33.Caption = "XLS File"
        Me.PrintPreviewBarItem33.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendXls
        Me.PrintPreviewBarItem33.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem33.Description = "Microsoft Excel 2000-2003 Workbook"
        Me.PrintPreviewBarItem33.Enabled = False
        Me.PrintPreviewBarItem33.Id = 101
        Me.PrintPreviewBarItem33.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem33.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem33.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem33.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem33.Name = "PrintPreviewBarItem33"
        SuperToolTip2.FixedTooltipWidth = True
        ToolTipTitleItem2.Text = "E-Mail As XLS"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Export the document to XLS and attach it to the e-mail."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.MaxWidth = 210
        Me.PrintPreviewBarItem33.SuperTip = SuperToolTip2
        Me.PrintPreviewBarItem34.Caption = "XLSX File"
        Me.PrintPreviewBarItem34.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendXlsx
        Me.PrintPreviewBarItem34.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem34.Description = "Microsoft Excel 2007 Workbook"
        Me.PrintPreviewBarItem34.Enabled = False
        Me.PrintPreviewBarItem34.Id = 102
        Me.PrintPreviewBarItem34.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem34.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem34.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem34.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem34.Name = "PrintPreviewBarItem34"
        SuperToolTip3.FixedTooltipWidth = True
        ToolTipTitleItem3.Text = "E-Mail As XLSX"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Export the document to XLSX and attach it to the e-mail."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.MaxWidth = 210
        Me.PrintPreviewBarItem34.SuperTip = SuperToolTip3
        Me.PrintPreviewBarItem35.Caption = "RTF File"
        Me.PrintPreviewBarItem35.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendRtf
        Me.PrintPreviewBarItem35.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem35.Description = "Rich Text Format"
        Me.PrintPreviewBarItem35.Enabled = False
        Me.PrintPreviewBarItem35.Id = 103
        Me.PrintPreviewBarItem35.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem35.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem35.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem35.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem35.Name = "PrintPreviewBarItem35"
        SuperToolTip4.FixedTooltipWidth = True
        ToolTipTitleItem4.Text = "E-Mail As RTF"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Export the document to RTF and attach it to the e-mail."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.MaxWidth = 210
        Me.PrintPreviewBarItem35.SuperTip = SuperToolTip4
        Me.PrintPreviewBarItem36.Caption = "Image File"
        Me.PrintPreviewBarItem36.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendGraphic
        Me.PrintPreviewBarItem36.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem36.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.PrintPreviewBarItem36.Enabled = False
        Me.PrintPreviewBarItem36.Id = 104
        Me.PrintPreviewBarItem36.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem36.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem36.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem36.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem36.Name = "PrintPreviewBarItem36"
        SuperToolTip5.FixedTooltipWidth = True
        ToolTipTitleItem5.Text = "E-Mail As Image"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Export the document to Image and attach it to the e-mail."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.MaxWidth = 210
        Me.PrintPreviewBarItem36.SuperTip = SuperToolTip5
        Me.PrintPreviewBarItem37.Caption = "PDF File"
        Me.PrintPreviewBarItem37.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf
        Me.PrintPreviewBarItem37.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem37.Description = "Adobe Portable Document Format"
        Me.PrintPreviewBarItem37.Enabled = False
        Me.PrintPreviewBarItem37.Id = 105
        Me.PrintPreviewBarItem37.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem37.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem37.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem37.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem37.Name = "PrintPreviewBarItem37"
        SuperToolTip6.FixedTooltipWidth = True
        ToolTipTitleItem6.Text = "Export to PDF"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Export the document to PDF and save it to the file on a disk."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.MaxWidth = 210
        Me.PrintPreviewBarItem37.SuperTip = SuperToolTip6
        Me.PrintPreviewBarItem38.Caption = "HTML File"
        Me.PrintPreviewBarItem38.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportHtm
        Me.PrintPreviewBarItem38.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem38.Description = "Web Page"
        Me.PrintPreviewBarItem38.Enabled = False
        Me.PrintPreviewBarItem38.Id = 106
        Me.PrintPreviewBarItem38.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem38.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem38.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem38.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem38.Name = "PrintPreviewBarItem38"
        SuperToolTip7.FixedTooltipWidth = True
        ToolTipTitleItem7.Text = "Export to HTML"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Export the document to HTML and save it to the file on a disk."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.MaxWidth = 210
        Me.PrintPreviewBarItem38.SuperTip = SuperToolTip7
        Me.PrintPreviewBarItem39.Caption = "Text File"
        Me.PrintPreviewBarItem39.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportTxt
        Me.PrintPreviewBarItem39.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem39.Description = "Plain Text"
        Me.PrintPreviewBarItem39.Enabled = False
        Me.PrintPreviewBarItem39.Id = 107
        Me.PrintPreviewBarItem39.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem39.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem39.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem39.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem39.Name = "PrintPreviewBarItem39"
        SuperToolTip8.FixedTooltipWidth = True
        ToolTipTitleItem8.Text = "Export to Text"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Export the document to Text and save it to the file on a disk."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.MaxWidth = 210
        Me.PrintPreviewBarItem39.SuperTip = SuperToolTip8
        Me.PrintPreviewBarItem40.Caption = "CSV File"
        Me.PrintPreviewBarItem40.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportCsv
        Me.PrintPreviewBarItem40.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem40.Description = "Comma-Separated Values Text"
        Me.PrintPreviewBarItem40.Enabled = False
        Me.PrintPreviewBarItem40.Id = 108
        Me.PrintPreviewBarItem40.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem40.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem40.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem40.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem40.Name = "PrintPreviewBarItem40"
        SuperToolTip9.FixedTooltipWidth = True
        ToolTipTitleItem9.Text = "Export to CSV"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Export the document to CSV and save it to the file on a disk."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.MaxWidth = 210
        Me.PrintPreviewBarItem40.SuperTip = SuperToolTip9
        Me.PrintPreviewBarItem41.Caption = "MHT File"
        Me.PrintPreviewBarItem41.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportMht
        Me.PrintPreviewBarItem41.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem41.Description = "Single File Web Page"
        Me.PrintPreviewBarItem41.Enabled = False
        Me.PrintPreviewBarItem41.Id = 109
        Me.PrintPreviewBarItem41.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem41.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem41.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem41.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem41.Name = "PrintPreviewBarItem41"
        SuperToolTip10.FixedTooltipWidth = True
        ToolTipTitleItem10.Text = "Export to MHT"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Export the document to MHT and save it to the file on a disk."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.MaxWidth = 210
        Me.PrintPreviewBarItem41.SuperTip = SuperToolTip10
        Me.PrintPreviewBarItem42.Caption = "XLS File"
        Me.PrintPreviewBarItem42.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportXls
        Me.PrintPreviewBarItem42.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem42.Description = "Microsoft Excel 2000-2003 Workbook"
        Me.PrintPreviewBarItem42.Enabled = False
        Me.PrintPreviewBarItem42.Id = 110
        Me.PrintPreviewBarItem42.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem42.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem42.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem42.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem42.Name = "PrintPreviewBarItem42"
        SuperToolTip11.FixedTooltipWidth = True
        ToolTipTitleItem11.Text = "Export to XLS"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Export the document to XLS and save it to the file on a disk."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.MaxWidth = 210
        Me.PrintPreviewBarItem42.SuperTip = SuperToolTip11
        Me.PrintPreviewBarItem43.Caption = "XLSX File"
        Me.PrintPreviewBarItem43.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportXlsx
        Me.PrintPreviewBarItem43.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem43.Description = "Microsoft Excel 2007 Workbook"
        Me.PrintPreviewBarItem43.Enabled = False
        Me.PrintPreviewBarItem43.Id = 111
        Me.PrintPreviewBarItem43.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem43.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem43.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem43.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem43.Name = "PrintPreviewBarItem43"
        SuperToolTip12.FixedTooltipWidth = True
        ToolTipTitleItem12.Text = "Export to XLSX"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Export the document to XLSX and save it to the file on a disk."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.MaxWidth = 210
        Me.PrintPreviewBarItem43.SuperTip = SuperToolTip12
        Me.PrintPreviewBarItem44.Caption = "RTF File"
        Me.PrintPreviewBarItem44.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportRtf
        Me.PrintPreviewBarItem44.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem44.Description = "Rich Text Format"
        Me.PrintPreviewBarItem44.Enabled = False
        Me.PrintPreviewBarItem44.Id = 112
        Me.PrintPreviewBarItem44.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem44.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem44.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem44.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem44.Name = "PrintPreviewBarItem44"
        SuperToolTip13.FixedTooltipWidth = True
        ToolTipTitleItem13.Text = "Export to RTF"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Export the document to RTF and save it to the file on a disk."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.MaxWidth = 210
        Me.PrintPreviewBarItem44.SuperTip = SuperToolTip13
        Me.PrintPreviewBarItem45.Caption = "Image File"
        Me.PrintPreviewBarItem45.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportGraphic
        Me.PrintPreviewBarItem45.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem45.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.PrintPreviewBarItem45.Enabled = False
        Me.PrintPreviewBarItem45.Id = 113
        Me.PrintPreviewBarItem45.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem45.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem45.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem45.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem45.Name = "PrintPreviewBarItem45"
        SuperToolTip14.FixedTooltipWidth = True
        ToolTipTitleItem14.Text = "Export to Image"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Export the document to Image and save it to the file on a disk."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.MaxWidth = 210
        Me.PrintPreviewBarItem45.SuperTip = SuperToolTip14
        Me.PrintPreviewBarItem46.Caption = "Open"
        Me.PrintPreviewBarItem46.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Open
        Me.PrintPreviewBarItem46.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem46.Enabled = False
        Me.PrintPreviewBarItem46.Id = 114
        Me.PrintPreviewBarItem46.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem46.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem46.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem46.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem46.Name = "PrintPreviewBarItem46"
        SuperToolTip15.FixedTooltipWidth = True
        ToolTipTitleItem15.Text = "Open (Ctrl + O)"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Open a document."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.MaxWidth = 210
        Me.PrintPreviewBarItem46.SuperTip = SuperToolTip15
        Me.PrintPreviewBarItem47.Caption = "Save"
        Me.PrintPreviewBarItem47.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Save
        Me.PrintPreviewBarItem47.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem47.Enabled = False
        Me.PrintPreviewBarItem47.Id = 115
        Me.PrintPreviewBarItem47.ImageOptions.Image = CType(resources.GetObject("PrintPreviewBarItem47.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewBarItem47.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewBarItem47.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewBarItem47.Name = "PrintPreviewBarItem47"
        SuperToolTip16.FixedTooltipWidth = True
        ToolTipTitleItem16.Text = "Save (Ctrl + S)"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Save the document."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.MaxWidth = 210
        Me.PrintPreviewBarItem47.SuperTip = SuperToolTip16
        Me.PrintPreviewStaticItem1.Caption = "Nothing"
        Me.PrintPreviewStaticItem1.Id = 116
        Me.PrintPreviewStaticItem1.LeftIndent = 1
        Me.PrintPreviewStaticItem1.Name = "PrintPreviewStaticItem1"
        Me.PrintPreviewStaticItem1.RightIndent = 1
        Me.PrintPreviewStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem1.Type = "PageOfPages"
        Me.BarStaticItem1.Id = 117
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        Me.ProgressBarEditItem1.ContextSpecifier = Me.XrDesignRibbonController1
        Me.ProgressBarEditItem1.Edit = Me.RepositoryItemProgressBar1
        Me.ProgressBarEditItem1.EditHeight = 12
        Me.ProgressBarEditItem1.EditWidth = 150
        Me.ProgressBarEditItem1.Id = 118
        Me.ProgressBarEditItem1.Name = "ProgressBarEditItem1"
        Me.ProgressBarEditItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.PrintPreviewBarItem48.Caption = "Stop"
        Me.PrintPreviewBarItem48.Command = DevExpress.XtraPrinting.PrintingSystemCommand.StopPageBuilding
        Me.PrintPreviewBarItem48.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewBarItem48.Enabled = False
        Me.PrintPreviewBarItem48.Hint = "Stop"
        Me.PrintPreviewBarItem48.Id = 119
        Me.PrintPreviewBarItem48.Name = "PrintPreviewBarItem48"
        Me.PrintPreviewBarItem48.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarButtonItem1.Enabled = False
        Me.BarButtonItem1.Id = 120
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        Me.PrintPreviewStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.PrintPreviewStaticItem2.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.PrintPreviewStaticItem2.Caption = "100%"
        Me.PrintPreviewStaticItem2.Id = 121
        Me.PrintPreviewStaticItem2.Name = "PrintPreviewStaticItem2"
        Me.PrintPreviewStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem2.Type = "ZoomFactorText"
        Me.ZoomTrackBarEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ZoomTrackBarEditItem1.ContextSpecifier = Me.XrDesignRibbonController1
        Me.ZoomTrackBarEditItem1.Edit = Me.RepositoryItemZoomTrackBar1
        Me.ZoomTrackBarEditItem1.EditWidth = 140
        Me.ZoomTrackBarEditItem1.Enabled = False
        Me.ZoomTrackBarEditItem1.Id = 122
        Me.ZoomTrackBarEditItem1.Name = "ZoomTrackBarEditItem1"
        Me.ZoomTrackBarEditItem1.Range = New Integer() {10, 500}
        Me.RepositoryItemZoomTrackBar1.Alignment = DevExpress.Utils.VertAlignment.Center
        Me.RepositoryItemZoomTrackBar1.AllowFocused = False
        Me.RepositoryItemZoomTrackBar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemZoomTrackBar1.Maximum = 180
        Me.RepositoryItemZoomTrackBar1.Middle = 90
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.BarButtonItem2.Caption = "Share"
        Me.BarButtonItem2.Id = 124
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.sharethis_32
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) _
            Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        Me.BarButtonItem2.Tag = "Share"
        Me.BarButtonItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.XrToolboxPageCategory1.Name = "XrToolboxPageCategory1"
        Me.XrToolboxPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2})
        Me.XrToolboxPageCategory1.Visible = False
        Me.RibbonPage2.Image = CType(resources.GetObject("RibbonPage2.Image"), System.Drawing.Image)
        Me.RibbonPage2.MergeOrder = 13
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Toolbox"
        Me.RibbonPage2.Visible = False
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.XrDesignRibbonPageGroup1, Me.XrDesignRibbonPageGroup2, Me.XrDesignRibbonPageGroup3, Me.XrDesignRibbonPageGroup4, Me.XrDesignRibbonPageGroup5, Me.XrDesignRibbonPageGroup6, Me.XrDesignRibbonPageGroup7, Me.XrDesignRibbonPageGroup8})
        Me.RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
        Me.RibbonPage1.MergeOrder = 10
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Report Designer"
        Me.XrDesignRibbonPageGroup1.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup1.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.CommandBarItem31)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.CommandBarItem34)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.CommandBarItem32)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.CommandBarItem33)
        Me.XrDesignRibbonPageGroup1.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.File
        Me.XrDesignRibbonPageGroup1.Name = "XrDesignRibbonPageGroup1"
        Me.XrDesignRibbonPageGroup1.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup1.Text = "Report"
        Me.XrDesignRibbonPageGroup2.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup2.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup2.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem39)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem40)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem41)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem42, True)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem43)
        Me.XrDesignRibbonPageGroup2.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Edit
        Me.XrDesignRibbonPageGroup2.Name = "XrDesignRibbonPageGroup2"
        Me.XrDesignRibbonPageGroup2.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup2.Text = "Edit"
        Me.XrDesignRibbonPageGroup3.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup3.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup3.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.BarEditItem1, False, "", "", True)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup1)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.BarEditItem2, False, "", "", True)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup2)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup3)
        Me.XrDesignRibbonPageGroup3.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Font
        Me.XrDesignRibbonPageGroup3.Name = "XrDesignRibbonPageGroup3"
        Me.XrDesignRibbonPageGroup3.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup3.Text = "Font"
        Me.XrDesignRibbonPageGroup4.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup4.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup4.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup4.ItemLinks.Add(Me.XrDesignBarButtonGroup4)
        Me.XrDesignRibbonPageGroup4.ItemLinks.Add(Me.XrDesignBarButtonGroup5)
        Me.XrDesignRibbonPageGroup4.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Alignment
        Me.XrDesignRibbonPageGroup4.Name = "XrDesignRibbonPageGroup4"
        Me.XrDesignRibbonPageGroup4.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup4.Text = "Alignment"
        Me.XrDesignRibbonPageGroup5.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup5.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup5.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup6)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup7)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup8)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup9)
        Me.XrDesignRibbonPageGroup5.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Layout
        Me.XrDesignRibbonPageGroup5.Name = "XrDesignRibbonPageGroup5"
        Me.XrDesignRibbonPageGroup5.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup5.Text = "Layout"
        Me.XrDesignRibbonPageGroup6.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup6.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup6.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem46)
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem44)
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem45)
        Me.XrDesignRibbonPageGroup6.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Zoom
        Me.XrDesignRibbonPageGroup6.Name = "XrDesignRibbonPageGroup6"
        Me.XrDesignRibbonPageGroup6.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup6.Text = "Zoom"
        Me.XrDesignRibbonPageGroup7.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup7.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup7.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup7.ItemLinks.Add(Me.BarDockPanelsListItem1)
        Me.XrDesignRibbonPageGroup7.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.View
        Me.XrDesignRibbonPageGroup7.Name = "XrDesignRibbonPageGroup7"
        Me.XrDesignRibbonPageGroup7.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup7.Text = "View"
        Me.XrDesignRibbonPageGroup8.AllowTextClipping = False
        Me.XrDesignRibbonPageGroup8.Glyph = CType(resources.GetObject("XrDesignRibbonPageGroup8.Glyph"), System.Drawing.Image)
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.ScriptsCommandBarItem1)
        Me.XrDesignRibbonPageGroup8.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Scripts
        Me.XrDesignRibbonPageGroup8.Name = "XrDesignRibbonPageGroup8"
        Me.XrDesignRibbonPageGroup8.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup8.Text = "Scripts"
        Me.RibbonPage4.ContextSpecifier = Me.XrDesignRibbonController1
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PrintPreviewRibbonPageGroup1, Me.PrintPreviewRibbonPageGroup2, Me.PrintPreviewRibbonPageGroup3, Me.PrintPreviewRibbonPageGroup4, Me.PrintPreviewRibbonPageGroup5, Me.PrintPreviewRibbonPageGroup6, Me.PrintPreviewRibbonPageGroup7, Me.PrintPreviewRibbonPageGroup8})
        Me.RibbonPage4.Image = CType(resources.GetObject("RibbonPage4.Image"), System.Drawing.Image)
        Me.RibbonPage4.MergeOrder = 11
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Print Preview"
        Me.PrintPreviewRibbonPageGroup1.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup1.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup1.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarItem46)
        Me.PrintPreviewRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarItem47)
        Me.PrintPreviewRibbonPageGroup1.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Document
        Me.PrintPreviewRibbonPageGroup1.Name = "PrintPreviewRibbonPageGroup1"
        Me.PrintPreviewRibbonPageGroup1.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup1.Text = "Document"
        Me.PrintPreviewRibbonPageGroup2.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup2.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup2.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup2.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem5)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem6)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem4)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem2)
        Me.PrintPreviewRibbonPageGroup2.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Print
        Me.PrintPreviewRibbonPageGroup2.Name = "PrintPreviewRibbonPageGroup2"
        Me.PrintPreviewRibbonPageGroup2.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup2.Text = "Print"
        Me.PrintPreviewRibbonPageGroup3.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup3.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup3.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup3.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem8)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem9)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem28)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem26)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem27)
        Me.PrintPreviewRibbonPageGroup3.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.PageSetup
        Me.PrintPreviewRibbonPageGroup3.Name = "PrintPreviewRibbonPageGroup3"
        SuperToolTip17.FixedTooltipWidth = True
        ToolTipTitleItem17.Text = "Page Setup"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Show the Page Setup dialog."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.MaxWidth = 210
        Me.PrintPreviewRibbonPageGroup3.SuperTip = SuperToolTip17
        Me.PrintPreviewRibbonPageGroup3.Text = "Page Setup"
        Me.PrintPreviewRibbonPageGroup4.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup4.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup4.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup4.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem3)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem1)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem16, True)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem17)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem18)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem19)
        Me.PrintPreviewRibbonPageGroup4.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Navigation
        Me.PrintPreviewRibbonPageGroup4.Name = "PrintPreviewRibbonPageGroup4"
        Me.PrintPreviewRibbonPageGroup4.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup4.Text = "Navigation"
        Me.PrintPreviewRibbonPageGroup5.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup5.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup5.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup5.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem10)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem11)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem12)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem20)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem13)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem15)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem14)
        Me.PrintPreviewRibbonPageGroup5.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Zoom
        Me.PrintPreviewRibbonPageGroup5.Name = "PrintPreviewRibbonPageGroup5"
        Me.PrintPreviewRibbonPageGroup5.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup5.Text = "Zoom"
        Me.PrintPreviewRibbonPageGroup6.AllowTextClipping = False
        Me.PrintPreviewRibbonPageGroup6.ContextSpecifier = Me.XrDesignRibbonController1
        Me.PrintPreviewRibbonPageGroup6.Glyph = CType(resources.GetObject("PrintPreviewRibbonPageGroup6.Glyph"), System.Drawing.Image)
        Me.PrintPreviewRibbonPageGroup6.ItemLinks.Add(Me.PrintPreviewBarItem21)
        Me.PrintPreviewRibbonPageGroup6.ItemLinks.Add(Me.PrintPreviewBarItem22)
        Me.PrintPreviewRibbonPageGroup6.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Background
        Me.PrintPreviewRibbonPageGroup6.Name = "PrintPreviewRibbonPageGroup6"
    End Sub
End Class
