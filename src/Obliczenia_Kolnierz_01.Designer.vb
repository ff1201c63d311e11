Partial Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox_Item = New System.Windows.Forms.GroupBox()
        Me.TextBox_Item = New System.Windows.Forms.TextBox()
        Me.GroupBox_ItemList = New System.Windows.Forms.GroupBox()
        Me.DataGridView_ItemList = New System.Windows.Forms.DataGridView()
        Me.Button_DelItem = New System.Windows.Forms.Button()
        Me.Button_AddItem = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_BoltMoment = New System.Windows.Forms.GroupBox()
        Me.ComboBox_BoltScrewV = New System.Windows.Forms.ComboBox()
        Me.Label_BoltScrewV = New System.Windows.Forms.Label()
        Me.ComboBox_BoltScrewMi = New System.Windows.Forms.ComboBox()
        Me.Label_BoltScrewMi = New System.Windows.Forms.Label()
        Me.TextBox_BoltMoment = New System.Windows.Forms.TextBox()
        Me.Label_BoltMoment = New System.Windows.Forms.Label()
        Me.TextBox_BoltForce = New System.Windows.Forms.TextBox()
        Me.Label_BoltForce = New System.Windows.Forms.Label()
        Me.GroupBox_Bolt = New System.Windows.Forms.GroupBox()
        Me.Label_ProcBolt = New System.Windows.Forms.Label()
        Me.Label_BoltAs = New System.Windows.Forms.Label()
        Me.TextBox_BoltAs = New System.Windows.Forms.TextBox()
        Me.TextBox_BoltCondition = New System.Windows.Forms.TextBox()
        Me.Label_BoltNumber = New System.Windows.Forms.Label()
        Me.TextBox_BoltNumber = New System.Windows.Forms.TextBox()
        Me.Label_BoltAbMin = New System.Windows.Forms.Label()
        Me.TextBox_BoltAbMin = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_TestCondition = New System.Windows.Forms.GroupBox()
        Me.TextBox_TestW5 = New System.Windows.Forms.TextBox()
        Me.Label_TestW5 = New System.Windows.Forms.Label()
        Me.TextBox_TestW4 = New System.Windows.Forms.TextBox()
        Me.Label_TestW4 = New System.Windows.Forms.Label()
        Me.TextBox_TestW3 = New System.Windows.Forms.TextBox()
        Me.Label_TestW3 = New System.Windows.Forms.Label()
        Me.TextBox_TestPressure = New System.Windows.Forms.TextBox()
        Me.Label_TestPressure = New System.Windows.Forms.Label()
        Me.TextBox_TestCondition = New System.Windows.Forms.TextBox()
        Me.TextBox_TestW2 = New System.Windows.Forms.TextBox()
        Me.Label_TestW2 = New System.Windows.Forms.Label()
        Me.TextBox_TestW1 = New System.Windows.Forms.TextBox()
        Me.Label_TestW1 = New System.Windows.Forms.Label()
        Me.GroupBox_DesignCondition = New System.Windows.Forms.GroupBox()
        Me.Label_DesignW5 = New System.Windows.Forms.Label()
        Me.TextBox_DesignW5 = New System.Windows.Forms.TextBox()
        Me.Label_DesignW4 = New System.Windows.Forms.Label()
        Me.TextBox_DesignW4 = New System.Windows.Forms.TextBox()
        Me.Label_DesignW3 = New System.Windows.Forms.Label()
        Me.TextBox_DesignW3 = New System.Windows.Forms.TextBox()
        Me.Label_DesignPressure = New System.Windows.Forms.Label()
        Me.TextBox_DesignPressure = New System.Windows.Forms.TextBox()
        Me.TextBox_DesignCondition = New System.Windows.Forms.TextBox()
        Me.Label_DesignW1 = New System.Windows.Forms.Label()
        Me.TextBox_DesignW1 = New System.Windows.Forms.TextBox()
        Me.Label_DesignW2 = New System.Windows.Forms.Label()
        Me.TextBox_DesignW2 = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.GroupBox_ItemList.SuspendLayout()
        CType(Me.DataGridView_ItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_BoltMoment.SuspendLayout()
        Me.GroupBox_Bolt.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox_TestCondition.SuspendLayout()
        Me.GroupBox_DesignCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Item
        '
        Me.GroupBox_Item.Controls.Add(Me.TextBox_Item)
        Me.GroupBox_Item.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Item.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Item.Name = "GroupBox_Item"
        Me.GroupBox_Item.Size = New System.Drawing.Size(894, 60)
        Me.GroupBox_Item.TabIndex = 1
        Me.GroupBox_Item.TabStop = False
        Me.GroupBox_Item.Text = "GroupBox_Item"
        '
        'TextBox_Item
        '
        Me.TextBox_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Item.Location = New System.Drawing.Point(31, 20)
        Me.TextBox_Item.Name = "TextBox_Item"
        Me.TextBox_Item.Size = New System.Drawing.Size(485, 23)
        Me.TextBox_Item.TabIndex = 1
        Me.TextBox_Item.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox_ItemList
        '
        Me.GroupBox_ItemList.Controls.Add(Me.DataGridView_ItemList)
        Me.GroupBox_ItemList.Controls.Add(Me.Button_DelItem)
        Me.GroupBox_ItemList.Controls.Add(Me.Button_AddItem)
        Me.GroupBox_ItemList.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_ItemList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_ItemList.Location = New System.Drawing.Point(5, 65)
        Me.GroupBox_ItemList.Name = "GroupBox_ItemList"
        Me.GroupBox_ItemList.Size = New System.Drawing.Size(894, 290)
        Me.GroupBox_ItemList.TabIndex = 2
        Me.GroupBox_ItemList.TabStop = False
        Me.GroupBox_ItemList.Text = "GroupBox_ItemList"
        '
        'DataGridView_ItemList
        '
        Me.DataGridView_ItemList.AllowUserToAddRows = False
        Me.DataGridView_ItemList.AllowUserToDeleteRows = False
        Me.DataGridView_ItemList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_ItemList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_ItemList.ColumnHeadersHeight = 18
        Me.DataGridView_ItemList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_ItemList.Location = New System.Drawing.Point(31, 20)
        Me.DataGridView_ItemList.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_ItemList.Name = "DataGridView_ItemList"
        Me.DataGridView_ItemList.ReadOnly = True
        Me.DataGridView_ItemList.RowHeadersVisible = False
        Me.DataGridView_ItemList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView_ItemList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_ItemList.Size = New System.Drawing.Size(752, 263)
        Me.DataGridView_ItemList.StandardTab = True
        Me.DataGridView_ItemList.TabIndex = 49
        '
        'Button_DelItem
        '
        Me.Button_DelItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DelItem.Location = New System.Drawing.Point(800, 100)
        Me.Button_DelItem.Name = "Button_DelItem"
        Me.Button_DelItem.Size = New System.Drawing.Size(80, 74)
        Me.Button_DelItem.TabIndex = 200
        Me.Button_DelItem.TabStop = False
        Me.Button_DelItem.Text = "Button_DelItem"
        Me.Button_DelItem.UseVisualStyleBackColor = True
        '
        'Button_AddItem
        '
        Me.Button_AddItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_AddItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_AddItem.Location = New System.Drawing.Point(800, 20)
        Me.Button_AddItem.Name = "Button_AddItem"
        Me.Button_AddItem.Size = New System.Drawing.Size(80, 74)
        Me.Button_AddItem.TabIndex = 100
        Me.Button_AddItem.TabStop = False
        Me.Button_AddItem.Text = "Button_AddItem"
        Me.Button_AddItem.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_BoltMoment, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Bolt, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 355)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(894, 150)
        Me.TableLayoutPanel1.TabIndex = 3
        Me.TableLayoutPanel1.TabStop = True
        '
        'GroupBox_BoltMoment
        '
        Me.GroupBox_BoltMoment.Controls.Add(Me.ComboBox_BoltScrewV)
        Me.GroupBox_BoltMoment.Controls.Add(Me.Label_BoltScrewV)
        Me.GroupBox_BoltMoment.Controls.Add(Me.ComboBox_BoltScrewMi)
        Me.GroupBox_BoltMoment.Controls.Add(Me.Label_BoltScrewMi)
        Me.GroupBox_BoltMoment.Controls.Add(Me.TextBox_BoltMoment)
        Me.GroupBox_BoltMoment.Controls.Add(Me.Label_BoltMoment)
        Me.GroupBox_BoltMoment.Controls.Add(Me.TextBox_BoltForce)
        Me.GroupBox_BoltMoment.Controls.Add(Me.Label_BoltForce)
        Me.GroupBox_BoltMoment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_BoltMoment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_BoltMoment.Location = New System.Drawing.Point(450, 3)
        Me.GroupBox_BoltMoment.Name = "GroupBox_BoltMoment"
        Me.GroupBox_BoltMoment.Size = New System.Drawing.Size(441, 144)
        Me.GroupBox_BoltMoment.TabIndex = 2
        Me.GroupBox_BoltMoment.TabStop = False
        Me.GroupBox_BoltMoment.Text = "GroupBox_BoltMoment"
        '
        'ComboBox_BoltScrewV
        '
        Me.ComboBox_BoltScrewV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BoltScrewV.DropDownWidth = 180
        Me.ComboBox_BoltScrewV.FormattingEnabled = True
        Me.ComboBox_BoltScrewV.Location = New System.Drawing.Point(250, 50)
        Me.ComboBox_BoltScrewV.Name = "ComboBox_BoltScrewV"
        Me.ComboBox_BoltScrewV.Size = New System.Drawing.Size(185, 24)
        Me.ComboBox_BoltScrewV.TabIndex = 2
        '
        'Label_BoltScrewV
        '
        Me.Label_BoltScrewV.AutoSize = True
        Me.Label_BoltScrewV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltScrewV.Location = New System.Drawing.Point(24, 53)
        Me.Label_BoltScrewV.Name = "Label_BoltScrewV"
        Me.Label_BoltScrewV.Size = New System.Drawing.Size(118, 16)
        Me.Label_BoltScrewV.TabIndex = 64
        Me.Label_BoltScrewV.Text = "Label_BoltScrewV"
        '
        'ComboBox_BoltScrewMi
        '
        Me.ComboBox_BoltScrewMi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BoltScrewMi.DropDownWidth = 180
        Me.ComboBox_BoltScrewMi.FormattingEnabled = True
        Me.ComboBox_BoltScrewMi.Location = New System.Drawing.Point(250, 20)
        Me.ComboBox_BoltScrewMi.Name = "ComboBox_BoltScrewMi"
        Me.ComboBox_BoltScrewMi.Size = New System.Drawing.Size(185, 24)
        Me.ComboBox_BoltScrewMi.TabIndex = 1
        '
        'Label_BoltScrewMi
        '
        Me.Label_BoltScrewMi.AutoSize = True
        Me.Label_BoltScrewMi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltScrewMi.Location = New System.Drawing.Point(24, 23)
        Me.Label_BoltScrewMi.Name = "Label_BoltScrewMi"
        Me.Label_BoltScrewMi.Size = New System.Drawing.Size(123, 16)
        Me.Label_BoltScrewMi.TabIndex = 62
        Me.Label_BoltScrewMi.Text = "Label_BoltScrewMi"
        '
        'TextBox_BoltMoment
        '
        Me.TextBox_BoltMoment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltMoment.Location = New System.Drawing.Point(335, 110)
        Me.TextBox_BoltMoment.Name = "TextBox_BoltMoment"
        Me.TextBox_BoltMoment.ReadOnly = True
        Me.TextBox_BoltMoment.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltMoment.TabIndex = 53
        Me.TextBox_BoltMoment.TabStop = False
        Me.TextBox_BoltMoment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltMoment
        '
        Me.Label_BoltMoment.AutoSize = True
        Me.Label_BoltMoment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltMoment.Location = New System.Drawing.Point(24, 113)
        Me.Label_BoltMoment.Name = "Label_BoltMoment"
        Me.Label_BoltMoment.Size = New System.Drawing.Size(120, 16)
        Me.Label_BoltMoment.TabIndex = 56
        Me.Label_BoltMoment.Text = "Label_BoltMoment"
        '
        'TextBox_BoltForce
        '
        Me.TextBox_BoltForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltForce.Location = New System.Drawing.Point(335, 80)
        Me.TextBox_BoltForce.Name = "TextBox_BoltForce"
        Me.TextBox_BoltForce.ReadOnly = True
        Me.TextBox_BoltForce.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltForce.TabIndex = 52
        Me.TextBox_BoltForce.TabStop = False
        Me.TextBox_BoltForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltForce
        '
        Me.Label_BoltForce.AutoSize = True
        Me.Label_BoltForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltForce.Location = New System.Drawing.Point(24, 83)
        Me.Label_BoltForce.Name = "Label_BoltForce"
        Me.Label_BoltForce.Size = New System.Drawing.Size(107, 16)
        Me.Label_BoltForce.TabIndex = 55
        Me.Label_BoltForce.Text = "Label_BoltForce"
        '
        'GroupBox_Bolt
        '
        Me.GroupBox_Bolt.Controls.Add(Me.Label_ProcBolt)
        Me.GroupBox_Bolt.Controls.Add(Me.Label_BoltAs)
        Me.GroupBox_Bolt.Controls.Add(Me.TextBox_BoltAs)
        Me.GroupBox_Bolt.Controls.Add(Me.TextBox_BoltCondition)
        Me.GroupBox_Bolt.Controls.Add(Me.Label_BoltNumber)
        Me.GroupBox_Bolt.Controls.Add(Me.TextBox_BoltNumber)
        Me.GroupBox_Bolt.Controls.Add(Me.Label_BoltAbMin)
        Me.GroupBox_Bolt.Controls.Add(Me.TextBox_BoltAbMin)
        Me.GroupBox_Bolt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Bolt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Bolt.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Bolt.Name = "GroupBox_Bolt"
        Me.GroupBox_Bolt.Size = New System.Drawing.Size(441, 144)
        Me.GroupBox_Bolt.TabIndex = 1
        Me.GroupBox_Bolt.TabStop = False
        Me.GroupBox_Bolt.Text = "GroupBox_Bolt"
        '
        'Label_ProcBolt
        '
        Me.Label_ProcBolt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ProcBolt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProcBolt.Location = New System.Drawing.Point(360, 20)
        Me.Label_ProcBolt.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_ProcBolt.Name = "Label_ProcBolt"
        Me.Label_ProcBolt.Size = New System.Drawing.Size(79, 81)
        Me.Label_ProcBolt.TabIndex = 58
        Me.Label_ProcBolt.Text = "Label_ProcBolt"
        Me.Label_ProcBolt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BoltAs
        '
        Me.Label_BoltAs.AutoSize = True
        Me.Label_BoltAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltAs.Location = New System.Drawing.Point(25, 23)
        Me.Label_BoltAs.Name = "Label_BoltAs"
        Me.Label_BoltAs.Size = New System.Drawing.Size(88, 16)
        Me.Label_BoltAs.TabIndex = 57
        Me.Label_BoltAs.Text = "Label_BoltAs"
        '
        'TextBox_BoltAs
        '
        Me.TextBox_BoltAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltAs.Location = New System.Drawing.Point(250, 20)
        Me.TextBox_BoltAs.Name = "TextBox_BoltAs"
        Me.TextBox_BoltAs.ReadOnly = True
        Me.TextBox_BoltAs.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltAs.TabIndex = 56
        Me.TextBox_BoltAs.TabStop = False
        Me.TextBox_BoltAs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_BoltCondition
        '
        Me.TextBox_BoltCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_BoltCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_BoltCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltCondition.Location = New System.Drawing.Point(3, 118)
        Me.TextBox_BoltCondition.Name = "TextBox_BoltCondition"
        Me.TextBox_BoltCondition.ReadOnly = True
        Me.TextBox_BoltCondition.Size = New System.Drawing.Size(435, 23)
        Me.TextBox_BoltCondition.TabIndex = 53
        Me.TextBox_BoltCondition.TabStop = False
        Me.TextBox_BoltCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_BoltNumber
        '
        Me.Label_BoltNumber.AutoSize = True
        Me.Label_BoltNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltNumber.Location = New System.Drawing.Point(25, 53)
        Me.Label_BoltNumber.Name = "Label_BoltNumber"
        Me.Label_BoltNumber.Size = New System.Drawing.Size(120, 16)
        Me.Label_BoltNumber.TabIndex = 49
        Me.Label_BoltNumber.Text = "Label_BoltNumber"
        '
        'TextBox_BoltNumber
        '
        Me.TextBox_BoltNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltNumber.Location = New System.Drawing.Point(250, 50)
        Me.TextBox_BoltNumber.Name = "TextBox_BoltNumber"
        Me.TextBox_BoltNumber.ReadOnly = True
        Me.TextBox_BoltNumber.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltNumber.TabIndex = 46
        Me.TextBox_BoltNumber.TabStop = False
        Me.TextBox_BoltNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltAbMin
        '
        Me.Label_BoltAbMin.AutoSize = True
        Me.Label_BoltAbMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltAbMin.Location = New System.Drawing.Point(25, 83)
        Me.Label_BoltAbMin.Name = "Label_BoltAbMin"
        Me.Label_BoltAbMin.Size = New System.Drawing.Size(110, 16)
        Me.Label_BoltAbMin.TabIndex = 50
        Me.Label_BoltAbMin.Text = "Label_BoltAbMin"
        '
        'TextBox_BoltAbMin
        '
        Me.TextBox_BoltAbMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltAbMin.Location = New System.Drawing.Point(250, 80)
        Me.TextBox_BoltAbMin.Name = "TextBox_BoltAbMin"
        Me.TextBox_BoltAbMin.ReadOnly = True
        Me.TextBox_BoltAbMin.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltAbMin.TabIndex = 47
        Me.TextBox_BoltAbMin.TabStop = False
        Me.TextBox_BoltAbMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_TestCondition, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_DesignCondition, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 505)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(894, 240)
        Me.TableLayoutPanel2.TabIndex = 4
        Me.TableLayoutPanel2.TabStop = True
        '
        'GroupBox_TestCondition
        '
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestW5)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestW5)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestW4)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestW4)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestW3)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestW3)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestPressure)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestPressure)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestCondition)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestW2)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestW2)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestW1)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestW1)
        Me.GroupBox_TestCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_TestCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_TestCondition.Location = New System.Drawing.Point(450, 3)
        Me.GroupBox_TestCondition.Name = "GroupBox_TestCondition"
        Me.GroupBox_TestCondition.Size = New System.Drawing.Size(441, 234)
        Me.GroupBox_TestCondition.TabIndex = 2
        Me.GroupBox_TestCondition.TabStop = False
        Me.GroupBox_TestCondition.Text = "GroupBox_TestCondition"
        '
        'TextBox_TestW5
        '
        Me.TextBox_TestW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestW5.Location = New System.Drawing.Point(356, 170)
        Me.TextBox_TestW5.Name = "TextBox_TestW5"
        Me.TextBox_TestW5.ReadOnly = True
        Me.TextBox_TestW5.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestW5.TabIndex = 67
        Me.TextBox_TestW5.TabStop = False
        Me.TextBox_TestW5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestW5
        '
        Me.Label_TestW5.AutoSize = True
        Me.Label_TestW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestW5.Location = New System.Drawing.Point(24, 173)
        Me.Label_TestW5.Name = "Label_TestW5"
        Me.Label_TestW5.Size = New System.Drawing.Size(96, 16)
        Me.Label_TestW5.TabIndex = 68
        Me.Label_TestW5.Text = "Label_TestW5"
        '
        'TextBox_TestW4
        '
        Me.TextBox_TestW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestW4.Location = New System.Drawing.Point(356, 140)
        Me.TextBox_TestW4.Name = "TextBox_TestW4"
        Me.TextBox_TestW4.ReadOnly = True
        Me.TextBox_TestW4.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestW4.TabIndex = 65
        Me.TextBox_TestW4.TabStop = False
        Me.TextBox_TestW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestW4
        '
        Me.Label_TestW4.AutoSize = True
        Me.Label_TestW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestW4.Location = New System.Drawing.Point(24, 143)
        Me.Label_TestW4.Name = "Label_TestW4"
        Me.Label_TestW4.Size = New System.Drawing.Size(96, 16)
        Me.Label_TestW4.TabIndex = 66
        Me.Label_TestW4.Text = "Label_TestW4"
        '
        'TextBox_TestW3
        '
        Me.TextBox_TestW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestW3.Location = New System.Drawing.Point(356, 110)
        Me.TextBox_TestW3.Name = "TextBox_TestW3"
        Me.TextBox_TestW3.ReadOnly = True
        Me.TextBox_TestW3.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestW3.TabIndex = 63
        Me.TextBox_TestW3.TabStop = False
        Me.TextBox_TestW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestW3
        '
        Me.Label_TestW3.AutoSize = True
        Me.Label_TestW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestW3.Location = New System.Drawing.Point(24, 113)
        Me.Label_TestW3.Name = "Label_TestW3"
        Me.Label_TestW3.Size = New System.Drawing.Size(96, 16)
        Me.Label_TestW3.TabIndex = 64
        Me.Label_TestW3.Text = "Label_TestW3"
        '
        'TextBox_TestPressure
        '
        Me.TextBox_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestPressure.Location = New System.Drawing.Point(356, 20)
        Me.TextBox_TestPressure.Name = "TextBox_TestPressure"
        Me.TextBox_TestPressure.ReadOnly = True
        Me.TextBox_TestPressure.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestPressure.TabIndex = 61
        Me.TextBox_TestPressure.TabStop = False
        Me.TextBox_TestPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestPressure
        '
        Me.Label_TestPressure.AutoSize = True
        Me.Label_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestPressure.Location = New System.Drawing.Point(24, 23)
        Me.Label_TestPressure.Name = "Label_TestPressure"
        Me.Label_TestPressure.Size = New System.Drawing.Size(130, 16)
        Me.Label_TestPressure.TabIndex = 62
        Me.Label_TestPressure.Text = "Label_TestPressure"
        '
        'TextBox_TestCondition
        '
        Me.TextBox_TestCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_TestCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_TestCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestCondition.Location = New System.Drawing.Point(3, 208)
        Me.TextBox_TestCondition.Name = "TextBox_TestCondition"
        Me.TextBox_TestCondition.ReadOnly = True
        Me.TextBox_TestCondition.Size = New System.Drawing.Size(435, 23)
        Me.TextBox_TestCondition.TabIndex = 58
        Me.TextBox_TestCondition.TabStop = False
        Me.TextBox_TestCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_TestW2
        '
        Me.TextBox_TestW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestW2.Location = New System.Drawing.Point(356, 80)
        Me.TextBox_TestW2.Name = "TextBox_TestW2"
        Me.TextBox_TestW2.ReadOnly = True
        Me.TextBox_TestW2.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestW2.TabIndex = 53
        Me.TextBox_TestW2.TabStop = False
        Me.TextBox_TestW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestW2
        '
        Me.Label_TestW2.AutoSize = True
        Me.Label_TestW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestW2.Location = New System.Drawing.Point(24, 83)
        Me.Label_TestW2.Name = "Label_TestW2"
        Me.Label_TestW2.Size = New System.Drawing.Size(96, 16)
        Me.Label_TestW2.TabIndex = 56
        Me.Label_TestW2.Text = "Label_TestW2"
        '
        'TextBox_TestW1
        '
        Me.TextBox_TestW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestW1.Location = New System.Drawing.Point(356, 50)
        Me.TextBox_TestW1.Name = "TextBox_TestW1"
        Me.TextBox_TestW1.ReadOnly = True
        Me.TextBox_TestW1.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_TestW1.TabIndex = 52
        Me.TextBox_TestW1.TabStop = False
        Me.TextBox_TestW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_TestW1
        '
        Me.Label_TestW1.AutoSize = True
        Me.Label_TestW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestW1.Location = New System.Drawing.Point(24, 53)
        Me.Label_TestW1.Name = "Label_TestW1"
        Me.Label_TestW1.Size = New System.Drawing.Size(96, 16)
        Me.Label_TestW1.TabIndex = 55
        Me.Label_TestW1.Text = "Label_TestW1"
        '
        'GroupBox_DesignCondition
        '
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignW5)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignW5)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignW4)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignW4)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignW3)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignW3)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignPressure)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignPressure)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignCondition)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignW1)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignW1)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignW2)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignW2)
        Me.GroupBox_DesignCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_DesignCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_DesignCondition.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_DesignCondition.Name = "GroupBox_DesignCondition"
        Me.GroupBox_DesignCondition.Size = New System.Drawing.Size(441, 234)
        Me.GroupBox_DesignCondition.TabIndex = 1
        Me.GroupBox_DesignCondition.TabStop = False
        Me.GroupBox_DesignCondition.Text = "GroupBox_DesignCondition"
        '
        'Label_DesignW5
        '
        Me.Label_DesignW5.AutoSize = True
        Me.Label_DesignW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignW5.Location = New System.Drawing.Point(25, 173)
        Me.Label_DesignW5.Name = "Label_DesignW5"
        Me.Label_DesignW5.Size = New System.Drawing.Size(112, 16)
        Me.Label_DesignW5.TabIndex = 63
        Me.Label_DesignW5.Text = "Label_DesignW5"
        '
        'TextBox_DesignW5
        '
        Me.TextBox_DesignW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignW5.Location = New System.Drawing.Point(360, 170)
        Me.TextBox_DesignW5.Name = "TextBox_DesignW5"
        Me.TextBox_DesignW5.ReadOnly = True
        Me.TextBox_DesignW5.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignW5.TabIndex = 62
        Me.TextBox_DesignW5.TabStop = False
        Me.TextBox_DesignW5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DesignW4
        '
        Me.Label_DesignW4.AutoSize = True
        Me.Label_DesignW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignW4.Location = New System.Drawing.Point(25, 143)
        Me.Label_DesignW4.Name = "Label_DesignW4"
        Me.Label_DesignW4.Size = New System.Drawing.Size(112, 16)
        Me.Label_DesignW4.TabIndex = 61
        Me.Label_DesignW4.Text = "Label_DesignW4"
        '
        'TextBox_DesignW4
        '
        Me.TextBox_DesignW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignW4.Location = New System.Drawing.Point(360, 140)
        Me.TextBox_DesignW4.Name = "TextBox_DesignW4"
        Me.TextBox_DesignW4.ReadOnly = True
        Me.TextBox_DesignW4.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignW4.TabIndex = 60
        Me.TextBox_DesignW4.TabStop = False
        Me.TextBox_DesignW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DesignW3
        '
        Me.Label_DesignW3.AutoSize = True
        Me.Label_DesignW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignW3.Location = New System.Drawing.Point(25, 113)
        Me.Label_DesignW3.Name = "Label_DesignW3"
        Me.Label_DesignW3.Size = New System.Drawing.Size(112, 16)
        Me.Label_DesignW3.TabIndex = 59
        Me.Label_DesignW3.Text = "Label_DesignW3"
        '
        'TextBox_DesignW3
        '
        Me.TextBox_DesignW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignW3.Location = New System.Drawing.Point(360, 110)
        Me.TextBox_DesignW3.Name = "TextBox_DesignW3"
        Me.TextBox_DesignW3.ReadOnly = True
        Me.TextBox_DesignW3.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignW3.TabIndex = 58
        Me.TextBox_DesignW3.TabStop = False
        Me.TextBox_DesignW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DesignPressure
        '
        Me.Label_DesignPressure.AutoSize = True
        Me.Label_DesignPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignPressure.Location = New System.Drawing.Point(25, 23)
        Me.Label_DesignPressure.Name = "Label_DesignPressure"
        Me.Label_DesignPressure.Size = New System.Drawing.Size(146, 16)
        Me.Label_DesignPressure.TabIndex = 57
        Me.Label_DesignPressure.Text = "Label_DesignPressure"
        '
        'TextBox_DesignPressure
        '
        Me.TextBox_DesignPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignPressure.Location = New System.Drawing.Point(360, 20)
        Me.TextBox_DesignPressure.Name = "TextBox_DesignPressure"
        Me.TextBox_DesignPressure.ReadOnly = True
        Me.TextBox_DesignPressure.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignPressure.TabIndex = 56
        Me.TextBox_DesignPressure.TabStop = False
        Me.TextBox_DesignPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_DesignCondition
        '
        Me.TextBox_DesignCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_DesignCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_DesignCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignCondition.Location = New System.Drawing.Point(3, 208)
        Me.TextBox_DesignCondition.Name = "TextBox_DesignCondition"
        Me.TextBox_DesignCondition.ReadOnly = True
        Me.TextBox_DesignCondition.Size = New System.Drawing.Size(435, 23)
        Me.TextBox_DesignCondition.TabIndex = 53
        Me.TextBox_DesignCondition.TabStop = False
        Me.TextBox_DesignCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DesignW1
        '
        Me.Label_DesignW1.AutoSize = True
        Me.Label_DesignW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignW1.Location = New System.Drawing.Point(25, 53)
        Me.Label_DesignW1.Name = "Label_DesignW1"
        Me.Label_DesignW1.Size = New System.Drawing.Size(112, 16)
        Me.Label_DesignW1.TabIndex = 49
        Me.Label_DesignW1.Text = "Label_DesignW1"
        '
        'TextBox_DesignW1
        '
        Me.TextBox_DesignW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignW1.Location = New System.Drawing.Point(360, 50)
        Me.TextBox_DesignW1.Name = "TextBox_DesignW1"
        Me.TextBox_DesignW1.ReadOnly = True
        Me.TextBox_DesignW1.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignW1.TabIndex = 46
        Me.TextBox_DesignW1.TabStop = False
        Me.TextBox_DesignW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DesignW2
        '
        Me.Label_DesignW2.AutoSize = True
        Me.Label_DesignW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignW2.Location = New System.Drawing.Point(25, 83)
        Me.Label_DesignW2.Name = "Label_DesignW2"
        Me.Label_DesignW2.Size = New System.Drawing.Size(112, 16)
        Me.Label_DesignW2.TabIndex = 50
        Me.Label_DesignW2.Text = "Label_DesignW2"
        '
        'TextBox_DesignW2
        '
        Me.TextBox_DesignW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignW2.Location = New System.Drawing.Point(360, 80)
        Me.TextBox_DesignW2.Name = "TextBox_DesignW2"
        Me.TextBox_DesignW2.ReadOnly = True
        Me.TextBox_DesignW2.Size = New System.Drawing.Size(79, 23)
        Me.TextBox_DesignW2.TabIndex = 47
        Me.TextBox_DesignW2.TabStop = False
        Me.TextBox_DesignW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(730, 759)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(816, 759)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Obliczenia_Kolnierz_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(904, 841)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox_ItemList)
        Me.Controls.Add(Me.GroupBox_Item)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Obliczenia_Kolnierz_01"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Obliczenia_Kolnierz_01"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.GroupBox_ItemList.ResumeLayout(False)
        CType(Me.DataGridView_ItemList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_BoltMoment.ResumeLayout(False)
        Me.GroupBox_BoltMoment.PerformLayout()
        Me.GroupBox_Bolt.ResumeLayout(False)
        Me.GroupBox_Bolt.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox_TestCondition.ResumeLayout(False)
        Me.GroupBox_TestCondition.PerformLayout()
        Me.GroupBox_DesignCondition.ResumeLayout(False)
        Me.GroupBox_DesignCondition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
