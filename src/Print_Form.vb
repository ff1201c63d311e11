<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wymagane przez Projektanta formularzy systemu Windows
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, handlers can bind through Handles clauses. Assigning a new control to one
    ''' of these fields detaches those handlers from the old object and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents GroupBox_Printer As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Printer As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Printer As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Numeric As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Section As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_PrintPage As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown_Numeric As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' This field has the same name as System.Drawing.Printing.PrintDocument, so inside the class
    ''' the bare name means the field. The type must be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The same applies to PrintPreviewDialog: the bare name refers to this field, not to the type.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DataGridView_Lista As System.Windows.Forms.DataGridView
    Friend WithEvents Label_PrintLanguage As System.Windows.Forms.Label
    Friend WithEvents ComboBox_PrintLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label_PrintTemplate As System.Windows.Forms.Label
    Friend WithEvents ComboBox_PrintTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_NO As System.Windows.Forms.Button
    Friend WithEvents Button_Preview As System.Windows.Forms.Button

    'To będzie Flaga Która mówi o wybraniu podstron

    'Do Listy Obliczeń

    'Drukowanie
    Public X_0 As Long               'Początek osi X DrawLine
    Public Y_0 As Long               'Początek osi Y DrawLine

    Public X_1 As Long               'Koniec osi X DrawLine
    Public X_2 As Long               'Koniec osi X DrawLine

    Public Y_1 As Long               'Koniec osi y DrawLine
    Public Y_2 As Long               'Koniec osi y DrawLine

    Public Cur_X As Long             'Ustawienie kursora x
    Public Cur_Y As Long             'Ustawienie kursora y


    Public Page_Szerokosc As Long    'Szerokość sztrony A4
    Public Page_Wysokosc As Long     'Wysokość sztrony A4

    'Liczbowe

    Const Cover_PageQty As Integer = 1
    ''' <summary>
    ''' A Const without a modifier is Private and fixed at compile time. Changing a section's value
    ''' means editing it here and rebuilding.
    ''' </summary>
    Const PED_PageQty As Integer = 1
    Const ModuleSEP_PageQty As Integer = 1
    Const ModuleA_PageQty As Integer = 2
    Const ModuleA2_PageQty As Integer = 3
    Const ModuleBProductionType_PageQty As Integer = 5
    Const ModuleBDesignType_PageQty As Integer = 4
    Const ModuleC2_PageQty As Integer = 2
    Const ModuleD_PageQty As Integer = 5
    Const ModuleD1_PageQty As Integer = 6
    Const ModuleE_PageQty As Integer = 5
    Const ModuleE1_PageQty As Integer = 6
    Const ModuleF_PageQty As Integer = 2
    Const ModuleG_PageQty As Integer = 3
    Const ModuleH_PageQty As Integer = 6
    Const ModuleH1_PageQty As Integer = 8
    Const Pipe_PageQty As Integer = 2
    Const Elbow_PageQty As Integer = 3
    Const Reducer_PageQty As Integer = 3
    Const Tee_PageQty As Integer = 3
    Const Flange05_PageQty As Integer = 6
    Const DishedEnd_PageQty As Integer = 4
    Const FlatEndUDT_01_PageQty As Integer = 3
    Const FlatEndUDT_02_PageQty As Integer = 3
    Const Remarks_PageQty As Integer = 1
    Const NamePlate_PageQty As Integer = 1
    Const BoltTightening_PageQty As Integer = 2
    Const BoltReport4Qty_PageQty As Integer = 2
    Const BoltReport8Qty_PageQty As Integer = 2
    Const BoltReport12Qty_PageQty As Integer = 2
    Const BoltReport16Qty_PageQty As Integer = 2
    Const BoltReport20Qty_PageQty As Integer = 2
    Const BoltReport24Qty_PageQty As Integer = 2
    Const BoltReport28Qty_PageQty As Integer = 2
    ''' <summary>
    ''' From 32 bolts the value rises to 3, against 2 for every report from 4 to 28 bolts.
    ''' </summary>
    Const BoltReport32Qty_PageQty As Integer = 3
    Const BoltReport36Qty_PageQty As Integer = 3
    Const BoltReport40Qty_PageQty As Integer = 3
    Const TestDetermination_PageQty As Integer = 1
    Const DesignValidation_PageQty As Integer = 2
    Const FinalDocumentation_PageQty As Integer = 1

    Const PressureTest_PageQty As Integer = 3
    Const PressureTestReport_PageQty As Integer = 2
    Const PressureTestAppendix_PageQty As Integer = 1
    Const DesignComplianceDeclaration_PageQty As Integer = 1
    Const ExecutionComplianceDeclaration_PageQty As Integer = 1
    'Liczbowe

    '//////	 Bardzo istotne informacje    


    '///////
    '*************************************************
    '%  P E R M A N E N T    V A R I A B L E S
    '*************************************************
    '************  PIPE  *****************************
    '************ END PIPE **************************
    '************ ELBOW *****************************
    '************ END ELBOW *************************
    ' ************  TEE  *****************************
    '************ END TEE **************************
    '************ REDUCER **************************
    '************ END REDUCER **************************
    '************  FLANGE *****************************

    'Uszczelki

    ' Śruby

    'Wyniki Obliczeń Kołnierzy 01 i 11

    '************ END FLANGE **************************
    '************  Flange_TYPE_05 *****************************

    'Gasket

    'Results

    '************  END Flange_TYPE_05 *****************************
    '************  D I S H E D E N D*****************************

    '************  END D I S H E D E N D*****************************

    '************  FLATENDUDT_01*****************************
    '************  END FLATENDUDT_01*****************************

    '************  FLATENDUDT_02  *****************************
    '************  END FLATENDUDT_02  *****************************

End Class
