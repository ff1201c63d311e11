''' <summary>
''' Holds the shared layout constants, fonts, brushes, lookup lists and defaults of the printing and
''' calculation code, together with routines that draw report tables cell by cell on a
''' PrintPageEventArgs page. Each table routine works out one cell rectangle in the shared Cell_Rec
''' from millimetre widths converted by Convert_MMToPoint, then fills it, frames it and writes its
''' text through Cell_DrawString. It then resets Print_Form.Cur_X to the left margin and moves
''' Print_Form.Cur_Y down only when the span ends on the table's last column or is 0. So a row's
''' cells may be drawn in any order, but the row must end with a cell whose EndCol closes it. The
''' module also wraps text into rows, draws rules, converts units, computes fitting tolerances and
''' elliptical head values, moves the pipe-item grid to and from a spreadsheet through COM
''' automation, collects distinct bolt sets from flange items, and opens documents and a mail link
''' through xdg-open.
''' </summary>
Module Module_STD

    ''' <summary>
    ''' Layout of the general report page in millimetres. The four column widths 15 + 140 + 5 + 40
    ''' add up to the 200 of Table_MaxWidth and LineLength. PrintText_STD repeats these widths as
    ''' literals, so changing a constant here does not move the printed columns.
    ''' </summary>
    Public Structure Print_STD_SetUp
        Public Const Table_MaxWidth As Integer = 200
        Public Const Row_Height = 7 '[mm]
        Public Const RowEmpty_Height = 5 '[mm]
        Public Const Column_01_Width = 15 '[mm]
        Public Const Column_02_Width = 140 '[mm]
        Public Const Column_03_Width = 5 '[mm]
        Public Const Column_04_Width = 40 '[mm]
        Public Const Header_Height_MM = 35
        Public Const Footer_Height_MM = 15
        Public Const LineLength = 200
        Public Const Picture_Szer_MM = 30
        Public Const Picture_Wys_MM = 30
        Public Const LOGO_Wys_MM = 15
        ''' <summary>
        ''' The fonts below do not read Font_Name; each repeats the family name as a literal, so a
        ''' different family has to be written into every constructor.
        ''' </summary>
        Public Const Font_Name = "Arial CE"
        ''' <summary>
        ''' Shared fonts are built once, when a shared field of this structure is first read, and
        ''' Print_Form.Page_Scale is read at that moment. A later change of the scale does not
        ''' resize them. Each size is a point size times that scale: 12 at a scale of 1.5 gives 18.
        ''' </summary>
        Public Shared Font_Normal_12 As New Font("Arial CE", 12 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_14 As New Font("Arial CE", 14 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_16 As New Font("Arial CE", 16 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Bold_12 As New Font("Arial CE", 12 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_14 As New Font("Arial CE", 14 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_16 As New Font("Arial CE", 16 * Print_Form.Page_Scale, FontStyle.Bold)

        ''' <summary>
        ''' The 10 and 11 point fonts follow the same rule: they are scaled by Page_Scale once, at
        ''' first use.
        ''' </summary>
        Public Shared Font_Normal_10 As New Font("Arial CE", 10 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_11 As New Font("Arial CE", 11 * Print_Form.Page_Scale, FontStyle.Regular)

        Public Shared Font_Bold_10 As New Font("Arial CE", 10 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_11 As New Font("Arial CE", 11 * Print_Form.Page_Scale, FontStyle.Bold)

        ''' <summary>
        ''' These fill brushes are shared by every print. The table routines skip the fill only for
        ''' the Brushes.White instance, so any of these colours is always painted, including the
        ''' near-white Colour_01.
        ''' </summary>
        Public Shared Colour_01 As Brush = New SolidBrush(Color.FromArgb(242, 242, 242))
        Public Shared Colour_02 As Brush = New SolidBrush(Color.FromArgb(165, 165, 165))
        Public Shared Colour_03 As Brush = New SolidBrush(Color.FromArgb(0, 128, 192))
        Public Shared Colour_04 As Brush = New SolidBrush(Color.FromArgb(0, 128, 128))
        Public Shared Colour_05 As Brush = New SolidBrush(Color.FromArgb(128, 64, 64))
        Public Shared Colour_06 As Brush = New SolidBrush(Color.FromArgb(128, 128, 192))
        ''' <summary>
        ''' Reading SeparatorChar starts SpecialChar's shared initialisation, which builds its fonts
        ''' too, because the value is copied from SpecialChar.Character_01 while this structure
        ''' initialises.
        ''' </summary>
        Public Shared SeparatorChar As String = SpecialChar.Character_01

    End Structure

    ''' <summary>
    ''' Fonts of the family named by Font_Name, each scaled by Print_Form.Page_Scale at first use in
    ''' the same way as those of Print_STD_SetUp, with a set of one-character strings kept beside
    ''' them.
    ''' </summary>
    Public Structure SpecialChar
        Public Const Font_Name = "Symbol"
        Public Shared Font_Normal_11 As New Font("Symbol", 11 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_12 As New Font("Symbol", 12 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_14 As New Font("Symbol", 14 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Normal_16 As New Font("Symbol", 16 * Print_Form.Page_Scale, FontStyle.Regular)
        Public Shared Font_Bold_11 As New Font("Symbol", 11 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_12 As New Font("Symbol", 12 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_14 As New Font("Symbol", 14 * Print_Form.Page_Scale, FontStyle.Bold)
        Public Shared Font_Bold_16 As New Font("Symbol", 16 * Print_Form.Page_Scale, FontStyle.Bold)
        ''' <summary>
        ''' The Character fields have no As clause, so they are Object fields holding these strings;
        ''' Character_01 is also the separator taken by Print_STD_SetUp.
        ''' </summary>
        Public Shared Character_01 = "-"
        Public Shared Character_02 = "·"
        Public Shared Character_03 = "Þ"
        Public Shared Character_04 = "®"
        Public Shared Character_05 = "¨"
    End Structure

    ''' <summary>
    ''' Basic data table of the bolt report: 100 + 85 = 185 mm, the same widths
    ''' PrintBoltReport_BasicDataTable writes as literals.
    ''' </summary>
    Public Structure BoltReport_BasicDataTable_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const Row_Height As Integer = 8 '[mm]
        Public Const Column_01_Width As Integer = 100 '[mm]
        Public Const Column_02_Width As Integer = 85 '[mm]
    End Structure

    ''' <summary>
    ''' Tightening table: 25 + 20 + 4 × 35 = 185 mm in PrintBoltReport_TighteningTable. Its columns
    ''' 4 to 6 have the same 35 mm as Column_03_Width, which is the last width listed here.
    ''' </summary>
    Public Structure BoltReport_TighteningTable_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const HeaderRow_Height As Integer = 10 '[mm]
        Public Const Row_Height As Integer = 8 '[mm]
        Public Const Column_01_Width As Integer = 25 '[mm]
        Public Const Column_02_Width As Integer = 20 '[mm]
        Public Const Column_03_Width As Double = 35 '[mm]
    End Structure

    ''' <summary>
    ''' Three equal columns, each about 185 / 3 mm. PrintBoltReport_ValidateTable computes 185 / 3
    ''' itself rather than reading these values.
    ''' </summary>
    Public Structure BoltReport_ValidateTable_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const HeaderRow_Height As Integer = 25 '[mm]
        Public Const Row_Height As Integer = 8 '[mm]
        Public Const Column_01_Width As Double = 61.666666666666664 '[mm]
        Public Const Column_02_Width As Double = 61.666666666666664 '[mm]
        Public Const Column_03_Width As Double = 61.66666666666668 '[mm]
    End Structure

    ''' <summary>
    ''' Bolt tightening table: 25 + 4 × 40 = 185 mm, as drawn by PrintBoltTightening_Table.
    ''' </summary>
    Public Structure BoltTightening_Table_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const HeaderRow_Height As Integer = 10 '[mm]
        Public Const Row_Height As Integer = 8 '[mm]
        Public Const Column_01_Width As Integer = 25 '[mm]
        Public Const Column_02_Width As Double = 40 '[mm]
        Public Const Column_03_Width As Double = 40 '[mm]
        Public Const Column_04_Width As Double = 40 '[mm]
        Public Const Column_05_Width As Double = 40 '[mm]
    End Structure

    ''' <summary>
    ''' Two layouts share the same 185 mm: a two-column row of 80 + 105 mm and a three-column row of
    ''' thirds. Column_33_Width is named after the print routine's column code 33, the last third.
    ''' </summary>
    Public Structure DesignDeclarationCompliance_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const Column_01_Width As Integer = 80 '[mm]
        Public Const Column_02_Width As Integer = 105 '[mm]
        Public Const Column_33_Width As Double = 61.666666666666664 '[mm]
    End Structure

    ''' <summary>
    ''' Same widths and codes as DesignDeclarationCompliance_SetUp, for
    ''' PrintExecutionDeclarationCompliance_Table.
    ''' </summary>
    Public Structure ExecutionDeclarationCompliance_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const Column_01_Width As Integer = 80 '[mm]
        Public Const Column_02_Width As Integer = 105 '[mm]
        Public Const Column_33_Width As Double = 61.666666666666664 '[mm]
    End Structure

    ''' <summary>
    ''' Pressure test appendix: 15 + 4 × 25 + 2 × 35 = 185 mm over seven columns.
    ''' PrintPressureTestAppendix_Table repeats these widths as literals.
    ''' </summary>
    Public Structure PressureTestAppendix_Table_SetUp
        Public Const Table_MaxWidth As Integer = 185
        Public Const HeaderRow_Height As Integer = 15 '[mm]
        Public Const Row_Height As Integer = 10 '[mm]
        Public Const Column_01_Width As Integer = 15 '[mm]
        Public Const Column_02_Width As Integer = 25 '[mm]
        Public Const Column_03_Width As Integer = 25 '[mm]
        Public Const Column_04_Width As Integer = 25 '[mm]
        Public Const Column_05_Width As Integer = 25 '[mm]
        Public Const Column_06_Width As Integer = 35 '[mm]
        Public Const Column_07_Width As Integer = 35 '[mm]
    End Structure

    ''' <summary>
    ''' TextJustify codes of PrintText_STD; LeftAlignment is the 4 that the print modules pass as a literal.
    ''' </summary>
    Public Enum Cell_Alignment
        LeftAlignment = 4
    End Enum
    ''' <summary>
    ''' STD, at 0, is the only template index declared.
    ''' </summary>
    Public Enum eTemplateIndex
        STD = 0
    End Enum
    ''' <summary>
    ''' Row order of Lista_00.TestPressureType (ComboBox_TestPressureType).
    ''' </summary>
    Public Enum TestPressureType
        Hydrostaticky_Test = 0
        Pneumaticky_Test = 1
    End Enum

    ''' <summary>
    ''' Demo is a compile-time constant that is True because App_Type is "DEMO". Any branch on it is
    ''' decided when the program is compiled, not at run time.
    ''' </summary>
    Public Const App_Type As String = "DEMO"
    Public Const Demo As Boolean = (App_Type = "DEMO")
    Public Const Demo_Date_Year As Integer = 2025
    Public Const Demo_Date_Month As Integer = 12
    Public Const Demo_Date_Day As Integer = 30
    ''' <summary>
    ''' These are plain mutable fields rather than constants, so any code can replace the texts
    ''' while the program runs.
    ''' </summary>
    Public Error_Text As String = "ERROR"
    Public Utilization_Failed As String = "----"
    Public WWW_Adress As String = "www.example-software.example"
    Public E_Mail_Adress As String = "contact@example-software.example"

    ''' <summary>
    ''' Master_Folder has no initial value and stays Nothing until assigned. The folder names after
    ''' it have no As clause, so they are Object fields, each ending in a backslash.
    ''' </summary>
    Public Master_Folder As String
    Public Data_Dir = "Data\", Logo_Dir = "Logo\", PDF_Dir = "PDF\"

    ''' <summary>
    ''' File_AttFix has the "description|pattern" shape of a file dialog filter and starts with a
    ''' space. File_ID and File_Ver are Object fields holding a string and an Integer.
    ''' </summary>
    Public File_ID = "PipeCount", File_Ver = 7, File_AttFix = " (*.pcl)|*.pcl"
    Public Normy_ID_File As Object = "Lista_Norm", Normy_File As Object = "Standards"
    Public Normy_Event As Boolean
    Public Structure Baza_Norm
        Public ID As String
        Public NormName As String
        Public NormFile As String
        Public NormDescription As String
        Public NormItem As String
        Public NormMaterial As String
        Public NormDim As String
        Public PDFFile As String
    End Structure

    ''' <summary>
    ''' Normy, Fluid and MaterialGroup are declared without bounds, so each is Nothing until code
    ''' elsewhere ReDims or assigns it.
    ''' </summary>
    Public Normy() As Baza_Norm
    Public Fluid_ID_File As Object = "FluidData", Fluid_File As Object = "Fluid"
    Public Fluid_Event As Boolean
    Public Fluid() As String

    Public MaterialGroup_ID_File As Object = "MaterialGroup", MaterialGroup_File As Object = "CEN_ISO_TR-20172"
    Public MaterialGroup_Event As Boolean
    Public Structure Baza_MaterialGroup
        Public MaterialName As String
        Public MaterialNo As String
        Public MaterialGroup As String
        Public MaterialStandard As String
    End Structure
    Public MaterialGroup() As Baza_MaterialGroup

    ''' <summary>
    ''' Z factors are kept as text with a comma as the decimal mark, so turning them into numbers
    ''' depends on a culture that reads the comma that way.
    ''' </summary>
    Public Z_Factor_List = New String(2) {"1", "0,85", "0,7"}
    ''' <summary>
    ''' Each list is a two-dimensional Object array of {label, code} rows, with the code in column 1
    ''' equal to the row index. For example, FittingType_List(3, 0) is "Form 1" and
    ''' FittingType_List(3, 1) is 3. In New Object(n, 1), n is the last row index, one less than the
    ''' row count.
    ''' </summary>
    Public WeldingType_List = New Object(1, 1) {{"Smooth", 0}, {"Welded", 1}}
    Public MaterialType_List = New Object(2, 1) {{"NoneAustenitic", 0}, {"Austenitic", 1}, {"CastingSteel", 2}}
    Public FittingGoup_List = New Object(2, 1) {{"Elbow", 0}, {"Reducer", 1}, {"Tee", 2}}
    Public FittingType_List = New Object(7, 1) {{"None", 0}, {"Type A", 1}, {"Type B", 2}, {"Form 1", 3}, {"Form 2", 4}, {"Straight", 5}, {"Pulled", 6}, {"Welded", 7}}
    Public ElbowModel_List = New Object(2, 1) {{"2D", 0}, {"3D", 1}, {"5D", 2}}
    Public ReducerModel_List = New Object(1, 1) {{"Concentric", 0}, {"Eccentric", 1}}
    Public TeeModel_List = New Object(1, 1) {{"Equal Tee", 0}, {"Reducing Tee", 1}}
    Public FlangeType_List = New Object(2, 1) {{"Type 01", 0}, {"Type 05", 1}, {"Type 11", 2}}
    Public FaceType_List = New Object(2, 1) {{"Type A", 0}, {"Type B1", 1}, {"Type B2", 2}}

    ''' <summary>
    ''' One bolt set gathered by BoltTightening_List_Update: size and material with their standards,
    ''' the two combo-box indices kept as Bolt_ScrewMi and Bolt_ScrewV, and the moment from the
    ''' form's text box converted to Double.
    ''' </summary>
    Public Structure BoltTightening
        Public Bolt_Size As String
        Public Bolt_Size_STD As String
        Public Bolt_Material As String
        Public Bolt_Material_STD As String
        Public Bolt_ScrewMi As Integer
        Public Bolt_ScrewV As Integer
        Public Bolt_ScrewMTnom As Double
    End Structure
    ''' <summary>
    ''' Filled by BoltTightening_List_Update with entries at 0 to UBound − 1 and one blank slot at
    ''' UBound, so the number of sets is UBound(BoltTightening_List).
    ''' </summary>
    Public BoltTightening_List() As BoltTightening
    ''' <summary>
    ''' EllipticalHead uses this as kg/m³ while working in metres, so its mass comes out in
    ''' kilograms.
    ''' </summary>
    Public Const SteelDensity = 7850 '[kg/m3]
    Public Const WaterDensity = 997 '[kg/m3]


    ''' <summary>
    ''' Defaults in the units noted beside them; FluidDensity_Default holds the same number as
    ''' WaterDensity but is a separate, changeable variable.
    ''' </summary>
    Public FluidDensity_Default As Double = 997 '[kg/m3]
    Public DesignPressure_Default As Double = 1 '[bar]
    Public DesignTemperatur_Default As Double = 25 '[°C]
    Public C0Factor_Default As Double = 0 '[mm]
    Public C2Factor_Default As Double = 0 '[mm]
    Public Insulation_Default As Double = 0 '[mm]

    Public Structure Units
        Public Const Length = "[mm]"
        Public Const Weight = "[kg]"
        Public Const DegreeC = "[°C]"
        Public Const Pressure = "[bar]"
        Public Const Strength = "[MPa]"
        Public Const SQRLength = "[mm²]"
        Public Const Precent = "[%]"
        Public Const Angle = "[°]"
        Public Const Density = "[kg/m³]"
        Public Const Force = "[N]"
        Public Const Moment = "[Nm]"
    End Structure

    ''' <summary>
    ''' Form fonts take the family of Control.DefaultFont at fixed sizes of 9.5 and 20 points and do
    ''' not depend on Print_Form.Page_Scale.
    ''' </summary>
    Public Form_STD_NormalFont As New Font(Control.DefaultFont.Name, 9.5, FontStyle.Regular)
    Public Form_STD_BoldFont As New Font(Control.DefaultFont.Name, 9.5, FontStyle.Bold)
    Public Form_STD_Proc As New Font(Control.DefaultFont.Name, 20, FontStyle.Bold)
    Public OK_Color_Back As Color = Color.LawnGreen
    Public NO_Color_Back As Color = Color.Red
    Public NO_Color_Fore As Color = Color.White
    Public MaxTextLength = 20

    ''' <summary>
    ''' All table routines share this one rectangle, and each call overwrites only the fields it
    ''' sets. A StartCol that a routine does not list leaves the previous cell's width in place.
    ''' Rectangle members are integers, so every width and position is a whole page unit.
    ''' </summary>
    Private Cell_Rec As New Rectangle
    ''' <summary>
    ''' Every call's TextJustify sets the alignment of this shared format. A code outside 0 to 9
    ''' matches none of the checks and keeps whatever alignment the previous call left.
    ''' </summary>
    Private Cell_Format As New StringFormat
    ''' <summary>
    ''' Draws Text in Cell_Rec. A Mono printer's Graphics lays text out in PageUnit (1/100 inch) but
    ''' draws those units as points, while lines and pictures follow PageUnit; there the text alone is
    ''' scaled by 72/100 and left unclipped. The preview (a bitmap) and Windows draw the cell as it is.
    ''' </summary>
    Private Sub Cell_DrawString(ByVal Text As String, ByVal TextSTD As Font, ByVal TextColour As Brush, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Or evaluates both sides, so the preview controller is read even when not on Mono. On
        ' this path the shared Cell_Format is used as it is.
        If Type.GetType("Mono.Runtime") Is Nothing Or Print_Form.PrintDocument.PrintController.IsPreview Then e.Graphics.DrawString(Text, TextSTD, TextColour, Cell_Rec, Cell_Format) : Exit Sub
        ' The transform is saved so the scaling applies only to this one string, and the fills,
        ' borders and lines that follow are drawn unscaled.
        Dim Saved_Transform = e.Graphics.Transform
        ' NoClip is set on a copy, so the shared Cell_Format stays as the next cell expects it.
        Dim Mono_Format As New StringFormat(Cell_Format) : Mono_Format.FormatFlags = Mono_Format.FormatFlags Or StringFormatFlags.NoClip
        ' ScaleTransform multiplies coordinates as well as glyph sizes, so Cell_Rec's position and
        ' size shrink with the text. With a PageScale of 1 the factor is 0.72.
        e.Graphics.ScaleTransform(0.72 * e.Graphics.PageScale, 0.72 * e.Graphics.PageScale)
        e.Graphics.DrawString(Text, TextSTD, TextColour, Cell_Rec, Mono_Format)
        ' The transform must be put back because e.Graphics goes on drawing the rest of the page.
        e.Graphics.Transform = Saved_Transform
    End Sub
    ''' <summary>
    ''' Draws one cell of the seven-column pressure test appendix table. StartCol is the first
    ''' column of the span and EndCol the last; 0 and 0 give one 185 mm cell. The row moves down
    ''' only when EndCol is 0 or 7, so a row not closed that way is overprinted by the next.
    ''' </summary>
    Public Sub PrintPressureTestAppendix_Table(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                ByVal HeightCol_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(15)
        ' The base width is the start column's millimetres converted to page units. After
        ' rounding, 15 mm gives 57, 25 mm gives 96 and 35 mm gives 134.
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(25)
        If StartCol = 3 Then Cell_Rec.Width = Convert_MMToPoint(25)
        If StartCol = 4 Then Cell_Rec.Width = Convert_MMToPoint(25)
        If StartCol = 5 Then Cell_Rec.Width = Convert_MMToPoint(25)
        If StartCol = 6 Then Cell_Rec.Width = Convert_MMToPoint(35)
        If StartCol = 7 Then Cell_Rec.Width = Convert_MMToPoint(35)
        ' Each column after StartCol, up to EndCol, adds its width once: StartCol 1 with EndCol 3
        ' gives 57 + 96 + 96 = 249 units. When EndCol is not above StartCol, the cell is the
        ' single start column.
        If StartCol < EndCol Then
            If StartCol < 2 And EndCol > 1 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(25)
            If StartCol < 3 And EndCol > 2 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(25)
            If StartCol < 4 And EndCol > 3 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(25)
            If StartCol < 5 And EndCol > 4 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(25)
            If StartCol < 6 And EndCol > 5 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
            If StartCol < 7 And EndCol > 6 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
        End If
        ' This is checked after the span, so the full-width case wins. StartCol 0 with a non-zero
        ' EndCol sets no base width, so its span is added to whatever width the previous cell
        ' left.
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        ' Height is HeightCol_MM converted the same way, e.g. 10 mm gives 38 units.
        Cell_Rec.Height = Convert_MMToPoint(HeightCol_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' X is Cur_X plus the widths of all columns before StartCol, so column 4 starts 57 + 96 +
        ' 96 = 249 units to the right. Because Cur_X is reset after every cell, these positions
        ' are absolute within the row.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(15)
        If StartCol > 2 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 3 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 4 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 5 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 6 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(35)
        ' Every cell of a row shares this Cur_Y until the closing cell moves it. The fill below
        ' compares brush instances with Object.Equals, so only Brushes.White itself skips the
        ' fill; a newly made white SolidBrush is still painted.
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        ' TextJustify follows a 3 × 3 grid: 1 to 3 are top, 4 to 6 middle and 7 to 9 bottom, each
        ' row in the order left, centre, right.
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        ' Code 0 is treated like 5, so a caller passing 0 gets text centred both ways.
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        ' The fill is painted first, then the border, then the text, so neither the fill nor the
        ' frame covers the text.
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' The advance uses this cell's height, so the closing cell of a row decides how far Cur_Y
        ' moves; earlier cells of a different height are not taken into account.
        If EndCol = 0 Or EndCol = 7 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Draws one cell of the bolt report's two-column basic data table: column 1 is 100 mm (383
    ''' units) and column 2 is 85 mm (326 units). A span of 1 to 2, or 0 and 0, covers 185 mm, and
    ''' 383 + 326 = 709 equals 185 mm converted in one step.
    ''' </summary>
    Public Sub PrintBoltReport_BasicDataTable(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                                   ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                                   ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(100)
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(85)
        If StartCol < EndCol Then
            If StartCol < 2 And EndCol > 1 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(85)
        End If
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' Column 2 starts 383 units right of Cur_X; with two columns no other offset is needed.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(100)
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 2 closes the row. A cell drawn with EndCol 1 leaves Cur_Y in place for the
        ' column-2 cell beside it.
        If EndCol = 0 Or EndCol = 2 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Draws one cell of the six-column tightening table, which has columns of 25 and 20 mm and
    ''' then four of 35 mm. Spans and offsets add converted widths column by column. The row moves
    ''' down on EndCol 0 or 6.
    ''' </summary>
    Public Sub PrintBoltReport_TighteningTable(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                                   ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                                   ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(25)
        ' 20 mm converts to 77 units and 35 mm to 134. The six columns then give 96 + 77 + 4 × 134
        ' = 709, equal to the 185 mm full-width cell.
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(20)
        If StartCol = 3 Then Cell_Rec.Width = Convert_MMToPoint(35)
        If StartCol = 4 Then Cell_Rec.Width = Convert_MMToPoint(35)
        If StartCol = 5 Then Cell_Rec.Width = Convert_MMToPoint(35)
        If StartCol = 6 Then Cell_Rec.Width = Convert_MMToPoint(35)
        ' A span from 2 to 4 gives 77 + 134 + 134 = 345 units.
        If StartCol < EndCol Then
            If StartCol < 2 And EndCol > 1 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(20)
            If StartCol < 3 And EndCol > 2 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
            If StartCol < 4 And EndCol > 3 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
            If StartCol < 5 And EndCol > 4 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
            If StartCol < 6 And EndCol > 5 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(35)
        End If
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' Column 5 starts 96 + 77 + 134 + 134 = 441 units right of Cur_X.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 2 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(20)
        If StartCol > 3 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(35)
        If StartCol > 4 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(35)
        If StartCol > 5 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(35)
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 6, or 0 for a full-width cell, closes the row.
        If EndCol = 0 Or EndCol = 6 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Draws one cell of the three-column validation table, each column 185 / 3 mm wide.
    ''' Convert_MMToPoint takes a Long, so 61.67 mm becomes 62 before conversion and each third is
    ''' 238 units. Three thirds give 714, which is 5 more than the 709 of a 185 mm cell.
    ''' </summary>
    Public Sub PrintBoltReport_ValidateTable(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                                   ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                                   ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(185 / 3)
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(185 / 3)
        If StartCol = 3 Then Cell_Rec.Width = Convert_MMToPoint(185 / 3)
        If StartCol < EndCol Then
            If StartCol < 2 And EndCol > 1 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(185 / 3)
            If StartCol < 3 And EndCol > 2 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(185 / 3)
        End If
        ' 0 and 0 still give the 709-unit cell, slightly narrower than the three columns side by
        ' side.
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' One third is added for each earlier column, so column 3 starts 476 units right of Cur_X.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(185 / 3)
        If StartCol > 2 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(185 / 3)
        If StartCol > 3 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(185 / 3)
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 3, or 0, closes the row.
        If EndCol = 0 Or EndCol = 3 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Draws one cell of the design declaration table. StartCol is a two-digit code read as column,
    ''' then number of columns: 12 and 22 make an 80 + 105 mm row, and 13, 23 and 33 make a row of
    ''' thirds. EndCol carries no span; it is only compared with 0, 22 and 33 to close the row.
    ''' </summary>
    Public Sub PrintDesignDeclarationCompliance_Table(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                            ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                            ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 12 Then Cell_Rec.Width = Convert_MMToPoint(80)
        ' 80 mm gives 307 units and 105 mm gives 402. Together that is 709, so the two-column row
        ' is as wide as a full 185 mm cell.
        If StartCol = 22 Then Cell_Rec.Width = Convert_MMToPoint(105)
        If StartCol = 13 Or StartCol = 23 Then Cell_Rec.Width = Convert_MMToPoint(185 / 3)
        ' The last third takes what is left after two thirds of 238 units: 709 − 476 = 233. A row
        ' of thirds therefore ends where a full-width cell does.
        If StartCol = 33 Then Cell_Rec.Width = Convert_MMToPoint(185) - Convert_MMToPoint(185 / 3) * 2
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' Code 22 starts after the 80 mm first column, 307 units right of Cur_X.
        If StartCol = 22 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(80)
        ' For code 33 the next line replaces this value. That leaves 23 at one third (238 units)
        ' and 33 at two thirds (476 units).
        If StartCol = 23 Or StartCol = 33 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(185 / 3)
        If StartCol = 33 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(185 / 3) * 2
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Each layout closes its row with its last code, 22 or 33. A cell with EndCol 12, 13 or 23
        ' keeps the row open.
        If EndCol = 0 Or EndCol = 22 Or EndCol = 33 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Same codes and geometry as PrintDesignDeclarationCompliance_Table: 12 and 22 form an 80 +
    ''' 105 mm row, while 13, 23 and 33 split 185 mm into thirds.
    ''' </summary>
    Public Sub PrintExecutionDeclarationCompliance_Table(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                            ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                            ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 12 Then Cell_Rec.Width = Convert_MMToPoint(80)
        If StartCol = 22 Then Cell_Rec.Width = Convert_MMToPoint(105)
        If StartCol = 13 Or StartCol = 23 Then Cell_Rec.Width = Convert_MMToPoint(185 / 3)
        ' Code 33 absorbs the rounding of the thirds: 709 − 2 × 238 = 233 units.
        If StartCol = 33 Then Cell_Rec.Width = Convert_MMToPoint(185) - Convert_MMToPoint(185 / 3) * 2
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' The offsets are 307 units for 22, 238 for 23 and, after the following line, 476 for 33.
        If StartCol = 22 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(80)
        If StartCol = 23 Or StartCol = 33 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(185 / 3)
        If StartCol = 33 Then Cell_Rec.X = Print_Form.Cur_X + Convert_MMToPoint(185 / 3) * 2
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 22 or 33 closes a row, and 0 closes a full-width cell.
        If EndCol = 0 Or EndCol = 22 Or EndCol = 33 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub

    ''' <summary>
    ''' Draws one cell of the general four-column layout (15, 140, 5 and 40 mm, as in
    ''' Print_STD_SetUp). PrintText_MultiLine_STD prints each of its lines through this routine. The
    ''' row moves down on EndCol 0 or 4.
    ''' </summary>
    Public Sub PrintText_STD(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                             ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                             ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(15)
        ' In page units, 15 mm gives 57, 140 mm gives 536, 5 mm gives 19 and 40 mm gives 153, so
        ' columns 1 to 4 add up to 765.
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(140)
        If StartCol = 3 Then Cell_Rec.Width = Convert_MMToPoint(5)
        If StartCol = 4 Then Cell_Rec.Width = Convert_MMToPoint(40)
        ' A span from 2 to 4 gives 536 + 19 + 153 = 708 units.
        If StartCol < EndCol Then
            If EndCol > 1 And StartCol < 2 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(140)
            If EndCol > 2 And StartCol < 3 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(5)
            If EndCol > 3 And StartCol < 4 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(40)
        End If
        ' Here, unlike the other tables, the 0 and 0 cell is not a fixed 185 mm. It is the page
        ' width Page_Szerokosc less both converted margins, so it follows the page size and
        ' margins.
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Print_Form.Page_Szerokosc - Convert_MMToPoint(Print_Form.Margines_Left) - _
                                               Convert_MMToPoint(Print_Form.Margines_Right)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' Column 4 starts 57 + 536 + 19 = 612 units right of Cur_X.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(15)
        If StartCol > 2 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(140)
        If StartCol > 3 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(5)
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 4, or 0 for a full-width cell, closes the row.
        If EndCol = 0 Or EndCol = 4 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Splits TextLine into words and packs them greedily into lines no wider than the
    ''' StartCol–EndCol span, measured with TextSTD on e.Graphics. Each line is printed as its own 7
    ''' mm PrintText_STD row in black, with no fill and no border.
    ''' </summary>
    Public Sub PrintText_MultiLine_STD(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                       ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                       ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Cell_Width stays 0 when StartCol is 0, so every word fails the width test. The rule that
        ' places a word on an empty line then puts each word on a line of its own.
        Dim Cell_Width As Integer = 0
        Dim I As Long = 0
        Dim Spacja_Z As Integer
        Dim M As Long = 0

        '====================================================================================================================================================================================
        Dim Slowo() As String : Dim N_Sl As Integer = 0
        ' N_Wi is the next free slot in Slowo while the words are split out.
        Dim N_Wi As Integer = 0
        Dim Wyraz As String = ""
        '====================================================================================================================================================================================
        TextLine = TextLine & " "
        ' A space is appended before this count, so with single spaces between words the number of
        ' spaces equals the number of words: "aa bb cc " gives 3.
        For I = 1 To TextLine.Length
            If Mid(TextLine, I, 1) = " " Then N_Sl = N_Sl + 1
        Next I
        ' ReDim with N_Sl makes N_Sl + 1 slots, 0 to N_Sl; the word loop never fills the last one.
        ReDim Slowo(N_Sl)
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        For I = 1 To TextLine.Length
            If Mid(TextLine, I, 1) = " " Then Slowo(N_Wi) = Wyraz : N_Wi = N_Wi + 1 : Wyraz = "" : I = I + 1
            Wyraz = Wyraz & Mid(TextLine, I, 1)
        Next I
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        If StartCol = 1 Then Cell_Width = Convert_MMToPoint(15)
        ' The column widths are the same as in PrintText_STD, so each line is measured against the
        ' cell it will be drawn in.
        If StartCol = 2 Then Cell_Width = Convert_MMToPoint(140)
        If StartCol = 3 Then Cell_Width = Convert_MMToPoint(5)
        If StartCol = 4 Then Cell_Width = Convert_MMToPoint(40)
        If StartCol < EndCol Then
            If EndCol > 1 And StartCol < 2 Then Cell_Width = Cell_Width + Convert_MMToPoint(140)
            If EndCol > 2 And StartCol < 3 Then Cell_Width = Cell_Width + Convert_MMToPoint(5)
            If EndCol > 3 And StartCol < 4 Then Cell_Width = Cell_Width + Convert_MMToPoint(40)
        End If
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim Text_01(1) As String
        Dim Size As SizeF

        ' Text_01 starts with two slots. M is the line being filled, and the slot after the last
        ' used line always stays empty, so the lines are 0 to UBound − 1.
        Spacja_Z = 0
        I = 0
        M = 0
        Do While I <= N_Sl - 1
            ' Every word is added after a leading space, e.g. " aa bb"; PrintText_STD trims that
            ' space when it draws.
            Size = e.Graphics.MeasureString(Text_01(M) & " " & Slowo(I), TextSTD)
            ' A word is placed even if too wide when the line is still empty. This stops one long
            ' word from looping for ever; it is printed on its own line and may run past the cell.
            If Size.Width <= Cell_Width OrElse String.IsNullOrEmpty(Text_01(M)) Then
                Text_01(M) = Text_01(M) & " " & Slowo(I)
                ' Spacja_Z keeps the index of the last word placed.
                Spacja_Z = I
                I = I + 1
            Else
                ' The array grows by one and M becomes UBound − 1, which keeps the empty slot at
                ' the end. With "aa bb cc" and room for two words, Text_01 becomes {" aa bb", "
                ' cc", empty}.
                ReDim Preserve Text_01(UBound(Text_01) + 1)
                M = UBound(Text_01) - 1
            End If
        Loop
        If Spacja_Z < N_Sl - 1 Then
            ReDim Preserve Text_01(UBound(Text_01) + 1)
            M = UBound(Text_01) - 1
            For I = Spacja_Z + 1 To UBound(Slowo) - 1 : Text_01(M) = Text_01(M) & " " & Slowo(I) : Next I
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------------------
        For M = 0 To UBound(Text_01) - 1
            ' Every line goes through PrintText_STD with the same StartCol and EndCol. The lines
            ' stack down the page only when EndCol is 0 or 4; otherwise they are all drawn at one
            ' Cur_Y.
            PrintText_STD(StartCol, EndCol, 7, TextSTD, TextJustify, Text_01(M), Brushes.Black, Brushes.White, False, e)
        Next M

    End Sub
    ''' <summary>
    ''' Draws a horizontal rule at Cur_Y from the left margin, then moves Cur_Y below it by the pen
    ''' width. LineLength_MM is the end X measured from X = 0, not a length from the margin; 0 runs
    ''' the line to the page width less the right margin.
    ''' </summary>
    Public Sub PrintLine_STD(ByVal LineStyle As Integer, ByVal LineLength_MM As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' A new pen is made for each call and disposed at the end. A LineStyle other than 0 or 1
        ' draws with this default solid pen of width 1.
        Dim Drukarz As Pen = New Pen(Color.Black, 1)
        Print_Form.X_0 = Convert_MMToPoint(Print_Form.Margines_Left) : Print_Form.Y_0 = Print_Form.Cur_Y
        Print_Form.X_1 = Convert_MMToPoint(LineLength_MM) : Print_Form.Y_1 = Print_Form.Y_0
        If LineLength_MM = 0 Then Print_Form.X_1 = e.PageBounds.Width - Convert_MMToPoint(Print_Form.Margines_Right)
        If LineStyle = 0 Then Drukarz.Width = 1.5 : Drukarz.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        ' Dash pattern values are multiples of the pen width, so 10, 10 at width 0.5 gives dashes
        ' and gaps of 5 units.
        If LineStyle = 1 Then Drukarz.Width = 0.5 : Drukarz.DashPattern = New Single() {10, 10}
        e.Graphics.DrawLine(Drukarz, Print_Form.X_0, Print_Form.Y_0, Print_Form.X_1, Print_Form.Y_1)
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' The advance converts the pen width through the Long parameter. Width 1.5 rounds to 2 and
        ' gives 8 units, and width 1 gives 4. Width 0.5 rounds to 0, so a dashed line leaves Cur_Y
        ' where it was.
        Print_Form.Cur_Y = Print_Form.Y_0 + Convert_MMToPoint(Drukarz.Width)
        Drukarz.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the part of wyraz before the first znak ("Left") or after the last znak ("Right").
    ''' If znak is not found, or Direction is any other text, wyraz is returned whole. With no As
    ''' clause, the result is typed Object.
    ''' </summary>
    Public Function Get_String_To_Char(ByVal wyraz As String, ByVal znak As Char, ByVal Direction As String)
        Dim X As Integer
        Dim Temp As String = wyraz
        If Direction = "Left" Then
            ' A match at position 1 gives an empty string. "M16x2" with "x" gives "M16".
            For X = 1 To Len(wyraz) - 1
                If Mid(wyraz, X, 1) = znak Then
                    Temp = Mid(wyraz, 1, X - 1)
                    Exit For
                End If
            Next X
        End If
        If Direction = "Right" Then
            For X = 0 To Len(wyraz) - 1
                ' X counts back from the last character. Mid stops at the end of the string, so
                ' the result is the X characters after the match: "A-B-CD" with "-" matches at X =
                ' 2 and returns "CD".
                If Mid(wyraz, Len(wyraz) - X, 1) = znak Then
                    Temp = Mid(wyraz, Len(wyraz) - X + 1, X + 1)
                    Exit For
                End If
            Next X
        End If
        Return Temp
    End Function
    ''' <summary>
    ''' Converts millimetres to page units by multiplying by 10 / 2.61. Argument and result are
    ''' Long, so fractional millimetres are rounded to the nearest whole number (ties to even)
    ''' before converting, and the result is rounded again. 185 gives 708.8 → 709, and 61.67 is
    ''' first taken as 62, giving 238.
    ''' </summary>
    Public Function Convert_MMToPoint(ByVal Length_MM As Long) As Long
        Return Length_MM * 10 / 2.61
    End Function
    ''' <summary>
    ''' The inverse of Convert_MMToPoint with the same Long rounding, so a round trip can drift: 2
    ''' units → 0.52 → 1 mm, which converts back to 4 units.
    ''' </summary>
    Public Function Convert_PointToMM(ByVal Length_POINT As Long) As Long
        Return Length_POINT * 2.61 / 10
    End Function
    ''' <summary>
    ''' Returns the 1-based position of the last space before which the text is still at most
    ''' MaxSzer characters long, counting characters rather than printed width. It returns only when
    ''' it reaches a space whose preceding text is too long; if there is no such space the result is
    ''' 0. "ab cd efgh ij" with MaxSzer 5 returns 6, because "ab cd" fits and "ab cd efgh" does not.
    ''' </summary>
    Public Function Get_Text_Line(ByVal MaxSzer As Integer, ByVal Text As String) As Integer
        Dim M, N As Integer
        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        For M = 1 To Text.Length
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
            If Mid(Text, M, 1) = " " Then
                If Mid(Text, 1, M - 1).Length > MaxSzer Then
                    Get_Text_Line = N
                    Exit For
                Else
                    N = M
                End If
            End If
        Next M
    End Function

    ''' <summary>
    ''' Returns the larger of 1 % of Diameter and 0.5 as text with two decimals, in the current
    ''' culture's number format: 168.3 gives 1.68 and 30 gives 0.50.
    ''' </summary>
    Public Function FittingDiameterTolerance(ByVal Diameter As Double, ByVal Thickness As Double, ByVal Seamless As Boolean) As String
        FittingDiameterTolerance = Format(Math.Max((Diameter * 1) / 100, 0.5), "###0.00")
    End Function

    ''' <summary>
    ''' Returns the thickness tolerance as text. It is 12.5 % of Thickness up to Diameter 610, and
    ''' also above 610 for non-seamless fittings. Seamless fittings above 610 get a fixed −0.35
    ''' (Thickness up to 10) or −0.5.
    ''' </summary>
    Public Function FittingThicknessTolerance(ByVal Diameter As Double, ByVal Thickness As Double, ByVal Seamless As Boolean) As String
        Dim I As Double = 0
        ' Format rounds the percentage to two decimals, and the string is converted back to
        ' Double. The String result then drops trailing zeros: Thickness 8 gives "1", and
        ' Thickness 6.3 gives 0.7875 → "0.79".
        If Diameter <= 610 Then I = Format((Thickness * 12.5) / 100, "###0.00")
        If Diameter > 610 Then
            ' Seamless = 0 compares the Boolean with 0 and holds when Seamless is False.
            If Seamless = 0 Then I = Format((Thickness * 12.5) / 100, "###0.00")
            If Seamless Then
                ' A thickness of exactly 10 takes −0.35; anything above 10 takes −0.5.
                If Thickness <= 10 Then I = -0.35
                If Thickness > 10 Then I = -0.5
            End If
        End If
        FittingThicknessTolerance = I
    End Function
    ''' <summary>
    ''' Returns one quantity of an elliptical head for Standard "DIN 28011" or "DIN 28013" and the
    ''' given Result key; an unknown standard or key returns 0. R1, R2 and h2 come from the
    ''' millimetre arguments and are in millimetres. Area, Volume and Mass use the values converted
    ''' to metres, giving m², m³ and, through SteelDensity, kilograms.
    ''' </summary>
    Public Function EllipticalHead(ByVal D0_mm As Double, ByVal en_mm As Double, ByVal h1_mm As Double, ByVal Standard As String, ByVal Result As String) As Double
        Dim Value As Double = 0
        ' Converting to metres keeps the area, volume and mass formulas in SI units, while the
        ' radius and height keys still read the _mm arguments.
        Dim D0 As Double = D0_mm / 1000 : Dim en As Double = en_mm / 1000 : Dim h1 As Double = h1_mm / 1000
        If Standard = "DIN 28011" Then
            If Result = "R1" Then Value = D0_mm
            If Result = "R2" Then Value = 0.1 * D0_mm
            ' For D0 1000 and en 10: h2 = 0.1935 × 1000 − 0.455 × 10 = 188.95 mm.
            If Result = "h2" Then Value = (0.1935 * D0_mm) - (0.455 * en_mm)
            ' A D0² term plus the lateral area of a cylinder of height h1 and mean diameter D0 −
            ' en. For D0 1 m, en 0.01 m and h1 0.04 m: 0.99 + π × 0.99 × 0.04 ≈ 1.114 m².
            If Result = "Area" Then Value = (0.99 * (D0 ^ 2)) + (Math.PI * (D0 - en) * h1)
            ' The first term uses the inside diameter D0 − 2en, and the h1 cylinder uses the
            ' inside radius D0/2 − en.
            If Result = "Volume" Then Value = (0.1 * (D0 - (2 * en)) ^ 3) + (h1 * Math.PI * ((D0 / 2 - en) ^ 2))
            ' The two area terms are multiplied by en and SteelDensity. For 1 m, 0.01 m and 0.04 m
            ' this gives 77.7 + 9.9 ≈ 87.6 kg.
            If Result = "Mass" Then Value = (0.99 * (D0 ^ 2) * en * SteelDensity) + (Math.PI * D0 * h1 * en * SteelDensity)
        End If
        If Standard = "DIN 28013" Then
            ' DIN 28013 uses the factors 0.8, 0.154, 0.255, 1.08 and 0.1298 in the same formula
            ' shapes; for D0 1000 mm, R1 is 800 mm.
            If Result = "R1" Then Value = 0.8 * D0_mm
            If Result = "R2" Then Value = 0.154 * D0_mm
            If Result = "h2" Then Value = (0.255 * D0_mm) - (0.635 * en_mm)
            If Result = "Area" Then Value = (1.08 * (D0 ^ 2)) + (Math.PI * (D0 - en) * h1)
            If Result = "Volume" Then Value = (0.1298 * (D0 - (2 * en)) ^ 3) + (h1 * Math.PI * ((D0 / 2 - en) ^ 2))
            If Result = "Mass" Then Value = (1.08 * (D0 ^ 2) * en * SteelDensity) + (Math.PI * D0 * h1 * en * SteelDensity)
        End If
        EllipticalHead = Value
    End Function

    ''' <summary>
    ''' Writes the active form's pipe-item grid to a new workbook through a late-bound COM
    ''' spreadsheet application. Row 1 takes the column headers, and grid row N goes to sheet row N
    ''' + 2. A blank file name returns before anything starts, and any error ends at the single
    ''' error message.
    ''' </summary>
    Public Sub ExportTo_XLS(ByVal XLS_FileName As String)
        Dim I, N As Integer
        Dim eMessage As New Label
        Dim Message As String = ""
        ' The handler is set before anything else, so a failure in any later step, creating the
        ' COM object included, ends at Msg_01.
        On Error GoTo Msg_01
        If Trim(XLS_FileName) = "" Then Exit Sub
        Dim XL As Object
        Dim Sheet As Object
        Dim RNG As Object
        ' These objects are typed Object, so every member below is resolved at run time, and a
        ' failing call goes to the error handler.
        XL = CreateObject("Excel.Application")
        XL.Visible = True
        XL.UserControl = True
        ' With alerts switched off, SaveAs replaces an existing file of that name without asking.
        XL.DisplayAlerts = False
        ' Sheet holds the new workbook and RNG its active sheet, which receives the cells.
        Sheet = XL.Workbooks.Add
        RNG = XL.ActiveSheet
        ' Grid column 0 is not exported. Sheet column I (1 = A) holds grid column I, for headers
        ' and values alike.
        For I = 1 To Master_Form.Active_Form.DataGridView_PipeItems.ColumnCount - 1
            RNG.Cells(1, I).value = Master_Form.Active_Form.DataGridView_PipeItems.Columns(I).HeaderText
        Next I
        For N = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
            For I = 1 To Master_Form.Active_Form.DataGridView_PipeItems.ColumnCount - 1
                RNG.Cells(N + 2, I).Value = Master_Form.Active_Form.DataGridView_PipeItems.Item(I, N).Value
            Next I
        Next N
        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        Sheet.WorkSheets(1).SaveAs(XLS_FileName, FileFormat:=51)
        '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        XL.Workbooks.Close()
        ' Alerts are switched back on before Quit, and the references are cleared so the COM
        ' objects can be released.
        XL.DisplayAlerts = True
        XL.Quit()
        XL = Nothing
        Sheet = Nothing
        RNG = Nothing
        ' This is reached only when every step succeeded; Exit Sub keeps the success path out of
        ' the error message.
        MsgBox("Export to XLS file finish", vbInformation)
        Exit Sub
Msg_01: MsgBox("Error during export to XLS File", vbCritical)

    End Sub
    ''' <summary>
    ''' Reads a workbook into the active form's pipe-item grid, one grid row per sheet row, from row
    ''' 2 until a row whose column A is empty. It then normalises several columns and opens
    ''' Updating_01 modally with the event "PressureUpdate".
    ''' </summary>
    Public Sub InportFrom_XLS(ByVal XLS_FileName As String)
        Dim N, M, L As Integer
        Dim eMessage As New Label : Dim Message As String = ""
        '--------------------------------------------------------------------------------------------------------------------------------------------
        N = 2 : M = 0 : L = 0
        On Error GoTo Msg_Err
        If Trim(XLS_FileName) = "" Then Exit Sub
        Dim XL As Object
        Dim Sheet As Object
        Dim RNG As Object
        XL = CreateObject("Excel.Application")
        XL.Visible = True
        XL.UserControl = True
        XL.DisplayAlerts = False
        ' The cells are read from the opened workbook's active sheet.
        Sheet = XL.WorkBooks.Open(XLS_FileName)
        RNG = XL.ActiveSheet
        ' Both calls run before any row is added, so the imported rows go into the grid as these
        ' two calls leave it.
        Master_Form.Active_Form.Tablica_Lista()
        TablicaLista_Language(Master_Form.Active_Form)
        '--------------------------------------------------------------------------------------------------------------------------------------------
        Do While RNG.Cells(N, 1).Value <> ""
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            L = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
            ' Sheet columns 1 to ColumnCount − 2 go to the grid columns with the same index.
            ' Column 0 and the last grid column are not read, one column fewer than ExportTo_XLS
            ' writes.
            For M = 0 To Master_Form.Active_Form.DataGridView_PipeItems.ColumnCount - 3
                '----------------------------------------------------------------------------
                Master_Form.Active_Form.DataGridView_PipeItems.Item(M + 1, L).Value = RNG.Cells(N, M + 1).Value
                '----------------------------------------------------------------------------
            Next M
            N = N + 1
        Loop

        ' The application is closed and XL cleared once the sheet has been read. An error in the
        ' grid processing below therefore reaches the handler with XL already Nothing.
        XL.Workbooks.Close()
        XL.DisplayAlerts = True
        XL.Quit()
        XL = Nothing
        Sheet = Nothing
        RNG = Nothing
        With Master_Form.Active_Form

            ' These column names must exist in the grid; a missing one fails into the handler.
            .DataGridView_PipeItems.Columns("LP").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DataGridView_PipeItems.Columns("Item_Standard").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DataGridView_PipeItems.Columns("Material_Standard").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DataGridView_PipeItems.Columns("Material_Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DataGridView_PipeItems.Columns("Item_Utilization").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .DataGridView_PipeItems.Columns("Item_Status").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            For N = 0 To .DataGridView_PipeItems.RowCount - 1
                ' Every "PN-" in the two standard columns is removed, case-insensitively through
                ' CompareMethod.Text, starting at position 1 with no limit on the count (-1).
                .DataGridView_PipeItems.Item("Item_Standard", N).Value = _
                             Replace(.DataGridView_PipeItems.Item("Item_Standard", N).Value, "PN-", "", 1, -1, CompareMethod.Text)
                .DataGridView_PipeItems.Item("Material_Standard", N).Value = _
                             Replace(.DataGridView_PipeItems.Item("Material_Standard", N).Value, "PN-", "", 1, -1, CompareMethod.Text)
                ' Commas in material names become points, so "1,4301" becomes "1.4301".
                .DataGridView_PipeItems.Item("Material_Name", N).Value = _
                             Replace(.DataGridView_PipeItems.Item("Material_Name", N).Value, ",", ".", 1, -1, CompareMethod.Text)

                ' Utilisation is read as a fraction and written back as percent text, so 0.5
                ' becomes "50%". A cell that cannot be multiplied raises an error that goes to
                ' Msg_Err.
                .DataGridView_PipeItems.Item("Item_Utilization", N).Value = _
                             .DataGridView_PipeItems.Item("Item_Utilization", N).Value * 100 & "%"

            Next N
            '-------------------------------------------------------------------
            .Flange_Hide()
            ' Form_Event is set before ShowDialog, so the dialog opens with "PressureUpdate" in
            ' place. ShowDialog blocks until the dialog closes, and Exit Sub then keeps the
            ' handler from running.
            .Numbering_Lista()
            .PressureListUpdate_Status = True
            Updating_01.Form_Event = "PressureUpdate"
            Updating_01_Language()
            Updating_01.ShowDialog()
        End With
        Exit Sub

' On Error GoTo -1 clears the current error so that Resume Next can take over. Each cleanup step
' below then continues past its own failure.
Msg_Err: On Error GoTo -1
        On Error Resume Next
        ' XL is Nothing if the error came before CreateObject succeeded or after the normal close,
        ' and then there is no instance to shut down.
        If XL IsNot Nothing Then
            XL.Workbooks.Close()
            XL.DisplayAlerts = True
            XL.Quit()
            XL = Nothing
        End If
        MsgBox("Error during inport to XLS File", vbCritical)
    End Sub
    ''' <summary>
    ''' Rebuilds BoltTightening_List from the active form's pipe items. For each row whose Item_Type
    ''' equals Obliczenia_Kolnierz_01.Item_Type, it calls Obliczenia_Kolnierz_01.Edit(M). It then
    ''' takes the first row of that form's item list whose Z cell equals Norma_Sruba.Item_Type, and
    ''' adds its bolt data unless an entry with all seven fields equal is already listed.
    ''' </summary>
    Public Sub BoltTightening_List_Update()
        '===================================================================================================================
        Dim M, L, K As Integer
        Dim Find_Status As Boolean = False
        Dim Bolt_Replay_Status As Boolean = False
        Dim eMessage As New Label
        Dim Bolt_Temp As BoltTightening
        '===================================================================================================================
        ReDim BoltTightening_List(0)
        With Bolt_Temp
            .Bolt_Size = "" : .Bolt_Size_STD = "" : .Bolt_Material = ""
            .Bolt_Material_STD = "" : .Bolt_ScrewMi = 0 : .Bolt_ScrewV = 0 : .Bolt_ScrewMTnom = 0
        End With
        '===================================================================================================================
        If Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count > 0 Then
            For M = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
                ' Find_Status is reset only for matching rows. A row of another type keeps the
                ' last flange's Find_Status and Bolt_Temp, and the duplicate check then finds that
                ' set already listed, so nothing is added.
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", M).Value = Obliczenia_Kolnierz_01.Item_Type Then
                    Find_Status = False : Bolt_Replay_Status = False
                    ' Edit(M) runs before the item list is read, and the loop below searches the
                    ' item list as Edit leaves it.
                    Obliczenia_Kolnierz_01.Edit(M)
                    For L = 0 To Obliczenia_Kolnierz_01.DataGridView_ItemList.Rows.Count - 1
                        If Obliczenia_Kolnierz_01.DataGridView_ItemList.Rows(L).Cells("Z").Value.ToString = Norma_Sruba.Item_Type Then
                            With Bolt_Temp
                                .Bolt_Size = Obliczenia_Kolnierz_01.DataGridView_ItemList("Dim_01", L).Value
                                .Bolt_Size_STD = Obliczenia_Kolnierz_01.DataGridView_ItemList("Item_Standard", L).Value
                                .Bolt_Material = Obliczenia_Kolnierz_01.DataGridView_ItemList("Material_Name", L).Value
                                .Bolt_Material_STD = Obliczenia_Kolnierz_01.DataGridView_ItemList("Material_Standard", L).Value
                                ' The two settings are stored as the combo boxes' SelectedIndex,
                                ' which is −1 when nothing is selected.
                                .Bolt_ScrewMi = Obliczenia_Kolnierz_01.ComboBox_BoltScrewMi.SelectedIndex
                                .Bolt_ScrewV = Obliczenia_Kolnierz_01.ComboBox_BoltScrewV.SelectedIndex
                                ' The moment text becomes a Double through implicit conversion,
                                ' which uses the current culture.
                                .Bolt_ScrewMTnom = Obliczenia_Kolnierz_01.TextBox_BoltMoment.Text
                                Find_Status = True
                            End With
                            ' Only the first bolt row of each flange is taken.
                            Exit For
                        End If
                    Next L
                End If
                If Find_Status Then
                    ' With UBound 0 the list holds no entries yet, so the first set found is added
                    ' without comparison.
                    If UBound(BoltTightening_List) > 0 Then
                        For L = 0 To UBound(BoltTightening_List) - 1
                            ' The ElseIf chain reaches Else only when all seven fields are equal,
                            ' which marks the set as already listed.
                            If BoltTightening_List(L).Bolt_Size <> Bolt_Temp.Bolt_Size Then
                                '-----------------------------------------------
                            ElseIf BoltTightening_List(L).Bolt_Size_STD <> Bolt_Temp.Bolt_Size_STD Then
                            ElseIf BoltTightening_List(L).Bolt_Material <> Bolt_Temp.Bolt_Material Then
                            ElseIf BoltTightening_List(L).Bolt_Material_STD <> Bolt_Temp.Bolt_Material_STD Then
                            ElseIf BoltTightening_List(L).Bolt_ScrewMi <> Bolt_Temp.Bolt_ScrewMi Then
                            ElseIf BoltTightening_List(L).Bolt_ScrewV <> Bolt_Temp.Bolt_ScrewV Then
                            ElseIf BoltTightening_List(L).Bolt_ScrewMTnom <> Bolt_Temp.Bolt_ScrewMTnom Then
                            Else
                                Bolt_Replay_Status = True
                            End If
                        Next L
                    End If
                    If Not Bolt_Replay_Status Then
                        ' Growing by one and writing at UBound − 1 keeps the blank slot at the
                        ' end: the first set goes to index 0, and UBound becomes 1.
                        ReDim Preserve BoltTightening_List(UBound(BoltTightening_List) + 1)
                        K = UBound(BoltTightening_List) - 1
                        With BoltTightening_List(K)
                            .Bolt_Size = Bolt_Temp.Bolt_Size
                            .Bolt_Size_STD = Bolt_Temp.Bolt_Size_STD
                            .Bolt_Material = Bolt_Temp.Bolt_Material
                            .Bolt_Material_STD = Bolt_Temp.Bolt_Material_STD
                            .Bolt_ScrewMi = Bolt_Temp.Bolt_ScrewMi
                            .Bolt_ScrewV = Bolt_Temp.Bolt_ScrewV
                            .Bolt_ScrewMTnom = Bolt_Temp.Bolt_ScrewMTnom
                        End With
                    End If
                End If
            Next M
        End If
        '==============================================================================================================
    End Sub
    ''' <summary>
    ''' Draws one cell of the five-column bolt tightening table: 25 mm and then four 40 mm columns,
    ''' 96 and 153 units each. Spans add the following columns, 0 and 0 give a 185 mm cell, and the
    ''' row moves down on EndCol 0 or 5.
    ''' </summary>
    Public Sub PrintBoltTightening_Table(ByVal StartCol As Integer, ByVal EndCol As Integer, _
                                        ByVal HeightRow_MM As Integer, ByVal TextSTD As Font, ByVal TextJustify As Integer, ByVal TextLine As String, _
                                        ByVal TextColour As Brush, ByVal FillColour As Brush, ByVal Border As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '===============================================================================================================
        Dim Text = Trim(TextLine)
        '===============================================================================================================
        If StartCol = 1 Then Cell_Rec.Width = Convert_MMToPoint(25)
        ' The five columns give 96 + 4 × 153 = 708 units, one less than the 709 of the full-width
        ' cell.
        If StartCol = 2 Then Cell_Rec.Width = Convert_MMToPoint(40)
        If StartCol = 3 Then Cell_Rec.Width = Convert_MMToPoint(40)
        If StartCol = 4 Then Cell_Rec.Width = Convert_MMToPoint(40)
        If StartCol = 5 Then Cell_Rec.Width = Convert_MMToPoint(40)
        If StartCol < EndCol Then
            If StartCol < 2 And EndCol > 1 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(40)
            If StartCol < 3 And EndCol > 2 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(40)
            If StartCol < 4 And EndCol > 3 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(40)
            If StartCol < 5 And EndCol > 4 Then Cell_Rec.Width = Cell_Rec.Width + Convert_MMToPoint(40)
        End If
        If StartCol = 0 And EndCol = 0 Then Cell_Rec.Width = Convert_MMToPoint(185)
        Cell_Rec.Height = Convert_MMToPoint(HeightRow_MM)
        '===============================================================================================================
        Cell_Rec.X = Print_Form.Cur_X
        ' Column 3 starts 96 + 153 = 249 units right of Cur_X.
        If StartCol > 1 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(25)
        If StartCol > 2 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(40)
        If StartCol > 3 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(40)
        If StartCol > 4 Then Cell_Rec.X = Cell_Rec.X + Convert_MMToPoint(40)
        Cell_Rec.Y = Print_Form.Cur_Y
        '===============================================================================================================
        If Not Object.Equals(FillColour, Brushes.White) Then e.Graphics.FillRectangle(FillColour, Cell_Rec)
        '===============================================================================================================
        If TextJustify = 1 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 2 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Near
        If TextJustify = 3 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Near
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 4 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 5 Or TextJustify = 0 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Center
        If TextJustify = 6 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Center
        '---------------------------------------------------------------------------------------------------------------
        If TextJustify = 7 Then Cell_Format.Alignment = StringAlignment.Near : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 8 Then Cell_Format.Alignment = StringAlignment.Center : Cell_Format.LineAlignment = StringAlignment.Far
        If TextJustify = 9 Then Cell_Format.Alignment = StringAlignment.Far : Cell_Format.LineAlignment = StringAlignment.Far
        If Border Then e.Graphics.DrawRectangle(Print_Form.Pisak, Cell_Rec)
        Cell_DrawString(Text, TextSTD, TextColour, e)
        '===============================================================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' EndCol 5, or 0, closes the row.
        If EndCol = 0 Or EndCol = 5 Then Print_Form.Cur_Y = Print_Form.Cur_Y + Cell_Rec.Height
        '===============================================================================================================
    End Sub
    ''' <summary>
    ''' Opens the default mail handler with a mailto link to E_Mail_Adress and the assembly name as
    ''' the subject.
    ''' </summary>
    ''' <summary>
    ''' Opens a document (a standard's PDF) with the program associated with it. Mono's shell
    ''' execution opens no document, so its full path (with slashes) is handed, quoted, to xdg-open.
    ''' </summary>
    Public Sub Open_Document(ByVal Document As String)
        ' GetFullPath resolves a relative Document against the current directory, and the quotes
        ' keep a path with spaces as one argument. Process.Start returns once xdg-open has
        ' started, without waiting for the document's program.
        Process.Start("xdg-open", Chr(34) & IO.Path.GetFullPath(Document) & Chr(34))
    End Sub
    ''' <summary>
    ''' Builds a mailto link to E_Mail_Adress whose subject is the assembly name between &lt;&lt;
    ''' and &gt;&gt;, and hands it to xdg-open.
    ''' </summary>
    Public Sub Email_Create()
        Dim BrowserProces As System.Diagnostics.Process
        Dim Mail As New System.Text.StringBuilder
        Dim Subject, Body As String
        '======================================================================================================================
        Subject = "" : Body = ""
        '======================================================================================================================
        Subject = "?subject=<< " & My.Application.Info.AssemblyName & " >>"
        Mail.Append("mailto:" & E_Mail_Adress)
        Mail.Append(Subject)
        BrowserProces = New System.Diagnostics.Process()
        ' Mono's shell execution does not take a mailto URI, so it is handed, quoted, to
        ' xdg-open, which passes it to the registered mail program.
        BrowserProces.StartInfo.FileName = "xdg-open"
        BrowserProces.StartInfo.Arguments = Chr(34) & Mail.ToString & Chr(34)
        ' With UseShellExecute False, FileName is started directly as a program, and the quoted
        ' link is its one argument.
        BrowserProces.StartInfo.UseShellExecute = False
        BrowserProces.StartInfo.RedirectStandardOutput = False
        BrowserProces.Start()
        ' Dispose releases only this Process object; the xdg-open it started keeps running.
        BrowserProces.Dispose()
        '======================================================================================================================
    End Sub
End Module
