<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Master_Form))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.toolStripMenuItem_FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_PrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_AddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_EditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Cascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_TileVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_TileHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_CloseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_ArrangeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_New = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Open = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_PrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Print = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Help = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Language = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem_EN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_PL = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripMenuItem_FileMenu, Me.ToolStripMenuItem_EditMenu, Me.ToolStripMenuItem_WindowsMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.ToolStripMenuItem_WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(784, 25)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'toolStripMenuItem_FileMenu
        '
        Me.toolStripMenuItem_FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_New, Me.ToolStripMenuItem_Open, Me.ToolStripSeparator3, Me.ToolStripMenuItem_Save, Me.ToolStripMenuItem_SaveAs, Me.ToolStripSeparator4, Me.ToolStripMenuItem_PrintPreview, Me.ToolStripMenuItem_Print, Me.ToolStripSeparator5, Me.ToolStripMenuItem_Exit})
        Me.toolStripMenuItem_FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.toolStripMenuItem_FileMenu.Name = "toolStripMenuItem_FileMenu"
        Me.toolStripMenuItem_FileMenu.Size = New System.Drawing.Size(39, 21)
        Me.toolStripMenuItem_FileMenu.Text = "&File"
        '
        'ToolStripMenuItem_New
        '
        Me.ToolStripMenuItem_New.Image = My.Resources.Resources.New_48x48
        Me.ToolStripMenuItem_New.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_New.Name = "ToolStripMenuItem_New"
        Me.ToolStripMenuItem_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_New.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_New.Text = "&New"
        '
        'ToolStripMenuItem_Open
        '
        Me.ToolStripMenuItem_Open.Image = My.Resources.Resources.Open_48x48
        Me.ToolStripMenuItem_Open.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_Open.Name = "ToolStripMenuItem_Open"
        Me.ToolStripMenuItem_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Open.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_Open.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(225, 6)
        '
        'ToolStripMenuItem_Save
        '
        Me.ToolStripMenuItem_Save.Image = My.Resources.Resources.Save_48x48
        Me.ToolStripMenuItem_Save.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_Save.Name = "ToolStripMenuItem_Save"
        Me.ToolStripMenuItem_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Save.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_Save.Text = "&Save"
        '
        'ToolStripMenuItem_SaveAs
        '
        Me.ToolStripMenuItem_SaveAs.Image = My.Resources.Resources.Save_As_48x48
        Me.ToolStripMenuItem_SaveAs.Name = "ToolStripMenuItem_SaveAs"
        Me.ToolStripMenuItem_SaveAs.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_SaveAs.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_SaveAs.Text = "Save As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(225, 6)
        '
        'ToolStripMenuItem_PrintPreview
        '
        Me.ToolStripMenuItem_PrintPreview.Image = My.Resources.Resources.Page_Preview_48x48
        Me.ToolStripMenuItem_PrintPreview.Name = "ToolStripMenuItem_PrintPreview"
        Me.ToolStripMenuItem_PrintPreview.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_PrintPreview.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_PrintPreview.Text = "Print Preview"
        '
        'ToolStripMenuItem_Print
        '
        Me.ToolStripMenuItem_Print.Image = My.Resources.Resources.Print_48x48
        Me.ToolStripMenuItem_Print.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_Print.Name = "ToolStripMenuItem_Print"
        Me.ToolStripMenuItem_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_Print.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_Print.Text = "&Print"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(225, 6)
        '
        'ToolStripMenuItem_Exit
        '
        Me.ToolStripMenuItem_Exit.Name = "ToolStripMenuItem_Exit"
        Me.ToolStripMenuItem_Exit.Size = New System.Drawing.Size(228, 22)
        Me.ToolStripMenuItem_Exit.Text = "E&xit"
        '
        'ToolStripMenuItem_EditMenu
        '
        Me.ToolStripMenuItem_EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_AddItem, Me.ToolStripMenuItem_EditItem, Me.ToolStripMenuItem_DeleteItem})
        Me.ToolStripMenuItem_EditMenu.Name = "ToolStripMenuItem_EditMenu"
        Me.ToolStripMenuItem_EditMenu.Size = New System.Drawing.Size(42, 21)
        Me.ToolStripMenuItem_EditMenu.Text = "&Edit"
        '
        'ToolStripMenuItem_AddItem
        '
        Me.ToolStripMenuItem_AddItem.Image = My.Resources.Resources.Add_48x48
        Me.ToolStripMenuItem_AddItem.Name = "ToolStripMenuItem_AddItem"
        Me.ToolStripMenuItem_AddItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_AddItem.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem_AddItem.Text = "Add"
        '
        'ToolStripMenuItem_EditItem
        '
        Me.ToolStripMenuItem_EditItem.Image = My.Resources.Resources.Edit_48x48
        Me.ToolStripMenuItem_EditItem.Name = "ToolStripMenuItem_EditItem"
        Me.ToolStripMenuItem_EditItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_EditItem.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem_EditItem.Text = "Edit"
        '
        'ToolStripMenuItem_DeleteItem
        '
        Me.ToolStripMenuItem_DeleteItem.Image = My.Resources.Resources.Delete_48x48
        Me.ToolStripMenuItem_DeleteItem.Name = "ToolStripMenuItem_DeleteItem"
        Me.ToolStripMenuItem_DeleteItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem_DeleteItem.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem_DeleteItem.Text = "Delete"
        '
        'ToolStripMenuItem_WindowsMenu
        '
        Me.ToolStripMenuItem_WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Cascade, Me.ToolStripMenuItem_TileVertical, Me.ToolStripMenuItem_TileHorizontal, Me.ToolStripMenuItem_CloseAll, Me.ToolStripMenuItem_ArrangeIcons})
        Me.ToolStripMenuItem_WindowsMenu.Name = "ToolStripMenuItem_WindowsMenu"
        Me.ToolStripMenuItem_WindowsMenu.Size = New System.Drawing.Size(73, 21)
        Me.ToolStripMenuItem_WindowsMenu.Text = "&Windows"
        '
        'ToolStripMenuItem_Cascade
        '
        Me.ToolStripMenuItem_Cascade.Name = "ToolStripMenuItem_Cascade"
        Me.ToolStripMenuItem_Cascade.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_Cascade.Text = "&Cascade"
        '
        'ToolStripMenuItem_TileVertical
        '
        Me.ToolStripMenuItem_TileVertical.Name = "ToolStripMenuItem_TileVertical"
        Me.ToolStripMenuItem_TileVertical.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_TileVertical.Text = "Tile &Vertical"
        '
        'ToolStripMenuItem_TileHorizontal
        '
        Me.ToolStripMenuItem_TileHorizontal.Name = "ToolStripMenuItem_TileHorizontal"
        Me.ToolStripMenuItem_TileHorizontal.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_TileHorizontal.Text = "Tile &Horizontal"
        '
        'ToolStripMenuItem_CloseAll
        '
        Me.ToolStripMenuItem_CloseAll.Name = "ToolStripMenuItem_CloseAll"
        Me.ToolStripMenuItem_CloseAll.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_CloseAll.Text = "C&lose All"
        '
        'ToolStripMenuItem_ArrangeIcons
        '
        Me.ToolStripMenuItem_ArrangeIcons.Name = "ToolStripMenuItem_ArrangeIcons"
        Me.ToolStripMenuItem_ArrangeIcons.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_ArrangeIcons.Text = "&Arrange Icons"
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_New, Me.ToolStripButton_Open, Me.ToolStripButton_Save, Me.ToolStripSeparator1, Me.ToolStripButton_PrintPreview, Me.ToolStripButton_Print, Me.ToolStripSeparator12, Me.ToolStripButton_Help, Me.ToolStripSeparator2, Me.ToolStripButton_Language})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(784, 55)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripButton_New
        '
        Me.ToolStripButton_New.Image = My.Resources.Resources.New_48x48
        Me.ToolStripButton_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_New.Name = "ToolStripButton_New"
        Me.ToolStripButton_New.Size = New System.Drawing.Size(86, 52)
        Me.ToolStripButton_New.Text = "&New"
        '
        'ToolStripButton_Open
        '
        Me.ToolStripButton_Open.Image = My.Resources.Resources.Open_48x48
        Me.ToolStripButton_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Open.Name = "ToolStripButton_Open"
        Me.ToolStripButton_Open.Size = New System.Drawing.Size(92, 52)
        Me.ToolStripButton_Open.Text = "&Open"
        '
        'ToolStripButton_Save
        '
        Me.ToolStripButton_Save.Image = My.Resources.Resources.Save_48x48
        Me.ToolStripButton_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Save.Name = "ToolStripButton_Save"
        Me.ToolStripButton_Save.Size = New System.Drawing.Size(87, 52)
        Me.ToolStripButton_Save.Text = "&Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_PrintPreview
        '
        Me.ToolStripButton_PrintPreview.Image = My.Resources.Resources.Page_Preview_48x48
        Me.ToolStripButton_PrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_PrintPreview.Name = "ToolStripButton_PrintPreview"
        Me.ToolStripButton_PrintPreview.Size = New System.Drawing.Size(130, 52)
        Me.ToolStripButton_PrintPreview.Text = "PrintPreview"
        '
        'ToolStripButton_Print
        '
        Me.ToolStripButton_Print.Image = My.Resources.Resources.Print_48x48
        Me.ToolStripButton_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Print.Name = "ToolStripButton_Print"
        Me.ToolStripButton_Print.Size = New System.Drawing.Size(86, 52)
        Me.ToolStripButton_Print.Text = "&Print"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_Help
        '
        Me.ToolStripButton_Help.Image = My.Resources.Resources.Help_48x48
        Me.ToolStripButton_Help.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Help.Name = "ToolStripButton_Help"
        Me.ToolStripButton_Help.Size = New System.Drawing.Size(87, 52)
        Me.ToolStripButton_Help.Text = "&Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_Language
        '
        Me.ToolStripButton_Language.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Language.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_EN, Me.ToolStripMenuItem_PL})
        Me.ToolStripButton_Language.Image = CType(resources.GetObject("ToolStripButton_Language.Image"), System.Drawing.Image)
        Me.ToolStripButton_Language.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Language.Name = "ToolStripButton_Language"
        Me.ToolStripButton_Language.Size = New System.Drawing.Size(61, 52)
        Me.ToolStripButton_Language.Text = "Language"
        '
        'ToolStripMenuItem_EN
        '
        Me.ToolStripMenuItem_EN.Name = "ToolStripMenuItem_EN"
        Me.ToolStripMenuItem_EN.Size = New System.Drawing.Size(93, 22)
        Me.ToolStripMenuItem_EN.Text = "EN"
        '
        'ToolStripMenuItem_PL
        '
        Me.ToolStripMenuItem_PL.Name = "ToolStripMenuItem_PL"
        Me.ToolStripMenuItem_PL.Size = New System.Drawing.Size(93, 22)
        Me.ToolStripMenuItem_PL.Text = "PL"
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 539)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(114, 17)
        Me.ToolStripStatusLabel.Text = "ToolStripStatusLabel"
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog.Visible = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'Master_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Master_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Master_Form"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMenuItem_ArrangeIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_CloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Cascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TileVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TileHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButton_Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Open As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem_FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem_EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_EditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_DeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_PrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem_PrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolStripButton_Language As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem_EN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_PL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog


End Class
