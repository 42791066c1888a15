Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.chkAdvance3 = New System.Windows.Forms.CheckBox
		Me.txtF3_5 = New System.Windows.Forms.TextBox
		Me.radioF3_5 = New System.Windows.Forms.RadioButton
		Me.txtF3_4 = New System.Windows.Forms.TextBox
		Me.radioF3_4 = New System.Windows.Forms.RadioButton
		Me.txtF3_3 = New System.Windows.Forms.TextBox
		Me.radioF3_3 = New System.Windows.Forms.RadioButton
		Me.txtF3_2 = New System.Windows.Forms.TextBox
		Me.radioF3_2 = New System.Windows.Forms.RadioButton
		Me.txtF3_1 = New System.Windows.Forms.TextBox
		Me.chkField3 = New System.Windows.Forms.CheckBox
		Me.radioF3_6 = New System.Windows.Forms.RadioButton
		Me.radioF3_1 = New System.Windows.Forms.RadioButton
		Me.txtF3_6 = New System.Windows.Forms.TextBox
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.txtF4_2 = New System.Windows.Forms.TextBox
		Me.radioF4_2 = New System.Windows.Forms.RadioButton
		Me.radioF4_1 = New System.Windows.Forms.RadioButton
		Me.chkField4 = New System.Windows.Forms.CheckBox
		Me.chkAdvance4 = New System.Windows.Forms.CheckBox
		Me.txtF4_5 = New System.Windows.Forms.TextBox
		Me.radioF4_5 = New System.Windows.Forms.RadioButton
		Me.txtF4_4 = New System.Windows.Forms.TextBox
		Me.radioF4_4 = New System.Windows.Forms.RadioButton
		Me.txtF4_3 = New System.Windows.Forms.TextBox
		Me.radioF4_3 = New System.Windows.Forms.RadioButton
		Me.txtF4_1 = New System.Windows.Forms.TextBox
		Me.txtF4_6 = New System.Windows.Forms.TextBox
		Me.radioF4_6 = New System.Windows.Forms.RadioButton
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.radioF2_1 = New System.Windows.Forms.RadioButton
		Me.chkAdvance2 = New System.Windows.Forms.CheckBox
		Me.txtF2_5 = New System.Windows.Forms.TextBox
		Me.radioF2_5 = New System.Windows.Forms.RadioButton
		Me.txtF2_4 = New System.Windows.Forms.TextBox
		Me.radioF2_4 = New System.Windows.Forms.RadioButton
		Me.txtF2_3 = New System.Windows.Forms.TextBox
		Me.radioF2_3 = New System.Windows.Forms.RadioButton
		Me.txtF2_2 = New System.Windows.Forms.TextBox
		Me.radioF2_2 = New System.Windows.Forms.RadioButton
		Me.chkField2 = New System.Windows.Forms.CheckBox
		Me.txtF2_1 = New System.Windows.Forms.TextBox
		Me.txtF2_6 = New System.Windows.Forms.TextBox
		Me.radioF2_6 = New System.Windows.Forms.RadioButton
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.txtF1_5 = New System.Windows.Forms.TextBox
		Me.chkAdvance1 = New System.Windows.Forms.CheckBox
		Me.radioF1_5 = New System.Windows.Forms.RadioButton
		Me.txtF1_4 = New System.Windows.Forms.TextBox
		Me.radioF1_4 = New System.Windows.Forms.RadioButton
		Me.txtF1_3 = New System.Windows.Forms.TextBox
		Me.radioF1_3 = New System.Windows.Forms.RadioButton
		Me.txtF1_2 = New System.Windows.Forms.TextBox
		Me.radioF1_2 = New System.Windows.Forms.RadioButton
		Me.txtF1_1 = New System.Windows.Forms.TextBox
		Me.radioF1_1 = New System.Windows.Forms.RadioButton
		Me.chkField1 = New System.Windows.Forms.CheckBox
		Me.txtF1_6 = New System.Windows.Forms.TextBox
		Me.radioF1_6 = New System.Windows.Forms.RadioButton
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.txtF5_3 = New System.Windows.Forms.TextBox
		Me.chkAdvance5 = New System.Windows.Forms.CheckBox
		Me.txtF5_5 = New System.Windows.Forms.TextBox
		Me.radioF5_5 = New System.Windows.Forms.RadioButton
		Me.txtF5_4 = New System.Windows.Forms.TextBox
		Me.radioF5_4 = New System.Windows.Forms.RadioButton
		Me.radioF5_3 = New System.Windows.Forms.RadioButton
		Me.txtF5_2 = New System.Windows.Forms.TextBox
		Me.radioF5_2 = New System.Windows.Forms.RadioButton
		Me.radioF5_1 = New System.Windows.Forms.RadioButton
		Me.chkField5 = New System.Windows.Forms.CheckBox
		Me.txtF5_1 = New System.Windows.Forms.TextBox
		Me.txtF5_6 = New System.Windows.Forms.TextBox
		Me.radioF5_6 = New System.Windows.Forms.RadioButton
		Me.lvFiles = New System.Windows.Forms.ListView
		Me.ToolBar1 = New System.Windows.Forms.ToolBar
		Me.tbarsep0 = New System.Windows.Forms.ToolBarButton
		Me.tbttnOpen = New System.Windows.Forms.ToolBarButton
		Me.tbttnSave = New System.Windows.Forms.ToolBarButton
		Me.tbarsep1 = New System.Windows.Forms.ToolBarButton
		Me.tbttnDelete = New System.Windows.Forms.ToolBarButton
		Me.tbarsep2 = New System.Windows.Forms.ToolBarButton
		Me.tbttnFileType = New System.Windows.Forms.ToolBarButton
		Me.MenuFileTypes = New System.Windows.Forms.ContextMenu
		Me.MenuFilesDAT = New System.Windows.Forms.MenuItem
		Me.MenuItem10 = New System.Windows.Forms.MenuItem
		Me.MenuFilesVNA = New System.Windows.Forms.MenuItem
		Me.MenuFilesSPA = New System.Windows.Forms.MenuItem
		Me.MenuFilesEDG = New System.Windows.Forms.MenuItem
		Me.MenuFilesWCD = New System.Windows.Forms.MenuItem
		Me.MenuFilesPM = New System.Windows.Forms.MenuItem
		Me.MenuFilesHIPM = New System.Windows.Forms.MenuItem
		Me.MenuFilesCS = New System.Windows.Forms.MenuItem
		Me.MenuFilesIA = New System.Windows.Forms.MenuItem
		Me.MenuFilesWMXD = New System.Windows.Forms.MenuItem
		Me.MenuFilesSCOPE = New System.Windows.Forms.MenuItem
		Me.tbarsep3 = New System.Windows.Forms.ToolBarButton
		Me.tbttnFilenames = New System.Windows.Forms.ToolBarButton
		Me.tbttnTitles = New System.Windows.Forms.ToolBarButton
		Me.tbttnSubtitles = New System.Windows.Forms.ToolBarButton
		Me.tbarsep4 = New System.Windows.Forms.ToolBarButton
		Me.tbttnApplySelected = New System.Windows.Forms.ToolBarButton
		Me.tbttnApplyAll = New System.Windows.Forms.ToolBarButton
		Me.tbarsep5 = New System.Windows.Forms.ToolBarButton
		Me.tbttnManual = New System.Windows.Forms.ToolBarButton
		Me.tbarsep6 = New System.Windows.Forms.ToolBarButton
		Me.tbttnHelp = New System.Windows.Forms.ToolBarButton
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.bttnRefreshList = New System.Windows.Forms.Button
		Me.bttnBrowseMyPath = New System.Windows.Forms.Button
		Me.txtMyPath = New System.Windows.Forms.TextBox
		Me.rtfHelp = New System.Windows.Forms.RichTextBox
		Me.Splitter1 = New System.Windows.Forms.Splitter
		Me.panelHelp = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Panel2.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.panelHelp.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel2
		'
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel2.Controls.Add(Me.GroupBox5)
		Me.Panel2.Controls.Add(Me.GroupBox4)
		Me.Panel2.Controls.Add(Me.GroupBox1)
		Me.Panel2.Controls.Add(Me.GroupBox2)
		Me.Panel2.Controls.Add(Me.GroupBox3)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel2.Location = New System.Drawing.Point(2, 388)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(786, 176)
		Me.Panel2.TabIndex = 0
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.chkAdvance3)
		Me.GroupBox5.Controls.Add(Me.txtF3_5)
		Me.GroupBox5.Controls.Add(Me.radioF3_5)
		Me.GroupBox5.Controls.Add(Me.txtF3_4)
		Me.GroupBox5.Controls.Add(Me.radioF3_4)
		Me.GroupBox5.Controls.Add(Me.txtF3_3)
		Me.GroupBox5.Controls.Add(Me.radioF3_3)
		Me.GroupBox5.Controls.Add(Me.txtF3_2)
		Me.GroupBox5.Controls.Add(Me.radioF3_2)
		Me.GroupBox5.Controls.Add(Me.txtF3_1)
		Me.GroupBox5.Controls.Add(Me.chkField3)
		Me.GroupBox5.Controls.Add(Me.radioF3_6)
		Me.GroupBox5.Controls.Add(Me.radioF3_1)
		Me.GroupBox5.Controls.Add(Me.txtF3_6)
		Me.GroupBox5.Location = New System.Drawing.Point(318, 0)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(148, 169)
		Me.GroupBox5.TabIndex = 7
		Me.GroupBox5.TabStop = False
		'
		'chkAdvance3
		'
		Me.chkAdvance3.Enabled = False
		Me.chkAdvance3.Location = New System.Drawing.Point(28, 150)
		Me.chkAdvance3.Name = "chkAdvance3"
		Me.chkAdvance3.Size = New System.Drawing.Size(117, 16)
		Me.chkAdvance3.TabIndex = 13
		Me.chkAdvance3.Text = "Auto-Advance-4"
		'
		'txtF3_5
		'
		Me.txtF3_5.Enabled = False
		Me.txtF3_5.Location = New System.Drawing.Point(28, 108)
		Me.txtF3_5.Name = "txtF3_5"
		Me.txtF3_5.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_5.TabIndex = 10
		Me.txtF3_5.Text = ""
		'
		'radioF3_5
		'
		Me.radioF3_5.Enabled = False
		Me.radioF3_5.Location = New System.Drawing.Point(10, 110)
		Me.radioF3_5.Name = "radioF3_5"
		Me.radioF3_5.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_5.TabIndex = 9
		'
		'txtF3_4
		'
		Me.txtF3_4.Enabled = False
		Me.txtF3_4.Location = New System.Drawing.Point(28, 88)
		Me.txtF3_4.Name = "txtF3_4"
		Me.txtF3_4.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_4.TabIndex = 8
		Me.txtF3_4.Text = ""
		'
		'radioF3_4
		'
		Me.radioF3_4.Enabled = False
		Me.radioF3_4.Location = New System.Drawing.Point(10, 90)
		Me.radioF3_4.Name = "radioF3_4"
		Me.radioF3_4.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_4.TabIndex = 7
		'
		'txtF3_3
		'
		Me.txtF3_3.Enabled = False
		Me.txtF3_3.Location = New System.Drawing.Point(28, 68)
		Me.txtF3_3.Name = "txtF3_3"
		Me.txtF3_3.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_3.TabIndex = 6
		Me.txtF3_3.Text = ""
		'
		'radioF3_3
		'
		Me.radioF3_3.Enabled = False
		Me.radioF3_3.Location = New System.Drawing.Point(10, 70)
		Me.radioF3_3.Name = "radioF3_3"
		Me.radioF3_3.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_3.TabIndex = 5
		'
		'txtF3_2
		'
		Me.txtF3_2.Enabled = False
		Me.txtF3_2.Location = New System.Drawing.Point(28, 48)
		Me.txtF3_2.Name = "txtF3_2"
		Me.txtF3_2.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_2.TabIndex = 4
		Me.txtF3_2.Text = ""
		'
		'radioF3_2
		'
		Me.radioF3_2.Enabled = False
		Me.radioF3_2.Location = New System.Drawing.Point(10, 50)
		Me.radioF3_2.Name = "radioF3_2"
		Me.radioF3_2.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_2.TabIndex = 3
		'
		'txtF3_1
		'
		Me.txtF3_1.Enabled = False
		Me.txtF3_1.Location = New System.Drawing.Point(28, 28)
		Me.txtF3_1.Name = "txtF3_1"
		Me.txtF3_1.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_1.TabIndex = 2
		Me.txtF3_1.Text = ""
		'
		'chkField3
		'
		Me.chkField3.Location = New System.Drawing.Point(8, 10)
		Me.chkField3.Name = "chkField3"
		Me.chkField3.Size = New System.Drawing.Size(64, 16)
		Me.chkField3.TabIndex = 0
		Me.chkField3.Text = "Field 3"
		'
		'radioF3_6
		'
		Me.radioF3_6.Enabled = False
		Me.radioF3_6.Location = New System.Drawing.Point(10, 130)
		Me.radioF3_6.Name = "radioF3_6"
		Me.radioF3_6.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_6.TabIndex = 11
		'
		'radioF3_1
		'
		Me.radioF3_1.Checked = True
		Me.radioF3_1.Enabled = False
		Me.radioF3_1.Location = New System.Drawing.Point(10, 30)
		Me.radioF3_1.Name = "radioF3_1"
		Me.radioF3_1.Size = New System.Drawing.Size(16, 16)
		Me.radioF3_1.TabIndex = 1
		Me.radioF3_1.TabStop = True
		'
		'txtF3_6
		'
		Me.txtF3_6.Enabled = False
		Me.txtF3_6.Location = New System.Drawing.Point(28, 128)
		Me.txtF3_6.Name = "txtF3_6"
		Me.txtF3_6.Size = New System.Drawing.Size(108, 20)
		Me.txtF3_6.TabIndex = 12
		Me.txtF3_6.Text = ""
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.txtF4_2)
		Me.GroupBox4.Controls.Add(Me.radioF4_2)
		Me.GroupBox4.Controls.Add(Me.radioF4_1)
		Me.GroupBox4.Controls.Add(Me.chkField4)
		Me.GroupBox4.Controls.Add(Me.chkAdvance4)
		Me.GroupBox4.Controls.Add(Me.txtF4_5)
		Me.GroupBox4.Controls.Add(Me.radioF4_5)
		Me.GroupBox4.Controls.Add(Me.txtF4_4)
		Me.GroupBox4.Controls.Add(Me.radioF4_4)
		Me.GroupBox4.Controls.Add(Me.txtF4_3)
		Me.GroupBox4.Controls.Add(Me.radioF4_3)
		Me.GroupBox4.Controls.Add(Me.txtF4_1)
		Me.GroupBox4.Controls.Add(Me.txtF4_6)
		Me.GroupBox4.Controls.Add(Me.radioF4_6)
		Me.GroupBox4.Location = New System.Drawing.Point(472, 0)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(152, 169)
		Me.GroupBox4.TabIndex = 8
		Me.GroupBox4.TabStop = False
		'
		'txtF4_2
		'
		Me.txtF4_2.Enabled = False
		Me.txtF4_2.Location = New System.Drawing.Point(28, 48)
		Me.txtF4_2.Name = "txtF4_2"
		Me.txtF4_2.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_2.TabIndex = 4
		Me.txtF4_2.Text = ""
		'
		'radioF4_2
		'
		Me.radioF4_2.Enabled = False
		Me.radioF4_2.Location = New System.Drawing.Point(10, 50)
		Me.radioF4_2.Name = "radioF4_2"
		Me.radioF4_2.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_2.TabIndex = 3
		'
		'radioF4_1
		'
		Me.radioF4_1.Checked = True
		Me.radioF4_1.Enabled = False
		Me.radioF4_1.Location = New System.Drawing.Point(10, 30)
		Me.radioF4_1.Name = "radioF4_1"
		Me.radioF4_1.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_1.TabIndex = 1
		Me.radioF4_1.TabStop = True
		'
		'chkField4
		'
		Me.chkField4.Location = New System.Drawing.Point(8, 10)
		Me.chkField4.Name = "chkField4"
		Me.chkField4.Size = New System.Drawing.Size(64, 16)
		Me.chkField4.TabIndex = 0
		Me.chkField4.Text = "Field 4"
		'
		'chkAdvance4
		'
		Me.chkAdvance4.Enabled = False
		Me.chkAdvance4.Location = New System.Drawing.Point(28, 150)
		Me.chkAdvance4.Name = "chkAdvance4"
		Me.chkAdvance4.Size = New System.Drawing.Size(117, 16)
		Me.chkAdvance4.TabIndex = 13
		Me.chkAdvance4.Text = "Auto-Advance-2"
		'
		'txtF4_5
		'
		Me.txtF4_5.Enabled = False
		Me.txtF4_5.Location = New System.Drawing.Point(28, 108)
		Me.txtF4_5.Name = "txtF4_5"
		Me.txtF4_5.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_5.TabIndex = 10
		Me.txtF4_5.Text = ""
		'
		'radioF4_5
		'
		Me.radioF4_5.Enabled = False
		Me.radioF4_5.Location = New System.Drawing.Point(10, 110)
		Me.radioF4_5.Name = "radioF4_5"
		Me.radioF4_5.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_5.TabIndex = 9
		'
		'txtF4_4
		'
		Me.txtF4_4.Enabled = False
		Me.txtF4_4.Location = New System.Drawing.Point(28, 88)
		Me.txtF4_4.Name = "txtF4_4"
		Me.txtF4_4.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_4.TabIndex = 8
		Me.txtF4_4.Text = ""
		'
		'radioF4_4
		'
		Me.radioF4_4.Enabled = False
		Me.radioF4_4.Location = New System.Drawing.Point(10, 90)
		Me.radioF4_4.Name = "radioF4_4"
		Me.radioF4_4.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_4.TabIndex = 7
		'
		'txtF4_3
		'
		Me.txtF4_3.Enabled = False
		Me.txtF4_3.Location = New System.Drawing.Point(28, 68)
		Me.txtF4_3.Name = "txtF4_3"
		Me.txtF4_3.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_3.TabIndex = 6
		Me.txtF4_3.Text = ""
		'
		'radioF4_3
		'
		Me.radioF4_3.Enabled = False
		Me.radioF4_3.Location = New System.Drawing.Point(10, 70)
		Me.radioF4_3.Name = "radioF4_3"
		Me.radioF4_3.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_3.TabIndex = 5
		'
		'txtF4_1
		'
		Me.txtF4_1.Enabled = False
		Me.txtF4_1.Location = New System.Drawing.Point(28, 28)
		Me.txtF4_1.Name = "txtF4_1"
		Me.txtF4_1.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_1.TabIndex = 2
		Me.txtF4_1.Text = ""
		'
		'txtF4_6
		'
		Me.txtF4_6.Enabled = False
		Me.txtF4_6.Location = New System.Drawing.Point(28, 128)
		Me.txtF4_6.Name = "txtF4_6"
		Me.txtF4_6.Size = New System.Drawing.Size(108, 20)
		Me.txtF4_6.TabIndex = 12
		Me.txtF4_6.Text = ""
		'
		'radioF4_6
		'
		Me.radioF4_6.Enabled = False
		Me.radioF4_6.Location = New System.Drawing.Point(10, 130)
		Me.radioF4_6.Name = "radioF4_6"
		Me.radioF4_6.Size = New System.Drawing.Size(16, 16)
		Me.radioF4_6.TabIndex = 11
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.radioF2_1)
		Me.GroupBox1.Controls.Add(Me.chkAdvance2)
		Me.GroupBox1.Controls.Add(Me.txtF2_5)
		Me.GroupBox1.Controls.Add(Me.radioF2_5)
		Me.GroupBox1.Controls.Add(Me.txtF2_4)
		Me.GroupBox1.Controls.Add(Me.radioF2_4)
		Me.GroupBox1.Controls.Add(Me.txtF2_3)
		Me.GroupBox1.Controls.Add(Me.radioF2_3)
		Me.GroupBox1.Controls.Add(Me.txtF2_2)
		Me.GroupBox1.Controls.Add(Me.radioF2_2)
		Me.GroupBox1.Controls.Add(Me.chkField2)
		Me.GroupBox1.Controls.Add(Me.txtF2_1)
		Me.GroupBox1.Controls.Add(Me.txtF2_6)
		Me.GroupBox1.Controls.Add(Me.radioF2_6)
		Me.GroupBox1.Location = New System.Drawing.Point(160, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(152, 169)
		Me.GroupBox1.TabIndex = 6
		Me.GroupBox1.TabStop = False
		'
		'radioF2_1
		'
		Me.radioF2_1.Checked = True
		Me.radioF2_1.Enabled = False
		Me.radioF2_1.Location = New System.Drawing.Point(10, 30)
		Me.radioF2_1.Name = "radioF2_1"
		Me.radioF2_1.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_1.TabIndex = 1
		Me.radioF2_1.TabStop = True
		'
		'chkAdvance2
		'
		Me.chkAdvance2.Enabled = False
		Me.chkAdvance2.Location = New System.Drawing.Point(28, 150)
		Me.chkAdvance2.Name = "chkAdvance2"
		Me.chkAdvance2.Size = New System.Drawing.Size(117, 16)
		Me.chkAdvance2.TabIndex = 13
		Me.chkAdvance2.Text = "Auto-Advance-3"
		'
		'txtF2_5
		'
		Me.txtF2_5.Enabled = False
		Me.txtF2_5.Location = New System.Drawing.Point(28, 108)
		Me.txtF2_5.Name = "txtF2_5"
		Me.txtF2_5.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_5.TabIndex = 10
		Me.txtF2_5.Text = ""
		'
		'radioF2_5
		'
		Me.radioF2_5.Enabled = False
		Me.radioF2_5.Location = New System.Drawing.Point(10, 110)
		Me.radioF2_5.Name = "radioF2_5"
		Me.radioF2_5.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_5.TabIndex = 9
		'
		'txtF2_4
		'
		Me.txtF2_4.Enabled = False
		Me.txtF2_4.Location = New System.Drawing.Point(28, 88)
		Me.txtF2_4.Name = "txtF2_4"
		Me.txtF2_4.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_4.TabIndex = 8
		Me.txtF2_4.Text = ""
		'
		'radioF2_4
		'
		Me.radioF2_4.Enabled = False
		Me.radioF2_4.Location = New System.Drawing.Point(10, 90)
		Me.radioF2_4.Name = "radioF2_4"
		Me.radioF2_4.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_4.TabIndex = 7
		'
		'txtF2_3
		'
		Me.txtF2_3.Enabled = False
		Me.txtF2_3.Location = New System.Drawing.Point(28, 68)
		Me.txtF2_3.Name = "txtF2_3"
		Me.txtF2_3.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_3.TabIndex = 6
		Me.txtF2_3.Text = ""
		'
		'radioF2_3
		'
		Me.radioF2_3.Enabled = False
		Me.radioF2_3.Location = New System.Drawing.Point(10, 70)
		Me.radioF2_3.Name = "radioF2_3"
		Me.radioF2_3.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_3.TabIndex = 5
		'
		'txtF2_2
		'
		Me.txtF2_2.Enabled = False
		Me.txtF2_2.Location = New System.Drawing.Point(28, 48)
		Me.txtF2_2.Name = "txtF2_2"
		Me.txtF2_2.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_2.TabIndex = 4
		Me.txtF2_2.Text = ""
		'
		'radioF2_2
		'
		Me.radioF2_2.Enabled = False
		Me.radioF2_2.Location = New System.Drawing.Point(10, 50)
		Me.radioF2_2.Name = "radioF2_2"
		Me.radioF2_2.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_2.TabIndex = 3
		'
		'chkField2
		'
		Me.chkField2.Location = New System.Drawing.Point(8, 10)
		Me.chkField2.Name = "chkField2"
		Me.chkField2.Size = New System.Drawing.Size(64, 16)
		Me.chkField2.TabIndex = 0
		Me.chkField2.Text = "Field 2"
		'
		'txtF2_1
		'
		Me.txtF2_1.Enabled = False
		Me.txtF2_1.Location = New System.Drawing.Point(28, 28)
		Me.txtF2_1.Name = "txtF2_1"
		Me.txtF2_1.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_1.TabIndex = 2
		Me.txtF2_1.Text = ""
		'
		'txtF2_6
		'
		Me.txtF2_6.Enabled = False
		Me.txtF2_6.Location = New System.Drawing.Point(28, 128)
		Me.txtF2_6.Name = "txtF2_6"
		Me.txtF2_6.Size = New System.Drawing.Size(108, 20)
		Me.txtF2_6.TabIndex = 12
		Me.txtF2_6.Text = ""
		'
		'radioF2_6
		'
		Me.radioF2_6.Enabled = False
		Me.radioF2_6.Location = New System.Drawing.Point(10, 130)
		Me.radioF2_6.Name = "radioF2_6"
		Me.radioF2_6.Size = New System.Drawing.Size(16, 16)
		Me.radioF2_6.TabIndex = 11
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.txtF1_5)
		Me.GroupBox2.Controls.Add(Me.chkAdvance1)
		Me.GroupBox2.Controls.Add(Me.radioF1_5)
		Me.GroupBox2.Controls.Add(Me.txtF1_4)
		Me.GroupBox2.Controls.Add(Me.radioF1_4)
		Me.GroupBox2.Controls.Add(Me.txtF1_3)
		Me.GroupBox2.Controls.Add(Me.radioF1_3)
		Me.GroupBox2.Controls.Add(Me.txtF1_2)
		Me.GroupBox2.Controls.Add(Me.radioF1_2)
		Me.GroupBox2.Controls.Add(Me.txtF1_1)
		Me.GroupBox2.Controls.Add(Me.radioF1_1)
		Me.GroupBox2.Controls.Add(Me.chkField1)
		Me.GroupBox2.Controls.Add(Me.txtF1_6)
		Me.GroupBox2.Controls.Add(Me.radioF1_6)
		Me.GroupBox2.Location = New System.Drawing.Point(6, 0)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(148, 169)
		Me.GroupBox2.TabIndex = 5
		Me.GroupBox2.TabStop = False
		'
		'txtF1_5
		'
		Me.txtF1_5.Enabled = False
		Me.txtF1_5.Location = New System.Drawing.Point(28, 108)
		Me.txtF1_5.Name = "txtF1_5"
		Me.txtF1_5.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_5.TabIndex = 10
		Me.txtF1_5.Text = ""
		'
		'chkAdvance1
		'
		Me.chkAdvance1.Enabled = False
		Me.chkAdvance1.Location = New System.Drawing.Point(28, 150)
		Me.chkAdvance1.Name = "chkAdvance1"
		Me.chkAdvance1.Size = New System.Drawing.Size(117, 16)
		Me.chkAdvance1.TabIndex = 13
		Me.chkAdvance1.Text = "Auto-Advance-1"
		'
		'radioF1_5
		'
		Me.radioF1_5.Enabled = False
		Me.radioF1_5.Location = New System.Drawing.Point(10, 110)
		Me.radioF1_5.Name = "radioF1_5"
		Me.radioF1_5.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_5.TabIndex = 9
		'
		'txtF1_4
		'
		Me.txtF1_4.Enabled = False
		Me.txtF1_4.Location = New System.Drawing.Point(28, 88)
		Me.txtF1_4.Name = "txtF1_4"
		Me.txtF1_4.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_4.TabIndex = 8
		Me.txtF1_4.Text = ""
		'
		'radioF1_4
		'
		Me.radioF1_4.Enabled = False
		Me.radioF1_4.Location = New System.Drawing.Point(10, 90)
		Me.radioF1_4.Name = "radioF1_4"
		Me.radioF1_4.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_4.TabIndex = 7
		'
		'txtF1_3
		'
		Me.txtF1_3.Enabled = False
		Me.txtF1_3.Location = New System.Drawing.Point(28, 68)
		Me.txtF1_3.Name = "txtF1_3"
		Me.txtF1_3.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_3.TabIndex = 6
		Me.txtF1_3.Text = ""
		'
		'radioF1_3
		'
		Me.radioF1_3.Enabled = False
		Me.radioF1_3.Location = New System.Drawing.Point(10, 70)
		Me.radioF1_3.Name = "radioF1_3"
		Me.radioF1_3.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_3.TabIndex = 5
		'
		'txtF1_2
		'
		Me.txtF1_2.Enabled = False
		Me.txtF1_2.Location = New System.Drawing.Point(28, 48)
		Me.txtF1_2.Name = "txtF1_2"
		Me.txtF1_2.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_2.TabIndex = 4
		Me.txtF1_2.Text = ""
		'
		'radioF1_2
		'
		Me.radioF1_2.Enabled = False
		Me.radioF1_2.Location = New System.Drawing.Point(10, 50)
		Me.radioF1_2.Name = "radioF1_2"
		Me.radioF1_2.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_2.TabIndex = 3
		'
		'txtF1_1
		'
		Me.txtF1_1.Enabled = False
		Me.txtF1_1.Location = New System.Drawing.Point(28, 28)
		Me.txtF1_1.Name = "txtF1_1"
		Me.txtF1_1.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_1.TabIndex = 2
		Me.txtF1_1.Text = ""
		'
		'radioF1_1
		'
		Me.radioF1_1.Checked = True
		Me.radioF1_1.Enabled = False
		Me.radioF1_1.Location = New System.Drawing.Point(10, 30)
		Me.radioF1_1.Name = "radioF1_1"
		Me.radioF1_1.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_1.TabIndex = 1
		Me.radioF1_1.TabStop = True
		'
		'chkField1
		'
		Me.chkField1.Location = New System.Drawing.Point(8, 10)
		Me.chkField1.Name = "chkField1"
		Me.chkField1.Size = New System.Drawing.Size(64, 16)
		Me.chkField1.TabIndex = 0
		Me.chkField1.Text = "Field 1"
		'
		'txtF1_6
		'
		Me.txtF1_6.Enabled = False
		Me.txtF1_6.Location = New System.Drawing.Point(28, 128)
		Me.txtF1_6.Name = "txtF1_6"
		Me.txtF1_6.Size = New System.Drawing.Size(108, 20)
		Me.txtF1_6.TabIndex = 12
		Me.txtF1_6.Text = ""
		'
		'radioF1_6
		'
		Me.radioF1_6.Enabled = False
		Me.radioF1_6.Location = New System.Drawing.Point(10, 130)
		Me.radioF1_6.Name = "radioF1_6"
		Me.radioF1_6.Size = New System.Drawing.Size(16, 16)
		Me.radioF1_6.TabIndex = 11
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.txtF5_3)
		Me.GroupBox3.Controls.Add(Me.chkAdvance5)
		Me.GroupBox3.Controls.Add(Me.txtF5_5)
		Me.GroupBox3.Controls.Add(Me.radioF5_5)
		Me.GroupBox3.Controls.Add(Me.txtF5_4)
		Me.GroupBox3.Controls.Add(Me.radioF5_4)
		Me.GroupBox3.Controls.Add(Me.radioF5_3)
		Me.GroupBox3.Controls.Add(Me.txtF5_2)
		Me.GroupBox3.Controls.Add(Me.radioF5_2)
		Me.GroupBox3.Controls.Add(Me.radioF5_1)
		Me.GroupBox3.Controls.Add(Me.chkField5)
		Me.GroupBox3.Controls.Add(Me.txtF5_1)
		Me.GroupBox3.Controls.Add(Me.txtF5_6)
		Me.GroupBox3.Controls.Add(Me.radioF5_6)
		Me.GroupBox3.Location = New System.Drawing.Point(630, 0)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(148, 169)
		Me.GroupBox3.TabIndex = 9
		Me.GroupBox3.TabStop = False
		'
		'txtF5_3
		'
		Me.txtF5_3.Enabled = False
		Me.txtF5_3.Location = New System.Drawing.Point(28, 68)
		Me.txtF5_3.Name = "txtF5_3"
		Me.txtF5_3.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_3.TabIndex = 6
		Me.txtF5_3.Text = ""
		'
		'chkAdvance5
		'
		Me.chkAdvance5.Enabled = False
		Me.chkAdvance5.Location = New System.Drawing.Point(28, 150)
		Me.chkAdvance5.Name = "chkAdvance5"
		Me.chkAdvance5.Size = New System.Drawing.Size(117, 16)
		Me.chkAdvance5.TabIndex = 0
		Me.chkAdvance5.Text = "Auto-Advance"
		'
		'txtF5_5
		'
		Me.txtF5_5.Enabled = False
		Me.txtF5_5.Location = New System.Drawing.Point(28, 108)
		Me.txtF5_5.Name = "txtF5_5"
		Me.txtF5_5.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_5.TabIndex = 11
		Me.txtF5_5.Text = ""
		'
		'radioF5_5
		'
		Me.radioF5_5.Enabled = False
		Me.radioF5_5.Location = New System.Drawing.Point(10, 110)
		Me.radioF5_5.Name = "radioF5_5"
		Me.radioF5_5.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_5.TabIndex = 10
		'
		'txtF5_4
		'
		Me.txtF5_4.Enabled = False
		Me.txtF5_4.Location = New System.Drawing.Point(28, 88)
		Me.txtF5_4.Name = "txtF5_4"
		Me.txtF5_4.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_4.TabIndex = 9
		Me.txtF5_4.Text = ""
		'
		'radioF5_4
		'
		Me.radioF5_4.Enabled = False
		Me.radioF5_4.Location = New System.Drawing.Point(10, 90)
		Me.radioF5_4.Name = "radioF5_4"
		Me.radioF5_4.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_4.TabIndex = 8
		'
		'radioF5_3
		'
		Me.radioF5_3.Enabled = False
		Me.radioF5_3.Location = New System.Drawing.Point(10, 70)
		Me.radioF5_3.Name = "radioF5_3"
		Me.radioF5_3.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_3.TabIndex = 5
		'
		'txtF5_2
		'
		Me.txtF5_2.Enabled = False
		Me.txtF5_2.Location = New System.Drawing.Point(28, 48)
		Me.txtF5_2.Name = "txtF5_2"
		Me.txtF5_2.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_2.TabIndex = 4
		Me.txtF5_2.Text = ""
		'
		'radioF5_2
		'
		Me.radioF5_2.Enabled = False
		Me.radioF5_2.Location = New System.Drawing.Point(10, 50)
		Me.radioF5_2.Name = "radioF5_2"
		Me.radioF5_2.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_2.TabIndex = 3
		'
		'radioF5_1
		'
		Me.radioF5_1.Checked = True
		Me.radioF5_1.Enabled = False
		Me.radioF5_1.Location = New System.Drawing.Point(10, 30)
		Me.radioF5_1.Name = "radioF5_1"
		Me.radioF5_1.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_1.TabIndex = 1
		Me.radioF5_1.TabStop = True
		'
		'chkField5
		'
		Me.chkField5.Location = New System.Drawing.Point(8, 10)
		Me.chkField5.Name = "chkField5"
		Me.chkField5.Size = New System.Drawing.Size(64, 16)
		Me.chkField5.TabIndex = 0
		Me.chkField5.Text = "Field 5"
		'
		'txtF5_1
		'
		Me.txtF5_1.Enabled = False
		Me.txtF5_1.Location = New System.Drawing.Point(28, 28)
		Me.txtF5_1.Name = "txtF5_1"
		Me.txtF5_1.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_1.TabIndex = 2
		Me.txtF5_1.Text = ""
		'
		'txtF5_6
		'
		Me.txtF5_6.Enabled = False
		Me.txtF5_6.Location = New System.Drawing.Point(28, 128)
		Me.txtF5_6.Name = "txtF5_6"
		Me.txtF5_6.Size = New System.Drawing.Size(108, 20)
		Me.txtF5_6.TabIndex = 13
		Me.txtF5_6.Text = ""
		'
		'radioF5_6
		'
		Me.radioF5_6.Enabled = False
		Me.radioF5_6.Location = New System.Drawing.Point(10, 130)
		Me.radioF5_6.Name = "radioF5_6"
		Me.radioF5_6.Size = New System.Drawing.Size(16, 16)
		Me.radioF5_6.TabIndex = 12
		'
		'lvFiles
		'
		Me.lvFiles.AllowColumnReorder = True
		Me.lvFiles.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lvFiles.FullRowSelect = True
		Me.lvFiles.GridLines = True
		Me.lvFiles.HideSelection = False
		Me.lvFiles.Location = New System.Drawing.Point(2, 56)
		Me.lvFiles.Name = "lvFiles"
		Me.lvFiles.Size = New System.Drawing.Size(786, 332)
		Me.lvFiles.TabIndex = 2
		Me.lvFiles.View = System.Windows.Forms.View.Details
		'
		'ToolBar1
		'
		Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbarsep0, Me.tbttnOpen, Me.tbttnSave, Me.tbarsep1, Me.tbttnDelete, Me.tbarsep2, Me.tbttnFileType, Me.tbarsep3, Me.tbttnFilenames, Me.tbttnTitles, Me.tbttnSubtitles, Me.tbarsep4, Me.tbttnApplySelected, Me.tbttnApplyAll, Me.tbarsep5, Me.tbttnManual, Me.tbarsep6, Me.tbttnHelp})
		Me.ToolBar1.Divider = False
		Me.ToolBar1.DropDownArrows = True
		Me.ToolBar1.ImageList = Me.ImageList1
		Me.ToolBar1.Location = New System.Drawing.Point(2, 2)
		Me.ToolBar1.Name = "ToolBar1"
		Me.ToolBar1.ShowToolTips = True
		Me.ToolBar1.Size = New System.Drawing.Size(786, 26)
		Me.ToolBar1.TabIndex = 3
		Me.ToolBar1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
		'
		'tbarsep0
		'
		Me.tbarsep0.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnOpen
		'
		Me.tbttnOpen.ImageIndex = 0
		Me.tbttnOpen.Tag = "Open"
		Me.tbttnOpen.ToolTipText = "Open a file containing field definitions."
		'
		'tbttnSave
		'
		Me.tbttnSave.ImageIndex = 1
		Me.tbttnSave.Tag = "Save"
		Me.tbttnSave.ToolTipText = "Save the current Field definitions to disk."
		'
		'tbarsep1
		'
		Me.tbarsep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnDelete
		'
		Me.tbttnDelete.ImageIndex = 2
		Me.tbttnDelete.Tag = "Delete"
		Me.tbttnDelete.ToolTipText = "Remove the selected files from the list."
		'
		'tbarsep2
		'
		Me.tbarsep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnFileType
		'
		Me.tbttnFileType.DropDownMenu = Me.MenuFileTypes
		Me.tbttnFileType.ImageIndex = 7
		Me.tbttnFileType.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.tbttnFileType.Text = "HHST Files (*.dat)"
		Me.tbttnFileType.ToolTipText = "Select the file type to work with (i.e. .dat, .spa, .vna, etc.)"
		'
		'MenuFileTypes
		'
		Me.MenuFileTypes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFilesDAT, Me.MenuItem10, Me.MenuFilesVNA, Me.MenuFilesSPA, Me.MenuFilesEDG, Me.MenuFilesWCD, Me.MenuFilesPM, Me.MenuFilesHIPM, Me.MenuFilesCS, Me.MenuFilesIA, Me.MenuFilesWMXD, Me.MenuFilesSCOPE})
		'
		'MenuFilesDAT
		'
		Me.MenuFilesDAT.Index = 0
		Me.MenuFilesDAT.Text = "HHST Files (.dat)"
		'
		'MenuItem10
		'
		Me.MenuItem10.Index = 1
		Me.MenuItem10.Text = "-"
		'
		'MenuFilesVNA
		'
		Me.MenuFilesVNA.Index = 2
		Me.MenuFilesVNA.Text = "VNA Measurements"
		'
		'MenuFilesSPA
		'
		Me.MenuFilesSPA.Index = 3
		Me.MenuFilesSPA.Text = "SPA Measurements"
		'
		'MenuFilesEDG
		'
		Me.MenuFilesEDG.Index = 4
		Me.MenuFilesEDG.Text = "GSM/Edge"
		'
		'MenuFilesWCD
		'
		Me.MenuFilesWCD.Index = 5
		Me.MenuFilesWCD.Text = "WCDMA/HSDPA"
		'
		'MenuFilesPM
		'
		Me.MenuFilesPM.Index = 6
		Me.MenuFilesPM.Text = "Power Meter"
		'
		'MenuFilesHIPM
		'
		Me.MenuFilesHIPM.Index = 7
		Me.MenuFilesHIPM.Text = "High-Acc. Power Meter"
		'
		'MenuFilesCS
		'
		Me.MenuFilesCS.Index = 8
		Me.MenuFilesCS.Text = "Channel Scanner"
		'
		'MenuFilesIA
		'
		Me.MenuFilesIA.Index = 9
		Me.MenuFilesIA.Text = "Interference Analyzer"
		'
		'MenuFilesWMXD
		'
		Me.MenuFilesWMXD.Index = 10
		Me.MenuFilesWMXD.Text = "WiMAX-d"
		'
		'MenuFilesSCOPE
		'
		Me.MenuFilesSCOPE.Index = 11
		Me.MenuFilesSCOPE.Text = "Oscilloscope"
		'
		'tbarsep3
		'
		Me.tbarsep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnFilenames
		'
		Me.tbttnFilenames.ImageIndex = 9
		Me.tbttnFilenames.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
		Me.tbttnFilenames.Text = "Filenames"
		Me.tbttnFilenames.ToolTipText = "Depress to activate filename changes"
		'
		'tbttnTitles
		'
		Me.tbttnTitles.ImageIndex = 9
		Me.tbttnTitles.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
		Me.tbttnTitles.Text = "Titles"
		Me.tbttnTitles.ToolTipText = "Depress to activate title changes"
		'
		'tbttnSubtitles
		'
		Me.tbttnSubtitles.ImageIndex = 9
		Me.tbttnSubtitles.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
		Me.tbttnSubtitles.Text = "Subtitles"
		Me.tbttnSubtitles.ToolTipText = "Depress to activate sub-title changes"
		'
		'tbarsep4
		'
		Me.tbarsep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnApplySelected
		'
		Me.tbttnApplySelected.ImageIndex = 4
		Me.tbttnApplySelected.Tag = "ApplySelected"
		Me.tbttnApplySelected.Text = "Apply Selected"
		Me.tbttnApplySelected.ToolTipText = "Press to automatically apply changes to selected files only."
		'
		'tbttnApplyAll
		'
		Me.tbttnApplyAll.ImageIndex = 5
		Me.tbttnApplyAll.Tag = "ApplyAll"
		Me.tbttnApplyAll.Text = "Apply All"
		Me.tbttnApplyAll.ToolTipText = "Press to automatically apply selected changes to all files in the list."
		'
		'tbarsep5
		'
		Me.tbarsep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnManual
		'
		Me.tbttnManual.ImageIndex = 6
		Me.tbttnManual.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
		Me.tbttnManual.Text = "Manual"
		Me.tbttnManual.ToolTipText = "Depress to allow manual file changes (Double-click or 'Enter')"
		'
		'tbarsep6
		'
		Me.tbarsep6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbttnHelp
		'
		Me.tbttnHelp.ImageIndex = 8
		Me.tbttnHelp.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
		Me.tbttnHelp.Tag = "Help"
		Me.tbttnHelp.ToolTipText = "Help and Instructions"
		'
		'ImageList1
		'
		Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.bttnRefreshList)
		Me.Panel4.Controls.Add(Me.bttnBrowseMyPath)
		Me.Panel4.Controls.Add(Me.txtMyPath)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(2, 28)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(786, 28)
		Me.Panel4.TabIndex = 4
		'
		'bttnRefreshList
		'
		Me.bttnRefreshList.Image = CType(resources.GetObject("bttnRefreshList.Image"), System.Drawing.Image)
		Me.bttnRefreshList.ImageAlign = System.Drawing.ContentAlignment.BottomRight
		Me.bttnRefreshList.Location = New System.Drawing.Point(760, 2)
		Me.bttnRefreshList.Name = "bttnRefreshList"
		Me.bttnRefreshList.Size = New System.Drawing.Size(22, 22)
		Me.bttnRefreshList.TabIndex = 2
		'
		'bttnBrowseMyPath
		'
		Me.bttnBrowseMyPath.Image = CType(resources.GetObject("bttnBrowseMyPath.Image"), System.Drawing.Image)
		Me.bttnBrowseMyPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.bttnBrowseMyPath.Location = New System.Drawing.Point(4, 2)
		Me.bttnBrowseMyPath.Name = "bttnBrowseMyPath"
		Me.bttnBrowseMyPath.Size = New System.Drawing.Size(108, 24)
		Me.bttnBrowseMyPath.TabIndex = 1
		Me.bttnBrowseMyPath.Text = "Working Folder:"
		Me.bttnBrowseMyPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMyPath
		'
		Me.txtMyPath.Location = New System.Drawing.Point(116, 4)
		Me.txtMyPath.Name = "txtMyPath"
		Me.txtMyPath.Size = New System.Drawing.Size(640, 20)
		Me.txtMyPath.TabIndex = 0
		Me.txtMyPath.Text = ""
		'
		'rtfHelp
		'
		Me.rtfHelp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.rtfHelp.Location = New System.Drawing.Point(2, 24)
		Me.rtfHelp.Name = "rtfHelp"
		Me.rtfHelp.ReadOnly = True
		Me.rtfHelp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.rtfHelp.Size = New System.Drawing.Size(276, 306)
		Me.rtfHelp.TabIndex = 0
		Me.rtfHelp.Text = ""
		'
		'Splitter1
		'
		Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
		Me.Splitter1.Location = New System.Drawing.Point(504, 56)
		Me.Splitter1.Name = "Splitter1"
		Me.Splitter1.Size = New System.Drawing.Size(4, 332)
		Me.Splitter1.TabIndex = 5
		Me.Splitter1.TabStop = False
		'
		'panelHelp
		'
		Me.panelHelp.Controls.Add(Me.rtfHelp)
		Me.panelHelp.Controls.Add(Me.Label1)
		Me.panelHelp.Dock = System.Windows.Forms.DockStyle.Right
		Me.panelHelp.DockPadding.All = 2
		Me.panelHelp.Location = New System.Drawing.Point(508, 56)
		Me.panelHelp.Name = "panelHelp"
		Me.panelHelp.Size = New System.Drawing.Size(280, 332)
		Me.panelHelp.TabIndex = 6
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaption
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(2, 2)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(276, 22)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Help && Instructions"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(790, 566)
		Me.Controls.Add(Me.Splitter1)
		Me.Controls.Add(Me.panelHelp)
		Me.Controls.Add(Me.lvFiles)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Panel4)
		Me.Controls.Add(Me.ToolBar1)
		Me.DockPadding.All = 2
		Me.Name = "Form1"
		Me.Text = "TELNEREX Rename Utility"
		Me.Panel2.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.panelHelp.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
