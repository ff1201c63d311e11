<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wymiary_Sruba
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
        Me.GroupBox_Material = New System.Windows.Forms.GroupBox()
        Me.TextBox_Rm = New System.Windows.Forms.TextBox()
        Me.Label_Rm = New System.Windows.Forms.Label()
        Me.TextBox_RPObliczeniowa = New System.Windows.Forms.TextBox()
        Me.TextBox_RPPokojowa = New System.Windows.Forms.TextBox()
        Me.Label_RPObliczeniowa = New System.Windows.Forms.Label()
        Me.Label_RPPokojowa = New System.Windows.Forms.Label()
        Me.Button_MaterialStandard = New System.Windows.Forms.Button()
        Me.TextBox_MaterialName = New System.Windows.Forms.TextBox()
        Me.TextBox_MaterialStandard = New System.Windows.Forms.TextBox()
        Me.Label_MaterialName = New System.Windows.Forms.Label()
        Me.Label_MaterialStandard = New System.Windows.Forms.Label()
        Me.GroupBox_Parameters = New System.Windows.Forms.GroupBox()
        Me.TextBox_BoltPt = New System.Windows.Forms.TextBox()
        Me.Label_BoltPt = New System.Windows.Forms.Label()
        Me.TextBox_BoltAs = New System.Windows.Forms.TextBox()
        Me.Label_BoltAs = New System.Windows.Forms.Label()
        Me.TextBox_Boltdb = New System.Windows.Forms.TextBox()
        Me.Label_Boltdb = New System.Windows.Forms.Label()
        Me.TextBox_BoltSize = New System.Windows.Forms.TextBox()
        Me.Label_BoltSize = New System.Windows.Forms.Label()
        Me.TextBox_ItemStandard = New System.Windows.Forms.TextBox()
        Me.Label_ItemStandard = New System.Windows.Forms.Label()
        Me.Button_ItemStandard = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Item.SuspendLayout()
        Me.GroupBox_Material.SuspendLayout()
        Me.GroupBox_Parameters.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Item
        '
        Me.GroupBox_Item.Controls.Add(Me.TextBox_Item)
        Me.GroupBox_Item.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Item.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Item.Name = "GroupBox_Item"
        Me.GroupBox_Item.Size = New System.Drawing.Size(724, 60)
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
        'GroupBox_Material
        '
        Me.GroupBox_Material.Controls.Add(Me.TextBox_Rm)
        Me.GroupBox_Material.Controls.Add(Me.Label_Rm)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RPObliczeniowa)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RPPokojowa)
        Me.GroupBox_Material.Controls.Add(Me.Label_RPObliczeniowa)
        Me.GroupBox_Material.Controls.Add(Me.Label_RPPokojowa)
        Me.GroupBox_Material.Controls.Add(Me.Button_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_MaterialStandard)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialName)
        Me.GroupBox_Material.Controls.Add(Me.Label_MaterialStandard)
        Me.GroupBox_Material.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Material.Location = New System.Drawing.Point(5, 245)
        Me.GroupBox_Material.Name = "GroupBox_Material"
        Me.GroupBox_Material.Size = New System.Drawing.Size(724, 180)
        Me.GroupBox_Material.TabIndex = 3
        Me.GroupBox_Material.TabStop = False
        Me.GroupBox_Material.Text = "GroupBox_Material"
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
        Me.Label_Rm.TabIndex = 39
        Me.Label_Rm.Text = "Label_Rm"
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
        'Label_RPObliczeniowa
        '
        Me.Label_RPObliczeniowa.AutoSize = True
        Me.Label_RPObliczeniowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPObliczeniowa.Location = New System.Drawing.Point(29, 113)
        Me.Label_RPObliczeniowa.Name = "Label_RPObliczeniowa"
        Me.Label_RPObliczeniowa.Size = New System.Drawing.Size(148, 16)
        Me.Label_RPObliczeniowa.TabIndex = 37
        Me.Label_RPObliczeniowa.Text = "Label_RPObliczeniowa"
        '
        'Label_RPPokojowa
        '
        Me.Label_RPPokojowa.AutoSize = True
        Me.Label_RPPokojowa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RPPokojowa.Location = New System.Drawing.Point(29, 83)
        Me.Label_RPPokojowa.Name = "Label_RPPokojowa"
        Me.Label_RPPokojowa.Size = New System.Drawing.Size(128, 16)
        Me.Label_RPPokojowa.TabIndex = 36
        Me.Label_RPPokojowa.Text = "Label_RPPokojowa"
        '
        'Button_MaterialStandard
        '
        Me.Button_MaterialStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_MaterialStandard.Location = New System.Drawing.Point(640, 89)
        Me.Button_MaterialStandard.Name = "Button_MaterialStandard"
        Me.Button_MaterialStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_MaterialStandard.TabIndex = 100
        Me.Button_MaterialStandard.TabStop = False
        Me.Button_MaterialStandard.Text = "Button_MaterialStandard"
        Me.Button_MaterialStandard.UseVisualStyleBackColor = True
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
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_BoltPt)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_BoltPt)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_BoltAs)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_BoltAs)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_Boltdb)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_Boltdb)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_BoltSize)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_BoltSize)
        Me.GroupBox_Parameters.Controls.Add(Me.TextBox_ItemStandard)
        Me.GroupBox_Parameters.Controls.Add(Me.Label_ItemStandard)
        Me.GroupBox_Parameters.Controls.Add(Me.Button_ItemStandard)
        Me.GroupBox_Parameters.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Parameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Parameters.Location = New System.Drawing.Point(5, 65)
        Me.GroupBox_Parameters.Name = "GroupBox_Parameters"
        Me.GroupBox_Parameters.Size = New System.Drawing.Size(724, 180)
        Me.GroupBox_Parameters.TabIndex = 2
        Me.GroupBox_Parameters.TabStop = False
        Me.GroupBox_Parameters.Text = "GroupBox_Parameters"
        '
        'TextBox_BoltPt
        '
        Me.TextBox_BoltPt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltPt.Location = New System.Drawing.Point(416, 140)
        Me.TextBox_BoltPt.Name = "TextBox_BoltPt"
        Me.TextBox_BoltPt.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltPt.TabIndex = 5
        Me.TextBox_BoltPt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltPt
        '
        Me.Label_BoltPt.AutoSize = True
        Me.Label_BoltPt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltPt.Location = New System.Drawing.Point(25, 143)
        Me.Label_BoltPt.Name = "Label_BoltPt"
        Me.Label_BoltPt.Size = New System.Drawing.Size(84, 16)
        Me.Label_BoltPt.TabIndex = 74
        Me.Label_BoltPt.Text = "Label_BoltPt"
        '
        'TextBox_BoltAs
        '
        Me.TextBox_BoltAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltAs.Location = New System.Drawing.Point(416, 110)
        Me.TextBox_BoltAs.Name = "TextBox_BoltAs"
        Me.TextBox_BoltAs.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltAs.TabIndex = 3
        Me.TextBox_BoltAs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltAs
        '
        Me.Label_BoltAs.AutoSize = True
        Me.Label_BoltAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltAs.Location = New System.Drawing.Point(25, 113)
        Me.Label_BoltAs.Name = "Label_BoltAs"
        Me.Label_BoltAs.Size = New System.Drawing.Size(88, 16)
        Me.Label_BoltAs.TabIndex = 72
        Me.Label_BoltAs.Text = "Label_BoltAs"
        '
        'TextBox_Boltdb
        '
        Me.TextBox_Boltdb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Boltdb.Location = New System.Drawing.Point(416, 80)
        Me.TextBox_Boltdb.Name = "TextBox_Boltdb"
        Me.TextBox_Boltdb.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_Boltdb.TabIndex = 3
        Me.TextBox_Boltdb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Boltdb
        '
        Me.Label_Boltdb.AutoSize = True
        Me.Label_Boltdb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Boltdb.Location = New System.Drawing.Point(25, 83)
        Me.Label_Boltdb.Name = "Label_Boltdb"
        Me.Label_Boltdb.Size = New System.Drawing.Size(88, 16)
        Me.Label_Boltdb.TabIndex = 70
        Me.Label_Boltdb.Text = "Label_Boltdb"
        '
        'TextBox_BoltSize
        '
        Me.TextBox_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_BoltSize.Location = New System.Drawing.Point(416, 50)
        Me.TextBox_BoltSize.Name = "TextBox_BoltSize"
        Me.TextBox_BoltSize.Size = New System.Drawing.Size(100, 23)
        Me.TextBox_BoltSize.TabIndex = 2
        Me.TextBox_BoltSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_BoltSize
        '
        Me.Label_BoltSize.AutoSize = True
        Me.Label_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltSize.Location = New System.Drawing.Point(25, 53)
        Me.Label_BoltSize.Name = "Label_BoltSize"
        Me.Label_BoltSize.Size = New System.Drawing.Size(98, 16)
        Me.Label_BoltSize.TabIndex = 68
        Me.Label_BoltSize.Text = "Label_BoltSize"
        '
        'TextBox_ItemStandard
        '
        Me.TextBox_ItemStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_ItemStandard.Location = New System.Drawing.Point(356, 20)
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
        Me.Button_ItemStandard.Location = New System.Drawing.Point(640, 20)
        Me.Button_ItemStandard.Name = "Button_ItemStandard"
        Me.Button_ItemStandard.Size = New System.Drawing.Size(80, 74)
        Me.Button_ItemStandard.TabIndex = 100
        Me.Button_ItemStandard.TabStop = False
        Me.Button_ItemStandard.Text = "Button_ItemStandard"
        Me.Button_ItemStandard.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(560, 439)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(646, 439)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Wymiary_Sruba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(734, 521)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Material)
        Me.Controls.Add(Me.GroupBox_Parameters)
        Me.Controls.Add(Me.GroupBox_Item)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wymiary_Sruba"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wymiary_Sruba"
        Me.GroupBox_Item.ResumeLayout(False)
        Me.GroupBox_Item.PerformLayout()
        Me.GroupBox_Material.ResumeLayout(False)
        Me.GroupBox_Material.PerformLayout()
        Me.GroupBox_Parameters.ResumeLayout(False)
        Me.GroupBox_Parameters.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Material As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Rm As System.Windows.Forms.TextBox
    Friend WithEvents Label_Rm As System.Windows.Forms.Label
    Friend WithEvents TextBox_RPObliczeniowa As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RPPokojowa As System.Windows.Forms.TextBox
    Friend WithEvents Label_RPObliczeniowa As System.Windows.Forms.Label
    Friend WithEvents Label_RPPokojowa As System.Windows.Forms.Label
    Friend WithEvents Button_MaterialStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_MaterialName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MaterialStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_MaterialName As System.Windows.Forms.Label
    Friend WithEvents Label_MaterialStandard As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Parameters As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_BoltSize As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltSize As System.Windows.Forms.Label
    Friend WithEvents TextBox_ItemStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_ItemStandard As System.Windows.Forms.Label
    Friend WithEvents Button_ItemStandard As System.Windows.Forms.Button
    Friend WithEvents TextBox_Boltdb As System.Windows.Forms.TextBox
    Friend WithEvents Label_Boltdb As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltAs As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltAs As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltPt As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltPt As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
End Class
