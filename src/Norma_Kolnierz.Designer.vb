<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Norma_Kolnierz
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
        Me.ComboBox_FaceType = New System.Windows.Forms.ComboBox()
        Me.Label_FaceType = New System.Windows.Forms.Label()
        Me.ComboBox_DN = New System.Windows.Forms.ComboBox()
        Me.Label_DN = New System.Windows.Forms.Label()
        Me.ComboBox_FlangeType = New System.Windows.Forms.ComboBox()
        Me.Label_FlangeType = New System.Windows.Forms.Label()
        Me.ComboBox_PN = New System.Windows.Forms.ComboBox()
        Me.Label_PN = New System.Windows.Forms.Label()
        Me.GroupBox_Dimension = New System.Windows.Forms.GroupBox()
        Me.TextBox_Standard = New System.Windows.Forms.TextBox()
        Me.ComboBox_Standard = New System.Windows.Forms.ComboBox()
        Me.GroupBox_Standard = New System.Windows.Forms.GroupBox()
        Me.Label_Standard = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.GroupBox_Dimension.SuspendLayout()
        Me.GroupBox_Standard.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_FaceType
        '
        Me.ComboBox_FaceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_FaceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FaceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_FaceType.FormattingEnabled = True
        Me.ComboBox_FaceType.Location = New System.Drawing.Point(241, 111)
        Me.ComboBox_FaceType.Name = "ComboBox_FaceType"
        Me.ComboBox_FaceType.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_FaceType.TabIndex = 4
        '
        'Label_FaceType
        '
        Me.Label_FaceType.AutoSize = True
        Me.Label_FaceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FaceType.Location = New System.Drawing.Point(6, 114)
        Me.Label_FaceType.Name = "Label_FaceType"
        Me.Label_FaceType.Size = New System.Drawing.Size(112, 16)
        Me.Label_FaceType.TabIndex = 8
        Me.Label_FaceType.Text = "Label_FaceType"
        '
        'ComboBox_DN
        '
        Me.ComboBox_DN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_DN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_DN.FormattingEnabled = True
        Me.ComboBox_DN.Location = New System.Drawing.Point(241, 81)
        Me.ComboBox_DN.Name = "ComboBox_DN"
        Me.ComboBox_DN.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_DN.TabIndex = 3
        '
        'Label_DN
        '
        Me.Label_DN.AutoSize = True
        Me.Label_DN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DN.Location = New System.Drawing.Point(6, 84)
        Me.Label_DN.Name = "Label_DN"
        Me.Label_DN.Size = New System.Drawing.Size(69, 16)
        Me.Label_DN.TabIndex = 6
        Me.Label_DN.Text = "Label_DN"
        '
        'ComboBox_FlangeType
        '
        Me.ComboBox_FlangeType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_FlangeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FlangeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_FlangeType.FormattingEnabled = True
        Me.ComboBox_FlangeType.Location = New System.Drawing.Point(241, 51)
        Me.ComboBox_FlangeType.Name = "ComboBox_FlangeType"
        Me.ComboBox_FlangeType.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_FlangeType.TabIndex = 2
        '
        'Label_FlangeType
        '
        Me.Label_FlangeType.AutoSize = True
        Me.Label_FlangeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_FlangeType.Location = New System.Drawing.Point(6, 54)
        Me.Label_FlangeType.Name = "Label_FlangeType"
        Me.Label_FlangeType.Size = New System.Drawing.Size(123, 16)
        Me.Label_FlangeType.TabIndex = 4
        Me.Label_FlangeType.Text = "Label_FlangeType"
        '
        'ComboBox_PN
        '
        Me.ComboBox_PN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_PN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_PN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_PN.FormattingEnabled = True
        Me.ComboBox_PN.Location = New System.Drawing.Point(241, 21)
        Me.ComboBox_PN.Name = "ComboBox_PN"
        Me.ComboBox_PN.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_PN.TabIndex = 1
        '
        'Label_PN
        '
        Me.Label_PN.AutoSize = True
        Me.Label_PN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_PN.Location = New System.Drawing.Point(6, 24)
        Me.Label_PN.Name = "Label_PN"
        Me.Label_PN.Size = New System.Drawing.Size(68, 16)
        Me.Label_PN.TabIndex = 0
        Me.Label_PN.Text = "Label_PN"
        '
        'GroupBox_Dimension
        '
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_FaceType)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FaceType)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_DN)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_DN)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_FlangeType)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_FlangeType)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_PN)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_PN)
        Me.GroupBox_Dimension.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Dimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Dimension.Location = New System.Drawing.Point(5, 155)
        Me.GroupBox_Dimension.Name = "GroupBox_Dimension"
        Me.GroupBox_Dimension.Size = New System.Drawing.Size(424, 150)
        Me.GroupBox_Dimension.TabIndex = 2
        Me.GroupBox_Dimension.TabStop = False
        Me.GroupBox_Dimension.Text = "GroupBox_Dimension"
        '
        'TextBox_Standard
        '
        Me.TextBox_Standard.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_Standard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Standard.Location = New System.Drawing.Point(3, 67)
        Me.TextBox_Standard.Multiline = True
        Me.TextBox_Standard.Name = "TextBox_Standard"
        Me.TextBox_Standard.ReadOnly = True
        Me.TextBox_Standard.Size = New System.Drawing.Size(418, 80)
        Me.TextBox_Standard.TabIndex = 2
        Me.TextBox_Standard.TabStop = False
        '
        'ComboBox_Standard
        '
        Me.ComboBox_Standard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Standard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Standard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_Standard.FormattingEnabled = True
        Me.ComboBox_Standard.Location = New System.Drawing.Point(241, 21)
        Me.ComboBox_Standard.Name = "ComboBox_Standard"
        Me.ComboBox_Standard.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_Standard.TabIndex = 1
        '
        'GroupBox_Standard
        '
        Me.GroupBox_Standard.Controls.Add(Me.TextBox_Standard)
        Me.GroupBox_Standard.Controls.Add(Me.ComboBox_Standard)
        Me.GroupBox_Standard.Controls.Add(Me.Label_Standard)
        Me.GroupBox_Standard.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Standard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Standard.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Standard.Name = "GroupBox_Standard"
        Me.GroupBox_Standard.Size = New System.Drawing.Size(424, 150)
        Me.GroupBox_Standard.TabIndex = 1
        Me.GroupBox_Standard.TabStop = False
        Me.GroupBox_Standard.Text = "GroupBox_Standard"
        '
        'Label_Standard
        '
        Me.Label_Standard.AutoSize = True
        Me.Label_Standard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Standard.Location = New System.Drawing.Point(6, 24)
        Me.Label_Standard.Name = "Label_Standard"
        Me.Label_Standard.Size = New System.Drawing.Size(104, 16)
        Me.Label_Standard.TabIndex = 0
        Me.Label_Standard.Text = "Label_Standard"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(260, 329)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(346, 329)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_PDF
        '
        Me.Button_PDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_PDF.Location = New System.Drawing.Point(9, 328)
        Me.Button_PDF.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(80, 74)
        Me.Button_PDF.TabIndex = 300
        Me.Button_PDF.Text = "Button_PDF"
        '
        'Norma_Kolnierz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(434, 411)
        Me.Controls.Add(Me.Button_PDF)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Dimension)
        Me.Controls.Add(Me.GroupBox_Standard)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Norma_Kolnierz"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Norma_Kolnierz"
        Me.GroupBox_Dimension.ResumeLayout(False)
        Me.GroupBox_Dimension.PerformLayout()
        Me.GroupBox_Standard.ResumeLayout(False)
        Me.GroupBox_Standard.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox_FaceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_FaceType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_DN As System.Windows.Forms.ComboBox
    Friend WithEvents Label_DN As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FlangeType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_FlangeType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_PN As System.Windows.Forms.ComboBox
    Friend WithEvents Label_PN As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Dimension As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Standard As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Standard As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_Standard As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Standard As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
    Friend WithEvents Button_PDF As System.Windows.Forms.Button
End Class
