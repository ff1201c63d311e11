<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Obliczenia_Kolnierz_05
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox_Item = New System.Windows.Forms.GroupBox()
        Me.TextBox_Item = New System.Windows.Forms.TextBox()
        Me.GroupBox_ItemList = New System.Windows.Forms.GroupBox()
        Me.DataGridView_ItemList = New System.Windows.Forms.DataGridView()
        Me.Button_DelItem = New System.Windows.Forms.Button()
        Me.Button_AddItem = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_Factor = New System.Windows.Forms.GroupBox()
        Me.TextBox_C2 = New System.Windows.Forms.TextBox()
        Me.Label_C2 = New System.Windows.Forms.Label()
        Me.TextBox_C0 = New System.Windows.Forms.TextBox()
        Me.Label_C0 = New System.Windows.Forms.Label()
        Me.GroupBox_AssemblyCondition = New System.Windows.Forms.GroupBox()
        Me.Label_ProcAssembly = New System.Windows.Forms.Label()
        Me.TextBox_AssemblyCondition = New System.Windows.Forms.TextBox()
        Me.TextBox_EordAssembly = New System.Windows.Forms.TextBox()
        Me.Label_EordAssembly = New System.Windows.Forms.Label()
        Me.TextBox_EminAssembly = New System.Windows.Forms.TextBox()
        Me.Label_EminAssembly = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_TestCondition = New System.Windows.Forms.GroupBox()
        Me.TextBox_E1ordTest = New System.Windows.Forms.TextBox()
        Me.Label_E1ordTest = New System.Windows.Forms.Label()
        Me.TextBox_E1minTest = New System.Windows.Forms.TextBox()
        Me.Label_E1minTest = New System.Windows.Forms.Label()
        Me.TextBox_TestPressure = New System.Windows.Forms.TextBox()
        Me.Label_TestPressure = New System.Windows.Forms.Label()
        Me.Label_ProcTest = New System.Windows.Forms.Label()
        Me.TextBox_TestCondition = New System.Windows.Forms.TextBox()
        Me.TextBox_EpordTest = New System.Windows.Forms.TextBox()
        Me.Label_EpordTest = New System.Windows.Forms.Label()
        Me.TextBox_EpminTest = New System.Windows.Forms.TextBox()
        Me.Label_EpminTest = New System.Windows.Forms.Label()
        Me.GroupBox_DesignCondition = New System.Windows.Forms.GroupBox()
        Me.Label_E1ordDesign = New System.Windows.Forms.Label()
        Me.TextBox_E1ordDesign = New System.Windows.Forms.TextBox()
        Me.Label_E1minDesign = New System.Windows.Forms.Label()
        Me.TextBox_E1minDesign = New System.Windows.Forms.TextBox()
        Me.Label_DesignPressure = New System.Windows.Forms.Label()
        Me.TextBox_DesignPressure = New System.Windows.Forms.TextBox()
        Me.Label_ProcDesign = New System.Windows.Forms.Label()
        Me.TextBox_DesignCondition = New System.Windows.Forms.TextBox()
        Me.Label_EpminDesign = New System.Windows.Forms.Label()
        Me.TextBox_EpminDesign = New System.Windows.Forms.TextBox()
        Me.Label_EpordDesign = New System.Windows.Forms.Label()
        Me.TextBox_EpordDesign = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.GroupBox_ItemList.SuspendLayout()
        CType(Me.DataGridView_ItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_Factor.SuspendLayout()
        Me.GroupBox_AssemblyCondition.SuspendLayout()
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
        Me.GroupBox_Item.Size = New System.Drawing.Size(1034, 60)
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
        Me.GroupBox_ItemList.Size = New System.Drawing.Size(1034, 325)
        Me.GroupBox_ItemList.TabIndex = 2
        Me.GroupBox_ItemList.TabStop = False
        Me.GroupBox_ItemList.Text = "GroupBox_ItemList"
        '
        'DataGridView_ItemList
        '
        Me.DataGridView_ItemList.AllowUserToAddRows = False
        Me.DataGridView_ItemList.AllowUserToDeleteRows = False
        Me.DataGridView_ItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView_ItemList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_ItemList.ColumnHeadersHeight = 18
        Me.DataGridView_ItemList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_ItemList.Location = New System.Drawing.Point(30, 20)
        Me.DataGridView_ItemList.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView_ItemList.Name = "DataGridView_ItemList"
        Me.DataGridView_ItemList.ReadOnly = True
        Me.DataGridView_ItemList.RowHeadersVisible = False
        Me.DataGridView_ItemList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView_ItemList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_ItemList.Size = New System.Drawing.Size(893, 298)
        Me.DataGridView_ItemList.StandardTab = True
        Me.DataGridView_ItemList.TabIndex = 49
        '
        'Button_DelItem
        '
        Me.Button_DelItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DelItem.Location = New System.Drawing.Point(940, 100)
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
        Me.Button_AddItem.Location = New System.Drawing.Point(940, 20)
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
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Factor, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_AssemblyCondition, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 390)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1034, 150)
        Me.TableLayoutPanel1.TabIndex = 2
        Me.TableLayoutPanel1.TabStop = True
        '
        'GroupBox_Factor
        '
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C2)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C2)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C0)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C0)
        Me.GroupBox_Factor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Factor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Factor.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Factor.Name = "GroupBox_Factor"
        Me.GroupBox_Factor.Size = New System.Drawing.Size(511, 144)
        Me.GroupBox_Factor.TabIndex = 1
        Me.GroupBox_Factor.TabStop = False
        Me.GroupBox_Factor.Text = "GroupBox_Factor"
        '
        'TextBox_C2
        '
        Me.TextBox_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C2.Location = New System.Drawing.Point(318, 49)
        Me.TextBox_C2.Name = "TextBox_C2"
        Me.TextBox_C2.ReadOnly = True
        Me.TextBox_C2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C2.TabIndex = 12
        Me.TextBox_C2.TabStop = False
        Me.TextBox_C2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C2
        '
        Me.Label_C2.AutoSize = True
        Me.Label_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C2.Location = New System.Drawing.Point(24, 52)
        Me.Label_C2.Name = "Label_C2"
        Me.Label_C2.Size = New System.Drawing.Size(65, 16)
        Me.Label_C2.TabIndex = 34
        Me.Label_C2.Text = "Label_C2"
        '
        'TextBox_C0
        '
        Me.TextBox_C0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C0.Location = New System.Drawing.Point(318, 20)
        Me.TextBox_C0.Name = "TextBox_C0"
        Me.TextBox_C0.ReadOnly = True
        Me.TextBox_C0.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C0.TabIndex = 10
        Me.TextBox_C0.TabStop = False
        Me.TextBox_C0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C0
        '
        Me.Label_C0.AutoSize = True
        Me.Label_C0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C0.Location = New System.Drawing.Point(24, 23)
        Me.Label_C0.Name = "Label_C0"
        Me.Label_C0.Size = New System.Drawing.Size(65, 16)
        Me.Label_C0.TabIndex = 29
        Me.Label_C0.Text = "Label_C0"
        '
        'GroupBox_AssemblyCondition
        '
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.Label_ProcAssembly)
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.TextBox_AssemblyCondition)
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.TextBox_EordAssembly)
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.Label_EordAssembly)
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.TextBox_EminAssembly)
        Me.GroupBox_AssemblyCondition.Controls.Add(Me.Label_EminAssembly)
        Me.GroupBox_AssemblyCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_AssemblyCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_AssemblyCondition.Location = New System.Drawing.Point(520, 3)
        Me.GroupBox_AssemblyCondition.Name = "GroupBox_AssemblyCondition"
        Me.GroupBox_AssemblyCondition.Size = New System.Drawing.Size(511, 144)
        Me.GroupBox_AssemblyCondition.TabIndex = 2
        Me.GroupBox_AssemblyCondition.TabStop = False
        Me.GroupBox_AssemblyCondition.Text = "GroupBox_AssemblyCondition"
        '
        'Label_ProcAssembly
        '
        Me.Label_ProcAssembly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ProcAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProcAssembly.Location = New System.Drawing.Point(426, 20)
        Me.Label_ProcAssembly.Name = "Label_ProcAssembly"
        Me.Label_ProcAssembly.Size = New System.Drawing.Size(79, 81)
        Me.Label_ProcAssembly.TabIndex = 61
        Me.Label_ProcAssembly.Text = "Label_ProcAssembly"
        Me.Label_ProcAssembly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_AssemblyCondition
        '
        Me.TextBox_AssemblyCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_AssemblyCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_AssemblyCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_AssemblyCondition.Location = New System.Drawing.Point(3, 118)
        Me.TextBox_AssemblyCondition.Name = "TextBox_AssemblyCondition"
        Me.TextBox_AssemblyCondition.ReadOnly = True
        Me.TextBox_AssemblyCondition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_AssemblyCondition.TabIndex = 58
        Me.TextBox_AssemblyCondition.TabStop = False
        Me.TextBox_AssemblyCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_EordAssembly
        '
        Me.TextBox_EordAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EordAssembly.Location = New System.Drawing.Point(320, 50)
        Me.TextBox_EordAssembly.Name = "TextBox_EordAssembly"
        Me.TextBox_EordAssembly.ReadOnly = True
        Me.TextBox_EordAssembly.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EordAssembly.TabIndex = 53
        Me.TextBox_EordAssembly.TabStop = False
        Me.TextBox_EordAssembly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EordAssembly
        '
        Me.Label_EordAssembly.AutoSize = True
        Me.Label_EordAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EordAssembly.Location = New System.Drawing.Point(25, 53)
        Me.Label_EordAssembly.Name = "Label_EordAssembly"
        Me.Label_EordAssembly.Size = New System.Drawing.Size(138, 16)
        Me.Label_EordAssembly.TabIndex = 56
        Me.Label_EordAssembly.Text = "Label_EordAssembly"
        '
        'TextBox_EminAssembly
        '
        Me.TextBox_EminAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EminAssembly.Location = New System.Drawing.Point(320, 20)
        Me.TextBox_EminAssembly.Name = "TextBox_EminAssembly"
        Me.TextBox_EminAssembly.ReadOnly = True
        Me.TextBox_EminAssembly.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EminAssembly.TabIndex = 52
        Me.TextBox_EminAssembly.TabStop = False
        Me.TextBox_EminAssembly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EminAssembly
        '
        Me.Label_EminAssembly.AutoSize = True
        Me.Label_EminAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EminAssembly.Location = New System.Drawing.Point(25, 23)
        Me.Label_EminAssembly.Name = "Label_EminAssembly"
        Me.Label_EminAssembly.Size = New System.Drawing.Size(139, 16)
        Me.Label_EminAssembly.TabIndex = 55
        Me.Label_EminAssembly.Text = "Label_EminAssembly"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_TestCondition, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_DesignCondition, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 540)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1034, 205)
        Me.TableLayoutPanel2.TabIndex = 4
        Me.TableLayoutPanel2.TabStop = True
        '
        'GroupBox_TestCondition
        '
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_E1ordTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_E1ordTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_E1minTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_E1minTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestPressure)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_TestPressure)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_ProcTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_TestCondition)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_EpordTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_EpordTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.TextBox_EpminTest)
        Me.GroupBox_TestCondition.Controls.Add(Me.Label_EpminTest)
        Me.GroupBox_TestCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_TestCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_TestCondition.Location = New System.Drawing.Point(520, 3)
        Me.GroupBox_TestCondition.Name = "GroupBox_TestCondition"
        Me.GroupBox_TestCondition.Size = New System.Drawing.Size(511, 199)
        Me.GroupBox_TestCondition.TabIndex = 2
        Me.GroupBox_TestCondition.TabStop = False
        Me.GroupBox_TestCondition.Text = "GroupBox_TestCondition"
        '
        'TextBox_E1ordTest
        '
        Me.TextBox_E1ordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_E1ordTest.Location = New System.Drawing.Point(319, 138)
        Me.TextBox_E1ordTest.Name = "TextBox_E1ordTest"
        Me.TextBox_E1ordTest.ReadOnly = True
        Me.TextBox_E1ordTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_E1ordTest.TabIndex = 67
        Me.TextBox_E1ordTest.TabStop = False
        Me.TextBox_E1ordTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_E1ordTest
        '
        Me.Label_E1ordTest.AutoSize = True
        Me.Label_E1ordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_E1ordTest.Location = New System.Drawing.Point(24, 141)
        Me.Label_E1ordTest.Name = "Label_E1ordTest"
        Me.Label_E1ordTest.Size = New System.Drawing.Size(112, 16)
        Me.Label_E1ordTest.TabIndex = 68
        Me.Label_E1ordTest.Text = "Label_E1ordTest"
        '
        'TextBox_E1minTest
        '
        Me.TextBox_E1minTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_E1minTest.Location = New System.Drawing.Point(319, 109)
        Me.TextBox_E1minTest.Name = "TextBox_E1minTest"
        Me.TextBox_E1minTest.ReadOnly = True
        Me.TextBox_E1minTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_E1minTest.TabIndex = 65
        Me.TextBox_E1minTest.TabStop = False
        Me.TextBox_E1minTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_E1minTest
        '
        Me.Label_E1minTest.AutoSize = True
        Me.Label_E1minTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_E1minTest.Location = New System.Drawing.Point(24, 112)
        Me.Label_E1minTest.Name = "Label_E1minTest"
        Me.Label_E1minTest.Size = New System.Drawing.Size(113, 16)
        Me.Label_E1minTest.TabIndex = 66
        Me.Label_E1minTest.Text = "Label_E1minTest"
        '
        'TextBox_TestPressure
        '
        Me.TextBox_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestPressure.Location = New System.Drawing.Point(319, 20)
        Me.TextBox_TestPressure.Name = "TextBox_TestPressure"
        Me.TextBox_TestPressure.ReadOnly = True
        Me.TextBox_TestPressure.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_TestPressure.TabIndex = 63
        Me.TextBox_TestPressure.TabStop = False
        Me.TextBox_TestPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_TestPressure
        '
        Me.Label_TestPressure.AutoSize = True
        Me.Label_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TestPressure.Location = New System.Drawing.Point(24, 27)
        Me.Label_TestPressure.Name = "Label_TestPressure"
        Me.Label_TestPressure.Size = New System.Drawing.Size(130, 16)
        Me.Label_TestPressure.TabIndex = 64
        Me.Label_TestPressure.Text = "Label_TestPressure"
        '
        'Label_ProcTest
        '
        Me.Label_ProcTest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ProcTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProcTest.Location = New System.Drawing.Point(426, 20)
        Me.Label_ProcTest.Name = "Label_ProcTest"
        Me.Label_ProcTest.Size = New System.Drawing.Size(79, 81)
        Me.Label_ProcTest.TabIndex = 61
        Me.Label_ProcTest.Text = "Label_ProcTest"
        Me.Label_ProcTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_TestCondition
        '
        Me.TextBox_TestCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_TestCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_TestCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestCondition.Location = New System.Drawing.Point(3, 173)
        Me.TextBox_TestCondition.Name = "TextBox_TestCondition"
        Me.TextBox_TestCondition.ReadOnly = True
        Me.TextBox_TestCondition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_TestCondition.TabIndex = 58
        Me.TextBox_TestCondition.TabStop = False
        Me.TextBox_TestCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_EpordTest
        '
        Me.TextBox_EpordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EpordTest.Location = New System.Drawing.Point(319, 80)
        Me.TextBox_EpordTest.Name = "TextBox_EpordTest"
        Me.TextBox_EpordTest.ReadOnly = True
        Me.TextBox_EpordTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EpordTest.TabIndex = 53
        Me.TextBox_EpordTest.TabStop = False
        Me.TextBox_EpordTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EpordTest
        '
        Me.Label_EpordTest.AutoSize = True
        Me.Label_EpordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EpordTest.Location = New System.Drawing.Point(24, 83)
        Me.Label_EpordTest.Name = "Label_EpordTest"
        Me.Label_EpordTest.Size = New System.Drawing.Size(113, 16)
        Me.Label_EpordTest.TabIndex = 56
        Me.Label_EpordTest.Text = "Label_EpordTest"
        '
        'TextBox_EpminTest
        '
        Me.TextBox_EpminTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EpminTest.Location = New System.Drawing.Point(319, 50)
        Me.TextBox_EpminTest.Name = "TextBox_EpminTest"
        Me.TextBox_EpminTest.ReadOnly = True
        Me.TextBox_EpminTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EpminTest.TabIndex = 52
        Me.TextBox_EpminTest.TabStop = False
        Me.TextBox_EpminTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EpminTest
        '
        Me.Label_EpminTest.AutoSize = True
        Me.Label_EpminTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EpminTest.Location = New System.Drawing.Point(24, 53)
        Me.Label_EpminTest.Name = "Label_EpminTest"
        Me.Label_EpminTest.Size = New System.Drawing.Size(114, 16)
        Me.Label_EpminTest.TabIndex = 55
        Me.Label_EpminTest.Text = "Label_EpminTest"
        '
        'GroupBox_DesignCondition
        '
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_E1ordDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_E1ordDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_E1minDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_E1minDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_DesignPressure)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignPressure)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_ProcDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_DesignCondition)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_EpminDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_EpminDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.Label_EpordDesign)
        Me.GroupBox_DesignCondition.Controls.Add(Me.TextBox_EpordDesign)
        Me.GroupBox_DesignCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_DesignCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_DesignCondition.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_DesignCondition.Name = "GroupBox_DesignCondition"
        Me.GroupBox_DesignCondition.Size = New System.Drawing.Size(511, 199)
        Me.GroupBox_DesignCondition.TabIndex = 1
        Me.GroupBox_DesignCondition.TabStop = False
        Me.GroupBox_DesignCondition.Text = "GroupBox_DesignCondition"
        '
        'Label_E1ordDesign
        '
        Me.Label_E1ordDesign.AutoSize = True
        Me.Label_E1ordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_E1ordDesign.Location = New System.Drawing.Point(25, 141)
        Me.Label_E1ordDesign.Name = "Label_E1ordDesign"
        Me.Label_E1ordDesign.Size = New System.Drawing.Size(128, 16)
        Me.Label_E1ordDesign.TabIndex = 63
        Me.Label_E1ordDesign.Text = "Label_E1ordDesign"
        '
        'TextBox_E1ordDesign
        '
        Me.TextBox_E1ordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_E1ordDesign.Location = New System.Drawing.Point(319, 138)
        Me.TextBox_E1ordDesign.Name = "TextBox_E1ordDesign"
        Me.TextBox_E1ordDesign.ReadOnly = True
        Me.TextBox_E1ordDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_E1ordDesign.TabIndex = 62
        Me.TextBox_E1ordDesign.TabStop = False
        Me.TextBox_E1ordDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_E1minDesign
        '
        Me.Label_E1minDesign.AutoSize = True
        Me.Label_E1minDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_E1minDesign.Location = New System.Drawing.Point(25, 112)
        Me.Label_E1minDesign.Name = "Label_E1minDesign"
        Me.Label_E1minDesign.Size = New System.Drawing.Size(129, 16)
        Me.Label_E1minDesign.TabIndex = 61
        Me.Label_E1minDesign.Text = "Label_E1minDesign"
        '
        'TextBox_E1minDesign
        '
        Me.TextBox_E1minDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_E1minDesign.Location = New System.Drawing.Point(319, 109)
        Me.TextBox_E1minDesign.Name = "TextBox_E1minDesign"
        Me.TextBox_E1minDesign.ReadOnly = True
        Me.TextBox_E1minDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_E1minDesign.TabIndex = 60
        Me.TextBox_E1minDesign.TabStop = False
        Me.TextBox_E1minDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_DesignPressure
        '
        Me.Label_DesignPressure.AutoSize = True
        Me.Label_DesignPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DesignPressure.Location = New System.Drawing.Point(25, 23)
        Me.Label_DesignPressure.Name = "Label_DesignPressure"
        Me.Label_DesignPressure.Size = New System.Drawing.Size(146, 16)
        Me.Label_DesignPressure.TabIndex = 59
        Me.Label_DesignPressure.Text = "Label_DesignPressure"
        '
        'TextBox_DesignPressure
        '
        Me.TextBox_DesignPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignPressure.Location = New System.Drawing.Point(319, 20)
        Me.TextBox_DesignPressure.Name = "TextBox_DesignPressure"
        Me.TextBox_DesignPressure.ReadOnly = True
        Me.TextBox_DesignPressure.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_DesignPressure.TabIndex = 58
        Me.TextBox_DesignPressure.TabStop = False
        Me.TextBox_DesignPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ProcDesign
        '
        Me.Label_ProcDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ProcDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ProcDesign.Location = New System.Drawing.Point(425, 20)
        Me.Label_ProcDesign.Name = "Label_ProcDesign"
        Me.Label_ProcDesign.Size = New System.Drawing.Size(79, 81)
        Me.Label_ProcDesign.TabIndex = 56
        Me.Label_ProcDesign.Text = "Label_ProcDesign"
        Me.Label_ProcDesign.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_DesignCondition
        '
        Me.TextBox_DesignCondition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_DesignCondition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_DesignCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_DesignCondition.Location = New System.Drawing.Point(3, 173)
        Me.TextBox_DesignCondition.Name = "TextBox_DesignCondition"
        Me.TextBox_DesignCondition.ReadOnly = True
        Me.TextBox_DesignCondition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_DesignCondition.TabIndex = 53
        Me.TextBox_DesignCondition.TabStop = False
        Me.TextBox_DesignCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_EpminDesign
        '
        Me.Label_EpminDesign.AutoSize = True
        Me.Label_EpminDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EpminDesign.Location = New System.Drawing.Point(26, 53)
        Me.Label_EpminDesign.Name = "Label_EpminDesign"
        Me.Label_EpminDesign.Size = New System.Drawing.Size(130, 16)
        Me.Label_EpminDesign.TabIndex = 49
        Me.Label_EpminDesign.Text = "Label_EpminDesign"
        '
        'TextBox_EpminDesign
        '
        Me.TextBox_EpminDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EpminDesign.Location = New System.Drawing.Point(319, 50)
        Me.TextBox_EpminDesign.Name = "TextBox_EpminDesign"
        Me.TextBox_EpminDesign.ReadOnly = True
        Me.TextBox_EpminDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EpminDesign.TabIndex = 46
        Me.TextBox_EpminDesign.TabStop = False
        Me.TextBox_EpminDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EpordDesign
        '
        Me.Label_EpordDesign.AutoSize = True
        Me.Label_EpordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EpordDesign.Location = New System.Drawing.Point(25, 83)
        Me.Label_EpordDesign.Name = "Label_EpordDesign"
        Me.Label_EpordDesign.Size = New System.Drawing.Size(129, 16)
        Me.Label_EpordDesign.TabIndex = 50
        Me.Label_EpordDesign.Text = "Label_EpordDesign"
        '
        'TextBox_EpordDesign
        '
        Me.TextBox_EpordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EpordDesign.Location = New System.Drawing.Point(319, 80)
        Me.TextBox_EpordDesign.Name = "TextBox_EpordDesign"
        Me.TextBox_EpordDesign.ReadOnly = True
        Me.TextBox_EpordDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EpordDesign.TabIndex = 47
        Me.TextBox_EpordDesign.TabStop = False
        Me.TextBox_EpordDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(870, 759)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(956, 759)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Obliczenia_Kolnierz_05
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1044, 841)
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
        Me.Name = "Obliczenia_Kolnierz_05"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Obliczenia_Kolnierz_05"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.GroupBox_ItemList.ResumeLayout(False)
        CType(Me.DataGridView_ItemList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_Factor.ResumeLayout(False)
        Me.GroupBox_Factor.PerformLayout()
        Me.GroupBox_AssemblyCondition.ResumeLayout(False)
        Me.GroupBox_AssemblyCondition.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox_TestCondition.ResumeLayout(False)
        Me.GroupBox_TestCondition.PerformLayout()
        Me.GroupBox_DesignCondition.ResumeLayout(False)
        Me.GroupBox_DesignCondition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_ItemList As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView_ItemList As System.Windows.Forms.DataGridView
    Friend WithEvents Button_DelItem As System.Windows.Forms.Button
    Friend WithEvents Button_AddItem As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_AssemblyCondition As System.Windows.Forms.GroupBox
    Friend WithEvents Label_ProcAssembly As System.Windows.Forms.Label
    Friend WithEvents TextBox_AssemblyCondition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_EordAssembly As System.Windows.Forms.TextBox
    Friend WithEvents Label_EordAssembly As System.Windows.Forms.Label
    Friend WithEvents TextBox_EminAssembly As System.Windows.Forms.TextBox
    Friend WithEvents Label_EminAssembly As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Factor As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_C2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C0 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C0 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_TestCondition As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_TestPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestPressure As System.Windows.Forms.Label
    Friend WithEvents Label_ProcTest As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestCondition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_EpordTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_EpordTest As System.Windows.Forms.Label
    Friend WithEvents TextBox_EpminTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_EpminTest As System.Windows.Forms.Label
    Friend WithEvents GroupBox_DesignCondition As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DesignPressure As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_ProcDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignCondition As System.Windows.Forms.TextBox
    Friend WithEvents Label_EpminDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_EpminDesign As System.Windows.Forms.TextBox
    Friend WithEvents Label_EpordDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_EpordDesign As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_E1ordTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_E1ordTest As System.Windows.Forms.Label
    Friend WithEvents TextBox_E1minTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_E1minTest As System.Windows.Forms.Label
    Friend WithEvents Label_E1ordDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_E1ordDesign As System.Windows.Forms.TextBox
    Friend WithEvents Label_E1minDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_E1minDesign As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
End Class
