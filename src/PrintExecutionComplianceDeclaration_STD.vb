''' <summary>
''' Lays out one printed page of a declaration of compliance for piping fabrication, installation
''' and testing. It does this by calling PrintExecutionDeclarationCompliance_Table once per cell,
''' passing a row height, a font, a number argument, the text, two brushes, a flag and the page
''' event arguments. Each caption starts as an English default and is replaced by a
''' LanguagePrint_Get_Word or LanguageMain_Get_Word lookup whenever that lookup returns non-empty
''' text. Several keys are read from the PrintDesignComplianceDeclaration list rather than this
''' page's own list. Project, investor, pressure, temperature and test type values are read from
''' controls on Master_Form.Active_Form at print time, and the module-level Text_String holds the
''' current cell's text, overwritten before every call.
''' </summary>
Module PrintExecutionComplianceDeclaration_STD
    ''' <summary>
    ''' Row heights passed to the table helper, one constant per row kind. The PS, TS, PT, test
    ''' medium and declaration-number rows use their constant for both the caption cell and the
    ''' value cell. The three cells of the signature area share Row_Height_Signature, the largest
    ''' value here.
    ''' </summary>
    Private Const Row_Height_STD As Integer = 8
    Private Const Row_Height_Statement As Integer = 20
    Private Const Row_Height_Description As Integer = 8
    Private Const Row_Height_Identification As Integer = 20
    Private Const Row_Height_DesignBy As Integer = 8
    Private Const Row_Height_DesignCompany As Integer = 30
    Private Const Row_Height_DesignFor As Integer = 8
    Private Const Row_Height_Client As Integer = 30
    Private Const Row_Height_DesignConditions As Integer = 8
    Private Const Row_Height_PS As Integer = 10
    Private Const Row_Height_TS As Integer = 10
    Private Const Row_Height_PT As Integer = 10
    Private Const Row_Height_TestMedium As Integer = 10
    Private Const Row_Height_DeclarationNo As Integer = 10
    Private Const Row_Height_Declaration As Integer = 20
    Private Const Row_Height_Signature As Integer = 35
    '
    ' ΜΕΤΑΒΛΗΤΕΣ ΓΙΑ ΤΗΝ ΕΚΤΥΠΩΣΗ
    '
    Dim Text_String As String = ""

    ''' <summary>
    ''' Receives the page event arguments of a print job and passes e unchanged to every table call.
    ''' Each lookup is evaluated twice, once to test for empty text and once to take it. A lookup
    ''' that returns an empty string therefore leaves the English default in place.
    ''' </summary>
    Public Sub PrintExecutionComplianceDeclaration(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '
        ' Δεδομένα
        '
        Const List_Name As String = "PrintExecutionComplianceDeclaration"

        ' Opening row with empty text, black on white. It is the only call in this routine whose
        ' flag argument is False.
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_STD,
                                                       Print_STD_SetUp.Font_Normal_11, 1, "", Brushes.Black, Brushes.White,
                                                       False, e)

        Text_String = "Declaration of compliance for piping fabrication, installation and testing"
        ' The translated statement, when present, replaces the default before uppercasing, so
        ' translations are uppercased too.
        If LanguagePrint_Get_Word(List_Name, "Statement") <> "" Then
            Text_String = LanguagePrint_Get_Word(List_Name, "Statement")
        End If
        ' Applied after the lookup, so whichever text was chosen prints in capitals.
        Text_String = Text_String.ToUpper

        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_Statement,
                                                       Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02,
                                                       True, e)

        Text_String = "Description of piping"
        ' The caption key comes from the PrintDesignComplianceDeclaration list, not List_Name, so
        ' this caption follows whatever that list holds.
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "DescriptionOfPiping") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "DescriptionOfPiping")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_Description,
                                                       Print_STD_SetUp.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        Text_String = "Identification/Drawings no."
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "IdentificationDrawingNo") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "IdentificationDrawingNo")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_Identification,
                                               Print_STD_SetUp.Font_Normal_12, 1, Text_String, Brushes.Black, Brushes.White,
                                               True, e)

        Text_String = "Installed by"
        If LanguagePrint_Get_Word(List_Name, "InstalledBy") <> "" Then
            Text_String = LanguagePrint_Get_Word(List_Name, "InstalledBy")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_DesignBy,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Company") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Company")
        End If
        ' Lowercased and wrapped in parentheses, so the default prints as (company). The same
        ' caption in the signature area further down is printed without this change.
        Text_String = "(" + Text_String.ToLower + ")"
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_DesignCompany,
                                                       Print_STD_SetUp.Font_Normal_11, 8, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        Text_String = "Installed for"
        If LanguagePrint_Get_Word(List_Name, "InstalledFor") <> "" Then
            Text_String = LanguagePrint_Get_Word(List_Name, "InstalledFor")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_DesignFor,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Define Investor_Text
        Text_String = ""
        ' Builds the client line from up to four fields, adding ", " only when something is
        ' already in the string. For example, name Plant A, empty project address, investor X and
        ' empty investor address give Plant A, X.
        If Master_Form.Active_Form.TextBox_ProjectName.Text <> "" Then
            ' The project name is trimmed after the non-empty test, so a name of only spaces
            ' becomes empty and the next field then gets no leading separator.
            Text_String = Trim(Master_Form.Active_Form.TextBox_ProjectName.Text)
        End If
        If Master_Form.Active_Form.RichTextBox_ProjectAdress.Text <> "" Then
            Text_String = Text_String + If(Text_String <> "", ", ", "") + Trim(Master_Form.Active_Form.RichTextBox_ProjectAdress.Text)
        End If
        If Master_Form.Active_Form.TextBox_InvestorName.Text <> "" Then
            ' The investor fields are appended as typed, without trimming, unlike the two project
            ' fields above.
            Text_String = Text_String + If(Text_String <> "", ", ", "") + Master_Form.Active_Form.TextBox_InvestorName.Text
        End If
        If Master_Form.Active_Form.RichTextBox_InvestorAdress.Text <> "" Then
            Text_String = Text_String + If(Text_String <> "", ", ", "") + Master_Form.Active_Form.RichTextBox_InvestorAdress.Text
        End If
        ' If all four fields are empty, this row is still drawn, with empty text.
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_Client, Print_STD_SetUp.Font_Bold_14,
                                                       5, Text_String,
                                                       Brushes.Black, Brushes.White,
                                                       True, e)

        Text_String = "Design conditions"
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "DesignConditions") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "DesignConditions")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_DesignConditions,
                                                       Print_STD_SetUp.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' PS = DESIGN PRESSURE
        Text_String = "PS [bar]"
        ' Caption cell of the PS row. It pairs with the next call at the same height; the caption
        ' passes 12 in the first two arguments and the value passes 22, a pattern repeated for TS,
        ' PT, test type and declaration number.
        Call PrintExecutionDeclarationCompliance_Table(12, 12, Row_Height_PS,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)
        ' Printed exactly as typed in the pressure box, with no number formatting or unit
        ' handling. An empty box gives an empty cell.
        Text_String = Master_Form.Active_Form.TextBox_Pressure.Text
        Call PrintExecutionDeclarationCompliance_Table(22, 22, Row_Height_PS,
                                                       Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' TS = DESIGN TEMPERATURE
        Text_String = "TS [°C]"
        Call PrintExecutionDeclarationCompliance_Table(12, 12, Row_Height_TS,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)
        ' The temperature is likewise printed as typed.
        Text_String = Master_Form.Active_Form.TextBox_Temperature.Text
        Call PrintExecutionDeclarationCompliance_Table(22, 22, Row_Height_TS,
                                                       Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' PT = TEST PRESSURE (bar)
        Text_String = "and Date"
        ' Unlike most captions here, this one uses LanguageMain_Get_Word. Whatever text results
        ' gets the PT prefix, so the default reads PT [bar] and Date.
        If LanguageMain_Get_Word(List_Name, "TestPressureDate") <> "" Then
            Text_String = LanguageMain_Get_Word(List_Name, "TestPressureDate")
        End If
        Text_String = "PT [bar] " + Text_String
        Call PrintExecutionDeclarationCompliance_Table(12, 12, Row_Height_PT,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)
        ' The PT value cell is always drawn with empty text.
        Text_String = ""
        Call PrintExecutionDeclarationCompliance_Table(22, 22, Row_Height_PT,
                                                       Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Test pressure type
        Text_String = "Test pressure type"
        ' Looked up in the Lista_00_Language list under the test pressure type label key, again
        ' through LanguageMain_Get_Word.
        If LanguageMain_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text") <> "" Then
            Text_String = LanguageMain_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text")
        End If
        Call PrintExecutionDeclarationCompliance_Table(12, 12, Row_Height_TestMedium,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)
        Text_String = ""
        ' Only the hydrostatic and pneumatic choices produce text. Any other SelectedIndex,
        ' including no selection, leaves the value cell empty.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' The fallback is the combo box's own item 0 text, used when the print lookup is
            ' empty. The item order in the combo box therefore decides what prints for each
            ' choice.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
            End If
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            ' Same scheme for the pneumatic choice, using item 1 and the TestPressureType_01 key.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
            End If
        End If
        Call PrintExecutionDeclarationCompliance_Table(22, 22, Row_Height_TestMedium,
                                                       Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Design declaration No
        Text_String = "Design examination declaration no./by"
        ' Caption looked up with LanguageMain_Get_Word under this page's own list name.
        If LanguageMain_Get_Word(List_Name, "DesignExaminationDeclarationNo") <> "" Then
            Text_String = LanguageMain_Get_Word(List_Name, "DesignExaminationDeclarationNo")
        End If
        Call PrintExecutionDeclarationCompliance_Table(12, 12, Row_Height_DeclarationNo,
                                                       Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)
        Text_String = ""
        ' The declaration-number value cell is drawn empty, and in the normal font rather than the
        ' bold font used by the other value cells.
        Call PrintExecutionDeclarationCompliance_Table(22, 22, Row_Height_DeclarationNo,
                                                       Print_STD_SetUp.Font_Normal_12, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' DECLARATION
        Text_String = "We hereby declare that the above piping has been fabricated, installed, examined and tested in accordance with EN 13480"
        ' Declaration sentence, shown in full width as the other 0,0 rows are; a non-empty
        ' translation replaces the whole English text.
        If LanguagePrint_Get_Word(List_Name, "Declaration") <> "" Then
            Text_String = LanguagePrint_Get_Word(List_Name, "Declaration")
        End If
        Call PrintExecutionDeclarationCompliance_Table(0, 0, Row_Height_Declaration,
                                                       Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Installation company
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Company") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Company")
        End If
        ' The signature area is three cells at Row_Height_Signature, with 13, 23 and 33 in the
        ' first two arguments. Each carries only its caption; unlike the earlier company row, this
        ' one is not lowercased or wrapped in parentheses.
        Call PrintExecutionDeclarationCompliance_Table(13, 13, Row_Height_Signature,
                                                       Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Place and date
        Text_String = "Place and date"
        ' Second cell of the signature area, with its caption key taken from the design
        ' declaration list.
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "PlaceAndDate") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "PlaceAndDate")
        End If
        Call PrintExecutionDeclarationCompliance_Table(23, 23, Row_Height_Signature,
                                                       Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

        ' Signature
        Text_String = "Signature"
        ' Last cell of the page. It uses the same lookup-then-default scheme as the rest, keyed in
        ' the design declaration list.
        If LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Signature") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDesignComplianceDeclaration", "Signature")
        End If
        Call PrintExecutionDeclarationCompliance_Table(33, 33, Row_Height_Signature,
                                                       Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White,
                                                       True, e)

    End Sub

End Module
