<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReadFile_01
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
        Me.components = New System.ComponentModel.Container()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        Me.Label_Task = New System.Windows.Forms.Label()
        Me.Label_Item = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 108)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(534, 23)
        Me.ProgressBar.TabIndex = 1
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.Location = New System.Drawing.Point(13, 13)
        Me.PictureBox_Logo.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_Logo.Name = "PictureBox_Logo"
        Me.PictureBox_Logo.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Logo.TabIndex = 30
        Me.PictureBox_Logo.TabStop = False
        '
        'Label_Task
        '
        Me.Label_Task.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Task.Location = New System.Drawing.Point(101, 13)
        Me.Label_Task.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Task.Name = "Label_Task"
        Me.Label_Task.Size = New System.Drawing.Size(420, 20)
        Me.Label_Task.TabIndex = 31
        Me.Label_Task.Text = "Label_Task"
        '
        'Label_Item
        '
        Me.Label_Item.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Item.Location = New System.Drawing.Point(101, 53)
        Me.Label_Item.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Item.Name = "Label_Item"
        Me.Label_Item.Size = New System.Drawing.Size(420, 40)
        Me.Label_Item.TabIndex = 32
        Me.Label_Item.Text = "Label_Item"
        '
        'ReadFile_01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(534, 131)
        Me.Controls.Add(Me.Label_Item)
        Me.Controls.Add(Me.Label_Task)
        Me.Controls.Add(Me.PictureBox_Logo)
        Me.Controls.Add(Me.ProgressBar)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReadFile_01"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ReadFile_Form"
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Task As System.Windows.Forms.Label
    Friend WithEvents Label_Item As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer

End Class
