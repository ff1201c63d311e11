<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lista_Norm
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
        Me.GroupBox_NormList = New System.Windows.Forms.GroupBox()
        Me.DataGridView_List = New System.Windows.Forms.DataGridView()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.GroupBox_NormList.SuspendLayout()
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_NormList
        '
        Me.GroupBox_NormList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_NormList.Controls.Add(Me.DataGridView_List)
        Me.GroupBox_NormList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_NormList.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_NormList.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox_NormList.Name = "GroupBox_NormList"
        Me.GroupBox_NormList.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox_NormList.Size = New System.Drawing.Size(774, 551)
        Me.GroupBox_NormList.TabIndex = 1
        Me.GroupBox_NormList.TabStop = False
        Me.GroupBox_NormList.Text = "GroupBox_NormList"
        '
        'DataGridView_List
        '
        Me.DataGridView_List.AllowUserToAddRows = False
        Me.DataGridView_List.AllowUserToDeleteRows = False
        Me.DataGridView_List.ColumnHeadersHeight = 18
        Me.DataGridView_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_List.Location = New System.Drawing.Point(5, 20)
        Me.DataGridView_List.Name = "DataGridView_List"
        Me.DataGridView_List.RowHeadersVisible = False
        Me.DataGridView_List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_List.Size = New System.Drawing.Size(764, 526)
        Me.DataGridView_List.StandardTab = True
        Me.DataGridView_List.TabIndex = 1
        '
        'Button_PDF
        '
        Me.Button_PDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_PDF.Location = New System.Drawing.Point(9, 568)
        Me.Button_PDF.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(80, 74)
        Me.Button_PDF.TabIndex = 300
        Me.Button_PDF.Text = "Button_PDF"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_NO.Location = New System.Drawing.Point(695, 568)
        Me.Button_NO.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(607, 568)
        Me.Button_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Lista_Norm
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Button_NO
        Me.ClientSize = New System.Drawing.Size(784, 651)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_PDF)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_NormList)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lista_Norm"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista_Norm"
        Me.GroupBox_NormList.ResumeLayout(False)
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_NormList As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView_List As System.Windows.Forms.DataGridView
    Friend WithEvents Button_PDF As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
End Class
