<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Norma_Redukcja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox_Standard = New System.Windows.Forms.GroupBox()
        Me.TextBox_Standard = New System.Windows.Forms.TextBox()
        Me.ComboBox_Standard = New System.Windows.Forms.ComboBox()
        Me.Label_Standard = New System.Windows.Forms.Label()
        Me.GroupBox_Dimension = New System.Windows.Forms.GroupBox()
        Me.ComboBox_En2 = New System.Windows.Forms.ComboBox()
        Me.Label_En2 = New System.Windows.Forms.Label()
        Me.ComboBox_D2 = New System.Windows.Forms.ComboBox()
        Me.Label_D2 = New System.Windows.Forms.Label()
        Me.ComboBox_En1 = New System.Windows.Forms.ComboBox()
        Me.Label_En1 = New System.Windows.Forms.Label()
        Me.ComboBox_D1 = New System.Windows.Forms.ComboBox()
        Me.Label_D1 = New System.Windows.Forms.Label()
        Me.ComboBox_ReducerModel = New System.Windows.Forms.ComboBox()
        Me.Label_ReducerModel = New System.Windows.Forms.Label()
        Me.ComboBox_ReducerType = New System.Windows.Forms.ComboBox()
        Me.Label_ReducerType = New System.Windows.Forms.Label()
        Me.GroupBox_Tolerances = New System.Windows.Forms.GroupBox()
        Me.ComboBox_WeldingType = New System.Windows.Forms.ComboBox()
        Me.Label_WeldingType = New System.Windows.Forms.Label()
        Me.TextBox_En1_Tol = New System.Windows.Forms.TextBox()
        Me.Label_En1_Tol = New System.Windows.Forms.Label()
        Me.TextBox_D1_Tol = New System.Windows.Forms.TextBox()
        Me.Label_D1_Tol = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.GroupBox_Standard.SuspendLayout()
        Me.GroupBox_Dimension.SuspendLayout()
        Me.GroupBox_Tolerances.SuspendLayout()
        Me.SuspendLayout()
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
        'GroupBox_Dimension
        '
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_En2)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_En2)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_D2)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_D2)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_En1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_En1)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_D1)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_D1)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_ReducerModel)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_ReducerModel)
        Me.GroupBox_Dimension.Controls.Add(Me.ComboBox_ReducerType)
        Me.GroupBox_Dimension.Controls.Add(Me.Label_ReducerType)
        Me.GroupBox_Dimension.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Dimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Dimension.Location = New System.Drawing.Point(5, 155)
        Me.GroupBox_Dimension.Name = "GroupBox_Dimension"
        Me.GroupBox_Dimension.Size = New System.Drawing.Size(424, 210)
        Me.GroupBox_Dimension.TabIndex = 2
        Me.GroupBox_Dimension.TabStop = False
        Me.GroupBox_Dimension.Text = "GroupBox_Dimension"
        '
        'ComboBox_En2
        '
        Me.ComboBox_En2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_En2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_En2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_En2.FormattingEnabled = True
        Me.ComboBox_En2.Location = New System.Drawing.Point(241, 172)
        Me.ComboBox_En2.Name = "ComboBox_En2"
        Me.ComboBox_En2.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_En2.TabIndex = 6
        '
        'Label_En2
        '
        Me.Label_En2.AutoSize = True
        Me.Label_En2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_En2.Location = New System.Drawing.Point(6, 175)
        Me.Label_En2.Name = "Label_En2"
        Me.Label_En2.Size = New System.Drawing.Size(72, 16)
        Me.Label_En2.TabIndex = 12
        Me.Label_En2.Text = "Label_En2"
        '
        'ComboBox_D2
        '
        Me.ComboBox_D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_D2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_D2.FormattingEnabled = True
        Me.ComboBox_D2.Location = New System.Drawing.Point(241, 142)
        Me.ComboBox_D2.Name = "ComboBox_D2"
        Me.ComboBox_D2.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_D2.TabIndex = 5
        '
        'Label_D2
        '
        Me.Label_D2.AutoSize = True
        Me.Label_D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_D2.Location = New System.Drawing.Point(6, 145)
        Me.Label_D2.Name = "Label_D2"
        Me.Label_D2.Size = New System.Drawing.Size(66, 16)
        Me.Label_D2.TabIndex = 10
        Me.Label_D2.Text = "Label_D2"
        '
        'ComboBox_En1
        '
        Me.ComboBox_En1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_En1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_En1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_En1.FormattingEnabled = True
        Me.ComboBox_En1.Location = New System.Drawing.Point(241, 111)
        Me.ComboBox_En1.Name = "ComboBox_En1"
        Me.ComboBox_En1.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_En1.TabIndex = 4
        '
        'Label_En1
        '
        Me.Label_En1.AutoSize = True
        Me.Label_En1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_En1.Location = New System.Drawing.Point(6, 114)
        Me.Label_En1.Name = "Label_En1"
        Me.Label_En1.Size = New System.Drawing.Size(72, 16)
        Me.Label_En1.TabIndex = 8
        Me.Label_En1.Text = "Label_En1"
        '
        'ComboBox_D1
        '
        Me.ComboBox_D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_D1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_D1.FormattingEnabled = True
        Me.ComboBox_D1.Location = New System.Drawing.Point(241, 81)
        Me.ComboBox_D1.Name = "ComboBox_D1"
        Me.ComboBox_D1.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_D1.TabIndex = 3
        '
        'Label_D1
        '
        Me.Label_D1.AutoSize = True
        Me.Label_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_D1.Location = New System.Drawing.Point(6, 84)
        Me.Label_D1.Name = "Label_D1"
        Me.Label_D1.Size = New System.Drawing.Size(66, 16)
        Me.Label_D1.TabIndex = 6
        Me.Label_D1.Text = "Label_D1"
        '
        'ComboBox_ReducerModel
        '
        Me.ComboBox_ReducerModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_ReducerModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ReducerModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_ReducerModel.FormattingEnabled = True
        Me.ComboBox_ReducerModel.Location = New System.Drawing.Point(241, 51)
        Me.ComboBox_ReducerModel.Name = "ComboBox_ReducerModel"
        Me.ComboBox_ReducerModel.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_ReducerModel.TabIndex = 2
        '
        'Label_ReducerModel
        '
        Me.Label_ReducerModel.AutoSize = True
        Me.Label_ReducerModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ReducerModel.Location = New System.Drawing.Point(6, 54)
        Me.Label_ReducerModel.Name = "Label_ReducerModel"
        Me.Label_ReducerModel.Size = New System.Drawing.Size(139, 16)
        Me.Label_ReducerModel.TabIndex = 4
        Me.Label_ReducerModel.Text = "Label_ReducerModel"
        '
        'ComboBox_ReducerType
        '
        Me.ComboBox_ReducerType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_ReducerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ReducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_ReducerType.FormattingEnabled = True
        Me.ComboBox_ReducerType.Location = New System.Drawing.Point(241, 21)
        Me.ComboBox_ReducerType.Name = "ComboBox_ReducerType"
        Me.ComboBox_ReducerType.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_ReducerType.TabIndex = 1
        '
        'Label_ReducerType
        '
        Me.Label_ReducerType.AutoSize = True
        Me.Label_ReducerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_ReducerType.Location = New System.Drawing.Point(6, 24)
        Me.Label_ReducerType.Name = "Label_ReducerType"
        Me.Label_ReducerType.Size = New System.Drawing.Size(133, 16)
        Me.Label_ReducerType.TabIndex = 0
        Me.Label_ReducerType.Text = "Label_ReducerType"
        '
        'GroupBox_Tolerances
        '
        Me.GroupBox_Tolerances.Controls.Add(Me.ComboBox_WeldingType)
        Me.GroupBox_Tolerances.Controls.Add(Me.Label_WeldingType)
        Me.GroupBox_Tolerances.Controls.Add(Me.TextBox_En1_Tol)
        Me.GroupBox_Tolerances.Controls.Add(Me.Label_En1_Tol)
        Me.GroupBox_Tolerances.Controls.Add(Me.TextBox_D1_Tol)
        Me.GroupBox_Tolerances.Controls.Add(Me.Label_D1_Tol)
        Me.GroupBox_Tolerances.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Tolerances.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Tolerances.Location = New System.Drawing.Point(5, 365)
        Me.GroupBox_Tolerances.Name = "GroupBox_Tolerances"
        Me.GroupBox_Tolerances.Size = New System.Drawing.Size(424, 115)
        Me.GroupBox_Tolerances.TabIndex = 3
        Me.GroupBox_Tolerances.TabStop = False
        Me.GroupBox_Tolerances.Text = "GroupBox_Tolerances"
        '
        'ComboBox_WeldingType
        '
        Me.ComboBox_WeldingType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_WeldingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_WeldingType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_WeldingType.FormattingEnabled = True
        Me.ComboBox_WeldingType.Location = New System.Drawing.Point(241, 21)
        Me.ComboBox_WeldingType.Name = "ComboBox_WeldingType"
        Me.ComboBox_WeldingType.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_WeldingType.TabIndex = 1
        '
        'Label_WeldingType
        '
        Me.Label_WeldingType.AutoSize = True
        Me.Label_WeldingType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_WeldingType.Location = New System.Drawing.Point(6, 24)
        Me.Label_WeldingType.Name = "Label_WeldingType"
        Me.Label_WeldingType.Size = New System.Drawing.Size(131, 16)
        Me.Label_WeldingType.TabIndex = 4
        Me.Label_WeldingType.Text = "Label_WeldingType"
        '
        'TextBox_En1_Tol
        '
        Me.TextBox_En1_Tol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_En1_Tol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_En1_Tol.Location = New System.Drawing.Point(241, 79)
        Me.TextBox_En1_Tol.Name = "TextBox_En1_Tol"
        Me.TextBox_En1_Tol.ReadOnly = True
        Me.TextBox_En1_Tol.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_En1_Tol.TabIndex = 3
        Me.TextBox_En1_Tol.TabStop = False
        '
        'Label_En1_Tol
        '
        Me.Label_En1_Tol.AutoSize = True
        Me.Label_En1_Tol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_En1_Tol.Location = New System.Drawing.Point(6, 82)
        Me.Label_En1_Tol.Name = "Label_En1_Tol"
        Me.Label_En1_Tol.Size = New System.Drawing.Size(99, 16)
        Me.Label_En1_Tol.TabIndex = 2
        Me.Label_En1_Tol.Text = "Label_En1_Tol"
        '
        'TextBox_D1_Tol
        '
        Me.TextBox_D1_Tol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_D1_Tol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_D1_Tol.Location = New System.Drawing.Point(241, 51)
        Me.TextBox_D1_Tol.Name = "TextBox_D1_Tol"
        Me.TextBox_D1_Tol.ReadOnly = True
        Me.TextBox_D1_Tol.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_D1_Tol.TabIndex = 1
        Me.TextBox_D1_Tol.TabStop = False
        '
        'Label_D1_Tol
        '
        Me.Label_D1_Tol.AutoSize = True
        Me.Label_D1_Tol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_D1_Tol.Location = New System.Drawing.Point(6, 54)
        Me.Label_D1_Tol.Name = "Label_D1_Tol"
        Me.Label_D1_Tol.Size = New System.Drawing.Size(93, 16)
        Me.Label_D1_Tol.TabIndex = 0
        Me.Label_D1_Tol.Text = "Label_D1_Tol"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(260, 499)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(346, 499)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_PDF
        '
        Me.Button_PDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_PDF.Location = New System.Drawing.Point(9, 498)
        Me.Button_PDF.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(80, 74)
        Me.Button_PDF.TabIndex = 300
        Me.Button_PDF.Text = "Button_PDF"
        '
        'Norma_Redukcja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(434, 581)
        Me.Controls.Add(Me.Button_PDF)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Tolerances)
        Me.Controls.Add(Me.GroupBox_Dimension)
        Me.Controls.Add(Me.GroupBox_Standard)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Norma_Redukcja"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Norma_Redukcja"
        Me.GroupBox_Standard.ResumeLayout(False)
        Me.GroupBox_Standard.PerformLayout()
        Me.GroupBox_Dimension.ResumeLayout(False)
        Me.GroupBox_Dimension.PerformLayout()
        Me.GroupBox_Tolerances.ResumeLayout(False)
        Me.GroupBox_Tolerances.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Standard As GroupBox
    Friend WithEvents TextBox_Standard As TextBox
    Friend WithEvents ComboBox_Standard As ComboBox
    Friend WithEvents Label_Standard As Label
    Friend WithEvents GroupBox_Dimension As GroupBox
    Friend WithEvents ComboBox_En2 As ComboBox
    Friend WithEvents Label_En2 As Label
    Friend WithEvents ComboBox_D2 As ComboBox
    Friend WithEvents Label_D2 As Label
    Friend WithEvents ComboBox_En1 As ComboBox
    Friend WithEvents Label_En1 As Label
    Friend WithEvents ComboBox_D1 As ComboBox
    Friend WithEvents Label_D1 As Label
    Friend WithEvents ComboBox_ReducerModel As ComboBox
    Friend WithEvents Label_ReducerModel As Label
    Friend WithEvents ComboBox_ReducerType As ComboBox
    Friend WithEvents Label_ReducerType As Label
    Friend WithEvents GroupBox_Tolerances As GroupBox
    Friend WithEvents ComboBox_WeldingType As ComboBox
    Friend WithEvents Label_WeldingType As Label
    Friend WithEvents TextBox_En1_Tol As TextBox
    Friend WithEvents Label_En1_Tol As Label
    Friend WithEvents TextBox_D1_Tol As TextBox
    Friend WithEvents Label_D1_Tol As Label
    Friend WithEvents Button_OK As Button
    Friend WithEvents Button_NO As Button
    Friend WithEvents Button_PDF As Button
End Class
