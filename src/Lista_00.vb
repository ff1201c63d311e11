' Declares a designer-built Windows Forms window that gathers project, investor, test-pressure and
' module data and lists pipe items in a grid, with buttons to add, edit, delete and move back or
' next. Other code reads and writes its public fields as shared state: the file name, version,
' spreadsheet path and event text come in from outside, while the status flags, weld inspection
' percentages and selected indices record what the user chose. Lookup tables pair display text
' with an integer index so that a selection can be stored as a number and turned back into text.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because the WithEvents control fields below stay
    ''' Nothing until it creates and places them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, and components can be Nothing when
        ' no designer component needed a container, so both checks are needed before releasing it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when components is Nothing, so the window handle and
        ' child controls are released in every case.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any Handles clauses stay attached to whichever control the field holds, so
    ''' putting a new control in one of these fields moves its handlers with it.
    ''' </summary>
    Friend WithEvents TextBox_Checked As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Create As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DocumentNo As System.Windows.Forms.TextBox
    Friend WithEvents Label_DocumentNo As System.Windows.Forms.Label
    Friend WithEvents Label_Checked As System.Windows.Forms.Label
    Friend WithEvents Label_Create As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Project As System.Windows.Forms.GroupBox
    Friend WithEvents Label_ProjectAdress As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Project As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_ProjectNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ProjectName As System.Windows.Forms.TextBox
    Friend WithEvents Label_ProjectNo As System.Windows.Forms.Label
    Friend WithEvents Label_ProjectName As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Investor As System.Windows.Forms.GroupBox
    Friend WithEvents Button_LogoDelete As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label_InvestorAdress As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Investor As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_InvestorName As System.Windows.Forms.TextBox
    Friend WithEvents Label_InvestorName As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestPressure As System.Windows.Forms.Label
    Friend WithEvents Label_TestPressureType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_TestPressureType As System.Windows.Forms.ComboBox
    Friend WithEvents Label_ModuleType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ModuleType As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_PneumaticType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_Buttons As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Button_Add As System.Windows.Forms.Button
    Friend WithEvents Button_Edit As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents RichTextBox_InvestorAdress As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox_ProjectAdress As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' This grid holds the pipe item rows that the Add, Edit and Delete buttons act on.
    ''' </summary>
    Friend WithEvents DataGridView_PipeItems As System.Windows.Forms.DataGridView
    Friend WithEvents Button_TSHelp As System.Windows.Forms.Button

    'EXTERNE:

    'PIPE ITEM DEFINITON PUBLIC VARIABLE:
    Public FileName  As String = ""
    ''' <summary>
    ''' FileVer starts at 0 and FileName starts empty until the calling code sets them.
    ''' </summary>
    Public FileVer   As Double = 0
    Public XLSFile   As String = ""
    ''' <summary>
    ''' Form_Event stays empty unless the caller sets it before the form opens.
    ''' </summary>
    Public Form_Event      As String = ""
    '>>>>>>>>>>>

    'INTERNE:
    Public MeToForm_Sender      As String = "Lista_00"
    ''' <summary>
    ''' Change_Status starts False, as do the radio button and list update flags below it.
    ''' </summary>
    Public Change_Status        As Boolean = False
    Public GasRB_Status         As Boolean = False
    Public LiquidRB_Status      As Boolean = False
    Public Group1RB_Status      As Boolean = False
    Public Group2RB_Status      As Boolean = False
    Public PressureListUpdate_Status    As Boolean = False
    Public TestPressureListUpdate_Status    As Boolean = False
    Public TemperatureListUpdate_Status    As Boolean = False
    Public C0ListUpdate_Status    As Boolean = False
    Public C2ListUpdate_Status    As Boolean = False
    ''' <summary>
    ''' The default of 0 equals the index column of the first row in TestPressureType ("Hydraulic"),
    ''' and the same holds for the other selection indices.
    ''' </summary>
    Public TestPressureTypeCB_Status    As Integer = 0
    Public PneumaticTypeCB_Status    As Integer = 0
    Public ModuleTypeCB_Status    As Integer = 0

    'Process INDEX DEFINITON PUBLIC VARIABLE:
    Public CircumferentialWelds_VT        As Integer = 100
    Public CircumferentialWelds_MT        As Integer = 0
    Public CircumferentialWelds_RT        As Integer = 0
    Public BranchWelds_VT           As Integer = 100
    Public BranchWelds_MT           As Integer = 0
    Public BranchWelds_RT           As Integer = 0
    Public SocketWelds_VT           As Integer = 100
    Public SocketWelds_MT           As Integer = 0
    Public SealWelds_VT           As Integer = 100
    Public SealWelds_MT           As Integer = 0
    Public LongitudalWelds_VT        As Integer = 100
    Public LongitudalWelds_MT        As Integer = 0
    Public LongitudalWelds_RT        As Integer = 0

    'Moduls func:
    'Type of Pressure....................... ....................
    Public TestPressureType        =   {   {"Hydraulic",0},
                                                {"Pneumatic",1}}
    ''' <summary>
    ''' A field without an As clause is typed Object. It holds a two-dimensional array of text and
    ''' index pairs, so (1,0) gives "Reduced" and (1,1) gives 1.
    ''' </summary>
    Public PneumaticPressureType   =   {   {"Standard",0},
                                                {"Reduced",1}}

    'Category and Modules for PED............ ....................
    Public PED_Category   =    {
                                {"-",           0},
                                {"I",           1},
                                {"II",          2},
                                {"III",         3},
                                {"IV",          4}
                                }
    Public PED_Category_I_Modules     =    {
                                            {"A",                               0}
                                             }
    ''' <summary>
    ''' Module indices start again at 0 in each category table. Index 2 means "E1" in category II
    ''' but "B (production type) + E" in category III, so a stored module index only has meaning
    ''' together with its category.
    ''' </summary>
    Public PED_Category_II_Modules    =    {
                                            {"A2",                              0},
                                            {"D1",                              1},
                                            {"E1",                              2}
                                             }
    Public PED_Category_III_Modules   =    {
                                            {"B (design type) + D",             0},
                                            {"B (design type) + F",             1},
                                            {"B (production type) + E",         2},
                                            {"B (production type) + C2",        3},
                                            {"H",                               4}
                                             }
    ''' <summary>
    ''' Category IV has four rows, indices 0 to 3, one fewer than category III.
    ''' </summary>
    Public PED_Category_IV_Modules    =    {
                                            {"B (production type) + D",         0},
                                            {"B (production type) + F",         1},
                                            {"G",                               2},
                                            {"H1",                              3}
                                             }

End Class
