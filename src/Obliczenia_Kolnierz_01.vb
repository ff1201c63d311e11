' Holds the inputs, intermediate coefficients and results of a bolted flange joint check on a
' Windows form, and runs that check as a chain of public subs that share these fields instead of
' passing arguments. Shape and stress coefficients come first, then the gasket width b, reaction
' diameter G and seating load WA, then the pressure forces, the required bolt area ABMin with its
' verdict written to the form, and finally the flange moments. Each later step reads fields an
' earlier one set, so calling them out of order uses zeros or stale values. A separate sub derives
' the bolt tightening force and torque. Every sub traps runtime errors and hands over to
' Zeruj_Zmienne.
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
    ''' Two-row table of display text and value, held as an Object so it can carry the
    ''' two-dimensional Object array; BScrewMi above has the same layout with one row.
    ''' </summary>
    Public BScrewV As Object = New Object(,) {{"Nonpermanent joint", 0}, {"Permanent joint", 1}}

    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    ''' <summary>
    ''' Every test-state force (H_Test, HG_Test, HD_Test) scales linearly with P_Test_Hydro, so a
    ''' zero here leaves ABMin_Test set by WA alone.
    ''' </summary>
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0

    '*************************************************************************************
    'flange module parameters
    'parameters values

    'piping component standard check
    'this parameters determine that stored values come from flange standard file
    Public Flange_01_Status As Boolean = False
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
    Public Flange_Bs As String = ""
    Public Flange_A As Double = 0
    Public Flange_B1 As Double = 0
    Public Flange_C1 As Double = 0
    ''' <summary>
    ''' When both Flange_C1 and Flange_C2 are positive, Obliczenia_Naprezen uses Flange_C2, because
    ''' its test runs second and overwrites CF.
    ''' </summary>
    Public Flange_C2 As Double = 0
    Public Flange_H2 As Double = 0
    Public Flange_H3 As Double = 0
    Public Flange_N1 As Double = 0
    Public Flange_s As Double = 0
    Public Flange_Face_Type As Integer = 0
    ''' <summary>
    ''' Zero means the gasket's outer limit is Gasket_Uz alone and a positive value caps it at
    ''' Flange_d1; a negative value matches neither test, so ww and G keep earlier values.
    ''' </summary>
    Public Flange_f1 As Double = 0
    Public Flange_d1 As Double = 0
    Public Flange_DeltaB As Double = 0
    ''' <summary>
    ''' Flange_Aw is the inner limit of the gasket width, the divisor in K = Flange_D / Flange_Aw,
    ''' the pressure diameter of HD and the divisor of the flange moments, so a zero drives those to
    ''' Infinity.
    ''' </summary>
    Public Flange_Aw As Double = 0
    Public Flange_g1 As Double = 0
    Public Flange_h As Double = 0
    Public Flange_Z As String = ""
    Public Flange_Material_Standard As String = ""
    Public Flange_Material_Name As String = ""
    Public Flange_Rp20 As Double = 0
    Public Flange_RpTS As Double = 0
    Public Flange_Rm As Double = 0
    Public Flange_Material_Type As Integer = 0
    Public Flange_AElongation As Double = 0

    'pipe connection file parameters
    Public Pipe_Status As Boolean = False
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
    ''' <summary>
    ''' Area of one bolt; Obliczenia_Przekroju_Sruby multiplies it by the count in
    ''' TextBox_BoltNumber, while W and ScrewFB0nom use it as is.
    ''' </summary>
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
    ''' <summary>
    ''' Divided by 100 in Obliczenia_Moment_Dokrecenia_Srub, so it scales Bolt_Rp20 as a percentage;
    ''' zero gives zero preload, which that sub routes to its error path.
    ''' </summary>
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
    ''' InitializeComponent must run first so the WithEvents control fields exist before any
    ''' calculation reads or writes them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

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

