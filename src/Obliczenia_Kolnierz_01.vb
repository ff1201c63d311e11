Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

    'public structure parameters
#Region "Public parameters"

    '===================================================================
    '===================================================================
    '===================================================================
    'module parameters
    Public Form_Event As String                     'indicates if module is invoked in 'update' or 'new'
    ''' <summary>
    ''' This is fixed text, not taken from the class name, so renaming the form leaves the value
    ''' unchanged. It and the two strings below have to be kept in step with MainApp_Form by hand.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_Kolnierz_01"           'send message with current user control form name, used in MainApp_Form
    Public Item_Type As String = "FLANGE_CONNECTION_TYPE01_11"            'used in MainApp_Form
    Public Item_Calculation_Std As String = "EN 13480-3"                  'used in MainApp_Form

    'module parameters
    '===================================================================
    '===================================================================
    '===================================================================

    '===================================================================
    '===================================================================
    '===================================================================
    'device parameters

    'structure parameters is readed from flange standard file connection
    Private RowSelect As Integer = 0

    '*************************************************************************************
    '*************************************************************************************
    'Obliczenia_Kolnierz_01 module parameters
    'parameters values

    Public BScrewMi As Object = New Object(,) {{"Steel/Steel", 0}}
    ''' <summary>
    ''' Each row pairs a text with a numeric code, with a nonpermanent joint giving 0 and a
    ''' permanent joint giving 1. The field is declared As Object, so reading a cell needs late
    ''' binding or a cast to Object(,), and the code column holds boxed Integer values, not Double.
    ''' </summary>
    Public BScrewV As Object = New Object(,) {{"Nonpermanent joint", 0}, {"Permanent joint", 1}}

    ''' <summary>
    ''' All these values start at 0, which means not yet set rather than a usable value. Dividing a
    ''' Double by zero gives Infinity or NaN instead of throwing, so a result worked out before
    ''' these are filled will not fail loudly.
    ''' </summary>
    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0

    '*************************************************************************************
    'flange module parameters
    'parameters values

    'piping component standard check
    'this parameters determine that stored values come from flange standard file
    Public Flange_01_Status As Boolean = False
    ''' <summary>
    ''' Both flags start False and are the only sign here that the flange fields below came from the
    ''' standard file rather than still holding their zero and empty starting values.
    ''' </summary>
    Public Flange_11_Status As Boolean = False

    'flange standard connection file parameters
    Public Flange_Standard As String = ""
    Public Flange_Description As String = ""
    Public Flange_PN As Double = 0
    Public Flange_DN As Double = 0
    Public Flange_D As Double = 0
    Public Flange_K As Double = 0
    Public Flange_L As Double = 0
    Public Flange_Bn As Double = 0
    ''' <summary>
    ''' This is kept as text, unlike the numeric dimensions around it. Bolt_Bs is text as well, so
    ''' matching the two is a string comparison.
    ''' </summary>
    Public Flange_Bs As String = ""
    Public Flange_A As Double = 0
    Public Flange_B1 As Double = 0
    Public Flange_C1 As Double = 0
    Public Flange_C2 As Double = 0
    Public Flange_H2 As Double = 0
    Public Flange_H3 As Double = 0
    Public Flange_N1 As Double = 0
    Public Flange_s As Double = 0
    Public Flange_Face_Type As Integer = 0
    Public Flange_f1 As Double = 0
    Public Flange_d1 As Double = 0
    Public Flange_DeltaB As Double = 0
    Public Flange_Aw As Double = 0
    Public Flange_g1 As Double = 0
    Public Flange_h As Double = 0
    Public Flange_Z As String = ""
    Public Flange_Material_Standard As String = ""
    Public Flange_Material_Name As String = ""
    ''' <summary>
    ''' Strengths stay 0 until a material is loaded, so any quotient with one of them as divisor
    ''' turns into Infinity or NaN in the same way as F_20 and the other starting values.
    ''' </summary>
    Public Flange_Rp20 As Double = 0
    Public Flange_RpTS As Double = 0
    Public Flange_Rm As Double = 0
    Public Flange_Material_Type As Integer = 0
    Public Flange_AElongation As Double = 0

    'pipe connection file parameters
    Public Pipe_Status As Boolean = False
    ''' <summary>
    ''' Pipe_Status above does for the pipe what the flange flags do for the flange, and the gasket
    ''' and bolt groups carry their own flags, so each component can be checked on its own for
    ''' having been loaded.
    ''' </summary>
    Public Pipe_Description As String = ""
    Public Pipe_Standard As String = ""
    Public Pipe_Do As Double = 0
    Public Pipe_en As Double = 0

    'gasket connection file parameters
    Public Gasket_Status As Boolean = False
    Public Gasket_Standard As String = ""
    Public Gasket_Description As String = ""
    Public Gasket_Type As String = ""
    Public Gasket_Uz As Double = 0
    Public Gasket_Uw As Double = 0
    Public Gasket_gu As Double = 0
    Public Gasket_Material_Standard As String = ""
    Public Gasket_Material_Name As String = ""
    Public Gasket_m As Double = 0
    Public Gasket_y As Double = 0

    'bolt connection file parameters
    Public Bolt_Status As Boolean = False
    Public Bolt_Standard As String = ""
    Public Bolt_Description As String = ""
    Public Bolt_Bs As String = ""
    Public Bolt_db As Double = 0
    Public Bolt_As As Double = 0
    Public Bolt_Pt As Double = 0
    Public Bolt_db2 As Double = 0
    Public Bolt_dn As Double = 0
    Public Bolt_Material_Standard As String = ""
    Public Bolt_Material_Name As String = ""
    Public Bolt_Rp20 As Double = 0
    Public Bolt_RpTS As Double = 0
    Public Bolt_Rm As Double = 0
    Public Bolt_fb20 As Double = 0
    Public Bolt_fbTS As Double = 0

    'screws module load file parameters
    Public ScrewMi As Double = 0
    Public ScrewV As Double = 0
    Public ScrewFB0nom As Double = 0                 '(4.3.2.1.1) Bolt pretension bolts equipped with tools allowing measurement of the bolt tensioning force
    Public ScrewSigmaM As Double = 0                 '(4.3.2.1.1) Bolt pretension bolts tightened with wrench, nominal stress
    Public ScrewMtnom As Double = 0                  '(4.3.2.1.1) Bolt pretension bolts tightened with wrench, nominal torque
    'at ts from screws 0.3*Re

    '*************************************************************************************
    'constant
    Const v As Double = 0.3                  'ad6 table3 Poson's ratio forflange materials: steel - 0,3; st. stainless -0,3; alu. bronze- 0,33; cast iron - 0,33

    'drawing: FlaDr01_11_002-04
    'drawing: FlaDr01_11_012-03
    'drawing: FlaDr01_11_022-01
    'dimensions: EN 1092-1, Flat face flanges, types 01 and 11
    'bo - Flange Washer
    'ww - Taper
    'b  - Seat width
    'G - Reaction diameter according [mm]
    'WA - According to EN 13445-3:2009, 16.6 [N]
    'MA - According to EN 13445-3:2009, 16.7 [Nmm]
    'ABMin - Required cross-section of bolts 16.2
    'ProcentAb - 100% bolts section
    '(hD,hG,hT)
    'fi - Flange effect angle
    'lambda - Stiffness factor
    'SigmaH - longitudinal stress in the hub
    'SigmaR - stress in the radial direction
    'SigmaTeta - tangential stress
    'K - FA29 Flange factors acc. 7.6.5.3 table 55
    'C1 - dimension [mm] acc. drawing
    'C2..C33 - parameters from DzK.xls
    'C10 - di coeffiecent
    '------------------------------------------------------------------
    'properties
    Public bo, ww, b, G, WA, MA, ABMin, ProcentAb, _
    hD, hG, hT, W, MBoltA, CF, K, _
    BetaT, BetaU, BetaY, MFlangeA, BetaF, BetaV, _
    Fi, Lambda, SigmaH, SigmaR, SigmaTeta, kk _
    As Double
    'dimensions
    Public A, lo, C, _
    C1, C2, C3, C4, C5, C6, C7, C8, C9, C10, _
    C11, C12, C13, C14, C15, C16, C17, C18, C19, C20, _
    C21, C22, C23, C24, C25, C26, C27, C28, C29, C30, _
    C31, C32, C33, C34, C35, C36, C37 _
    As Double
    'major diameters
    Public E1, E2, E3, E4, E5, E6 As Double

    '----------------------------------------------------------
    'Design state calculations results
    '----------------------------------------------------------
    'properties
    Public H_TS, HG_TS, HD_TS, HT_TS, WOP_TS, _
    ABMin_TS, MOP_TS, MFlange_TS As Double

    'stresses
    Public SigmaH_TS, SigmaR_TS, SigmaTeta_TS As Double

    '----------------------------------------------------------
    'Pressure test calculations results
    '----------------------------------------------------------
    'properties 
    Public H_Test, HG_Test, HD_Test, HT_Test, WOP_Test, _
    ABMin_Test, MOP_Test, MFlange_Test As Double

    'stresses
    Public SigmaH_Test, SigmaR_Test, SigmaTeta_Test As Double

    'public structure parameters
