<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FluidList_01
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
        Me.GroupBox_Fluid = New System.Windows.Forms.GroupBox()
        Me.DataGridView_Lista = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBox_FluidType = New System.Windows.Forms.ComboBox()
        Me.Label_FluidFilter = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Fluid.SuspendLayout()
        CType(Me.DataGridView_Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_Fluid
        '
        Me.GroupBox_Fluid.Controls.Add(Me.DataGridView_Lista)
        Me.GroupBox_Fluid.Controls.Add(Me.ComboBox_FluidType)
        Me.GroupBox_Fluid.Controls.Add(Me.Label_FluidFilter)
        Me.GroupBox_Fluid.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Fluid.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Fluid.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox_Fluid.Name = "GroupBox_Fluid"
        Me.GroupBox_Fluid.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox_Fluid.Size = New System.Drawing.Size(474, 561)
        Me.GroupBox_Fluid.TabIndex = 1
        Me.GroupBox_Fluid.TabStop = False
        Me.GroupBox_Fluid.Text = "GroupBox_Fluid"
        '
        'DataGridView_Lista
        '
        Me.DataGridView_Lista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_Lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView_Lista.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView_Lista.Location = New System.Drawing.Point(5, 71)
        Me.DataGridView_Lista.MultiSelect = False
        Me.DataGridView_Lista.Name = "DataGridView_Lista"
        Me.DataGridView_Lista.ReadOnly = True
        Me.DataGridView_Lista.RowHeadersVisible = False
        Me.DataGridView_Lista.Size = New System.Drawing.Size(464, 485)
        Me.DataGridView_Lista.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'ComboBox_FluidType
        '
        Me.ComboBox_FluidType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_FluidType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FluidType.FormattingEnabled = True
        Me.ComboBox_FluidType.Location = New System.Drawing.Point(247, 28)
        Me.ComboBox_FluidType.Name = "ComboBox_FluidType"
        Me.ComboBox_FluidType.Size = New System.Drawing.Size(219, 24)
        Me.ComboBox_FluidType.TabIndex = 1
        '
        'Label_FluidFilter
        '
        Me.Label_FluidFilter.AutoSize = True
        Me.Label_FluidFilter.Location = New System.Drawing.Point(9, 31)
        Me.Label_FluidFilter.Name = "Label_FluidFilter"
        Me.Label_FluidFilter.Size = New System.Drawing.Size(107, 16)
        Me.Label_FluidFilter.TabIndex = 1
        Me.Label_FluidFilter.Text = "Label_FluidFilter"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(307, 578)
        Me.Button_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_NO.Location = New System.Drawing.Point(395, 578)
        Me.Button_NO.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'FluidList_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 661)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Fluid)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FluidList"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FluidList"
        Me.GroupBox_Fluid.ResumeLayout(False)
        Me.GroupBox_Fluid.PerformLayout()
        CType(Me.DataGridView_Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Fluid As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_FluidType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_FluidFilter As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Lista As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button

End Class
