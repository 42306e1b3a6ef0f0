Partial Class frmDetail
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color910635989887561823116", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1058635989887562135116", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1185635989887562135116")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1304635989887562135116")
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1423635989887562291116")
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1542635989887562291116")
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1661635989887562291116")
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1780635989887562291116")
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CheckBox1899635989887562291116")
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2383635989887562447117")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2401635989887562447117")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType16 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType17 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType19 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType20 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType21 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType23 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType24 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType25 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType26 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType27 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType28 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType29 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType30 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType31 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType32 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType33 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType34 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType35 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType36 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType37 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType38 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType39 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType40 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType41 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType42 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType43 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType44 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType45 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType46 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType47 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType48 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType49 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType50 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType51 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType52 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType53 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType54 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType55 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType56 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType57 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType58 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType59 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType60 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType61 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType62 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType63 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType64 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType65 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType66 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetail))
        Me.MetroShell1 = New DevComponents.DotNetBar.Metro.MetroShell()
        Me.MetroTabPanel1 = New DevComponents.DotNetBar.Metro.MetroTabPanel()
        Me.MetroTabItem1 = New DevComponents.DotNetBar.Metro.MetroTabItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupPanelK = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.chkK1l = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1k = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1j = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1i = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1h = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1g = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1f = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1e = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1d = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1c = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1a = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkK1b = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.pnlDadl = New System.Windows.Forms.Panel()
        Me.txtADL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.sprADL = New FarPoint.Win.Spread.FpSpread()
        Me.sprADL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupPanelC6 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optC6a1 = New System.Windows.Forms.RadioButton()
        Me.dtpC6b2 = New System.Windows.Forms.DateTimePicker()
        Me.lblC6b2 = New System.Windows.Forms.Label()
        Me.txtC6b1 = New System.Windows.Forms.TextBox()
        Me.lblC6b1 = New System.Windows.Forms.Label()
        Me.lblC6b = New System.Windows.Forms.Label()
        Me.lblC6a = New System.Windows.Forms.Label()
        Me.optC6a0 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupPanelD11 = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.optD111 = New System.Windows.Forms.RadioButton()
        Me.optD110 = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.pnlC5n = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optC53 = New System.Windows.Forms.RadioButton()
        Me.optC52 = New System.Windows.Forms.RadioButton()
        Me.lblC5n = New System.Windows.Forms.Label()
        Me.optC51 = New System.Windows.Forms.RadioButton()
        Me.optC50 = New System.Windows.Forms.RadioButton()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupPanelC3 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optC33 = New System.Windows.Forms.RadioButton()
        Me.optC32 = New System.Windows.Forms.RadioButton()
        Me.optC31 = New System.Windows.Forms.RadioButton()
        Me.optC30 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupPanelC2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.optc23 = New System.Windows.Forms.RadioButton()
        Me.optC22 = New System.Windows.Forms.RadioButton()
        Me.optC21 = New System.Windows.Forms.RadioButton()
        Me.optC20 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupPanelC1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optC12 = New System.Windows.Forms.RadioButton()
        Me.optC11 = New System.Windows.Forms.RadioButton()
        Me.optC10 = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pnlB2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optB20 = New System.Windows.Forms.RadioButton()
        Me.optB22 = New System.Windows.Forms.RadioButton()
        Me.optB21 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupPanelB1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optB11 = New System.Windows.Forms.RadioButton()
        Me.optB10 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlH4 = New System.Windows.Forms.Panel()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.optH4b5 = New System.Windows.Forms.RadioButton()
        Me.optH4b4 = New System.Windows.Forms.RadioButton()
        Me.optH4b3 = New System.Windows.Forms.RadioButton()
        Me.optH4b2 = New System.Windows.Forms.RadioButton()
        Me.optH4b1 = New System.Windows.Forms.RadioButton()
        Me.optH4b0 = New System.Windows.Forms.RadioButton()
        Me.optH4a4 = New System.Windows.Forms.RadioButton()
        Me.optH4a3 = New System.Windows.Forms.RadioButton()
        Me.optH4a2 = New System.Windows.Forms.RadioButton()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.optH4a1 = New System.Windows.Forms.RadioButton()
        Me.optH4a0 = New System.Windows.Forms.RadioButton()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.pnlH2 = New System.Windows.Forms.Panel()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.optH222 = New System.Windows.Forms.RadioButton()
        Me.optH221 = New System.Windows.Forms.RadioButton()
        Me.optH220 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.dtpH21b2 = New System.Windows.Forms.DateTimePicker()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtH21b1 = New System.Windows.Forms.TextBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.optH21a1 = New System.Windows.Forms.RadioButton()
        Me.optH21a0 = New System.Windows.Forms.RadioButton()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupPanelH3 = New System.Windows.Forms.Panel()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.optH3b1 = New System.Windows.Forms.RadioButton()
        Me.optH3b0 = New System.Windows.Forms.RadioButton()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.optH3a1 = New System.Windows.Forms.RadioButton()
        Me.optH3a0 = New System.Windows.Forms.RadioButton()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupPanelH1 = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.optH11 = New System.Windows.Forms.RadioButton()
        Me.optH10 = New System.Windows.Forms.RadioButton()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.GroupPanelF1e = New System.Windows.Forms.Panel()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.chkF1e = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.GroupPanelE3 = New System.Windows.Forms.Panel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.chkE3h = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3g = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3f = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3e = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3d = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3c = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3b = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkE3a = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.GroupPanelE2 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.optE23 = New System.Windows.Forms.RadioButton()
        Me.optE22 = New System.Windows.Forms.RadioButton()
        Me.optE21 = New System.Windows.Forms.RadioButton()
        Me.optE20 = New System.Windows.Forms.RadioButton()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupPanelE1 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.optE11 = New System.Windows.Forms.RadioButton()
        Me.optE13 = New System.Windows.Forms.RadioButton()
        Me.optE12 = New System.Windows.Forms.RadioButton()
        Me.optE10 = New System.Windows.Forms.RadioButton()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.btnC = New DevComponents.DotNetBar.ButtonX()
        Me.btnS = New DevComponents.DotNetBar.ButtonX()
        Me.txtChart = New System.Windows.Forms.TextBox()
        Me.txtSuname = New System.Windows.Forms.TextBox()
        Me.txtSymd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MetroShell1.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.GroupPanelK.SuspendLayout
        Me.GroupBox18.SuspendLayout
        Me.pnlDadl.SuspendLayout
        Me.GroupBox8.SuspendLayout
        CType(Me.sprADL,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprADL_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupPanelC6.SuspendLayout
        Me.GroupBox6.SuspendLayout
        Me.GroupPanelD11.SuspendLayout
        Me.GroupBox9.SuspendLayout
        Me.pnlC5n.SuspendLayout
        Me.GroupBox7.SuspendLayout
        Me.GroupPanelC3.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.GroupPanelC2.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.GroupPanelC1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.pnlB2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupPanelB1.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.pnlH4.SuspendLayout
        Me.GroupBox17.SuspendLayout
        Me.pnlH2.SuspendLayout
        Me.GroupBox15.SuspendLayout
        Me.GroupBox14.SuspendLayout
        Me.GroupPanelH3.SuspendLayout
        Me.GroupBox16.SuspendLayout
        Me.GroupPanelH1.SuspendLayout
        Me.GroupBox13.SuspendLayout
        Me.GroupPanelF1e.SuspendLayout
        Me.GroupBox19.SuspendLayout
        Me.GroupPanelE3.SuspendLayout
        Me.GroupBox12.SuspendLayout
        Me.GroupPanelE2.SuspendLayout
        Me.GroupBox11.SuspendLayout
        Me.GroupPanelE1.SuspendLayout
        Me.GroupBox10.SuspendLayout
        Me.pnlTop.SuspendLayout
        Me.SuspendLayout
        '
        'MetroShell1
        '
        Me.MetroShell1.BackColor = System.Drawing.Color.White
        Me.MetroShell1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroShell1.CaptionFont = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.MetroShell1.CaptionHeight = 50
        Me.MetroShell1.CaptionVisible = true
        Me.MetroShell1.Controls.Add(Me.MetroTabPanel1)
        Me.MetroShell1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroShell1.ForeColor = System.Drawing.Color.Black
        Me.MetroShell1.HelpButtonText = Nothing
        Me.MetroShell1.HelpButtonVisible = false
        Me.MetroShell1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTabItem1})
        Me.MetroShell1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7!)
        Me.MetroShell1.Location = New System.Drawing.Point(1, 1)
        Me.MetroShell1.Name = "MetroShell1"
        Me.MetroShell1.SettingsButtonVisible = false
        Me.MetroShell1.Size = New System.Drawing.Size(1433, 39)
        '
        '
        '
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
        Me.MetroShell1.TabIndex = 55
        Me.MetroShell1.TabStripFont = New System.Drawing.Font("Segoe UI", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroShell1.Text = "MetroShell1"
        '
        'MetroTabPanel1
        '
        Me.MetroTabPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MetroTabPanel1.Location = New System.Drawing.Point(-32000, 32000)
        Me.MetroTabPanel1.Name = "MetroTabPanel1"
        Me.MetroTabPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.MetroTabPanel1.Size = New System.Drawing.Size(974, 0)
        Me.MetroTabPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTabPanel1.TabIndex = 1
        '
        'MetroTabItem1
        '
        Me.MetroTabItem1.Checked = true
        Me.MetroTabItem1.Name = "MetroTabItem1"
        Me.MetroTabItem1.Panel = Me.MetroTabPanel1
        Me.MetroTabItem1.Text = "MetroTabItem1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupPanelK)
        Me.Panel1.Controls.Add(Me.pnlDadl)
        Me.Panel1.Controls.Add(Me.GroupPanelC6)
        Me.Panel1.Controls.Add(Me.GroupPanelD11)
        Me.Panel1.Controls.Add(Me.pnlC5n)
        Me.Panel1.Controls.Add(Me.GroupPanelC3)
        Me.Panel1.Controls.Add(Me.GroupPanelC2)
        Me.Panel1.Controls.Add(Me.GroupPanelC1)
        Me.Panel1.Controls.Add(Me.pnlB2)
        Me.Panel1.Controls.Add(Me.GroupPanelB1)
        Me.Panel1.Controls.Add(Me.pnlH4)
        Me.Panel1.Controls.Add(Me.pnlH2)
        Me.Panel1.Controls.Add(Me.GroupPanelH3)
        Me.Panel1.Controls.Add(Me.GroupPanelH1)
        Me.Panel1.Controls.Add(Me.GroupPanelF1e)
        Me.Panel1.Controls.Add(Me.GroupPanelE3)
        Me.Panel1.Controls.Add(Me.GroupPanelE2)
        Me.Panel1.Controls.Add(Me.GroupPanelE1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(1, 87)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1433, 661)
        Me.Panel1.TabIndex = 57
        '
        'GroupPanelK
        '
        Me.GroupPanelK.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelK.Controls.Add(Me.GroupBox18)
        Me.GroupPanelK.Controls.Add(Me.Button19)
        Me.GroupPanelK.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelK.Location = New System.Drawing.Point(712, 488)
        Me.GroupPanelK.Name = "pnlK"
        Me.GroupPanelK.Size = New System.Drawing.Size(675, 120)
        Me.GroupPanelK.TabIndex = 109
        Me.GroupPanelK.Visible = false
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.White
        Me.GroupBox18.Controls.Add(Me.chkK1l)
        Me.GroupBox18.Controls.Add(Me.chkK1k)
        Me.GroupBox18.Controls.Add(Me.chkK1j)
        Me.GroupBox18.Controls.Add(Me.chkK1i)
        Me.GroupBox18.Controls.Add(Me.chkK1h)
        Me.GroupBox18.Controls.Add(Me.chkK1g)
        Me.GroupBox18.Controls.Add(Me.chkK1f)
        Me.GroupBox18.Controls.Add(Me.chkK1e)
        Me.GroupBox18.Controls.Add(Me.chkK1d)
        Me.GroupBox18.Controls.Add(Me.chkK1c)
        Me.GroupBox18.Controls.Add(Me.chkK1a)
        Me.GroupBox18.Controls.Add(Me.chkK1b)
        Me.GroupBox18.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(666, 84)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = false
        Me.GroupBox18.Text = "1. 특수 처치"
        '
        'chkK1l
        '
        Me.chkK1l.AutoSize = true
        Me.chkK1l.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1l.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1l.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1l.ForeColor = System.Drawing.Color.Black
        Me.chkK1l.Location = New System.Drawing.Point(133, 57)
        Me.chkK1l.Name = "chkK1l"
        Me.chkK1l.Size = New System.Drawing.Size(122, 19)
        Me.chkK1l.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1l.TabIndex = 11
        Me.chkK1l.Text = "l. 해당사항 없음"
        '
        'chkK1k
        '
        Me.chkK1k.AutoSize = true
        Me.chkK1k.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1k.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1k.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1k.ForeColor = System.Drawing.Color.Black
        Me.chkK1k.Location = New System.Drawing.Point(6, 57)
        Me.chkK1k.Name = "chkK1k"
        Me.chkK1k.Size = New System.Drawing.Size(121, 19)
        Me.chkK1k.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1k.TabIndex = 10
        Me.chkK1k.Text = "k. 중심정맥영양"
        '
        'chkK1j
        '
        Me.chkK1j.AutoSize = true
        Me.chkK1j.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1j.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1j.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1j.ForeColor = System.Drawing.Color.Black
        Me.chkK1j.Location = New System.Drawing.Point(541, 36)
        Me.chkK1j.Name = "chkK1j"
        Me.chkK1j.Size = New System.Drawing.Size(104, 19)
        Me.chkK1j.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1j.TabIndex = 9
        Me.chkK1j.Text = "j. 인공호흡기"
        '
        'chkK1i
        '
        Me.chkK1i.AutoSize = true
        Me.chkK1i.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1i.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1i.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1i.ForeColor = System.Drawing.Color.Black
        Me.chkK1i.Location = New System.Drawing.Point(470, 36)
        Me.chkK1i.Name = "chkK1i"
        Me.chkK1i.Size = New System.Drawing.Size(65, 19)
        Me.chkK1i.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1i.TabIndex = 8
        Me.chkK1i.Text = "i. 수혈"
        '
        'chkK1h
        '
        Me.chkK1h.AutoSize = true
        Me.chkK1h.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1h.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1h.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1h.ForeColor = System.Drawing.Color.Black
        Me.chkK1h.Location = New System.Drawing.Point(325, 36)
        Me.chkK1h.Name = "chkK1h"
        Me.chkK1h.Size = New System.Drawing.Size(139, 19)
        Me.chkK1h.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1h.TabIndex = 7
        Me.chkK1h.Text = "h. 기관절개관 관리"
        '
        'chkK1g
        '
        Me.chkK1g.AutoSize = true
        Me.chkK1g.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1g.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1g.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1g.ForeColor = System.Drawing.Color.Black
        Me.chkK1g.Location = New System.Drawing.Point(249, 36)
        Me.chkK1g.Name = "chkK1g"
        Me.chkK1g.Size = New System.Drawing.Size(70, 19)
        Me.chkK1g.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1g.TabIndex = 6
        Me.chkK1g.Text = "g. 흡인"
        '
        'chkK1f
        '
        Me.chkK1f.AutoSize = true
        Me.chkK1f.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1f.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1f.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1f.ForeColor = System.Drawing.Color.Black
        Me.chkK1f.Location = New System.Drawing.Point(107, 36)
        Me.chkK1f.Name = "chkK1f"
        Me.chkK1f.Size = New System.Drawing.Size(136, 19)
        Me.chkK1f.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1f.TabIndex = 5
        Me.chkK1f.Text = "f. 네블라이저 요법"
        '
        'chkK1e
        '
        Me.chkK1e.AutoSize = true
        Me.chkK1e.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1e.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1e.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1e.ForeColor = System.Drawing.Color.Black
        Me.chkK1e.Location = New System.Drawing.Point(6, 36)
        Me.chkK1e.Name = "chkK1e"
        Me.chkK1e.Size = New System.Drawing.Size(95, 19)
        Me.chkK1e.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1e.TabIndex = 4
        Me.chkK1e.Text = "e. 산소요법"
        '
        'chkK1d
        '
        Me.chkK1d.AutoSize = true
        Me.chkK1d.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1d.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1d.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1d.ForeColor = System.Drawing.Color.Black
        Me.chkK1d.Location = New System.Drawing.Point(481, 15)
        Me.chkK1d.Name = "chkK1d"
        Me.chkK1d.Size = New System.Drawing.Size(144, 19)
        Me.chkK1d.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1d.TabIndex = 3
        Me.chkK1d.Text = "d. 영양관련 루 관리"
        '
        'chkK1c
        '
        Me.chkK1c.AutoSize = true
        Me.chkK1c.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1c.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1c.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1c.ForeColor = System.Drawing.Color.Black
        Me.chkK1c.Location = New System.Drawing.Point(332, 15)
        Me.chkK1c.Name = "chkK1c"
        Me.chkK1c.Size = New System.Drawing.Size(143, 19)
        Me.chkK1c.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1c.TabIndex = 2
        Me.chkK1c.Text = "c. 배변관련 루 관리"
        '
        'chkK1a
        '
        Me.chkK1a.AutoSize = true
        Me.chkK1a.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1a.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1a.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1a.ForeColor = System.Drawing.Color.Black
        Me.chkK1a.Location = New System.Drawing.Point(6, 15)
        Me.chkK1a.Name = "chkK1a"
        Me.chkK1a.Size = New System.Drawing.Size(170, 19)
        Me.chkK1a.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1a.TabIndex = 1
        Me.chkK1a.Text = "a. 정맥주사에 의한 투약"
        '
        'chkK1b
        '
        Me.chkK1b.AutoSize = true
        Me.chkK1b.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkK1b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkK1b.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkK1b.ForeColor = System.Drawing.Color.Black
        Me.chkK1b.Location = New System.Drawing.Point(182, 15)
        Me.chkK1b.Name = "chkK1b"
        Me.chkK1b.Size = New System.Drawing.Size(144, 19)
        Me.chkK1b.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkK1b.TabIndex = 0
        Me.chkK1b.Text = "b. 배뇨관련 루 관리"
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(3, 4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(669, 25)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "K. 특수 처치 및 전문재활 치료"
        Me.Button19.UseVisualStyleBackColor = false
        '
        'pnlDadl
        '
        Me.pnlDadl.BackColor = System.Drawing.Color.Transparent
        Me.pnlDadl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDadl.Controls.Add(Me.txtADL)
        Me.pnlDadl.Controls.Add(Me.Label4)
        Me.pnlDadl.Controls.Add(Me.GroupBox8)
        Me.pnlDadl.Controls.Add(Me.Button8)
        Me.pnlDadl.ForeColor = System.Drawing.Color.Black
        Me.pnlDadl.Location = New System.Drawing.Point(19, 280)
        Me.pnlDadl.Name = "pnlDadl"
        Me.pnlDadl.Size = New System.Drawing.Size(675, 307)
        Me.pnlDadl.TabIndex = 99
        Me.pnlDadl.Visible = false
        '
        'txtADL
        '
        Me.txtADL.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtADL.Border.Class = "TextBoxBorder"
        Me.txtADL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtADL.DisabledBackColor = System.Drawing.Color.White
        Me.txtADL.ForeColor = System.Drawing.Color.Black
        Me.txtADL.Location = New System.Drawing.Point(618, 31)
        Me.txtADL.Name = "txtADL"
        Me.txtADL.PreventEnterBeep = true
        Me.txtADL.Size = New System.Drawing.Size(43, 22)
        Me.txtADL.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(585, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "ADL"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.sprADL)
        Me.GroupBox8.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(5, 39)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(666, 263)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = false
        Me.GroupBox8.Text = "일상생활 수행능력( Activities of Daily Living, ADL)"
        '
        'sprADL
        '
        Me.sprADL.AccessibleDescription = "sprADL, Sheet1, Row 0, Column 0, 1. 옷벗고 입기"
        Me.sprADL.BackColor = System.Drawing.Color.White
        Me.sprADL.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprADL.Location = New System.Drawing.Point(8, 15)
        Me.sprADL.Name = "sprADL"
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 32000
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.Static = true
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType1.Caption = "0"
        NamedStyle4.CellType = CheckBoxCellType1
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = CheckBoxCellType1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType2.Caption = "1"
        NamedStyle5.CellType = CheckBoxCellType2
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = CheckBoxCellType2
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType3.Caption = "2"
        NamedStyle6.CellType = CheckBoxCellType3
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = CheckBoxCellType3
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType4.Caption = "3"
        NamedStyle7.CellType = CheckBoxCellType4
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = CheckBoxCellType4
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType5.Caption = "4"
        NamedStyle8.CellType = CheckBoxCellType5
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = CheckBoxCellType5
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType6.Caption = "8"
        NamedStyle9.CellType = CheckBoxCellType6
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = CheckBoxCellType6
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        TextCellType3.Static = true
        NamedStyle11.CellType = TextCellType3
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType3
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprADL.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11})
        Me.sprADL.RetainSelectionBlock = false
        Me.sprADL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprADL_Sheet1})
        Me.sprADL.Size = New System.Drawing.Size(651, 240)
        Me.sprADL.TabIndex = 0
        Me.sprADL.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprADL.TextTipAppearance = TipAppearance1
        Me.sprADL.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprADL_Sheet1
        '
        Me.sprADL_Sheet1.Reset
        Me.sprADL_Sheet1.SheetName = "Sheet1"
        '   Formulas and custom names must be loaded with R1C1 reference style
        Me.sprADL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprADL_Sheet1.ColumnCount = 7
        Me.sprADL_Sheet1.ColumnHeader.RowCount = 2
        Me.sprADL_Sheet1.RowCount = 10
        TextCellType4.Static = true
        Me.sprADL_Sheet1.Cells.Get(0, 0).CellType = TextCellType4
        Me.sprADL_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(0, 0).Value = "1. 옷벗고 입기"
        Me.sprADL_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType7.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(0, 1).CellType = CheckBoxCellType7
        Me.sprADL_Sheet1.Cells.Get(0, 1).Value = 0
        CheckBoxCellType8.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(0, 2).CellType = CheckBoxCellType8
        CheckBoxCellType9.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(0, 3).CellType = CheckBoxCellType9
        Me.sprADL_Sheet1.Cells.Get(0, 3).Value = false
        CheckBoxCellType10.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(0, 4).CellType = CheckBoxCellType10
        CheckBoxCellType11.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(0, 5).CellType = CheckBoxCellType11
        Me.sprADL_Sheet1.Cells.Get(0, 5).Value = false
        CheckBoxCellType12.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(0, 6).CellType = CheckBoxCellType12
        TextCellType5.Static = true
        Me.sprADL_Sheet1.Cells.Get(1, 0).CellType = TextCellType5
        Me.sprADL_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(1, 0).Value = "2. 세수하기"
        Me.sprADL_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType13.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(1, 1).CellType = CheckBoxCellType13
        CheckBoxCellType14.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(1, 2).CellType = CheckBoxCellType14
        CheckBoxCellType15.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(1, 3).CellType = CheckBoxCellType15
        CheckBoxCellType16.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(1, 4).CellType = CheckBoxCellType16
        CheckBoxCellType17.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(1, 5).CellType = CheckBoxCellType17
        CheckBoxCellType18.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(1, 6).CellType = CheckBoxCellType18
        TextCellType6.Static = true
        Me.sprADL_Sheet1.Cells.Get(2, 0).CellType = TextCellType6
        Me.sprADL_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(2, 0).Value = "3. 양치질하기"
        Me.sprADL_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType19.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(2, 1).CellType = CheckBoxCellType19
        CheckBoxCellType20.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(2, 2).CellType = CheckBoxCellType20
        CheckBoxCellType21.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(2, 3).CellType = CheckBoxCellType21
        CheckBoxCellType22.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(2, 4).CellType = CheckBoxCellType22
        CheckBoxCellType23.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(2, 5).CellType = CheckBoxCellType23
        CheckBoxCellType24.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(2, 6).CellType = CheckBoxCellType24
        TextCellType7.Static = true
        Me.sprADL_Sheet1.Cells.Get(3, 0).CellType = TextCellType7
        Me.sprADL_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(3, 0).Value = "4. 목욕하기"
        Me.sprADL_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType25.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(3, 1).CellType = CheckBoxCellType25
        CheckBoxCellType26.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(3, 2).CellType = CheckBoxCellType26
        CheckBoxCellType27.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(3, 3).CellType = CheckBoxCellType27
        CheckBoxCellType28.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(3, 4).CellType = CheckBoxCellType28
        CheckBoxCellType29.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(3, 5).CellType = CheckBoxCellType29
        CheckBoxCellType30.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(3, 6).CellType = CheckBoxCellType30
        Me.sprADL_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        TextCellType8.Static = true
        Me.sprADL_Sheet1.Cells.Get(4, 0).CellType = TextCellType8
        Me.sprADL_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.sprADL_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(4, 0).Value = "5. 식사하기"
        Me.sprADL_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType31.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(4, 1).CellType = CheckBoxCellType31
        CheckBoxCellType32.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(4, 2).CellType = CheckBoxCellType32
        CheckBoxCellType33.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(4, 3).CellType = CheckBoxCellType33
        CheckBoxCellType34.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(4, 4).CellType = CheckBoxCellType34
        CheckBoxCellType35.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(4, 5).CellType = CheckBoxCellType35
        CheckBoxCellType36.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(4, 6).CellType = CheckBoxCellType36
        Me.sprADL_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        TextCellType9.Static = true
        Me.sprADL_Sheet1.Cells.Get(5, 0).CellType = TextCellType9
        Me.sprADL_Sheet1.Cells.Get(5, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(5, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.sprADL_Sheet1.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(5, 0).Value = "6. 체위변경하기"
        Me.sprADL_Sheet1.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType37.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(5, 1).CellType = CheckBoxCellType37
        CheckBoxCellType38.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(5, 2).CellType = CheckBoxCellType38
        CheckBoxCellType39.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(5, 3).CellType = CheckBoxCellType39
        CheckBoxCellType40.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(5, 4).CellType = CheckBoxCellType40
        CheckBoxCellType41.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(5, 5).CellType = CheckBoxCellType41
        CheckBoxCellType42.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(5, 6).CellType = CheckBoxCellType42
        TextCellType10.Static = true
        Me.sprADL_Sheet1.Cells.Get(6, 0).CellType = TextCellType10
        Me.sprADL_Sheet1.Cells.Get(6, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(6, 0).Value = "7. 일어나 앉기"
        Me.sprADL_Sheet1.Cells.Get(6, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType43.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(6, 1).CellType = CheckBoxCellType43
        CheckBoxCellType44.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(6, 2).CellType = CheckBoxCellType44
        CheckBoxCellType45.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(6, 3).CellType = CheckBoxCellType45
        CheckBoxCellType46.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(6, 4).CellType = CheckBoxCellType46
        CheckBoxCellType47.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(6, 5).CellType = CheckBoxCellType47
        CheckBoxCellType48.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(6, 6).CellType = CheckBoxCellType48
        Me.sprADL_Sheet1.Cells.Get(7, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        TextCellType11.Static = true
        Me.sprADL_Sheet1.Cells.Get(7, 0).CellType = TextCellType11
        Me.sprADL_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(7, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.sprADL_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(7, 0).Value = "8. 옮겨앉기"
        Me.sprADL_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType49.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(7, 1).CellType = CheckBoxCellType49
        CheckBoxCellType50.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(7, 2).CellType = CheckBoxCellType50
        CheckBoxCellType51.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(7, 3).CellType = CheckBoxCellType51
        CheckBoxCellType52.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(7, 4).CellType = CheckBoxCellType52
        CheckBoxCellType53.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(7, 5).CellType = CheckBoxCellType53
        CheckBoxCellType54.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(7, 6).CellType = CheckBoxCellType54
        TextCellType12.Static = true
        Me.sprADL_Sheet1.Cells.Get(8, 0).CellType = TextCellType12
        Me.sprADL_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(8, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(8, 0).Value = "9. 방밖으로 나오기"
        Me.sprADL_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType55.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(8, 1).CellType = CheckBoxCellType55
        CheckBoxCellType56.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(8, 2).CellType = CheckBoxCellType56
        CheckBoxCellType57.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(8, 3).CellType = CheckBoxCellType57
        CheckBoxCellType58.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(8, 4).CellType = CheckBoxCellType58
        CheckBoxCellType59.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(8, 5).CellType = CheckBoxCellType59
        CheckBoxCellType60.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(8, 6).CellType = CheckBoxCellType60
        Me.sprADL_Sheet1.Cells.Get(9, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        TextCellType13.Static = true
        Me.sprADL_Sheet1.Cells.Get(9, 0).CellType = TextCellType13
        Me.sprADL_Sheet1.Cells.Get(9, 0).Font = New System.Drawing.Font("돋움", 9!)
        Me.sprADL_Sheet1.Cells.Get(9, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.sprADL_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprADL_Sheet1.Cells.Get(9, 0).Value = "10. 화장실사용하기"
        Me.sprADL_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType61.Caption = "0"
        Me.sprADL_Sheet1.Cells.Get(9, 1).CellType = CheckBoxCellType61
        CheckBoxCellType62.Caption = "1"
        Me.sprADL_Sheet1.Cells.Get(9, 2).CellType = CheckBoxCellType62
        CheckBoxCellType63.Caption = "2"
        Me.sprADL_Sheet1.Cells.Get(9, 3).CellType = CheckBoxCellType63
        CheckBoxCellType64.Caption = "3"
        Me.sprADL_Sheet1.Cells.Get(9, 4).CellType = CheckBoxCellType64
        CheckBoxCellType65.Caption = "4"
        Me.sprADL_Sheet1.Cells.Get(9, 5).CellType = CheckBoxCellType65
        CheckBoxCellType66.Caption = "8"
        Me.sprADL_Sheet1.Cells.Get(9, 6).CellType = CheckBoxCellType66
        Me.sprADL_Sheet1.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항 목"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 6
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "기 능 자 립 정 도"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "완전자립"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "감독필요"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "약간의도움"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "상당한도움"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "전적인도움"
        Me.sprADL_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "행위발생안함"
        Me.sprADL_Sheet1.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.sprADL_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprADL_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprADL_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprADL_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprADL_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprADL_Sheet1.ColumnHeader.Rows.Get(0).Height = 14!
        Me.sprADL_Sheet1.ColumnHeader.Rows.Get(1).Height = 23!
        Me.sprADL_Sheet1.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.sprADL_Sheet1.Columns.Get(0).StyleName = "Static1185635989887562135116"
        Me.sprADL_Sheet1.Columns.Get(0).Width = 135!
        Me.sprADL_Sheet1.Columns.Get(1).Label = "완전자립"
        Me.sprADL_Sheet1.Columns.Get(1).StyleName = "CheckBox1304635989887562135116"
        Me.sprADL_Sheet1.Columns.Get(1).Width = 84!
        Me.sprADL_Sheet1.Columns.Get(2).Label = "감독필요"
        Me.sprADL_Sheet1.Columns.Get(2).StyleName = "CheckBox1423635989887562291116"
        Me.sprADL_Sheet1.Columns.Get(2).Width = 84!
        Me.sprADL_Sheet1.Columns.Get(3).Label = "약간의도움"
        Me.sprADL_Sheet1.Columns.Get(3).StyleName = "CheckBox1542635989887562291116"
        Me.sprADL_Sheet1.Columns.Get(3).Width = 84!
        Me.sprADL_Sheet1.Columns.Get(4).Label = "상당한도움"
        Me.sprADL_Sheet1.Columns.Get(4).StyleName = "CheckBox1661635989887562291116"
        Me.sprADL_Sheet1.Columns.Get(4).Width = 84!
        Me.sprADL_Sheet1.Columns.Get(5).Label = "전적인도움"
        Me.sprADL_Sheet1.Columns.Get(5).StyleName = "CheckBox1780635989887562291116"
        Me.sprADL_Sheet1.Columns.Get(5).Width = 84!
        Me.sprADL_Sheet1.Columns.Get(6).Label = "행위발생안함"
        Me.sprADL_Sheet1.Columns.Get(6).StyleName = "CheckBox1899635989887562291116"
        Me.sprADL_Sheet1.Columns.Get(6).Width = 91!
        Me.sprADL_Sheet1.DefaultStyleName = "Text1058635989887562135116"
        Me.sprADL_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprADL_Sheet1.RowHeader.Columns.Default.Resizable = false
        Me.sprADL_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprADL_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprADL_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprADL_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprADL_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprADL_Sheet1.RowHeader.Visible = false
        Me.sprADL_Sheet1.Rows.Default.Height = 13!
        Me.sprADL_Sheet1.Rows.Get(0).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(1).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(2).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(3).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(4).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(5).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(6).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(7).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(8).Height = 19!
        Me.sprADL_Sheet1.Rows.Get(9).Height = 19!
        Me.sprADL_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprADL_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprADL_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprADL_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprADL_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprADL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(3, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(669, 25)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "D. 신체 기능"
        Me.Button8.UseVisualStyleBackColor = false
        '
        'GroupPanelC6
        '
        Me.GroupPanelC6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelC6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelC6.Controls.Add(Me.GroupBox6)
        Me.GroupPanelC6.Controls.Add(Me.Button6)
        Me.GroupPanelC6.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelC6.Location = New System.Drawing.Point(19, 215)
        Me.GroupPanelC6.Name = "pnlC6"
        Me.GroupPanelC6.Size = New System.Drawing.Size(675, 96)
        Me.GroupPanelC6.TabIndex = 98
        Me.GroupPanelC6.Visible = false
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.optC6a1)
        Me.GroupBox6.Controls.Add(Me.dtpC6b2)
        Me.GroupBox6.Controls.Add(Me.lblC6b2)
        Me.GroupBox6.Controls.Add(Me.txtC6b1)
        Me.GroupBox6.Controls.Add(Me.lblC6b1)
        Me.GroupBox6.Controls.Add(Me.lblC6b)
        Me.GroupBox6.Controls.Add(Me.lblC6a)
        Me.GroupBox6.Controls.Add(Me.optC6a0)
        Me.GroupBox6.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(666, 62)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = false
        Me.GroupBox6.Text = "6. K-MMSE(또는 MMSE-K) 검사"
        '
        'optC6a1
        '
        Me.optC6a1.AutoSize = true
        Me.optC6a1.BackColor = System.Drawing.Color.White
        Me.optC6a1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC6a1.ForeColor = System.Drawing.Color.Black
        Me.optC6a1.Location = New System.Drawing.Point(595, 18)
        Me.optC6a1.Name = "optC6a1"
        Me.optC6a1.Size = New System.Drawing.Size(52, 17)
        Me.optC6a1.TabIndex = 8
        Me.optC6a1.Text = "1. 예"
        Me.optC6a1.UseVisualStyleBackColor = false
        '
        'dtpC6b2
        '
        Me.dtpC6b2.BackColor = System.Drawing.Color.White
        Me.dtpC6b2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.dtpC6b2.ForeColor = System.Drawing.Color.Black
        Me.dtpC6b2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpC6b2.Location = New System.Drawing.Point(480, 35)
        Me.dtpC6b2.Name = "dtpC6b2"
        Me.dtpC6b2.Size = New System.Drawing.Size(133, 22)
        Me.dtpC6b2.TabIndex = 7
        '
        'lblC6b2
        '
        Me.lblC6b2.AutoSize = true
        Me.lblC6b2.BackColor = System.Drawing.Color.White
        Me.lblC6b2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.lblC6b2.ForeColor = System.Drawing.Color.Black
        Me.lblC6b2.Location = New System.Drawing.Point(391, 40)
        Me.lblC6b2.Name = "lblC6b2"
        Me.lblC6b2.Size = New System.Drawing.Size(85, 13)
        Me.lblC6b2.TabIndex = 6
        Me.lblC6b2.Text = "b-2. 검사일 : "
        '
        'txtC6b1
        '
        Me.txtC6b1.BackColor = System.Drawing.Color.White
        Me.txtC6b1.ForeColor = System.Drawing.Color.Black
        Me.txtC6b1.Location = New System.Drawing.Point(291, 35)
        Me.txtC6b1.Name = "txtC6b1"
        Me.txtC6b1.Size = New System.Drawing.Size(87, 22)
        Me.txtC6b1.TabIndex = 5
        '
        'lblC6b1
        '
        Me.lblC6b1.AutoSize = true
        Me.lblC6b1.BackColor = System.Drawing.Color.White
        Me.lblC6b1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.lblC6b1.ForeColor = System.Drawing.Color.Black
        Me.lblC6b1.Location = New System.Drawing.Point(196, 40)
        Me.lblC6b1.Name = "lblC6b1"
        Me.lblC6b1.Size = New System.Drawing.Size(91, 13)
        Me.lblC6b1.TabIndex = 4
        Me.lblC6b1.Text = "b-1. 점수(점) :"
        '
        'lblC6b
        '
        Me.lblC6b.AutoSize = true
        Me.lblC6b.BackColor = System.Drawing.Color.White
        Me.lblC6b.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.lblC6b.ForeColor = System.Drawing.Color.Black
        Me.lblC6b.Location = New System.Drawing.Point(18, 40)
        Me.lblC6b.Name = "lblC6b"
        Me.lblC6b.Size = New System.Drawing.Size(164, 13)
        Me.lblC6b.TabIndex = 3
        Me.lblC6b.Text = "b. 검사를 실시한 경우 기재"
        '
        'lblC6a
        '
        Me.lblC6a.AutoSize = true
        Me.lblC6a.BackColor = System.Drawing.Color.White
        Me.lblC6a.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.lblC6a.ForeColor = System.Drawing.Color.Black
        Me.lblC6a.Location = New System.Drawing.Point(18, 20)
        Me.lblC6a.Name = "lblC6a"
        Me.lblC6a.Size = New System.Drawing.Size(475, 13)
        Me.lblC6a.TabIndex = 2
        Me.lblC6a.Text = "a. 평가표 작성일로부터 지난 6개월 이내 K-MMSE(또는 MMSE-K) 검사 실시 여부"
        '
        'optC6a0
        '
        Me.optC6a0.AutoSize = true
        Me.optC6a0.BackColor = System.Drawing.Color.White
        Me.optC6a0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC6a0.ForeColor = System.Drawing.Color.Black
        Me.optC6a0.Location = New System.Drawing.Point(506, 18)
        Me.optC6a0.Name = "optC6a0"
        Me.optC6a0.Size = New System.Drawing.Size(78, 17)
        Me.optC6a0.TabIndex = 0
        Me.optC6a0.Text = "0. 아니오"
        Me.optC6a0.UseVisualStyleBackColor = false
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(3, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(669, 25)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "C. 인기 기능"
        Me.Button6.UseVisualStyleBackColor = false
        '
        'GroupPanelD11
        '
        Me.GroupPanelD11.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelD11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelD11.Controls.Add(Me.GroupBox9)
        Me.GroupPanelD11.Controls.Add(Me.Button9)
        Me.GroupPanelD11.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelD11.Location = New System.Drawing.Point(19, 415)
        Me.GroupPanelD11.Name = "pnlD11"
        Me.GroupPanelD11.Size = New System.Drawing.Size(675, 75)
        Me.GroupPanelD11.TabIndex = 100
        Me.GroupPanelD11.Visible = false
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.optD111)
        Me.GroupBox9.Controls.Add(Me.optD110)
        Me.GroupBox9.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(666, 41)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = false
        Me.GroupBox9.Text = "11. 와상 상태 여부"
        '
        'optD111
        '
        Me.optD111.AutoSize = true
        Me.optD111.BackColor = System.Drawing.Color.White
        Me.optD111.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optD111.ForeColor = System.Drawing.Color.Black
        Me.optD111.Location = New System.Drawing.Point(110, 15)
        Me.optD111.Name = "optD111"
        Me.optD111.Size = New System.Drawing.Size(52, 17)
        Me.optD111.TabIndex = 1
        Me.optD111.Text = "1. 예"
        Me.optD111.UseVisualStyleBackColor = false
        '
        'optD110
        '
        Me.optD110.AutoSize = true
        Me.optD110.BackColor = System.Drawing.Color.White
        Me.optD110.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optD110.ForeColor = System.Drawing.Color.Black
        Me.optD110.Location = New System.Drawing.Point(21, 16)
        Me.optD110.Name = "optD110"
        Me.optD110.Size = New System.Drawing.Size(78, 17)
        Me.optD110.TabIndex = 0
        Me.optD110.Text = "0. 아니오"
        Me.optD110.UseVisualStyleBackColor = false
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(3, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(669, 25)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "D. 신체 기능"
        Me.Button9.UseVisualStyleBackColor = false
        '
        'pnlC5n
        '
        Me.pnlC5n.BackColor = System.Drawing.Color.Transparent
        Me.pnlC5n.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlC5n.Controls.Add(Me.GroupBox7)
        Me.pnlC5n.Controls.Add(Me.Button7)
        Me.pnlC5n.ForeColor = System.Drawing.Color.Black
        Me.pnlC5n.Location = New System.Drawing.Point(19, 184)
        Me.pnlC5n.Name = "pnlC5n"
        Me.pnlC5n.Size = New System.Drawing.Size(675, 77)
        Me.pnlC5n.TabIndex = 97
        Me.pnlC5n.Visible = false
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.optC53)
        Me.GroupBox7.Controls.Add(Me.optC52)
        Me.GroupBox7.Controls.Add(Me.lblC5n)
        Me.GroupBox7.Controls.Add(Me.optC51)
        Me.GroupBox7.Controls.Add(Me.optC50)
        Me.GroupBox7.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(666, 41)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = false
        Me.GroupBox7.Text = "5. 행동 증상(문제행동)의 빈도"
        '
        'optC53
        '
        Me.optC53.AutoSize = true
        Me.optC53.BackColor = System.Drawing.Color.White
        Me.optC53.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC53.ForeColor = System.Drawing.Color.Black
        Me.optC53.Location = New System.Drawing.Point(407, 18)
        Me.optC53.Name = "optC53"
        Me.optC53.Size = New System.Drawing.Size(131, 17)
        Me.optC53.TabIndex = 9
        Me.optC53.Text = "3. 매우 자주(매일)"
        Me.optC53.UseVisualStyleBackColor = false
        '
        'optC52
        '
        Me.optC52.AutoSize = true
        Me.optC52.BackColor = System.Drawing.Color.White
        Me.optC52.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC52.ForeColor = System.Drawing.Color.Black
        Me.optC52.Location = New System.Drawing.Point(281, 18)
        Me.optC52.Name = "optC52"
        Me.optC52.Size = New System.Drawing.Size(120, 17)
        Me.optC52.TabIndex = 8
        Me.optC52.Text = "2. 자주(2일이상)"
        Me.optC52.UseVisualStyleBackColor = false
        '
        'lblC5n
        '
        Me.lblC5n.AutoSize = true
        Me.lblC5n.BackColor = System.Drawing.Color.White
        Me.lblC5n.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.lblC5n.ForeColor = System.Drawing.Color.Black
        Me.lblC5n.Location = New System.Drawing.Point(18, 22)
        Me.lblC5n.Name = "lblC5n"
        Me.lblC5n.Size = New System.Drawing.Size(48, 13)
        Me.lblC5n.TabIndex = 2
        Me.lblC5n.Text = "n. 배회"
        '
        'optC51
        '
        Me.optC51.AutoSize = true
        Me.optC51.BackColor = System.Drawing.Color.White
        Me.optC51.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC51.ForeColor = System.Drawing.Color.Black
        Me.optC51.Location = New System.Drawing.Point(181, 18)
        Me.optC51.Name = "optC51"
        Me.optC51.Size = New System.Drawing.Size(94, 17)
        Me.optC51.TabIndex = 1
        Me.optC51.Text = "1. 가끔(1일)"
        Me.optC51.UseVisualStyleBackColor = false
        '
        'optC50
        '
        Me.optC50.AutoSize = true
        Me.optC50.BackColor = System.Drawing.Color.White
        Me.optC50.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC50.ForeColor = System.Drawing.Color.Black
        Me.optC50.Location = New System.Drawing.Point(111, 18)
        Me.optC50.Name = "optC50"
        Me.optC50.Size = New System.Drawing.Size(65, 17)
        Me.optC50.TabIndex = 0
        Me.optC50.Text = "0. 없음"
        Me.optC50.UseVisualStyleBackColor = false
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(3, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(669, 25)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "C. 인기 기능"
        Me.Button7.UseVisualStyleBackColor = false
        '
        'GroupPanelC3
        '
        Me.GroupPanelC3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelC3.Controls.Add(Me.GroupBox5)
        Me.GroupPanelC3.Controls.Add(Me.Button5)
        Me.GroupPanelC3.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelC3.Location = New System.Drawing.Point(19, 154)
        Me.GroupPanelC3.Name = "pnlC3"
        Me.GroupPanelC3.Size = New System.Drawing.Size(675, 73)
        Me.GroupPanelC3.TabIndex = 96
        Me.GroupPanelC3.Visible = false
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.optC33)
        Me.GroupBox5.Controls.Add(Me.optC32)
        Me.GroupBox5.Controls.Add(Me.optC31)
        Me.GroupBox5.Controls.Add(Me.optC30)
        Me.GroupBox5.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(6, 30)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(666, 40)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "3. 이해시키는 능력"
        '
        'optC33
        '
        Me.optC33.AutoSize = true
        Me.optC33.BackColor = System.Drawing.Color.White
        Me.optC33.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC33.ForeColor = System.Drawing.Color.Black
        Me.optC33.Location = New System.Drawing.Point(448, 16)
        Me.optC33.Name = "optC33"
        Me.optC33.Size = New System.Drawing.Size(196, 17)
        Me.optC33.TabIndex = 3
        Me.optC33.Text = "3. 거의/전혀 이해시키지 못함"
        Me.optC33.UseVisualStyleBackColor = false
        '
        'optC32
        '
        Me.optC32.AutoSize = true
        Me.optC32.BackColor = System.Drawing.Color.White
        Me.optC32.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC32.ForeColor = System.Drawing.Color.Black
        Me.optC32.Location = New System.Drawing.Point(297, 16)
        Me.optC32.Name = "optC32"
        Me.optC32.Size = New System.Drawing.Size(121, 17)
        Me.optC32.TabIndex = 2
        Me.optC32.Text = "2. 가끔 이해시킴"
        Me.optC32.UseVisualStyleBackColor = false
        '
        'optC31
        '
        Me.optC31.AutoSize = true
        Me.optC31.BackColor = System.Drawing.Color.White
        Me.optC31.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC31.ForeColor = System.Drawing.Color.Black
        Me.optC31.Location = New System.Drawing.Point(138, 16)
        Me.optC31.Name = "optC31"
        Me.optC31.Size = New System.Drawing.Size(134, 17)
        Me.optC31.TabIndex = 1
        Me.optC31.Text = "1. 대부분 이해시킴"
        Me.optC31.UseVisualStyleBackColor = false
        '
        'optC30
        '
        Me.optC30.AutoSize = true
        Me.optC30.BackColor = System.Drawing.Color.White
        Me.optC30.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC30.ForeColor = System.Drawing.Color.Black
        Me.optC30.Location = New System.Drawing.Point(18, 16)
        Me.optC30.Name = "optC30"
        Me.optC30.Size = New System.Drawing.Size(91, 17)
        Me.optC30.TabIndex = 0
        Me.optC30.Text = "0. 이해시킴"
        Me.optC30.UseVisualStyleBackColor = false
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(3, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(669, 25)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "C. 인기 기능"
        Me.Button5.UseVisualStyleBackColor = false
        '
        'GroupPanelC2
        '
        Me.GroupPanelC2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelC2.Controls.Add(Me.GroupBox4)
        Me.GroupPanelC2.Controls.Add(Me.Button4)
        Me.GroupPanelC2.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelC2.Location = New System.Drawing.Point(19, 124)
        Me.GroupPanelC2.Name = "pnlC2"
        Me.GroupPanelC2.Size = New System.Drawing.Size(675, 91)
        Me.GroupPanelC2.TabIndex = 95
        Me.GroupPanelC2.Visible = false
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.optc23)
        Me.GroupBox4.Controls.Add(Me.optC22)
        Me.GroupBox4.Controls.Add(Me.optC21)
        Me.GroupBox4.Controls.Add(Me.optC20)
        Me.GroupBox4.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 28)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(666, 60)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "2. 일상 생활사에 관해 의사 결정을 할 수 있는 인식기술"
        '
        'optc23
        '
        Me.optc23.AutoSize = true
        Me.optc23.BackColor = System.Drawing.Color.White
        Me.optc23.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optc23.ForeColor = System.Drawing.Color.Black
        Me.optc23.Location = New System.Drawing.Point(341, 36)
        Me.optc23.Name = "optc23"
        Me.optc23.Size = New System.Drawing.Size(190, 17)
        Me.optc23.TabIndex = 3
        Me.optc23.Text = "3. 인식기술이 심하게 손상됨"
        Me.optc23.UseVisualStyleBackColor = false
        '
        'optC22
        '
        Me.optC22.AutoSize = true
        Me.optC22.BackColor = System.Drawing.Color.White
        Me.optC22.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC22.ForeColor = System.Drawing.Color.Black
        Me.optC22.Location = New System.Drawing.Point(18, 36)
        Me.optC22.Name = "optC22"
        Me.optC22.Size = New System.Drawing.Size(177, 17)
        Me.optC22.TabIndex = 2
        Me.optC22.Text = "2. 인식기술이 다소 손상됨"
        Me.optC22.UseVisualStyleBackColor = false
        '
        'optC21
        '
        Me.optC21.AutoSize = true
        Me.optC21.BackColor = System.Drawing.Color.White
        Me.optC21.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC21.ForeColor = System.Drawing.Color.Black
        Me.optC21.Location = New System.Drawing.Point(341, 17)
        Me.optC21.Name = "optC21"
        Me.optC21.Size = New System.Drawing.Size(302, 17)
        Me.optC21.TabIndex = 1
        Me.optC21.Text = "1. 새로운 상황에서만 의사결정의 어려움이 있음"
        Me.optC21.UseVisualStyleBackColor = false
        '
        'optC20
        '
        Me.optC20.AutoSize = true
        Me.optC20.BackColor = System.Drawing.Color.White
        Me.optC20.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC20.ForeColor = System.Drawing.Color.Black
        Me.optC20.Location = New System.Drawing.Point(18, 17)
        Me.optC20.Name = "optC20"
        Me.optC20.Size = New System.Drawing.Size(293, 17)
        Me.optC20.TabIndex = 0
        Me.optC20.Text = "0. 스스로 일관성 있고 합리적인 의사결정을 함"
        Me.optC20.UseVisualStyleBackColor = false
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(3, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(669, 25)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "C. 인기 기능"
        Me.Button4.UseVisualStyleBackColor = false
        '
        'GroupPanelC1
        '
        Me.GroupPanelC1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelC1.Controls.Add(Me.GroupBox2)
        Me.GroupPanelC1.Controls.Add(Me.Button3)
        Me.GroupPanelC1.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelC1.Location = New System.Drawing.Point(19, 96)
        Me.GroupPanelC1.Name = "pnlC1"
        Me.GroupPanelC1.Size = New System.Drawing.Size(675, 74)
        Me.GroupPanelC1.TabIndex = 94
        Me.GroupPanelC1.Visible = false
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.optC12)
        Me.GroupBox2.Controls.Add(Me.optC11)
        Me.GroupBox2.Controls.Add(Me.optC10)
        Me.GroupBox2.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(6, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(666, 40)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "1. 단기기억력"
        '
        'optC12
        '
        Me.optC12.AutoSize = true
        Me.optC12.BackColor = System.Drawing.Color.White
        Me.optC12.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC12.ForeColor = System.Drawing.Color.Black
        Me.optC12.Location = New System.Drawing.Point(196, 17)
        Me.optC12.Name = "optC12"
        Me.optC12.Size = New System.Drawing.Size(95, 17)
        Me.optC12.TabIndex = 3
        Me.optC12.Text = "2. 확인 불가"
        Me.optC12.UseVisualStyleBackColor = false
        '
        'optC11
        '
        Me.optC11.AutoSize = true
        Me.optC11.BackColor = System.Drawing.Color.White
        Me.optC11.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC11.ForeColor = System.Drawing.Color.Black
        Me.optC11.Location = New System.Drawing.Point(92, 17)
        Me.optC11.Name = "optC11"
        Me.optC11.Size = New System.Drawing.Size(95, 17)
        Me.optC11.TabIndex = 1
        Me.optC11.Text = "1. 이상 있음"
        Me.optC11.UseVisualStyleBackColor = false
        '
        'optC10
        '
        Me.optC10.AutoSize = true
        Me.optC10.BackColor = System.Drawing.Color.White
        Me.optC10.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optC10.ForeColor = System.Drawing.Color.Black
        Me.optC10.Location = New System.Drawing.Point(18, 17)
        Me.optC10.Name = "optC10"
        Me.optC10.Size = New System.Drawing.Size(65, 17)
        Me.optC10.TabIndex = 0
        Me.optC10.Text = "0. 정상"
        Me.optC10.UseVisualStyleBackColor = false
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(3, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(669, 25)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "C. 인기 기능"
        Me.Button3.UseVisualStyleBackColor = false
        '
        'pnlB2
        '
        Me.pnlB2.BackColor = System.Drawing.Color.Transparent
        Me.pnlB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlB2.Controls.Add(Me.GroupBox3)
        Me.pnlB2.Controls.Add(Me.Button2)
        Me.pnlB2.ForeColor = System.Drawing.Color.Black
        Me.pnlB2.Location = New System.Drawing.Point(19, 56)
        Me.pnlB2.Name = "pnlB2"
        Me.pnlB2.Size = New System.Drawing.Size(675, 94)
        Me.pnlB2.TabIndex = 93
        Me.pnlB2.Visible = false
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.optB20)
        Me.GroupBox3.Controls.Add(Me.optB22)
        Me.GroupBox3.Controls.Add(Me.optB21)
        Me.GroupBox3.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(666, 60)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "2. 섬망"
        '
        'optB20
        '
        Me.optB20.AutoSize = true
        Me.optB20.BackColor = System.Drawing.Color.White
        Me.optB20.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optB20.ForeColor = System.Drawing.Color.Black
        Me.optB20.Location = New System.Drawing.Point(18, 21)
        Me.optB20.Name = "optB20"
        Me.optB20.Size = New System.Drawing.Size(237, 17)
        Me.optB20.TabIndex = 3
        Me.optB20.Text = "0. 섬망의 증상이 전혀 나타나지 않음"
        Me.optB20.UseVisualStyleBackColor = false
        '
        'optB22
        '
        Me.optB22.AutoSize = true
        Me.optB22.BackColor = System.Drawing.Color.White
        Me.optB22.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optB22.ForeColor = System.Drawing.Color.Black
        Me.optB22.Location = New System.Drawing.Point(18, 39)
        Me.optB22.Name = "optB22"
        Me.optB22.Size = New System.Drawing.Size(432, 17)
        Me.optB22.TabIndex = 2
        Me.optB22.Text = "2. 섬망의 증상이 있으나, 지난 7일 이내에 발생하였거나 악화되고 있음"
        Me.optB22.UseVisualStyleBackColor = false
        '
        'optB21
        '
        Me.optB21.AutoSize = true
        Me.optB21.BackColor = System.Drawing.Color.White
        Me.optB21.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optB21.ForeColor = System.Drawing.Color.Black
        Me.optB21.Location = New System.Drawing.Point(300, 21)
        Me.optB21.Name = "optB21"
        Me.optB21.Size = New System.Drawing.Size(294, 17)
        Me.optB21.TabIndex = 1
        Me.optB21.Text = "1. 섬망의 증상이 있으나, 지난 7일 이전에 발생"
        Me.optB21.UseVisualStyleBackColor = false
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(669, 25)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "B. 의식 상태"
        Me.Button2.UseVisualStyleBackColor = false
        '
        'GroupPanelB1
        '
        Me.GroupPanelB1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelB1.Controls.Add(Me.GroupBox1)
        Me.GroupPanelB1.Controls.Add(Me.Button1)
        Me.GroupPanelB1.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelB1.Location = New System.Drawing.Point(19, 8)
        Me.GroupPanelB1.Name = "pnlB1"
        Me.GroupPanelB1.Size = New System.Drawing.Size(675, 76)
        Me.GroupPanelB1.TabIndex = 92
        Me.GroupPanelB1.Visible = false
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.optB11)
        Me.GroupBox1.Controls.Add(Me.optB10)
        Me.GroupBox1.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(5, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(666, 40)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "1. 혼수"
        '
        'optB11
        '
        Me.optB11.BackColor = System.Drawing.Color.White
        Me.optB11.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optB11.ForeColor = System.Drawing.Color.Black
        Me.optB11.Location = New System.Drawing.Point(112, 16)
        Me.optB11.Name = "optB11"
        Me.optB11.Size = New System.Drawing.Size(474, 16)
        Me.optB11.TabIndex = 1
        Me.optB11.Text = "1. 예  (☞ '예'라고 답한 경우 'D.신체적 기능 영역'으로 넘어감)"
        Me.optB11.UseVisualStyleBackColor = false
        '
        'optB10
        '
        Me.optB10.BackColor = System.Drawing.Color.White
        Me.optB10.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optB10.ForeColor = System.Drawing.Color.Black
        Me.optB10.Location = New System.Drawing.Point(18, 16)
        Me.optB10.Name = "optB10"
        Me.optB10.Size = New System.Drawing.Size(89, 16)
        Me.optB10.TabIndex = 0
        Me.optB10.Text = "0. 아니오"
        Me.optB10.UseVisualStyleBackColor = false
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(669, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "B. 의식 상태"
        Me.Button1.UseVisualStyleBackColor = false
        '
        'pnlH4
        '
        Me.pnlH4.BackColor = System.Drawing.Color.Transparent
        Me.pnlH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlH4.Controls.Add(Me.GroupBox17)
        Me.pnlH4.Controls.Add(Me.Button18)
        Me.pnlH4.ForeColor = System.Drawing.Color.Black
        Me.pnlH4.Location = New System.Drawing.Point(712, 446)
        Me.pnlH4.Name = "pnlH4"
        Me.pnlH4.Size = New System.Drawing.Size(675, 132)
        Me.pnlH4.TabIndex = 108
        Me.pnlH4.Visible = false
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.White
        Me.GroupBox17.Controls.Add(Me.optH4b5)
        Me.GroupBox17.Controls.Add(Me.optH4b4)
        Me.GroupBox17.Controls.Add(Me.optH4b3)
        Me.GroupBox17.Controls.Add(Me.optH4b2)
        Me.GroupBox17.Controls.Add(Me.optH4b1)
        Me.GroupBox17.Controls.Add(Me.optH4b0)
        Me.GroupBox17.Controls.Add(Me.optH4a4)
        Me.GroupBox17.Controls.Add(Me.optH4a3)
        Me.GroupBox17.Controls.Add(Me.optH4a2)
        Me.GroupBox17.Controls.Add(Me.LabelX6)
        Me.GroupBox17.Controls.Add(Me.optH4a1)
        Me.GroupBox17.Controls.Add(Me.optH4a0)
        Me.GroupBox17.Controls.Add(Me.LabelX7)
        Me.GroupBox17.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(666, 97)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = false
        Me.GroupBox17.Text = "4. 정맥 또는 경관을 통한 섭취"
        '
        'optH4b5
        '
        Me.optH4b5.AutoSize = true
        Me.optH4b5.BackColor = System.Drawing.Color.White
        Me.optH4b5.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b5.ForeColor = System.Drawing.Color.Black
        Me.optH4b5.Location = New System.Drawing.Point(549, 74)
        Me.optH4b5.Name = "optH4b5"
        Me.optH4b5.Size = New System.Drawing.Size(105, 17)
        Me.optH4b5.TabIndex = 17
        Me.optH4b5.Text = "5. 2001ml 이상"
        Me.optH4b5.UseVisualStyleBackColor = false
        '
        'optH4b4
        '
        Me.optH4b4.AutoSize = true
        Me.optH4b4.BackColor = System.Drawing.Color.White
        Me.optH4b4.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b4.ForeColor = System.Drawing.Color.Black
        Me.optH4b4.Location = New System.Drawing.Point(426, 74)
        Me.optH4b4.Name = "optH4b4"
        Me.optH4b4.Size = New System.Drawing.Size(105, 17)
        Me.optH4b4.TabIndex = 16
        Me.optH4b4.Text = "4. 1501-2000ml"
        Me.optH4b4.UseVisualStyleBackColor = false
        '
        'optH4b3
        '
        Me.optH4b3.AutoSize = true
        Me.optH4b3.BackColor = System.Drawing.Color.White
        Me.optH4b3.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b3.ForeColor = System.Drawing.Color.Black
        Me.optH4b3.Location = New System.Drawing.Point(301, 74)
        Me.optH4b3.Name = "optH4b3"
        Me.optH4b3.Size = New System.Drawing.Size(105, 17)
        Me.optH4b3.TabIndex = 15
        Me.optH4b3.Text = "3. 1001-1500ml"
        Me.optH4b3.UseVisualStyleBackColor = false
        '
        'optH4b2
        '
        Me.optH4b2.AutoSize = true
        Me.optH4b2.BackColor = System.Drawing.Color.White
        Me.optH4b2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b2.ForeColor = System.Drawing.Color.Black
        Me.optH4b2.Location = New System.Drawing.Point(186, 74)
        Me.optH4b2.Name = "optH4b2"
        Me.optH4b2.Size = New System.Drawing.Size(99, 17)
        Me.optH4b2.TabIndex = 14
        Me.optH4b2.Text = "2. 501-1000ml"
        Me.optH4b2.UseVisualStyleBackColor = false
        '
        'optH4b1
        '
        Me.optH4b1.AutoSize = true
        Me.optH4b1.BackColor = System.Drawing.Color.White
        Me.optH4b1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b1.ForeColor = System.Drawing.Color.Black
        Me.optH4b1.Location = New System.Drawing.Point(96, 74)
        Me.optH4b1.Name = "optH4b1"
        Me.optH4b1.Size = New System.Drawing.Size(81, 17)
        Me.optH4b1.TabIndex = 13
        Me.optH4b1.Text = "1. 1-500ml"
        Me.optH4b1.UseVisualStyleBackColor = false
        '
        'optH4b0
        '
        Me.optH4b0.AutoSize = true
        Me.optH4b0.BackColor = System.Drawing.Color.White
        Me.optH4b0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4b0.ForeColor = System.Drawing.Color.Black
        Me.optH4b0.Location = New System.Drawing.Point(26, 74)
        Me.optH4b0.Name = "optH4b0"
        Me.optH4b0.Size = New System.Drawing.Size(65, 17)
        Me.optH4b0.TabIndex = 12
        Me.optH4b0.Text = "0. 없음"
        Me.optH4b0.UseVisualStyleBackColor = false
        '
        'optH4a4
        '
        Me.optH4a4.AutoSize = true
        Me.optH4a4.BackColor = System.Drawing.Color.White
        Me.optH4a4.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4a4.ForeColor = System.Drawing.Color.Black
        Me.optH4a4.Location = New System.Drawing.Point(382, 35)
        Me.optH4a4.Name = "optH4a4"
        Me.optH4a4.Size = New System.Drawing.Size(86, 17)
        Me.optH4a4.TabIndex = 11
        Me.optH4a4.Text = "4. 76-100%"
        Me.optH4a4.UseVisualStyleBackColor = false
        '
        'optH4a3
        '
        Me.optH4a3.AutoSize = true
        Me.optH4a3.BackColor = System.Drawing.Color.White
        Me.optH4a3.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4a3.ForeColor = System.Drawing.Color.Black
        Me.optH4a3.Location = New System.Drawing.Point(285, 35)
        Me.optH4a3.Name = "optH4a3"
        Me.optH4a3.Size = New System.Drawing.Size(80, 17)
        Me.optH4a3.TabIndex = 10
        Me.optH4a3.Text = "3. 51-75%"
        Me.optH4a3.UseVisualStyleBackColor = false
        '
        'optH4a2
        '
        Me.optH4a2.AutoSize = true
        Me.optH4a2.BackColor = System.Drawing.Color.White
        Me.optH4a2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4a2.ForeColor = System.Drawing.Color.Black
        Me.optH4a2.Location = New System.Drawing.Point(188, 35)
        Me.optH4a2.Name = "optH4a2"
        Me.optH4a2.Size = New System.Drawing.Size(80, 17)
        Me.optH4a2.TabIndex = 9
        Me.optH4a2.Text = "2. 26-50%"
        Me.optH4a2.UseVisualStyleBackColor = false
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = true
        Me.LabelX6.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(6, 59)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(379, 19)
        Me.LabelX6.TabIndex = 6
        Me.LabelX6.Text = "b. 지난 3일 동안에 정맥 또는 경관으로 섭취한 수분량(1일평균)"
        '
        'optH4a1
        '
        Me.optH4a1.AutoSize = true
        Me.optH4a1.BackColor = System.Drawing.Color.White
        Me.optH4a1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4a1.ForeColor = System.Drawing.Color.Black
        Me.optH4a1.Location = New System.Drawing.Point(99, 35)
        Me.optH4a1.Name = "optH4a1"
        Me.optH4a1.Size = New System.Drawing.Size(74, 17)
        Me.optH4a1.TabIndex = 1
        Me.optH4a1.Text = "1. 1-25%"
        Me.optH4a1.UseVisualStyleBackColor = false
        '
        'optH4a0
        '
        Me.optH4a0.AutoSize = true
        Me.optH4a0.BackColor = System.Drawing.Color.White
        Me.optH4a0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH4a0.ForeColor = System.Drawing.Color.Black
        Me.optH4a0.Location = New System.Drawing.Point(26, 35)
        Me.optH4a0.Name = "optH4a0"
        Me.optH4a0.Size = New System.Drawing.Size(65, 17)
        Me.optH4a0.TabIndex = 0
        Me.optH4a0.Text = "0. 없음"
        Me.optH4a0.UseVisualStyleBackColor = false
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = true
        Me.LabelX7.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(6, 18)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(427, 19)
        Me.LabelX7.TabIndex = 5
        Me.LabelX7.Text = "a. 지난 3일 동안에 정맥 또는 경관으로 섭취한 칼로리의 비율( 1일평균)"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(3, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(669, 25)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "H. 영양 상태"
        Me.Button18.UseVisualStyleBackColor = false
        '
        'pnlH2
        '
        Me.pnlH2.BackColor = System.Drawing.Color.Transparent
        Me.pnlH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlH2.Controls.Add(Me.GroupBox15)
        Me.pnlH2.Controls.Add(Me.GroupBox14)
        Me.pnlH2.Controls.Add(Me.Button16)
        Me.pnlH2.ForeColor = System.Drawing.Color.Black
        Me.pnlH2.Location = New System.Drawing.Point(712, 397)
        Me.pnlH2.Name = "pnlH2"
        Me.pnlH2.Size = New System.Drawing.Size(675, 152)
        Me.pnlH2.TabIndex = 106
        Me.pnlH2.Visible = false
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.White
        Me.GroupBox15.Controls.Add(Me.optH222)
        Me.GroupBox15.Controls.Add(Me.optH221)
        Me.GroupBox15.Controls.Add(Me.optH220)
        Me.GroupBox15.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(4, 108)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(666, 39)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = false
        Me.GroupBox15.Text = "2-2. 체중감소가 있었습니까? "
        '
        'optH222
        '
        Me.optH222.AutoSize = true
        Me.optH222.BackColor = System.Drawing.Color.White
        Me.optH222.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH222.ForeColor = System.Drawing.Color.Black
        Me.optH222.Location = New System.Drawing.Point(168, 16)
        Me.optH222.Name = "optH222"
        Me.optH222.Size = New System.Drawing.Size(91, 17)
        Me.optH222.TabIndex = 4
        Me.optH222.Text = "2. 확인불가"
        Me.optH222.UseVisualStyleBackColor = false
        '
        'optH221
        '
        Me.optH221.AutoSize = true
        Me.optH221.BackColor = System.Drawing.Color.White
        Me.optH221.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH221.ForeColor = System.Drawing.Color.Black
        Me.optH221.Location = New System.Drawing.Point(104, 17)
        Me.optH221.Name = "optH221"
        Me.optH221.Size = New System.Drawing.Size(52, 17)
        Me.optH221.TabIndex = 3
        Me.optH221.Text = "1. 예"
        Me.optH221.UseVisualStyleBackColor = false
        '
        'optH220
        '
        Me.optH220.AutoSize = true
        Me.optH220.BackColor = System.Drawing.Color.White
        Me.optH220.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH220.ForeColor = System.Drawing.Color.Black
        Me.optH220.Location = New System.Drawing.Point(15, 18)
        Me.optH220.Name = "optH220"
        Me.optH220.Size = New System.Drawing.Size(78, 17)
        Me.optH220.TabIndex = 2
        Me.optH220.Text = "0. 아니오"
        Me.optH220.UseVisualStyleBackColor = false
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.White
        Me.GroupBox14.Controls.Add(Me.dtpH21b2)
        Me.GroupBox14.Controls.Add(Me.LabelX3)
        Me.GroupBox14.Controls.Add(Me.txtH21b1)
        Me.GroupBox14.Controls.Add(Me.LabelX2)
        Me.GroupBox14.Controls.Add(Me.LabelX1)
        Me.GroupBox14.Controls.Add(Me.optH21a1)
        Me.GroupBox14.Controls.Add(Me.optH21a0)
        Me.GroupBox14.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(5, 29)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(666, 76)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = false
        Me.GroupBox14.Text = "2-1. 체중"
        '
        'dtpH21b2
        '
        Me.dtpH21b2.BackColor = System.Drawing.Color.White
        Me.dtpH21b2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.dtpH21b2.ForeColor = System.Drawing.Color.Black
        Me.dtpH21b2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpH21b2.Location = New System.Drawing.Point(397, 42)
        Me.dtpH21b2.Name = "dtpH21b2"
        Me.dtpH21b2.Size = New System.Drawing.Size(105, 22)
        Me.dtpH21b2.TabIndex = 8
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = true
        Me.LabelX3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(317, 45)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(87, 19)
        Me.LabelX3.TabIndex = 7
        Me.LabelX3.Text = "b-2. 측정일 "
        '
        'txtH21b1
        '
        Me.txtH21b1.BackColor = System.Drawing.Color.White
        Me.txtH21b1.ForeColor = System.Drawing.Color.Black
        Me.txtH21b1.Location = New System.Drawing.Point(188, 42)
        Me.txtH21b1.Name = "txtH21b1"
        Me.txtH21b1.Size = New System.Drawing.Size(87, 22)
        Me.txtH21b1.TabIndex = 6
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = true
        Me.LabelX2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(14, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(297, 19)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "b. 측정한 경우 기재     b-1.                         kg"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = true
        Me.LabelX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(14, 25)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(245, 19)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "a. 환자평가표 작성기간에 체중 측정여부"
        '
        'optH21a1
        '
        Me.optH21a1.AutoSize = true
        Me.optH21a1.BackColor = System.Drawing.Color.White
        Me.optH21a1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH21a1.ForeColor = System.Drawing.Color.Black
        Me.optH21a1.Location = New System.Drawing.Point(353, 22)
        Me.optH21a1.Name = "optH21a1"
        Me.optH21a1.Size = New System.Drawing.Size(52, 17)
        Me.optH21a1.TabIndex = 3
        Me.optH21a1.Text = "1. 예"
        Me.optH21a1.UseVisualStyleBackColor = false
        '
        'optH21a0
        '
        Me.optH21a0.AutoSize = true
        Me.optH21a0.BackColor = System.Drawing.Color.White
        Me.optH21a0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH21a0.ForeColor = System.Drawing.Color.Black
        Me.optH21a0.Location = New System.Drawing.Point(264, 23)
        Me.optH21a0.Name = "optH21a0"
        Me.optH21a0.Size = New System.Drawing.Size(78, 17)
        Me.optH21a0.TabIndex = 2
        Me.optH21a0.Text = "0. 아니오"
        Me.optH21a0.UseVisualStyleBackColor = false
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(3, 2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(669, 25)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "H. 영양 상태"
        Me.Button16.UseVisualStyleBackColor = false
        '
        'GroupPanelH3
        '
        Me.GroupPanelH3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelH3.Controls.Add(Me.GroupBox16)
        Me.GroupPanelH3.Controls.Add(Me.Button17)
        Me.GroupPanelH3.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelH3.Location = New System.Drawing.Point(712, 347)
        Me.GroupPanelH3.Name = "pnlH3"
        Me.GroupPanelH3.Size = New System.Drawing.Size(675, 95)
        Me.GroupPanelH3.TabIndex = 107
        Me.GroupPanelH3.Visible = false
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.White
        Me.GroupBox16.Controls.Add(Me.optH3b1)
        Me.GroupBox16.Controls.Add(Me.optH3b0)
        Me.GroupBox16.Controls.Add(Me.LabelX5)
        Me.GroupBox16.Controls.Add(Me.LabelX4)
        Me.GroupBox16.Controls.Add(Me.optH3a1)
        Me.GroupBox16.Controls.Add(Me.optH3a0)
        Me.GroupBox16.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(666, 60)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = false
        Me.GroupBox16.Text = "3. 영양섭취 방법"
        '
        'optH3b1
        '
        Me.optH3b1.AutoSize = true
        Me.optH3b1.BackColor = System.Drawing.Color.White
        Me.optH3b1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH3b1.ForeColor = System.Drawing.Color.Black
        Me.optH3b1.Location = New System.Drawing.Point(290, 35)
        Me.optH3b1.Name = "optH3b1"
        Me.optH3b1.Size = New System.Drawing.Size(52, 17)
        Me.optH3b1.TabIndex = 8
        Me.optH3b1.Text = "1. 예"
        Me.optH3b1.UseVisualStyleBackColor = false
        '
        'optH3b0
        '
        Me.optH3b0.AutoSize = true
        Me.optH3b0.BackColor = System.Drawing.Color.White
        Me.optH3b0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH3b0.ForeColor = System.Drawing.Color.Black
        Me.optH3b0.Location = New System.Drawing.Point(196, 35)
        Me.optH3b0.Name = "optH3b0"
        Me.optH3b0.Size = New System.Drawing.Size(78, 17)
        Me.optH3b0.TabIndex = 7
        Me.optH3b0.Text = "0. 아니오"
        Me.optH3b0.UseVisualStyleBackColor = false
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = true
        Me.LabelX5.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(6, 38)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(184, 19)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "b. 경관영양을 하고 있습니까?"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = true
        Me.LabelX4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(6, 18)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(183, 19)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "a. 정맥영양을 하고 있습니까?"
        '
        'optH3a1
        '
        Me.optH3a1.AutoSize = true
        Me.optH3a1.BackColor = System.Drawing.Color.White
        Me.optH3a1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH3a1.ForeColor = System.Drawing.Color.Black
        Me.optH3a1.Location = New System.Drawing.Point(290, 15)
        Me.optH3a1.Name = "optH3a1"
        Me.optH3a1.Size = New System.Drawing.Size(52, 17)
        Me.optH3a1.TabIndex = 1
        Me.optH3a1.Text = "1. 예"
        Me.optH3a1.UseVisualStyleBackColor = false
        '
        'optH3a0
        '
        Me.optH3a0.AutoSize = true
        Me.optH3a0.BackColor = System.Drawing.Color.White
        Me.optH3a0.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH3a0.ForeColor = System.Drawing.Color.Black
        Me.optH3a0.Location = New System.Drawing.Point(196, 15)
        Me.optH3a0.Name = "optH3a0"
        Me.optH3a0.Size = New System.Drawing.Size(78, 17)
        Me.optH3a0.TabIndex = 0
        Me.optH3a0.Text = "0. 아니오"
        Me.optH3a0.UseVisualStyleBackColor = false
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(3, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(669, 25)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "H. 영양 상태"
        Me.Button17.UseVisualStyleBackColor = false
        '
        'GroupPanelH1
        '
        Me.GroupPanelH1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelH1.Controls.Add(Me.GroupBox13)
        Me.GroupPanelH1.Controls.Add(Me.Button15)
        Me.GroupPanelH1.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelH1.Location = New System.Drawing.Point(712, 299)
        Me.GroupPanelH1.Name = "pnlH1"
        Me.GroupPanelH1.Size = New System.Drawing.Size(675, 71)
        Me.GroupPanelH1.TabIndex = 105
        Me.GroupPanelH1.Visible = false
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.White
        Me.GroupBox13.Controls.Add(Me.optH11)
        Me.GroupBox13.Controls.Add(Me.optH10)
        Me.GroupBox13.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(666, 40)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = false
        Me.GroupBox13.Text = "1. 물이나 음식을 삼키기가 어렵습니까?"
        '
        'optH11
        '
        Me.optH11.AutoSize = true
        Me.optH11.BackColor = System.Drawing.Color.White
        Me.optH11.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH11.ForeColor = System.Drawing.Color.Black
        Me.optH11.Location = New System.Drawing.Point(104, 17)
        Me.optH11.Name = "optH11"
        Me.optH11.Size = New System.Drawing.Size(52, 17)
        Me.optH11.TabIndex = 3
        Me.optH11.Text = "1. 예"
        Me.optH11.UseVisualStyleBackColor = false
        '
        'optH10
        '
        Me.optH10.AutoSize = true
        Me.optH10.BackColor = System.Drawing.Color.White
        Me.optH10.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optH10.ForeColor = System.Drawing.Color.Black
        Me.optH10.Location = New System.Drawing.Point(15, 18)
        Me.optH10.Name = "optH10"
        Me.optH10.Size = New System.Drawing.Size(78, 17)
        Me.optH10.TabIndex = 2
        Me.optH10.Text = "0. 아니오"
        Me.optH10.UseVisualStyleBackColor = false
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(3, 2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(669, 25)
        Me.Button15.TabIndex = 0
        Me.Button15.Text = "H. 영양 상태"
        Me.Button15.UseVisualStyleBackColor = false
        '
        'GroupPanelF1e
        '
        Me.GroupPanelF1e.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelF1e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelF1e.Controls.Add(Me.GroupBox19)
        Me.GroupPanelF1e.Controls.Add(Me.Button20)
        Me.GroupPanelF1e.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelF1e.Location = New System.Drawing.Point(712, 224)
        Me.GroupPanelF1e.Name = "pnlF1e"
        Me.GroupPanelF1e.Size = New System.Drawing.Size(675, 76)
        Me.GroupPanelF1e.TabIndex = 104
        Me.GroupPanelF1e.Visible = false
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.White
        Me.GroupBox19.Controls.Add(Me.chkF1e)
        Me.GroupBox19.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox19.ForeColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(666, 40)
        Me.GroupBox19.TabIndex = 3
        Me.GroupBox19.TabStop = false
        Me.GroupBox19.Text = "1. 질병"
        '
        'chkF1e
        '
        Me.chkF1e.AutoSize = true
        Me.chkF1e.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkF1e.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkF1e.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkF1e.ForeColor = System.Drawing.Color.Black
        Me.chkF1e.Location = New System.Drawing.Point(22, 15)
        Me.chkF1e.Name = "chkF1e"
        Me.chkF1e.Size = New System.Drawing.Size(95, 19)
        Me.chkF1e.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkF1e.TabIndex = 0
        Me.chkF1e.Text = "e. 하지마비"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Location = New System.Drawing.Point(3, 4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(669, 25)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "F. 질병진단"
        Me.Button20.UseVisualStyleBackColor = false
        '
        'GroupPanelE3
        '
        Me.GroupPanelE3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelE3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelE3.Controls.Add(Me.GroupBox12)
        Me.GroupPanelE3.Controls.Add(Me.Button12)
        Me.GroupPanelE3.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelE3.Location = New System.Drawing.Point(712, 170)
        Me.GroupPanelE3.Name = "pnlE3"
        Me.GroupPanelE3.Size = New System.Drawing.Size(675, 93)
        Me.GroupPanelE3.TabIndex = 103
        Me.GroupPanelE3.Visible = false
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.White
        Me.GroupBox12.Controls.Add(Me.chkE3h)
        Me.GroupBox12.Controls.Add(Me.chkE3g)
        Me.GroupBox12.Controls.Add(Me.chkE3f)
        Me.GroupBox12.Controls.Add(Me.chkE3e)
        Me.GroupBox12.Controls.Add(Me.chkE3d)
        Me.GroupBox12.Controls.Add(Me.chkE3c)
        Me.GroupBox12.Controls.Add(Me.chkE3b)
        Me.GroupBox12.Controls.Add(Me.chkE3a)
        Me.GroupBox12.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(5, 29)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(666, 60)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = false
        Me.GroupBox12.Text = "3. 환자에게 실시하는 배변조절 기구 및 프로그램(해당 항목에 모두 체크)"
        '
        'chkE3h
        '
        Me.chkE3h.AutoSize = true
        Me.chkE3h.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3h.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3h.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3h.ForeColor = System.Drawing.Color.Black
        Me.chkE3h.Location = New System.Drawing.Point(500, 21)
        Me.chkE3h.Name = "chkE3h"
        Me.chkE3h.Size = New System.Drawing.Size(126, 19)
        Me.chkE3h.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3h.TabIndex = 7
        Me.chkE3h.Text = "h. 해당사항 없음"
        Me.chkE3h.Visible = false
        '
        'chkE3g
        '
        Me.chkE3g.AutoSize = true
        Me.chkE3g.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3g.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3g.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3g.ForeColor = System.Drawing.Color.Black
        Me.chkE3g.Location = New System.Drawing.Point(356, 38)
        Me.chkE3g.Name = "chkE3g"
        Me.chkE3g.Size = New System.Drawing.Size(139, 19)
        Me.chkE3g.TabIndex = 6
        Me.chkE3g.Text = "g. 유치도뇨관 삽입"
        Me.chkE3g.Visible = false
        '
        'chkE3f
        '
        Me.chkE3f.AutoSize = true
        Me.chkE3f.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3f.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3f.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3f.ForeColor = System.Drawing.Color.Black
        Me.chkE3f.Location = New System.Drawing.Point(202, 38)
        Me.chkE3f.Name = "chkE3f"
        Me.chkE3f.Size = New System.Drawing.Size(80, 19)
        Me.chkE3f.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3f.TabIndex = 5
        Me.chkE3f.Text = "f. 인공루"
        Me.chkE3f.Visible = false
        '
        'chkE3e
        '
        Me.chkE3e.AutoSize = true
        Me.chkE3e.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3e.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3e.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3e.ForeColor = System.Drawing.Color.Black
        Me.chkE3e.Location = New System.Drawing.Point(15, 38)
        Me.chkE3e.Name = "chkE3e"
        Me.chkE3e.Size = New System.Drawing.Size(161, 19)
        Me.chkE3e.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3e.TabIndex = 4
        Me.chkE3e.Text = "e. 패드, 팬티형 기저귀"
        Me.chkE3e.Visible = false
        '
        'chkE3d
        '
        Me.chkE3d.AutoSize = true
        Me.chkE3d.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3d.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3d.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3d.ForeColor = System.Drawing.Color.Black
        Me.chkE3d.Location = New System.Drawing.Point(500, 21)
        Me.chkE3d.Name = "chkE3d"
        Me.chkE3d.Size = New System.Drawing.Size(162, 19)
        Me.chkE3d.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3d.TabIndex = 3
        Me.chkE3d.Text = "d. 외부(콘돔형) 카테터"
        Me.chkE3d.Visible = false
        '
        'chkE3c
        '
        Me.chkE3c.AutoSize = true
        Me.chkE3c.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3c.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3c.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3c.ForeColor = System.Drawing.Color.Black
        Me.chkE3c.Location = New System.Drawing.Point(356, 21)
        Me.chkE3c.Name = "chkE3c"
        Me.chkE3c.Size = New System.Drawing.Size(113, 19)
        Me.chkE3c.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3c.TabIndex = 2
        Me.chkE3c.Text = "c. 규칙적 도뇨"
        '
        'chkE3b
        '
        Me.chkE3b.AutoSize = true
        Me.chkE3b.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3b.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3b.ForeColor = System.Drawing.Color.Black
        Me.chkE3b.Location = New System.Drawing.Point(202, 21)
        Me.chkE3b.Name = "chkE3b"
        Me.chkE3b.Size = New System.Drawing.Size(157, 19)
        Me.chkE3b.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3b.TabIndex = 1
        Me.chkE3b.Text = "b. 방광 훈련 프로그램"
        '
        'chkE3a
        '
        Me.chkE3a.AutoSize = true
        Me.chkE3a.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkE3a.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkE3a.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.chkE3a.ForeColor = System.Drawing.Color.Black
        Me.chkE3a.Location = New System.Drawing.Point(15, 21)
        Me.chkE3a.Name = "chkE3a"
        Me.chkE3a.Size = New System.Drawing.Size(196, 19)
        Me.chkE3a.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.chkE3a.TabIndex = 0
        Me.chkE3a.Text = "a. 일정하게 짜여진 배뇨계획"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(3, 2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(669, 25)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "E. 배설 기능"
        Me.Button12.UseVisualStyleBackColor = false
        '
        'GroupPanelE2
        '
        Me.GroupPanelE2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelE2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelE2.Controls.Add(Me.GroupBox11)
        Me.GroupPanelE2.Controls.Add(Me.Button11)
        Me.GroupPanelE2.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelE2.Location = New System.Drawing.Point(712, 124)
        Me.GroupPanelE2.Name = "pnlE2"
        Me.GroupPanelE2.Size = New System.Drawing.Size(675, 75)
        Me.GroupPanelE2.TabIndex = 102
        Me.GroupPanelE2.Visible = false
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.optE23)
        Me.GroupBox11.Controls.Add(Me.optE22)
        Me.GroupBox11.Controls.Add(Me.optE21)
        Me.GroupBox11.Controls.Add(Me.optE20)
        Me.GroupBox11.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(666, 41)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = false
        Me.GroupBox11.Text = "2. 소변조절 상태"
        '
        'optE23
        '
        Me.optE23.AutoSize = true
        Me.optE23.BackColor = System.Drawing.Color.White
        Me.optE23.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE23.ForeColor = System.Drawing.Color.Black
        Me.optE23.Location = New System.Drawing.Point(412, 16)
        Me.optE23.Name = "optE23"
        Me.optE23.Size = New System.Drawing.Size(95, 17)
        Me.optE23.TabIndex = 3
        Me.optE23.Text = "3. 조절 못함"
        Me.optE23.UseVisualStyleBackColor = false
        '
        'optE22
        '
        Me.optE22.AutoSize = true
        Me.optE22.BackColor = System.Drawing.Color.White
        Me.optE22.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE22.ForeColor = System.Drawing.Color.Black
        Me.optE22.Location = New System.Drawing.Point(289, 16)
        Me.optE22.Name = "optE22"
        Me.optE22.Size = New System.Drawing.Size(108, 17)
        Me.optE22.TabIndex = 2
        Me.optE22.Text = "2. 자주 실금함"
        Me.optE22.UseVisualStyleBackColor = false
        '
        'optE21
        '
        Me.optE21.AutoSize = true
        Me.optE21.BackColor = System.Drawing.Color.White
        Me.optE21.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE21.ForeColor = System.Drawing.Color.Black
        Me.optE21.Location = New System.Drawing.Point(166, 16)
        Me.optE21.Name = "optE21"
        Me.optE21.Size = New System.Drawing.Size(108, 17)
        Me.optE21.TabIndex = 1
        Me.optE21.Text = "1. 가끔 실금함"
        Me.optE21.UseVisualStyleBackColor = false
        '
        'optE20
        '
        Me.optE20.AutoSize = true
        Me.optE20.BackColor = System.Drawing.Color.White
        Me.optE20.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE20.ForeColor = System.Drawing.Color.Black
        Me.optE20.Location = New System.Drawing.Point(21, 16)
        Me.optE20.Name = "optE20"
        Me.optE20.Size = New System.Drawing.Size(129, 17)
        Me.optE20.TabIndex = 0
        Me.optE20.Text = "0. 조절 할 수 있음"
        Me.optE20.UseVisualStyleBackColor = false
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(3, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(669, 25)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "E. 배설 기능"
        Me.Button11.UseVisualStyleBackColor = false
        '
        'GroupPanelE1
        '
        Me.GroupPanelE1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanelE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupPanelE1.Controls.Add(Me.GroupBox10)
        Me.GroupPanelE1.Controls.Add(Me.Button10)
        Me.GroupPanelE1.ForeColor = System.Drawing.Color.Black
        Me.GroupPanelE1.Location = New System.Drawing.Point(712, 78)
        Me.GroupPanelE1.Name = "pnlE1"
        Me.GroupPanelE1.Size = New System.Drawing.Size(675, 74)
        Me.GroupPanelE1.TabIndex = 101
        Me.GroupPanelE1.Visible = false
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Controls.Add(Me.optE11)
        Me.GroupBox10.Controls.Add(Me.optE13)
        Me.GroupBox10.Controls.Add(Me.optE12)
        Me.GroupBox10.Controls.Add(Me.optE10)
        Me.GroupBox10.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(666, 41)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = false
        Me.GroupBox10.Text = "1. 대변조절 상태"
        '
        'optE11
        '
        Me.optE11.AutoSize = true
        Me.optE11.BackColor = System.Drawing.Color.White
        Me.optE11.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE11.ForeColor = System.Drawing.Color.Black
        Me.optE11.Location = New System.Drawing.Point(162, 16)
        Me.optE11.Name = "optE11"
        Me.optE11.Size = New System.Drawing.Size(108, 17)
        Me.optE11.TabIndex = 4
        Me.optE11.Text = "1. 가끔 실금함"
        Me.optE11.UseVisualStyleBackColor = false
        '
        'optE13
        '
        Me.optE13.AutoSize = true
        Me.optE13.BackColor = System.Drawing.Color.White
        Me.optE13.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE13.ForeColor = System.Drawing.Color.Black
        Me.optE13.Location = New System.Drawing.Point(412, 16)
        Me.optE13.Name = "optE13"
        Me.optE13.Size = New System.Drawing.Size(95, 17)
        Me.optE13.TabIndex = 3
        Me.optE13.Text = "3. 조절 못함"
        Me.optE13.UseVisualStyleBackColor = false
        '
        'optE12
        '
        Me.optE12.AutoSize = true
        Me.optE12.BackColor = System.Drawing.Color.White
        Me.optE12.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE12.ForeColor = System.Drawing.Color.Black
        Me.optE12.Location = New System.Drawing.Point(289, 16)
        Me.optE12.Name = "optE12"
        Me.optE12.Size = New System.Drawing.Size(108, 17)
        Me.optE12.TabIndex = 2
        Me.optE12.Text = "2. 자주 실금함"
        Me.optE12.UseVisualStyleBackColor = false
        '
        'optE10
        '
        Me.optE10.AutoSize = true
        Me.optE10.BackColor = System.Drawing.Color.White
        Me.optE10.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.optE10.ForeColor = System.Drawing.Color.Black
        Me.optE10.Location = New System.Drawing.Point(21, 16)
        Me.optE10.Name = "optE10"
        Me.optE10.Size = New System.Drawing.Size(129, 17)
        Me.optE10.TabIndex = 0
        Me.optE10.Text = "0. 조절 할 수 있음"
        Me.optE10.UseVisualStyleBackColor = false
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("돋움", 9.5!, System.Drawing.FontStyle.Bold)
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(3, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(669, 25)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "E. 배설 기능"
        Me.Button10.UseVisualStyleBackColor = false
        '
        'pnlTop
        '
        Me.pnlTop.AutoSize = true
        Me.pnlTop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.pnlTop.BackgroundImage = CType(ComponentResourceManager.GetObject("pnlTop.BackgroundImage"),System.Drawing.Image)
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop.Controls.Add(Me.btnC)
        Me.pnlTop.Controls.Add(Me.btnS)
        Me.pnlTop.Controls.Add(Me.txtChart)
        Me.pnlTop.Controls.Add(Me.txtSuname)
        Me.pnlTop.Controls.Add(Me.txtSymd)
        Me.pnlTop.Controls.Add(Me.Label3)
        Me.pnlTop.Controls.Add(Me.Label2)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.ForeColor = System.Drawing.Color.Black
        Me.pnlTop.Location = New System.Drawing.Point(1, 40)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1433, 47)
        Me.pnlTop.TabIndex = 56
        '
        'btnC
        '
        Me.btnC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnC.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnC.Location = New System.Drawing.Point(607, 5)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(66, 37)
        Me.btnC.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnC.Symbol = ChrW(&HF021)
        Me.btnC.SymbolColor = System.Drawing.Color.Navy
        Me.btnC.TabIndex = 72
        Me.btnC.Text = "취소"
        '
        'btnS
        '
        Me.btnS.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnS.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnS.Location = New System.Drawing.Point(537, 5)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(66, 37)
        Me.btnS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnS.Symbol = ChrW(&HF0C7)
        Me.btnS.SymbolColor = System.Drawing.Color.Navy
        Me.btnS.TabIndex = 71
        Me.btnS.Text = "저장"
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        Me.txtChart.ForeColor = System.Drawing.Color.Black
        Me.txtChart.Location = New System.Drawing.Point(72, 15)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.ReadOnly = true
        Me.txtChart.Size = New System.Drawing.Size(82, 22)
        Me.txtChart.TabIndex = 70
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        Me.txtSuname.ForeColor = System.Drawing.Color.Black
        Me.txtSuname.Location = New System.Drawing.Point(226, 15)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.ReadOnly = true
        Me.txtSuname.Size = New System.Drawing.Size(94, 22)
        Me.txtSuname.TabIndex = 69
        '
        'txtSymd
        '
        Me.txtSymd.BackColor = System.Drawing.Color.White
        Me.txtSymd.ForeColor = System.Drawing.Color.Black
        Me.txtSymd.Location = New System.Drawing.Point(406, 15)
        Me.txtSymd.Name = "txtSymd"
        Me.txtSymd.ReadOnly = true
        Me.txtSymd.Size = New System.Drawing.Size(115, 22)
        Me.txtSymd.TabIndex = 68
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(326, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "요양개시일 : "
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "차트번호 : "
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(158, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "수진자명 : "
        '
        'frmDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1435, 749)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.MetroShell1)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Name = "frmDetail"
        Me.ShowIcon = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "불일치 사항 수정"
        Me.TopMost = true
        Me.MetroShell1.ResumeLayout(false)
        Me.MetroShell1.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.GroupPanelK.ResumeLayout(false)
        Me.GroupBox18.ResumeLayout(false)
        Me.GroupBox18.PerformLayout
        Me.pnlDadl.ResumeLayout(false)
        Me.pnlDadl.PerformLayout
        Me.GroupBox8.ResumeLayout(false)
        CType(Me.sprADL,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprADL_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupPanelC6.ResumeLayout(false)
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        Me.GroupPanelD11.ResumeLayout(false)
        Me.GroupBox9.ResumeLayout(false)
        Me.GroupBox9.PerformLayout
        Me.pnlC5n.ResumeLayout(false)
        Me.GroupBox7.ResumeLayout(false)
        Me.GroupBox7.PerformLayout
        Me.GroupPanelC3.ResumeLayout(false)
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupPanelC2.ResumeLayout(false)
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.GroupPanelC1.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.pnlB2.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupPanelB1.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.pnlH4.ResumeLayout(false)
        Me.GroupBox17.ResumeLayout(false)
        Me.GroupBox17.PerformLayout
        Me.pnlH2.ResumeLayout(false)
        Me.GroupBox15.ResumeLayout(false)
        Me.GroupBox15.PerformLayout
        Me.GroupBox14.ResumeLayout(false)
        Me.GroupBox14.PerformLayout
        Me.GroupPanelH3.ResumeLayout(false)
        Me.GroupBox16.ResumeLayout(false)
        Me.GroupBox16.PerformLayout
        Me.GroupPanelH1.ResumeLayout(false)
        Me.GroupBox13.ResumeLayout(false)
        Me.GroupBox13.PerformLayout
        Me.GroupPanelF1e.ResumeLayout(false)
        Me.GroupBox19.ResumeLayout(false)
        Me.GroupBox19.PerformLayout
        Me.GroupPanelE3.ResumeLayout(false)
        Me.GroupBox12.ResumeLayout(false)
        Me.GroupBox12.PerformLayout
        Me.GroupPanelE2.ResumeLayout(false)
        Me.GroupBox11.ResumeLayout(false)
        Me.GroupBox11.PerformLayout
        Me.GroupPanelE1.ResumeLayout(false)
        Me.GroupBox10.ResumeLayout(false)
        Me.GroupBox10.PerformLayout
        Me.pnlTop.ResumeLayout(false)
        Me.pnlTop.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
