<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Remark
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
        Me.GroupBox_Remark = New System.Windows.Forms.GroupBox()
        Me.TextBox_Remark = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.GroupBox_Remark.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Remark
        '
        Me.GroupBox_Remark.Controls.Add(Me.TextBox_Remark)
        Me.GroupBox_Remark.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Remark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Remark.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Remark.Name = "GroupBox_Remark"
        Me.GroupBox_Remark.Size = New System.Drawing.Size(474, 120)
        Me.GroupBox_Remark.TabIndex = 0
        Me.GroupBox_Remark.TabStop = False
        Me.GroupBox_Remark.Text = "GroupBox_Remark"
        '
        'TextBox_Remark
        '
        Me.TextBox_Remark.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox_Remark.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Remark.Location = New System.Drawing.Point(3, 32)
        Me.TextBox_Remark.Multiline = True
        Me.TextBox_Remark.Name = "TextBox_Remark"
        Me.TextBox_Remark.Size = New System.Drawing.Size(468, 85)
        Me.TextBox_Remark.TabIndex = 2
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(310, 149)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 201
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(396, 149)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 202
        Me.Button_NO.Text = "Button_NO"
        '
        'Remark
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 231)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.GroupBox_Remark)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Remark"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remark"
        Me.GroupBox_Remark.ResumeLayout(False)
        Me.GroupBox_Remark.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Remark As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Remark As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button

End Class
