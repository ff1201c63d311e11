''' <summary>
''' Draws the process-data page of a pipe printout onto the graphics of a PrintPageEventArgs. The
''' page has two chapters: the first lists fluid, design and test values, and the second shows the
''' CE status image followed by category data. Each row is four PrintText_STD calls: the
''' chapter.paragraph number in column 1, a label in column 2, the separator character in column 3
''' and the value in column 4. Values are read from Master_Form.Active_Form or from Print_Form.
''' Labels start as English text and are replaced by LanguagePrint_Get_Word's result whenever that
''' lookup returns a non-empty string. The module fields hold the running chapter and paragraph
''' counters and one scratch string shared by every cell, and the Sub resets the counters at its
''' start.
''' </summary>
Module PrintProcessData_STD

    ''' <summary>
    ''' Scratch buffer reused for every cell; each value is built into it just before the
    ''' PrintText_STD call that draws it, so its content means something only right after it is
    ''' assigned.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Chapter counter for the row numbers; a full run leaves it at 2, which is why
    ''' PrintProcessData_Page_01 sets it back to 1 on entry.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Paragraph counter within the current chapter, joined with Chapter_Integer into labels such
    ''' as "1.3.".
    ''' </summary>
    Private Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Renders the whole page in one pass on e.Graphics, with rows drawn top to bottom in call
    ''' order. To insert a row, copy one four-call block and keep the Paragraph_Integer increment
    ''' before the number string is built.
    ''' </summary>
    Sub PrintProcessData_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)
        ' Both counters survive between calls as module fields; without this reset a second print
        ' would continue from chapter 2 and its last paragraph number.
        Chapter_Integer = 1 : Paragraph_Integer = 1

        ' An empty-text call over columns 0 to 0 comes before the chapter heading; the same call
        ' is repeated at the end of chapter 1 and around the CE image.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The chapter number alone, e.g. "1.", is printed in bold in column 1.
        Text_String = CStr(Chapter_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default is assigned first, and the lookup is called twice, once to test it
        ' and once to fetch it. The translation replaces the default only when it is non-empty,
        ' and every label below follows this pattern.
        Text_String = "Process data" : If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        End If
        ' The heading puts the pipe name and tag in front of the label; with name L1 and tag T7
        ' the result is "L1 T7 - Process data".
        Text_String = Master_Form.Active_Form.TextBox_PipeName.Text & " " & Master_Form.Active_Form.TextBox_TAGNumber.Text & " - " & Text_String
        ' Spans columns 2 to 4 so the long heading is not held to the label column.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' A PrintLine_STD call follows the heading in both chapters, before the first row.
        PrintLine_STD(0, 0, e)

        ' The first row uses Paragraph_Integer as set to 1 on entry, so it prints "1.1." without
        ' incrementing; every later row increments first.
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Process number" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "TAGNumber") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "TAGNumber")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar's font rather than Print_STD_SetUp's, in its own
        ' column between label and value.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Plain text values such as the tag are printed as typed, without number formatting.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Fluid name" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "FluidName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "FluidName")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Master_Form.Active_Form.TextBox_FluidName.Text
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Fluid density" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "FluidDensity") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "FluidDensity")
        End If
        ' The unit suffix is appended after the lookup, so it stays the same whatever language the
        ' label came from.
        Text_String = Text_String & " [kg/m³]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' CDbl parses the text box content with the current culture and throws if it is empty or
        ' not numeric, so the field must hold a number before printing; the number is then shaped
        ' by the Print_Form.Accuracy_02 format string.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_FluidDensity.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Keys in the Lista_00_Language section end in ".Text", unlike the keys in the
        ' PrintProcessData_Page_01 section used for other labels.
        Text_String = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)" : If LanguagePrint_Get_Word("Lista_00_Language", "MediumTypeGB.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "MediumTypeGB.Text")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Gas and Liquid are tested one after the other; the checked one supplies the value, and
        ' each has its own translation key.
        If Master_Form.Active_Form.RadioButton_Gas.Checked = True Then
            Text_String = "Gas" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "Gas") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "Gas")
            End If
        End If
        If Master_Form.Active_Form.RadioButton_Liquid.Checked = True Then
            Text_String = "Liquid" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "Liquid") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "Liquid")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)" : If LanguagePrint_Get_Word("Lista_00_Language", "ClasificationGB.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "ClasificationGB.Text")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        If Master_Form.Active_Form.RadioButton_Group01.Checked = True Then
            Text_String = "Group 1" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "MediumGroup1") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "MediumGroup1")
            End If
        End If
        If Master_Form.Active_Form.RadioButton_Group02.Checked = True Then
            ' Unlike the Group 1 branch, the Group 2 translation is consulted only when
            ' LangPrint_Event is True; otherwise "Group 2" is printed as it is.
            Text_String = "Group 2" : If LangPrint_Event = True Then
                If LanguagePrint_Get_Word("PrintProcessData_Page_01", "MediumGroup2") <> "" Then
                    Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "MediumGroup2")
                End If
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable (designed) pressure PS" : If LanguagePrint_Get_Word("Lista_00_Language", "PressureLabel.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "PressureLabel.Text")
        End If
        Text_String = Text_String & " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PS, TS, C0 and C2 come from Print_Form's stored values, not from the form's text boxes,
        ' and pass through CDbl before formatting.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable (designed) temperature TS" : If LanguagePrint_Get_Word("Lista_00_Language", "TemperatureLabel.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TemperatureLabel.Text")
        End If
        Text_String = Text_String & " [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion allowance" : If LanguagePrint_Get_Word("Lista_00_Language", "C0Label.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "C0Label.Text")
        End If
        Text_String = Text_String & " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extra force factory" : If LanguagePrint_Get_Word("Lista_00_Language", "C2Label.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "C2Label.Text")
        End If
        Text_String = Text_String & " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Insulation thickness" : If LanguagePrint_Get_Word("Lista_00_Language", "InsulationLabel.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "InsulationLabel.Text")
        End If
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Insulation thickness is parsed from the active form's text box, so it has the same
        ' numeric precondition as the density.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_Insulation.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure type" : If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' A SelectedIndex of -1 or above 1 matches neither branch, and the value stays empty. The
        ' combo item text is the fallback when no translation exists.
        Text_String = ""
        ' The selected index is compared with the TestPressureType values, and the combo item at
        ' the matching position gives the default wording, so the order of the combo items must
        ' follow the enum.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items.Item(0))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
            End If
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items.Item(1))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This optional row appears only for the pneumatic test. When it prints, it takes the next
        ' paragraph number and every later row in chapter 1 shifts by one, so test pressure
        ' becomes 1.13 instead of 1.12.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Paragraph_Integer = Paragraph_Integer + 1
            Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "Pneumatic test factor" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "PneumaticTestFactor") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "PneumaticTestFactor")
            End If
            PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = Print_STD_SetUp.SeparatorChar
            PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            ' Items.Item returns Object and is assigned to the string without CStr, using implicit
            ' conversion; indices 0 and 1 map to the keys PneumaticPressureType_00 and
            ' PneumaticPressureType_01.
            If Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 0 Then
                Text_String = Master_Form.Active_Form.ComboBox_PneumaticType.Items.Item(0)
                If LanguagePrint_Get_Word("Lista_00_Language", "PneumaticPressureType_00") <> "" Then
                    Text_String = LanguagePrint_Get_Word("Lista_00_Language", "PneumaticPressureType_00")
                End If
            End If
            If Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
                Text_String = Master_Form.Active_Form.ComboBox_PneumaticType.Items.Item(1)
                If LanguagePrint_Get_Word("Lista_00_Language", "PneumaticPressureType_01") <> "" Then
                    Text_String = LanguagePrint_Get_Word("Lista_00_Language", "PneumaticPressureType_01")
                End If
            End If
            PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        End If

        ' The test pressure row always prints, whether or not the pneumatic row above was added.
        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure" : If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text") <> "" Then
            Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text")
        End If
        Text_String = Text_String & " PT [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test pressure is parsed from its text box with CDbl, so the same numeric
        ' precondition applies here.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Inspection pressure" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "InspectionPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "InspectionPressure")
        End If
        Text_String = Text_String & " Pi [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Inspection pressure comes from Get_InspectionPressure on the active form rather than
        ' from parsed text, and it is formatted with the same accuracy string.
        Text_String = Format(Master_Form.Active_Form.Get_InspectionPressure(), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 2 starts with Paragraph_Integer at 0 because every row in it increments before
        ' numbering, which gives "2.1." first.
        Chapter_Integer = Chapter_Integer + 1 : Paragraph_Integer = 0

        Text_String = CStr(Chapter_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Category / Module / CE" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "CategoryModuleCE") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "CategoryModuleCE")
        End If
        Text_String = Master_Form.Active_Form.TextBox_PipeName.Text & " " & Master_Form.Active_Form.TextBox_TAGNumber.Text & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The CE status picture is taken straight from the PictureBox; it must not be Nothing,
        ' since its Width and Height are read next.
        Dim CEStatus_Image As Image = Master_Form.Active_Form.PictureBox_CEStatus.Image
        ' Drawn at a quarter of its pixel size. "/" is floating division and the assignment to
        ' Integer rounds half to even, so a width of 402 gives 100.5, which becomes 100.
        Dim W As Integer = CEStatus_Image.Width / 4
        Dim H As Integer = CEStatus_Image.Height / 4
        ' The current cursor is saved in X_0 and Y_0 so that the image's top edge lines up with
        ' where the text flow stopped.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y
        ' Centres the image across the page width: with Page_Szerokosc 600 and W 100, X = 300 - 50
        ' = 250.
        Dim X As Int64 = (Print_Form.Page_Szerokosc / 2) - (W / 2)
        Dim Y As Int64 = Print_Form.Y_0
        ' Passing width and height to DrawImage scales the picture to W by H instead of drawing it
        ' at its own size.
        e.Graphics.DrawImage(CEStatus_Image, CSng(X), CSng(Y), CSng(W), CSng(H))

        ' After drawing, Cur_X goes back to the left margin, converted by Convert_MMToPoint, and
        ' Cur_Y moves down by H, so the rows that follow start below the image instead of on top
        ' of it.
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left)) : Print_Form.Cur_Y = Print_Form.Y_0 + H
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Main nominal diameter of pipe ND" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "NominalDiameter") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "NominalDiameter")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Master_Form.Active_Form.TextBox_MainDimeter.Text
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The PS x DN label has no translation lookup and prints the same in every language.
        Text_String = "PS x DN"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The factor is printed exactly as the text box shows it, with no CDbl or Format step.
        Text_String = Master_Form.Active_Form.TextBox_PSxDNFactor.Text
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Category" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "Category") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "Category")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The category text is printed unchanged, and the Module row below also depends on it.
        Text_String = Master_Form.Active_Form.TextBox_PEDCat.Text
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = CStr(Chapter_Integer) & "." & CStr(Paragraph_Integer) & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Module" : If LanguagePrint_Get_Word("PrintProcessData_Page_01", "Module") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintProcessData_Page_01", "Module")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' A category text of exactly "0" prints "SEP" instead of a module, while any other text,
        ' e.g. "II", prints the module combo box's text. The test compares strings, so "0.0" or "
        ' 0" would not match.
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            Text_String = Master_Form.Active_Form.ComboBox_ModuleType.Text
        Else
            Text_String = "SEP"
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
