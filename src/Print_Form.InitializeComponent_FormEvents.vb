Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Print_Form))
        Me.GroupBox_Printer = New System.Windows.Forms.GroupBox
        Me.NumericUpDown_Numeric = New System.Windows.Forms.NumericUpDown
        Me.Label_Numeric = New System.Windows.Forms.Label
        Me.Label_Printer = New System.Windows.Forms.Label
        Me.ComboBox_Printer = New System.Windows.Forms.ComboBox
        Me.GroupBox_Section = New System.Windows.Forms.GroupBox
        Me.DataGridView_Lista = New System.Windows.Forms.DataGridView
        Me.GroupBox_PrintPage = New System.Windows.Forms.GroupBox
        Me.Label_PrintLanguage = New System.Windows.Forms.Label
        Me.ComboBox_PrintLanguage = New System.Windows.Forms.ComboBox
        Me.Label_PrintTemplate = New System.Windows.Forms.Label
        Me.ComboBox_PrintTemplate = New System.Windows.Forms.ComboBox
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.Button_OK = New System.Windows.Forms.Button
        Me.Button_NO = New System.Windows.Forms.Button
        Me.Button_Preview = New System.Windows.Forms.Button
        Me.GroupBox_Printer.SuspendLayout()
        CType(Me.NumericUpDown_Numeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Section.SuspendLayout()
        CType(Me.DataGridView_Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_PrintPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Printer
        '
        Me.GroupBox_Printer.Controls.Add(Me.NumericUpDown_Numeric)
        Me.GroupBox_Printer.Controls.Add(Me.Label_Numeric)
        Me.GroupBox_Printer.Controls.Add(Me.Label_Printer)
        Me.GroupBox_Printer.Controls.Add(Me.ComboBox_Printer)
        Me.GroupBox_Printer.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Printer.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox_Printer.Name = "GroupBox_Printer"
        Me.GroupBox_Printer.Size = New System.Drawing.Size(484, 90)
        Me.GroupBox_Printer.TabIndex = 1
        Me.GroupBox_Printer.TabStop = False
        Me.GroupBox_Printer.Text = "GroupBox_Printer"
        '
        'NumericUpDown_Numeric
        '
        Me.NumericUpDown_Numeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_Numeric.Location = New System.Drawing.Point(170, 51)
        Me.NumericUpDown_Numeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Numeric.Name = "NumericUpDown_Numeric"
        Me.NumericUpDown_Numeric.Size = New System.Drawing.Size(80, 22)
        Me.NumericUpDown_Numeric.TabIndex = 2
        Me.NumericUpDown_Numeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown_Numeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label_Numeric
        '
        Me.Label_Numeric.AutoSize = True
        Me.Label_Numeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Numeric.Location = New System.Drawing.Point(6, 53)
        Me.Label_Numeric.Name = "Label_Numeric"
        Me.Label_Numeric.Size = New System.Drawing.Size(99, 16)
        Me.Label_Numeric.TabIndex = 2
        Me.Label_Numeric.Text = "Label_Numeric"
        '
        'Label_Printer
        '
        Me.Label_Printer.AutoSize = True
        Me.Label_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Printer.Location = New System.Drawing.Point(6, 24)
        Me.Label_Printer.Name = "Label_Printer"
        Me.Label_Printer.Size = New System.Drawing.Size(87, 16)
        Me.Label_Printer.TabIndex = 1
        Me.Label_Printer.Text = "Label_Printer"
        '
        'ComboBox_Printer
        '
        Me.ComboBox_Printer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_Printer.FormattingEnabled = True
        Me.ComboBox_Printer.Location = New System.Drawing.Point(170, 21)
        Me.ComboBox_Printer.Name = "ComboBox_Printer"
        Me.ComboBox_Printer.Size = New System.Drawing.Size(308, 24)
        Me.ComboBox_Printer.TabIndex = 1
        '
        'GroupBox_Section
        '
        Me.GroupBox_Section.Controls.Add(Me.DataGridView_Lista)
        Me.GroupBox_Section.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Section.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Section.Location = New System.Drawing.Point(5, 95)
        Me.GroupBox_Section.Name = "GroupBox_Section"
        Me.GroupBox_Section.Size = New System.Drawing.Size(484, 320)
        Me.GroupBox_Section.TabIndex = 2
        Me.GroupBox_Section.TabStop = False
        Me.GroupBox_Section.Text = "GroupBox_Section"
        '
        'DataGridView_Lista
        '
        Me.DataGridView_Lista.AllowUserToAddRows = False
        Me.DataGridView_Lista.AllowUserToDeleteRows = False
        Me.DataGridView_Lista.ColumnHeadersHeight = 18
        Me.DataGridView_Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_Lista.ColumnHeadersVisible = False
        Me.DataGridView_Lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_Lista.Location = New System.Drawing.Point(3, 18)
        Me.DataGridView_Lista.MultiSelect = False
        Me.DataGridView_Lista.Name = "DataGridView_Lista"
        Me.DataGridView_Lista.ReadOnly = True
        Me.DataGridView_Lista.RowHeadersVisible = False
        Me.DataGridView_Lista.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView_Lista.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView_Lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Lista.Size = New System.Drawing.Size(478, 299)
        Me.DataGridView_Lista.StandardTab = True
        Me.DataGridView_Lista.TabIndex = 1
        '
        'GroupBox_PrintPage
        '
        Me.GroupBox_PrintPage.Controls.Add(Me.Label_PrintLanguage)
        Me.GroupBox_PrintPage.Controls.Add(Me.ComboBox_PrintLanguage)
        Me.GroupBox_PrintPage.Controls.Add(Me.Label_PrintTemplate)
        Me.GroupBox_PrintPage.Controls.Add(Me.ComboBox_PrintTemplate)
        Me.GroupBox_PrintPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_PrintPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_PrintPage.Location = New System.Drawing.Point(5, 415)
        Me.GroupBox_PrintPage.Name = "GroupBox_PrintPage"
        Me.GroupBox_PrintPage.Size = New System.Drawing.Size(484, 90)
        Me.GroupBox_PrintPage.TabIndex = 3
        Me.GroupBox_PrintPage.TabStop = False
        Me.GroupBox_PrintPage.Text = "GroupBox_PrintPage"
        '
        'Label_PrintLanguage
        '
        Me.Label_PrintLanguage.AutoSize = True
        Me.Label_PrintLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_PrintLanguage.Location = New System.Drawing.Point(6, 54)
        Me.Label_PrintLanguage.Name = "Label_PrintLanguage"
        Me.Label_PrintLanguage.Size = New System.Drawing.Size(136, 16)
        Me.Label_PrintLanguage.TabIndex = 5
        Me.Label_PrintLanguage.Text = "Label_PrintLanguage"
        '
        'ComboBox_PrintLanguage
        '
        Me.ComboBox_PrintLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_PrintLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_PrintLanguage.FormattingEnabled = True
        Me.ComboBox_PrintLanguage.Location = New System.Drawing.Point(172, 51)
        Me.ComboBox_PrintLanguage.Name = "ComboBox_PrintLanguage"
        Me.ComboBox_PrintLanguage.Size = New System.Drawing.Size(78, 24)
        Me.ComboBox_PrintLanguage.TabIndex = 2
        '
        'Label_PrintTemplate
        '
        Me.Label_PrintTemplate.AutoSize = True
        Me.Label_PrintTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_PrintTemplate.Location = New System.Drawing.Point(6, 24)
        Me.Label_PrintTemplate.Name = "Label_PrintTemplate"
        Me.Label_PrintTemplate.Size = New System.Drawing.Size(133, 16)
        Me.Label_PrintTemplate.TabIndex = 3
        Me.Label_PrintTemplate.Text = "Label_PrintTemplate"
        '
        'ComboBox_PrintTemplate
        '
        Me.ComboBox_PrintTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_PrintTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_PrintTemplate.FormattingEnabled = True
        Me.ComboBox_PrintTemplate.Location = New System.Drawing.Point(172, 21)
        Me.ComboBox_PrintTemplate.Name = "ComboBox_PrintTemplate"
        Me.ComboBox_PrintTemplate.Size = New System.Drawing.Size(306, 24)
        Me.ComboBox_PrintTemplate.TabIndex = 1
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
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(320, 529)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(406, 529)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_Preview
        '
        Me.Button_Preview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Preview.Location = New System.Drawing.Point(8, 529)
        Me.Button_Preview.Name = "Button_Preview"
        Me.Button_Preview.Size = New System.Drawing.Size(80, 74)
        Me.Button_Preview.TabIndex = 300
        Me.Button_Preview.Text = "Button_Preview"
        '
        'Print_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(494, 611)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.Button_Preview)
        Me.Controls.Add(Me.GroupBox_PrintPage)
        Me.Controls.Add(Me.GroupBox_Section)
        Me.Controls.Add(Me.GroupBox_Printer)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Print_Form"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print_Form"
        Me.GroupBox_Printer.ResumeLayout(False)
        Me.GroupBox_Printer.PerformLayout()
        CType(Me.NumericUpDown_Numeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Section.ResumeLayout(False)
        CType(Me.DataGridView_Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_PrintPage.ResumeLayout(False)
        Me.GroupBox_PrintPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#Region "Form Load"

    ''' <summary>
    ''' Load runs before the form is first displayed, so the fonts and keys set here are in place on
    ''' first paint.
    ''' </summary>
    Private Sub Print_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without KeyPreview the form's KeyDown would not see Enter or Escape while a child
        ' control has focus.
        Me.KeyPreview = True
        ' Form_Font_Set replaces the fonts fixed in InitializeComponent with the shared normal and
        ' bold fonts.
        Form_Font_Set()
        Klawisze()
    End Sub
#End Region

#Region "Form Close"
    Private Sub Print_Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form disposes itself on close, so any selection must be read before it closes.
        Me.Dispose()
    End Sub
#End Region

#Region "Form Show"
    Private Sub Print_Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim MyString As String = ""
        ' Focus starts on the printer list once the form is first displayed.
        ComboBox_Printer.Select()

    End Sub
#End Region

#Region "Key Down - Uruchamiane zawsze przy kliknięciu guzika na klawiaturze"
    ''' <summary>
    ''' This handler receives keys from child controls only because Load turns on KeyPreview.
    ''' </summary>
    Private Sub Print_Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter becomes Tab, so focus follows TabIndex order; Escape runs the same Click handler
        ' as the cancel button.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub
#End Region

#Region "Ustawianie początkowe Fontow - Standard"
    ''' <summary>
    ''' Label_Numeric and NumericUpDown_Numeric keep the fonts assigned in InitializeComponent.
    ''' </summary>
    Sub Form_Font_Set()
        With Me
            ' Button_OK, Button_NO and Button_Preview get no font in InitializeComponent, so they
            ' inherit this form font.
            .Font = Form_STD_NormalFont
            .GroupBox_Printer.Font = Form_STD_BoldFont
            .Label_Printer.Font = Form_STD_NormalFont
            .ComboBox_Printer.Font = Form_STD_BoldFont

            ' DataGridView_Lista gets no font of its own in InitializeComponent, so it inherits
            ' this bold group box font.
            .GroupBox_Section.Font = Form_STD_BoldFont

            .GroupBox_PrintPage.Font = Form_STD_BoldFont
            ' Labels get the normal font and combo boxes the bold one, so captions stand apart
            ' from the chosen values.
            .Label_PrintTemplate.Font = Form_STD_NormalFont
            .ComboBox_PrintTemplate.Font = Form_STD_BoldFont
            .Label_PrintLanguage.Font = Form_STD_NormalFont
            .ComboBox_PrintLanguage.Font = Form_STD_BoldFont
        End With
    End Sub
#End Region

End Class
