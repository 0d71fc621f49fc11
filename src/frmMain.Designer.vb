Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnPST = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkHomeNum = New System.Windows.Forms.CheckBox()
        Me.chkBusinessNum = New System.Windows.Forms.CheckBox()
        Me.chkAllNum = New System.Windows.Forms.CheckBox()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lstContactDetails = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPointer0 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.tlbSave = New System.Windows.Forms.ToolStripButton()
        Me.tlbRemoveSelected = New System.Windows.Forms.ToolStripButton()
        Me.tlbEmptyList = New System.Windows.Forms.ToolStripButton()
        Me.tableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.tabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.btnPSTSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPSTRemove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPSTEmpty = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnFilter = New System.Windows.Forms.ToolStripButton()
        Me.btnRemoveFilter = New System.Windows.Forms.ToolStripButton()
        Me.NumberslistView = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnStartPST = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabControl2 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkOther = New System.Windows.Forms.CheckBox()
        Me.chkHome = New System.Windows.Forms.CheckBox()
        Me.chkBusiness = New System.Windows.Forms.CheckBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkJobtitle = New System.Windows.Forms.CheckBox()
        Me.chkCompany = New System.Windows.Forms.CheckBox()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkFullName = New System.Windows.Forms.CheckBox()
        Me.chkFirstName = New System.Windows.Forms.CheckBox()
        Me.checkBox5 = New System.Windows.Forms.CheckBox()
        Me.chkLastName = New System.Windows.Forms.CheckBox()
        Me.chkMiddleName = New System.Windows.Forms.CheckBox()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkIm = New System.Windows.Forms.CheckBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.chkEmail = New System.Windows.Forms.CheckBox()
        Me.btnExtract = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkHomeFax = New System.Windows.Forms.CheckBox()
        Me.chkHomePhone = New System.Windows.Forms.CheckBox()
        Me.chkBsnsFax = New System.Windows.Forms.CheckBox()
        Me.chkAllPhone = New System.Windows.Forms.CheckBox()
        Me.chkBsnsPhone = New System.Windows.Forms.CheckBox()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.lblCounter = New System.Windows.Forms.ToolStripLabel()
        Me.lblFiles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.lblTotalWord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mnuEmpty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAddFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.profilethread = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.tableLayoutPanel3.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.tabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        Me.tabControl2.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.menuMain.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblProfileName)
        Me.TabPage5.Controls.Add(Me.btnSelect)
        Me.TabPage5.Controls.Add(Me.btnPST)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage5.Size = New System.Drawing.Size(548, 90)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "OutLook"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileName.ForeColor = System.Drawing.Color.Maroon
        Me.lblProfileName.Location = New System.Drawing.Point(12, 46)
        Me.lblProfileName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(23, 25)
        Me.lblProfileName.TabIndex = 3
        Me.lblProfileName.Text = "#"
        '
        'btnSelect
        '
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Image = My.Resources.Resources.user_business_boss
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(3, 4)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(276, 38)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "Select Outlook Profile"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnPST
        '
        Me.btnPST.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPST.Image = My.Resources.Resources.outlook
        Me.btnPST.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPST.Location = New System.Drawing.Point(281, 4)
        Me.btnPST.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPST.Name = "btnPST"
        Me.btnPST.Size = New System.Drawing.Size(260, 38)
        Me.btnPST.TabIndex = 2
        Me.btnPST.Text = "Add .PST File"
        Me.btnPST.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnCancel)
        Me.TabPage4.Controls.Add(Me.btnSave)
        Me.TabPage4.Controls.Add(Me.chkHomeNum)
        Me.TabPage4.Controls.Add(Me.chkBusinessNum)
        Me.TabPage4.Controls.Add(Me.chkAllNum)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage4.Size = New System.Drawing.Size(431, 122)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Save Option"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(311, 84)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(311, 53)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 28)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chkHomeNum
        '
        Me.chkHomeNum.AutoSize = True
        Me.chkHomeNum.Location = New System.Drawing.Point(16, 79)
        Me.chkHomeNum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkHomeNum.Name = "chkHomeNum"
        Me.chkHomeNum.Size = New System.Drawing.Size(239, 21)
        Me.chkHomeNum.TabIndex = 0
        Me.chkHomeNum.Text = "Name With Home Phone Number"
        Me.chkHomeNum.UseVisualStyleBackColor = True
        '
        'chkBusinessNum
        '
        Me.chkBusinessNum.AutoSize = True
        Me.chkBusinessNum.Checked = True
        Me.chkBusinessNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBusinessNum.Location = New System.Drawing.Point(16, 50)
        Me.chkBusinessNum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBusinessNum.Name = "chkBusinessNum"
        Me.chkBusinessNum.Size = New System.Drawing.Size(259, 21)
        Me.chkBusinessNum.TabIndex = 0
        Me.chkBusinessNum.Text = "Name With Business Phone Number"
        Me.chkBusinessNum.UseVisualStyleBackColor = True
        '
        'chkAllNum
        '
        Me.chkAllNum.AutoSize = True
        Me.chkAllNum.Location = New System.Drawing.Point(16, 22)
        Me.chkAllNum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkAllNum.Name = "chkAllNum"
        Me.chkAllNum.Size = New System.Drawing.Size(172, 21)
        Me.chkAllNum.TabIndex = 0
        Me.chkAllNum.Text = "All Number With Name"
        Me.chkAllNum.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage4)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.ImageList = Me.ImageList1
        Me.TabControl4.Location = New System.Drawing.Point(0, 0)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(439, 151)
        Me.TabControl4.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1300454314_user-profile-add.png")
        Me.ImageList1.Images.SetKeyName(1, "pn-add-source-copy.gif")
        Me.ImageList1.Images.SetKeyName(2, "1377774706_stock_form-pattern-field.png")
        Me.ImageList1.Images.SetKeyName(3, "1377773927_save_download.png")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.TabControl4)
        Me.Panel4.Location = New System.Drawing.Point(29, 186)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(439, 151)
        Me.Panel4.TabIndex = 1
        Me.Panel4.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(72, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(141, 17)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Checking Update..."
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label23)
        Me.Panel39.Controls.Add(Me.Label24)
        Me.Panel39.Location = New System.Drawing.Point(51, 85)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(266, 59)
        Me.Panel39.TabIndex = 119
        Me.Panel39.Visible = False
        '
        'Label24
        '
        Me.Label24.Image = My.Resources.Resources.LoaderIcon
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(13, 7)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 38)
        Me.Label24.TabIndex = 74
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.Panel39)
        Me.panel2.Controls.Add(Me.Panel4)
        Me.panel2.Controls.Add(Me.lstContactDetails)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel2.Location = New System.Drawing.Point(4, 4)
        Me.panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(714, 574)
        Me.panel2.TabIndex = 0
        '
        'lstContactDetails
        '
        Me.lstContactDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.lstContactDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstContactDetails.FullRowSelect = True
        Me.lstContactDetails.GridLines = True
        Me.lstContactDetails.Location = New System.Drawing.Point(0, 0)
        Me.lstContactDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstContactDetails.Name = "lstContactDetails"
        Me.lstContactDetails.Size = New System.Drawing.Size(714, 574)
        Me.lstContactDetails.TabIndex = 0
        Me.lstContactDetails.UseCompatibleStateImageBehavior = False
        Me.lstContactDetails.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Full Name"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Company"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Job Title"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Business Phone Number"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Business Fax"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Home Phone Number"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Home Phone Fax"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Email IDs"
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Website"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "IM Address"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Business"
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Home"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Others"
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Profile"
        Me.ColumnHeader14.Width = 120
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 46)
        '
        'tlbPointer0
        '
        Me.tlbPointer0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPointer0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPointer0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPointer0.Name = "tlbPointer0"
        Me.tlbPointer0.Size = New System.Drawing.Size(0, 43)
        Me.tlbPointer0.Visible = False
        '
        'ToolStrip5
        '
        Me.ToolStrip5.AllowItemReorder = True
        Me.ToolStrip5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbPointer0, Me.tlbSave, Me.ToolStripSeparator15, Me.tlbRemoveSelected, Me.ToolStripSeparator16, Me.tlbEmptyList, Me.ToolStripSeparator12})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 582)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(722, 46)
        Me.ToolStrip5.Stretch = True
        Me.ToolStrip5.TabIndex = 76
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'tlbSave
        '
        Me.tlbSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tlbSave.ForeColor = System.Drawing.Color.Firebrick
        Me.tlbSave.Image = My.Resources.Resources.page_save_16
        Me.tlbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbSave.Name = "tlbSave"
        Me.tlbSave.Size = New System.Drawing.Size(96, 43)
        Me.tlbSave.Text = "Save List"
        '
        'tlbRemoveSelected
        '
        Me.tlbRemoveSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tlbRemoveSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.tlbRemoveSelected.Image = My.Resources.Resources._1290358183_media_playlist_clear1
        Me.tlbRemoveSelected.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbRemoveSelected.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbRemoveSelected.Name = "tlbRemoveSelected"
        Me.tlbRemoveSelected.Size = New System.Drawing.Size(166, 43)
        Me.tlbRemoveSelected.Text = "Remove Selected"
        '
        'tlbEmptyList
        '
        Me.tlbEmptyList.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tlbEmptyList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.tlbEmptyList.Image = My.Resources.Resources._1335336825_emptytrash
        Me.tlbEmptyList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEmptyList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbEmptyList.Name = "tlbEmptyList"
        Me.tlbEmptyList.Size = New System.Drawing.Size(108, 43)
        Me.tlbEmptyList.Text = "Empty List"
        '
        'tableLayoutPanel3
        '
        Me.tableLayoutPanel3.ColumnCount = 1
        Me.tableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel3.Controls.Add(Me.ToolStrip5, 0, 1)
        Me.tableLayoutPanel3.Controls.Add(Me.panel2, 0, 0)
        Me.tableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel3.Location = New System.Drawing.Point(4, 4)
        Me.tableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tableLayoutPanel3.Name = "tableLayoutPanel3"
        Me.tableLayoutPanel3.RowCount = 2
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.76596!))
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.234043!))
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tableLayoutPanel3.Size = New System.Drawing.Size(722, 628)
        Me.tableLayoutPanel3.TabIndex = 0
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.tableLayoutPanel3)
        Me.tabPage3.ImageIndex = 0
        Me.tabPage3.Location = New System.Drawing.Point(4, 25)
        Me.tabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage3.Size = New System.Drawing.Size(730, 636)
        Me.tabPage3.TabIndex = 1
        Me.tabPage3.Text = "Extracted Contact List"
        Me.tabPage3.UseVisualStyleBackColor = True
        '
        'tabControl3
        '
        Me.tabControl3.Controls.Add(Me.tabPage3)
        Me.tabControl3.Controls.Add(Me.TabPage7)
        Me.tabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl3.ImageList = Me.ImageList1
        Me.tabControl3.Location = New System.Drawing.Point(0, 0)
        Me.tabControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabControl3.Name = "tabControl3"
        Me.tabControl3.SelectedIndex = 0
        Me.tabControl3.Size = New System.Drawing.Size(738, 665)
        Me.tabControl3.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage7.Size = New System.Drawing.Size(729, 637)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "PST File"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.NumberslistView, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.09402!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.905983!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(721, 629)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.btnPSTSave, Me.ToolStripSeparator1, Me.btnPSTRemove, Me.ToolStripSeparator3, Me.btnPSTEmpty, Me.ToolStripSeparator4, Me.btnFilter, Me.btnRemoveFilter})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 579)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(721, 50)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 77
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 47)
        Me.ToolStripLabel1.Visible = False
        '
        'btnPSTSave
        '
        Me.btnPSTSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnPSTSave.ForeColor = System.Drawing.Color.Firebrick
        Me.btnPSTSave.Image = My.Resources.Resources.page_save_16
        Me.btnPSTSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPSTSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPSTSave.Name = "btnPSTSave"
        Me.btnPSTSave.Size = New System.Drawing.Size(96, 47)
        Me.btnPSTSave.Text = "Save List"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 50)
        '
        'btnPSTRemove
        '
        Me.btnPSTRemove.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnPSTRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.btnPSTRemove.Image = My.Resources.Resources._1290358183_media_playlist_clear1
        Me.btnPSTRemove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPSTRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPSTRemove.Name = "btnPSTRemove"
        Me.btnPSTRemove.Size = New System.Drawing.Size(166, 47)
        Me.btnPSTRemove.Text = "Remove Selected"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 50)
        '
        'btnPSTEmpty
        '
        Me.btnPSTEmpty.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnPSTEmpty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.btnPSTEmpty.Image = My.Resources.Resources._1335336825_emptytrash
        Me.btnPSTEmpty.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPSTEmpty.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPSTEmpty.Name = "btnPSTEmpty"
        Me.btnPSTEmpty.Size = New System.Drawing.Size(108, 47)
        Me.btnPSTEmpty.Text = "Empty List"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 50)
        '
        'btnFilter
        '
        Me.btnFilter.Image = My.Resources.Resources.filter_16x16
        Me.btnFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(66, 47)
        Me.btnFilter.Text = "Filter"
        '
        'btnRemoveFilter
        '
        Me.btnRemoveFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnRemoveFilter.Enabled = False
        Me.btnRemoveFilter.Image = CType(resources.GetObject("btnRemoveFilter.Image"), System.Drawing.Image)
        Me.btnRemoveFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRemoveFilter.Name = "btnRemoveFilter"
        Me.btnRemoveFilter.Size = New System.Drawing.Size(104, 47)
        Me.btnRemoveFilter.Text = "Remove Filter"
        '
        'NumberslistView
        '
        Me.NumberslistView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16})
        Me.NumberslistView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumberslistView.FullRowSelect = True
        Me.NumberslistView.GridLines = True
        Me.NumberslistView.Location = New System.Drawing.Point(4, 4)
        Me.NumberslistView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NumberslistView.Name = "NumberslistView"
        Me.NumberslistView.Size = New System.Drawing.Size(713, 571)
        Me.NumberslistView.TabIndex = 0
        Me.NumberslistView.UseCompatibleStateImageBehavior = False
        Me.NumberslistView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Sr. No."
        Me.ColumnHeader15.Width = 94
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Numbers"
        Me.ColumnHeader16.Width = 200
        '
        'btnStartPST
        '
        Me.btnStartPST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnStartPST.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartPST.ForeColor = System.Drawing.Color.DarkRed
        Me.btnStartPST.Location = New System.Drawing.Point(0, 0)
        Me.btnStartPST.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStartPST.Name = "btnStartPST"
        Me.btnStartPST.Size = New System.Drawing.Size(83, 85)
        Me.btnStartPST.TabIndex = 1
        Me.btnStartPST.Text = "Start"
        Me.btnStartPST.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnStop.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(0, 0)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(83, 85)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(462, 85)
        Me.TreeView1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnStartPST)
        Me.Panel5.Controls.Add(Me.btnStop)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(462, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(83, 85)
        Me.Panel5.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TreeView1, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(545, 85)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(545, 85)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "PST Files"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'splitContainer1
        '
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.Location = New System.Drawing.Point(4, 35)
        Me.splitContainer1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.tableLayoutPanel2)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.tabControl3)
        Me.splitContainer1.Size = New System.Drawing.Size(1323, 665)
        Me.splitContainer1.SplitterDistance = 580
        Me.splitContainer1.SplitterWidth = 5
        Me.splitContainer1.TabIndex = 0
        '
        'tableLayoutPanel2
        '
        Me.tableLayoutPanel2.ColumnCount = 1
        Me.tableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel2.Controls.Add(Me.tabControl2, 0, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.tabControl1, 0, 0)
        Me.tableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.tableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        Me.tableLayoutPanel2.RowCount = 2
        Me.tableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.45328!))
        Me.tableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.54672!))
        Me.tableLayoutPanel2.Size = New System.Drawing.Size(580, 665)
        Me.tableLayoutPanel2.TabIndex = 0
        '
        'tabControl2
        '
        Me.tabControl2.Controls.Add(Me.tabPage1)
        Me.tabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl2.ImageList = Me.ImageList1
        Me.tabControl2.Location = New System.Drawing.Point(4, 166)
        Me.tabControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabControl2.Name = "tabControl2"
        Me.tabControl2.SelectedIndex = 0
        Me.tabControl2.Size = New System.Drawing.Size(572, 495)
        Me.tabControl2.TabIndex = 1
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.panel3)
        Me.tabPage1.ImageIndex = 2
        Me.tabPage1.Location = New System.Drawing.Point(4, 25)
        Me.tabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage1.Size = New System.Drawing.Size(564, 466)
        Me.tabPage1.TabIndex = 1
        Me.tabPage1.Text = "Select Contact Fields"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'panel3
        '
        Me.panel3.AutoScroll = True
        Me.panel3.Controls.Add(Me.groupBox5)
        Me.panel3.Controls.Add(Me.groupBox1)
        Me.panel3.Controls.Add(Me.groupBox3)
        Me.panel3.Controls.Add(Me.btnExtract)
        Me.panel3.Controls.Add(Me.groupBox2)
        Me.panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel3.Location = New System.Drawing.Point(4, 4)
        Me.panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(556, 458)
        Me.panel3.TabIndex = 0
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.chkOther)
        Me.groupBox5.Controls.Add(Me.chkHome)
        Me.groupBox5.Controls.Add(Me.chkBusiness)
        Me.groupBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.groupBox5.Location = New System.Drawing.Point(288, 299)
        Me.groupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox5.Size = New System.Drawing.Size(260, 66)
        Me.groupBox5.TabIndex = 0
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Address Info"
        '
        'chkOther
        '
        Me.chkOther.AutoSize = True
        Me.chkOther.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOther.ForeColor = System.Drawing.Color.Firebrick
        Me.chkOther.Location = New System.Drawing.Point(188, 26)
        Me.chkOther.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(70, 24)
        Me.chkOther.TabIndex = 1
        Me.chkOther.Text = "Other"
        Me.chkOther.UseVisualStyleBackColor = True
        '
        'chkHome
        '
        Me.chkHome.AutoSize = True
        Me.chkHome.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHome.ForeColor = System.Drawing.Color.Firebrick
        Me.chkHome.Location = New System.Drawing.Point(104, 26)
        Me.chkHome.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkHome.Name = "chkHome"
        Me.chkHome.Size = New System.Drawing.Size(72, 24)
        Me.chkHome.TabIndex = 1
        Me.chkHome.Text = "Home"
        Me.chkHome.UseVisualStyleBackColor = True
        '
        'chkBusiness
        '
        Me.chkBusiness.AutoSize = True
        Me.chkBusiness.Checked = True
        Me.chkBusiness.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBusiness.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBusiness.ForeColor = System.Drawing.Color.Firebrick
        Me.chkBusiness.Location = New System.Drawing.Point(8, 26)
        Me.chkBusiness.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBusiness.Name = "chkBusiness"
        Me.chkBusiness.Size = New System.Drawing.Size(88, 24)
        Me.chkBusiness.TabIndex = 1
        Me.chkBusiness.Text = "Business"
        Me.chkBusiness.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.chkJobtitle)
        Me.groupBox1.Controls.Add(Me.chkCompany)
        Me.groupBox1.Controls.Add(Me.groupBox4)
        Me.groupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.groupBox1.Location = New System.Drawing.Point(4, 4)
        Me.groupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox1.Size = New System.Drawing.Size(544, 161)
        Me.groupBox1.TabIndex = 0
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Personal Info"
        '
        'chkJobtitle
        '
        Me.chkJobtitle.AutoSize = True
        Me.chkJobtitle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJobtitle.ForeColor = System.Drawing.Color.Firebrick
        Me.chkJobtitle.Location = New System.Drawing.Point(304, 69)
        Me.chkJobtitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkJobtitle.Name = "chkJobtitle"
        Me.chkJobtitle.Size = New System.Drawing.Size(88, 24)
        Me.chkJobtitle.TabIndex = 1
        Me.chkJobtitle.Text = "Job Title"
        Me.chkJobtitle.UseVisualStyleBackColor = True
        '
        'chkCompany
        '
        Me.chkCompany.AutoSize = True
        Me.chkCompany.Checked = True
        Me.chkCompany.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCompany.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompany.ForeColor = System.Drawing.Color.Firebrick
        Me.chkCompany.Location = New System.Drawing.Point(304, 38)
        Me.chkCompany.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.Size = New System.Drawing.Size(96, 24)
        Me.chkCompany.TabIndex = 1
        Me.chkCompany.Text = "Company"
        Me.chkCompany.UseVisualStyleBackColor = True
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.chkFullName)
        Me.groupBox4.Controls.Add(Me.chkFirstName)
        Me.groupBox4.Controls.Add(Me.checkBox5)
        Me.groupBox4.Controls.Add(Me.chkLastName)
        Me.groupBox4.Controls.Add(Me.chkMiddleName)
        Me.groupBox4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox4.ForeColor = System.Drawing.Color.Firebrick
        Me.groupBox4.Location = New System.Drawing.Point(11, 27)
        Me.groupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox4.Size = New System.Drawing.Size(267, 119)
        Me.groupBox4.TabIndex = 0
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "      Full Name"
        '
        'chkFullName
        '
        Me.chkFullName.AutoSize = True
        Me.chkFullName.Checked = True
        Me.chkFullName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFullName.Location = New System.Drawing.Point(9, 0)
        Me.chkFullName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkFullName.Name = "chkFullName"
        Me.chkFullName.Size = New System.Drawing.Size(18, 17)
        Me.chkFullName.TabIndex = 1
        Me.chkFullName.UseVisualStyleBackColor = True
        '
        'chkFirstName
        '
        Me.chkFirstName.AutoSize = True
        Me.chkFirstName.Checked = True
        Me.chkFirstName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFirstName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFirstName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkFirstName.Location = New System.Drawing.Point(9, 32)
        Me.chkFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkFirstName.Name = "chkFirstName"
        Me.chkFirstName.Size = New System.Drawing.Size(97, 23)
        Me.chkFirstName.TabIndex = 1
        Me.chkFirstName.Text = "First Name"
        Me.chkFirstName.UseVisualStyleBackColor = True
        '
        'checkBox5
        '
        Me.checkBox5.AutoSize = True
        Me.checkBox5.Checked = True
        Me.checkBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkBox5.Location = New System.Drawing.Point(161, 32)
        Me.checkBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.checkBox5.Name = "checkBox5"
        Me.checkBox5.Size = New System.Drawing.Size(56, 23)
        Me.checkBox5.TabIndex = 1
        Me.checkBox5.Text = "Title"
        Me.checkBox5.UseVisualStyleBackColor = True
        '
        'chkLastName
        '
        Me.chkLastName.AutoSize = True
        Me.chkLastName.Checked = True
        Me.chkLastName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLastName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLastName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkLastName.Location = New System.Drawing.Point(9, 89)
        Me.chkLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkLastName.Name = "chkLastName"
        Me.chkLastName.Size = New System.Drawing.Size(96, 23)
        Me.chkLastName.TabIndex = 1
        Me.chkLastName.Text = "Last Name"
        Me.chkLastName.UseVisualStyleBackColor = True
        '
        'chkMiddleName
        '
        Me.chkMiddleName.AutoSize = True
        Me.chkMiddleName.Checked = True
        Me.chkMiddleName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMiddleName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMiddleName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkMiddleName.Location = New System.Drawing.Point(9, 60)
        Me.chkMiddleName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkMiddleName.Name = "chkMiddleName"
        Me.chkMiddleName.Size = New System.Drawing.Size(113, 23)
        Me.chkMiddleName.TabIndex = 1
        Me.chkMiddleName.Text = "Middle Name"
        Me.chkMiddleName.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.chkIm)
        Me.groupBox3.Controls.Add(Me.chkWeb)
        Me.groupBox3.Controls.Add(Me.chkEmail)
        Me.groupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.groupBox3.Location = New System.Drawing.Point(288, 170)
        Me.groupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox3.Size = New System.Drawing.Size(260, 122)
        Me.groupBox3.TabIndex = 0
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Web Info"
        '
        'chkIm
        '
        Me.chkIm.AutoSize = True
        Me.chkIm.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIm.ForeColor = System.Drawing.Color.Firebrick
        Me.chkIm.Location = New System.Drawing.Point(11, 89)
        Me.chkIm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkIm.Name = "chkIm"
        Me.chkIm.Size = New System.Drawing.Size(107, 24)
        Me.chkIm.TabIndex = 1
        Me.chkIm.Text = "IM Address"
        Me.chkIm.UseVisualStyleBackColor = True
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Checked = True
        Me.chkWeb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWeb.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWeb.ForeColor = System.Drawing.Color.Firebrick
        Me.chkWeb.Location = New System.Drawing.Point(11, 58)
        Me.chkWeb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(85, 24)
        Me.chkWeb.TabIndex = 1
        Me.chkWeb.Text = "Website"
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Checked = True
        Me.chkEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEmail.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmail.ForeColor = System.Drawing.Color.Firebrick
        Me.chkEmail.Location = New System.Drawing.Point(11, 27)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(93, 24)
        Me.chkEmail.TabIndex = 1
        Me.chkEmail.Text = "Email IDs"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'btnExtract
        '
        Me.btnExtract.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnExtract.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExtract.Image = My.Resources.Resources._1308144913_tick_circle_frame
        Me.btnExtract.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExtract.Location = New System.Drawing.Point(0, 416)
        Me.btnExtract.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExtract.Name = "btnExtract"
        Me.btnExtract.Size = New System.Drawing.Size(556, 42)
        Me.btnExtract.TabIndex = 2
        Me.btnExtract.Text = "Start Extracting Contact"
        Me.btnExtract.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.chkHomeFax)
        Me.groupBox2.Controls.Add(Me.chkHomePhone)
        Me.groupBox2.Controls.Add(Me.chkBsnsFax)
        Me.groupBox2.Controls.Add(Me.chkAllPhone)
        Me.groupBox2.Controls.Add(Me.chkBsnsPhone)
        Me.groupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.groupBox2.Location = New System.Drawing.Point(4, 170)
        Me.groupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupBox2.Size = New System.Drawing.Size(277, 196)
        Me.groupBox2.TabIndex = 0
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Phone Info"
        '
        'chkHomeFax
        '
        Me.chkHomeFax.AutoSize = True
        Me.chkHomeFax.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomeFax.ForeColor = System.Drawing.Color.Firebrick
        Me.chkHomeFax.Location = New System.Drawing.Point(11, 153)
        Me.chkHomeFax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkHomeFax.Name = "chkHomeFax"
        Me.chkHomeFax.Size = New System.Drawing.Size(147, 24)
        Me.chkHomeFax.TabIndex = 1
        Me.chkHomeFax.Text = "Home Phone Fax"
        Me.chkHomeFax.UseVisualStyleBackColor = True
        '
        'chkHomePhone
        '
        Me.chkHomePhone.AutoSize = True
        Me.chkHomePhone.Checked = True
        Me.chkHomePhone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHomePhone.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomePhone.ForeColor = System.Drawing.Color.Firebrick
        Me.chkHomePhone.Location = New System.Drawing.Point(11, 122)
        Me.chkHomePhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkHomePhone.Name = "chkHomePhone"
        Me.chkHomePhone.Size = New System.Drawing.Size(187, 24)
        Me.chkHomePhone.TabIndex = 1
        Me.chkHomePhone.Text = "Home Phone Numbers"
        Me.chkHomePhone.UseVisualStyleBackColor = True
        '
        'chkBsnsFax
        '
        Me.chkBsnsFax.AutoSize = True
        Me.chkBsnsFax.Checked = True
        Me.chkBsnsFax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBsnsFax.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBsnsFax.ForeColor = System.Drawing.Color.Firebrick
        Me.chkBsnsFax.Location = New System.Drawing.Point(11, 91)
        Me.chkBsnsFax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBsnsFax.Name = "chkBsnsFax"
        Me.chkBsnsFax.Size = New System.Drawing.Size(115, 24)
        Me.chkBsnsFax.TabIndex = 1
        Me.chkBsnsFax.Text = "Business Fax"
        Me.chkBsnsFax.UseVisualStyleBackColor = True
        '
        'chkAllPhone
        '
        Me.chkAllPhone.AutoSize = True
        Me.chkAllPhone.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllPhone.ForeColor = System.Drawing.Color.Firebrick
        Me.chkAllPhone.Location = New System.Drawing.Point(11, 30)
        Me.chkAllPhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkAllPhone.Name = "chkAllPhone"
        Me.chkAllPhone.Size = New System.Drawing.Size(164, 24)
        Me.chkAllPhone.TabIndex = 1
        Me.chkAllPhone.Text = "All Phone Numbers"
        Me.chkAllPhone.UseVisualStyleBackColor = True
        '
        'chkBsnsPhone
        '
        Me.chkBsnsPhone.AutoSize = True
        Me.chkBsnsPhone.Checked = True
        Me.chkBsnsPhone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBsnsPhone.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBsnsPhone.ForeColor = System.Drawing.Color.Firebrick
        Me.chkBsnsPhone.Location = New System.Drawing.Point(11, 60)
        Me.chkBsnsPhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBsnsPhone.Name = "chkBsnsPhone"
        Me.chkBsnsPhone.Size = New System.Drawing.Size(203, 24)
        Me.chkBsnsPhone.TabIndex = 1
        Me.chkBsnsPhone.Text = "Business Phone Numbers"
        Me.chkBsnsPhone.UseVisualStyleBackColor = True
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl1.ImageList = Me.ImageList1
        Me.tabControl1.Location = New System.Drawing.Point(4, 4)
        Me.tabControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(572, 154)
        Me.tabControl1.TabIndex = 0
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.panel1)
        Me.tabPage2.ImageIndex = 1
        Me.tabPage2.Location = New System.Drawing.Point(4, 25)
        Me.tabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPage2.Size = New System.Drawing.Size(564, 125)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Select Outlook Profiles"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.TabControl5)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel1.Location = New System.Drawing.Point(4, 4)
        Me.panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(556, 117)
        Me.panel1.TabIndex = 0
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage5)
        Me.TabControl5.Controls.Add(Me.TabPage6)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(0, 0)
        Me.TabControl5.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.Padding = New System.Drawing.Point(6, 0)
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(556, 117)
        Me.TabControl5.TabIndex = 0
        '
        'lblCounter
        '
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(17, 22)
        Me.lblCounter.Text = "0"
        '
        'lblFiles
        '
        Me.lblFiles.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblFiles.Name = "lblFiles"
        Me.lblFiles.Size = New System.Drawing.Size(0, 25)
        '
        'lblStatus
        '
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(49, 25)
        Me.lblStatus.Spring = True
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip7.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.lblFiles, Me.lblTotalWord, Me.lblCounter})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 704)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip7.Size = New System.Drawing.Size(108, 25)
        Me.ToolStrip7.Stretch = True
        Me.ToolStrip7.TabIndex = 78
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'lblTotalWord
        '
        Me.lblTotalWord.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTotalWord.Name = "lblTotalWord"
        Me.lblTotalWord.Size = New System.Drawing.Size(0, 25)
        '
        'mnuEmpty
        '
        Me.mnuEmpty.Name = "mnuEmpty"
        Me.mnuEmpty.Size = New System.Drawing.Size(218, 28)
        Me.mnuEmpty.Text = "Empty List"
        '
        'mnuRemoveSelected
        '
        Me.mnuRemoveSelected.Name = "mnuRemoveSelected"
        Me.mnuRemoveSelected.Size = New System.Drawing.Size(218, 28)
        Me.mnuRemoveSelected.Text = "Remove Selected"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(215, 6)
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(218, 28)
        Me.mnuSave.Text = "Save List"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.ToolStripSeparator8, Me.mnuRemoveSelected, Me.mnuEmpty})
        Me.ToolsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ToolsToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.ToolsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(60, 27)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(185, 28)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(182, 6)
        '
        'mnuAddFolder
        '
        Me.mnuAddFolder.Name = "mnuAddFolder"
        Me.mnuAddFolder.Size = New System.Drawing.Size(185, 28)
        Me.mnuAddFolder.Text = "Start Extract"
        '
        'mnuSelectProfile
        '
        Me.mnuSelectProfile.Name = "mnuSelectProfile"
        Me.mnuSelectProfile.Size = New System.Drawing.Size(185, 28)
        Me.mnuSelectProfile.Text = "Select Profile"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectProfile, Me.mnuAddFolder, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.FileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(48, 27)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'menuMain
        '
        Me.menuMain.BackColor = System.Drawing.Color.Transparent
        Me.menuMain.Dock = System.Windows.Forms.DockStyle.None
        Me.menuMain.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.menuMain.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.menuMain.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.menuMain.Size = New System.Drawing.Size(176, 31)
        Me.menuMain.TabIndex = 2
        Me.menuMain.Text = "MenuStrip1"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 1
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.Controls.Add(Me.ToolStrip7, 0, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.menuMain, 0, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.splitContainer1, 0, 1)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.tableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 3
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(1331, 732)
        Me.tableLayoutPanel1.TabIndex = 3
        '
        'profilethread
        '
        Me.profilethread.WorkerSupportsCancellation = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(181, 28)
        Me.ToolStripMenuItem3.Text = "Help"
        '
        'mnuActivate
        '
        Me.mnuActivate.Name = "mnuActivate"
        Me.mnuActivate.Size = New System.Drawing.Size(181, 28)
        Me.mnuActivate.Text = "Activate"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(181, 28)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.mnuActivate, Me.ToolStripSeparator2, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.HelpToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(58, 27)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1331, 732)
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Outlook Contact Detail Extractor"
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.tableLayoutPanel3.ResumeLayout(False)
        Me.tableLayoutPanel3.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.tabControl3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.tabControl2.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage2.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
