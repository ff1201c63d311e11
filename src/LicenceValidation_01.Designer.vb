<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenceValidation_01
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
        Me.Label_Item = New System.Windows.Forms.Label()
        Me.Label_Task = New System.Windows.Forms.Label()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        Me.LinkLabel_Contact = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Item
        '
        Me.Label_Item.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Item.Location = New System.Drawing.Point(130, 43)
        Me.Label_Item.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Item.Name = "Label_Item"
        Me.Label_Item.Size = New System.Drawing.Size(341, 20)
        Me.Label_Item.TabIndex = 35
        Me.Label_Item.Text = "Label_Item"
        '
        'Label_Task
        '
        Me.Label_Task.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Task.Location = New System.Drawing.Point(130, 13)
        Me.Label_Task.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Task.Name = "Label_Task"
        Me.Label_Task.Size = New System.Drawing.Size(341, 20)
        Me.Label_Task.TabIndex = 34
        Me.Label_Task.Text = "Label_Task"
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.Location = New System.Drawing.Point(13, 13)
        Me.PictureBox_Logo.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_Logo.Name = "PictureBox_Logo"
        Me.PictureBox_Logo.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Logo.TabIndex = 33
        Me.PictureBox_Logo.TabStop = False
        '
        'LinkLabel_Contact
        '
        Me.LinkLabel_Contact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel_Contact.Location = New System.Drawing.Point(133, 73)
        Me.LinkLabel_Contact.Name = "LinkLabel_Contact"
        Me.LinkLabel_Contact.Size = New System.Drawing.Size(338, 20)
        Me.LinkLabel_Contact.TabIndex = 37
        Me.LinkLabel_Contact.TabStop = True
        Me.LinkLabel_Contact.Text = "LinkLabel_Contact"
        Me.LinkLabel_Contact.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LicenceValidation_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 106)
        Me.Controls.Add(Me.LinkLabel_Contact)
        Me.Controls.Add(Me.Label_Item)
        Me.Controls.Add(Me.Label_Task)
        Me.Controls.Add(Me.PictureBox_Logo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenceValidation_01"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "LicenceValidation_01"
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Item As System.Windows.Forms.Label
    Friend WithEvents Label_Task As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel_Contact As System.Windows.Forms.LinkLabel
End Class
