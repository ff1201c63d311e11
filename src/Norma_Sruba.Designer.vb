<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Norma_Sruba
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
        Me.Label_Standard = New System.Windows.Forms.Label()
        Me.ComboBox_Standard = New System.Windows.Forms.ComboBox()
        Me.TextBox_Standard = New System.Windows.Forms.TextBox()
        Me.GroupBox_Standard = New System.Windows.Forms.GroupBox()
        Me.Label_BoltSize = New System.Windows.Forms.Label()
        Me.ComboBox_BoltSize = New System.Windows.Forms.ComboBox()
        Me.GroupBox_Dimension = New System.Windows.Forms.GroupBox()
        Me.ComboBox_BoltGrade = New System.Windows.Forms.ComboBox()
        Me.Label_BoltGrade = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.GroupBox_Standard.SuspendLayout()
        Me.GroupBox_Dimension.SuspendLayout()
        Me.SuspendLayout()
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
        'Label_BoltSize
        '
        Me.Label_BoltSize.AutoSize = True
        Me.Label_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltSize.Location = New System.Drawing.Point(6, 54)
        Me.Label_BoltSize.Name = "Label_BoltSize"
        Me.Label_BoltSize.Size = New System.Drawing.Size(98, 16)
        Me.Label_BoltSize.TabIndex = 2
        Me.Label_BoltSize.Text = "Label_BoltSize"
        '
        'ComboBox_BoltSize
        '
        Me.ComboBox_BoltSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_BoltSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BoltSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_BoltSize.FormattingEnabled = True
        Me.ComboBox_BoltSize.Location = New System.Drawing.Point(241, 51)
        Me.ComboBox_BoltSize.Name = "ComboBox_BoltSize"
        Me.ComboBox_BoltSize.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_BoltSize.TabIndex = 2
        '
        'GroupBox_Dimension
        '
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_BoltGrade)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_BoltGrade)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_BoltSize)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_BoltSize)
        Me.GroupBox_Dimension.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Dimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Dimension.Location = New System.Drawing.Point(5, 155)
        Me.GroupBox_Dimension.Name = "GroupBox_Dimension"
        Me.GroupBox_Dimension.Size = New System.Drawing.Size(424, 90)
        Me.GroupBox_Dimension.TabIndex = 2
        Me.GroupBox_Dimension.TabStop = False
        Me.GroupBox_Dimension.Text = "GroupBox_Dimension"
        '
        'ComboBox_BoltGrade
        '
        Me.ComboBox_BoltGrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_BoltGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BoltGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_BoltGrade.FormattingEnabled = True
        Me.ComboBox_BoltGrade.Location = New System.Drawing.Point(241, 21)
        Me.ComboBox_BoltGrade.Name = "ComboBox_BoltGrade"
        Me.ComboBox_BoltGrade.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_BoltGrade.TabIndex = 1
        '
        'Label_BoltGrade
        '
        Me.Label_BoltGrade.AutoSize = True
        Me.Label_BoltGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_BoltGrade.Location = New System.Drawing.Point(6, 24)
        Me.Label_BoltGrade.Name = "Label_BoltGrade"
        Me.Label_BoltGrade.Size = New System.Drawing.Size(110, 16)
        Me.Label_BoltGrade.TabIndex = 0
        Me.Label_BoltGrade.Text = "Label_BoltGrade"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(260, 269)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(346, 269)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_PDF
        '
        Me.Button_PDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_PDF.Location = New System.Drawing.Point(9, 268)
        Me.Button_PDF.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(80, 74)
        Me.Button_PDF.TabIndex = 300
        Me.Button_PDF.Text = "Button_PDF"
        '
        'Norma_Sruba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(434, 351)
        Me.Controls.Add(Me.Button_PDF)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Dimension)
        Me.Controls.Add(Me.GroupBox_Standard)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Norma_Sruba"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Norma_Sruba"
        Me.GroupBox_Standard.ResumeLayout(False)
        Me.GroupBox_Standard.PerformLayout()
        Me.GroupBox_Dimension.ResumeLayout(False)
        Me.GroupBox_Dimension.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Standard As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Standard As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Standard As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Standard As System.Windows.Forms.GroupBox
    Friend WithEvents Label_BoltSize As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BoltSize As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_Dimension As System.Windows.Forms.GroupBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
    Friend WithEvents ComboBox_BoltGrade As System.Windows.Forms.ComboBox
    Friend WithEvents Label_BoltGrade As System.Windows.Forms.Label
    Friend WithEvents Button_PDF As System.Windows.Forms.Button
End Class
