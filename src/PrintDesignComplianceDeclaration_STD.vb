' Prints a design compliance declaration page as a sequence of table rows, each drawn by
' PrintDesignDeclarationCompliance_Table with a row height taken from the constants below. Labels
' come from the "PrintDesignComplianceDeclaration" language list with English defaults. The client
' details and the design conditions (pressure, temperature, PED category) are read from the active
' form. The rows are printed strictly in call order, so the order of the blocks in the code is
' their order on the page.
Imports System.Drawing.Printing
Module PrintDesignComplianceDeclaration_STD

    ''' <summary>
    ''' Row heights passed as the third argument of PrintDesignDeclarationCompliance_Table, one
    ''' constant per kind of row. Changing one changes every row that uses it.
    ''' </summary>
    Private Const Row_Height_STD = 8

    Private Const Row_Height_Statement = 20
    Private Const Row_Height_Description = 8

    Private Const Row_Height_Identification = 20

    Private Const Row_Height_DesignBy = 8
    Private Const Row_Height_DesignCompany = 30

    Private Const Row_Height_DesignFor = 8
    Private Const Row_Height_Client = 30

    Private Const Row_Height_DesignConditions = 8
    Private Const Row_Height_PS = 10
    Private Const Row_Height_TS = 10
    Private Const Row_Height_PED = 10

    Private Const Row_Height_Declaration = 20
    Private Const Row_Height_Signature = 35

    ''' <summary>
    ''' Scratch buffer shared by all blocks of the routine. Each block reassigns it before printing.
    ''' </summary>
    Dim Text_String As String = ""
    '-----------------------------------------------------------------------------------------------------------------------------------
    Sub PrintDesignComplianceDeclaration(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim List_Name As String

        ' Language list used for every label lookup here except the PED label.
        List_Name = "PrintDesignComplianceDeclaration"

        ' Opening empty row of standard height, printed before the heading.
        Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_STD, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------------------------------------------------------
        Text_String = "Declaration of design compliance"
            If LanguagePrint_Get_Word(List_Name, "Statement") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "Statement")
            End If
            Text_String = Text_String.ToUpper
            ' Heading row, upper-cased after translation and printed white on Colour_02.
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_Statement, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Description of piping"
            If LanguagePrint_Get_Word(List_Name, "DescriptionOfPiping") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "DescriptionOfPiping")
            End If
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_Description, Print_STD_SetUp.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)

            Text_String = "Identification/Drawings no."
            If LanguagePrint_Get_Word(List_Name, "IdentificationDrawingNo") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "IdentificationDrawingNo")
            End If
            ' Only the label is printed in this row; no form field fills it.
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_Identification, Print_STD_SetUp.Font_Normal_12, 1, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Design by"
            If LanguagePrint_Get_Word(List_Name, "DesignBy") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "DesignBy")
            End If
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_DesignBy, Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)

            ' The bracketed company row is printed only for template index 0, and other templates
            ' go straight from "Design by" to "Design for". The word is lower-cased and wrapped,
            ' so "Company" becomes "(company)".
            If Print_Form.GetTemplateIndex = 0 Then
                Text_String = "company"
                If LanguagePrint_Get_Word(List_Name, "Company") <> "" Then
                    Text_String = LanguagePrint_Get_Word(List_Name, "Company")
                End If
                Text_String = "(" & Text_String.ToLower & ")"
                Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_DesignCompany, Print_STD_SetUp.Font_Normal_11, 8, Text_String, Brushes.Black, Brushes.White, True, e)
            End If
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Design for"
            If LanguagePrint_Get_Word(List_Name, "DesignFor") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "DesignFor")
            End If
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_DesignFor, Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)

            ' Insert

            Text_String = ""
            ' Joins the project and investor details with ", ", skipping empty fields. "Plant A"
            ' and investor "X" give "Plant A, X".
            If Master_Form.Active_Form.TextBox_ProjectName.Text <> "" Then
                ' The emptiness test runs on the untrimmed text. A project name of only spaces
                ' passes the test but trims to "", so the next field gets no leading ", ".
                Text_String = Trim(Master_Form.Active_Form.TextBox_ProjectName.Text)
            End If
            If Master_Form.Active_Form.RichTextBox_ProjectAdress.Text <> "" Then
                Text_String = Text_String & If(Text_String <> "", ", ", "") & Trim(Master_Form.Active_Form.RichTextBox_ProjectAdress.Text)
            End If
            If Master_Form.Active_Form.TextBox_InvestorName.Text <> "" Then
                Text_String = Text_String & If(Text_String <> "", ", ", "") & Master_Form.Active_Form.TextBox_InvestorName.Text
            End If
            If Master_Form.Active_Form.RichTextBox_InvestorAdress.Text <> "" Then
                Text_String = Text_String & If(Text_String <> "", ", ", "") & Master_Form.Active_Form.RichTextBox_InvestorAdress.Text
            End If
            ' When all four fields are empty, the client row is still printed, with empty text.
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_Client, Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Design conditions"
            If LanguagePrint_Get_Word(List_Name, "DesignConditions") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "DesignConditions")
            End If
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_DesignConditions, Print_STD_SetUp.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)

            'Ps
            Text_String = "PS [bar]"
            ' Each design condition is a label and value pair with the same row height. The label
            ' uses 12, 12 and the value 22, 22 as its first two arguments, and the value is
            ' printed in bold 14.
            Call PrintDesignDeclarationCompliance_Table(12, 12, Row_Height_PS, Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)
            Text_String = Master_Form.Active_Form.TextBox_Pressure.Text
            Call PrintDesignDeclarationCompliance_Table(22, 22, Row_Height_PS, Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' Ts
            Text_String = "TS [°C]"
            Call PrintDesignDeclarationCompliance_Table(12, 12, Row_Height_TS, Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)
            Text_String = Master_Form.Active_Form.TextBox_Temperature.Text
            Call PrintDesignDeclarationCompliance_Table(22, 22, Row_Height_TS, Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' PED
            Text_String = "Category"
            ' The PED label is looked up in the "Lista_00_Language" list under a control-text key
            ' and then prefixed with "PED ", which gives "PED Category" by default.
            If LanguagePrint_Get_Word("Lista_00_Language", "PEDCategoryLabel.Text") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "PEDCategoryLabel.Text")
            End If
            Text_String = "PED " & Text_String
            Call PrintDesignDeclarationCompliance_Table(12, 12, Row_Height_TS, Print_STD_SetUp.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, True, e)
            Text_String = Master_Form.Active_Form.TextBox_PEDCat.Text
            Call PrintDesignDeclarationCompliance_Table(22, 22, Row_Height_TS, Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------
        Text_String = "We hereby declare that the above piping has been designed in accordance with EN 13480"
            If LanguagePrint_Get_Word(List_Name, "Declaration") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "Declaration")
            End If
            ' Closing declaration sentence, translated when the list has a "Declaration" entry.
            Call PrintDesignDeclarationCompliance_Table(0, 0, Row_Height_Declaration, Print_STD_SetUp.Font_Bold_14, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Company"
            ' Looks up the same "Company" key as the bracketed row above, but keeps the word's own
            ' case and adds no brackets.
            If LanguagePrint_Get_Word(List_Name, "Company") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "Company")
            End If
            ' Company, place and date, and signature share Row_Height_Signature and differ only in
            ' their first two arguments (13, 23, 33). Each prints only its label; no form value is
            ' filled in.
            Call PrintDesignDeclarationCompliance_Table(13, 13, Row_Height_Signature, Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Place and date"
            If LanguagePrint_Get_Word(List_Name, "PlaceAndDate") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "PlaceAndDate")
            End If
            Call PrintDesignDeclarationCompliance_Table(23, 23, Row_Height_Signature, Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------    
        Text_String = "Signature"
            If LanguagePrint_Get_Word(List_Name, "Signature") <> "" Then
                Text_String = LanguagePrint_Get_Word(List_Name, "Signature")
            End If
            Call PrintDesignDeclarationCompliance_Table(33, 33, Row_Height_Signature, Print_STD_SetUp.Font_Normal_12, 8, Text_String, Brushes.Black, Brushes.White, True, e)
        '---------------------------------------------------------------------------------------------------------------------------------

    End Sub

End Module
