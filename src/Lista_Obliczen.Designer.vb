<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lista_Obliczen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox_ListaObliczen = New System.Windows.Forms.GroupBox()
        Me.DataGridView_List = New System.Windows.Forms.DataGridView()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_ListaObliczen.SuspendLayout()
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_ListaObliczen
        '
        Me.GroupBox_ListaObliczen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_ListaObliczen.Controls.Add(Me.DataGridView_List)
        Me.GroupBox_ListaObliczen.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_ListaObliczen.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox_ListaObliczen.Name = "GroupBox_ListaObliczen"
        Me.GroupBox_ListaObliczen.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox_ListaObliczen.Size = New System.Drawing.Size(624, 500)
        Me.GroupBox_ListaObliczen.TabIndex = 1
        Me.GroupBox_ListaObliczen.TabStop = False
        Me.GroupBox_ListaObliczen.Text = "GroupBox_ListaObliczen"
        '
        'DataGridView_List
        '
        Me.DataGridView_List.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_List.Location = New System.Drawing.Point(5, 20)
        Me.DataGridView_List.MultiSelect = False
        Me.DataGridView_List.Name = "DataGridView_List"
        Me.DataGridView_List.ReadOnly = True
        Me.DataGridView_List.RowHeadersVisible = False
        Me.DataGridView_List.Size = New System.Drawing.Size(614, 475)
        Me.DataGridView_List.TabIndex = 1
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(457, 528)
        Me.Button_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 201
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_NO.Location = New System.Drawing.Point(545, 528)
        Me.Button_NO.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 202
        Me.Button_NO.Text = "Button_NO"
        '
        'Lista_Obliczen
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Button_NO
        Me.ClientSize = New System.Drawing.Size(634, 611)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_ListaObliczen)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lista_Obliczen"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista_Obliczen"
        Me.GroupBox_ListaObliczen.ResumeLayout(False)
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_ListaObliczen As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView_List As System.Windows.Forms.DataGridView
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
End Class
