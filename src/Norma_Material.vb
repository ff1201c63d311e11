<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons and concatenations on it work
    ''' before any caller assigns it.
    ''' </summary>
    Public Form_Sender As String = ""
    ''' <summary>
    ''' Holds the same text as the form's Name set in InitializeComponent; editing only one makes
    ''' them differ.
    ''' </summary>
    Public MeToForm_Sender As String = "Norma_Material"
    Public Item_Type As String = "Material"
    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until assigned or ReDim'd, and
    ''' reading Length or an element before that throws a NullReferenceException.
    ''' </summary>
    Private MaterialSTD() As Material
    Private MaterialTable() As Material
    Private PlikLista() As String
    ''' <summary>
    ''' False until set, so code reading it before any selection treats the form as having no
    ''' result.
    ''' </summary>
    Public Set_Status As Boolean = False
    Public Standard_Set As String = ""
    Public Name_Set As String = ""
    Public ShowEvent As Boolean = False
#Region "MaterialForm Variables"
    ''' <summary>
    ''' Explicit 0.0 gives the same value these fields would get without an initializer.
    ''' </summary>
    Public en As Double = 0.0
    Public TS As Double = 0.0
    ''' <summary>
    ''' Fields without an initializer start at zero.
    ''' </summary>
    Public RPPokojowa As Double
    Public AElongation As Double
    Public MaterialType As Integer
    ''' <summary>
    ''' Apart from the 0.0 initializers above, these are the only doubles with set defaults, so
    ''' until overwritten the range runs from 20 to 1000.
    ''' </summary>
    Public T_Min As Double = 20
    Public T_Max As Double = 1000
    ''' <summary>
    ''' Both limits start at zero, so Rp_Min equals Rp_Max until they are assigned.
    ''' </summary>
    Public Rp_Min As Double
    Public Rp_Max As Double
    Public RPObliczeniowa As Double
    Public Rm_Min As Double
    Public Rm_Max As Double
    Public RmObliczeniowa As Double

#End Region
#End Region

    ''' <summary>
    ''' Controls are Nothing until InitializeComponent runs, so any setup added here belongs after
    ''' the call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' The components field stays Nothing when the designer adds no components, so it is
            ' checked first; when disposing is False, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form Dispose also disposes the controls in its Controls collection, so the
            ' group boxes and buttons added in InitializeComponent are released here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox_Standard = New System.Windows.Forms.GroupBox()
        Me.TextBox_Standard = New System.Windows.Forms.TextBox()
        Me.ComboBox_Standard = New System.Windows.Forms.ComboBox()
        Me.Label_Standard = New System.Windows.Forms.Label()
        Me.GroupBox_Material = New System.Windows.Forms.GroupBox()
        Me.RadioButton_ByNumber = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ByName = New System.Windows.Forms.RadioButton()
        Me.TextBox_TempMax = New System.Windows.Forms.TextBox()
        Me.Label_TempMax = New System.Windows.Forms.Label()
        Me.TextBox_TempMin = New System.Windows.Forms.TextBox()
        Me.Label_TempMin = New System.Windows.Forms.Label()
        Me.TextBox_RmMax = New System.Windows.Forms.TextBox()
        Me.Label_RmMax = New System.Windows.Forms.Label()
        Me.TextBox_RmMin = New System.Windows.Forms.TextBox()
        Me.Label_RmMin = New System.Windows.Forms.Label()
        Me.TextBox_Name_02 = New System.Windows.Forms.TextBox()
        Me.Label_Name_02 = New System.Windows.Forms.Label()
        Me.ComboBox_Name_01 = New System.Windows.Forms.ComboBox()
        Me.Label_Name_01 = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_NO = New System.Windows.Forms.Button()
        Me.Button_InTo = New System.Windows.Forms.Button()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.GroupBox_Standard.SuspendLayout()
        Me.GroupBox_Material.SuspendLayout()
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
        'GroupBox_Material
        '
        Me.GroupBox_Material.Controls.Add(Me.RadioButton_ByNumber)
        Me.GroupBox_Material.Controls.Add(Me.RadioButton_ByName)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_TempMax)
        Me.GroupBox_Material.Controls.Add(Me.Label_TempMax)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_TempMin)
        Me.GroupBox_Material.Controls.Add(Me.Label_TempMin)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RmMax)
        Me.GroupBox_Material.Controls.Add(Me.Label_RmMax)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_RmMin)
        Me.GroupBox_Material.Controls.Add(Me.Label_RmMin)
        Me.GroupBox_Material.Controls.Add(Me.TextBox_Name_02)
        Me.GroupBox_Material.Controls.Add(Me.Label_Name_02)
        Me.GroupBox_Material.Controls.Add(Me.ComboBox_Name_01)
        Me.GroupBox_Material.Controls.Add(Me.Label_Name_01)
        Me.GroupBox_Material.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Material.Location = New System.Drawing.Point(5, 155)
        Me.GroupBox_Material.Name = "GroupBox_Material"
        Me.GroupBox_Material.Size = New System.Drawing.Size(424, 230)
        Me.GroupBox_Material.TabIndex = 2
        Me.GroupBox_Material.TabStop = False
        Me.GroupBox_Material.Text = "GroupBox_Material"
        '
        'RadioButton_ByNumber
        '
        Me.RadioButton_ByNumber.AutoSize = True
        Me.RadioButton_ByNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_ByNumber.Location = New System.Drawing.Point(9, 21)
        Me.RadioButton_ByNumber.Name = "RadioButton_ByNumber"
        Me.RadioButton_ByNumber.Size = New System.Drawing.Size(171, 20)
        Me.RadioButton_ByNumber.TabIndex = 1
        Me.RadioButton_ByNumber.Text = "RadioButton_ByNumber"
        Me.RadioButton_ByNumber.UseVisualStyleBackColor = True
        '
        'RadioButton_ByName
        '
        Me.RadioButton_ByName.AutoSize = True
        Me.RadioButton_ByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_ByName.Location = New System.Drawing.Point(241, 21)
        Me.RadioButton_ByName.Name = "RadioButton_ByName"
        Me.RadioButton_ByName.Size = New System.Drawing.Size(160, 20)
        Me.RadioButton_ByName.TabIndex = 2
        Me.RadioButton_ByName.Text = "RadioButton_ByName"
        Me.RadioButton_ByName.UseVisualStyleBackColor = True
        '
        'TextBox_TempMax
        '
        Me.TextBox_TempMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_TempMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TempMax.Location = New System.Drawing.Point(241, 189)
        Me.TextBox_TempMax.Name = "TextBox_TempMax"
        Me.TextBox_TempMax.ReadOnly = True
        Me.TextBox_TempMax.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_TempMax.TabIndex = 11
        Me.TextBox_TempMax.TabStop = False
        '
        'Label_TempMax
        '
        Me.Label_TempMax.AutoSize = True
        Me.Label_TempMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TempMax.Location = New System.Drawing.Point(6, 192)
        Me.Label_TempMax.Name = "Label_TempMax"
        Me.Label_TempMax.Size = New System.Drawing.Size(110, 16)
        Me.Label_TempMax.TabIndex = 10
        Me.Label_TempMax.Text = "Label_TempMax"
        '
        'TextBox_TempMin
        '
        Me.TextBox_TempMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_TempMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_TempMin.Location = New System.Drawing.Point(241, 161)
        Me.TextBox_TempMin.Name = "TextBox_TempMin"
        Me.TextBox_TempMin.ReadOnly = True
        Me.TextBox_TempMin.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_TempMin.TabIndex = 9
        Me.TextBox_TempMin.TabStop = False
        '
        'Label_TempMin
        '
        Me.Label_TempMin.AutoSize = True
        Me.Label_TempMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_TempMin.Location = New System.Drawing.Point(6, 164)
        Me.Label_TempMin.Name = "Label_TempMin"
        Me.Label_TempMin.Size = New System.Drawing.Size(106, 16)
        Me.Label_TempMin.TabIndex = 8
        Me.Label_TempMin.Text = "Label_TempMin"
        '
        'TextBox_RmMax
        '
        Me.TextBox_RmMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_RmMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_RmMax.Location = New System.Drawing.Point(241, 133)
        Me.TextBox_RmMax.Name = "TextBox_RmMax"
        Me.TextBox_RmMax.ReadOnly = True
        Me.TextBox_RmMax.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_RmMax.TabIndex = 7
        Me.TextBox_RmMax.TabStop = False
        '
        'Label_RmMax
        '
        Me.Label_RmMax.AutoSize = True
        Me.Label_RmMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RmMax.Location = New System.Drawing.Point(6, 136)
        Me.Label_RmMax.Name = "Label_RmMax"
        Me.Label_RmMax.Size = New System.Drawing.Size(95, 16)
        Me.Label_RmMax.TabIndex = 6
        Me.Label_RmMax.Text = "Label_RmMax"
        '
        'TextBox_RmMin
        '
        Me.TextBox_RmMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_RmMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_RmMin.Location = New System.Drawing.Point(241, 105)
        Me.TextBox_RmMin.Name = "TextBox_RmMin"
        Me.TextBox_RmMin.ReadOnly = True
        Me.TextBox_RmMin.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_RmMin.TabIndex = 5
        Me.TextBox_RmMin.TabStop = False
        '
        'Label_RmMin
        '
        Me.Label_RmMin.AutoSize = True
        Me.Label_RmMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_RmMin.Location = New System.Drawing.Point(6, 108)
        Me.Label_RmMin.Name = "Label_RmMin"
        Me.Label_RmMin.Size = New System.Drawing.Size(91, 16)
        Me.Label_RmMin.TabIndex = 4
        Me.Label_RmMin.Text = "Label_RmMin"
        '
        'TextBox_Name_02
        '
        Me.TextBox_Name_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Name_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Name_02.Location = New System.Drawing.Point(241, 77)
        Me.TextBox_Name_02.Name = "TextBox_Name_02"
        Me.TextBox_Name_02.ReadOnly = True
        Me.TextBox_Name_02.Size = New System.Drawing.Size(177, 22)
        Me.TextBox_Name_02.TabIndex = 3
        Me.TextBox_Name_02.TabStop = False
        '
        'Label_Name_02
        '
        Me.Label_Name_02.AutoSize = True
        Me.Label_Name_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Name_02.Location = New System.Drawing.Point(6, 80)
        Me.Label_Name_02.Name = "Label_Name_02"
        Me.Label_Name_02.Size = New System.Drawing.Size(107, 16)
        Me.Label_Name_02.TabIndex = 2
        Me.Label_Name_02.Text = "Label_Name_02"
        '
        'ComboBox_Name_01
        '
        Me.ComboBox_Name_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Name_01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Name_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_Name_01.FormattingEnabled = True
        Me.ComboBox_Name_01.Location = New System.Drawing.Point(241, 47)
        Me.ComboBox_Name_01.Name = "ComboBox_Name_01"
        Me.ComboBox_Name_01.Size = New System.Drawing.Size(177, 24)
        Me.ComboBox_Name_01.TabIndex = 3
        '
        'Label_Name_01
        '
        Me.Label_Name_01.AutoSize = True
        Me.Label_Name_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Name_01.Location = New System.Drawing.Point(6, 50)
        Me.Label_Name_01.Name = "Label_Name_01"
        Me.Label_Name_01.Size = New System.Drawing.Size(107, 16)
        Me.Label_Name_01.TabIndex = 0
        Me.Label_Name_01.Text = "Label_Name_01"
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(260, 409)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(80, 74)
        Me.Button_OK.TabIndex = 100
        Me.Button_OK.Text = "Button_OK"
        '
        'Button_NO
        '
        Me.Button_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_NO.Location = New System.Drawing.Point(346, 409)
        Me.Button_NO.Name = "Button_NO"
        Me.Button_NO.Size = New System.Drawing.Size(80, 74)
        Me.Button_NO.TabIndex = 200
        Me.Button_NO.Text = "Button_NO"
        '
        'Button_InTo
        '
        Me.Button_InTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_InTo.Location = New System.Drawing.Point(8, 409)
        Me.Button_InTo.Name = "Button_InTo"
        Me.Button_InTo.Size = New System.Drawing.Size(80, 74)
        Me.Button_InTo.TabIndex = 300
        Me.Button_InTo.Text = "Button_InTo"
        '
        'Button_PDF
        '
        Me.Button_PDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_PDF.Location = New System.Drawing.Point(95, 408)
        Me.Button_PDF.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(80, 74)
        Me.Button_PDF.TabIndex = 400
        Me.Button_PDF.Text = "Button_PDF"
        '
        'Norma_Material
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(434, 491)
        Me.Controls.Add(Me.Button_PDF)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_NO)
        Me.Controls.Add(Me.Button_InTo)
        Me.Controls.Add(Me.GroupBox_Material)
        Me.Controls.Add(Me.GroupBox_Standard)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Norma_Material"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Norma_Material"
        Me.GroupBox_Standard.ResumeLayout(False)
        Me.GroupBox_Standard.PerformLayout()
        Me.GroupBox_Material.ResumeLayout(False)
        Me.GroupBox_Material.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new control to a field
    ''' moves its handlers to it.
    ''' </summary>
    Friend WithEvents GroupBox_Standard As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Multiline, read-only and docked to the bottom of its group box, with TabStop off so Tab
    ''' never lands on it.
    ''' </summary>
    Friend WithEvents TextBox_Standard As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Standard As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Standard As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Material As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Name_01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Name_01 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Name_02 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Name_02 As System.Windows.Forms.Label
    ''' <summary>
    ''' These value boxes are all ReadOnly with TabStop off, so they only display values and Tab
    ''' passes over them.
    ''' </summary>
    Friend WithEvents TextBox_RmMin As System.Windows.Forms.TextBox
    Friend WithEvents Label_RmMin As System.Windows.Forms.Label
    Friend WithEvents TextBox_RmMax As System.Windows.Forms.TextBox
    Friend WithEvents Label_RmMax As System.Windows.Forms.Label
    Friend WithEvents TextBox_TempMax As System.Windows.Forms.TextBox
    Friend WithEvents Label_TempMax As System.Windows.Forms.Label
    Friend WithEvents TextBox_TempMin As System.Windows.Forms.TextBox
    Friend WithEvents Label_TempMin As System.Windows.Forms.Label
    ''' <summary>
    ''' Both radio buttons sit in GroupBox_Material, so checking one clears the other, and neither
    ''' starts checked.
    ''' </summary>
    Friend WithEvents RadioButton_ByNumber As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_ByName As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The four buttons use TabIndex 100, 200, 300 and 400, so Tab reaches them after both group
    ''' boxes, in the order OK, NO, InTo, PDF.
    ''' </summary>
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
    Friend WithEvents Button_InTo As System.Windows.Forms.Button
    Friend WithEvents Button_PDF As System.Windows.Forms.Button
End Class
