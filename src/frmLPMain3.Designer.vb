Partial Class frmLPMain3
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroStatusBar1 = New DevComponents.DotNetBar.Metro.MetroStatusBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblsetup = New DevComponents.DotNetBar.LabelItem()
        Me.lblInfo22 = New DevComponents.DotNetBar.LabelItem()
        Me.MetroShell1 = New DevComponents.DotNetBar.Metro.MetroShell()
        Me.MetroTabPanel1 = New DevComponents.DotNetBar.Metro.MetroTabPanel()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.mtpLeft = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.iPnlResult = New DevComponents.DotNetBar.ItemPanel()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnSubList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSubGrade = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSubGrade3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnsubGrade4 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub991 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub992 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub993 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub994 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub995 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub11 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub996 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSub12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.mtiSend = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiResult = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiTong = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiList = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiSetup = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SuperTabControlPanel33 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem18 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem24 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem15 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem9 = New DevComponents.DotNetBar.SuperTabItem()
        Me.psMain = New DevComponents.DotNetBar.Controls.PageSlider()
        Me.PageSliderPage2 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.ExpandablePanel6 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox6 = New System.Windows.Forms.CheckedListBox()
        Me.ExpandablePanel5 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox5 = New System.Windows.Forms.CheckedListBox()
        Me.ExpandablePanel4 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox4 = New System.Windows.Forms.CheckedListBox()
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox()
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.PageSliderPage1 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.pnlJogun = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbJogun = New System.Windows.Forms.ComboBox()
        Me.chkAnaly = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbMM2 = New System.Windows.Forms.ComboBox()
        Me.cmbYY2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSend = New DevComponents.DotNetBar.ButtonX()
        Me.cmbMM1 = New System.Windows.Forms.ComboBox()
        Me.cmbYY1 = New System.Windows.Forms.ComboBox()
        Me.pnlIng = New System.Windows.Forms.Panel()
        Me.lblInfo3 = New DevComponents.DotNetBar.LabelX()
        Me.lblInfo2 = New DevComponents.DotNetBar.LabelX()
        Me.lblInfo1 = New DevComponents.DotNetBar.LabelX()
        Me.bar = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.PageSliderPage3 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlAnly = New DevComponents.DotNetBar.PanelEx()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.sTabSub = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sTabGo = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem31 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel17 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem37 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel22 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem312 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel24 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem313 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel15 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem35 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem34 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem33 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem32 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel21 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem311 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel20 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem310 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel19 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem39 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem38 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem36 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel30 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem318 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel28 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem317 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel27 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem316 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel26 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem315 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel25 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem314 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GoTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.stabJung = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel38 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem41 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel53 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem43 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel39 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem42 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel47 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem45 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel31 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem416 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel34 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem415 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel36 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem414 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel37 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem413 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel40 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem412 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel41 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem411 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel42 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem410 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel43 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem49 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel44 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem48 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel45 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem47 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel46 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem46 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel52 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItem44 = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiJung = New DevComponents.DotNetBar.SuperTabItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SearchMonthBox = New System.Windows.Forms.ComboBox()
        Me.SearchYearBox = New System.Windows.Forms.ComboBox()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.sTabMain = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.stiList = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel50 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread21 = New FarPoint.Win.Spread.FpSpread()
        Me.spr21_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem21 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel48 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread11 = New FarPoint.Win.Spread.FpSpread()
        Me.spr11_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem11 = New DevComponents.DotNetBar.SuperTabItem()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControlPanel32 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread996 = New FarPoint.Win.Spread.FpSpread()
        Me.spr996_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem996 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread992 = New FarPoint.Win.Spread.FpSpread()
        Me.spr992_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem992 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel29 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread993 = New FarPoint.Win.Spread.FpSpread()
        Me.spr993_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem993 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel35 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread994 = New FarPoint.Win.Spread.FpSpread()
        Me.spr994_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem994 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel49 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread995 = New FarPoint.Win.Spread.FpSpread()
        Me.spr995_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem995 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel23 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Spread991 = New FarPoint.Win.Spread.FpSpread()
        Me.spr991_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem991 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.stigrade = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.lblinfo = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.pnlGood = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnYcg_H = New DevComponents.DotNetBar.ButtonX()
        Me.btnOut2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnOut1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnYc_H = New DevComponents.DotNetBar.ButtonX()
        Me.btnNYc_L = New DevComponents.DotNetBar.ButtonX()
        Me.btnNYc_H = New DevComponents.DotNetBar.ButtonX()
        Me.btnyo_L = New DevComponents.DotNetBar.ButtonX()
        Me.btnAdl2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnadl1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnweight = New DevComponents.DotNetBar.ButtonX()
        Me.btnhba1c = New DevComponents.DotNetBar.ButtonX()
        Me.btndn_L = New DevComponents.DotNetBar.ButtonX()
        Me.btndn_H = New DevComponents.DotNetBar.ButtonX()
        Me.btnMMSE = New DevComponents.DotNetBar.ButtonX()
        Me.PageSliderPage4 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlGoodSub = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.lblGoodSub2 = New DevComponents.DotNetBar.LabelX()
        Me.lblDen = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.lblNum = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.sprGoodSub = New FarPoint.Win.Spread.FpSpread()
        Me.sprGoodSub_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprGoodSub_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprGoodSub_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.lblGoodSub = New DevComponents.DotNetBar.LabelX()
        Me.Bar2 = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.sprGood = New FarPoint.Win.Spread.FpSpread()
        Me.sprGood_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprGood_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.chk2019 = New System.Windows.Forms.CheckBox()
        Me.btnGood = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbYear = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.mtpSend = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.MetroStatusBar1.SuspendLayout()
        Me.MetroShell1.SuspendLayout()
        Me.mtpLeft.SuspendLayout()
        Me.psMain.SuspendLayout()
        Me.PageSliderPage2.SuspendLayout()
        Me.ExpandablePanel6.SuspendLayout()
        Me.ExpandablePanel5.SuspendLayout()
        Me.ExpandablePanel4.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.PageSliderPage1.SuspendLayout()
        Me.pnlJogun.SuspendLayout()
        Me.pnlIng.SuspendLayout()
        Me.PageSliderPage3.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.sprList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAnly.SuspendLayout()
        CType(Me.sTabSub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabSub.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        CType(Me.sTabGo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabGo.SuspendLayout()
        Me.SuperTabControlPanel8.SuspendLayout()
        CType(Me.stabJung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stabJung.SuspendLayout()
        CType(Me.sTabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabMain.SuspendLayout()
        Me.SuperTabControlPanel50.SuspendLayout()
        CType(Me.Spread21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr21_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel48.SuspendLayout()
        CType(Me.Spread11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr11_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel32.SuspendLayout()
        CType(Me.Spread996, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr996_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel9.SuspendLayout()
        CType(Me.Spread992, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr992_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel29.SuspendLayout()
        CType(Me.Spread993, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr993_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel35.SuspendLayout()
        CType(Me.Spread994, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr994_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel49.SuspendLayout()
        CType(Me.Spread995, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr995_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel23.SuspendLayout()
        CType(Me.Spread991, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr991_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.pnlGood.SuspendLayout()
        Me.PageSliderPage4.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.pnlGoodSub.SuspendLayout()
        CType(Me.sprGoodSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGoodSub_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGoodSub_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGoodSub_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGood_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGood_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.mtpSend.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.GlobalItem = False
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroStatusBar1
        '
        Me.MetroStatusBar1.BackColor = System.Drawing.Color.White
        Me.MetroStatusBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroStatusBar1.ContainerControlProcessDialogKey = True
        Me.MetroStatusBar1.Controls.Add(Me.Label11)
        Me.MetroStatusBar1.Controls.Add(Me.Label10)
        Me.MetroStatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MetroStatusBar1.DragDropSupport = True
        Me.MetroStatusBar1.Font = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroStatusBar1.ForeColor = System.Drawing.Color.Black
        Me.MetroStatusBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblsetup, Me.lblInfo22})
        Me.MetroStatusBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.MetroStatusBar1.Location = New System.Drawing.Point(1, 738)
        Me.MetroStatusBar1.Name = "MetroStatusBar1"
        Me.MetroStatusBar1.Size = New System.Drawing.Size(1229, 23)
        Me.MetroStatusBar1.TabIndex = 2
        Me.MetroStatusBar1.Text = "MetroStatusBar1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(584, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 19)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(457, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 19)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'lblsetup
        '
        Me.lblsetup.ForeColor = System.Drawing.Color.White
        Me.lblsetup.Name = "lblsetup"
        Me.lblsetup.Symbol = ChrW(&HF013)
        Me.lblsetup.Text = "설정              "
        Me.lblsetup.Visible = False
        '
        'lblInfo22
        '
        Me.lblInfo22.Name = "lblInfo22"
        Me.lblInfo22.Text = "LabelItem1"
        '
        'MetroShell1
        '
        Me.MetroShell1.BackColor = System.Drawing.Color.White
        Me.MetroShell1.BackgroundStyle.BackColor = System.Drawing.Color.Navy
        Me.MetroShell1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroShell1.CaptionFont = New System.Drawing.Font("굴림", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MetroShell1.CaptionHeight = 70
        Me.MetroShell1.CaptionVisible = True
        Me.MetroShell1.Controls.Add(Me.MetroTabPanel1)
        Me.MetroShell1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroShell1.ForeColor = System.Drawing.Color.Black
        Me.MetroShell1.HelpButtonText = Nothing
        Me.MetroShell1.HelpButtonVisible = False
        Me.MetroShell1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.MetroShell1.Location = New System.Drawing.Point(1, 1)
        Me.MetroShell1.Name = "MetroShell1"
        Me.MetroShell1.SettingsButtonVisible = False
        Me.MetroShell1.Size = New System.Drawing.Size(1229, 55)
        Me.MetroShell1.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.MetroShell1.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.MetroShell1.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.MetroShell1.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.MetroShell1.SystemText.QatCustomizeText = "&Customize Quick Access Toolbar..."
        Me.MetroShell1.SystemText.QatDialogAddButton = "&Add >>"
        Me.MetroShell1.SystemText.QatDialogCancelButton = "Cancel"
        Me.MetroShell1.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.MetroShell1.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.MetroShell1.SystemText.QatDialogOkButton = "OK"
        Me.MetroShell1.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.MetroShell1.SystemText.QatDialogRemoveButton = "&Remove"
        Me.MetroShell1.SystemText.QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
        Me.MetroShell1.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.MetroShell1.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.MetroShell1.TabIndex = 8
        Me.MetroShell1.TabStripFont = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroShell1.Text = "MetroShell1"
        '
        'MetroTabPanel1
        '
        Me.MetroTabPanel1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.MetroTabPanel1.Location = New System.Drawing.Point(-32000, 32000)
        Me.MetroTabPanel1.Name = "MetroTabPanel1"
        Me.MetroTabPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.MetroTabPanel1.Size = New System.Drawing.Size(974, 0)
        Me.MetroTabPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.TabIndex = 1
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.White
        Me.StyleManager1.ManagerStyle = CType(12, DevComponents.DotNetBar.eStyle)
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.Navy)
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Blue
        Me.PanelEx1.ColorSchemeStyle = CType(0, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(1, 56)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1229, 7)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 12
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.GlobalItem = False
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        '
        'mtpLeft
        '
        Me.mtpLeft.BackColor = System.Drawing.Color.White
        Me.mtpLeft.BackgroundStyle.Class = "MetroTilePanel"
        Me.mtpLeft.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtpLeft.ContainerControlProcessDialogKey = True
        Me.mtpLeft.Controls.Add(Me.iPnlResult)
        Me.mtpLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.mtpLeft.DragDropSupport = True
        Me.mtpLeft.ForeColor = System.Drawing.Color.Black
        Me.mtpLeft.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtpLeft.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.mtpLeft.ItemSpacing = 60
        Me.mtpLeft.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.mtpLeft.Location = New System.Drawing.Point(1, 63)
        Me.mtpLeft.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.mtpLeft.Name = "mtpLeft"
        Me.mtpLeft.Size = New System.Drawing.Size(132, 675)
        Me.mtpLeft.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.mtpLeft.TabIndex = 24
        Me.mtpLeft.Text = "MetroTilePanel2"
        '
        'iPnlResult
        '
        Me.iPnlResult.BackColor = System.Drawing.Color.White
        Me.iPnlResult.BackgroundStyle.Class = "ItemPanel"
        Me.iPnlResult.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iPnlResult.ContainerControlProcessDialogKey = True
        Me.iPnlResult.DragDropSupport = True
        Me.iPnlResult.ForeColor = System.Drawing.Color.Black
        Me.iPnlResult.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer4})
        Me.iPnlResult.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.iPnlResult.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.iPnlResult.Location = New System.Drawing.Point(120, 157)
        Me.iPnlResult.Name = "iPnlResult"
        Me.iPnlResult.Size = New System.Drawing.Size(128, 310)
        Me.iPnlResult.TabIndex = 0
        Me.iPnlResult.Text = "ItemPanel1"
        Me.iPnlResult.Visible = False
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSubList, Me.btnSubGrade, Me.btnSub991, Me.btnSub992, Me.btnSub993, Me.btnSub994, Me.btnSub995, Me.btnSub11, Me.btnSub2, Me.btnSub996, Me.btnSub12})
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnSubList
        '
        Me.btnSubList.Enabled = False
        Me.btnSubList.Name = "btnSubList"
        Me.btnSubList.Text = "평가표 불일치 환자"
        '
        'btnSubGrade
        '
        Me.btnSubGrade.Enabled = False
        Me.btnSubGrade.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleIfRecentlyUsed
        Me.btnSubGrade.Name = "btnSubGrade"
        Me.btnSubGrade.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSubGrade3, Me.btnsubGrade4})
        Me.btnSubGrade.Text = "등급 조정가능 환자"
        '
        'btnSubGrade3
        '
        Me.btnSubGrade3.Name = "btnSubGrade3"
        Me.btnSubGrade3.Text = "의료고도"
        '
        'btnsubGrade4
        '
        Me.btnsubGrade4.Name = "btnsubGrade4"
        Me.btnsubGrade4.Text = "의료중도"
        '
        'btnSub991
        '
        Me.btnSub991.Enabled = False
        Me.btnSub991.Name = "btnSub991"
        Me.btnSub991.Text = "와상환자 ADL"
        '
        'btnSub992
        '
        Me.btnSub992.Enabled = False
        Me.btnSub992.Name = "btnSub992"
        Me.btnSub992.Text = "발열환자"
        '
        'btnSub993
        '
        Me.btnSub993.Enabled = False
        Me.btnSub993.Name = "btnSub993"
        Me.btnSub993.Text = "정맥/경관 영양 환자"
        '
        'btnSub994
        '
        Me.btnSub994.Enabled = False
        Me.btnSub994.Name = "btnSub994"
        Me.btnSub994.Text = "MMSE 검사"
        '
        'btnSub995
        '
        Me.btnSub995.Enabled = False
        Me.btnSub995.Name = "btnSub995"
        Me.btnSub995.Text = "HbA1c 검사"
        '
        'btnSub11
        '
        Me.btnSub11.Enabled = False
        Me.btnSub11.Name = "btnSub11"
        Me.btnSub11.Text = "욕창 관련"
        '
        'btnSub2
        '
        Me.btnSub2.Enabled = False
        Me.btnSub2.Name = "btnSub2"
        Me.btnSub2.Text = "체중 감소"
        '
        'btnSub996
        '
        Me.btnSub996.Enabled = False
        Me.btnSub996.Name = "btnSub996"
        Me.btnSub996.Text = "혼수 환자 영양"
        '
        'btnSub12
        '
        Me.btnSub12.Enabled = False
        Me.btnSub12.Name = "btnSub12"
        Me.btnSub12.Text = "피부 기타 문제"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.GlobalItem = False
        Me.ItemContainer2.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer2.ItemSpacing = 10
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.MultiLine = True
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.ResizeItemsToFit = False
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mtiSend, Me.mtiResult, Me.mtiTong, Me.mtiList, Me.mtiSetup})
        Me.ItemContainer2.TitlePosition = CType(1, DevComponents.DotNetBar.eTitlePosition)
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.TitleStyle.TextTrimming = CType(2, DevComponents.DotNetBar.eStyleTextTrimming)
        Me.ItemContainer2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Bottom
        '
        'mtiSend
        '
        Me.mtiSend.ImageIndent = New System.Drawing.Point(0, 30)
        Me.mtiSend.ImageTextAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.mtiSend.Name = "mtiSend"
        Me.mtiSend.Symbol = ChrW(&HF019)
        Me.mtiSend.SymbolColor = System.Drawing.Color.Empty
        Me.mtiSend.SymbolSize = 40.0!
        Me.mtiSend.TileColor = CType(11, DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.mtiSend.TileSize = New System.Drawing.Size(100, 130)
        Me.mtiSend.TileStyle.BackgroundImage = Global.jalveNex.My.Resources.Resources.WinDesktop
        Me.mtiSend.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiSend.TitleText = "초기 데이터" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전송 / 분석"
        Me.mtiSend.TitleTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.mtiSend.TitleTextFont = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        'mtiResult
        '
        Me.mtiResult.Image = Global.jalveNex.My.Resources.Resources.WinDesktop
        Me.mtiResult.ImageIndent = New System.Drawing.Point(0, 30)
        Me.mtiResult.ImageTextAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.mtiResult.Name = "mtiResult"
        Me.mtiResult.Symbol = ChrW(&HF0C5)
        Me.mtiResult.SymbolColor = System.Drawing.Color.Empty
        Me.mtiResult.SymbolSize = 40.0!
        Me.mtiResult.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.mtiResult.TileSize = New System.Drawing.Size(100, 130)
        Me.mtiResult.TileStyle.BackgroundImage = Global.jalveNex.My.Resources.Resources.WinDesktop
        Me.mtiResult.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiResult.TitleText = "분석결과"
        Me.mtiResult.TitleTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.mtiResult.TitleTextFont = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        'mtiTong
        '
        Me.mtiTong.ImageIndent = New System.Drawing.Point(0, 30)
        Me.mtiTong.ImageTextAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.mtiTong.Name = "mtiTong"
        Me.mtiTong.Symbol = ChrW(&HF022)
        Me.mtiTong.SymbolColor = System.Drawing.Color.Empty
        Me.mtiTong.SymbolSize = 40.0!
        Me.mtiTong.TileColor = CType(4, DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.mtiTong.TileSize = New System.Drawing.Size(100, 130)
        Me.mtiTong.TileStyle.BackgroundImage = Global.jalveNex.My.Resources.Resources.WinDesktop
        Me.mtiTong.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiTong.TitleText = "적정성평가"
        Me.mtiTong.TitleTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.mtiTong.TitleTextFont = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        'mtiList
        '
        Me.mtiList.ImageIndent = New System.Drawing.Point(0, 30)
        Me.mtiList.ImageTextAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.mtiList.Name = "mtiList"
        Me.mtiList.Symbol = ChrW(&HF02D)
        Me.mtiList.SymbolColor = System.Drawing.Color.Empty
        Me.mtiList.SymbolSize = 40.0!
        Me.mtiList.TileColor = CType(11, DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.mtiList.TileSize = New System.Drawing.Size(100, 130)
        Me.mtiList.TileStyle.BackgroundImage = Global.jalveNex.My.Resources.Resources.WinDesktop
        Me.mtiList.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiList.TitleText = "항목별 추출"
        Me.mtiList.TitleTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.mtiList.TitleTextFont = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtiList.Visible = False
        '
        'mtiSetup
        '
        Me.mtiSetup.Name = "mtiSetup"
        Me.mtiSetup.SymbolColor = System.Drawing.Color.Empty
        Me.mtiSetup.TileColor = CType(4, DevComponents.DotNetBar.Metro.eMetroTileColor)
        Me.mtiSetup.TileSize = New System.Drawing.Size(100, 50)
        Me.mtiSetup.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiSetup.TitleText = "환경설정"
        Me.mtiSetup.TitleTextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.mtiSetup.TitleTextFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mtiSetup.Visible = False
        '
        'SuperTabControlPanel33
        '
        Me.SuperTabControlPanel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel33.Location = New System.Drawing.Point(0, 56)
        Me.SuperTabControlPanel33.Name = "SuperTabControlPanel33"
        Me.SuperTabControlPanel33.Size = New System.Drawing.Size(861, 410)
        Me.SuperTabControlPanel33.TabIndex = 0
        '
        'SuperTabItem18
        '
        Me.SuperTabItem18.GlobalItem = False
        Me.SuperTabItem18.Name = "SuperTabItem18"
        Me.SuperTabItem18.Text = "SuperTabItem18"
        '
        'SuperTabItem24
        '
        Me.SuperTabItem24.GlobalItem = False
        Me.SuperTabItem24.Name = "SuperTabItem24"
        Me.SuperTabItem24.Text = "편마비/ADL 10점 ↓"
        '
        'SuperTabItem15
        '
        Me.SuperTabItem15.GlobalItem = False
        Me.SuperTabItem15.Name = "SuperTabItem15"
        Me.SuperTabItem15.Text = "신경성희귀난치성질환8/ADL 10점↓"
        '
        'SuperTabItem9
        '
        Me.SuperTabItem9.GlobalItem = False
        Me.SuperTabItem9.Name = "SuperTabItem9"
        Me.SuperTabItem9.Text = "MMSE 검사"
        '
        'psMain
        '
        Me.psMain.BackColor = System.Drawing.Color.White
        Me.psMain.Controls.Add(Me.PageSliderPage2)
        Me.psMain.Controls.Add(Me.PageSliderPage1)
        Me.psMain.Controls.Add(Me.PageSliderPage3)
        Me.psMain.Controls.Add(Me.PageSliderPage4)
        Me.psMain.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.psMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.psMain.ForeColor = System.Drawing.Color.Black
        Me.psMain.IndicatorVisible = False
        Me.psMain.Location = New System.Drawing.Point(0, 0)
        Me.psMain.Name = "psMain"
        Me.psMain.NextPageVisibleMargin = -5
        Me.psMain.PageSpacing = 10
        Me.psMain.ScrollBarVisibility = CType(0, DevComponents.DotNetBar.Controls.eScrollBarVisibility)
        Me.psMain.SelectedPage = Me.PageSliderPage4
        Me.psMain.Size = New System.Drawing.Size(1097, 675)
        Me.psMain.TabIndex = 1
        Me.psMain.Text = "PageSlider1"
        '
        'PageSliderPage2
        '
        Me.PageSliderPage2.BackColor = System.Drawing.Color.White
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel6)
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel5)
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel4)
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel3)
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel2)
        Me.PageSliderPage2.Controls.Add(Me.ExpandablePanel1)
        Me.PageSliderPage2.Controls.Add(Me.ButtonX4)
        Me.PageSliderPage2.Controls.Add(Me.Label12)
        Me.PageSliderPage2.Controls.Add(Me.Label13)
        Me.PageSliderPage2.Controls.Add(Me.Label14)
        Me.PageSliderPage2.Controls.Add(Me.ComboBox1)
        Me.PageSliderPage2.Controls.Add(Me.ComboBox2)
        Me.PageSliderPage2.Controls.Add(Me.ButtonX5)
        Me.PageSliderPage2.ForeColor = System.Drawing.Color.Black
        Me.PageSliderPage2.Location = New System.Drawing.Point(-3278, 4)
        Me.PageSliderPage2.Name = "PageSliderPage2"
        Me.PageSliderPage2.Size = New System.Drawing.Size(1084, 667)
        Me.PageSliderPage2.TabIndex = 6
        '
        'ExpandablePanel6
        '
        Me.ExpandablePanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel6.ColorSchemeStyle = CType(0, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ExpandablePanel6.Controls.Add(Me.CheckedListBox6)
        Me.ExpandablePanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel6.HideControlsWhenCollapsed = True
        Me.ExpandablePanel6.Location = New System.Drawing.Point(358, 48)
        Me.ExpandablePanel6.Name = "ExpandablePanel6"
        Me.ExpandablePanel6.Size = New System.Drawing.Size(160, 614)
        Me.ExpandablePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.Style.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.Style.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel6.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.Style.GradientAngle = 90
        Me.ExpandablePanel6.TabIndex = 98
        Me.ExpandablePanel6.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.TitleStyle.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.TitleStyle.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel6.TitleStyle.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.TitleStyle.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel6.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel6.TitleText = "<b>F. 질 병</b>"
        '
        'CheckedListBox6
        '
        Me.CheckedListBox6.BackColor = System.Drawing.Color.White
        Me.CheckedListBox6.CheckOnClick = True
        Me.CheckedListBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckedListBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckedListBox6.FormattingEnabled = True
        Me.CheckedListBox6.Items.AddRange(New Object() {"당뇨 실시여부", "공복시 혈당", "식후2시간혈당", "HbA1c실시여부", "HbA1c검사결과", "HbA1c검사일", "고혈압", "요로감염", "말초혈관질환", "하지마비", "사지마비", "편마비", "뇌성마비", "뇌혈관질환", "파킨슨병", "척수손상", "중증무력증/근신경성장애", "근육의원발성장애", "다발경화증", "헌팅톤병", "유전성 운동실조", "근육위축", "전신위축", "안근마비", "비정형바이러스감염", "괴사성 뇌병증", "콰시오르코르(E40)", "영양성 소모증(E41)", "소모성 콰시오르코르(E42)", "중증 영양실조(E43)", "중등도, 경도의 영양실조(E44)", "영양실조로 인한 발육지체(E45)", "상세불명의 영양실조(E46)", "", ""})
        Me.CheckedListBox6.Location = New System.Drawing.Point(0, 26)
        Me.CheckedListBox6.Name = "CheckedListBox6"
        Me.CheckedListBox6.Size = New System.Drawing.Size(160, 588)
        Me.CheckedListBox6.TabIndex = 4
        '
        'ExpandablePanel5
        '
        Me.ExpandablePanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel5.ColorSchemeStyle = CType(0, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ExpandablePanel5.Controls.Add(Me.CheckedListBox5)
        Me.ExpandablePanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpandablePanel5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel5.HideControlsWhenCollapsed = True
        Me.ExpandablePanel5.Location = New System.Drawing.Point(193, 341)
        Me.ExpandablePanel5.Name = "ExpandablePanel5"
        Me.ExpandablePanel5.Size = New System.Drawing.Size(160, 210)
        Me.ExpandablePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel5.Style.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel5.Style.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel5.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel5.Style.GradientAngle = 90
        Me.ExpandablePanel5.TabIndex = 94
        Me.ExpandablePanel5.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel5.TitleStyle.BackColor1.ColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel5.TitleStyle.BackColor2.ColorSchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel5.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
    End Sub

End Class