#End Region

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents control below is Nothing
    ''' until it has, so any setup that reads a control belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even when components.Dispose throws, so the form's own
        ' handle and controls are still released.
        Try
            ' components stays Nothing when the designer created no component that needs it, hence
            ' the check before disposing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so that handlers with a Handles clause attach
    ''' automatically and follow the field if the control is replaced.
    ''' </summary>
    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_ItemList As System.Windows.Forms.GroupBox
    Friend WithEvents Button_AddItem As System.Windows.Forms.Button
    Friend WithEvents Button_DelItem As System.Windows.Forms.Button
    Friend WithEvents DataGridView_ItemList As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_BoltMoment As System.Windows.Forms.GroupBox
    Friend WithEvents Label_BoltScrewMi As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltMoment As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltMoment As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltForce As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltForce As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Bolt As System.Windows.Forms.GroupBox
    Friend WithEvents Label_BoltAs As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltAs As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BoltCondition As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltNumber As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltAbMin As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltAbMin As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_TestCondition As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_TestPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestPressure As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestCondition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_TestW2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestW2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestW1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestW1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_DesignCondition As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DesignPressure As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignPressure As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DesignCondition As System.Windows.Forms.TextBox
    Friend WithEvents Label_DesignW1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignW1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_DesignW2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignW2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_DesignW3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignW3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_DesignW5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignW5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_DesignW4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DesignW4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_TestW4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestW4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestW3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestW3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TestW5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_TestW5 As System.Windows.Forms.Label
    Friend WithEvents Label_ProcBolt As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BoltScrewMi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_BoltScrewV As System.Windows.Forms.ComboBox
    Friend WithEvents Label_BoltScrewV As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button

End Class