#Region "Obliczenia kolnierza"
    ''' <summary>
    ''' Derives the hub shape constants A, lo, C, C1 to C37 and E1 to E6 from Flange_g1, Flange_s,
    ''' Flange_Aw and Flange_h alone, without touching any control.
    ''' </summary>
    Public Sub Obliczenia_Stale_Ksztaltu()
        Dim Label1 As New Label
        ' Only real runtime exceptions reach Error_Handler; Double division by zero or a negative
        ' base under a fractional power yields Infinity or NaN and flows silently into every later
        ' constant.
        On Error GoTo Error_Handler

        ' Example: Flange_g1 = 6 and Flange_s = 4 give A = 0.5; with Flange_Aw = 100 and Flange_h
        ' = 20 the next lines give lo = Sqrt(400) = 20 and C = 43.68.
        A = Flange_g1 / Flange_s - 1
        lo = Sqrt(Flange_Aw * Flange_s)
        C = 43.68 * (Flange_h / lo) ^ 4
        ' VB's / always divides in Double, so literals such as 1 / 3 are not truncated; with A =
        ' 0.5, C1 = 0.3333 + 0.0417 = 0.375.
        C1 = 1 / 3 + A / 12
        C2 = 0.11904761904761904 + 17 * A / 336
        C3 = 1 / 210 + A / 360
        C4 = 11 / 360 + 59 * A / 5040 + (1 + 3 * A) / C
        C5 = 1 / 90 + 5 * A / 1008 + (1 + A) ^ 3 / C
        C6 = 1 / 120 + 17 * A / 5040 + 1 / C
        C7 = 215 / 2772 + 51 * A / 1232 + (120 + 225 * A + 150 * (A ^ 2) + 35 * (A ^ 3)) / 14 * (1 / C)
        C8 = 31 / 6930 + 128 * A / 45045 + (66 + 165 * A + 132 * (A ^ 2) + 35 * (A ^ 3)) / 77 * (1 / C)
        C9 = 533 / 30240 + 653 * A / 73920 + (42 + 198 * A + 117 * (A ^ 2) + 25 * (A ^ 3)) / 84 * (1 / C)
        C10 = 29 / 3780 + 3 * A / 704 - (42 + 198 * A + 243 * (A ^ 2) + 91 * (A ^ 3)) / 84 * (1 / C)
        C11 = 31 / 6048 + 1763 * A / 665280 + (42 + 72 * A + 45 * (A ^ 2) + 10 * (A ^ 3)) / 84 * (1 / C)
        C12 = 1 / 2925 + 71 * A / 300300 + (88 + 198 * A + 156 * (A ^ 2) + 42 * (A ^ 3)) / 385 * (1 / C)
        C13 = 761 / 831600 + 937 * A / 1663200 + (2 + 12 * A + 11 * (A ^ 2) + 3 * (A ^ 3)) / 70 * (1 / C)
        C14 = 197 / 415800 + 103 * A / 332640 - (2 + 12 * A + 17 * (A ^ 2) + 7 * (A ^ 3)) / 70 * (1 / C)
        C15 = 233 / 831600 + 97 * A / 554400 + (6 + 18 * A + 15 * (A ^ 2) + 4 * (A ^ 3)) / 210 * (1 / C)
        ' C16 is the determinant of the symmetric 3 by 3 matrix with rows (C1, C2, C3), (C2, C7,
        ' C8), (C3, C8, C12); a zero determinant turns C17 to C25 into Infinity or NaN.
        C16 = C1 * C7 * C12 + C2 * C8 * C3 + C3 * C8 * C2 - ((C3 ^ 2) * C7 + (C8 ^ 2) * C1 + (C2 ^ 2) * C12)
        ' C17 to C25 solve that system by Cramer's rule for the right-hand sides (C4, C9, C13),
        ' (C5, C10, C14) and (C6, C11, C15): C17, C20, C23 are the unknowns for the first, C18,
        ' C21, C24 for the second and C19, C22, C25 for the third.
        C17 = (C4 * C7 * C12 + C2 * C8 * C13 + C3 * C8 * C9 - (C13 * C7 * C3 + (C8 ^ 2) * C4 + C12 * C2 * C9)) * (1 / C16)
        C18 = (C5 * C7 * C12 + C2 * C8 * C14 + C3 * C8 * C10 - (C14 * C7 * C3 + (C8 ^ 2) * C5 + C12 * C2 * C10)) * (1 / C16)
        C19 = (C6 * C7 * C12 + C2 * C8 * C15 + C3 * C8 * C11 - (C15 * C7 * C3 + (C8 ^ 2) * C6 + C12 * C2 * C11)) * (1 / C16)
        C20 = (C1 * C9 * C12 + C4 * C8 * C3 + C3 * C13 * C2 - ((C3 ^ 2) * C9 + C13 * C8 * C1 + C12 * C4 * C2)) * (1 / C16)
        C21 = (C1 * C10 * C12 + C5 * C8 * C3 + C3 * C14 * C2 - ((C3 ^ 2) * C10 + C14 * C8 * C1 + C12 * C5 * C2)) * (1 / C16)
        C22 = (C1 * C11 * C12 + C6 * C8 * C3 + C3 * C15 * C2 - ((C3 ^ 2) * C11 + C15 * C8 * C1 + C12 * C6 * C2)) * (1 / C16)
        C23 = (C1 * C7 * C13 + C2 * C9 * C3 + C4 * C8 * C2 - (C3 * C7 * C4 + C8 * C9 * C1 + (C2 ^ 2) * C13)) * (1 / C16)
        C24 = (C1 * C7 * C14 + C2 * C10 * C3 + C5 * C8 * C2 - (C3 * C7 * C5 + C8 * C10 * C1 + (C2 ^ 2) * C14)) * (1 / C16)
        C25 = (C1 * C7 * C15 + C2 * C11 * C3 + C6 * C8 * C2 - (C3 * C7 * C6 + C8 * C11 * C1 + (C2 ^ 2) * C15)) * (1 / C16)
        ' C26, C29 and C30 are minus the 1/4, 1/2 and 3/4 powers of C / 4; with C = 43.68 they
        ' come to about -1.818, -3.305 and -6.008.
        C26 = -((C / 4) ^ 0.25)
        C27 = C20 - C17 - 5 / 12 + C17 * C26
        C28 = C22 - C19 - 1 / 12 + C19 * C26
        C29 = -((C / 4) ^ 0.5)
        C30 = -((C / 4) ^ 0.75)
        C31 = 3 * A / 2 - C17 * C30
        C32 = 0.5 - C19 * C30
        ' C33 is the shared divisor of C36 and C37, so C33 = 0 carries Infinity or NaN into E1 to
        ' E6.
        C33 = C26 * C32 / 2 + C28 * C31 * C29 - (C30 * C28 / 2 + C32 * C27 * C29)
        C34 = 1 / 12 + C18 - C21 - C18 * C26
        C35 = C18 * C30
        C36 = (C28 * C35 * C29 - C32 * C34 * C29) * (1 / C33)
        C37 = (C26 * C35 / 2 + C34 * C31 * C29 - C30 * C34 / 2 - C35 * C27 * C29) * (1 / C33)
        ' E1 to E3 each add one unknown from the Cramer solutions with weight 1 and the other two
        ' with weights C36 and C37; E4 to E6 are built on them.
        E1 = C17 * C36 + C18 + C19 * C37
        E2 = C20 * C36 + C21 + C22 * C37
        E3 = C23 * C36 + C24 + C25 * C37
        E4 = (3 + C37 + 3 * C36) / 12 - (2 * E3 + 15 * E2 + 10 * E1) / 10
        E5 = E1 * ((3 + A) / 6) + E2 * ((21 + 11 * A) / 84) + E3 * ((3 + 2 * A) / 210)
        E6 = E5 - C36 * (7 / 120 + A / 36 + 3 * A / C) - 1 / 40 - A / 72 - C37 * (1 / 60 + A / 120 + 1 / C)
        ' Keeps the successful path from falling through into Error_Handler.
        Exit Sub

Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Computes the pitch correction CF and the coefficients BetaT, BetaU and BetaY from K =
    ''' Flange_D / Flange_Aw; Bolt_db, Gasket_m and the flange dimensions must already be loaded.
    ''' </summary>
    Public Sub Obliczenia_Naprezen()
        Dim Label1 As New Label
        On Error GoTo Error_Handler

        ' When neither Flange_C1 nor Flange_C2 is positive, CF keeps whatever value it held before
        ' and is rooted again below.
        If Flange_C1 > 0 Then
            CF = Flange_DeltaB / (2 * Bolt_db + 6 * Flange_C1 / (Gasket_m + 0.5))
        End If
        If Flange_C2 > 0 Then
            CF = Flange_DeltaB / (2 * Bolt_db + 6 * Flange_C2 / (Gasket_m + 0.5))
        End If
        ' Square root with a floor of 1: DeltaB = 100, Bolt_db = 16, C1 = 20, Gasket_m = 2 give
        ' 100 / (32 + 120 / 2.5) = 1.25, so CF = 1.118; a raw value of 0.5 gives CF = 1.0.
        CF = Max(Sqrt(CF), 1.0)
        ' K must exceed 1: K = 1 zeroes K - 1 and K ^ 2 - 1 in the denominators below, giving
        ' Infinity or NaN rather than an error.
        K = Flange_D / Flange_Aw
        ' Log10 is the base-10 logarithm; K = 2 gives (4 * 3.5746 - 1) / (8.8264 * 1) = 1.507.
        BetaT = ((K ^ 2) * (1 + 8.55246 * Log10(K)) - 1) / ((1.0472 + 1.9448 * (K ^ 2)) * (K - 1))
        BetaU = ((K ^ 2) * (1 + 8.55246 * Log10(K)) - 1) / (1.36136 * ((K ^ 2) - 1) * (K - 1))
        BetaY = 1 / (K - 1) * (0.66845 + 5.7169 * (((K ^ 2) * Log10(K)) / ((K ^ 2) - 1)))
        Exit Sub
Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Sets the effective gasket width b, the reaction diameter G and the seating load WA; the
    ''' force, bolt area and moment steps all read b and G from here.
    ''' </summary>
    Public Sub Obliczenia_Sil_W_Srubach()
        Dim Label1 As New Label
        On Error GoTo Error_Handler

        ' ww is half the radial contact width between an outer limit (Gasket_Uz, or the smaller of
        ' Flange_d1 and Gasket_Uz when Flange_f1 > 0) and an inner limit (the larger of Flange_Aw
        ' and Gasket_Uw).
        If Flange_f1 = 0 Then ww = (Gasket_Uz - Max(Flange_Aw, Gasket_Uw)) / 2
        If Flange_f1 > 0 Then ww = (Min(Flange_d1, Gasket_Uz) - Max(Flange_Aw, Gasket_Uw)) / 2
        bo = ww / 2
        ' Small widths are used in full with G at the outer limit: Gasket_Uz = 100, Gasket_Uw =
        ' 90, Flange_Aw = 70 give ww = 5, bo = 2.5, b = 2.5, G = 100.
        If bo <= 6.3 Then
            b = bo
            If Flange_f1 = 0 Then G = Gasket_Uz
            If Flange_f1 > 0 Then G = Min(Flange_d1, Gasket_Uz)
        End If
        ' Larger widths grow only with the root of bo and G moves inward by 2b: Uz = 120, Uw = 80
        ' give bo = 10, b = 7.97, G = 104.06; at bo = 6.3 this formula gives 6.33, so the branches
        ' nearly meet.
        If bo > 6.3 Then
            b = (2.52 * Sqrt(bo))
            If Flange_f1 = 0 Then G = Gasket_Uz - 2 * b
            If Flange_f1 > 0 Then G = Min(Flange_d1, Gasket_Uz) - 2 * b
        End If
        ' A zero Gasket_y gives zero seating load, leaving the bolt area to the operating loads
        ' alone.
        WA = PI * b * G * Gasket_y
        Exit Sub
Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Turns pressure into end force H and gasket force HG for the test state, from P_Test_Hydro,
    ''' and for the design state, from Master_Form.Active_Form.Get_PS(); it needs G and b from
    ''' Obliczenia_Sil_W_Srubach.
    ''' </summary>
    Public Sub Obliczenia_Sily_Na_Uszczelke()
        Dim Label1 As New Label
        On Error GoTo Error_Handler

        ' All four forces share the same / 10 scaling; G = 104.06 with a pressure of 10 gives H =
        ' 0.7854 * 10828.5 = 8505.
        H_Test = (PI / 4) * ((G ^ 2) * P_Test_Hydro) / 10                         '-- [z] H»i¿
        HG_Test = (2 * PI * G * b * Gasket_m * P_Test_Hydro) / 10   '-- [z] HG»Pr¿
        H_TS = (PI / 4) * ((G ^ 2) * Master_Form.Active_Form.Get_PS()) / 10                     '-- [z] H»¿
        HG_TS = (2 * PI * G * b * Gasket_m * Master_Form.Active_Form.Get_PS()) / 10               '-- [z] HG»P¿
        ' Lever from the reaction circle G out to Flange_K; Flange_K = 150 and G = 104.06 give
        ' 22.97.
        hG = (Flange_K - G) / 2                                           '-- Prostopad³e ramiê (otok na wewnêtrznej œrednicy)
        Exit Sub
Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Computes the required bolt area for both states, shows it and checks the installed area
    ''' against it on the form.
    ''' </summary>
    Public Sub Obliczenia_Przekroju_Sruby()
        Dim Objasnienie As String = ""
        Dim Label1 As New Label

        On Error GoTo Error_Handler

        ' Colours are reset first so a pass after an earlier failure drops the failure colours;
        ' the success branch then changes only the back colour.
        TextBox_BoltCondition.BackColor = System.Windows.Forms.Control.DefaultBackColor
        TextBox_BoltCondition.ForeColor = System.Windows.Forms.Control.DefaultForeColor
        WOP_Test = H_Test + HG_Test                                                       '-> [Z] Si³y
        ' Each state takes the larger of seating and operating load over its own allowable stress,
        ' and ABMin keeps the larger state; WA = 50000, WOP_Test = 40000 and Bolt_fb20 = 200 give
        ' ABMin_Test = 250.
        ABMin_Test = Max(WA / Bolt_fb20, WOP_Test / Bolt_fb20)
        WOP_TS = H_TS + HG_TS                                                              '-> [Z] Si³y
        ABMin_TS = Max(WA / Bolt_fbTS, WOP_TS / Bolt_fbTS)                               '-> [Z] Cieñ¿
        ABMin = Max(ABMin_Test, ABMin_TS)
        ' The check below re-reads this text, so it compares against ABMin rounded by
        ' Print_Form.Accuracy_02; CDbl follows the current culture, and text it cannot parse, such
        ' as an empty bolt count, jumps to Error_Handler.
        TextBox_BoltAbMin.Text = Trim(Format(ABMin, Print_Form.Accuracy_02))
        If Bolt_As * CDbl(TextBox_BoltNumber.Text) >= CDbl(TextBox_BoltAbMin.Text) Then
            TextBox_BoltCondition.BackColor = OK_Color_Back
            Objasnienie = "Done"
            ' The translated word replaces the English fallback only when LanguageMain_Get_Word
            ' returns some text.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "DONE") <> "" Then Objasnienie = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "DONE")
            TextBox_BoltCondition.Text = "As*Bn>=ABMin - " & Objasnienie
            ' Share of the installed area that is required: ABMin = 800 with Bolt_As = 157 and 8
            ' bolts gives 800 * 100 / 1256 = 63.7, shown as 64%.
            ProcentAb = ABMin * 100 / (Bolt_As * CDbl(TextBox_BoltNumber.Text))
            Label_ProcBolt.Text = Format(ProcentAb, "###0") & "%"
        Else
            TextBox_BoltCondition.BackColor = NO_Color_Back
            TextBox_BoltCondition.ForeColor = NO_Color_Fore
            Objasnienie = "Not done"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NOTDONE") <> "" Then Objasnienie = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NOTDONE")
            TextBox_BoltCondition.Text = "As*Bn>=ABMin - " & Objasnienie
            Label_ProcBolt.Text = ""
        End If
        Exit Sub
Error_Handler:
        TextBox_BoltCondition.BackColor = NO_Color_Back
        TextBox_BoltCondition.ForeColor = NO_Color_Fore
        Objasnienie = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then Objasnienie = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")
        TextBox_BoltCondition.Text = Objasnienie
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Splits each state's end force into HD over diameter Flange_Aw and the rest HT, applies
    ''' levers, and scales the moments by CF; it needs H and hG, ABMin and CF from the earlier
    ''' steps.
    ''' </summary>
    Public Sub Obliczenia_Momenty_W_Kolnierzu()
        Dim Label1 As New Label
        On Error GoTo Error_Handler

        HD_Test = (PI / 4) * ((Flange_Aw ^ 2) * P_Test_Hydro) / 10          '-- [z] HD»i¿
        HT_Test = H_Test - HD_Test
        HD_TS = (PI / 4) * ((Flange_Aw ^ 2) * Master_Form.Active_Form.Get_PS()) / 10     '-- [z] HD»¿
        HT_TS = H_TS - HD_TS
        ' Column "Z" of the grid's first row picks the lever: "2" also subtracts Flange_g1 and "0"
        ' does not, while any other value leaves hD as before; an empty grid raises an error and
        ' goes to Error_Handler.
        If DataGridView_ItemList.Item("Z", 0).Value = CStr(2) Then hD = (Flange_K - Flange_Aw - Flange_g1) / 2 '-- Ramie
        If DataGridView_ItemList.Item("Z", 0).Value = CStr(0) Then hD = (Flange_K - Flange_Aw) / 2 '-- Ramie
        hT = (2 * Flange_K - Flange_Aw - G) / 4 '-- Przybli¿ony sposób na pozycjê Tarczy: hT=(hD+hG)/2, hG=(Flange_K-G)/2
        ' Example: ABMin = 800, Bolt_As = 157 and Bolt_Rp20 = 640 give W = 0.5 * 957 * 640 =
        ' 306240.
        W = 0.5 * (ABMin + Bolt_As) * Bolt_Rp20
        MA = W * hG / 1000                                          '-> [z] Momenty

        ' The / 1000 here and the division by Flange_Aw / 1000 below cancel, so each flange moment
        ' is force times lever times CF, divided by Flange_Aw.
        MOP_Test = ((HD_Test * hD) + (HT_Test * hT) + (HG_Test * hG)) / 1000
        MOP_TS = ((HD_TS * hD) + (HT_TS * hT) + (HG_TS * hG)) / 1000
        MFlangeA = ((MA * CF) / (Flange_Aw / 1000))
        MFlange_Test = ((MOP_Test * CF) / (Flange_Aw / 1000))
        MFlange_TS = ((MOP_TS * CF) / (Flange_Aw / 1000))
        Exit Sub
Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Derives bolt preload stress, force and tightening torque from the bolt geometry, Bolt_Rp20,
    ''' ScrewV and ScrewMi, and writes force and torque to the form; it reads nothing from the
    ''' gasket and flange chain.
    ''' </summary>
    Public Sub Obliczenia_Moment_Dokrecenia_Srub()
        Dim Label1 As New Label
        On Error GoTo Error_Handler

        '-> Nowa Procedura
        ScrewSigmaM = ScrewV / 100 * Bolt_Rp20 / Sqrt(1 + 3 * ((1.5 * Bolt_db2 / Bolt_db * (Bolt_Pt / (PI * Bolt_db2) + 1.155 * ScrewMi)) ^ 2)) '-- Napr¿enie w œrubie [Mpa]
        ScrewFB0nom = ScrewSigmaM * Bolt_As '-- Si³a dokrêcania [N]
        ScrewMtnom = ScrewFB0nom * (0.159 * Bolt_Pt + 0.577 * Bolt_db2 * ScrewMi + 0.5 * Bolt_dn * ScrewMi) / 1000 '-- Moment dokrêcania [Nm]
        ' A zero or negative force or torque, for instance from ScrewV = 0, goes to Error_Handler
        ' and leaves both text boxes with their previous contents.
        If ScrewFB0nom > 0 And ScrewMtnom > 0 Then
            TextBox_BoltForce.Text = Trim(Format(ScrewFB0nom, Print_Form.Accuracy_02))
            TextBox_BoltMoment.Text = Trim(Format(ScrewMtnom, Print_Form.Accuracy_02))
        Else
            GoTo Error_Handler
        End If
        Exit Sub
Error_Handler:
        Call Zeruj_Zmienne()
    End Sub
#End Region

End Class
