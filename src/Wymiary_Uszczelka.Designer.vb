<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wymiary_Uszczelka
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
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox_Material = New System.Windows.Forms.GroupBox()
        Me.Button_MaterialStandard = New System.Windows.Forms.Button()
        Me.TextBox_yGasket = New System.Windows.Forms.TextBox()
        Me.TextBox_mGasket = New System.Windows.Forms.TextBox()
        Me.TextBox_MaterialName = New System.Windows.Forms.TextBox()
        Me.TextBox_MaterialStandard = New System.Windows.Forms.TextBox()
        Me.Label_yGasket = New System.Windows.Forms.Label()
        Me.Label_mGasket = New System.Windows.Forms.Label()
        Me.Label_MaterialName = New System.Windows.Forms.Label()
        Me.Label_MaterialStandard = New System.Windows.Forms.Label()
        Me.GroupBox_Parameters = New System.Windows.Forms.GroupBox()
        Me.TextBox_GasketType = New System.Windows.Forms.TextBox()
        Me.TextBox_Uz = New System.Windows.Forms.TextBox()
        Me.Label_Uz = New System.Windows.Forms.Label()
        Me.Label_GasketType = New System.Windows.Forms.Label()
        Me.TextBox_ItemStandard = New System.Windows.Forms.TextBox()
        Me.Label_ItemStandard = New System.Windows.Forms.Label()
        Me.Button_ItemStandard = New System.Windows.Forms.Button()
        Me.TextBox_gu = New System.Windows.Forms.TextBox()
        Me.TextBox_Uw = New System.Windows.Forms.TextBox()
        Me.Label_gu = New System.Windows.Forms.Label()
        Me.Label_Uw = New System.Windows.Forms.Label()
        Me.GroupBox_Picture = New System.Windows.Forms.GroupBox()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.TableLayoutPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox_Material.SuspendLayout()
        Me.GroupBox_Parameters.SuspendLayout()
        Me.GroupBox_Picture.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_Item
        '
        Me.GroupBox_Item.Controls.Add(Me.TextBox_Item)
        Me.GroupBox_Item.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Item.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Item.Name = "GroupBox_Item"
        Me.GroupBox_Item.Size = New System.Drawing.Size(874, 60)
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
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.GroupBox_Picture, 1, 0)
        Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel.Location = New System.Drawing.Point(5, 65)
        Me.TableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 1
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(874, 353)
        Me.TableLayoutPanel.TabIndex = 2
        Me.TableLayoutPanel.TabStop = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox_Material)
        Me.Panel2.Controls.Add(Me.GroupBox_Parameters)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(524, 347)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox_Material
        '
        Me.GroupBox_Material.Controls.Add(Me.Button_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_yGasket)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_mGasket)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.Label_yGasket)
        Me.GroupBox_Material.Controls.Add(Me.Label_mGasket)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialStandard)
        Me.GroupBox_Material.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Material.Location = New System.Drawing.Point(0, 175)
        Me.GroupBox_Material.Name = "GroupBox_Material"
        Me.GroupBox_Material.Size = New System.Drawing.Size(524, 172)
        Me.GroupBox_Material.TabIndex = 2
        Me.GroupBox_Material.TabStop = False
        Me.GroupBox_Material.Text = "GroupBox_Material"
        '
        'Button_MaterialStandard
        '
        Me.Button_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_MaterialStandard.Location = New System.Drawing.Point(436, 89)
        Me.Button_MaterialStandard.Name = "Button_MaterialStandard"
        Me.Button_MaterialStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_MaterialStandard.TabIndex = 100
        Me.Button_MaterialStandard.TabStop = False
        Me.Button_MaterialStandard.Text = "Button_MaterialStandard"
        Me.Button_MaterialStandard.UseVisualStyleBackColor = True
        '
        'TextBox_yGasket
        '
        Me.TextBox_yGasket.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_yGasket.Location = New System.Drawing.Point(217, 110)
        Me.TextBox_yGasket.Name = "TextBox_yGasket"
        Me.TextBox_yGasket.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_yGasket.TabIndex = 4
        Me.TextBox_yGasket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_mGasket
        '
        Me.TextBox_mGasket.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_mGasket.Location = New System.Drawing.Point(217, 80)
        Me.TextBox_mGasket.Name = "TextBox_mGasket"
        Me.TextBox_mGasket.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_mGasket.TabIndex = 3
        Me.TextBox_mGasket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_MaterialName
        '
        Me.TextBox_MaterialName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_MaterialName.Location = New System.Drawing.Point(217, 50)
        Me.TextBox_MaterialName.Name = "TextBox_MaterialName"
        Me.TextBox_MaterialName.Size = New System.Drawing.Size(200, 23)
        Me.TextBox_MaterialName.TabIndex = 2
        Me.TextBox_MaterialName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_MaterialStandard
        '
        Me.TextBox_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_MaterialStandard.Location = New System.Drawing.Point(217, 20)
        Me.TextBox_MaterialStandard.Name = "TextBox_MaterialStandard"
        Me.TextBox_MaterialStandard.Size = New System.Drawing.Size(200, 23)
        Me.TextBox_MaterialStandard.TabIndex = 1
        Me.TextBox_MaterialStandard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_yGasket
        '
        Me.Label_yGasket.AutoSize = True
        Me.Label_yGasket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_yGasket.Location = New System.Drawing.Point(29, 113)
        Me.Label_yGasket.Name = "Label_yGasket"
        Me.Label_yGasket.Size = New System.Drawing.Size(99, 16)
        Me.Label_yGasket.TabIndex = 26
        Me.Label_yGasket.Text = "Label_yGasket"
        '
        'Label_mGasket
        '
        Me.Label_mGasket.AutoSize = True
        Me.Label_mGasket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_mGasket.Location = New System.Drawing.Point(29, 83)
        Me.Label_mGasket.Name = "Label_mGasket"
        Me.Label_mGasket.Size = New System.Drawing.Size(103, 16)
        Me.Label_mGasket.TabIndex = 25
        Me.Label_mGasket.Text = "Label_mGasket"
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
        'GroupBox_Parameters
        '
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_GasketType)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_Uz)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_Uz)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_GasketType)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_ItemStandard)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_ItemStandard)
        Me.GroupBox_Parameters.Controls.Add(Me.Button_ItemStandard)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_gu)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_Uw)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_gu)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_Uw)
        Me.GroupBox_Parameters.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Parameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Parameters.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Parameters.Name = "GroupBox_Parameters"
        Me.GroupBox_Parameters.Size = New System.Drawing.Size(524, 175)
        Me.GroupBox_Parameters.TabIndex = 1
        Me.GroupBox_Parameters.TabStop = False
        Me.GroupBox_Parameters.Text = "GroupBox_Parameters"
        '
        'TextBox_GasketType
        '
        Me.TextBox_GasketType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_GasketType.Location = New System.Drawing.Point(217, 50)
        Me.TextBox_GasketType.Name = "TextBox_GasketType"
        Me.TextBox_GasketType.Size = New System.Drawing.Size(200, 23)
        Me.TextBox_GasketType.TabIndex = 2
        Me.TextBox_GasketType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Uz
        '
        Me.TextBox_Uz.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Uz.Location = New System.Drawing.Point(217, 80)
        Me.TextBox_Uz.Name = "TextBox_Uz"
        Me.TextBox_Uz.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Uz.TabIndex = 3
        Me.TextBox_Uz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Uz
        '
        Me.Label_Uz.AutoSize = True
        Me.Label_Uz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Uz.Location = New System.Drawing.Point(25, 83)
        Me.Label_Uz.Name = "Label_Uz"
        Me.Label_Uz.Size = New System.Drawing.Size(65, 16)
        Me.Label_Uz.TabIndex = 68
        Me.Label_Uz.Text = "Label_Uz"
        '
        'Label_GasketType
        '
        Me.Label_GasketType.AutoSize = True
        Me.Label_GasketType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_GasketType.Location = New System.Drawing.Point(25, 53)
        Me.Label_GasketType.Name = "Label_GasketType"
        Me.Label_GasketType.Size = New System.Drawing.Size(124, 16)
        Me.Label_GasketType.TabIndex = 65
        Me.Label_GasketType.Text = "Label_GasketType"
        '
        'TextBox_ItemStandard
        '
        Me.TextBox_ItemStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_ItemStandard.Location = New System.Drawing.Point(217, 20)
        Me.TextBox_ItemStandard.Name = "TextBox_ItemStandard"
        Me.TextBox_ItemStandard.Size = New System.Drawing.Size(200, 23)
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
        Me.Button_ItemStandard.Location = New System.Drawing.Point(436, 89)
        Me.Button_ItemStandard.Name = "Button_ItemStandard"
        Me.Button_ItemStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_ItemStandard.TabIndex = 100
        Me.Button_ItemStandard.TabStop = False
        Me.Button_ItemStandard.Text = "Button_ItemStandard"
        Me.Button_ItemStandard.UseVisualStyleBackColor = True
        '
        'TextBox_gu
        '
        Me.TextBox_gu.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_gu.Location = New System.Drawing.Point(217, 140)
        Me.TextBox_gu.Name = "TextBox_gu"
        Me.TextBox_gu.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_gu.TabIndex = 5
        Me.TextBox_gu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Uw
        '
        Me.TextBox_Uw.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Uw.Location = New System.Drawing.Point(217, 110)
        Me.TextBox_Uw.Name = "TextBox_Uw"
        Me.TextBox_Uw.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Uw.TabIndex = 4
        Me.TextBox_Uw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_gu
        '
        Me.Label_gu.AutoSize = True
        Me.Label_gu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_gu.Location = New System.Drawing.Point(25, 143)
        Me.Label_gu.Name = "Label_gu"
        Me.Label_gu.Size = New System.Drawing.Size(64, 16)
        Me.Label_gu.TabIndex = 29
        Me.Label_gu.Text = "Label_gu"
        '
        'Label_Uw
        '
        Me.Label_Uw.AutoSize = True
        Me.Label_Uw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Uw.Location = New System.Drawing.Point(25, 113)
        Me.Label_Uw.Name = "Label_Uw"
        Me.Label_Uw.Size = New System.Drawing.Size(68, 16)
        Me.Label_Uw.TabIndex = 28
        Me.Label_Uw.Text = "Label_Uw"
        '
        'GroupBox_Picture
        '
        Me.GroupBox_Picture.Controls.Add(Me.PictureBox)
        Me.GroupBox_Picture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Picture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Picture.Location = New System.Drawing.Point(533, 3)
        Me.GroupBox_Picture.Name = "GroupBox_Picture"
        Me.GroupBox_Picture.Size = New System.Drawing.Size(338, 347)
        Me.GroupBox_Picture.TabIndex = 3
        Me.GroupBox_Picture.TabStop = False
        Me.GroupBox_Picture.Text = "GroupBox_Picture"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox.Location = New System.Drawing.Point(3, 18)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(332, 326)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox.TabIndex = 69
        Me.PictureBox.TabStop = False
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(710, 439)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(796, 439)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Wymiary_Uszczelka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(884, 521)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.Controls.Add(Me.GroupBox_Item)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wymiary_Uszczelka"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wymiary_Uszczelka"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox_Material.ResumeLayout(False)
        Me.GroupBox_Material.PerformLayout()
        Me.GroupBox_Parameters.ResumeLayout(False)
        Me.GroupBox_Parameters.PerformLayout()
        Me.GroupBox_Picture.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox_Material As System.Windows.Forms.GroupBox
    Friend WithEvents Button_MaterialStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_yGasket As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_mGasket As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_yGasket As System.Windows.Forms.Label
    Friend WithEvents Label_mGasket As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialName As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialStandard As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Parameters As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Uz As System.Windows.Forms.TextBox
    Friend WithEvents Label_Uz As System.Windows.Forms.Label
    Friend WithEvents Label_GasketType As System.Windows.Forms.Label
    Friend WithEvents TextBox_ItemStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_ItemStandard As System.Windows.Forms.Label
    Friend WithEvents Button_ItemStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_gu As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Uw As System.Windows.Forms.TextBox
    Friend WithEvents Label_gu As System.Windows.Forms.Label
    Friend WithEvents Label_Uw As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Picture As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_GasketType As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
End Class
