' Sets the captions of the flat-end calculation form and the material-type names in the current
' language. Each caption starts from a built-in English default, which is replaced only when
' LanguageMain_Get_Word returns a non-empty string for the given section and key. Number prefixes
' such as "1. " and symbol-and-unit suffixes such as " D1 [mm]" are added in code after the
' lookup, so a translated entry supplies only the descriptive words. Besides the form's controls,
' the routine writes the first column of rows 0 to 2 of MaterialType_List.
Option Strict Off
Option Explicit On

Imports System.Resources
Partial Module Language_STD
    ''' <summary>
    ''' Takes no arguments and returns nothing; every result is a side effect on the form's control
    ''' texts or on MaterialType_List, so calling it again simply reapplies the same lookups.
    ''' </summary>
    Public Sub Obliczenia_DnoPlaskieUDT_01_Language()

        ' Reused as a scratch buffer for every caption in turn, so each block must assign its
        ' default first or it would inherit the previous caption's text.
        Dim Description As String = ""

        ' Every dot-prefixed member inside this block refers to Obliczenia_DnoPlaskieUDT_01, so
        ' renaming a control on that form means changing the matching line here.
        With Obliczenia_DnoPlaskieUDT_01
            Description = "Welding flat end under internal pressure"
            ' The window title is read from the ListaObliczen_Language section rather than this
            ' form's own section, so it comes from a different set of entries than the remaining
            ' captions. When the key is found, the lookup runs twice, once for the test and once
            ' for the value.
            If LanguageMain_Get_Word("ListaObliczen_Language", "FlatEnd_UDT_01") <> "" Then Description = LanguageMain_Get_Word("ListaObliczen_Language", "FlatEnd_UDT_01")
            .Text = Description

            Description = "Item"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ItemGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ItemGB.Text")
            ' The number is prepended after translation, so a lookup result of "X" yields "1. X",
            ' and the default yields "1. Item"; the numbering cannot be changed through the
            ' language data.
            Description = "1. " & Description
            .GroupBox_Item.Text = Description

            Description = "Welding flat end"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ItemTextBox.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ItemTextBox.Text")
            ' A trailing space is appended to the text box value, so the box holds, for example,
            ' "Welding flat end " rather than the bare text.
            .TextBox_Item.Text = Description & " "

            Description = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ParametersGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.ParametersGB.Text")
            Description = "2. " & Description
            .GroupBox_Dimension.Text = Description

            Description = "Outside diameter of shell"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DoLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DoLabel.Text")
            ' The symbol and unit are fixed text appended after the lookup; with the default this
            ' gives "Outside diameter of shell D1 [mm]", and a translation replaces only the part
            ' before " D1".
            Description = Description & " D1 [mm]"
            .Label_D1.Text = Description

            Description = "Nominal thickness of shell"
            ' The key names (for example "Me.en1Label.Text") need not match the control names
            ' (Label_En1); the key must match the language data, and the control name must match
            ' the form.
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.en1Label.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.en1Label.Text")
            Description = Description & " En1 [mm]"
            .Label_En1.Text = Description

            Description = "Nominal thickness of flat end"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.en2Label.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.en2Label.Text")
            Description = Description & " En2 [mm]"
            .Label_En2.Text = Description

            Description = "Outside diameter of opening"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DmaxLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DmaxLabel.Text")
            Description = Description & " Dmax [mm]"
            .Label_Dmax.Text = Description

            Description = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.FactorGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.FactorGB.Text")
            ' The group numbers run 1, 2, 3, 4 here and continue as 5.1 and 5.2 further down; this
            ' routine sets no caption numbered plain "5.".
            Description = "3. " & Description
            .GroupBox_Factor.Text = Description

            Description = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C0Label.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C0Label.Text")
            Description = Description & " C0 [mm]"
            .Label_C0.Text = Description

            Description = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C1Label.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C1Label.Text")
            Description = Description & " C1 [mm]"
            .Label_C1.Text = Description

            Description = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C2Label.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.C2Label.Text")
            Description = Description & " C2 [mm]"
            .Label_C2.Text = Description

            Description = "Material"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialGB.Text")
            Description = "4. " & Description
            .GroupBox_Material.Text = Description

            Description = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialStandardLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialStandardLabel.Text")
            ' Unlike most labels, the material standard and material name captions get no symbol
            ' or unit suffix, so the translated text is used unchanged.
            .Label_MaterialStandard.Text = Description

            Description = "Material name"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialNameLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = Description

            Description = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RPPokojowaLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RPPokojowaLabel.Text")
            Description = Description & " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = Description

            Description = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RPObliczeniowaLabel.Text")
            Description = Description & " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = Description

            Description = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RmLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.RmLabel.Text")
            Description = Description & " Rm [MPa]"
            .Label_Rm.Text = Description

            Description = "Material type"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialTypeLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = Description

            ' The colon puts the default assignment and the lookup on one line; the effect is the
            ' same as in the other blocks, which use two lines.
            Description = "NoneAustenitic" : If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType00") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType00")
            ' Only column 0 of MaterialType_List is written, in rows 0, 1 and 2, so the row order
            ' fixes which entry holds which material type name. Anything in other columns is not
            ' touched by this routine.
            MaterialType_List(0, 0) = Description

            Description = "Austenitic" : If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType01") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType01")
            MaterialType_List(1, 0) = Description

            Description = "CastingSteel" : If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType02") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "MType02")
            MaterialType_List(2, 0) = Description

            ' This caption is set after the material-type list entries even though it belongs to
            ' the material group; the order of these blocks has no effect on the result, because
            ' each block assigns Description afresh.
            Description = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.AElongationLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.AElongationLabel.Text")
            Description = Description & " A [%]"
            .Label_AElongation.Text = Description

            Description = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DesignCalcGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DesignCalcGB.Text")
            ' The sub-number "5.1. " is prepended after the lookup, like the main group numbers,
            ' so with the default the caption reads "5.1. Wall thickness at design conditions".
            Description = "5.1. " & Description
            .GroupBox_DesignCalc.Text = Description

            Description = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DesignPressureLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.DesignPressureLabel.Text")
            Description = Description & " PS [bar]"
            .Label_DesignPressure.Text = Description

            Description = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2minDesignLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2minDesignLabel.Text")
            Description = Description & " e2 [mm]"
            ' The label is named for Emin, while the appended symbol and the key use e2; the
            ' suffix " e2 [mm]" is the text shown whatever the language.
            .Label_EminDesign.Text = Description

            Description = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2ordDesignLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2ordDesignLabel.Text")
            Description = Description & " e2ord [mm]"
            .Label_EordDesign.Text = Description

            Description = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.TestCalcGB.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.TestCalcGB.Text")
            Description = "5.2. " & Description
            .GroupBox_TestCalc.Text = Description

            Description = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.TestPressureLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.TestPressureLabel.Text")
            Description = Description & " PT [bar]"
            .Label_TestPressure.Text = Description

            ' The default text repeats the design-group caption; only the key
            ' "Me.e2minTestLabel.Text" and the target label tell the test-condition block apart,
            ' so each can be translated separately.
            Description = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2minTestLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2minTestLabel.Text")
            Description = Description & " e2 [mm]"
            .Label_EminTest.Text = Description

            Description = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2ordTestLabel.Text") <> "" Then Description = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_01_Language", "Me.e2ordTestLabel.Text")
            Description = Description & " e2ord [mm]"
            ' The last caption written; all changes stay on the form instance and are not saved
            ' anywhere by this routine.
            .Label_EordTest.Text = Description

        End With
    End Sub
End Module
