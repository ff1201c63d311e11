Partial Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox_Item = New System.Windows.Forms.GroupBox()
        Me.TextBox_Item = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox_Dimension = New System.Windows.Forms.GroupBox()
        Me.TextBox_FaceF1 = New System.Windows.Forms.TextBox()
        Me.Label_FaceF1 = New System.Windows.Forms.Label()
        Me.Label_FaceType = New System.Windows.Forms.Label()
        Me.ComboBox_FaceType = New System.Windows.Forms.ComboBox()
        Me.TextBox_FaceD1 = New System.Windows.Forms.TextBox()
        Me.Label_FaceD1 = New System.Windows.Forms.Label()
        Me.Label_FlangeType = New System.Windows.Forms.Label()
        Me.ComboBox_FlangeType = New System.Windows.Forms.ComboBox()
        Me.TextBox_S = New System.Windows.Forms.TextBox()
        Me.Label_S = New System.Windows.Forms.Label()
        Me.TextBox_N1 = New System.Windows.Forms.TextBox()
        Me.Label_N1 = New System.Windows.Forms.Label()
        Me.TextBox_H3 = New System.Windows.Forms.TextBox()
        Me.Label_H3 = New System.Windows.Forms.Label()
        Me.TextBox_H2 = New System.Windows.Forms.TextBox()
        Me.Label_H2 = New System.Windows.Forms.Label()
        Me.TextBox_C4 = New System.Windows.Forms.TextBox()
        Me.Label_C4 = New System.Windows.Forms.Label()
        Me.TextBox_C2 = New System.Windows.Forms.TextBox()
        Me.Label_C2 = New System.Windows.Forms.Label()
        Me.TextBox_C1 = New System.Windows.Forms.TextBox()
        Me.Label_C1 = New System.Windows.Forms.Label()
        Me.TextBox_B1 = New System.Windows.Forms.TextBox()
        Me.Label_B1 = New System.Windows.Forms.Label()
        Me.TextBox_A = New System.Windows.Forms.TextBox()
        Me.Label_A = New System.Windows.Forms.Label()
        Me.TextBox_BoltSize = New System.Windows.Forms.TextBox()
        Me.Label_BoltSize = New System.Windows.Forms.Label()
        Me.TextBox_BoltNumber = New System.Windows.Forms.TextBox()
        Me.Label_BoltNumber = New System.Windows.Forms.Label()
        Me.TextBox_L = New System.Windows.Forms.TextBox()
        Me.Label_L = New System.Windows.Forms.Label()
        Me.TextBox_ItemStandard = New System.Windows.Forms.TextBox()
        Me.Label_ItemStandard = New System.Windows.Forms.Label()
        Me.Button_ItemStandard = New System.Windows.Forms.Button()
        Me.TextBox_K = New System.Windows.Forms.TextBox()
        Me.TextBox_D = New System.Windows.Forms.TextBox()
        Me.Label_K = New System.Windows.Forms.Label()
        Me.Label_D = New System.Windows.Forms.Label()
        Me.GroupBox_Picture = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Face = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Flange = New System.Windows.Forms.PictureBox()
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
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.TableLayoutPanel.SuspendLayout()
        Me.GroupBox_Dimension.SuspendLayout()
        Me.GroupBox_Picture.SuspendLayout()
        CType(Me.PictureBox_Face, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Flange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Material.SuspendLayout()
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
        Me.TextBox_Item.Location = New System.Drawing.Point(31, MaxText)
        Me.TextBox_Item.Name = "TextBox_Item"
        Me.TextBox_Item.Size = New System.Drawing.Size(485, 23)
        Me.TextBox_Item.TabIndex = 1
        Me.TextBox_Item.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.2069!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.7931!))
        Me.TableLayoutPanel.Controls.Add(Me.GroupBox_Dimension, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.GroupBox_Picture, 1, 0)
        Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel.Location = New System.Drawing.Point(5, 65)
        Me.TableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 1
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(1034, 420)
        Me.TableLayoutPanel.TabIndex = 2
        Me.TableLayoutPanel.TabStop = True
        '
        'GroupBox_Dimension
        '
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_FaceF1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FaceF1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FaceType)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_FaceType)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_FaceD1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FaceD1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FlangeType)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_FlangeType)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_S)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_S)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_N1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_N1)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_H3)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_H3)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_H2)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_H2)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_C4)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_C4)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_C2)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_C2)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_C1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_C1)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_B1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_B1)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_A)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_A)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_BoltSize)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_BoltSize)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_BoltNumber)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_BoltNumber)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_L)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_L)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_ItemStandard)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_ItemStandard)
        Me.GroupBox_Dimension.Controls.Add(Me.Button_ItemStandard)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_K)
        Me.GroupBox_Dimension.Controls.Add(Me.TextBox_D)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_K)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_D)
        Me.GroupBox_Dimension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Dimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Dimension.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_Dimension.Name = "GroupBox_Dimension"
        Me.GroupBox_Dimension.Size = New System.Drawing.Size(626, 414)
        Me.GroupBox_Dimension.TabIndex = 1
        Me.GroupBox_Dimension.TabStop = False
        Me.GroupBox_Dimension.Text = "GroupBox_Dimension"
        '
        'TextBox_FaceF1
        '
        Me.TextBox_FaceF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_FaceF1.Location = New System.Drawing.Point(257, 379)
        Me.TextBox_FaceF1.Name = "TextBox_FaceF1"
        Me.TextBox_FaceF1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_FaceF1.TabIndex = 12
        Me.TextBox_FaceF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_FaceF1
        '
        Me.Label_FaceF1.AutoSize = True
        Me.Label_FaceF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FaceF1.Location = New System.Drawing.Point(25, 382)
        Me.Label_FaceF1.Name = "Label_FaceF1"
        Me.Label_FaceF1.Size = New System.Drawing.Size(95, 16)
        Me.Label_FaceF1.TabIndex = 72
        Me.Label_FaceF1.Text = "Label_FaceF1"
        '
        'Label_FaceType
        '
        Me.Label_FaceType.AutoSize = True
        Me.Label_FaceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FaceType.Location = New System.Drawing.Point(25, 323)
        Me.Label_FaceType.Name = "Label_FaceType"
        Me.Label_FaceType.Size = New System.Drawing.Size(112, 16)
        Me.Label_FaceType.TabIndex = 70
        Me.Label_FaceType.Text = "Label_FaceType"
        '
        'ComboBox_FaceType
        '
        Me.ComboBox_FaceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FaceType.FormattingEnabled = True
        Me.ComboBox_FaceType.Location = New System.Drawing.Point(257, 320)
        Me.ComboBox_FaceType.Name = "ComboBox_FaceType"
        Me.ComboBox_FaceType.Size = New System.Drawing.Size(160, 24)
        Me.ComboBox_FaceType.TabIndex = 10
        '
        'TextBox_FaceD1
        '
        Me.TextBox_FaceD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_FaceD1.Location = New System.Drawing.Point(257, 350)
        Me.TextBox_FaceD1.Name = "TextBox_FaceD1"
        Me.TextBox_FaceD1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_FaceD1.TabIndex = 11
        Me.TextBox_FaceD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_FaceD1
        '
        Me.Label_FaceD1.AutoSize = True
        Me.Label_FaceD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FaceD1.Location = New System.Drawing.Point(25, 353)
        Me.Label_FaceD1.Name = "Label_FaceD1"
        Me.Label_FaceD1.Size = New System.Drawing.Size(97, 16)
        Me.Label_FaceD1.TabIndex = 68
        Me.Label_FaceD1.Text = "Label_FaceD1"
        '
        'Label_FlangeType
        '
        Me.Label_FlangeType.AutoSize = True
        Me.Label_FlangeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FlangeType.Location = New System.Drawing.Point(25, 53)
        Me.Label_FlangeType.Name = "Label_FlangeType"
        Me.Label_FlangeType.Size = New System.Drawing.Size(123, 16)
        Me.Label_FlangeType.TabIndex = 65
        Me.Label_FlangeType.Text = "Label_FlangeType"
        '
        'ComboBox_FlangeType
        '
        Me.ComboBox_FlangeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FlangeType.FormattingEnabled = True
        Me.ComboBox_FlangeType.Location = New System.Drawing.Point(257, 50)
        Me.ComboBox_FlangeType.Name = "ComboBox_FlangeType"
        Me.ComboBox_FlangeType.Size = New System.Drawing.Size(160, 24)
        Me.ComboBox_FlangeType.TabIndex = 2
        '
        'TextBox_S
        '
        Me.TextBox_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_S.Location = New System.Drawing.Point(525, 280)
        Me.TextBox_S.Name = "TextBox_S"
        Me.TextBox_S.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_S.TabIndex = 19
        Me.TextBox_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_S
        '
        Me.Label_S.AutoSize = True
        Me.Label_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_S.Location = New System.Drawing.Point(380, 283)
        Me.Label_S.Name = "Label_S"
        Me.Label_S.Size = New System.Drawing.Size(58, 16)
        Me.Label_S.TabIndex = 63
        Me.Label_S.Text = "Label_S"
        '
        'TextBox_N1
        '
        Me.TextBox_N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_N1.Location = New System.Drawing.Point(525, 250)
        Me.TextBox_N1.Name = "TextBox_N1"
        Me.TextBox_N1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_N1.TabIndex = 18
        Me.TextBox_N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_N1
        '
        Me.Label_N1.AutoSize = True
        Me.Label_N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_N1.Location = New System.Drawing.Point(380, 253)
        Me.Label_N1.Name = "Label_N1"
        Me.Label_N1.Size = New System.Drawing.Size(66, 16)
        Me.Label_N1.TabIndex = 61
        Me.Label_N1.Text = "Label_N1"
        '
        'TextBox_H3
        '
        Me.TextBox_H3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_H3.Location = New System.Drawing.Point(525, 220)
        Me.TextBox_H3.Name = "TextBox_H3"
        Me.TextBox_H3.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_H3.TabIndex = 17
        Me.TextBox_H3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_H3
        '
        Me.Label_H3.AutoSize = True
        Me.Label_H3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_H3.Location = New System.Drawing.Point(380, 223)
        Me.Label_H3.Name = "Label_H3"
        Me.Label_H3.Size = New System.Drawing.Size(66, 16)
        Me.Label_H3.TabIndex = 59
        Me.Label_H3.Text = "Label_H3"
        '
        'TextBox_H2
        '
        Me.TextBox_H2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_H2.Location = New System.Drawing.Point(525, 190)
        Me.TextBox_H2.Name = "TextBox_H2"
        Me.TextBox_H2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_H2.TabIndex = 16
        Me.TextBox_H2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_H2
        '
        Me.Label_H2.AutoSize = True
        Me.Label_H2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_H2.Location = New System.Drawing.Point(380, 193)
        Me.Label_H2.Name = "Label_H2"
        Me.Label_H2.Size = New System.Drawing.Size(66, 16)
        Me.Label_H2.TabIndex = 57
        Me.Label_H2.Text = "Label_H2"
        '
        'TextBox_C4
        '
        Me.TextBox_C4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C4.Location = New System.Drawing.Point(525, 160)
        Me.TextBox_C4.Name = "TextBox_C4"
        Me.TextBox_C4.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C4.TabIndex = 15
        Me.TextBox_C4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C4
        '
        Me.Label_C4.AutoSize = True
        Me.Label_C4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C4.Location = New System.Drawing.Point(380, 163)
        Me.Label_C4.Name = "Label_C4"
        Me.Label_C4.Size = New System.Drawing.Size(65, 16)
        Me.Label_C4.TabIndex = 55
        Me.Label_C4.Text = "Label_C4"
        '
        'TextBox_C2
        '
        Me.TextBox_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C2.Location = New System.Drawing.Point(525, 130)
        Me.TextBox_C2.Name = "TextBox_C2"
        Me.TextBox_C2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C2.TabIndex = 14
        Me.TextBox_C2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C2
        '
        Me.Label_C2.AutoSize = True
        Me.Label_C2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C2.Location = New System.Drawing.Point(380, 133)
        Me.Label_C2.Name = "Label_C2"
        Me.Label_C2.Size = New System.Drawing.Size(65, 16)
        Me.Label_C2.TabIndex = 53
        Me.Label_C2.Text = "Label_C2"
        '
        'TextBox_C1
        '
        Me.TextBox_C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_C1.Location = New System.Drawing.Point(525, 100)
        Me.TextBox_C1.Name = "TextBox_C1"
        Me.TextBox_C1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_C1.TabIndex = 13
        Me.TextBox_C1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_C1
        '
        Me.Label_C1.AutoSize = True
        Me.Label_C1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_C1.Location = New System.Drawing.Point(380, 103)
        Me.Label_C1.Name = "Label_C1"
        Me.Label_C1.Size = New System.Drawing.Size(65, 16)
        Me.Label_C1.TabIndex = 51
        Me.Label_C1.Text = "Label_C1"
        '
        'TextBox_B1
        '
        Me.TextBox_B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_B1.Location = New System.Drawing.Point(257, 280)
        Me.TextBox_B1.Name = "TextBox_B1"
        Me.TextBox_B1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_B1.TabIndex = 9
        Me.TextBox_B1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_B1
        '
        Me.Label_B1.AutoSize = True
        Me.Label_B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_B1.Location = New System.Drawing.Point(25, 283)
        Me.Label_B1.Name = "Label_B1"
        Me.Label_B1.Size = New System.Drawing.Size(65, 16)
        Me.Label_B1.TabIndex = 49
        Me.Label_B1.Text = "Label_B1"
        '
        'TextBox_A
        '
        Me.TextBox_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_A.Location = New System.Drawing.Point(257, 250)
        Me.TextBox_A.Name = "TextBox_A"
        Me.TextBox_A.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_A.TabIndex = 8
        Me.TextBox_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_A
        '
        Me.Label_A.AutoSize = True
        Me.Label_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_A.Location = New System.Drawing.Point(25, 253)
        Me.Label_A.Name = "Label_A"
        Me.Label_A.Size = New System.Drawing.Size(58, 16)
        Me.Label_A.TabIndex = 47
        Me.Label_A.Text = "Label_A"
        '
        'TextBox_BoltSize
        '
        Me.TextBox_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltSize.Location = New System.Drawing.Point(257, 220)
        Me.TextBox_BoltSize.Name = "TextBox_BoltSize"
        Me.TextBox_BoltSize.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltSize.TabIndex = 7
        Me.TextBox_BoltSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltSize
        '
        Me.Label_BoltSize.AutoSize = True
        Me.Label_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltSize.Location = New System.Drawing.Point(25, 223)
        Me.Label_BoltSize.Name = "Label_BoltSize"
        Me.Label_BoltSize.Size = New System.Drawing.Size(98, 16)
        Me.Label_BoltSize.TabIndex = 45
        Me.Label_BoltSize.Text = "Label_BoltSize"
        '
        'TextBox_BoltNumber
        '
        Me.TextBox_BoltNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltNumber.Location = New System.Drawing.Point(257, 190)
        Me.TextBox_BoltNumber.Name = "TextBox_BoltNumber"
        Me.TextBox_BoltNumber.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltNumber.TabIndex = 6
        Me.TextBox_BoltNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltNumber
        '
        Me.Label_BoltNumber.AutoSize = True
        Me.Label_BoltNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltNumber.Location = New System.Drawing.Point(25, 193)
        Me.Label_BoltNumber.Name = "Label_BoltNumber"
        Me.Label_BoltNumber.Size = New System.Drawing.Size(120, 16)
        Me.Label_BoltNumber.TabIndex = 43
        Me.Label_BoltNumber.Text = "Label_BoltNumber"
        '
        'TextBox_L
        '
        Me.TextBox_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_L.Location = New System.Drawing.Point(257, 160)
        Me.TextBox_L.Name = "TextBox_L"
        Me.TextBox_L.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_L.TabIndex = 5
        Me.TextBox_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_L
        '
        Me.Label_L.AutoSize = True
        Me.Label_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_L.Location = New System.Drawing.Point(25, 163)
        Me.Label_L.Name = "Label_L"
        Me.Label_L.Size = New System.Drawing.Size(56, 16)
        Me.Label_L.TabIndex = 41
        Me.Label_L.Text = "Label_L"
        '
        'TextBox_ItemStandard
        '
        Me.TextBox_ItemStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_ItemStandard.Location = New System.Drawing.Point(257, MaxText)
        Me.TextBox_ItemStandard.Name = "TextBox_ItemStandard"
        Me.TextBox_ItemStandard.Size = New System.Drawing.Size(160, 23)
        Me.TextBox_ItemStandard.TabIndex = 1
        Me.TextBox_ItemStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_ItemStandard
        '
        Me.Label_ItemStandard.AutoSize = True
        Me.Label_ItemStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ItemStandard.Location = New System.Drawing.Point(25, 23)
        Me.Label_ItemStandard.Name = "Label_ItemStandard"
        Me.Label_ItemStandard.Size = New System.Drawing.Size(129, 16)
        Me.Label_ItemStandard.TabIndex = 39
        Me.Label_ItemStandard.Text = "Label_ItemStandard"
        '
        'Button_ItemStandard
        '
        Me.Button_ItemStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_ItemStandard.Location = New System.Drawing.Point(433, MaxText)
        Me.Button_ItemStandard.Name = "Button_ItemStandard"
        Me.Button_ItemStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_ItemStandard.TabIndex = 3
        Me.Button_ItemStandard.TabStop = False
        Me.Button_ItemStandard.Text = "Button_ItemStandard"
        Me.Button_ItemStandard.UseVisualStyleBackColor = True
        '
        'TextBox_K
        '
        Me.TextBox_K.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_K.Location = New System.Drawing.Point(257, 130)
        Me.TextBox_K.Name = "TextBox_K"
        Me.TextBox_K.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_K.TabIndex = 4
        Me.TextBox_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_D
        '
        Me.TextBox_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_D.Location = New System.Drawing.Point(257, 100)
        Me.TextBox_D.Name = "TextBox_D"
        Me.TextBox_D.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_D.TabIndex = 3
        Me.TextBox_D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_K
        '
        Me.Label_K.AutoSize = True
        Me.Label_K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_K.Location = New System.Drawing.Point(25, 133)
        Me.Label_K.Name = "Label_K"
        Me.Label_K.Size = New System.Drawing.Size(57, 16)
        Me.Label_K.TabIndex = 29
        Me.Label_K.Text = "Label_K"
        '
        'Label_D
        '
        Me.Label_D.AutoSize = True
        Me.Label_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_D.Location = New System.Drawing.Point(25, 103)
        Me.Label_D.Name = "Label_D"
        Me.Label_D.Size = New System.Drawing.Size(59, 16)
        Me.Label_D.TabIndex = 28
        Me.Label_D.Text = "Label_D"
        '
        'GroupBox_Picture
        '
        Me.GroupBox_Picture.Controls.Add(Me.PictureBox_Face)
        Me.GroupBox_Picture.Controls.Add(Me.PictureBox_Flange)
        Me.GroupBox_Picture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Picture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Picture.Location = New System.Drawing.Point(635, 3)
        Me.GroupBox_Picture.Name = "GroupBox_Picture"
        Me.GroupBox_Picture.Size = New System.Drawing.Size(396, 414)
        Me.GroupBox_Picture.TabIndex = 2
        Me.GroupBox_Picture.TabStop = False
        Me.GroupBox_Picture.Text = "GroupBox_Picture"
        '
        'PictureBox_Face
        '
        Me.PictureBox_Face.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Face.Location = New System.Drawing.Point(3, 273)
        Me.PictureBox_Face.Name = "PictureBox_Face"
        Me.PictureBox_Face.Size = New System.Drawing.Size(390, 138)
        Me.PictureBox_Face.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Face.TabIndex = 38
        Me.PictureBox_Face.TabStop = False
        '
        'PictureBox_Flange
        '
        Me.PictureBox_Flange.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox_Flange.Location = New System.Drawing.Point(3, 18)
        Me.PictureBox_Flange.Name = "PictureBox_Flange"
        Me.PictureBox_Flange.Size = New System.Drawing.Size(390, 255)
        Me.PictureBox_Flange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Flange.TabIndex = 37
        Me.PictureBox_Flange.TabStop = False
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
        Me.GroupBox_Material.Location = New System.Drawing.Point(5, 485)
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
        Me.Label_Rm.Location = New System.Drawing.Point(29, 143)
        Me.Label_Rm.Name = "Label_Rm"
        Me.Label_Rm.Size = New System.Drawing.Size(70, 16)
        Me.Label_Rm.TabIndex = 33
        Me.Label_Rm.Text = "Label_Rm"
        '
        'Button_MaterialStandard
        '
        Me.Button_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_MaterialStandard.Location = New System.Drawing.Point(948, 89)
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
        Me.TextBox_MaterialStandard.Location = New System.Drawing.Point(465, MaxText)
        Me.TextBox_MaterialStandard.Name = "TextBox_MaterialStandard"
        Me.TextBox_MaterialStandard.Size = New System.Drawing.Size(160, 23)
        Me.TextBox_MaterialStandard.TabIndex = 1
        Me.TextBox_MaterialStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_RPObliczeniowa
        '
        Me.Label_RPObliczeniowa.AutoSize = True
        Me.Label_RPObliczeniowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPObliczeniowa.Location = New System.Drawing.Point(29, 113)
        Me.Label_RPObliczeniowa.Name = "Label_RPObliczeniowa"
        Me.Label_RPObliczeniowa.Size = New System.Drawing.Size(148, 16)
        Me.Label_RPObliczeniowa.TabIndex = 26
        Me.Label_RPObliczeniowa.Text = "Label_RPObliczeniowa"
        '
        'Label_RPPokojowa
        '
        Me.Label_RPPokojowa.AutoSize = True
        Me.Label_RPPokojowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPPokojowa.Location = New System.Drawing.Point(29, 83)
        Me.Label_RPPokojowa.Name = "Label_RPPokojowa"
        Me.Label_RPPokojowa.Size = New System.Drawing.Size(128, 16)
        Me.Label_RPPokojowa.TabIndex = 25
        Me.Label_RPPokojowa.Text = "Label_RPPokojowa"
        '
        'Label_MaterialName
        '
        Me.Label_MaterialName.AutoSize = True
        Me.Label_MaterialName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_MaterialName.Location = New System.Drawing.Point(29, 53)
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
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(870, 674)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(956, 674)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Wymiary_Kolnierz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1044, 756)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Material)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.Controls.Add(Me.GroupBox_Item)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wymiary_Kolnierz"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wymiary_Kolnierz"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.GroupBox_Dimension.ResumeLayout(False)
        Me.GroupBox_Dimension.PerformLayout()
        Me.GroupBox_Picture.ResumeLayout(False)
        CType(Me.PictureBox_Face, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Flange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Material.ResumeLayout(False)
        Me.GroupBox_Material.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
