Partial Class Lista_00
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lista_00))
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage_ProjectData = New System.Windows.Forms.TabPage()
        Me.GroupBox_Create = New System.Windows.Forms.GroupBox()
        Me.TextBox_Revision = New System.Windows.Forms.TextBox()
        Me.Label_Revision = New System.Windows.Forms.Label()
        Me.TextBox_RevDescription = New System.Windows.Forms.TextBox()
        Me.Label_RevDescription = New System.Windows.Forms.Label()
        Me.PictureBox_Create = New System.Windows.Forms.PictureBox()
        Me.TextBox_Checked = New System.Windows.Forms.TextBox()
        Me.TextBox_Create = New System.Windows.Forms.TextBox()
        Me.TextBox_DocumentNo = New System.Windows.Forms.TextBox()
        Me.Label_DocumentNo = New System.Windows.Forms.Label()
        Me.Label_Checked = New System.Windows.Forms.Label()
        Me.Label_Create = New System.Windows.Forms.Label()
        Me.GroupBox_Project = New System.Windows.Forms.GroupBox()
        Me.RichTextBox_ProjectAdress = New System.Windows.Forms.RichTextBox()
        Me.Label_ProjectAdress = New System.Windows.Forms.Label()
        Me.PictureBox_Project = New System.Windows.Forms.PictureBox()
        Me.TextBox_ProjectNo = New System.Windows.Forms.TextBox()
        Me.TextBox_ProjectName = New System.Windows.Forms.TextBox()
        Me.Label_ProjectNo = New System.Windows.Forms.Label()
        Me.Label_ProjectName = New System.Windows.Forms.Label()
        Me.GroupBox_Investor = New System.Windows.Forms.GroupBox()
        Me.RichTextBox_InvestorAdress = New System.Windows.Forms.RichTextBox()
        Me.Button_LogoDelete = New System.Windows.Forms.Button()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        Me.Label_InvestorAdress = New System.Windows.Forms.Label()
        Me.PictureBox_Investor = New System.Windows.Forms.PictureBox()
        Me.TextBox_InvestorName = New System.Windows.Forms.TextBox()
        Me.Label_InvestorName = New System.Windows.Forms.Label()
        Me.TabPage_Conditions = New System.Windows.Forms.TabPage()
        Me.GroupBox_PED = New System.Windows.Forms.GroupBox()
        Me.ComboBox_ModuleType = New System.Windows.Forms.ComboBox()
        Me.Label_ModuleType = New System.Windows.Forms.Label()
        Me.PictureBox_CEStatus = New System.Windows.Forms.PictureBox()
        Me.TextBox_PSxDNFactor = New System.Windows.Forms.TextBox()
        Me.TextBox_MainDimeter = New System.Windows.Forms.TextBox()
        Me.Label_PSxDNFactor = New System.Windows.Forms.Label()
        Me.Label_MainDimeter = New System.Windows.Forms.Label()
        Me.TextBox_PEDCat = New System.Windows.Forms.TextBox()
        Me.Label_PEDCat = New System.Windows.Forms.Label()
        Me.GroupBox_Factor = New System.Windows.Forms.GroupBox()
        Me.Button_TSHelp = New System.Windows.Forms.Button()
        Me.ComboBox_PneumaticType = New System.Windows.Forms.ComboBox()
        Me.TextBox_TestPressure = New System.Windows.Forms.TextBox()
        Me.ComboBox_TestPressureType = New System.Windows.Forms.ComboBox()
        Me.Label_TestPressure = New System.Windows.Forms.Label()
        Me.Label_TestPressureType = New System.Windows.Forms.Label()
        Me.TextBox_Insulation = New System.Windows.Forms.TextBox()
        Me.TextBox_Temperature = New System.Windows.Forms.TextBox()
        Me.Label_Insulation = New System.Windows.Forms.Label()
        Me.TextBox_Pressure = New System.Windows.Forms.TextBox()
        Me.Label_Temperature = New System.Windows.Forms.Label()
        Me.Label_Pressure = New System.Windows.Forms.Label()
        Me.TextBox_C2 = New System.Windows.Forms.TextBox()
        Me.TextBox_C0 = New System.Windows.Forms.TextBox()
        Me.Label_C2 = New System.Windows.Forms.Label()
        Me.Label_C0 = New System.Windows.Forms.Label()
        Me.GroupBox_Clasification = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Group02 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Group01 = New System.Windows.Forms.RadioButton()
        Me.GroupBox_MediumClass = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Liquid = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Gas = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Fluid = New System.Windows.Forms.GroupBox()
        Me.Button_Fluid = New System.Windows.Forms.Button()
        Me.TextBox_FluidDensity = New System.Windows.Forms.TextBox()
        Me.TextBox_FluidName = New System.Windows.Forms.TextBox()
        Me.Label_FluidDensity = New System.Windows.Forms.Label()
        Me.Label_FluidName = New System.Windows.Forms.Label()
        Me.GroupBox_TAGNumber = New System.Windows.Forms.GroupBox()
        Me.TextBox_TAGNumber = New System.Windows.Forms.TextBox()
        Me.Label_TAGNumber = New System.Windows.Forms.Label()
        Me.TextBox_PipeName = New System.Windows.Forms.TextBox()
        Me.Label_PipeName = New System.Windows.Forms.Label()
        Me.TabPage_PipeItems = New System.Windows.Forms.TabPage()
        Me.GroupBox_PipeItemsList = New System.Windows.Forms.GroupBox()
        Me.DataGridView_PipeItems = New System.Windows.Forms.DataGridView()
        Me.TabPage_Remarks = New System.Windows.Forms.TabPage()
        Me.GroupBox_RemarksList = New System.Windows.Forms.GroupBox()
        Me.DataGridView_Remarks = New System.Windows.Forms.DataGridView()
        Me.GroupBox_Buttons = New System.Windows.Forms.GroupBox()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Edit = New System.Windows.Forms.Button()
        Me.Button_Add = New System.Windows.Forms.Button()
        Me.Button_Back = New System.Windows.Forms.Button()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.TabControl.SuspendLayout()
        Me.TabPage_ProjectData.SuspendLayout()
        Me.GroupBox_Create.SuspendLayout()
        CType(Me.PictureBox_Create, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Project.SuspendLayout()
        CType(Me.PictureBox_Project, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Investor.SuspendLayout()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Investor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Conditions.SuspendLayout()
        Me.GroupBox_PED.SuspendLayout()
        CType(Me.PictureBox_CEStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Factor.SuspendLayout()
        Me.GroupBox_Clasification.SuspendLayout()
        Me.GroupBox_MediumClass.SuspendLayout()
        Me.GroupBox_Fluid.SuspendLayout()
        Me.GroupBox_TAGNumber.SuspendLayout()
        Me.TabPage_PipeItems.SuspendLayout()
        Me.GroupBox_PipeItemsList.SuspendLayout()
        CType(Me.DataGridView_PipeItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Remarks.SuspendLayout()
        Me.GroupBox_RemarksList.SuspendLayout()
        CType(Me.DataGridView_Remarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage_ProjectData)
        Me.TabControl.Controls.Add(Me.TabPage_Conditions)
        Me.TabControl.Controls.Add(Me.TabPage_PipeItems)
        Me.TabControl.Controls.Add(Me.TabPage_Remarks)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(5, 5)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(974, 734)
        Me.TabControl.TabIndex = 4
        '
        'TabPage_ProjectData
        '
        Me.TabPage_ProjectData.Controls.Add(Me.GroupBox_Create)
        Me.TabPage_ProjectData.Controls.Add(Me.GroupBox_Project)
        Me.TabPage_ProjectData.Controls.Add(Me.GroupBox_Investor)
        Me.TabPage_ProjectData.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_ProjectData.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage_ProjectData.Name = "TabPage_ProjectData"
        Me.TabPage_ProjectData.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage_ProjectData.Size = New System.Drawing.Size(966, 705)
        Me.TabPage_ProjectData.TabIndex = 0
        Me.TabPage_ProjectData.Text = "TabPage_ProjectData"
        Me.TabPage_ProjectData.UseVisualStyleBackColor = True
        '
        'GroupBox_Create
        '
        Me.GroupBox_Create.Controls.Add(Me.TextBox_Revision)
        Me.GroupBox_Create.Controls.Add(Me.Label_Revision)
        Me.GroupBox_Create.Controls.Add(Me.TextBox_RevDescription)
        Me.GroupBox_Create.Controls.Add(Me.Label_RevDescription)
        Me.GroupBox_Create.Controls.Add(Me.PictureBox_Create)
        Me.GroupBox_Create.Controls.Add(Me.TextBox_Checked)
        Me.GroupBox_Create.Controls.Add(Me.TextBox_Create)
        Me.GroupBox_Create.Controls.Add(Me.TextBox_DocumentNo)
        Me.GroupBox_Create.Controls.Add(Me.Label_DocumentNo)
        Me.GroupBox_Create.Controls.Add(Me.Label_Checked)
        Me.GroupBox_Create.Controls.Add(Me.Label_Create)
        Me.GroupBox_Create.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Create.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Create.Location = New System.Drawing.Point(4, 304)
        Me.GroupBox_Create.Name = "GroupBox_Create"
        Me.GroupBox_Create.Size = New System.Drawing.Size(958, 190)
        Me.GroupBox_Create.TabIndex = 3
        Me.GroupBox_Create.TabStop = False
        Me.GroupBox_Create.Text = "GroupBox_Create"
        '
        'TextBox_Revision
        '
        Me.TextBox_Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Revision.Location = New System.Drawing.Point(184, 57)
        Me.TextBox_Revision.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Revision.Name = "TextBox_Revision"
        Me.TextBox_Revision.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Revision.TabIndex = 2
        '
        'Label_Revision
        '
        Me.Label_Revision.AutoSize = True
        Me.Label_Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Revision.Location = New System.Drawing.Point(7, 59)
        Me.Label_Revision.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Revision.Name = "Label_Revision"
        Me.Label_Revision.Size = New System.Drawing.Size(102, 16)
        Me.Label_Revision.TabIndex = 39
        Me.Label_Revision.Text = "Label_Revision"
        '
        'TextBox_RevDescription
        '
        Me.TextBox_RevDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_RevDescription.Location = New System.Drawing.Point(184, 87)
        Me.TextBox_RevDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_RevDescription.Name = "TextBox_RevDescription"
        Me.TextBox_RevDescription.Size = New System.Drawing.Size(400, 23)
        Me.TextBox_RevDescription.TabIndex = 3
        '
        'Label_RevDescription
        '
        Me.Label_RevDescription.AutoSize = True
        Me.Label_RevDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RevDescription.Location = New System.Drawing.Point(7, 89)
        Me.Label_RevDescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RevDescription.Name = "Label_RevDescription"
        Me.Label_RevDescription.Size = New System.Drawing.Size(142, 16)
        Me.Label_RevDescription.TabIndex = 38
        Me.Label_RevDescription.Text = "Label_RevDescription"
        '
        'PictureBox_Create
        '
        Me.PictureBox_Create.Image = CType(resources.GetObject("PictureBox_Create.Image"), System.Drawing.Image)
        Me.PictureBox_Create.Location = New System.Drawing.Point(597, 27)
        Me.PictureBox_Create.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_Create.Name = "PictureBox_Create"
        Me.PictureBox_Create.Size = New System.Drawing.Size(85, 80)
        Me.PictureBox_Create.TabIndex = 35
        Me.PictureBox_Create.TabStop = False
        '
        'TextBox_Checked
        '
        Me.TextBox_Checked.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Checked.Location = New System.Drawing.Point(184, 147)
        Me.TextBox_Checked.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Checked.Name = "TextBox_Checked"
        Me.TextBox_Checked.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_Checked.TabIndex = 5
        '
        'TextBox_Create
        '
        Me.TextBox_Create.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Create.Location = New System.Drawing.Point(184, 117)
        Me.TextBox_Create.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Create.Name = "TextBox_Create"
        Me.TextBox_Create.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_Create.TabIndex = 4
        '
        'TextBox_DocumentNo
        '
        Me.TextBox_DocumentNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DocumentNo.Location = New System.Drawing.Point(184, 27)
        Me.TextBox_DocumentNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_DocumentNo.Name = "TextBox_DocumentNo"
        Me.TextBox_DocumentNo.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_DocumentNo.TabIndex = 1
        '
        'Label_DocumentNo
        '
        Me.Label_DocumentNo.AutoSize = True
        Me.Label_DocumentNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DocumentNo.Location = New System.Drawing.Point(7, 29)
        Me.Label_DocumentNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_DocumentNo.Name = "Label_DocumentNo"
        Me.Label_DocumentNo.Size = New System.Drawing.Size(128, 16)
        Me.Label_DocumentNo.TabIndex = 29
        Me.Label_DocumentNo.Text = "Label_DocumentNo"
        '
        'Label_Checked
        '
        Me.Label_Checked.AutoSize = True
        Me.Label_Checked.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Checked.Location = New System.Drawing.Point(7, 149)
        Me.Label_Checked.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Checked.Name = "Label_Checked"
        Me.Label_Checked.Size = New System.Drawing.Size(103, 16)
        Me.Label_Checked.TabIndex = 33
        Me.Label_Checked.Text = "Label_Checked"
        '
        'Label_Create
        '
        Me.Label_Create.AutoSize = True
        Me.Label_Create.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Create.Location = New System.Drawing.Point(7, 119)
        Me.Label_Create.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Create.Name = "Label_Create"
        Me.Label_Create.Size = New System.Drawing.Size(89, 16)
        Me.Label_Create.TabIndex = 31
        Me.Label_Create.Text = "Label_Create"
        '
        'GroupBox_Project
        '
        Me.GroupBox_Project.Controls.Add(Me.RichTextBox_ProjectAdress)
        Me.GroupBox_Project.Controls.Add(Me.Label_ProjectAdress)
        Me.GroupBox_Project.Controls.Add(Me.PictureBox_Project)
        Me.GroupBox_Project.Controls.Add(Me.TextBox_ProjectNo)
        Me.GroupBox_Project.Controls.Add(Me.TextBox_ProjectName)
        Me.GroupBox_Project.Controls.Add(Me.Label_ProjectNo)
        Me.GroupBox_Project.Controls.Add(Me.Label_ProjectName)
        Me.GroupBox_Project.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Project.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Project.Location = New System.Drawing.Point(4, 139)
        Me.GroupBox_Project.Name = "GroupBox_Project"
        Me.GroupBox_Project.Size = New System.Drawing.Size(958, 165)
        Me.GroupBox_Project.TabIndex = 2
        Me.GroupBox_Project.TabStop = False
        Me.GroupBox_Project.Text = "GroupBox_Project"
        '
        'RichTextBox_ProjectAdress
        '
        Me.RichTextBox_ProjectAdress.Location = New System.Drawing.Point(184, 58)
        Me.RichTextBox_ProjectAdress.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox_ProjectAdress.Name = "RichTextBox_ProjectAdress"
        Me.RichTextBox_ProjectAdress.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox_ProjectAdress.Size = New System.Drawing.Size(400, 60)
        Me.RichTextBox_ProjectAdress.TabIndex = 2
        Me.RichTextBox_ProjectAdress.Text = ""
        '
        'Label_ProjectAdress
        '
        Me.Label_ProjectAdress.AutoSize = True
        Me.Label_ProjectAdress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProjectAdress.Location = New System.Drawing.Point(8, 60)
        Me.Label_ProjectAdress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ProjectAdress.Name = "Label_ProjectAdress"
        Me.Label_ProjectAdress.Size = New System.Drawing.Size(134, 16)
        Me.Label_ProjectAdress.TabIndex = 31
        Me.Label_ProjectAdress.Text = "Label_ProjectAdress"
        '
        'PictureBox_Project
        '
        Me.PictureBox_Project.Image = My.Resources.Resources.Description_64x64
        Me.PictureBox_Project.Location = New System.Drawing.Point(597, 27)
        Me.PictureBox_Project.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_Project.Name = "PictureBox_Project"
        Me.PictureBox_Project.Size = New System.Drawing.Size(85, 80)
        Me.PictureBox_Project.TabIndex = 29
        Me.PictureBox_Project.TabStop = False
        '
        'TextBox_ProjectNo
        '
        Me.TextBox_ProjectNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_ProjectNo.Location = New System.Drawing.Point(184, 125)
        Me.TextBox_ProjectNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_ProjectNo.Name = "TextBox_ProjectNo"
        Me.TextBox_ProjectNo.Size = New System.Drawing.Size(400, 23)
        Me.TextBox_ProjectNo.TabIndex = 3
        '
        'TextBox_ProjectName
        '
        Me.TextBox_ProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_ProjectName.Location = New System.Drawing.Point(184, 27)
        Me.TextBox_ProjectName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_ProjectName.Name = "TextBox_ProjectName"
        Me.TextBox_ProjectName.Size = New System.Drawing.Size(400, 23)
        Me.TextBox_ProjectName.TabIndex = 1
        '
        'Label_ProjectNo
        '
        Me.Label_ProjectNo.AutoSize = True
        Me.Label_ProjectNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProjectNo.Location = New System.Drawing.Point(8, 128)
        Me.Label_ProjectNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ProjectNo.Name = "Label_ProjectNo"
        Me.Label_ProjectNo.Size = New System.Drawing.Size(109, 16)
        Me.Label_ProjectNo.TabIndex = 26
        Me.Label_ProjectNo.Text = "Label_ProjectNo"
        '
        'Label_ProjectName
        '
        Me.Label_ProjectName.AutoSize = True
        Me.Label_ProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProjectName.Location = New System.Drawing.Point(8, 30)
        Me.Label_ProjectName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ProjectName.Name = "Label_ProjectName"
        Me.Label_ProjectName.Size = New System.Drawing.Size(128, 16)
        Me.Label_ProjectName.TabIndex = 25
        Me.Label_ProjectName.Text = "Label_ProjectName"
        '
        'GroupBox_Investor
        '
        Me.GroupBox_Investor.Controls.Add(Me.RichTextBox_InvestorAdress)
        Me.GroupBox_Investor.Controls.Add(Me.Button_LogoDelete)
        Me.GroupBox_Investor.Controls.Add(Me.PictureBox_Logo)
        Me.GroupBox_Investor.Controls.Add(Me.Label_InvestorAdress)
        Me.GroupBox_Investor.Controls.Add(Me.PictureBox_Investor)
        Me.GroupBox_Investor.Controls.Add(Me.TextBox_InvestorName)
        Me.GroupBox_Investor.Controls.Add(Me.Label_InvestorName)
        Me.GroupBox_Investor.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Investor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Investor.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox_Investor.Name = "GroupBox_Investor"
        Me.GroupBox_Investor.Size = New System.Drawing.Size(958, 135)
        Me.GroupBox_Investor.TabIndex = 1
        Me.GroupBox_Investor.TabStop = False
        Me.GroupBox_Investor.Text = "GroupBox_Investor"
        '
        'RichTextBox_InvestorAdress
        '
        Me.RichTextBox_InvestorAdress.Location = New System.Drawing.Point(184, 54)
        Me.RichTextBox_InvestorAdress.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox_InvestorAdress.Name = "RichTextBox_InvestorAdress"
        Me.RichTextBox_InvestorAdress.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox_InvestorAdress.Size = New System.Drawing.Size(400, 60)
        Me.RichTextBox_InvestorAdress.TabIndex = 2
        Me.RichTextBox_InvestorAdress.Text = ""
        '
        'Button_LogoDelete
        '
        Me.Button_LogoDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_LogoDelete.Location = New System.Drawing.Point(876, 24)
        Me.Button_LogoDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_LogoDelete.Name = "Button_LogoDelete"
        Me.Button_LogoDelete.Size = New System.Drawing.Size(60, 60)
        Me.Button_LogoDelete.TabIndex = 200
        Me.Button_LogoDelete.TabStop = False
        Me.Button_LogoDelete.Text = "Button_LogoDelete"
        Me.Button_LogoDelete.UseVisualStyleBackColor = True
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Logo.Location = New System.Drawing.Point(689, 24)
        Me.PictureBox_Logo.Name = "PictureBox_Logo"
        Me.PictureBox_Logo.Size = New System.Drawing.Size(180, 80)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Logo.TabIndex = 36
        Me.PictureBox_Logo.TabStop = False
        '
        'Label_InvestorAdress
        '
        Me.Label_InvestorAdress.AutoSize = True
        Me.Label_InvestorAdress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_InvestorAdress.Location = New System.Drawing.Point(7, 59)
        Me.Label_InvestorAdress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_InvestorAdress.Name = "Label_InvestorAdress"
        Me.Label_InvestorAdress.Size = New System.Drawing.Size(139, 16)
        Me.Label_InvestorAdress.TabIndex = 33
        Me.Label_InvestorAdress.Text = "Label_InvestorAdress"
        '
        'PictureBox_Investor
        '
        Me.PictureBox_Investor.Image = My.Resources.Resources.Business_User_64x64
        Me.PictureBox_Investor.Location = New System.Drawing.Point(597, 24)
        Me.PictureBox_Investor.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_Investor.Name = "PictureBox_Investor"
        Me.PictureBox_Investor.Size = New System.Drawing.Size(85, 80)
        Me.PictureBox_Investor.TabIndex = 28
        Me.PictureBox_Investor.TabStop = False
        '
        'TextBox_InvestorName
        '
        Me.TextBox_InvestorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_InvestorName.Location = New System.Drawing.Point(184, 24)
        Me.TextBox_InvestorName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_InvestorName.Name = "TextBox_InvestorName"
        Me.TextBox_InvestorName.Size = New System.Drawing.Size(400, 23)
        Me.TextBox_InvestorName.TabIndex = 1
        '
        'Label_InvestorName
        '
        Me.Label_InvestorName.AutoSize = True
        Me.Label_InvestorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_InvestorName.Location = New System.Drawing.Point(7, 29)
        Me.Label_InvestorName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_InvestorName.Name = "Label_InvestorName"
        Me.Label_InvestorName.Size = New System.Drawing.Size(133, 16)
        Me.Label_InvestorName.TabIndex = 21
        Me.Label_InvestorName.Text = "Label_InvestorName"
        '
        'TabPage_Conditions
        '
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_PED)
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_Factor)
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_Clasification)
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_MediumClass)
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_Fluid)
        Me.TabPage_Conditions.Controls.Add(Me.GroupBox_TAGNumber)
        Me.TabPage_Conditions.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Conditions.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage_Conditions.Name = "TabPage_Conditions"
        Me.TabPage_Conditions.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage_Conditions.Size = New System.Drawing.Size(966, 705)
        Me.TabPage_Conditions.TabIndex = 1
        Me.TabPage_Conditions.Text = "TabPage_Conditions"
        Me.TabPage_Conditions.UseVisualStyleBackColor = True
        '
        'GroupBox_PED
        '
        Me.GroupBox_PED.Controls.Add(Me.ComboBox_ModuleType)
        Me.GroupBox_PED.Controls.Add(Me.Label_ModuleType)
        Me.GroupBox_PED.Controls.Add(Me.PictureBox_CEStatus)
        Me.GroupBox_PED.Controls.Add(Me.TextBox_PSxDNFactor)
        Me.GroupBox_PED.Controls.Add(Me.TextBox_MainDimeter)
        Me.GroupBox_PED.Controls.Add(Me.Label_PSxDNFactor)
        Me.GroupBox_PED.Controls.Add(Me.Label_MainDimeter)
        Me.GroupBox_PED.Controls.Add(Me.TextBox_PEDCat)
        Me.GroupBox_PED.Controls.Add(Me.Label_PEDCat)
        Me.GroupBox_PED.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_PED.Location = New System.Drawing.Point(4, 594)
        Me.GroupBox_PED.Name = "GroupBox_PED"
        Me.GroupBox_PED.Size = New System.Drawing.Size(958, 95)
        Me.GroupBox_PED.TabIndex = 6
        Me.GroupBox_PED.TabStop = False
        Me.GroupBox_PED.Text = "GroupBox_PED"
        '
        'ComboBox_ModuleType
        '
        Me.ComboBox_ModuleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ModuleType.FormattingEnabled = True
        Me.ComboBox_ModuleType.Location = New System.Drawing.Point(747, 56)
        Me.ComboBox_ModuleType.Name = "ComboBox_ModuleType"
        Me.ComboBox_ModuleType.Size = New System.Drawing.Size(200, 24)
        Me.ComboBox_ModuleType.TabIndex = 4
        '
        'Label_ModuleType
        '
        Me.Label_ModuleType.AutoSize = True
        Me.Label_ModuleType.Location = New System.Drawing.Point(744, 29)
        Me.Label_ModuleType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ModuleType.Name = "Label_ModuleType"
        Me.Label_ModuleType.Size = New System.Drawing.Size(126, 16)
        Me.Label_ModuleType.TabIndex = 36
        Me.Label_ModuleType.Text = "Label_ModuleType"
        Me.Label_ModuleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_CEStatus
        '
        Me.PictureBox_CEStatus.Location = New System.Drawing.Point(640, 27)
        Me.PictureBox_CEStatus.Name = "PictureBox_CEStatus"
        Me.PictureBox_CEStatus.Size = New System.Drawing.Size(80, 53)
        Me.PictureBox_CEStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_CEStatus.TabIndex = 35
        Me.PictureBox_CEStatus.TabStop = False
        '
        'TextBox_PSxDNFactor
        '
        Me.TextBox_PSxDNFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_PSxDNFactor.Location = New System.Drawing.Point(260, 57)
        Me.TextBox_PSxDNFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_PSxDNFactor.Name = "TextBox_PSxDNFactor"
        Me.TextBox_PSxDNFactor.ReadOnly = True
        Me.TextBox_PSxDNFactor.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_PSxDNFactor.TabIndex = 2
        Me.TextBox_PSxDNFactor.TabStop = False
        Me.TextBox_PSxDNFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_MainDimeter
        '
        Me.TextBox_MainDimeter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_MainDimeter.Location = New System.Drawing.Point(260, 26)
        Me.TextBox_MainDimeter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_MainDimeter.Name = "TextBox_MainDimeter"
        Me.TextBox_MainDimeter.ReadOnly = True
        Me.TextBox_MainDimeter.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_MainDimeter.TabIndex = 1
        Me.TextBox_MainDimeter.TabStop = False
        Me.TextBox_MainDimeter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_PSxDNFactor
        '
        Me.Label_PSxDNFactor.AutoSize = True
        Me.Label_PSxDNFactor.Location = New System.Drawing.Point(10, 59)
        Me.Label_PSxDNFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_PSxDNFactor.Name = "Label_PSxDNFactor"
        Me.Label_PSxDNFactor.Size = New System.Drawing.Size(131, 16)
        Me.Label_PSxDNFactor.TabIndex = 34
        Me.Label_PSxDNFactor.Text = "Label_PSxDNFactor"
        '
        'Label_MainDimeter
        '
        Me.Label_MainDimeter.AutoSize = True
        Me.Label_MainDimeter.Location = New System.Drawing.Point(10, 29)
        Me.Label_MainDimeter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_MainDimeter.Name = "Label_MainDimeter"
        Me.Label_MainDimeter.Size = New System.Drawing.Size(125, 16)
        Me.Label_MainDimeter.TabIndex = 33
        Me.Label_MainDimeter.Text = "Label_MainDimeter"
        '
        'TextBox_PEDCat
        '
        Me.TextBox_PEDCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_PEDCat.Location = New System.Drawing.Point(547, 27)
        Me.TextBox_PEDCat.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_PEDCat.Name = "TextBox_PEDCat"
        Me.TextBox_PEDCat.ReadOnly = True
        Me.TextBox_PEDCat.Size = New System.Drawing.Size(80, 53)
        Me.TextBox_PEDCat.TabIndex = 3
        Me.TextBox_PEDCat.TabStop = False
        Me.TextBox_PEDCat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_PEDCat
        '
        Me.Label_PEDCat.AutoSize = True
        Me.Label_PEDCat.Location = New System.Drawing.Point(433, 44)
        Me.Label_PEDCat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_PEDCat.Name = "Label_PEDCat"
        Me.Label_PEDCat.Size = New System.Drawing.Size(97, 16)
        Me.Label_PEDCat.TabIndex = 28
        Me.Label_PEDCat.Text = "Label_PEDCat"
        Me.Label_PEDCat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox_Factor
        '
        Me.GroupBox_Factor.Controls.Add(Me.Button_TSHelp)
        Me.GroupBox_Factor.Controls.Add(Me.ComboBox_PneumaticType)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_TestPressure)
        Me.GroupBox_Factor.Controls.Add(Me.ComboBox_TestPressureType)
        Me.GroupBox_Factor.Controls.Add(Me.Label_TestPressure)
        Me.GroupBox_Factor.Controls.Add(Me.Label_TestPressureType)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_Insulation)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_Temperature)
        Me.GroupBox_Factor.Controls.Add(Me.Label_Insulation)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_Pressure)
        Me.GroupBox_Factor.Controls.Add(Me.Label_Temperature)
        Me.GroupBox_Factor.Controls.Add(Me.Label_Pressure)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C2)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C0)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C2)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C0)
        Me.GroupBox_Factor.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Factor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Factor.Location = New System.Drawing.Point(4, 439)
        Me.GroupBox_Factor.Name = "GroupBox_Factor"
        Me.GroupBox_Factor.Size = New System.Drawing.Size(958, 155)
        Me.GroupBox_Factor.TabIndex = 5
        Me.GroupBox_Factor.TabStop = False
        Me.GroupBox_Factor.Text = "GroupBox_Factor"
        '
        'Button_TSHelp
        '
        Me.Button_TSHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_TSHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_TSHelp.Location = New System.Drawing.Point(547, 39)
        Me.Button_TSHelp.Name = "Button_TSHelp"
        Me.Button_TSHelp.Size = New System.Drawing.Size(40, 40)
        Me.Button_TSHelp.TabIndex = 101
        Me.Button_TSHelp.TabStop = False
        Me.Button_TSHelp.Text = "Button_TSHelp"
        Me.Button_TSHelp.UseVisualStyleBackColor = True
        '
        'ComboBox_PneumaticType
        '
        Me.ComboBox_PneumaticType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_PneumaticType.FormattingEnabled = True
        Me.ComboBox_PneumaticType.Location = New System.Drawing.Point(386, 86)
        Me.ComboBox_PneumaticType.Name = "ComboBox_PneumaticType"
        Me.ComboBox_PneumaticType.Size = New System.Drawing.Size(150, 24)
        Me.ComboBox_PneumaticType.TabIndex = 6
        '
        'TextBox_TestPressure
        '
        Me.TextBox_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestPressure.Location = New System.Drawing.Point(260, 117)
        Me.TextBox_TestPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_TestPressure.Name = "TextBox_TestPressure"
        Me.TextBox_TestPressure.ReadOnly = True
        Me.TextBox_TestPressure.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_TestPressure.TabIndex = 39
        Me.TextBox_TestPressure.TabStop = False
        Me.TextBox_TestPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox_TestPressureType
        '
        Me.ComboBox_TestPressureType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_TestPressureType.FormattingEnabled = True
        Me.ComboBox_TestPressureType.Location = New System.Drawing.Point(210, 86)
        Me.ComboBox_TestPressureType.Name = "ComboBox_TestPressureType"
        Me.ComboBox_TestPressureType.Size = New System.Drawing.Size(150, 24)
        Me.ComboBox_TestPressureType.TabIndex = 5
        '
        'Label_TestPressure
        '
        Me.Label_TestPressure.AutoSize = True
        Me.Label_TestPressure.Location = New System.Drawing.Point(11, 120)
        Me.Label_TestPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_TestPressure.Name = "Label_TestPressure"
        Me.Label_TestPressure.Size = New System.Drawing.Size(130, 16)
        Me.Label_TestPressure.TabIndex = 38
        Me.Label_TestPressure.Text = "Label_TestPressure"
        '
        'Label_TestPressureType
        '
        Me.Label_TestPressureType.AutoSize = True
        Me.Label_TestPressureType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestPressureType.Location = New System.Drawing.Point(10, 89)
        Me.Label_TestPressureType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_TestPressureType.Name = "Label_TestPressureType"
        Me.Label_TestPressureType.Size = New System.Drawing.Size(162, 16)
        Me.Label_TestPressureType.TabIndex = 35
        Me.Label_TestPressureType.Text = "Label_TestPressureType"
        '
        'TextBox_Insulation
        '
        Me.TextBox_Insulation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Insulation.Location = New System.Drawing.Point(847, 86)
        Me.TextBox_Insulation.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Insulation.Name = "TextBox_Insulation"
        Me.TextBox_Insulation.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Insulation.TabIndex = 7
        Me.TextBox_Insulation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Temperature
        '
        Me.TextBox_Temperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Temperature.Location = New System.Drawing.Point(436, 56)
        Me.TextBox_Temperature.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Temperature.Name = "TextBox_Temperature"
        Me.TextBox_Temperature.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Temperature.TabIndex = 3
        Me.TextBox_Temperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Insulation
        '
        Me.Label_Insulation.AutoSize = True
        Me.Label_Insulation.Location = New System.Drawing.Point(612, 89)
        Me.Label_Insulation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Insulation.Name = "Label_Insulation"
        Me.Label_Insulation.Size = New System.Drawing.Size(105, 16)
        Me.Label_Insulation.TabIndex = 36
        Me.Label_Insulation.Text = "Label_Insulation"
        '
        'TextBox_Pressure
        '
        Me.TextBox_Pressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Pressure.Location = New System.Drawing.Point(436, 26)
        Me.TextBox_Pressure.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_Pressure.Name = "TextBox_Pressure"
        Me.TextBox_Pressure.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Pressure.TabIndex = 1
        Me.TextBox_Pressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Temperature
        '
        Me.Label_Temperature.AutoSize = True
        Me.Label_Temperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Temperature.Location = New System.Drawing.Point(10, 59)
        Me.Label_Temperature.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Temperature.Name = "Label_Temperature"
        Me.Label_Temperature.Size = New System.Drawing.Size(127, 16)
        Me.Label_Temperature.TabIndex = 34
        Me.Label_Temperature.Text = "Label_Temperature"
        '
        'Label_Pressure
        '
        Me.Label_Pressure.AutoSize = True
        Me.Label_Pressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Pressure.Location = New System.Drawing.Point(10, 29)
        Me.Label_Pressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Pressure.Name = "Label_Pressure"
        Me.Label_Pressure.Size = New System.Drawing.Size(103, 16)
        Me.Label_Pressure.TabIndex = 33
        Me.Label_Pressure.Text = "Label_Pressure"
        '
        'TextBox_C2
        '
        Me.TextBox_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C2.Location = New System.Drawing.Point(847, 56)
        Me.TextBox_C2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_C2.Name = "TextBox_C2"
        Me.TextBox_C2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C2.TabIndex = 4
        Me.TextBox_C2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_C0
        '
        Me.TextBox_C0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C0.Location = New System.Drawing.Point(847, 26)
        Me.TextBox_C0.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_C0.Name = "TextBox_C0"
        Me.TextBox_C0.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C0.TabIndex = 2
        Me.TextBox_C0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C2
        '
        Me.Label_C2.AutoSize = True
        Me.Label_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C2.Location = New System.Drawing.Point(612, 59)
        Me.Label_C2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_C2.Name = "Label_C2"
        Me.Label_C2.Size = New System.Drawing.Size(65, 16)
        Me.Label_C2.TabIndex = 28
        Me.Label_C2.Text = "Label_C2"
        '
        'Label_C0
        '
        Me.Label_C0.AutoSize = True
        Me.Label_C0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C0.Location = New System.Drawing.Point(612, 29)
        Me.Label_C0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_C0.Name = "Label_C0"
        Me.Label_C0.Size = New System.Drawing.Size(65, 16)
        Me.Label_C0.TabIndex = 27
        Me.Label_C0.Text = "Label_C0"
        '
        'GroupBox_Clasification
        '
        Me.GroupBox_Clasification.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox_Clasification.Controls.Add(Me.RadioButton_Group02)
        Me.GroupBox_Clasification.Controls.Add(Me.RadioButton_Group01)
        Me.GroupBox_Clasification.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Clasification.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Clasification.Location = New System.Drawing.Point(4, 309)
        Me.GroupBox_Clasification.Name = "GroupBox_Clasification"
        Me.GroupBox_Clasification.Size = New System.Drawing.Size(958, 130)
        Me.GroupBox_Clasification.TabIndex = 4
        Me.GroupBox_Clasification.TabStop = False
        Me.GroupBox_Clasification.Text = "GroupBox_Clasification"
        '
        'RadioButton_Group02
        '
        Me.RadioButton_Group02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_Group02.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Group02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_Group02.Location = New System.Drawing.Point(7, 77)
        Me.RadioButton_Group02.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_Group02.Name = "RadioButton_Group02"
        Me.RadioButton_Group02.Size = New System.Drawing.Size(944, 40)
        Me.RadioButton_Group02.TabIndex = 2
        Me.RadioButton_Group02.TabStop = True
        Me.RadioButton_Group02.Text = "RadioButton_Group02"
        Me.RadioButton_Group02.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Group02.UseVisualStyleBackColor = True
        '
        'RadioButton_Group01
        '
        Me.RadioButton_Group01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_Group01.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Group01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_Group01.Location = New System.Drawing.Point(7, 29)
        Me.RadioButton_Group01.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_Group01.Name = "RadioButton_Group01"
        Me.RadioButton_Group01.Size = New System.Drawing.Size(944, 40)
        Me.RadioButton_Group01.TabIndex = 1
        Me.RadioButton_Group01.TabStop = True
        Me.RadioButton_Group01.Text = "RadioButton_Group01"
        Me.RadioButton_Group01.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Group01.UseVisualStyleBackColor = True
        '
        'GroupBox_MediumClass
        '
        Me.GroupBox_MediumClass.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox_MediumClass.Controls.Add(Me.RadioButton_Liquid)
        Me.GroupBox_MediumClass.Controls.Add(Me.RadioButton_Gas)
        Me.GroupBox_MediumClass.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_MediumClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_MediumClass.Location = New System.Drawing.Point(4, 179)
        Me.GroupBox_MediumClass.Name = "GroupBox_MediumClass"
        Me.GroupBox_MediumClass.Size = New System.Drawing.Size(958, 130)
        Me.GroupBox_MediumClass.TabIndex = 3
        Me.GroupBox_MediumClass.TabStop = False
        Me.GroupBox_MediumClass.Text = "GroupBox_MediumClass"
        '
        'RadioButton_Liquid
        '
        Me.RadioButton_Liquid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_Liquid.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Liquid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_Liquid.Location = New System.Drawing.Point(7, 77)
        Me.RadioButton_Liquid.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_Liquid.Name = "RadioButton_Liquid"
        Me.RadioButton_Liquid.Size = New System.Drawing.Size(944, 40)
        Me.RadioButton_Liquid.TabIndex = 2
        Me.RadioButton_Liquid.TabStop = True
        Me.RadioButton_Liquid.Text = "RadioButton_Liquid"
        Me.RadioButton_Liquid.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Liquid.UseVisualStyleBackColor = True
        '
        'RadioButton_Gas
        '
        Me.RadioButton_Gas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_Gas.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Gas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_Gas.Location = New System.Drawing.Point(7, 29)
        Me.RadioButton_Gas.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_Gas.Name = "RadioButton_Gas"
        Me.RadioButton_Gas.Size = New System.Drawing.Size(944, 40)
        Me.RadioButton_Gas.TabIndex = 1
        Me.RadioButton_Gas.TabStop = True
        Me.RadioButton_Gas.Text = "RadioButton_Gas"
        Me.RadioButton_Gas.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton_Gas.UseVisualStyleBackColor = True
        '
        'GroupBox_Fluid
        '
        Me.GroupBox_Fluid.Controls.Add(Me.Button_Fluid)
        Me.GroupBox_Fluid.Controls.Add(Me.TextBox_FluidDensity)
        Me.GroupBox_Fluid.Controls.Add(Me.TextBox_FluidName)
        Me.GroupBox_Fluid.Controls.Add(Me.Label_FluidDensity)
        Me.GroupBox_Fluid.Controls.Add(Me.Label_FluidName)
        Me.GroupBox_Fluid.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Fluid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Fluid.Location = New System.Drawing.Point(4, 69)
        Me.GroupBox_Fluid.Name = "GroupBox_Fluid"
        Me.GroupBox_Fluid.Size = New System.Drawing.Size(958, 110)
        Me.GroupBox_Fluid.TabIndex = 2
        Me.GroupBox_Fluid.TabStop = False
        Me.GroupBox_Fluid.Text = "GroupBox_Fluid"
        '
        'Button_Fluid
        '
        Me.Button_Fluid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Fluid.Location = New System.Drawing.Point(456, 27)
        Me.Button_Fluid.Name = "Button_Fluid"
        Me.Button_Fluid.Size = New System.Drawing.Size(80, 74)
        Me.Button_Fluid.TabIndex = 100
        Me.Button_Fluid.TabStop = False
        Me.Button_Fluid.Text = "Button_Fluid"
        Me.Button_Fluid.UseVisualStyleBackColor = True
        '
        'TextBox_FluidDensity
        '
        Me.TextBox_FluidDensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_FluidDensity.Location = New System.Drawing.Point(184, 57)
        Me.TextBox_FluidDensity.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_FluidDensity.Name = "TextBox_FluidDensity"
        Me.TextBox_FluidDensity.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_FluidDensity.TabIndex = 2
        Me.TextBox_FluidDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_FluidName
        '
        Me.TextBox_FluidName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_FluidName.Location = New System.Drawing.Point(184, 27)
        Me.TextBox_FluidName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_FluidName.Name = "TextBox_FluidName"
        Me.TextBox_FluidName.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_FluidName.TabIndex = 1
        '
        'Label_FluidDensity
        '
        Me.Label_FluidDensity.AutoSize = True
        Me.Label_FluidDensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FluidDensity.Location = New System.Drawing.Point(7, 59)
        Me.Label_FluidDensity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_FluidDensity.Name = "Label_FluidDensity"
        Me.Label_FluidDensity.Size = New System.Drawing.Size(123, 16)
        Me.Label_FluidDensity.TabIndex = 34
        Me.Label_FluidDensity.Text = "Label_FluidDensity"
        '
        'Label_FluidName
        '
        Me.Label_FluidName.AutoSize = True
        Me.Label_FluidName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FluidName.Location = New System.Drawing.Point(7, 29)
        Me.Label_FluidName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_FluidName.Name = "Label_FluidName"
        Me.Label_FluidName.Size = New System.Drawing.Size(115, 16)
        Me.Label_FluidName.TabIndex = 33
        Me.Label_FluidName.Text = "Label_FluidName"
        '
        'GroupBox_TAGNumber
        '
        Me.GroupBox_TAGNumber.Controls.Add(Me.TextBox_TAGNumber)
        Me.GroupBox_TAGNumber.Controls.Add(Me.Label_TAGNumber)
        Me.GroupBox_TAGNumber.Controls.Add(Me.TextBox_PipeName)
        Me.GroupBox_TAGNumber.Controls.Add(Me.Label_PipeName)
        Me.GroupBox_TAGNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_TAGNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_TAGNumber.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox_TAGNumber.Name = "GroupBox_TAGNumber"
        Me.GroupBox_TAGNumber.Size = New System.Drawing.Size(958, 65)
        Me.GroupBox_TAGNumber.TabIndex = 1
        Me.GroupBox_TAGNumber.TabStop = False
        Me.GroupBox_TAGNumber.Text = "GroupBox_TAGNumber"
        '
        'TextBox_TAGNumber
        '
        Me.TextBox_TAGNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TAGNumber.Location = New System.Drawing.Point(697, 27)
        Me.TextBox_TAGNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_TAGNumber.Name = "TextBox_TAGNumber"
        Me.TextBox_TAGNumber.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_TAGNumber.TabIndex = 2
        '
        'Label_TAGNumber
        '
        Me.Label_TAGNumber.AutoSize = True
        Me.Label_TAGNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TAGNumber.Location = New System.Drawing.Point(520, 30)
        Me.Label_TAGNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_TAGNumber.Name = "Label_TAGNumber"
        Me.Label_TAGNumber.Size = New System.Drawing.Size(125, 16)
        Me.Label_TAGNumber.TabIndex = 37
        Me.Label_TAGNumber.Text = "Label_TAGNumber"
        '
        'TextBox_PipeName
        '
        Me.TextBox_PipeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_PipeName.Location = New System.Drawing.Point(184, 27)
        Me.TextBox_PipeName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_PipeName.Name = "TextBox_PipeName"
        Me.TextBox_PipeName.Size = New System.Drawing.Size(250, 23)
        Me.TextBox_PipeName.TabIndex = 1
        '
        'Label_PipeName
        '
        Me.Label_PipeName.AutoSize = True
        Me.Label_PipeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_PipeName.Location = New System.Drawing.Point(11, 30)
        Me.Label_PipeName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_PipeName.Name = "Label_PipeName"
        Me.Label_PipeName.Size = New System.Drawing.Size(114, 16)
        Me.Label_PipeName.TabIndex = 35
        Me.Label_PipeName.Text = "Label_PipeName"
        '
        'TabPage_PipeItems
        '
        Me.TabPage_PipeItems.Controls.Add(Me.GroupBox_PipeItemsList)
        Me.TabPage_PipeItems.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_PipeItems.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage_PipeItems.Name = "TabPage_PipeItems"
        Me.TabPage_PipeItems.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage_PipeItems.Size = New System.Drawing.Size(966, 705)
        Me.TabPage_PipeItems.TabIndex = 2
        Me.TabPage_PipeItems.Text = "TabPage_PipeItems"
        Me.TabPage_PipeItems.UseVisualStyleBackColor = True
        '
        'GroupBox_PipeItemsList
        '
        Me.GroupBox_PipeItemsList.Controls.Add(Me.DataGridView_PipeItems)
        Me.GroupBox_PipeItemsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_PipeItemsList.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox_PipeItemsList.Name = "GroupBox_PipeItemsList"
        Me.GroupBox_PipeItemsList.Size = New System.Drawing.Size(958, 697)
        Me.GroupBox_PipeItemsList.TabIndex = 1
        Me.GroupBox_PipeItemsList.TabStop = False
        Me.GroupBox_PipeItemsList.Text = "GroupBox_PipeItemsList"
        '
        'DataGridView_PipeItems
        '
        Me.DataGridView_PipeItems.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_PipeItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_PipeItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_PipeItems.Location = New System.Drawing.Point(3, 18)
        Me.DataGridView_PipeItems.Name = "DataGridView_PipeItems"
        Me.DataGridView_PipeItems.Size = New System.Drawing.Size(952, 676)
        Me.DataGridView_PipeItems.TabIndex = 6
        '
        'TabPage_Remarks
        '
        Me.TabPage_Remarks.Controls.Add(Me.GroupBox_RemarksList)
        Me.TabPage_Remarks.Location = New System.Drawing.Point(4, 25)
        Me.TabPage_Remarks.Name = "TabPage_Remarks"
        Me.TabPage_Remarks.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Remarks.Size = New System.Drawing.Size(966, 705)
        Me.TabPage_Remarks.TabIndex = 3
        Me.TabPage_Remarks.Text = "TabPage_Remarks"
        Me.TabPage_Remarks.UseVisualStyleBackColor = True
        '
        'GroupBox_RemarksList
        '
        Me.GroupBox_RemarksList.Controls.Add(Me.DataGridView_Remarks)
        Me.GroupBox_RemarksList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_RemarksList.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_RemarksList.Name = "GroupBox_RemarksList"
        Me.GroupBox_RemarksList.Size = New System.Drawing.Size(960, 699)
        Me.GroupBox_RemarksList.TabIndex = 1
        Me.GroupBox_RemarksList.TabStop = False
        Me.GroupBox_RemarksList.Text = "GroupBox_RemarksList"
        '
        'DataGridView_Remarks
        '
        Me.DataGridView_Remarks.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_Remarks.ColumnHeadersHeight = 18
        Me.DataGridView_Remarks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_Remarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Remarks.Location = New System.Drawing.Point(3, 18)
        Me.DataGridView_Remarks.Name = "DataGridView_Remarks"
        Me.DataGridView_Remarks.ReadOnly = True
        Me.DataGridView_Remarks.RowHeadersVisible = False
        Me.DataGridView_Remarks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Remarks.Size = New System.Drawing.Size(954, 678)
        Me.DataGridView_Remarks.StandardTab = True
        Me.DataGridView_Remarks.TabIndex = 5
        '
        'GroupBox_Buttons
        '
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Delete)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Edit)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Add)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Back)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Next)
        Me.GroupBox_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox_Buttons.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Buttons.Location = New System.Drawing.Point(5, 739)
        Me.GroupBox_Buttons.Name = "GroupBox_Buttons"
        Me.GroupBox_Buttons.Size = New System.Drawing.Size(974, 117)
        Me.GroupBox_Buttons.TabIndex = 5
        Me.GroupBox_Buttons.TabStop = False
        Me.GroupBox_Buttons.Text = "GroupBox_Buttons"
        '
        'Button_Delete
        '
        Me.Button_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Delete.Location = New System.Drawing.Point(191, 26)
        Me.Button_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(80, 74)
        Me.Button_Delete.TabIndex = 104
        Me.Button_Delete.Text = "Button_Delete"
        Me.Button_Delete.UseVisualStyleBackColor = True
        '
        'Button_Edit
        '
        Me.Button_Edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Edit.Location = New System.Drawing.Point(103, 26)
        Me.Button_Edit.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_Edit.Name = "Button_Edit"
        Me.Button_Edit.Size = New System.Drawing.Size(80, 74)
        Me.Button_Edit.TabIndex = 103
        Me.Button_Edit.Text = "Button_Edit"
        Me.Button_Edit.UseVisualStyleBackColor = True
        '
        'Button_Add
        '
        Me.Button_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Add.Location = New System.Drawing.Point(15, 26)
        Me.Button_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(80, 74)
        Me.Button_Add.TabIndex = 102
        Me.Button_Add.Text = "Button_Add"
        Me.Button_Add.UseVisualStyleBackColor = True
        '
        'Button_Back
        '
        Me.Button_Back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Back.Location = New System.Drawing.Point(791, 26)
        Me.Button_Back.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(80, 74)
        Me.Button_Back.TabIndex = 101
        Me.Button_Back.Text = "Button_Back"
        Me.Button_Back.UseVisualStyleBackColor = True
        '
        'Button_Next
        '
        Me.Button_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Next.Location = New System.Drawing.Point(879, 26)
        Me.Button_Next.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(80, 74)
        Me.Button_Next.TabIndex = 100
        Me.Button_Next.Text = "Button_Next"
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Lista_00
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(984, 861)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.GroupBox_Buttons)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Lista_00"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Text = "Lista_00"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage_ProjectData.ResumeLayout(False)
        Me.GroupBox_Create.ResumeLayout(False)
        Me.GroupBox_Create.PerformLayout()
        CType(Me.PictureBox_Create, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Project.ResumeLayout(False)
        Me.GroupBox_Project.PerformLayout()
        CType(Me.PictureBox_Project, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Investor.ResumeLayout(False)
        Me.GroupBox_Investor.PerformLayout()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Investor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Conditions.ResumeLayout(False)
        Me.GroupBox_PED.ResumeLayout(False)
        Me.GroupBox_PED.PerformLayout()
        CType(Me.PictureBox_CEStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Factor.ResumeLayout(False)
        Me.GroupBox_Factor.PerformLayout()
        Me.GroupBox_Clasification.ResumeLayout(False)
        Me.GroupBox_MediumClass.ResumeLayout(False)
        Me.GroupBox_Fluid.ResumeLayout(False)
        Me.GroupBox_Fluid.PerformLayout()
        Me.GroupBox_TAGNumber.ResumeLayout(False)
        Me.GroupBox_TAGNumber.PerformLayout()
        Me.TabPage_PipeItems.ResumeLayout(False)
        Me.GroupBox_PipeItemsList.ResumeLayout(False)
        CType(Me.DataGridView_PipeItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Remarks.ResumeLayout(False)
        Me.GroupBox_RemarksList.ResumeLayout(False)
        CType(Me.DataGridView_Remarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
