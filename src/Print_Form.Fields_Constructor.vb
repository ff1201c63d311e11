' Holds the publicly writable state of the Print_Form window: per-chapter on/off flags, chapter
' type keys, page counters, margins, number format patterns, and one flat block of fields per
' component kind, each block marked by a common prefix. Every field is Public and initialised
' inline, so any other part of the partial class, or outside code holding the form, sees these
' defaults until something assigns a new value. Field initialisers run before the constructor
' body, so the defaults are already set when InitializeComponent builds the controls. Dispose
' releases the designer's component container and then always hands over to Form's own disposal.
Partial Public Class Print_Form
    Inherits Form

    ''' <summary>
    ''' Two-dimensional Object array with one row. PrintTemplate(0, 0) is the string "Standard" and
    ''' PrintTemplate(0, 1) is the Integer 0, so GetUpperBound(0) is 0 and GetUpperBound(1) is 1.
    ''' Because the element type is Object, the second column holds a boxed Integer and needs a
    ''' conversion such as CInt before arithmetic.
    ''' </summary>
    Public PrintTemplate(,) As Object = {{"Standard", 0}}

    ''' <summary>
    ''' The first four print switches start True and every later one starts False, so with no
    ''' changes only those four sections are selected. A single Module flag sits against fourteen
    ''' Module chapter keys below, and a single BoltTightening flag against twelve bolt-related
    ''' keys.
    ''' </summary>
    Public PrintStatus_COVER As Boolean = True
    Public PrintStatus_LIST As Boolean = True
    Public PrintStatus_ProcessDataPED As Boolean = True
    Public PrintStatus_Module As Boolean = True
    Public PrintStatus_BoltTightening As Boolean = False
    Public PrintStatus_TestDetermination As Boolean = False
    Public PrintStatus_DesignValidation As Boolean = False
    Public PrintStatus_FinalDocumentation As Boolean = False
    Public PrintStatus_ScopeOfWeldTest As Boolean = False
    Public PrintStatus_PressureTestProcedure As Boolean = False
    Public PrintStatus_PressureTestReport As Boolean = False
    Public PrintStatus_PressureTestAppendix As Boolean = False
    Public PrintStatus_DesignComplianceDeclaration As Boolean = False
    Public PrintStatus_ExecutionComplianceDeclaration As Boolean = False
    Public PrintStatus_NamePlate As Boolean = False

    ''' <summary>
    ''' Chapter keys are ordinary Public String fields, not Const, so each keeps its text only until
    ''' someone assigns it, and a comparison against a key uses the field's current value. Each
    ''' key's text equals its field suffix except for case in two of them: Cover holds "COVER" and
    ''' List holds "LIST". Under the default binary Option Compare, "Cover" would not equal "COVER".
    ''' </summary>
    Public ChapterItemType_Cover As String = "COVER"
    Public ChapterItemType_List As String = "LIST"
    Public ChapterItemType_ProcessDataPED As String = "ProcessDataPED"
    Public ChapterItemType_ModuleSEP As String = "ModuleSEP"
    Public ChapterItemType_ModuleA As String = "ModuleA"
    Public ChapterItemType_ModuleA2 As String = "ModuleA2"
    Public ChapterItemType_ModuleBProductionType As String = "ModuleBProductionType"
    Public ChapterItemType_ModuleBDesignType As String = "ModuleBDesignType"
    Public ChapterItemType_ModuleC2 As String = "ModuleC2"
    Public ChapterItemType_ModuleD As String = "ModuleD"
    Public ChapterItemType_ModuleD1 As String = "ModuleD1"
    Public ChapterItemType_ModuleE As String = "ModuleE"
    Public ChapterItemType_ModuleE1 As String = "ModuleE1"
    Public ChapterItemType_ModuleF As String = "ModuleF"
    Public ChapterItemType_ModuleG As String = "ModuleG"
    Public ChapterItemType_ModuleH As String = "ModuleH"
    Public ChapterItemType_ModuleH1 As String = "ModuleH1"
    Public ChapterItemType_BoltTighteningProcedure As String = "BoltTighteningProcedure"
    Public ChapterItemType_BoltTighteningList As String = "BoltTighteningList"
    ''' <summary>
    ''' The bolt report keys step by four, from 4 to 40, which gives ten variants. Each has a
    ''' BoltReportNQty_PrintedPageQty counter further down with the same number in its name, so
    ''' adding a size means adding both fields.
    ''' </summary>
    Public ChapterItemType_BoltReport4Qty As String = "BoltReport4Qty"
    Public ChapterItemType_BoltReport8Qty As String = "BoltReport8Qty"
    Public ChapterItemType_BoltReport12Qty As String = "BoltReport12Qty"
    Public ChapterItemType_BoltReport16Qty As String = "BoltReport16Qty"
    Public ChapterItemType_BoltReport20Qty As String = "BoltReport20Qty"
    Public ChapterItemType_BoltReport24Qty As String = "BoltReport24Qty"
    Public ChapterItemType_BoltReport28Qty As String = "BoltReport28Qty"
    Public ChapterItemType_BoltReport32Qty As String = "BoltReport32Qty"
    Public ChapterItemType_BoltReport36Qty As String = "BoltReport36Qty"
    Public ChapterItemType_BoltReport40Qty As String = "BoltReport40Qty"
    Public ChapterItemType_TestDetermination As String = "TestDetermination"
    Public ChapterItemType_DesignValidation As String = "DesignValidation"
    Public ChapterItemType_FinalDocumentation As String = "FinalDocumentation"
    Public ChapterItemType_ScopeOfWeldTest As String = "ScopeOfWeldTest"
    Public ChapterItemType_PressureTestProcedure As String = "PressureTestProcedure"
    Public ChapterItemType_PressureTestReport As String = "PressureTestReport"
    Public ChapterItemType_PressureTestAppendix As String = "PressureTestAppendix"
    Public ChapterItemType_DesignComplianceDeclaration As String = "DesignComplianceDeclaration"
    Public ChapterItemType_ExecutionComplianceDeclaration As String = "ExecutionComplianceDeclaration"
    Public ChapterItemType_NamePlate As String = "NamePlate"
    ''' <summary>
    ''' Remarks has a key here and a Remarks_PrintedPageQty counter, but no matching field among the
    ''' PrintStatus_ flags above.
    ''' </summary>
    Public ChapterItemType_Remarks As String = "Remarks"

    ''' <summary>
    ''' A fresh form holds CurrentPage 1, TotalPage 1 and CurrentRow 1, so counting from these
    ''' defaults is one-based. Page_Scale is a Single, unlike the Integer counters around it.
    ''' </summary>
    Public Page_Scale As Single = 1
    Public TotalPage As Integer = 1
    Public CurrentPage As Integer = 1
    Public CurrentRow As Integer = 1
    ''' <summary>
    ''' These three per-page capacities start at 0, unlike the neighbouring counters, which start at
    ''' 1. Any product taken from them stays 0 until they are assigned; for example, 0 per page
    ''' times 3 pages is 0.
    ''' </summary>
    Public TotalListOfChapterPerPage_STD As Integer = 0
    Public TotalListOfRemarksPerPage_STD As Integer = 0
    Public TotalBoltTighteningItemPerPage_STD As Integer = 0
    ''' <summary>
    ''' Section page counts: List and BoltTighteningList default to one page and ScopeOfWeldTest
    ''' defaults to two. ScopeOfWeldTest is the only _PageQty field here that starts above 1.
    ''' </summary>
    Public List_PageQty As Integer = 1
    Public BoltTighteningList_PageQty As Integer = 1
    Public ScopeOfWeldTest_PageQty As Integer = 2
    ''' <summary>
    ''' Every _PrintedPageQty field starts at 1. These counters are separate from the _PageQty
    ''' fields above, so List_PageQty and List_PrintedPageQty are independent values that both
    ''' happen to be 1 at the start. Pipe through FlatEndUDT_02 have counters here but no
    ''' ChapterItemType key.
    ''' </summary>
    Public Cover_PrintedPageQty As Integer = 1
    Public List_PrintedPageQty As Integer = 1
    Public PED_PrintedPageQty As Integer = 1
    Public ModuleSEP_PrintedPageQty As Integer = 1
    Public ModuleA_PrintedPageQty As Integer = 1
    Public ModuleA2_PrintedPageQty As Integer = 1
    Public ModuleBDesignType_PrintedPageQty As Integer = 1
    Public ModuleBProductionType_PrintedPageQty As Integer = 1
    Public ModuleC2_PrintedPageQty As Integer = 1
    Public ModuleD_PrintedPageQty As Integer = 1
    Public ModuleD1_PrintedPageQty As Integer = 1
    Public ModuleE_PrintedPageQty As Integer = 1
    Public ModuleE1_PrintedPageQty As Integer = 1
    Public ModuleF_PrintedPageQty As Integer = 1
    Public ModuleG_PrintedPageQty As Integer = 1
    Public ModuleH_PrintedPageQty As Integer = 1
    Public ModuleH1_PrintedPageQty As Integer = 1
    Public Pipe_PrintedPageQty As Integer = 1
    Public Elbow_PrintedPageQty As Integer = 1
    Public Reducer_PrintedPageQty As Integer = 1
    Public Tee_PrintedPageQty As Integer = 1
    Public Flange01_PrintedPageQty As Integer = 1
    Public Flange05_PrintedPageQty As Integer = 1
    Public Flange11_PrintedPageQty As Integer = 1
    Public DishedEnd_PrintedPageQty As Integer = 1
    Public FlatEndUDT_01_PrintedPageQty As Integer = 1
    Public FlatEndUDT_02_PrintedPageQty As Integer = 1
    Public NamePlate_PrintedPageQty As Integer = 1
    Public Remarks_PrintedPageQty As Integer = 1
    ''' <summary>
    ''' BoltTighteningList_PrintedPage has no Qty suffix, unlike its neighbours, but it is an
    ''' Integer starting at 1 like them. BoltTightening_PrintedPageQty on the next line is a
    ''' separate field.
    ''' </summary>
    Public BoltTighteningList_PrintedPage As Integer = 1
    Public BoltTightening_PrintedPageQty As Integer = 1
    Public BoltReport4Qty_PrintedPageQty As Integer = 1
    Public BoltReport8Qty_PrintedPageQty As Integer = 1
    Public BoltReport12Qty_PrintedPageQty As Integer = 1
    Public BoltReport16Qty_PrintedPageQty As Integer = 1
    Public BoltReport20Qty_PrintedPageQty As Integer = 1
    Public BoltReport24Qty_PrintedPageQty As Integer = 1
    Public BoltReport28Qty_PrintedPageQty As Integer = 1
    Public BoltReport32Qty_PrintedPageQty As Integer = 1
    Public BoltReport36Qty_PrintedPageQty As Integer = 1
    Public BoltReport40Qty_PrintedPageQty As Integer = 1
    Public TestDetermination_PrintedPageQty As Integer = 1
    Public DesignValidation_PrintedPageQty As Integer = 1
    Public FinalDocumentation_PrintedPageQty As Integer = 1
    Public ScopeOfWeldTest_PrintedPageQty As Integer = 1
    ''' <summary>
    ''' The counter that sits with the PressureTestProcedure flag and key is named
    ''' PressureTest_PrintedPageQty. A text search for the key's value "PressureTestProcedure" does
    ''' not find it.
    ''' </summary>
    Public PressureTest_PrintedPageQty As Integer = 1
    Public PressureTestReport_PrintedPageQty As Integer = 1
    Public PressureTestAppendix_PrintedPageQty As Integer = 1
    Public DesignComplianceDeclaration_PrintedPageQty As Integer = 1
    Public ExecutionComplianceDeclaration_PrintedPageQty As Integer = 1

    ''' <summary>
    ''' One Pen shared by the whole form, created when the form is constructed: black, width 1 in
    ''' its graphics unit. Pen is mutable and the field is Public, so changing its Color or Width
    ''' affects every later drawing that uses Pisak.
    ''' </summary>
    Public Pisak As New Pen(Color.Black, 1)
    ''' <summary>
    ''' Margins are Integers. Top, bottom and right are 10 and left is 15, so the left side gets 5
    ''' more than the right. Their unit is whatever the drawing code that reads them uses.
    ''' </summary>
    Public Margines_Top As Integer = 10
    Public Margines_Bottom As Integer = 10
    Public Margines_Left As Integer = 15
    Public Margines_Right As Integer = 10

    ''' <summary>
    ''' Format patterns in .NET custom numeric syntax. Accuracy_00 rounds to a whole number, so 12.6
    ''' renders as "13". Accuracy_01 keeps two decimals, so 12.6 renders as "12.60".
    ''' </summary>
    Public Accuracy_00 As String = "0"
    Public Accuracy_01 As String = "0.00"
    ''' <summary>
    ''' The spaces in this pattern are literal characters, not group separators, so 1234567.891
    ''' renders as "1 234 567.89". The "." is replaced by the current culture's decimal separator,
    ''' which gives "1 234 567,89" under a comma culture.
    ''' </summary>
    Public Accuracy_02 As String = "### ### ##0.00"

    ''' <summary>
    ''' Four shared strings, all empty at start. They are kept as text, so any arithmetic on them
    ''' needs a conversion first.
    ''' </summary>
    Public PS_Global As String = ""
    Public TS_Global As String = ""
    Public C0_Global As String = ""
    Public C2_Global As String = ""

    ''' <summary>
    ''' The pipe block keeps its descriptive strings and numeric values in one flat set of PIPE_
    ''' fields. Numbers start at 0 and strings at "", so a block that was never filled reads as
    ''' zeros and empty text rather than raising an error.
    ''' </summary>
    Public PIPE_Calculation_STD As String = ""
    Public PIPE_Item_Name As String = ""
    Public PIPE_Description As String = ""
    Public PIPE_Geom_Std As String = ""
    Public PIPE_Do As Double = 0
    Public PIPE_en As Double = 0
    Public PIPE_C1 As Double = 0
    Public PIPE_Z As Double = 0
    Public PIPE_Mat_Std As String = ""
    Public PIPE_Mat_Name As String = ""
    Public PIPE_Rp20 As Double = 0
    Public PIPE_RpTS As Double = 0
    Public PIPE_Rm As Double = 0
    Public PIPE_f20 As Double = 0
    Public PIPE_fTS As Double = 0
    Public PIPE_fTEST As Double = 0
    ''' <summary>
    ''' Values come in parallel pairs told apart by suffix: P_W1/P_W2, emin_20/emin_TS,
    ''' eord_20/eord_TS and Factor_20/Factor_TS. Nothing here ties the two members of a pair
    ''' together, so each must be set on its own.
    ''' </summary>
    Public PIPE_P_W1 As Double = 0
    Public PIPE_P_W2 As Double = 0
    ''' <summary>
    ''' PIPE_Do_To_Di is a String while its neighbours are Doubles, so it holds text rather than a
    ''' number.
    ''' </summary>
    Public PIPE_Do_To_Di As String = ""
    Public PIPE_emin_20 As Double = 0
    Public PIPE_emin_TS As Double = 0
    Public PIPE_eord_20 As Double = 0
    Public PIPE_eord_TS As Double = 0
    Public PIPE_Factor_20 As Double = 0
    Public PIPE_Factor_TS As Double = 0
    Public PIPE_MOP As Double = 0

    ''' <summary>
    ''' The elbow block follows the pipe block's layout. It adds ELBOW_R, a String ELBOW_Welding,
    ''' and eint/eext values for each of the _20 and _TS cases.
    ''' </summary>
    Public ELBOW_Calculation_STD As String = ""
    Public ELBOW_Item_Name As String = ""
    Public ELBOW_Description As String = ""
    Public ELBOW_Geom_Std As String = ""
    Public ELBOW_Do As Double = 0
    Public ELBOW_en As Double = 0
    Public ELBOW_R As Double = 0
    Public ELBOW_Welding As String = ""
    Public ELBOW_C1 As Double = 0
    Public ELBOW_Z As Double = 0
    Public ELBOW_Mat_Std As String = ""
    Public ELBOW_Mat_Name As String = ""
    Public ELBOW_Rp20 As Double = 0
    Public ELBOW_RpTS As Double = 0
    Public ELBOW_Rm As Double = 0
    Public ELBOW_f20 As Double = 0
    Public ELBOW_fTS As Double = 0
    Public ELBOW_fTEST As Double = 0
    Public ELBOW_P_W1 As Double = 0
    Public ELBOW_P_W2 As Double = 0
    Public ELBOW_Do_To_Di As String = ""
    Public ELBOW_eint_20 As Double = 0
    Public ELBOW_eext_20 As Double = 0
    Public ELBOW_eint_TS As Double = 0
    Public ELBOW_eext_TS As Double = 0
    Public ELBOW_eord_20 As Double = 0
    Public ELBOW_eord_TS As Double = 0
    Public ELBOW_Factor_20 As Double = 0
    Public ELBOW_Factor_TS As Double = 0
    Public ELBOW_MOP As Double = 0

    ''' <summary>
    ''' The tee block uses two diameter and thickness pairs, D1/en1 and D2/en2, instead of a single
    ''' Do/en, and it has no Z or Do_To_Di field. Its four W results cross the branches 1 and 2 with
    ''' the _20 and _TS cases.
    ''' </summary>
    Public TEE_Calculation_STD As String = ""
    Public TEE_Item_Name As String = ""
    Public TEE_Description As String = ""
    Public TEE_Geom_Std As String = ""
    Public TEE_D1 As Double = 0
    Public TEE_en1 As Double = 0
    Public TEE_D2 As Double = 0
    Public TEE_en2 As Double = 0
    Public TEE_Welding As String = ""
    Public TEE_C1 As Double = 0
    Public TEE_Mat_Std As String = ""
    Public TEE_Mat_Name As String = ""
    Public TEE_Rp20 As Double = 0
    Public TEE_RpTS As Double = 0
    Public TEE_Rm As Double = 0
    Public TEE_f20 As Double = 0
    Public TEE_fTS As Double = 0
    Public TEE_fTEST As Double = 0
    Public TEE_P_W1 As Double = 0
    Public TEE_P_W2 As Double = 0
    Public TEE_di As Double = 0
    Public TEE_eas As Double = 0
    Public TEE_D1eq As Double = 0
    Public TEE_eab As Double = 0
    Public TEE_D2eq As Double = 0
    Public TEE_ls As Double = 0
    Public TEE_lb1 As Double = 0
    Public TEE_lb2 As Double = 0
    Public TEE_Af As Double = 0
    Public TEE_Ap As Double = 0
    Public TEE_W1_20 As Double = 0
    Public TEE_W2_20 As Double = 0
    Public TEE_W1_TS As Double = 0
    Public TEE_W2_TS As Double = 0
    Public TEE_Factor_20 As Double = 0
    Public TEE_Factor_TS As Double = 0
    Public TEE_MOP As Double = 0

    ''' <summary>
    ''' REDUCER_Model, REDUCER_Type and REDUCER_Welding are Integers starting at 0, whereas
    ''' ELBOW_Welding and TEE_Welding are Strings. Code that copies a welding value between blocks
    ''' therefore needs a conversion.
    ''' </summary>
    Public REDUCER_Calculation_STD As String = ""
    Public REDUCER_Item_Name As String = ""
    Public REDUCER_Description As String = ""
    Public REDUCER_Geom_Std As String = ""
    Public REDUCER_D1 As Double = 0
    Public REDUCER_en1 As Double = 0
    Public REDUCER_D2 As Double = 0
    Public REDUCER_en2 As Double = 0
    Public REDUCER_Alfa As Double = 0
    Public REDUCER_Length As Double = 0
    Public REDUCER_Model As Integer = 0
    Public REDUCER_Type As Integer = 0
    Public REDUCER_Welding As Integer = 0
    Public REDUCER_C1 As Double = 0
    Public REDUCER_Z As Double = 0
    Public REDUCER_Mat_Std As String = ""
    Public REDUCER_Mat_Name As String = ""
    Public REDUCER_Rp20 As Double = 0
    Public REDUCER_RpTS As Double = 0
    Public REDUCER_Rm As Double = 0
    Public REDUCER_f20 As Double = 0
    Public REDUCER_fTS As Double = 0
    Public REDUCER_fTEST As Double = 0
    Public REDUCER_P_W1 As Double = 0
    Public REDUCER_P_W2 As Double = 0
    ''' <summary>
    ''' Minimum values are kept per end, e1min and e2min, for each of the _20 and _TS cases. There
    ''' is only one eord and one Factor per case.
    ''' </summary>
    Public REDUCER_e1min_20 As Double = 0
    Public REDUCER_e2min_20 As Double = 0
    Public REDUCER_e1min_TS As Double = 0
    Public REDUCER_e2min_TS As Double = 0
    Public REDUCER_eord_20 As Double = 0
    Public REDUCER_eord_TS As Double = 0
    Public REDUCER_Factor_20 As Double = 0
    Public REDUCER_Factor_TS As Double = 0
    Public REDUCER_MOP As Double = 0

    ''' <summary>
    ''' Flange_InputTaken and the two Status flags start False. They are separate fields from
    ''' Flange_TYPE01_Status and Flange_TYPE11_Status further down, so setting one pair leaves the
    ''' other pair unchanged.
    ''' </summary>
    Public Flange_InputTaken As Boolean = False
    Public Flange_01_Status As Boolean = False
    Public Flange_11_Status As Boolean = False
    Public FLANGE_Name As String = ""
    Public FLANGE_Calculation_STD As String = ""
    Public FLANGE_Description As String = ""
    Public FLANGE_Geom_Std As String = ""
    Public FLANGE_D As Double = 0
    Public FLANGE_K As Double = 0
    Public FLANGE_L As Double = 0
    Public FLANGE_Bn As Double = 0
    ''' <summary>
    ''' FLANGE_Bs is a String while FLANGE_Bn beside it is a Double. BOLT_Bs below is another,
    ''' independent String field.
    ''' </summary>
    Public FLANGE_Bs As String = ""
    Public FLANGE_A As Double = 0
    Public FLANGE_B1 As Double = 0
    Public FLANGE_C1 As Double = 0
    Public FLANGE_C2 As Double = 0
    Public FLANGE_H2 As Double = 0
    Public FLANGE_H3 As Double = 0
    Public FLANGE_N1 As Double = 0
    Public FLANGE_s As Double = 0
    Public FLANGE_Face_Type As String = ""
    Public FLANGE_d1 As Double = 0
    Public FLANGE_f1 As Double = 0
    Public FLANGE_DeltaB As Double = 0
    Public FLANGE_Aw As Double = 0
    Public FLANGE_g1 As Double = 0
    Public FLANGE_h As Double = 0
    ''' <summary>
    ''' FLANGE_Z is a String, unlike PIPE_Z, ELBOW_Z, REDUCER_Z and DISHEDEND_Z, which are Doubles.
    ''' FLANGE_TYPE05_Z is also a String.
    ''' </summary>
    Public FLANGE_Z As String = ""
    Public FLANGE_Mat_Std As String = ""
    Public FLANGE_Mat_Name As String = ""
    Public FLANGE_Rp20 As Double = 0
    Public FLANGE_RpTS As Double = 0
    Public FLANGE_Rm As Double = 0
    Public FLANGE_f20 As Double = 0
    Public FLANGE_fTS As Double = 0
    Public FLANGE_fTEST As Double = 0
    Public FLANGE_P_W1 As Double = 0
    Public FLANGE_P_W2 As Double = 0

    ''' <summary>
    ''' The gasket values are descriptive strings plus Uz, Uw, gu, m and y, with every number 0 at
    ''' start. FLATENDUDT_02_Uz and FLATENDUDT_02_Uw are separate fields from these.
    ''' </summary>
    Public GASKET_Description As String = ""
    Public GASKET_Geom_Std As String = ""
    Public GASKET_Type As String = ""
    Public GASKET_Uz As Double = 0
    Public GASKET_Uw As Double = 0
    Public GASKET_gu As Double = 0
    Public GASKET_Mat_Std As String = ""
    Public GASKET_Mat_Name As String = ""
    Public GASKET_Mat_m As Double = 0
    Public GASKET_Mat_y As Double = 0

    ''' <summary>
    ''' The bolt block's fb20 and fbTS sit where other blocks keep their f20/fTS pairs.
    ''' </summary>
    Public BOLT_Description As String = ""
    Public BOLT_Geom_Std As String = ""
    Public BOLT_Bs As String = ""
    Public BOLT_Pt As Double = 0
    Public BOLT_db As Double = 0
    Public BOLT_db2 As Double = 0
    Public BOLT_dn As Double = 0
    Public BOLT_As As Double = 0
    Public BOLT_Mat_Std As String = ""
    Public BOLT_Mat_Name As String = ""
    Public BOLT_Rp20 As Double = 0
    Public BOLT_RpTS As Double = 0
    Public BOLT_Rm As Double = 0
    Public BOLT_fb20 As Double = 0
    Public BOLT_fbTS As Double = 0

    ''' <summary>
    ''' Two screw values come with a String type companion each: ScrewMi with ScrewMiType and ScrewV
    ''' with ScrewVType. The remaining three are plain Doubles.
    ''' </summary>
    Public ScrewMi As Double = 0
    Public ScrewMiType As String = ""
    Public ScrewV As Double = 0
    Public ScrewVType As String = ""
    Public ScrewSigmaM As Double = 0
    Public ScrewFB0nom As Double = 0
    Public ScrewMtnom As Double = 0

    ''' <summary>
    ''' Working values under the VARIABLE_ prefix. VARIABLE_K, VARIABLE_A and VARIABLE_C1 are
    ''' distinct from FLANGE_K, FLANGE_A and FLANGE_C1 above, so a change to one never reaches the
    ''' other.
    ''' </summary>
    Public VARIABLE_bo As Double = 0
    Public VARIABLE_ww As Double = 0
    Public VARIABLE_b As Double = 0
    Public VARIABLE_G As Double = 0
    Public VARIABLE_WA As Double = 0
    Public VARIABLE_MA As Double = 0
    Public VARIABLE_ABMin As Double = 0
    Public VARIABLE_ProcentAb As Double = 0
    Public VARIABLE_hD As Double = 0
    Public VARIABLE_hG As Double = 0
    Public VARIABLE_hT As Double = 0
    Public VARIABLE_W As Double = 0
    Public VARIABLE_MBoltA As Double = 0
    Public VARIABLE_CF As Double = 0
    Public VARIABLE_K As Double = 0
    Public VARIABLE_BetaT As Double = 0
    Public VARIABLE_BetaU As Double = 0
    Public VARIABLE_BetaY As Double = 0
    Public VARIABLE_MFlangeA As Double = 0
    Public VARIABLE_BetaF As Double = 0
    Public VARIABLE_BetaV As Double = 0
    Public VARIABLE_Fi As Double = 0
    Public VARIABLE_Lambda As Double = 0
    Public VARIABLE_SigmaH As Double = 0
    Public VARIABLE_SigmaR As Double = 0
    Public VARIABLE_SigmaTeta As Double = 0
    Public VARIABLE_kk As Double = 0
    Public VARIABLE_A As Double = 0
    Public VARIABLE_lo As Double = 0
    ''' <summary>
    ''' VARIABLE_C through VARIABLE_C37, and VARIABLE_E1 through VARIABLE_E6 below, are numbered
    ''' runs of individual fields, not arrays. That makes 38 C fields counting the unnumbered one,
    ''' and code cannot index into them, so each name has to be written out.
    ''' </summary>
    Public VARIABLE_C As Double = 0
    Public VARIABLE_C1 As Double = 0
    Public VARIABLE_C2 As Double = 0
    Public VARIABLE_C3 As Double = 0
    Public VARIABLE_C4 As Double = 0
    Public VARIABLE_C5 As Double = 0
    Public VARIABLE_C6 As Double = 0
    Public VARIABLE_C7 As Double = 0
    Public VARIABLE_C8 As Double = 0
    Public VARIABLE_C9 As Double = 0
    Public VARIABLE_C10 As Double = 0
    Public VARIABLE_C11 As Double = 0
    Public VARIABLE_C12 As Double = 0
    Public VARIABLE_C13 As Double = 0
    Public VARIABLE_C14 As Double = 0
    Public VARIABLE_C15 As Double = 0
    Public VARIABLE_C16 As Double = 0
    Public VARIABLE_C17 As Double = 0
    Public VARIABLE_C18 As Double = 0
    Public VARIABLE_C19 As Double = 0
    Public VARIABLE_C20 As Double = 0
    Public VARIABLE_C21 As Double = 0
    Public VARIABLE_C22 As Double = 0
    Public VARIABLE_C23 As Double = 0
    Public VARIABLE_C24 As Double = 0
    Public VARIABLE_C25 As Double = 0
    Public VARIABLE_C26 As Double = 0
    Public VARIABLE_C27 As Double = 0
    Public VARIABLE_C28 As Double = 0
    Public VARIABLE_C29 As Double = 0
    Public VARIABLE_C30 As Double = 0
    Public VARIABLE_C31 As Double = 0
    Public VARIABLE_C32 As Double = 0
    Public VARIABLE_C33 As Double = 0
    Public VARIABLE_C34 As Double = 0
    Public VARIABLE_C35 As Double = 0
    Public VARIABLE_C36 As Double = 0
    Public VARIABLE_C37 As Double = 0
    Public VARIABLE_E1 As Double = 0
    Public VARIABLE_E2 As Double = 0
    Public VARIABLE_E3 As Double = 0
    Public VARIABLE_E4 As Double = 0
    Public VARIABLE_E5 As Double = 0
    Public VARIABLE_E6 As Double = 0

    ''' <summary>
    ''' Flange results are stored twice under the same seventeen names, once with the _TS suffix and
    ''' once with _Test. The two sets line up name for name, and each starts at 0.
    ''' </summary>
    Public FLANGE_H_TS As Double = 0
    Public FLANGE_HG_TS As Double = 0
    Public FLANGE_HD_TS As Double = 0
    Public FLANGE_HT_TS As Double = 0
    Public FLANGE_WOP_TS As Double = 0
    Public FLANGE_ABMin_TS As Double = 0
    Public FLANGE_MOP_TS As Double = 0
    Public FLANGE_MFlange_TS As Double = 0
    Public FLANGE_SigmaH_TS As Double = 0
    Public FLANGE_SigmaR_TS As Double = 0
    Public FLANGE_SigmaTeta_TS As Double = 0
    Public FLANGE_ProcentW1_TS As Double = 0
    Public FLANGE_ProcentW2_TS As Double = 0
    Public FLANGE_ProcentW3_TS As Double = 0
    Public FLANGE_ProcentW4_TS As Double = 0
    Public FLANGE_ProcentW5_TS As Double = 0
    Public FLANGE_Procent_TS As Double = 0
    Public FLANGE_H_Test As Double = 0
    Public FLANGE_HG_Test As Double = 0
    Public FLANGE_HD_Test As Double = 0
    Public FLANGE_HT_Test As Double = 0
    Public FLANGE_WOP_Test As Double = 0
    Public FLANGE_ABMin_Test As Double = 0
    Public FLANGE_MOP_Test As Double = 0
    Public FLANGE_MFlange_Test As Double = 0
    Public FLANGE_SigmaH_Test As Double = 0
    Public FLANGE_SigmaR_Test As Double = 0
    Public FLANGE_SigmaTeta_Test As Double = 0
    Public FLANGE_ProcentW1_Test As Double = 0
    Public FLANGE_ProcentW2_Test As Double = 0
    Public FLANGE_ProcentW3_Test As Double = 0
    Public FLANGE_ProcentW4_Test As Double = 0
    Public FLANGE_ProcentW5_Test As Double = 0
    Public FLANGE_Procent_Test As Double = 0

    ''' <summary>
    ''' The type 05 flange block repeats most FLANGE_ fields under its own prefix and adds
    ''' FLANGE_TYPE05_C4. It has no DeltaB, Aw, g1 or h fields.
    ''' </summary>
    Public Flange_TYPE01_Status As Boolean = False
    Public Flange_TYPE11_Status As Boolean = False
    Public FLANGE_TYPE05_Name As String = ""
    Public FLANGE_TYPE05_Calculation_STD As String = ""
    Public FLANGE_TYPE05_Description As String = ""
    Public FLANGE_TYPE05_Geom_Std As String = ""
    Public FLANGE_TYPE05_D As Double = 0
    Public FLANGE_TYPE05_K As Double = 0
    Public FLANGE_TYPE05_L As Double = 0
    Public FLANGE_TYPE05_Bn As Double = 0
    Public FLANGE_TYPE05_Bs As String = ""
    Public FLANGE_TYPE05_A As Double = 0
    Public FLANGE_TYPE05_B1 As Double = 0
    Public FLANGE_TYPE05_C1 As Double = 0
    Public FLANGE_TYPE05_C2 As Double = 0
    Public FLANGE_TYPE05_C4 As Double = 0
    Public FLANGE_TYPE05_H2 As Double = 0
    Public FLANGE_TYPE05_H3 As Double = 0
    Public FLANGE_TYPE05_N1 As Double = 0
    Public FLANGE_TYPE05_s As Double = 0
    ''' <summary>
    ''' This field starts as CStr(0), the one-character string "0", whereas FLANGE_Face_Type starts
    ''' as "". An emptiness test on the face type therefore gives different results for the two
    ''' blocks before either is assigned.
    ''' </summary>
    Public FLANGE_TYPE05_Face_Type As String = CStr(0)
    Public FLANGE_TYPE05_d1 As Double = 0
    Public FLANGE_TYPE05_f1 As Double = 0
    Public FLANGE_TYPE05_Z As String = ""
    Public FLANGE_TYPE05_Mat_Std As String = ""
    Public FLANGE_TYPE05_Mat_Name As String = ""
    Public FLANGE_TYPE05_Rp20 As Double = 0
    Public FLANGE_TYPE05_RpTS As Double = 0
    Public FLANGE_TYPE05_Rm As Double = 0
    Public FLANGE_TYPE05_f20 As Double = 0
    Public FLANGE_TYPE05_fTS As Double = 0
    Public FLANGE_TYPE05_fTEST As Double = 0
    Public FLANGE_TYPE05_P_W1 As Double = 0
    Public FLANGE_TYPE05_P_W2 As Double = 0
    ''' <summary>
    ''' Type 05 results are grouped by case: gasket values, then _Assembly, _Design and _Test.
    ''' Assembly keeps ea, eaord and a Procent, while Design and Test each keep ep, epord, e1, e1ord
    ''' and a Procent.
    ''' </summary>
    Public FLANGE_TYPE05_FA As Double = 0
    Public FLANGE_TYPE05_Gasket_w As Double = 0
    Public FLANGE_TYPE05_Gasket_bo As Double = 0
    Public FLANGE_TYPE05_Gasket_b As Double = 0
    Public FLANGE_TYPE05_Gasket_Dp As Double = 0
    Public FLANGE_TYPE05_Dt As Double = 0
    Public FLANGE_TYPE05_eMAX As Double = 0
    Public FLANGE_TYPE05_Utilization As Double = 0
    Public FLANGE_TYPE05_ea_Assembly As Double = 0
    Public FLANGE_TYPE05_eaord_Assembly As Double = 0
    Public FLANGE_TYPE05_Procent_Assembly As Double = 0
    Public FLANGE_TYPE05_ep_Design As Double = 0
    Public FLANGE_TYPE05_epord_Design As Double = 0
    Public FLANGE_TYPE05_e1_Design As Double = 0
    Public FLANGE_TYPE05_e1ord_Design As Double = 0
    Public FLANGE_TYPE05_Procent_Design As Double = 0
    Public FLANGE_TYPE05_ep_Test As Double = 0
    Public FLANGE_TYPE05_epord_Test As Double = 0
    Public FLANGE_TYPE05_e1_Test As Double = 0
    Public FLANGE_TYPE05_e1ord_Test As Double = 0
    Public FLANGE_TYPE05_Procent_Test As Double = 0

    ''' <summary>
    ''' Besides Do and en, the dished end block holds two radii and two heights (R1, R2, H1, H2) and
    ''' keeps Di as its own Double.
    ''' </summary>
    Public DISHEDEND_Calculation_STD As String = ""
    Public DISHEDEND_Item_Name As String = ""
    Public DISHEDEND_Description As String = ""
    Public DISHEDEND_Geom_Std As String = ""
    Public DISHEDEND_Do As Double = 0
    Public DISHEDEND_en As Double = 0
    Public DISHEDEND_R1 As Double = 0
    Public DISHEDEND_R2 As Double = 0
    Public DISHEDEND_H1 As Double = 0
    Public DISHEDEND_H2 As Double = 0
    Public DISHEDEND_C1 As Double = 0
    Public DISHEDEND_Z As Double = 0
    Public DISHEDEND_Di As Double = 0
    Public DISHEDEND_Mat_Std As String = ""
    Public DISHEDEND_Mat_Name As String = ""
    Public DISHEDEND_Rp20 As Double = 0
    Public DISHEDEND_RpTS As Double = 0
    Public DISHEDEND_Rm As Double = 0
    Public DISHEDEND_f20 As Double = 0
    Public DISHEDEND_fTS As Double = 0
    Public DISHEDEND_fTEST As Double = 0
    ''' <summary>
    ''' DISHEDEND_W1 to DISHEDEND_W8 are eight separate Booleans, all False at start, whereas
    ''' DISHEDEND_P_W1 and DISHEDEND_P_W2 further down are Doubles. The shared W naming does not
    ''' mean the fields share a type.
    ''' </summary>
    Public DISHEDEND_W1 As Boolean = False
    Public DISHEDEND_W2 As Boolean = False
    Public DISHEDEND_W3 As Boolean = False
    Public DISHEDEND_W4 As Boolean = False
    Public DISHEDEND_W5 As Boolean = False
    Public DISHEDEND_W6 As Boolean = False
    Public DISHEDEND_W7 As Boolean = False
    Public DISHEDEND_W8 As Boolean = False
    ''' <summary>
    ''' The nine factor fields all start at 0. DISHEDEND_Z_Factor is separate from DISHEDEND_Z
    ''' above.
    ''' </summary>
    Public DISHEDEND_Beta_Factor As Double = 0
    Public DISHEDEND_Beta006_Factor As Double = 0
    Public DISHEDEND_Beta01_Factor As Double = 0
    Public DISHEDEND_Beta02_Factor As Double = 0
    Public DISHEDEND_Y_Factor As Double = 0
    Public DISHEDEND_Z_Factor As Double = 0
    Public DISHEDEND_X_Factor As Double = 0
    Public DISHEDEND_N_Factor As Double = 0
    Public DISHEDEND_K_Factor As Double = 0
    Public DISHEDEND_P_W1 As Double = 0
    Public DISHEDEND_P_W2 As Double = 0
    ''' <summary>
    ''' For each of the _TS and _20 cases the block keeps es, ekny, eknb, emin, eord and Factor in
    ''' the same order. PS, Pkny, Pknb and MOP follow as single values.
    ''' </summary>
    Public DISHEDEND_es_TS As Double = 0
    Public DISHEDEND_ekny_TS As Double = 0
    Public DISHEDEND_eknb_TS As Double = 0
    Public DISHEDEND_emin_TS As Double = 0
    Public DISHEDEND_eord_TS As Double = 0
    Public DISHEDEND_Factor_TS As Double = 0
    Public DISHEDEND_es_20 As Double = 0
    Public DISHEDEND_ekny_20 As Double = 0
    Public DISHEDEND_eknb_20 As Double = 0
    Public DISHEDEND_emin_20 As Double = 0
    Public DISHEDEND_eord_20 As Double = 0
    Public DISHEDEND_Factor_20 As Double = 0
    Public DISHEDEND_PS As Double = 0
    Public DISHEDEND_Pkny As Double = 0
    Public DISHEDEND_Pknb As Double = 0
    Public DISHEDEND_MOP As Double = 0

    ''' <summary>
    ''' The first flat end block carries two Boolean geometry switches, both False at start, and its
    ''' own X, Z and A factors.
    ''' </summary>
    Public FLATENDUDT_01_Calculation_STD As String = ""
    Public FLATENDUDT_01_Item_Name As String = ""
    Public FLATENDUDT_01_Description As String = ""
    Public FLATENDUDT_01_Do As Double = 0
    Public FLATENDUDT_01_en1 As Double = 0
    Public FLATENDUDT_01_en2 As Double = 0
    Public FLATENDUDT_01_Dmax As Double = 0
    Public FLATENDUDT_01_Di As Double = 0
    Public FLATENDUDT_01_C1 As Double = 0
    Public FLATENDUDT_01_Geometry_W1 As Boolean = False
    Public FLATENDUDT_01_Geometry_W2 As Boolean = False
    Public FLATENDUDT_01_Mat_Std As String = ""
    Public FLATENDUDT_01_Mat_Name As String = ""
    Public FLATENDUDT_01_Rp20 As Double = 0
    Public FLATENDUDT_01_RpTS As Double = 0
    Public FLATENDUDT_01_Rm As Double = 0
    Public FLATENDUDT_01_f20 As Double = 0
    Public FLATENDUDT_01_fTS As Double = 0
    Public FLATENDUDT_01_fTEST As Double = 0
    Public FLATENDUDT_01_X_Factor As Double = 0
    Public FLATENDUDT_01_Z_Factor As Double = 0
    Public FLATENDUDT_01_A_Factor As Double = 0
    Public FLATENDUDT_01_P_W1 As Double = 0
    Public FLATENDUDT_01_P_W2 As Double = 0
    Public FLATENDUDT_01_emin_TS As Double = 0
    Public FLATENDUDT_01_eord_TS As Double = 0
    Public FLATENDUDT_01_Factor_TS As Double = 0
    Public FLATENDUDT_01_emin_20 As Double = 0
    Public FLATENDUDT_01_eord_20 As Double = 0
    Public FLATENDUDT_01_Factor_20 As Double = 0
    Public FLATENDUDT_01_MOP As Double = 0

    ''' <summary>
    ''' The second flat end block uses Uz, Uw and Du where the first uses Do, en2 and Di. It has no
    ''' geometry switches.
    ''' </summary>
    Public FLATENDUDT_02_Calculation_STD As String = ""
    Public FLATENDUDT_02_Item_Name As String = ""
    Public FLATENDUDT_02_Description As String = ""
    Public FLATENDUDT_02_Uz As Double = 0
    Public FLATENDUDT_02_Uw As Double = 0
    Public FLATENDUDT_02_en1 As Double = 0
    Public FLATENDUDT_02_Dmax As Double = 0
    Public FLATENDUDT_02_Du As Double = 0
    Public FLATENDUDT_02_C1 As Double = 0
    Public FLATENDUDT_02_Mat_Std As String = ""
    Public FLATENDUDT_02_Mat_Name As String = ""
    Public FLATENDUDT_02_Rp20 As Double = 0
    Public FLATENDUDT_02_RpTS As Double = 0
    Public FLATENDUDT_02_Rm As Double = 0
    Public FLATENDUDT_02_f20 As Double = 0
    Public FLATENDUDT_02_fTS As Double = 0
    Public FLATENDUDT_02_fTEST As Double = 0
    Public FLATENDUDT_02_X_Factor As Double = 0
    Public FLATENDUDT_02_Z_Factor As Double = 0
    Public FLATENDUDT_02_A_Factor As Double = 0
    Public FLATENDUDT_02_P_W1 As Double = 0
    Public FLATENDUDT_02_P_W2 As Double = 0
    Public FLATENDUDT_02_emin_TS As Double = 0
    Public FLATENDUDT_02_eord_TS As Double = 0
    Public FLATENDUDT_02_Factor_TS As Double = 0
    Public FLATENDUDT_02_emin_20 As Double = 0
    Public FLATENDUDT_02_eord_20 As Double = 0
    Public FLATENDUDT_02_Factor_20 As Double = 0
    Public FLATENDUDT_02_MOP As Double = 0

    ''' <summary>
    ''' Field initialisers run after the implicit base Form constructor and before this body, so
    ''' every default above is already set when InitializeComponent builds the controls. Code that
    ''' reads a control must come after that call.
    ''' </summary>
    Public Sub New()

        ' Ten wywołanie jest wymagane przez projektanta.
        InitializeComponent()

        ' Dodaj wszelkie inicjalizacje po wywołaniu funkcji InitializeComponent().

    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode marks this override as non-user code, so with Just My Code enabled the
    ''' debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only when disposing is True, which means an
            ' explicit Dispose call rather than finalisation, and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures that Form's own cleanup runs even if releasing the components
            ' throws. Without the Try block, such an exception would skip base disposal.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
