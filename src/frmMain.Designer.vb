Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.F_ToolStripMenuItem00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_RecentFile00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input008 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input010 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input011 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_CalRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RstDisp = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpN = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_QandA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_HelpV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_UserPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RevRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_NewVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt00 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt01 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt02 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt03 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt04 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt05 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt06 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt07 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt08 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt09 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt10 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt11 = New System.Windows.Forms.ToolStripButton()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0026 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0026 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0025 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help000 = New System.Windows.Forms.Button()
        Me.Pic_gm0000 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0006 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0007 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_gm0010 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Cmb_gm0003 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0009 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cmb_gm0002 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0008 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cmb_gm0001 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Cmb_gm0000 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm0006 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Gpb_gm0004 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0002 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0004 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0005 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0006 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0005 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0005 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0054 = New System.Windows.Forms.Label()
        Me.Txt_gm0004 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0053 = New System.Windows.Forms.Label()
        Me.Txt_gm0003 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0052 = New System.Windows.Forms.Label()
        Me.Txt_gm0002 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0051 = New System.Windows.Forms.Label()
        Me.Txt_gm0001 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0050 = New System.Windows.Forms.Label()
        Me.Gpb_gm0003 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0008 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0007 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0009 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0000 = New System.Windows.Forms.TextBox()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0024 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0001 = New System.Windows.Forms.Panel()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Chk_gm0000 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help001 = New System.Windows.Forms.Button()
        Me.Gpb_gm0025 = New System.Windows.Forms.GroupBox()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Txt_gm0018 = New System.Windows.Forms.TextBox()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Txt_gm0017 = New System.Windows.Forms.TextBox()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Txt_gm0016 = New System.Windows.Forms.TextBox()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Gpb_gm0022 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0015 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0013 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0022 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0021 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0007 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0014 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0013 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0011 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0010 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0012 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0012 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0018 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0017 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0008 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0012 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0091 = New System.Windows.Forms.Label()
        Me.Txt_gm0011 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0090 = New System.Windows.Forms.Label()
        Me.Gpb_gm0009 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Txt_gm0014 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0060 = New System.Windows.Forms.Label()
        Me.Txt_gm0013 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Gpb_gm0023 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0000 = New System.Windows.Forms.Panel()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Panel125 = New System.Windows.Forms.Panel()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Panel132 = New System.Windows.Forms.Panel()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Panel133 = New System.Windows.Forms.Panel()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Tab_P002 = New System.Windows.Forms.TabPage()
        Me.aaa = New System.Windows.Forms.Label()
        Me.Bt_Help002 = New System.Windows.Forms.Button()
        Me.Btn_gm0001 = New System.Windows.Forms.Button()
        Me.Btn_gm0000 = New System.Windows.Forms.Button()
        Me.Gpb_gm0028 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_gm0056 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0054 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0052 = New System.Windows.Forms.TextBox()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Txt_gm0055 = New System.Windows.Forms.TextBox()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Txt_gm0053 = New System.Windows.Forms.TextBox()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Txt_gm0051 = New System.Windows.Forms.TextBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Gpb_gm0029 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Txt_gm0049 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0048 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0047 = New System.Windows.Forms.TextBox()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Txt_gm0037 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0035 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0033 = New System.Windows.Forms.TextBox()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Txt_gm0036 = New System.Windows.Forms.TextBox()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Txt_gm0034 = New System.Windows.Forms.TextBox()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Txt_gm0032 = New System.Windows.Forms.TextBox()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Gpb_gm0030 = New System.Windows.Forms.GroupBox()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Txt_gm0046 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0045 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0044 = New System.Windows.Forms.TextBox()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Txt_gm0031 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0029 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0027 = New System.Windows.Forms.TextBox()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Txt_gm0030 = New System.Windows.Forms.TextBox()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Txt_gm0028 = New System.Windows.Forms.TextBox()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Txt_gm0026 = New System.Windows.Forms.TextBox()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Gpb_gm0027 = New System.Windows.Forms.GroupBox()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Txt_gm0043 = New System.Windows.Forms.TextBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Txt_gm0025 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0042 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0023 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0021 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0041 = New System.Windows.Forms.TextBox()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Txt_gm0024 = New System.Windows.Forms.TextBox()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Txt_gm0022 = New System.Windows.Forms.TextBox()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Txt_gm0020 = New System.Windows.Forms.TextBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Pnl_Yitver = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm0026.SuspendLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0006.SuspendLayout()
        Me.Gpb_gm0004.SuspendLayout()
        Me.Gpb_gm0005.SuspendLayout()
        Me.Gpb_gm0002.SuspendLayout()
        Me.Gpb_gm0003.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        Me.Tab_P001.SuspendLayout()
        Me.Gpb_gm0024.SuspendLayout()
        Me.Pnl_gm0001.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Gpb_gm0025.SuspendLayout()
        Me.Gpb_gm0022.SuspendLayout()
        Me.Gpb_gm0013.SuspendLayout()
        Me.Gpb_gm0007.SuspendLayout()
        Me.Gpb_gm0012.SuspendLayout()
        Me.Gpb_gm0008.SuspendLayout()
        Me.Gpb_gm0009.SuspendLayout()
        Me.Gpb_gm0023.SuspendLayout()
        Me.Pnl_gm0000.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Tab_P002.SuspendLayout()
        Me.Gpb_gm0028.SuspendLayout()
        Me.Gpb_gm0029.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Gpb_gm0030.SuspendLayout()
        Me.Gpb_gm0027.SuspendLayout()
        Me.Pnl_Yitver.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F_ToolStripMenuItem00, Me.F_ToolStripMenuItem01, Me.F_ToolStripMenuItem02, Me.F_ToolStripMenuItem03})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1924, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'F_ToolStripMenuItem00
        '
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.ToolStripSeparator1, Me.MenuItem_Print, Me.ToolStripSeparator2, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator3, Me.MenuItem_Exit})
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_RecentFile00
        '
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile00.Text = "RecentFile0"
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile1"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile2"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile3"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Exit
        '
        Me.MenuItem_Exit.Name = "MenuItem_Exit"
        Me.MenuItem_Exit.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Exit.Text = "終了(&E)"
        '
        'F_ToolStripMenuItem01
        '
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input002, Me.MenuItem_Input003, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input006, Me.MenuItem_Input007, Me.MenuItem_Input008, Me.MenuItem_Input009, Me.MenuItem_Input010, Me.MenuItem_Input011})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input000
        '
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input000.Text = "基本条件(&A)"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input001.Text = "波条件(&B)"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input002.Text = "上部工(&C)"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input003.Text = "カーテン版(&D)"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input004.Text = "杭寸法(&E)"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input005.Text = "土質条件(&G)"
        '
        'MenuItem_Input006
        '
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input006.Text = "他外力(&H)"
        '
        'MenuItem_Input007
        '
        Me.MenuItem_Input007.Name = "MenuItem_Input007"
        Me.MenuItem_Input007.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input007.Text = "計算条件(&I)"
        '
        'MenuItem_Input008
        '
        Me.MenuItem_Input008.Name = "MenuItem_Input008"
        Me.MenuItem_Input008.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input008.Text = "限界状態(&J)"
        '
        'MenuItem_Input009
        '
        Me.MenuItem_Input009.Name = "MenuItem_Input009"
        Me.MenuItem_Input009.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input009.Text = "補強･補修(&K)"
        '
        'MenuItem_Input010
        '
        Me.MenuItem_Input010.Name = "MenuItem_Input010"
        Me.MenuItem_Input010.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input010.Text = "模式図(&L)"
        '
        'MenuItem_Input011
        '
        Me.MenuItem_Input011.Name = "MenuItem_Input011"
        Me.MenuItem_Input011.Size = New System.Drawing.Size(143, 22)
        Me.MenuItem_Input011.Text = "総当たり"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_CalRun, Me.MenuItem_RstDisp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_CalRun
        '
        Me.MenuItem_CalRun.Name = "MenuItem_CalRun"
        Me.MenuItem_CalRun.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_CalRun.Text = "実行(&D)"
        '
        'MenuItem_RstDisp
        '
        Me.MenuItem_RstDisp.Name = "MenuItem_RstDisp"
        Me.MenuItem_RstDisp.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_RstDisp.Text = "計算結果(&R)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_QandA, Me.ToolStripSeparator6, Me.MenuItem_HelpV, Me.ToolStripSeparator7, Me.MenuItem_UserPage, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'MenuItem_QandA
        '
        Me.MenuItem_QandA.Name = "MenuItem_QandA"
        Me.MenuItem_QandA.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_QandA.Text = "よくある質問(&Q)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_UserPage
        '
        Me.MenuItem_UserPage.Name = "MenuItem_UserPage"
        Me.MenuItem_UserPage.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_UserPage.Text = "ライセンス認証ユーザーページ(W)"
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1111)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1924, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(119, 17)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        Me.tssl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssl2
        '
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(1785, 17)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator5, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1924, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規作成"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "上書き保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票出力"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "操作説明"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt02, Me.Tool_Bt03, Me.Tool_Bt04, Me.Tool_Bt05, Me.Tool_Bt06, Me.Tool_Bt07, Me.Tool_Bt08, Me.Tool_Bt09, Me.Tool_Bt10, Me.Tool_Bt11})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1924, 43)
        Me.ToolStrip2.TabIndex = 9
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "波条件"
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "上部工"
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "ｶｰﾃﾝ版"
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt04
        '
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt04.Text = "杭寸法"
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt05
        '
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt05.Text = "土質条件"
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt06
        '
        Me.Tool_Bt06.AutoSize = False
        Me.Tool_Bt06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt06.Image = CType(resources.GetObject("Tool_Bt06.Image"), System.Drawing.Image)
        Me.Tool_Bt06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt06.Name = "Tool_Bt06"
        Me.Tool_Bt06.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt06.Text = "他外力"
        Me.Tool_Bt06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt07
        '
        Me.Tool_Bt07.AutoSize = False
        Me.Tool_Bt07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt07.Image = CType(resources.GetObject("Tool_Bt07.Image"), System.Drawing.Image)
        Me.Tool_Bt07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt07.Name = "Tool_Bt07"
        Me.Tool_Bt07.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt07.Text = "計算条件"
        Me.Tool_Bt07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt08
        '
        Me.Tool_Bt08.AutoSize = False
        Me.Tool_Bt08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt08.Image = CType(resources.GetObject("Tool_Bt08.Image"), System.Drawing.Image)
        Me.Tool_Bt08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt08.Name = "Tool_Bt08"
        Me.Tool_Bt08.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt08.Text = "限界状態"
        Me.Tool_Bt08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt09
        '
        Me.Tool_Bt09.AutoSize = False
        Me.Tool_Bt09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt09.Image = CType(resources.GetObject("Tool_Bt09.Image"), System.Drawing.Image)
        Me.Tool_Bt09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt09.Name = "Tool_Bt09"
        Me.Tool_Bt09.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt09.Text = "補強･補修"
        Me.Tool_Bt09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt10
        '
        Me.Tool_Bt10.AutoSize = False
        Me.Tool_Bt10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt10.Image = CType(resources.GetObject("Tool_Bt10.Image"), System.Drawing.Image)
        Me.Tool_Bt10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt10.Name = "Tool_Bt10"
        Me.Tool_Bt10.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt10.Text = "模式図"
        Me.Tool_Bt10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt11
        '
        Me.Tool_Bt11.AutoSize = False
        Me.Tool_Bt11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt11.Image = CType(resources.GetObject("Tool_Bt11.Image"), System.Drawing.Image)
        Me.Tool_Bt11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt11.Name = "Tool_Bt11"
        Me.Tool_Bt11.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt11.Text = "総当たり"
        Me.Tool_Bt11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(41, 146)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 10
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0026)
        Me.Tab_P000.Controls.Add(Me.Bt_Help000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0003)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "条件その１"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0026
        '
        Me.Gpb_gm0026.Controls.Add(Me.Opt_gm0026)
        Me.Gpb_gm0026.Controls.Add(Me.Opt_gm0025)
        Me.Gpb_gm0026.Location = New System.Drawing.Point(380, 281)
        Me.Gpb_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0026.Name = "Gpb_gm0026"
        Me.Gpb_gm0026.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0026.Size = New System.Drawing.Size(117, 67)
        Me.Gpb_gm0026.TabIndex = 6
        Me.Gpb_gm0026.TabStop = False
        Me.Gpb_gm0026.Text = "カーテン版"
        '
        'Opt_gm0026
        '
        Me.Opt_gm0026.AutoSize = True
        Me.Opt_gm0026.Location = New System.Drawing.Point(16, 39)
        Me.Opt_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0026.Name = "Opt_gm0026"
        Me.Opt_gm0026.Size = New System.Drawing.Size(51, 19)
        Me.Opt_gm0026.TabIndex = 3
        Me.Opt_gm0026.TabStop = True
        Me.Opt_gm0026.Text = "無し"
        Me.Opt_gm0026.UseVisualStyleBackColor = True
        '
        'Opt_gm0025
        '
        Me.Opt_gm0025.AutoSize = True
        Me.Opt_gm0025.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0025.Name = "Opt_gm0025"
        Me.Opt_gm0025.Size = New System.Drawing.Size(49, 19)
        Me.Opt_gm0025.TabIndex = 2
        Me.Opt_gm0025.TabStop = True
        Me.Opt_gm0025.Text = "有り"
        Me.Opt_gm0025.UseVisualStyleBackColor = True
        '
        'Bt_Help000
        '
        Me.Bt_Help000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help000.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help000.Name = "Bt_Help000"
        Me.Bt_Help000.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help000.TabIndex = 20
        Me.Bt_Help000.Text = "ヘルプ"
        Me.Bt_Help000.UseVisualStyleBackColor = True
        '
        'Pic_gm0000
        '
        Me.Pic_gm0000.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0000.Location = New System.Drawing.Point(513, 37)
        Me.Pic_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0000.Name = "Pic_gm0000"
        Me.Pic_gm0000.Size = New System.Drawing.Size(400, 460)
        Me.Pic_gm0000.TabIndex = 10
        Me.Pic_gm0000.TabStop = False
        '
        'Gpb_gm0006
        '
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0006.Controls.Add(Me.Label12)
        Me.Gpb_gm0006.Controls.Add(Me.Label11)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0006.Controls.Add(Me.Label10)
        Me.Gpb_gm0006.Controls.Add(Me.Cmb_gm0003)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0006.Controls.Add(Me.Label9)
        Me.Gpb_gm0006.Controls.Add(Me.Cmb_gm0002)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0006.Controls.Add(Me.Label8)
        Me.Gpb_gm0006.Controls.Add(Me.Cmb_gm0001)
        Me.Gpb_gm0006.Controls.Add(Me.Label7)
        Me.Gpb_gm0006.Controls.Add(Me.Cmb_gm0000)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0006.Controls.Add(Me.Label6)
        Me.Gpb_gm0006.Location = New System.Drawing.Point(12, 354)
        Me.Gpb_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Size = New System.Drawing.Size(485, 165)
        Me.Gpb_gm0006.TabIndex = 9
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "設計潮位"
        '
        'Txt_gm0007
        '
        Me.Txt_gm0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0007.Location = New System.Drawing.Point(138, 59)
        Me.Txt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0007.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(284, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 15)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "検討パターン"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(159, 16)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 15)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "潮位(m)"
        '
        'Txt_gm0010
        '
        Me.Txt_gm0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0010.Location = New System.Drawing.Point(138, 134)
        Me.Txt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0010.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 137)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 15)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "任意潮位名称"
        '
        'Cmb_gm0003
        '
        Me.Cmb_gm0003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0003.FormattingEnabled = True
        Me.Cmb_gm0003.Location = New System.Drawing.Point(229, 109)
        Me.Cmb_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0003.Name = "Cmb_gm0003"
        Me.Cmb_gm0003.Size = New System.Drawing.Size(186, 23)
        Me.Cmb_gm0003.TabIndex = 7
        '
        'Txt_gm0009
        '
        Me.Txt_gm0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0009.Location = New System.Drawing.Point(138, 109)
        Me.Txt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0009.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 113)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "任意潮位"
        '
        'Cmb_gm0002
        '
        Me.Cmb_gm0002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0002.FormattingEnabled = True
        Me.Cmb_gm0002.Location = New System.Drawing.Point(229, 84)
        Me.Cmb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0002.Name = "Cmb_gm0002"
        Me.Cmb_gm0002.Size = New System.Drawing.Size(186, 23)
        Me.Cmb_gm0002.TabIndex = 5
        '
        'Txt_gm0008
        '
        Me.Txt_gm0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0008.Location = New System.Drawing.Point(138, 84)
        Me.Txt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0008.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 89)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 15)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "L.W.L"
        '
        'Cmb_gm0001
        '
        Me.Cmb_gm0001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0001.FormattingEnabled = True
        Me.Cmb_gm0001.Location = New System.Drawing.Point(229, 59)
        Me.Cmb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0001.Name = "Cmb_gm0001"
        Me.Cmb_gm0001.Size = New System.Drawing.Size(186, 23)
        Me.Cmb_gm0001.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 63)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 15)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "H.W.L"
        '
        'Cmb_gm0000
        '
        Me.Cmb_gm0000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0000.FormattingEnabled = True
        Me.Cmb_gm0000.Location = New System.Drawing.Point(229, 34)
        Me.Cmb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0000.Name = "Cmb_gm0000"
        Me.Cmb_gm0000.Size = New System.Drawing.Size(186, 23)
        Me.Cmb_gm0000.TabIndex = 1
        '
        'Txt_gm0006
        '
        Me.Txt_gm0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0006.Location = New System.Drawing.Point(138, 34)
        Me.Txt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0006.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 38)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "H.H.W.L"
        '
        'Gpb_gm0004
        '
        Me.Gpb_gm0004.Controls.Add(Me.Opt_gm0003)
        Me.Gpb_gm0004.Controls.Add(Me.Opt_gm0002)
        Me.Gpb_gm0004.Controls.Add(Me.Opt_gm0004)
        Me.Gpb_gm0004.Location = New System.Drawing.Point(259, 183)
        Me.Gpb_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Size = New System.Drawing.Size(238, 92)
        Me.Gpb_gm0004.TabIndex = 4
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "鋼管本数"
        '
        'Opt_gm0003
        '
        Me.Opt_gm0003.AutoSize = True
        Me.Opt_gm0003.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0003.Name = "Opt_gm0003"
        Me.Opt_gm0003.Size = New System.Drawing.Size(50, 19)
        Me.Opt_gm0003.TabIndex = 1
        Me.Opt_gm0003.TabStop = True
        Me.Opt_gm0003.Text = "２本"
        Me.Opt_gm0003.UseVisualStyleBackColor = True
        '
        'Opt_gm0002
        '
        Me.Opt_gm0002.AutoSize = True
        Me.Opt_gm0002.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0002.Name = "Opt_gm0002"
        Me.Opt_gm0002.Size = New System.Drawing.Size(50, 19)
        Me.Opt_gm0002.TabIndex = 0
        Me.Opt_gm0002.TabStop = True
        Me.Opt_gm0002.Text = "１本"
        Me.Opt_gm0002.UseVisualStyleBackColor = True
        '
        'Opt_gm0004
        '
        Me.Opt_gm0004.AutoSize = True
        Me.Opt_gm0004.Location = New System.Drawing.Point(20, 66)
        Me.Opt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0004.Name = "Opt_gm0004"
        Me.Opt_gm0004.Size = New System.Drawing.Size(50, 19)
        Me.Opt_gm0004.TabIndex = 2
        Me.Opt_gm0004.TabStop = True
        Me.Opt_gm0004.Text = "３本"
        Me.Opt_gm0004.UseVisualStyleBackColor = True
        '
        'Gpb_gm0005
        '
        Me.Gpb_gm0005.Controls.Add(Me.Opt_gm0006)
        Me.Gpb_gm0005.Controls.Add(Me.Opt_gm0005)
        Me.Gpb_gm0005.Location = New System.Drawing.Point(258, 281)
        Me.Gpb_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Size = New System.Drawing.Size(114, 67)
        Me.Gpb_gm0005.TabIndex = 5
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "鋼管種類"
        '
        'Opt_gm0006
        '
        Me.Opt_gm0006.AutoSize = True
        Me.Opt_gm0006.Location = New System.Drawing.Point(16, 39)
        Me.Opt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0006.Name = "Opt_gm0006"
        Me.Opt_gm0006.Size = New System.Drawing.Size(82, 19)
        Me.Opt_gm0006.TabIndex = 3
        Me.Opt_gm0006.TabStop = True
        Me.Opt_gm0006.Text = "Ｈ形鋼杭"
        Me.Opt_gm0006.UseVisualStyleBackColor = True
        '
        'Opt_gm0005
        '
        Me.Opt_gm0005.AutoSize = True
        Me.Opt_gm0005.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0005.Name = "Opt_gm0005"
        Me.Opt_gm0005.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0005.TabIndex = 2
        Me.Opt_gm0005.TabStop = True
        Me.Opt_gm0005.Text = "鋼管杭"
        Me.Opt_gm0005.UseVisualStyleBackColor = True
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm0054)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm0053)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm0052)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm0051)
        Me.Gpb_gm0002.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0002.Controls.Add(Me.Lbl_gm0050)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(11, 183)
        Me.Gpb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Size = New System.Drawing.Size(234, 165)
        Me.Gpb_gm0002.TabIndex = 2
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "形状標高(m)"
        '
        'Txt_gm0005
        '
        Me.Txt_gm0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0005.Location = New System.Drawing.Point(139, 120)
        Me.Txt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0005.TabIndex = 4
        '
        'Lbl_gm0054
        '
        Me.Lbl_gm0054.AutoSize = True
        Me.Lbl_gm0054.Location = New System.Drawing.Point(13, 123)
        Me.Lbl_gm0054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0054.Name = "Lbl_gm0054"
        Me.Lbl_gm0054.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0054.TabIndex = 18
        Me.Lbl_gm0054.Text = "e：地盤高"
        '
        'Txt_gm0004
        '
        Me.Txt_gm0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0004.Location = New System.Drawing.Point(139, 96)
        Me.Txt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0004.TabIndex = 3
        '
        'Lbl_gm0053
        '
        Me.Lbl_gm0053.AutoSize = True
        Me.Lbl_gm0053.Location = New System.Drawing.Point(13, 100)
        Me.Lbl_gm0053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0053.Name = "Lbl_gm0053"
        Me.Lbl_gm0053.Size = New System.Drawing.Size(104, 15)
        Me.Lbl_gm0053.TabIndex = 16
        Me.Lbl_gm0053.Text = "d：ﾏｳﾝﾄﾞ天端高"
        '
        'Txt_gm0003
        '
        Me.Txt_gm0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0003.Location = New System.Drawing.Point(139, 72)
        Me.Txt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0003.TabIndex = 2
        '
        'Lbl_gm0052
        '
        Me.Lbl_gm0052.AutoSize = True
        Me.Lbl_gm0052.Location = New System.Drawing.Point(13, 76)
        Me.Lbl_gm0052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0052.Name = "Lbl_gm0052"
        Me.Lbl_gm0052.Size = New System.Drawing.Size(118, 15)
        Me.Lbl_gm0052.TabIndex = 14
        Me.Lbl_gm0052.Text = "c：ｶｰﾃﾝ版下端高"
        '
        'Txt_gm0002
        '
        Me.Txt_gm0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0002.Location = New System.Drawing.Point(139, 48)
        Me.Txt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0002.TabIndex = 1
        '
        'Lbl_gm0051
        '
        Me.Lbl_gm0051.AutoSize = True
        Me.Lbl_gm0051.Location = New System.Drawing.Point(13, 52)
        Me.Lbl_gm0051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0051.Name = "Lbl_gm0051"
        Me.Lbl_gm0051.Size = New System.Drawing.Size(112, 15)
        Me.Lbl_gm0051.TabIndex = 12
        Me.Lbl_gm0051.Text = "b：上部工下端高"
        '
        'Txt_gm0001
        '
        Me.Txt_gm0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0001.Location = New System.Drawing.Point(139, 24)
        Me.Txt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0001.TabIndex = 0
        '
        'Lbl_gm0050
        '
        Me.Lbl_gm0050.AutoSize = True
        Me.Lbl_gm0050.Location = New System.Drawing.Point(13, 28)
        Me.Lbl_gm0050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0050.Name = "Lbl_gm0050"
        Me.Lbl_gm0050.Size = New System.Drawing.Size(112, 15)
        Me.Lbl_gm0050.TabIndex = 10
        Me.Lbl_gm0050.Text = "a：上部工天端高"
        '
        'Gpb_gm0003
        '
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0008)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0007)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0009)
        Me.Gpb_gm0003.Location = New System.Drawing.Point(259, 86)
        Me.Gpb_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Size = New System.Drawing.Size(238, 92)
        Me.Gpb_gm0003.TabIndex = 3
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "設計法"
        '
        'Opt_gm0008
        '
        Me.Opt_gm0008.AutoSize = True
        Me.Opt_gm0008.Location = New System.Drawing.Point(20, 42)
        Me.Opt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0008.Name = "Opt_gm0008"
        Me.Opt_gm0008.Size = New System.Drawing.Size(127, 19)
        Me.Opt_gm0008.TabIndex = 1
        Me.Opt_gm0008.TabStop = True
        Me.Opt_gm0008.Text = "港湾基準（H11）"
        Me.Opt_gm0008.UseVisualStyleBackColor = True
        '
        'Opt_gm0007
        '
        Me.Opt_gm0007.AutoSize = True
        Me.Opt_gm0007.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0007.Name = "Opt_gm0007"
        Me.Opt_gm0007.Size = New System.Drawing.Size(115, 19)
        Me.Opt_gm0007.TabIndex = 0
        Me.Opt_gm0007.TabStop = True
        Me.Opt_gm0007.Text = "許容応力度法"
        Me.Opt_gm0007.UseVisualStyleBackColor = True
        '
        'Opt_gm0009
        '
        Me.Opt_gm0009.AutoSize = True
        Me.Opt_gm0009.Location = New System.Drawing.Point(20, 66)
        Me.Opt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0009.Name = "Opt_gm0009"
        Me.Opt_gm0009.Size = New System.Drawing.Size(127, 19)
        Me.Opt_gm0009.TabIndex = 2
        Me.Opt_gm0009.TabStop = True
        Me.Opt_gm0009.Text = "港湾基準（H30）"
        Me.Opt_gm0009.UseVisualStyleBackColor = True
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(11, 86)
        Me.Gpb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Size = New System.Drawing.Size(234, 67)
        Me.Gpb_gm0001.TabIndex = 1
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "設計構造物"
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.AutoSize = True
        Me.Opt_gm0001.Location = New System.Drawing.Point(16, 39)
        Me.Opt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(145, 19)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "自立鋼管式防波堤"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.AutoSize = True
        Me.Opt_gm0000.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(130, 19)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "カーテン式防波堤"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(11, 22)
        Me.Gpb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Size = New System.Drawing.Size(486, 59)
        Me.Gpb_gm0000.TabIndex = 0
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称"
        '
        'Txt_gm0000
        '
        Me.Txt_gm0000.Location = New System.Drawing.Point(16, 22)
        Me.Txt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(446, 22)
        Me.Txt_gm0000.TabIndex = 1
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0024)
        Me.Tab_P001.Controls.Add(Me.Chk_gm0000)
        Me.Tab_P001.Controls.Add(Me.Bt_Help001)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0025)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0022)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0013)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0007)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0012)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0008)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0009)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0023)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その２"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Gpb_gm0024
        '
        Me.Gpb_gm0024.Controls.Add(Me.Pnl_gm0001)
        Me.Gpb_gm0024.Location = New System.Drawing.Point(349, 279)
        Me.Gpb_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0024.Name = "Gpb_gm0024"
        Me.Gpb_gm0024.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0024.Size = New System.Drawing.Size(275, 236)
        Me.Gpb_gm0024.TabIndex = 12
        Me.Gpb_gm0024.TabStop = False
        Me.Gpb_gm0024.Text = "矢板頭部の変位量δの算定方法"
        '
        'Pnl_gm0001
        '
        Me.Pnl_gm0001.Controls.Add(Me.Panel80)
        Me.Pnl_gm0001.Controls.Add(Me.Panel79)
        Me.Pnl_gm0001.Controls.Add(Me.Panel77)
        Me.Pnl_gm0001.Controls.Add(Me.Panel78)
        Me.Pnl_gm0001.Controls.Add(Me.Panel76)
        Me.Pnl_gm0001.Controls.Add(Me.Label271)
        Me.Pnl_gm0001.Location = New System.Drawing.Point(4, 21)
        Me.Pnl_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0001.Name = "Pnl_gm0001"
        Me.Pnl_gm0001.Size = New System.Drawing.Size(270, 155)
        Me.Pnl_gm0001.TabIndex = 10
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.Label288)
        Me.Panel80.Location = New System.Drawing.Point(5, 180)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(255, 19)
        Me.Panel80.TabIndex = 40
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(4, 1)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(232, 15)
        Me.Label288.TabIndex = 19
        Me.Label288.Text = "θ ：波圧合力作用位置でのたわみ角"
        '
        'Panel79
        '
        Me.Panel79.Controls.Add(Me.Label281)
        Me.Panel79.Location = New System.Drawing.Point(5, 154)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(259, 19)
        Me.Panel79.TabIndex = 39
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(7, 1)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(236, 15)
        Me.Label281.TabIndex = 19
        Me.Label281.Text = "y  ：波圧合力作用位置での水平変位"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.Panel94)
        Me.Panel77.Controls.Add(Me.Label272)
        Me.Panel77.Controls.Add(Me.Label274)
        Me.Panel77.Controls.Add(Me.Label277)
        Me.Panel77.Controls.Add(Me.Label278)
        Me.Panel77.Controls.Add(Me.Label279)
        Me.Panel77.Controls.Add(Me.Label280)
        Me.Panel77.Location = New System.Drawing.Point(5, 101)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(164, 49)
        Me.Panel77.TabIndex = 38
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Location = New System.Drawing.Point(47, 27)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(85, 1)
        Me.Panel94.TabIndex = 22
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(135, 21)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(17, 15)
        Me.Label272.TabIndex = 27
        Me.Label272.Text = "H"
        '
        'Label274
        '
        Me.Label274.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label274.Location = New System.Drawing.Point(107, 31)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(8, 10)
        Me.Label274.TabIndex = 22
        Me.Label274.Text = "2"
        '
        'Label277
        '
        Me.Label277.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label277.Location = New System.Drawing.Point(123, 2)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(9, 10)
        Me.Label277.TabIndex = 21
        Me.Label277.Text = "2"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(4, 20)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(40, 15)
        Me.Label278.TabIndex = 19
        Me.Label278.Text = "θ = "
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(51, 9)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(76, 15)
        Me.Label279.TabIndex = 23
        Me.Label279.Text = "( 1 + βh )"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(71, 34)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(42, 15)
        Me.Label280.TabIndex = 24
        Me.Label280.Text = "2EIβ"
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.Panel93)
        Me.Panel78.Controls.Add(Me.Label273)
        Me.Panel78.Controls.Add(Me.Label282)
        Me.Panel78.Controls.Add(Me.Label283)
        Me.Panel78.Controls.Add(Me.Label285)
        Me.Panel78.Controls.Add(Me.ShapeContainer5)
        Me.Panel78.Controls.Add(Me.Label287)
        Me.Panel78.Controls.Add(Me.Label286)
        Me.Panel78.Location = New System.Drawing.Point(5, 51)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(189, 49)
        Me.Panel78.TabIndex = 37
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Location = New System.Drawing.Point(43, 28)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(118, 1)
        Me.Panel93.TabIndex = 22
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(161, 21)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(17, 15)
        Me.Label273.TabIndex = 26
        Me.Label273.Text = "H"
        '
        'Label282
        '
        Me.Label282.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label282.Location = New System.Drawing.Point(117, 31)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(8, 10)
        Me.Label282.TabIndex = 22
        Me.Label282.Text = "3"
        '
        'Label283
        '
        Me.Label283.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label283.Location = New System.Drawing.Point(125, 2)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(9, 10)
        Me.Label283.TabIndex = 20
        Me.Label283.Text = "3"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(12, 20)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(32, 15)
        Me.Label285.TabIndex = 19
        Me.Label285.Text = "y = "
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Size = New System.Drawing.Size(189, 49)
        Me.ShapeContainer5.TabIndex = 25
        Me.ShapeContainer5.TabStop = False
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(81, 34)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(42, 15)
        Me.Label287.TabIndex = 24
        Me.Label287.Text = "6EIβ"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(51, 9)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(110, 15)
        Me.Label286.TabIndex = 23
        Me.Label286.Text = "2( 1 + βh)  + 1"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.Label275)
        Me.Panel76.Location = New System.Drawing.Point(5, 24)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(139, 26)
        Me.Panel76.TabIndex = 36
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(4, 5)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(83, 15)
        Me.Label275.TabIndex = 19
        Me.Label275.Text = "δ = y + lθ"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(5, 6)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(243, 15)
        Me.Label271.TabIndex = 35
        Me.Label271.Text = "漁港・漁場の施設の設計の手引(2003)"
        '
        'Chk_gm0000
        '
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Location = New System.Drawing.Point(72, 496)
        Me.Chk_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(163, 19)
        Me.Chk_gm0000.TabIndex = 21
        Me.Chk_gm0000.Text = "仮設構造物として検討"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        '
        'Bt_Help001
        '
        Me.Bt_Help001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help001.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help001.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help001.Name = "Bt_Help001"
        Me.Bt_Help001.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help001.TabIndex = 20
        Me.Bt_Help001.Text = "ヘルプ"
        Me.Bt_Help001.UseVisualStyleBackColor = True
        '
        'Gpb_gm0025
        '
        Me.Gpb_gm0025.Controls.Add(Me.Label187)
        Me.Gpb_gm0025.Controls.Add(Me.Txt_gm0018)
        Me.Gpb_gm0025.Controls.Add(Me.Label310)
        Me.Gpb_gm0025.Controls.Add(Me.Txt_gm0017)
        Me.Gpb_gm0025.Controls.Add(Me.Label306)
        Me.Gpb_gm0025.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0025.Controls.Add(Me.Label307)
        Me.Gpb_gm0025.Location = New System.Drawing.Point(71, 385)
        Me.Gpb_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0025.Name = "Gpb_gm0025"
        Me.Gpb_gm0025.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0025.Size = New System.Drawing.Size(253, 100)
        Me.Gpb_gm0025.TabIndex = 3
        Me.Gpb_gm0025.TabStop = False
        Me.Gpb_gm0025.Text = "鉄筋(N/mm  )"
        '
        'Label187
        '
        Me.Label187.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label187.Location = New System.Drawing.Point(84, -1)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(9, 10)
        Me.Label187.TabIndex = 24
        Me.Label187.Text = "2"
        '
        'Txt_gm0018
        '
        Me.Txt_gm0018.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0018.Location = New System.Drawing.Point(147, 66)
        Me.Txt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0018.Name = "Txt_gm0018"
        Me.Txt_gm0018.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0018.TabIndex = 2
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(7, 68)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(82, 15)
        Me.Label310.TabIndex = 23
        Me.Label310.Text = "許容応力度"
        '
        'Txt_gm0017
        '
        Me.Txt_gm0017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0017.Location = New System.Drawing.Point(147, 42)
        Me.Txt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0017.Name = "Txt_gm0017"
        Me.Txt_gm0017.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0017.TabIndex = 1
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(7, 44)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(67, 15)
        Me.Label306.TabIndex = 16
        Me.Label306.Text = "引張強度"
        '
        'Txt_gm0016
        '
        Me.Txt_gm0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0016.Location = New System.Drawing.Point(147, 18)
        Me.Txt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0016.TabIndex = 0
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(7, 21)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(97, 15)
        Me.Label307.TabIndex = 14
        Me.Label307.Text = "引張降伏強度"
        '
        'Gpb_gm0022
        '
        Me.Gpb_gm0022.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0022.Location = New System.Drawing.Point(347, 20)
        Me.Gpb_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0022.Name = "Gpb_gm0022"
        Me.Gpb_gm0022.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0022.Size = New System.Drawing.Size(275, 61)
        Me.Gpb_gm0022.TabIndex = 9
        Me.Gpb_gm0022.TabStop = False
        Me.Gpb_gm0022.Text = "沈下量(m)"
        '
        'Txt_gm0015
        '
        Me.Txt_gm0015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0015.Location = New System.Drawing.Point(165, 22)
        Me.Txt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0015.TabIndex = 0
        '
        'Gpb_gm0013
        '
        Me.Gpb_gm0013.Controls.Add(Me.Opt_gm0022)
        Me.Gpb_gm0013.Controls.Add(Me.Opt_gm0021)
        Me.Gpb_gm0013.Location = New System.Drawing.Point(349, 176)
        Me.Gpb_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Name = "Gpb_gm0013"
        Me.Gpb_gm0013.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Size = New System.Drawing.Size(273, 96)
        Me.Gpb_gm0013.TabIndex = 7
        Me.Gpb_gm0013.TabStop = False
        Me.Gpb_gm0013.Text = "チャンの方法での頭部変位の計算方法"
        '
        'Opt_gm0022
        '
        Me.Opt_gm0022.Location = New System.Drawing.Point(16, 52)
        Me.Opt_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0022.Name = "Opt_gm0022"
        Me.Opt_gm0022.Size = New System.Drawing.Size(224, 36)
        Me.Opt_gm0022.TabIndex = 1
        Me.Opt_gm0022.TabStop = True
        Me.Opt_gm0022.Text = "漁港・漁場の施設の設計の手引" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（2003年）"
        Me.Opt_gm0022.UseVisualStyleBackColor = True
        '
        'Opt_gm0021
        '
        Me.Opt_gm0021.Location = New System.Drawing.Point(16, 18)
        Me.Opt_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0021.Name = "Opt_gm0021"
        Me.Opt_gm0021.Size = New System.Drawing.Size(214, 39)
        Me.Opt_gm0021.TabIndex = 0
        Me.Opt_gm0021.TabStop = True
        Me.Opt_gm0021.Text = "漁港の技術指針" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（1999年）"
        Me.Opt_gm0021.UseVisualStyleBackColor = True
        '
        'Gpb_gm0007
        '
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0014)
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0013)
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0011)
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0010)
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0012)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(72, 20)
        Me.Gpb_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Size = New System.Drawing.Size(252, 150)
        Me.Gpb_gm0007.TabIndex = 0
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "計算方法"
        '
        'Opt_gm0014
        '
        Me.Opt_gm0014.AutoSize = True
        Me.Opt_gm0014.Location = New System.Drawing.Point(20, 115)
        Me.Opt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0014.Name = "Opt_gm0014"
        Me.Opt_gm0014.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0014.TabIndex = 4
        Me.Opt_gm0014.TabStop = True
        Me.Opt_gm0014.Text = "Ｓ型地盤"
        Me.Opt_gm0014.UseVisualStyleBackColor = True
        '
        'Opt_gm0013
        '
        Me.Opt_gm0013.AutoSize = True
        Me.Opt_gm0013.Location = New System.Drawing.Point(20, 91)
        Me.Opt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0013.Name = "Opt_gm0013"
        Me.Opt_gm0013.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0013.TabIndex = 3
        Me.Opt_gm0013.TabStop = True
        Me.Opt_gm0013.Text = "Ｃ型地盤"
        Me.Opt_gm0013.UseVisualStyleBackColor = True
        '
        'Opt_gm0011
        '
        Me.Opt_gm0011.AutoSize = True
        Me.Opt_gm0011.Location = New System.Drawing.Point(20, 43)
        Me.Opt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0011.Name = "Opt_gm0011"
        Me.Opt_gm0011.Size = New System.Drawing.Size(100, 19)
        Me.Opt_gm0011.TabIndex = 1
        Me.Opt_gm0011.TabStop = True
        Me.Opt_gm0011.Text = "フレーム計算"
        Me.Opt_gm0011.UseVisualStyleBackColor = True
        '
        'Opt_gm0010
        '
        Me.Opt_gm0010.AutoSize = True
        Me.Opt_gm0010.Location = New System.Drawing.Point(20, 19)
        Me.Opt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0010.Name = "Opt_gm0010"
        Me.Opt_gm0010.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0010.TabIndex = 0
        Me.Opt_gm0010.TabStop = True
        Me.Opt_gm0010.Text = "変位法"
        Me.Opt_gm0010.UseVisualStyleBackColor = True
        '
        'Opt_gm0012
        '
        Me.Opt_gm0012.AutoSize = True
        Me.Opt_gm0012.Location = New System.Drawing.Point(20, 67)
        Me.Opt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0012.Name = "Opt_gm0012"
        Me.Opt_gm0012.Size = New System.Drawing.Size(100, 19)
        Me.Opt_gm0012.TabIndex = 2
        Me.Opt_gm0012.TabStop = True
        Me.Opt_gm0012.Text = "チャンの方法"
        Me.Opt_gm0012.UseVisualStyleBackColor = True
        '
        'Gpb_gm0012
        '
        Me.Gpb_gm0012.Controls.Add(Me.Opt_gm0018)
        Me.Gpb_gm0012.Controls.Add(Me.Opt_gm0017)
        Me.Gpb_gm0012.Location = New System.Drawing.Point(349, 99)
        Me.Gpb_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Size = New System.Drawing.Size(273, 71)
        Me.Gpb_gm0012.TabIndex = 6
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "杭における波圧の作用"
        '
        'Opt_gm0018
        '
        Me.Opt_gm0018.AutoSize = True
        Me.Opt_gm0018.Location = New System.Drawing.Point(16, 40)
        Me.Opt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0018.Name = "Opt_gm0018"
        Me.Opt_gm0018.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm0018.TabIndex = 1
        Me.Opt_gm0018.TabStop = True
        Me.Opt_gm0018.Text = "作用する"
        Me.Opt_gm0018.UseVisualStyleBackColor = True
        '
        'Opt_gm0017
        '
        Me.Opt_gm0017.AutoSize = True
        Me.Opt_gm0017.Location = New System.Drawing.Point(16, 16)
        Me.Opt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0017.Name = "Opt_gm0017"
        Me.Opt_gm0017.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0017.TabIndex = 0
        Me.Opt_gm0017.TabStop = True
        Me.Opt_gm0017.Text = "作用しない"
        Me.Opt_gm0017.UseVisualStyleBackColor = True
        '
        'Gpb_gm0008
        '
        Me.Gpb_gm0008.Controls.Add(Me.Txt_gm0012)
        Me.Gpb_gm0008.Controls.Add(Me.Lbl_gm0091)
        Me.Gpb_gm0008.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0008.Controls.Add(Me.Lbl_gm0090)
        Me.Gpb_gm0008.Location = New System.Drawing.Point(72, 191)
        Me.Gpb_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Size = New System.Drawing.Size(252, 80)
        Me.Gpb_gm0008.TabIndex = 1
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "上部工の許容変位量(cm)"
        '
        'Txt_gm0012
        '
        Me.Txt_gm0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0012.Location = New System.Drawing.Point(146, 46)
        Me.Txt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0012.TabIndex = 1
        '
        'Lbl_gm0091
        '
        Me.Lbl_gm0091.AutoSize = True
        Me.Lbl_gm0091.Location = New System.Drawing.Point(19, 49)
        Me.Lbl_gm0091.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0091.Name = "Lbl_gm0091"
        Me.Lbl_gm0091.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_gm0091.TabIndex = 16
        Me.Lbl_gm0091.Text = "レベル1地震動"
        '
        'Txt_gm0011
        '
        Me.Txt_gm0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0011.Location = New System.Drawing.Point(146, 22)
        Me.Txt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0011.TabIndex = 0
        '
        'Lbl_gm0090
        '
        Me.Lbl_gm0090.AutoSize = True
        Me.Lbl_gm0090.Location = New System.Drawing.Point(15, 25)
        Me.Lbl_gm0090.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0090.Name = "Lbl_gm0090"
        Me.Lbl_gm0090.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0090.TabIndex = 14
        Me.Lbl_gm0090.Text = "波圧作用時"
        '
        'Gpb_gm0009
        '
        Me.Gpb_gm0009.Controls.Add(Me.Label39)
        Me.Gpb_gm0009.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0009.Controls.Add(Me.Lbl_gm0060)
        Me.Gpb_gm0009.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0009.Controls.Add(Me.Label16)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(71, 292)
        Me.Gpb_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Size = New System.Drawing.Size(253, 80)
        Me.Gpb_gm0009.TabIndex = 2
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "ｺﾝｸﾘｰﾄ基準強度(N/mm  )"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(164, -1)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(9, 10)
        Me.Label39.TabIndex = 27
        Me.Label39.Text = "2"
        '
        'Txt_gm0014
        '
        Me.Txt_gm0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0014.Location = New System.Drawing.Point(147, 46)
        Me.Txt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0014.TabIndex = 1
        '
        'Lbl_gm0060
        '
        Me.Lbl_gm0060.AutoSize = True
        Me.Lbl_gm0060.Location = New System.Drawing.Point(15, 48)
        Me.Lbl_gm0060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0060.Name = "Lbl_gm0060"
        Me.Lbl_gm0060.Size = New System.Drawing.Size(57, 15)
        Me.Lbl_gm0060.TabIndex = 16
        Me.Lbl_gm0060.Text = "ｶｰﾃﾝ版"
        '
        'Txt_gm0013
        '
        Me.Txt_gm0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0013.Location = New System.Drawing.Point(147, 22)
        Me.Txt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0013.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 25)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 15)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "上部工"
        '
        'Gpb_gm0023
        '
        Me.Gpb_gm0023.Controls.Add(Me.Pnl_gm0000)
        Me.Gpb_gm0023.Location = New System.Drawing.Point(349, 279)
        Me.Gpb_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0023.Name = "Gpb_gm0023"
        Me.Gpb_gm0023.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0023.Size = New System.Drawing.Size(275, 236)
        Me.Gpb_gm0023.TabIndex = 11
        Me.Gpb_gm0023.TabStop = False
        Me.Gpb_gm0023.Text = "矢板頭部の変位量δの算定方法"
        '
        'Pnl_gm0000
        '
        Me.Pnl_gm0000.Controls.Add(Me.Panel124)
        Me.Pnl_gm0000.Controls.Add(Me.Panel125)
        Me.Pnl_gm0000.Controls.Add(Me.Panel132)
        Me.Pnl_gm0000.Controls.Add(Me.Panel133)
        Me.Pnl_gm0000.Controls.Add(Me.Label322)
        Me.Pnl_gm0000.Location = New System.Drawing.Point(2, 18)
        Me.Pnl_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0000.Name = "Pnl_gm0000"
        Me.Pnl_gm0000.Size = New System.Drawing.Size(271, 211)
        Me.Pnl_gm0000.TabIndex = 22
        '
        'Panel124
        '
        Me.Panel124.Controls.Add(Me.Label42)
        Me.Panel124.Controls.Add(Me.Label234)
        Me.Panel124.Controls.Add(Me.Label235)
        Me.Panel124.Controls.Add(Me.Label239)
        Me.Panel124.Controls.Add(Me.Label241)
        Me.Panel124.Controls.Add(Me.Label243)
        Me.Panel124.Controls.Add(Me.Label244)
        Me.Panel124.Controls.Add(Me.Label302)
        Me.Panel124.Location = New System.Drawing.Point(15, 155)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(89, 50)
        Me.Panel124.TabIndex = 44
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 5.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(38, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 10)
        Me.Label42.TabIndex = 203
        Me.Label42.Text = "　　　　　　　　　　　　　　　　　　　　　　　　"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label234
        '
        Me.Label234.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label234.Location = New System.Drawing.Point(16, 23)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(6, 8)
        Me.Label234.TabIndex = 26
        Me.Label234.Text = "3"
        '
        'Label235
        '
        Me.Label235.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label235.Location = New System.Drawing.Point(71, 3)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(10, 10)
        Me.Label235.TabIndex = 22
        Me.Label235.Text = "3"
        '
        'Label239
        '
        Me.Label239.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label239.Location = New System.Drawing.Point(73, 15)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(6, 8)
        Me.Label239.TabIndex = 20
        Me.Label239.Text = "h"
        '
        'Label241
        '
        Me.Label241.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label241.Location = New System.Drawing.Point(53, 15)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(7, 8)
        Me.Label241.TabIndex = 21
        Me.Label241.Text = "0"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(3, 16)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(40, 15)
        Me.Label243.TabIndex = 19
        Me.Label243.Text = "δ = "
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(40, 9)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(37, 15)
        Me.Label244.TabIndex = 23
        Me.Label244.Text = "Q  R"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(50, 32)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(19, 15)
        Me.Label302.TabIndex = 24
        Me.Label302.Text = "EI"
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.Label304)
        Me.Panel125.Controls.Add(Me.Label305)
        Me.Panel125.Controls.Add(Me.Label308)
        Me.Panel125.Controls.Add(Me.Label314)
        Me.Panel125.Controls.Add(Me.Label321)
        Me.Panel125.Controls.Add(Me.Label356)
        Me.Panel125.Controls.Add(Me.Label357)
        Me.Panel125.Controls.Add(Me.Label358)
        Me.Panel125.Controls.Add(Me.Label359)
        Me.Panel125.Location = New System.Drawing.Point(15, 104)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(166, 50)
        Me.Panel125.TabIndex = 43
        '
        'Label304
        '
        Me.Label304.Font = New System.Drawing.Font("MS UI Gothic", 5.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label304.Location = New System.Drawing.Point(37, 23)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(125, 10)
        Me.Label304.TabIndex = 202
        Me.Label304.Text = "　　　　　　　　　　　　　　　　　　　　　　　　"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label305
        '
        Me.Label305.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label305.Location = New System.Drawing.Point(155, 13)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(7, 8)
        Me.Label305.TabIndex = 27
        Me.Label305.Text = "h"
        '
        'Label308
        '
        Me.Label308.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label308.Location = New System.Drawing.Point(15, 22)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(6, 8)
        Me.Label308.TabIndex = 26
        Me.Label308.Text = "2"
        '
        'Label314
        '
        Me.Label314.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label314.Location = New System.Drawing.Point(105, 32)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(6, 8)
        Me.Label314.TabIndex = 22
        Me.Label314.Text = "3"
        '
        'Label321
        '
        Me.Label321.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label321.Location = New System.Drawing.Point(137, 12)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(7, 8)
        Me.Label321.TabIndex = 20
        Me.Label321.Text = "0"
        '
        'Label356
        '
        Me.Label356.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label356.Location = New System.Drawing.Point(111, 13)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(7, 8)
        Me.Label356.TabIndex = 21
        Me.Label356.Text = "0"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(3, 16)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(40, 15)
        Me.Label357.TabIndex = 19
        Me.Label357.Text = "δ = "
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(41, 7)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(118, 15)
        Me.Label358.TabIndex = 23
        Me.Label358.Text = "( 1 + 2βh  )H  R"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(71, 34)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(42, 15)
        Me.Label359.TabIndex = 24
        Me.Label359.Text = "2EIβ"
        '
        'Panel132
        '
        Me.Panel132.Controls.Add(Me.Label360)
        Me.Panel132.Controls.Add(Me.Label361)
        Me.Panel132.Controls.Add(Me.Label362)
        Me.Panel132.Controls.Add(Me.Label363)
        Me.Panel132.Controls.Add(Me.Label364)
        Me.Panel132.Controls.Add(Me.Label365)
        Me.Panel132.Controls.Add(Me.Label366)
        Me.Panel132.Controls.Add(Me.Label367)
        Me.Panel132.Location = New System.Drawing.Point(15, 53)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(166, 50)
        Me.Panel132.TabIndex = 42
        '
        'Label360
        '
        Me.Label360.Font = New System.Drawing.Font("MS UI Gothic", 5.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label360.Location = New System.Drawing.Point(43, 21)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(89, 10)
        Me.Label360.TabIndex = 201
        Me.Label360.Text = "　　　　　　　　　　　　　　　　　　　"
        Me.Label360.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label361
        '
        Me.Label361.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label361.Location = New System.Drawing.Point(16, 22)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(6, 8)
        Me.Label361.TabIndex = 26
        Me.Label361.Text = "1"
        '
        'Label362
        '
        Me.Label362.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label362.Location = New System.Drawing.Point(99, 30)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(6, 8)
        Me.Label362.TabIndex = 22
        Me.Label362.Text = "3"
        '
        'Label363
        '
        Me.Label363.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label363.Location = New System.Drawing.Point(130, 14)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(7, 8)
        Me.Label363.TabIndex = 20
        Me.Label363.Text = "0"
        '
        'Label364
        '
        Me.Label364.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label364.Location = New System.Drawing.Point(106, 13)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(7, 8)
        Me.Label364.TabIndex = 21
        Me.Label364.Text = "0"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(3, 16)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(40, 15)
        Me.Label365.TabIndex = 19
        Me.Label365.Text = "δ = "
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label366.Location = New System.Drawing.Point(43, 7)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(91, 15)
        Me.Label366.TabIndex = 23
        Me.Label366.Text = "( 1 + βh  )H"
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(61, 31)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(42, 15)
        Me.Label367.TabIndex = 24
        Me.Label367.Text = "2EIβ"
        '
        'Panel133
        '
        Me.Panel133.Controls.Add(Me.Label368)
        Me.Panel133.Controls.Add(Me.Label369)
        Me.Panel133.Controls.Add(Me.Label370)
        Me.Panel133.Controls.Add(Me.Label371)
        Me.Panel133.Location = New System.Drawing.Point(15, 26)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(139, 26)
        Me.Panel133.TabIndex = 41
        '
        'Label368
        '
        Me.Label368.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label368.Location = New System.Drawing.Point(116, 10)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(6, 8)
        Me.Label368.TabIndex = 22
        Me.Label368.Text = "3"
        '
        'Label369
        '
        Me.Label369.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label369.Location = New System.Drawing.Point(50, 10)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(6, 8)
        Me.Label369.TabIndex = 20
        Me.Label369.Text = "1"
        '
        'Label370
        '
        Me.Label370.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label370.Location = New System.Drawing.Point(82, 10)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(6, 8)
        Me.Label370.TabIndex = 21
        Me.Label370.Text = "2"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(3, 4)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(121, 15)
        Me.Label371.TabIndex = 19
        Me.Label371.Text = "δ = δ + δ + δ"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(5, 6)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(151, 15)
        Me.Label322.TabIndex = 35
        Me.Label322.Text = "漁港の技術指針(1999)"
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.aaa)
        Me.Tab_P002.Controls.Add(Me.Bt_Help002)
        Me.Tab_P002.Controls.Add(Me.Btn_gm0001)
        Me.Tab_P002.Controls.Add(Me.Btn_gm0000)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0028)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0029)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0027)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "部分係数"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'aaa
        '
        Me.aaa.AutoSize = True
        Me.aaa.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.aaa.ForeColor = System.Drawing.Color.Red
        Me.aaa.Location = New System.Drawing.Point(60, 435)
        Me.aaa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.aaa.Name = "aaa"
        Me.aaa.Size = New System.Drawing.Size(463, 30)
        Me.aaa.TabIndex = 22
        Me.aaa.Text = "波圧作用時の調整係数の初期値はH11港湾基準の常時相当にしています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "詳しくは「ヘルプ」をご参照ください。"
        '
        'Bt_Help002
        '
        Me.Bt_Help002.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Bt_Help002.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help002.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help002.Name = "Bt_Help002"
        Me.Bt_Help002.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help002.TabIndex = 21
        Me.Bt_Help002.Text = "ヘルプ"
        Me.Bt_Help002.UseVisualStyleBackColor = True
        '
        'Btn_gm0001
        '
        Me.Btn_gm0001.Location = New System.Drawing.Point(784, 473)
        Me.Btn_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0001.Name = "Btn_gm0001"
        Me.Btn_gm0001.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0001.TabIndex = 9
        Me.Btn_gm0001.Text = "エクスポート"
        Me.Btn_gm0001.UseVisualStyleBackColor = True
        '
        'Btn_gm0000
        '
        Me.Btn_gm0000.Location = New System.Drawing.Point(654, 473)
        Me.Btn_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0000.Name = "Btn_gm0000"
        Me.Btn_gm0000.Size = New System.Drawing.Size(123, 31)
        Me.Btn_gm0000.TabIndex = 8
        Me.Btn_gm0000.Text = "インポート"
        Me.Btn_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0028
        '
        Me.Gpb_gm0028.Controls.Add(Me.Label21)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0056)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0054)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0052)
        Me.Gpb_gm0028.Controls.Add(Me.Label341)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0055)
        Me.Gpb_gm0028.Controls.Add(Me.Label342)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0053)
        Me.Gpb_gm0028.Controls.Add(Me.Label343)
        Me.Gpb_gm0028.Controls.Add(Me.Txt_gm0051)
        Me.Gpb_gm0028.Controls.Add(Me.Label344)
        Me.Gpb_gm0028.Location = New System.Drawing.Point(455, 49)
        Me.Gpb_gm0028.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0028.Name = "Gpb_gm0028"
        Me.Gpb_gm0028.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0028.Size = New System.Drawing.Size(397, 146)
        Me.Gpb_gm0028.TabIndex = 5
        Me.Gpb_gm0028.TabStop = False
        Me.Gpb_gm0028.Text = "負の周面摩擦"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(168, 40)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(82, 15)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "降伏応力度"
        '
        'Txt_gm0056
        '
        Me.Txt_gm0056.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0056.Location = New System.Drawing.Point(171, 107)
        Me.Txt_gm0056.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0056.Name = "Txt_gm0056"
        Me.Txt_gm0056.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0056.TabIndex = 7
        '
        'Txt_gm0054
        '
        Me.Txt_gm0054.Enabled = False
        Me.Txt_gm0054.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0054.Location = New System.Drawing.Point(171, 83)
        Me.Txt_gm0054.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0054.Name = "Txt_gm0054"
        Me.Txt_gm0054.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0054.TabIndex = 6
        '
        'Txt_gm0052
        '
        Me.Txt_gm0052.Enabled = False
        Me.Txt_gm0052.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0052.Location = New System.Drawing.Point(171, 59)
        Me.Txt_gm0052.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0052.Name = "Txt_gm0052"
        Me.Txt_gm0052.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0052.TabIndex = 5
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(81, 40)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(82, 15)
        Me.Label341.TabIndex = 4
        Me.Label341.Text = "極限支持力"
        '
        'Txt_gm0055
        '
        Me.Txt_gm0055.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0055.Location = New System.Drawing.Point(85, 107)
        Me.Txt_gm0055.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0055.Name = "Txt_gm0055"
        Me.Txt_gm0055.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0055.TabIndex = 2
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(9, 112)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(67, 15)
        Me.Label342.TabIndex = 3
        Me.Label342.Text = "調整係数"
        '
        'Txt_gm0053
        '
        Me.Txt_gm0053.Enabled = False
        Me.Txt_gm0053.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0053.Location = New System.Drawing.Point(85, 83)
        Me.Txt_gm0053.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0053.Name = "Txt_gm0053"
        Me.Txt_gm0053.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0053.TabIndex = 1
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(25, 87)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(52, 15)
        Me.Label343.TabIndex = 2
        Me.Label343.Text = "抵抗項"
        '
        'Txt_gm0051
        '
        Me.Txt_gm0051.Enabled = False
        Me.Txt_gm0051.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0051.Location = New System.Drawing.Point(85, 59)
        Me.Txt_gm0051.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0051.Name = "Txt_gm0051"
        Me.Txt_gm0051.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0051.TabIndex = 0
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(25, 62)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(52, 15)
        Me.Label344.TabIndex = 0
        Me.Label344.Text = "荷重項"
        '
        'Gpb_gm0029
        '
        Me.Gpb_gm0029.Controls.Add(Me.GroupBox4)
        Me.Gpb_gm0029.Controls.Add(Me.Gpb_gm0030)
        Me.Gpb_gm0029.Location = New System.Drawing.Point(45, 211)
        Me.Gpb_gm0029.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0029.Name = "Gpb_gm0029"
        Me.Gpb_gm0029.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0029.Size = New System.Drawing.Size(807, 198)
        Me.Gpb_gm0029.TabIndex = 4
        Me.Gpb_gm0029.TabStop = False
        Me.Gpb_gm0029.Text = "支持力"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label355)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0049)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0048)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0047)
        Me.GroupBox4.Controls.Add(Me.Label335)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0037)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0035)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0033)
        Me.GroupBox4.Controls.Add(Me.Label336)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0036)
        Me.GroupBox4.Controls.Add(Me.Label337)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0034)
        Me.GroupBox4.Controls.Add(Me.Label338)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0032)
        Me.GroupBox4.Controls.Add(Me.Label339)
        Me.GroupBox4.Location = New System.Drawing.Point(416, 26)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(368, 151)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "引抜"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(251, 39)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(97, 15)
        Me.Label355.TabIndex = 12
        Me.Label355.Text = "揚圧力作用時"
        '
        'Txt_gm0049
        '
        Me.Txt_gm0049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0049.Location = New System.Drawing.Point(259, 107)
        Me.Txt_gm0049.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0049.Name = "Txt_gm0049"
        Me.Txt_gm0049.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0049.TabIndex = 8
        '
        'Txt_gm0048
        '
        Me.Txt_gm0048.Enabled = False
        Me.Txt_gm0048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0048.Location = New System.Drawing.Point(259, 83)
        Me.Txt_gm0048.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0048.Name = "Txt_gm0048"
        Me.Txt_gm0048.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0048.TabIndex = 7
        '
        'Txt_gm0047
        '
        Me.Txt_gm0047.Enabled = False
        Me.Txt_gm0047.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0047.Location = New System.Drawing.Point(259, 59)
        Me.Txt_gm0047.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0047.Name = "Txt_gm0047"
        Me.Txt_gm0047.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0047.TabIndex = 6
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(177, 39)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(68, 15)
        Me.Label335.TabIndex = 8
        Me.Label335.Text = "L1地震動"
        '
        'Txt_gm0037
        '
        Me.Txt_gm0037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0037.Location = New System.Drawing.Point(173, 107)
        Me.Txt_gm0037.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0037.Name = "Txt_gm0037"
        Me.Txt_gm0037.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0037.TabIndex = 5
        '
        'Txt_gm0035
        '
        Me.Txt_gm0035.Enabled = False
        Me.Txt_gm0035.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0035.Location = New System.Drawing.Point(173, 83)
        Me.Txt_gm0035.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0035.Name = "Txt_gm0035"
        Me.Txt_gm0035.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0035.TabIndex = 4
        '
        'Txt_gm0033
        '
        Me.Txt_gm0033.Enabled = False
        Me.Txt_gm0033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0033.Location = New System.Drawing.Point(173, 59)
        Me.Txt_gm0033.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0033.Name = "Txt_gm0033"
        Me.Txt_gm0033.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0033.TabIndex = 3
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(83, 38)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(87, 15)
        Me.Label336.TabIndex = 4
        Me.Label336.Text = " 波圧作用時"
        '
        'Txt_gm0036
        '
        Me.Txt_gm0036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0036.Location = New System.Drawing.Point(88, 107)
        Me.Txt_gm0036.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0036.Name = "Txt_gm0036"
        Me.Txt_gm0036.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0036.TabIndex = 2
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(9, 111)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(67, 15)
        Me.Label337.TabIndex = 3
        Me.Label337.Text = "調整係数"
        '
        'Txt_gm0034
        '
        Me.Txt_gm0034.Enabled = False
        Me.Txt_gm0034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0034.Location = New System.Drawing.Point(88, 83)
        Me.Txt_gm0034.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0034.Name = "Txt_gm0034"
        Me.Txt_gm0034.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0034.TabIndex = 1
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(25, 87)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(52, 15)
        Me.Label338.TabIndex = 2
        Me.Label338.Text = "抵抗項"
        '
        'Txt_gm0032
        '
        Me.Txt_gm0032.Enabled = False
        Me.Txt_gm0032.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0032.Location = New System.Drawing.Point(88, 59)
        Me.Txt_gm0032.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0032.Name = "Txt_gm0032"
        Me.Txt_gm0032.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0032.TabIndex = 0
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(25, 64)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(52, 15)
        Me.Label339.TabIndex = 0
        Me.Label339.Text = "荷重項"
        '
        'Gpb_gm0030
        '
        Me.Gpb_gm0030.Controls.Add(Me.Label354)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0046)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0045)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0044)
        Me.Gpb_gm0030.Controls.Add(Me.Label328)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0031)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0029)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0027)
        Me.Gpb_gm0030.Controls.Add(Me.Label329)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0030)
        Me.Gpb_gm0030.Controls.Add(Me.Label330)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0028)
        Me.Gpb_gm0030.Controls.Add(Me.Label333)
        Me.Gpb_gm0030.Controls.Add(Me.Txt_gm0026)
        Me.Gpb_gm0030.Controls.Add(Me.Label334)
        Me.Gpb_gm0030.Location = New System.Drawing.Point(20, 26)
        Me.Gpb_gm0030.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0030.Name = "Gpb_gm0030"
        Me.Gpb_gm0030.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0030.Size = New System.Drawing.Size(371, 151)
        Me.Gpb_gm0030.TabIndex = 1
        Me.Gpb_gm0030.TabStop = False
        Me.Gpb_gm0030.Text = "押込"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(251, 39)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(97, 15)
        Me.Label354.TabIndex = 12
        Me.Label354.Text = "揚圧力作用時"
        '
        'Txt_gm0046
        '
        Me.Txt_gm0046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0046.Location = New System.Drawing.Point(259, 107)
        Me.Txt_gm0046.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0046.Name = "Txt_gm0046"
        Me.Txt_gm0046.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0046.TabIndex = 8
        '
        'Txt_gm0045
        '
        Me.Txt_gm0045.Enabled = False
        Me.Txt_gm0045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0045.Location = New System.Drawing.Point(259, 83)
        Me.Txt_gm0045.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0045.Name = "Txt_gm0045"
        Me.Txt_gm0045.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0045.TabIndex = 7
        '
        'Txt_gm0044
        '
        Me.Txt_gm0044.Enabled = False
        Me.Txt_gm0044.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0044.Location = New System.Drawing.Point(259, 59)
        Me.Txt_gm0044.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0044.Name = "Txt_gm0044"
        Me.Txt_gm0044.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0044.TabIndex = 6
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(177, 39)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(68, 15)
        Me.Label328.TabIndex = 8
        Me.Label328.Text = "L1地震動"
        '
        'Txt_gm0031
        '
        Me.Txt_gm0031.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0031.Location = New System.Drawing.Point(173, 107)
        Me.Txt_gm0031.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0031.Name = "Txt_gm0031"
        Me.Txt_gm0031.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0031.TabIndex = 5
        '
        'Txt_gm0029
        '
        Me.Txt_gm0029.Enabled = False
        Me.Txt_gm0029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0029.Location = New System.Drawing.Point(173, 83)
        Me.Txt_gm0029.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0029.Name = "Txt_gm0029"
        Me.Txt_gm0029.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0029.TabIndex = 4
        '
        'Txt_gm0027
        '
        Me.Txt_gm0027.Enabled = False
        Me.Txt_gm0027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0027.Location = New System.Drawing.Point(173, 59)
        Me.Txt_gm0027.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0027.Name = "Txt_gm0027"
        Me.Txt_gm0027.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0027.TabIndex = 3
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(85, 39)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(82, 15)
        Me.Label329.TabIndex = 4
        Me.Label329.Text = "波圧作用時"
        '
        'Txt_gm0030
        '
        Me.Txt_gm0030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0030.Location = New System.Drawing.Point(88, 107)
        Me.Txt_gm0030.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0030.Name = "Txt_gm0030"
        Me.Txt_gm0030.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0030.TabIndex = 2
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(9, 111)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(67, 15)
        Me.Label330.TabIndex = 3
        Me.Label330.Text = "調整係数"
        '
        'Txt_gm0028
        '
        Me.Txt_gm0028.Enabled = False
        Me.Txt_gm0028.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0028.Location = New System.Drawing.Point(88, 83)
        Me.Txt_gm0028.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0028.Name = "Txt_gm0028"
        Me.Txt_gm0028.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0028.TabIndex = 1
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(25, 87)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(52, 15)
        Me.Label333.TabIndex = 2
        Me.Label333.Text = "抵抗項"
        '
        'Txt_gm0026
        '
        Me.Txt_gm0026.Enabled = False
        Me.Txt_gm0026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0026.Location = New System.Drawing.Point(88, 59)
        Me.Txt_gm0026.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0026.Name = "Txt_gm0026"
        Me.Txt_gm0026.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0026.TabIndex = 0
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(25, 62)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(52, 15)
        Me.Label334.TabIndex = 0
        Me.Label334.Text = "荷重項"
        '
        'Gpb_gm0027
        '
        Me.Gpb_gm0027.Controls.Add(Me.Label340)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0043)
        Me.Gpb_gm0027.Controls.Add(Me.Label332)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0025)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0042)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0023)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0021)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0041)
        Me.Gpb_gm0027.Controls.Add(Me.Label331)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0024)
        Me.Gpb_gm0027.Controls.Add(Me.Label327)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0022)
        Me.Gpb_gm0027.Controls.Add(Me.Label326)
        Me.Gpb_gm0027.Controls.Add(Me.Txt_gm0020)
        Me.Gpb_gm0027.Controls.Add(Me.Label325)
        Me.Gpb_gm0027.Location = New System.Drawing.Point(45, 48)
        Me.Gpb_gm0027.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0027.Name = "Gpb_gm0027"
        Me.Gpb_gm0027.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0027.Size = New System.Drawing.Size(391, 150)
        Me.Gpb_gm0027.TabIndex = 3
        Me.Gpb_gm0027.TabStop = False
        Me.Gpb_gm0027.Text = "応力"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(251, 39)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(97, 15)
        Me.Label340.TabIndex = 4
        Me.Label340.Text = "揚圧力作用時"
        '
        'Txt_gm0043
        '
        Me.Txt_gm0043.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0043.Location = New System.Drawing.Point(259, 107)
        Me.Txt_gm0043.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0043.Name = "Txt_gm0043"
        Me.Txt_gm0043.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0043.TabIndex = 8
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(177, 39)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(68, 15)
        Me.Label332.TabIndex = 8
        Me.Label332.Text = "L1地震動"
        '
        'Txt_gm0025
        '
        Me.Txt_gm0025.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0025.Location = New System.Drawing.Point(173, 107)
        Me.Txt_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0025.Name = "Txt_gm0025"
        Me.Txt_gm0025.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0025.TabIndex = 5
        '
        'Txt_gm0042
        '
        Me.Txt_gm0042.Enabled = False
        Me.Txt_gm0042.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0042.Location = New System.Drawing.Point(259, 83)
        Me.Txt_gm0042.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0042.Name = "Txt_gm0042"
        Me.Txt_gm0042.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0042.TabIndex = 7
        '
        'Txt_gm0023
        '
        Me.Txt_gm0023.Enabled = False
        Me.Txt_gm0023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0023.Location = New System.Drawing.Point(173, 83)
        Me.Txt_gm0023.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0023.Name = "Txt_gm0023"
        Me.Txt_gm0023.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0023.TabIndex = 4
        '
        'Txt_gm0021
        '
        Me.Txt_gm0021.Enabled = False
        Me.Txt_gm0021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0021.Location = New System.Drawing.Point(173, 59)
        Me.Txt_gm0021.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0021.Name = "Txt_gm0021"
        Me.Txt_gm0021.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0021.TabIndex = 3
        '
        'Txt_gm0041
        '
        Me.Txt_gm0041.Enabled = False
        Me.Txt_gm0041.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0041.Location = New System.Drawing.Point(259, 59)
        Me.Txt_gm0041.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0041.Name = "Txt_gm0041"
        Me.Txt_gm0041.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0041.TabIndex = 6
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(85, 39)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(82, 15)
        Me.Label331.TabIndex = 4
        Me.Label331.Text = "波圧作用時"
        '
        'Txt_gm0024
        '
        Me.Txt_gm0024.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0024.Location = New System.Drawing.Point(88, 107)
        Me.Txt_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0024.Name = "Txt_gm0024"
        Me.Txt_gm0024.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0024.TabIndex = 2
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(9, 110)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(67, 15)
        Me.Label327.TabIndex = 3
        Me.Label327.Text = "調整係数"
        '
        'Txt_gm0022
        '
        Me.Txt_gm0022.Enabled = False
        Me.Txt_gm0022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0022.Location = New System.Drawing.Point(88, 83)
        Me.Txt_gm0022.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0022.Name = "Txt_gm0022"
        Me.Txt_gm0022.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0022.TabIndex = 1
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(25, 86)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(52, 15)
        Me.Label326.TabIndex = 2
        Me.Label326.Text = "抵抗項"
        '
        'Txt_gm0020
        '
        Me.Txt_gm0020.Enabled = False
        Me.Txt_gm0020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_gm0020.Location = New System.Drawing.Point(88, 59)
        Me.Txt_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0020.Name = "Txt_gm0020"
        Me.Txt_gm0020.Size = New System.Drawing.Size(79, 22)
        Me.Txt_gm0020.TabIndex = 0
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(25, 62)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(52, 15)
        Me.Label325.TabIndex = 0
        Me.Label325.Text = "荷重項"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.BackColor = System.Drawing.SystemColors.Info
        Me.Label303.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label303.Location = New System.Drawing.Point(5, 5)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(102, 15)
        Me.Label303.TabIndex = 22
        Me.Label303.Text = "鋼矢板計算ver"
        '
        'Pnl_Yitver
        '
        Me.Pnl_Yitver.BackColor = System.Drawing.SystemColors.Info
        Me.Pnl_Yitver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Yitver.Controls.Add(Me.Label303)
        Me.Pnl_Yitver.Location = New System.Drawing.Point(1467, 68)
        Me.Pnl_Yitver.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Yitver.Name = "Pnl_Yitver"
        Me.Pnl_Yitver.Size = New System.Drawing.Size(147, 31)
        Me.Pnl_Yitver.TabIndex = 15
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(61, 4)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1924, 1133)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Pnl_Yitver)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(960, 720)
        Me.Name = "frmMain"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Gpb_gm0026.ResumeLayout(False)
        Me.Gpb_gm0026.PerformLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0006.ResumeLayout(False)
        Me.Gpb_gm0006.PerformLayout()
        Me.Gpb_gm0004.ResumeLayout(False)
        Me.Gpb_gm0004.PerformLayout()
        Me.Gpb_gm0005.ResumeLayout(False)
        Me.Gpb_gm0005.PerformLayout()
        Me.Gpb_gm0002.ResumeLayout(False)
        Me.Gpb_gm0002.PerformLayout()
        Me.Gpb_gm0003.ResumeLayout(False)
        Me.Gpb_gm0003.PerformLayout()
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.Gpb_gm0001.PerformLayout()
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        Me.Tab_P001.ResumeLayout(False)
        Me.Tab_P001.PerformLayout()
        Me.Gpb_gm0024.ResumeLayout(False)
        Me.Pnl_gm0001.ResumeLayout(False)
        Me.Pnl_gm0001.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Gpb_gm0025.ResumeLayout(False)
        Me.Gpb_gm0025.PerformLayout()
        Me.Gpb_gm0022.ResumeLayout(False)
        Me.Gpb_gm0022.PerformLayout()
        Me.Gpb_gm0013.ResumeLayout(False)
        Me.Gpb_gm0007.ResumeLayout(False)
        Me.Gpb_gm0007.PerformLayout()
        Me.Gpb_gm0012.ResumeLayout(False)
        Me.Gpb_gm0012.PerformLayout()
        Me.Gpb_gm0008.ResumeLayout(False)
        Me.Gpb_gm0008.PerformLayout()
        Me.Gpb_gm0009.ResumeLayout(False)
        Me.Gpb_gm0009.PerformLayout()
        Me.Gpb_gm0023.ResumeLayout(False)
        Me.Pnl_gm0000.ResumeLayout(False)
        Me.Pnl_gm0000.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Tab_P002.ResumeLayout(False)
        Me.Tab_P002.PerformLayout()
        Me.Gpb_gm0028.ResumeLayout(False)
        Me.Gpb_gm0028.PerformLayout()
        Me.Gpb_gm0029.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Gpb_gm0030.ResumeLayout(False)
        Me.Gpb_gm0030.PerformLayout()
        Me.Gpb_gm0027.ResumeLayout(False)
        Me.Gpb_gm0027.PerformLayout()
        Me.Pnl_Yitver.ResumeLayout(False)
        Me.Pnl_Yitver.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
