<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
        Dim BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
        Dim BarDockingMenuItem1 As DevExpress.XtraBars.BarDockingMenuItem
        Dim BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
        Dim RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
        Dim RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Dim RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowHideOutputWindow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.grpRegistration = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnBuyNow = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.btnTest = New DevExpress.XtraBars.BarButtonItem()
        Me.galMenuSkins = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblStatusBarText = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.pnlProperties = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.pnlOutputWindow = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.m_Output = New ucOutputWindow()
        Me.SharedImageCollection1 = New DevExpress.Utils.SharedImageCollection(Me.components)
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController(Me.components)
        RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        BarDockingMenuItem1 = New DevExpress.XtraBars.BarDockingMenuItem()
        BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Dim RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Dim RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Dim RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Dim BarButtonItem31 As DevExpress.XtraBars.BarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProperties.SuspendLayout()
        Me.pnlOutputWindow.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.SharedImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SharedImageCollection1.ImageSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultBarAndDockingController1.Controller, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPageGroup4
        '
        RibbonPageGroup4.ItemLinks.Add(Me.btnNew, True)
        RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem7)
        RibbonPageGroup4.ItemLinks.Add(BarButtonItem15, True)
        RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem5)
        RibbonPageGroup4.Name = "RibbonPageGroup4"
        RibbonPageGroup4.Text = "Report Deisgner"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New Report"
        Me.btnNew.Id = 27
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnNew.Tag = "NewReport"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "New Report via Wizard..."
        Me.BarButtonItem7.Id = 2
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        Me.BarButtonItem7.Tag = "NewReportWizard"
        '
        'BarButtonItem15
        '
        BarButtonItem15.Caption = "Open Report file in Designer"
        BarButtonItem15.Id = 28
        BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        BarButtonItem15.Name = "BarButtonItem15"
        BarButtonItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        BarButtonItem15.Tag = "OpenReportInDesigner"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Open Report Designer"
        Me.BarButtonItem5.Id = 1
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        Me.BarButtonItem5.Tag = "OpenDesigner"
        '
        'BarButtonItem2
        '
        BarButtonItem2.Caption = "About Report Fabricator"
        BarButtonItem2.Id = 7
        BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem2.Name = "BarButtonItem2"
        BarButtonItem2.Tag = "About"
        '
        'BarButtonItem3
        '
        BarButtonItem3.Caption = "Check for Updates"
        BarButtonItem3.Id = 8
        BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        BarButtonItem4.Caption = "AlreLor Web Site"
        BarButtonItem4.Id = 10
        BarButtonItem4.ImageOptions.Image = My.Resources.Resources.LogoIcon
        BarButtonItem4.ImageOptions.LargeImage = My.Resources.Resources.LogoIcon
        BarButtonItem4.Name = "BarButtonItem4"
        BarButtonItem4.Tag = "AlreLor Web Site"
        '
        'BarButtonItem6
        '
        BarButtonItem6.Caption = "Share With Your Friends"
        BarButtonItem6.Id = 12
        BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem6.Name = "BarButtonItem6"
        BarButtonItem6.Tag = "Facebook Share"
        '
        'BarButtonItem10
        '
        BarButtonItem10.Caption = "Tweet"
        BarButtonItem10.Id = 16
        BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem12
        '
        BarButtonItem12.Caption = "Knowledge Base"
        BarButtonItem12.Id = 18
        BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        BarButtonItem12.Name = "BarButtonItem12"
        BarButtonItem12.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem13
        '
        BarButtonItem13.Caption = "Give Feedback"
        BarButtonItem13.Id = 19
        BarButtonItem13.ImageOptions.Image = My.Resources.Resources.lightbulb
        BarButtonItem13.Name = "BarButtonItem13"
        BarButtonItem13.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        BarButtonItem1.Caption = "Share on LinkedIn"
        BarButtonItem1.Id = 41
        BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem1.Name = "BarButtonItem1"
        BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        BarButtonItem1.Tag = "Linkedin Share"
        '
        'BarButtonItem23
        '
        BarButtonItem23.Caption = "Register This Copy"
        BarButtonItem23.Id = 43
        BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        BarButtonItem23.Name = "BarButtonItem23"
        BarButtonItem23.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        BarButtonItem23.Tag = "Register This Copy"
        '
        'BarDockingMenuItem1
        '
        BarDockingMenuItem1.Caption = "MDI Windows"
        BarDockingMenuItem1.Id = 47
        BarDockingMenuItem1.ImageOptions.Image = CType(resources.GetObject("BarDockingMenuItem1.ImageOptions.Image"), System.Drawing.Image)
        BarDockingMenuItem1.Name = "BarDockingMenuItem1"
        '
        'BarButtonItem32
        '
        BarButtonItem32.Caption = "Please like our Facebook page"
        BarButtonItem32.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        BarButtonItem32.Id = 92
        BarButtonItem32.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem32.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem32.Name = "BarButtonItem32"
        BarButtonItem32.Tag = "Please like our Facebook page"
        '
        'RibbonPage1
        '
        RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {RibbonPageGroup9, RibbonPageGroup4, RibbonPageGroup8, Me.grpRegistration})
        RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
        RibbonPage1.MergeOrder = 0
        RibbonPage1.Name = "RibbonPage1"
        RibbonPage1.Text = "Home"
        '
        'RibbonPageGroup9
        '
        RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem8)
        RibbonPageGroup9.Name = "RibbonPageGroup9"
        RibbonPageGroup9.Text = "Report Viewer"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Open Report Viewer"
        Me.BarButtonItem8.Id = 3
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        Me.BarButtonItem8.Tag = "View Report"
        '
        'RibbonPageGroup8
        '
        RibbonPageGroup8.ItemLinks.Add(Me.btnShowHideOutputWindow)
        RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem22)
        RibbonPageGroup8.Name = "RibbonPageGroup8"
        RibbonPageGroup8.Text = "Windows"
        RibbonPageGroup8.Visible = False
        '
        'btnShowHideOutputWindow
        '
        Me.btnShowHideOutputWindow.Caption = "Show Output Window"
        Me.btnShowHideOutputWindow.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.btnShowHideOutputWindow.Id = 55
        Me.btnShowHideOutputWindow.ImageOptions.Image = CType(resources.GetObject("btnShowHideOutputWindow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnShowHideOutputWindow.ImageOptions.LargeImage = CType(resources.GetObject("btnShowHideOutputWindow.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnShowHideOutputWindow.Name = "btnShowHideOutputWindow"
        Me.btnShowHideOutputWindow.Tag = "ShowOutputWindow"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Open Data Folder"
        Me.BarButtonItem22.Id = 116
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        ToolTipItem1.Text = "Folder where data files are located. By default this folder is located in My Documents"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItem22.SuperTip = SuperToolTip1
        Me.BarButtonItem22.Tag = "Open Data Folder"
        '
        'grpRegistration
        '
        Me.grpRegistration.ItemLinks.Add(Me.btnBuyNow)
        Me.grpRegistration.ItemLinks.Add(BarButtonItem23)
        Me.grpRegistration.Name = "grpRegistration"
        Me.grpRegistration.Text = "Registration"
        '
        'btnBuyNow
        '
        Me.btnBuyNow.Caption = "Buy Now"
        Me.btnBuyNow.Id = 42
        Me.btnBuyNow.ImageOptions.Image = CType(resources.GetObject("btnBuyNow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBuyNow.Name = "btnBuyNow"
        Me.btnBuyNow.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnBuyNow.Tag = "Buy Now"
        '
        'RibbonPage2
        '
        RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, RibbonPageGroup2, RibbonPageGroup3})
        RibbonPage2.Image = CType(resources.GetObject("RibbonPage2.Image"), System.Drawing.Image)
        RibbonPage2.MergeOrder = 1000000
        RibbonPage2.Name = "RibbonPage2"
        RibbonPage2.Text = "Help"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(BarButtonItem2)
        Me.RibbonPageGroup7.ItemLinks.Add(BarButtonItem3)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "App Info and Updates"
        '
        'RibbonPageGroup2
        '
        RibbonPageGroup2.ItemLinks.Add(BarButtonItem4, True)
        RibbonPageGroup2.ItemLinks.Add(BarButtonItem12)
        RibbonPageGroup2.ItemLinks.Add(BarButtonItem13)
        RibbonPageGroup2.Name = "RibbonPageGroup2"
        RibbonPageGroup2.Text = "On the Web"
        '
        'RibbonPageGroup3
        '
        RibbonPageGroup3.ItemLinks.Add(BarButtonItem10, True)
        RibbonPageGroup3.ItemLinks.Add(BarButtonItem6)
        RibbonPageGroup3.ItemLinks.Add(BarButtonItem1)
        RibbonPageGroup3.ItemLinks.Add(BarButtonItem32, True)
        RibbonPageGroup3.Name = "RibbonPageGroup3"
        RibbonPageGroup3.Text = "Please help us to tell the world about RPFB"
        '
        'BarButtonItem31
        '
        BarButtonItem31.Caption = "Share With Your Friends"
        BarButtonItem31.Id = 12
        BarButtonItem31.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem31.ImageOptions.LargeImage"), System.Drawing.Image)
        BarButtonItem31.Name = "BarButtonItem31"
        BarButtonItem31.Tag = "Facebook Share"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl1.ApplicationCaption = "Report Fabricator"
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Images = Me.imgList
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, BarButtonItem2, BarButtonItem3, BarButtonItem4, BarButtonItem6, BarButtonItem10, BarButtonItem12, BarButtonItem13, Me.btnNew, BarButtonItem15, Me.lblStatusBarText, Me.btnTest, BarButtonItem1, Me.btnBuyNow, BarButtonItem23, BarDockingMenuItem1, Me.BarButtonItem28, Me.BarButtonItem29, Me.btnShowHideOutputWindow, Me.galMenuSkins, BarButtonItem32, Me.BarButtonItem22, Me.BarButtonItem5, Me.BarButtonItem7, Me.BarButtonItem8})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {RibbonPage1, RibbonPage2})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(BarDockingMenuItem1, True)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.btnShowHideOutputWindow)
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.Size = New System.Drawing.Size(1154, 168)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.btnTest)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem8, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.btnNew, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem7)
        Me.ApplicationMenu1.ItemLinks.Add(Me.galMenuSkins, True)
        Me.ApplicationMenu1.ItemLinks.Add(BarButtonItem2, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem29, True)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl1
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'btnTest
        '
        Me.btnTest.Caption = "TEST"
        Me.btnTest.Id = 40
        Me.btnTest.ImageOptions.Image = My.Resources.Resources.LogoIcon
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Tag = "Test"
        '
        'galMenuSkins
        '
        Me.galMenuSkins.Caption = "Look & Feel"
        Me.galMenuSkins.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.galMenuSkins.Id = 59
        Me.galMenuSkins.Name = "galMenuSkins"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Exit"
        Me.BarButtonItem29.Id = 54
        Me.BarButtonItem29.ImageOptions.Image = CType(resources.GetObject("BarButtonItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        Me.BarButtonItem29.Tag = "Exit"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "Signs3_1.png")
        Me.imgList.Images.SetKeyName(1, "Signs3_3.png")
        Me.imgList.Images.SetKeyName(2, "TrafficLights4_2.png")
        Me.imgList.Images.SetKeyName(3, "EditDataSource_16x16.png")
        Me.imgList.Images.SetKeyName(4, "Database_16x16.png")
        Me.imgList.Images.SetKeyName(5, "AddNewDataSource_16x16.png")
        Me.imgList.Images.SetKeyName(6, "DeleteDataSource_16x16.png")
        Me.imgList.Images.SetKeyName(7, "TrafficLights3_3.png")
        Me.imgList.Images.SetKeyName(8, "TrafficLights4_1.png")
        Me.imgList.Images.SetKeyName(9, "Open_16x16.png")
        Me.imgList.Images.SetKeyName(10, "Tag_16x16.png")
        '
        'lblStatusBarText
        '
        Me.lblStatusBarText.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.lblStatusBarText.Caption = "Copyright AlreLor"
        Me.lblStatusBarText.Id = 39
        Me.lblStatusBarText.ImageOptions.ImageIndex = 0
        Me.lblStatusBarText.Name = "lblStatusBarText"
        Me.lblStatusBarText.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Settings..."
        Me.BarButtonItem28.Id = 53
        Me.BarButtonItem28.ImageOptions.Image = CType(resources.GetObject("BarButtonItem28.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem28.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem28.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem28.Name = "BarButtonItem28"
        Me.BarButtonItem28.Tag = "Options"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusBarText)
        Me.RibbonStatusBar1.ItemLinks.Add(BarButtonItem4, True)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 612)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1154, 36)
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.ShowCaptionImage = True
        Me.DockManager1.Form = Me
        Me.DockManager1.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.pnlProperties, Me.pnlOutputWindow})
        Me.DockManager1.MenuManager = Me.RibbonControl1
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'pnlProperties
        '
        Me.pnlProperties.Controls.Add(Me.DockPanel1_Container)
        Me.pnlProperties.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.pnlProperties.ID = New System.Guid("92c03594-f0d0-4069-b030-c74e831377e9")
        Me.pnlProperties.Location = New System.Drawing.Point(662, 150)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Options.AllowDockAsTabbedDocument = False
        Me.pnlProperties.OriginalSize = New System.Drawing.Size(288, 200)
        Me.pnlProperties.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.pnlProperties.SavedIndex = 0
        Me.pnlProperties.Size = New System.Drawing.Size(288, 433)
        Me.pnlProperties.Text = "Properties"
        Me.pnlProperties.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 38)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(280, 391)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'pnlOutputWindow
        '
        Me.pnlOutputWindow.Controls.Add(Me.ControlContainer1)
        Me.pnlOutputWindow.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.pnlOutputWindow.ID = New System.Guid("9172ad01-b727-40e5-995a-eafd833e1c16")
        Me.pnlOutputWindow.Image = CType(resources.GetObject("pnlOutputWindow.Image"), System.Drawing.Image)
        Me.pnlOutputWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlOutputWindow.Name = "pnlOutputWindow"
        Me.pnlOutputWindow.OriginalSize = New System.Drawing.Size(200, 200)
        Me.pnlOutputWindow.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.pnlOutputWindow.SavedIndex = 1
        Me.pnlOutputWindow.Size = New System.Drawing.Size(1154, 200)
        Me.pnlOutputWindow.Text = "Output"
        Me.pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.m_Output)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 25)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(1146, 171)
        Me.ControlContainer1.TabIndex = 0
        '
        'm_Output
        '
        Me.m_Output.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_Output.Location = New System.Drawing.Point(0, 0)
        Me.m_Output.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.m_Output.Name = "m_Output"
        Me.m_Output.Size = New System.Drawing.Size(1146, 171)
        Me.m_Output.TabIndex = 0
        '
        'SharedImageCollection1
        '
        Me.SharedImageCollection1.ImageSource.ImageStream = CType(resources.GetObject("SharedImageCollection1.ImageSource.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(0, "1466521133_kcmdevices.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(1, "1466521249_hdd_mount.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(2, "open_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(3, "article_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(4, "new_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(5, "textbox_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(6, "copy_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(7, "customization_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(8, "cut_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(9, "delete_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(10, "renamedatasource_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(11, "paste_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(12, "1466524284_gnome-dev-computer.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(13, "home_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(14, "refresh2_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(15, "documentmap_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(16, "treeview_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(17, "apply_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(18, "cancel_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(19, "edit_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(20, "add_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(21, "database_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(22, "deletedatasource_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(23, "selectdatamember_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(24, "editdatasource_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(25, "managedatasource_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(26, "grid_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(27, "textbox_16x16.png")
        Me.SharedImageCollection1.ParentControl = Me
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnBuyNow)
        Me.RibbonPageGroup1.ItemLinks.Add(BarButtonItem23)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Registration"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnBuyNow)
        Me.RibbonPageGroup5.ItemLinks.Add(BarButtonItem23)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Registration"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnBuyNow)
        Me.RibbonPageGroup6.ItemLinks.Add(BarButtonItem23)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Registration"
        '
        'DocumentManager1
        '
        Me.DocumentManager1.MdiParent = Me
        Me.DocumentManager1.MenuManager = Me.RibbonControl1
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'TabbedView1
        '
        Me.TabbedView1.RootContainer.Element = Nothing
        '
        'DefaultBarAndDockingController1
        '
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.ScaleIcons = False
        Me.DefaultBarAndDockingController1.Controller.PropertiesRibbon.ScaleIcons = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(1154, 648)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Report Fabricator"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProperties.ResumeLayout(False)
        Me.pnlOutputWindow.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.SharedImageCollection1.ImageSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SharedImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultBarAndDockingController1.Controller, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents pnlProperties As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents lblStatusBarText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents pnlOutputWindow As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Private WithEvents m_Output As ucOutputWindow
    Friend WithEvents grpRegistration As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private WithEvents btnTest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents galMenuSkins As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents btnShowHideOutputWindow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBuyNow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SharedImageCollection1 As DevExpress.Utils.SharedImageCollection
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents DefaultBarAndDockingController1 As DevExpress.XtraBars.DefaultBarAndDockingController
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
