<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Obliczenia_DnoPlaskieUDT_01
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_Factor = New System.Windows.Forms.GroupBox()
        Me.TextBox_C2 = New System.Windows.Forms.TextBox()
        Me.Label_C2 = New System.Windows.Forms.Label()
        Me.TextBox_C1 = New System.Windows.Forms.TextBox()
        Me.Label_C1 = New System.Windows.Forms.Label()
        Me.TextBox_C0 = New System.Windows.Forms.TextBox()
        Me.Label_C0 = New System.Windows.Forms.Label()
        Me.GroupBox_Dimension = New System.Windows.Forms.GroupBox()
        Me.TextBox_En2 = New System.Windows.Forms.TextBox()
        Me.Label_En2 = New System.Windows.Forms.Label()
        Me.TextBox_Dmax = New System.Windows.Forms.TextBox()
        Me.Label_Dmax = New System.Windows.Forms.Label()
        Me.TextBox_Condition = New System.Windows.Forms.TextBox()
        Me.TextBox_En1 = New System.Windows.Forms.TextBox()
        Me.TextBox_D1 = New System.Windows.Forms.TextBox()
        Me.Label_En1 = New System.Windows.Forms.Label()
        Me.Label_D1 = New System.Windows.Forms.Label()
        Me.GroupBox_Material = New System.Windows.Forms.GroupBox()
        Me.TextBox_AElongation = New System.Windows.Forms.TextBox()
        Me.ComboBox_MaterialType = New System.Windows.Forms.ComboBox()
        Me.Label_AElongation = New System.Windows.Forms.Label()
        Me.Label_MaterialType = New System.Windows.Forms.Label()
        Me.TextBox_Rm = New System.Windows.Forms.TextBox()
        Me.Label_Rm = New System.Windows.Forms.Label()
        Me.Button_MaterialStandard = New System.Windows.Forms.Button()
        Me.TextBox_RPObliczeniowa = New System.Windows.Forms.TextBox()
        Me.TextBox_RPPokojowa = New System.Windows.Forms.TextBox()
        Me.TextBox_MaterialName = New System.Windows.Forms.TextBox()
        Me.TextBox_MaterialStandard = New System.Windows.Forms.TextBox()
        Me.Label_RPObliczeniowa = New System.Windows.Forms.Label()
        Me.Label_RPPokojowa = New System.Windows.Forms.Label()
        Me.Label_MaterialName = New System.Windows.Forms.Label()
        Me.Label_MaterialStandard = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_TestCalc = New System.Windows.Forms.GroupBox()
        Me.TextBox_TestPressure = New System.Windows.Forms.TextBox()
        Me.Label_TestPressure = New System.Windows.Forms.Label()
        Me.Label_ProcTest = New System.Windows.Forms.Label()
        Me.TextBox_TestCondition = New System.Windows.Forms.TextBox()
        Me.TextBox_EordTest = New System.Windows.Forms.TextBox()
        Me.Label_EordTest = New System.Windows.Forms.Label()
        Me.TextBox_EminTest = New System.Windows.Forms.TextBox()
        Me.Label_EminTest = New System.Windows.Forms.Label()
        Me.GroupBox_DesignCalc = New System.Windows.Forms.GroupBox()
        Me.Label_DesignPressure = New System.Windows.Forms.Label()
        Me.TextBox_DesignPressure = New System.Windows.Forms.TextBox()
        Me.Label_ProcDesign = New System.Windows.Forms.Label()
        Me.TextBox_DesignCondition = New System.Windows.Forms.TextBox()
        Me.Label_EminDesign = New System.Windows.Forms.Label()
        Me.TextBox_EminDesign = New System.Windows.Forms.TextBox()
        Me.Label_EordDesign = New System.Windows.Forms.Label()
        Me.TextBox_EordDesign = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_Factor.SuspendLayout()
        Me.GroupBox_Dimension.SuspendLayout()
        Me.GroupBox_Material.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox_TestCalc.SuspendLayout()
        Me.GroupBox_DesignCalc.SuspendLayout()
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Factor, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox_Dimension, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 65)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1034, 180)
        Me.TableLayoutPanel1.TabIndex = 2
        Me.TableLayoutPanel1.TabStop = True
        '
        'GroupBox_Factor
        '
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C2)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C2)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C1)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C1)
        Me.GroupBox_Factor.Controls.Add(Me.TextBox_C0)
        Me.GroupBox_Factor.Controls.Add(Me.Label_C0)
        Me.GroupBox_Factor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Factor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Factor.Location = New System.Drawing.Point(520, 3)
        Me.GroupBox_Factor.Name = "GroupBox_Factor"
        Me.GroupBox_Factor.Size = New System.Drawing.Size(511, 174)
        Me.GroupBox_Factor.TabIndex = 2
        Me.GroupBox_Factor.TabStop = False
        Me.GroupBox_Factor.Text = "GroupBox_Factor"
        '
        'TextBox_C2
        '
        Me.TextBox_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C2.Location = New System.Drawing.Point(318, 80)
        Me.TextBox_C2.Name = "TextBox_C2"
        Me.TextBox_C2.ReadOnly = True
        Me.TextBox_C2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C2.TabIndex = 3
        Me.TextBox_C2.TabStop = False
        Me.TextBox_C2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C2
        '
        Me.Label_C2.AutoSize = True
        Me.Label_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C2.Location = New System.Drawing.Point(24, 83)
        Me.Label_C2.Name = "Label_C2"
        Me.Label_C2.Size = New System.Drawing.Size(65, 16)
        Me.Label_C2.TabIndex = 34
        Me.Label_C2.Text = "Label_C2"
        '
        'TextBox_C1
        '
        Me.TextBox_C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C1.Location = New System.Drawing.Point(318, 50)
        Me.TextBox_C1.Name = "TextBox_C1"
        Me.TextBox_C1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C1.TabIndex = 2
        Me.TextBox_C1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C1
        '
        Me.Label_C1.AutoSize = True
        Me.Label_C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C1.Location = New System.Drawing.Point(24, 53)
        Me.Label_C1.Name = "Label_C1"
        Me.Label_C1.Size = New System.Drawing.Size(65, 16)
        Me.Label_C1.TabIndex = 32
        Me.Label_C1.Text = "Label_C1"
        '
        'TextBox_C0
        '
        Me.TextBox_C0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C0.Location = New System.Drawing.Point(318, 20)
        Me.TextBox_C0.Name = "TextBox_C0"
        Me.TextBox_C0.ReadOnly = True
        Me.TextBox_C0.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C0.TabIndex = 1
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
        'GroupBox_Dimension
        '
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_En2)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_En2)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_Dmax)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_Dmax)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_Condition)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_En1)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_D1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_En1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_D1)
        Me.GroupBox_Dimension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Dimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Dimension.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Dimension.Name = "GroupBox_Dimension"
        Me.GroupBox_Dimension.Size = New System.Drawing.Size(511, 174)
        Me.GroupBox_Dimension.TabIndex = 1
        Me.GroupBox_Dimension.TabStop = False
        Me.GroupBox_Dimension.Text = "GroupBox_Dimension"
        '
        'TextBox_En2
        '
        Me.TextBox_En2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_En2.Location = New System.Drawing.Point(317, 79)
        Me.TextBox_En2.Name = "TextBox_En2"
        Me.TextBox_En2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_En2.TabIndex = 3
        Me.TextBox_En2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_En2
        '
        Me.Label_En2.AutoSize = True
        Me.Label_En2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_En2.Location = New System.Drawing.Point(25, 82)
        Me.Label_En2.Name = "Label_En2"
        Me.Label_En2.Size = New System.Drawing.Size(72, 16)
        Me.Label_En2.TabIndex = 102
        Me.Label_En2.Text = "Label_En2"
        '
        'TextBox_Dmax
        '
        Me.TextBox_Dmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Dmax.Location = New System.Drawing.Point(317, 108)
        Me.TextBox_Dmax.Name = "TextBox_Dmax"
        Me.TextBox_Dmax.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Dmax.TabIndex = 4
        Me.TextBox_Dmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Dmax
        '
        Me.Label_Dmax.AutoSize = True
        Me.Label_Dmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Dmax.Location = New System.Drawing.Point(25, 111)
        Me.Label_Dmax.Name = "Label_Dmax"
        Me.Label_Dmax.Size = New System.Drawing.Size(84, 16)
        Me.Label_Dmax.TabIndex = 47
        Me.Label_Dmax.Text = "Label_Dmax"
        '
        'TextBox_Condition
        '
        Me.TextBox_Condition.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_Condition.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_Condition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Condition.Location = New System.Drawing.Point(3, 148)
        Me.TextBox_Condition.Name = "TextBox_Condition"
        Me.TextBox_Condition.ReadOnly = True
        Me.TextBox_Condition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_Condition.TabIndex = 45
        Me.TextBox_Condition.TabStop = False
        Me.TextBox_Condition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_En1
        '
        Me.TextBox_En1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_En1.Location = New System.Drawing.Point(317, 50)
        Me.TextBox_En1.Name = "TextBox_En1"
        Me.TextBox_En1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_En1.TabIndex = 2
        Me.TextBox_En1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_D1
        '
        Me.TextBox_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_D1.Location = New System.Drawing.Point(317, 20)
        Me.TextBox_D1.Name = "TextBox_D1"
        Me.TextBox_D1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_D1.TabIndex = 1
        Me.TextBox_D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_En1
        '
        Me.Label_En1.AutoSize = True
        Me.Label_En1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_En1.Location = New System.Drawing.Point(25, 53)
        Me.Label_En1.Name = "Label_En1"
        Me.Label_En1.Size = New System.Drawing.Size(72, 16)
        Me.Label_En1.TabIndex = 29
        Me.Label_En1.Text = "Label_En1"
        '
        'Label_D1
        '
        Me.Label_D1.AutoSize = True
        Me.Label_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_D1.Location = New System.Drawing.Point(25, 23)
        Me.Label_D1.Name = "Label_D1"
        Me.Label_D1.Size = New System.Drawing.Size(66, 16)
        Me.Label_D1.TabIndex = 28
        Me.Label_D1.Text = "Label_D1"
        '
        'GroupBox_Material
        '
        Me.GroupBox_Material.Controls.Add(Me.TextBox_AElongation)
        Me.GroupBox_Material.Controls.Add(Me.ComboBox_MaterialType)
        Me.GroupBox_Material.Controls.Add(Me.Label_AElongation)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialType)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_Rm)
        Me.GroupBox_Material.Controls.Add(Me.Label_Rm)
        Me.GroupBox_Material.Controls.Add(Me.Button_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RPObliczeniowa)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RPPokojowa)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.Label_RPObliczeniowa)
        Me.GroupBox_Material.Controls.Add(Me.Label_RPPokojowa)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialStandard)
        Me.GroupBox_Material.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Material.Location = New System.Drawing.Point(5, 245)
        Me.GroupBox_Material.Name = "GroupBox_Material"
        Me.GroupBox_Material.Size = New System.Drawing.Size(1034, 175)
        Me.GroupBox_Material.TabIndex = 3
        Me.GroupBox_Material.TabStop = False
        Me.GroupBox_Material.Text = "GroupBox_Material"
        '
        'TextBox_AElongation
        '
        Me.TextBox_AElongation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_AElongation.Location = New System.Drawing.Point(794, 80)
        Me.TextBox_AElongation.Name = "TextBox_AElongation"
        Me.TextBox_AElongation.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_AElongation.TabIndex = 7
        Me.TextBox_AElongation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox_MaterialType
        '
        Me.ComboBox_MaterialType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MaterialType.FormattingEnabled = True
        Me.ComboBox_MaterialType.Location = New System.Drawing.Point(793, 50)
        Me.ComboBox_MaterialType.Name = "ComboBox_MaterialType"
        Me.ComboBox_MaterialType.Size = New System.Drawing.Size(150, 24)
        Me.ComboBox_MaterialType.TabIndex = 6
        '
        'Label_AElongation
        '
        Me.Label_AElongation.AutoSize = True
        Me.Label_AElongation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_AElongation.Location = New System.Drawing.Point(652, 83)
        Me.Label_AElongation.Name = "Label_AElongation"
        Me.Label_AElongation.Size = New System.Drawing.Size(122, 16)
        Me.Label_AElongation.TabIndex = 35
        Me.Label_AElongation.Text = "Label_AElongation"
        '
        'Label_MaterialType
        '
        Me.Label_MaterialType.AutoSize = True
        Me.Label_MaterialType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_MaterialType.Location = New System.Drawing.Point(652, 53)
        Me.Label_MaterialType.Name = "Label_MaterialType"
        Me.Label_MaterialType.Size = New System.Drawing.Size(129, 16)
        Me.Label_MaterialType.TabIndex = 34
        Me.Label_MaterialType.Text = "Label_MaterialType"
        '
        'TextBox_Rm
        '
        Me.TextBox_Rm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Rm.Location = New System.Drawing.Point(525, 140)
        Me.TextBox_Rm.Name = "TextBox_Rm"
        Me.TextBox_Rm.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Rm.TabIndex = 5
        Me.TextBox_Rm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Rm
        '
        Me.Label_Rm.AutoSize = True
        Me.Label_Rm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Rm.Location = New System.Drawing.Point(28, 143)
        Me.Label_Rm.Name = "Label_Rm"
        Me.Label_Rm.Size = New System.Drawing.Size(70, 16)
        Me.Label_Rm.TabIndex = 33
        Me.Label_Rm.Text = "Label_Rm"
        '
        'Button_MaterialStandard
        '
        Me.Button_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_MaterialStandard.Location = New System.Drawing.Point(945, 89)
        Me.Button_MaterialStandard.Name = "Button_MaterialStandard"
        Me.Button_MaterialStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_MaterialStandard.TabIndex = 100
        Me.Button_MaterialStandard.TabStop = False
        Me.Button_MaterialStandard.Text = "Button_MaterialStandard"
        Me.Button_MaterialStandard.UseVisualStyleBackColor = True
        '
        'TextBox_RPObliczeniowa
        '
        Me.TextBox_RPObliczeniowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_RPObliczeniowa.Location = New System.Drawing.Point(525, 110)
        Me.TextBox_RPObliczeniowa.Name = "TextBox_RPObliczeniowa"
        Me.TextBox_RPObliczeniowa.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_RPObliczeniowa.TabIndex = 4
        Me.TextBox_RPObliczeniowa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_RPPokojowa
        '
        Me.TextBox_RPPokojowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_RPPokojowa.Location = New System.Drawing.Point(525, 80)
        Me.TextBox_RPPokojowa.Name = "TextBox_RPPokojowa"
        Me.TextBox_RPPokojowa.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_RPPokojowa.TabIndex = 3
        Me.TextBox_RPPokojowa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_MaterialName
        '
        Me.TextBox_MaterialName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_MaterialName.Location = New System.Drawing.Point(465, 50)
        Me.TextBox_MaterialName.Name = "TextBox_MaterialName"
        Me.TextBox_MaterialName.Size = New System.Drawing.Size(160, 23)
        Me.TextBox_MaterialName.TabIndex = 2
        Me.TextBox_MaterialName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_MaterialStandard
        '
        Me.TextBox_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_MaterialStandard.Location = New System.Drawing.Point(465, 20)
        Me.TextBox_MaterialStandard.Name = "TextBox_MaterialStandard"
        Me.TextBox_MaterialStandard.Size = New System.Drawing.Size(160, 23)
        Me.TextBox_MaterialStandard.TabIndex = 1
        Me.TextBox_MaterialStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_RPObliczeniowa
        '
        Me.Label_RPObliczeniowa.AutoSize = True
        Me.Label_RPObliczeniowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPObliczeniowa.Location = New System.Drawing.Point(28, 113)
        Me.Label_RPObliczeniowa.Name = "Label_RPObliczeniowa"
        Me.Label_RPObliczeniowa.Size = New System.Drawing.Size(148, 16)
        Me.Label_RPObliczeniowa.TabIndex = 26
        Me.Label_RPObliczeniowa.Text = "Label_RPObliczeniowa"
        '
        'Label_RPPokojowa
        '
        Me.Label_RPPokojowa.AutoSize = True
        Me.Label_RPPokojowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPPokojowa.Location = New System.Drawing.Point(28, 83)
        Me.Label_RPPokojowa.Name = "Label_RPPokojowa"
        Me.Label_RPPokojowa.Size = New System.Drawing.Size(128, 16)
        Me.Label_RPPokojowa.TabIndex = 25
        Me.Label_RPPokojowa.Text = "Label_RPPokojowa"
        '
        'Label_MaterialName
        '
        Me.Label_MaterialName.AutoSize = True
        Me.Label_MaterialName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_MaterialName.Location = New System.Drawing.Point(28, 55)
        Me.Label_MaterialName.Name = "Label_MaterialName"
        Me.Label_MaterialName.Size = New System.Drawing.Size(134, 16)
        Me.Label_MaterialName.TabIndex = 24
        Me.Label_MaterialName.Text = "Label_MaterialName"
        '
        'Label_MaterialStandard
        '
        Me.Label_MaterialStandard.AutoSize = True
        Me.Label_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_MaterialStandard.Location = New System.Drawing.Point(29, 23)
        Me.Label_MaterialStandard.Name = "Label_MaterialStandard"
        Me.Label_MaterialStandard.Size = New System.Drawing.Size(152, 16)
        Me.Label_MaterialStandard.TabIndex = 23
        Me.Label_MaterialStandard.Text = "Label_MaterialStandard"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_TestCalc, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox_DesignCalc, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 420)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1034, 150)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'GroupBox_TestCalc
        '
        Me.GroupBox_TestCalc.Controls.Add(Me.TextBox_TestPressure)
        Me.GroupBox_TestCalc.Controls.Add(Me.Label_TestPressure)
        Me.GroupBox_TestCalc.Controls.Add(Me.Label_ProcTest)
        Me.GroupBox_TestCalc.Controls.Add(Me.TextBox_TestCondition)
        Me.GroupBox_TestCalc.Controls.Add(Me.TextBox_EordTest)
        Me.GroupBox_TestCalc.Controls.Add(Me.Label_EordTest)
        Me.GroupBox_TestCalc.Controls.Add(Me.TextBox_EminTest)
        Me.GroupBox_TestCalc.Controls.Add(Me.Label_EminTest)
        Me.GroupBox_TestCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_TestCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_TestCalc.Location = New System.Drawing.Point(520, 3)
        Me.GroupBox_TestCalc.Name = "GroupBox_TestCalc"
        Me.GroupBox_TestCalc.Size = New System.Drawing.Size(511, 144)
        Me.GroupBox_TestCalc.TabIndex = 2
        Me.GroupBox_TestCalc.TabStop = False
        Me.GroupBox_TestCalc.Text = "GroupBox_TestCalc"
        '
        'TextBox_TestPressure
        '
        Me.TextBox_TestPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TestPressure.Location = New System.Drawing.Point(318, 20)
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
        Me.Label_ProcTest.Location = New System.Drawing.Point(425, 20)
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
        Me.TextBox_TestCondition.Location = New System.Drawing.Point(3, 118)
        Me.TextBox_TestCondition.Name = "TextBox_TestCondition"
        Me.TextBox_TestCondition.ReadOnly = True
        Me.TextBox_TestCondition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_TestCondition.TabIndex = 58
        Me.TextBox_TestCondition.TabStop = False
        Me.TextBox_TestCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_EordTest
        '
        Me.TextBox_EordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EordTest.Location = New System.Drawing.Point(318, 80)
        Me.TextBox_EordTest.Name = "TextBox_EordTest"
        Me.TextBox_EordTest.ReadOnly = True
        Me.TextBox_EordTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EordTest.TabIndex = 53
        Me.TextBox_EordTest.TabStop = False
        Me.TextBox_EordTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EordTest
        '
        Me.Label_EordTest.AutoSize = True
        Me.Label_EordTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EordTest.Location = New System.Drawing.Point(24, 83)
        Me.Label_EordTest.Name = "Label_EordTest"
        Me.Label_EordTest.Size = New System.Drawing.Size(105, 16)
        Me.Label_EordTest.TabIndex = 56
        Me.Label_EordTest.Text = "Label_EordTest"
        '
        'TextBox_EminTest
        '
        Me.TextBox_EminTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EminTest.Location = New System.Drawing.Point(318, 50)
        Me.TextBox_EminTest.Name = "TextBox_EminTest"
        Me.TextBox_EminTest.ReadOnly = True
        Me.TextBox_EminTest.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EminTest.TabIndex = 52
        Me.TextBox_EminTest.TabStop = False
        Me.TextBox_EminTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EminTest
        '
        Me.Label_EminTest.AutoSize = True
        Me.Label_EminTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EminTest.Location = New System.Drawing.Point(24, 53)
        Me.Label_EminTest.Name = "Label_EminTest"
        Me.Label_EminTest.Size = New System.Drawing.Size(106, 16)
        Me.Label_EminTest.TabIndex = 55
        Me.Label_EminTest.Text = "Label_EminTest"
        '
        'GroupBox_DesignCalc
        '
        Me.GroupBox_DesignCalc.Controls.Add(Me.Label_DesignPressure)
        Me.GroupBox_DesignCalc.Controls.Add(Me.TextBox_DesignPressure)
        Me.GroupBox_DesignCalc.Controls.Add(Me.Label_ProcDesign)
        Me.GroupBox_DesignCalc.Controls.Add(Me.TextBox_DesignCondition)
        Me.GroupBox_DesignCalc.Controls.Add(Me.Label_EminDesign)
        Me.GroupBox_DesignCalc.Controls.Add(Me.TextBox_EminDesign)
        Me.GroupBox_DesignCalc.Controls.Add(Me.Label_EordDesign)
        Me.GroupBox_DesignCalc.Controls.Add(Me.TextBox_EordDesign)
        Me.GroupBox_DesignCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_DesignCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_DesignCalc.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_DesignCalc.Name = "GroupBox_DesignCalc"
        Me.GroupBox_DesignCalc.Size = New System.Drawing.Size(511, 144)
        Me.GroupBox_DesignCalc.TabIndex = 1
        Me.GroupBox_DesignCalc.TabStop = False
        Me.GroupBox_DesignCalc.Text = "GroupBox_DesignCalc"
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
        Me.TextBox_DesignPressure.Location = New System.Drawing.Point(317, 20)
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
        Me.Label_ProcDesign.Location = New System.Drawing.Point(423, 20)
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
        Me.TextBox_DesignCondition.Location = New System.Drawing.Point(3, 118)
        Me.TextBox_DesignCondition.Name = "TextBox_DesignCondition"
        Me.TextBox_DesignCondition.ReadOnly = True
        Me.TextBox_DesignCondition.Size = New System.Drawing.Size(505, 23)
        Me.TextBox_DesignCondition.TabIndex = 53
        Me.TextBox_DesignCondition.TabStop = False
        Me.TextBox_DesignCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_EminDesign
        '
        Me.Label_EminDesign.AutoSize = True
        Me.Label_EminDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EminDesign.Location = New System.Drawing.Point(26, 53)
        Me.Label_EminDesign.Name = "Label_EminDesign"
        Me.Label_EminDesign.Size = New System.Drawing.Size(122, 16)
        Me.Label_EminDesign.TabIndex = 49
        Me.Label_EminDesign.Text = "Label_EminDesign"
        '
        'TextBox_EminDesign
        '
        Me.TextBox_EminDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EminDesign.Location = New System.Drawing.Point(317, 50)
        Me.TextBox_EminDesign.Name = "TextBox_EminDesign"
        Me.TextBox_EminDesign.ReadOnly = True
        Me.TextBox_EminDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EminDesign.TabIndex = 46
        Me.TextBox_EminDesign.TabStop = False
        Me.TextBox_EminDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EordDesign
        '
        Me.Label_EordDesign.AutoSize = True
        Me.Label_EordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_EordDesign.Location = New System.Drawing.Point(25, 83)
        Me.Label_EordDesign.Name = "Label_EordDesign"
        Me.Label_EordDesign.Size = New System.Drawing.Size(121, 16)
        Me.Label_EordDesign.TabIndex = 50
        Me.Label_EordDesign.Text = "Label_EordDesign"
        '
        'TextBox_EordDesign
        '
        Me.TextBox_EordDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_EordDesign.Location = New System.Drawing.Point(317, 80)
        Me.TextBox_EordDesign.Name = "TextBox_EordDesign"
        Me.TextBox_EordDesign.ReadOnly = True
        Me.TextBox_EordDesign.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_EordDesign.TabIndex = 47
        Me.TextBox_EordDesign.TabStop = False
        Me.TextBox_EordDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(870, 589)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(956, 589)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Obliczenia_DnoPlaskieUDT_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1044, 671)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GroupBox_Material)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox_Item)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Obliczenia_DnoPlaskieUDT_01"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Obliczenia_DnoPlaskieUDT_01"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_Factor.ResumeLayout(False)
        Me.GroupBox_Factor.PerformLayout()
        Me.GroupBox_Dimension.ResumeLayout(False)
        Me.GroupBox_Dimension.PerformLayout()
        Me.GroupBox_Material.ResumeLayout(False)
        Me.GroupBox_Material.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox_TestCalc.ResumeLayout(False)
        Me.GroupBox_TestCalc.PerformLayout()
        Me.GroupBox_DesignCalc.ResumeLayout(False)
        Me.GroupBox_DesignCalc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_Factor As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_C2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C0 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C0 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Dimension As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Dmax As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dmax As System.Windows.Forms.Label
    Friend WithEvents TextBox_Condition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_En1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_D1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_En1 As System.Windows.Forms.Label
    Friend WithEvents Label_D1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Material As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_AElongation As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_MaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_AElongation As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialType As System.Windows.Forms.Label
    Friend WithEvents TextBox_Rm As System.Windows.Forms.TextBox
    Friend WithEvents Label_Rm As System.Windows.Forms.Label
    Friend WithEvents Button_MaterialStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_RPObliczeniowa As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RPPokojowa As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_RPObliczeniowa As System.Windows.Forms.Label
    Friend WithEvents Label_RPPokojowa As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialName As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialStandard As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_TestCalc As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_TestPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestPressure As System.Windows.Forms.Label
    Friend WithEvents Label_ProcTest As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestCondition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_EordTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_EordTest As System.Windows.Forms.Label
    Friend WithEvents TextBox_EminTest As System.Windows.Forms.TextBox
    Friend WithEvents Label_EminTest As System.Windows.Forms.Label
    Friend WithEvents GroupBox_DesignCalc As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DesignPressure As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_ProcDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignCondition As System.Windows.Forms.TextBox
    Friend WithEvents Label_EminDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_EminDesign As System.Windows.Forms.TextBox
    Friend WithEvents Label_EordDesign As System.Windows.Forms.Label
    Friend WithEvents TextBox_EordDesign As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_En2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_En2 As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
End Class
