' Fills the visible captions of two forms from the language lookup and falls back to built-in
' English text wherever a key has no translation. Every entry uses the same steps: put the English
' default in TextHelper, ask LanguageMain_Get_Word using the method's own name as the section plus
' a fixed key, and keep the default unless the answer is non-empty. Lista_00_Language works on
' whichever Lista_00 instance it is given, and it also fills the display column of its lookup
' arrays for test pressure types, pneumatic types and PED module combinations. ListaNorm_Language
' and ListaZFactor_Language both change the one shared Lista_Norm form, so its title comes from
' whichever of them ran last. Units, symbols and the "PED" prefix are added in code after the
' lookup, so a translation supplies only the words.
Partial Module Language_STD

    ''' <summary>
    ''' Localizes the form passed in as Lista rather than a global instance, so each open Lista_00
    ''' window needs its own call. It writes control captions and column 0 of four string arrays,
    ''' and it never reads any of them back.
    ''' </summary>
    Public Sub Lista_00_Language(Lista As Lista_00)
        ' A single scratch variable serves all captions. Each block assigns the English default
        ' before the lookup, so no text carries over from the block before it, except in the
        ' module rows further down where the carry-over is intended.
        Dim TextHelper As String = ""
        With Lista
            TextHelper = "Project data"
            ' The lookup runs twice per entry: once to test for an empty answer and once to fetch
            ' the value. An empty result means no translation exists, so the English text stays.
            ' The key is a fixed string in the language data and is not read from the control, so
            ' renaming a control does not change which key it uses.
            If LanguageMain_Get_Word("Lista_00_Language", "TabPageProjectData.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TabPageProjectData.Text")
            .TabPage_ProjectData.Text = TextHelper
            TextHelper = "Investor"
            If LanguageMain_Get_Word("Lista_00_Language", "InvestorLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "InvestorLabel.Text")
            .GroupBox_Investor.Text = TextHelper
            ' The group box and the investor name label get the same caption, so one translation
            ' changes both.
            .Label_InvestorName.Text = TextHelper
            TextHelper = "Investor adress"
            If LanguageMain_Get_Word("Lista_00_Language", "InvestorAdressLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "InvestorAdressLabel.Text")
            ' The default spelling is kept as written; only a translation replaces it.
            .Label_InvestorAdress.Text = TextHelper
            TextHelper = "Project"
            If LanguageMain_Get_Word("Lista_00_Language", "ProjectGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ProjectGB.Text")
            .GroupBox_Project.Text = TextHelper
            TextHelper = "Project name"
            If LanguageMain_Get_Word("Lista_00_Language", "ProjectNameLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ProjectNameLabel.Text")
            .Label_ProjectName.Text = TextHelper
            TextHelper = "Project adress"
            If LanguageMain_Get_Word("Lista_00_Language", "ProjectAdressLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ProjectAdressLabel.Text")
            .Label_ProjectAdress.Text = TextHelper
            TextHelper = "Project no."
            If LanguageMain_Get_Word("Lista_00_Language", "ProjectNoLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ProjectNoLabel.Text")
            .Label_ProjectNo.Text = TextHelper
            TextHelper = "Document"
            If LanguageMain_Get_Word("Lista_00_Language", "CreateGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "CreateGB.Text")
            .GroupBox_Create.Text = TextHelper
            TextHelper = "Document no."
            If LanguageMain_Get_Word("Lista_00_Language", "DocumentNoLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "DocumentNoLabel.Text")
            .Label_DocumentNo.Text = TextHelper
            TextHelper = "Revision"
            If LanguageMain_Get_Word("Lista_00_Language", "RevisionLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "RevisionLabel.Text")
            .Label_Revision.Text = TextHelper
            TextHelper = "Revision description"
            If LanguageMain_Get_Word("Lista_00_Language", "RevDescriptionLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "RevDescriptionLabel.Text")
            .Label_RevDescription.Text = TextHelper
            TextHelper = "Create by"
            If LanguageMain_Get_Word("Lista_00_Language", "CreateLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "CreateLabel.Text")
            .Label_Create.Text = TextHelper
            TextHelper = "Checked by"
            If LanguageMain_Get_Word("Lista_00_Language", "CheckedLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "CheckedLabel.Text")
            .Label_Checked.Text = TextHelper
            TextHelper = "Piping condition"
            If LanguageMain_Get_Word("Lista_00_Language", "TabPageConditions.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TabPageConditions.Text")
            .TabPage_Conditions.Text = TextHelper
            TextHelper = "Name and process number"
            If LanguageMain_Get_Word("Lista_00_Language", "TAGNumberGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TAGNumberGB.Text")
            .GroupBox_TAGNumber.Text = TextHelper
            TextHelper = "Pipe name"
            If LanguageMain_Get_Word("Lista_00_Language", "PipeNameLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PipeNameLabel.Text")
            .Label_PipeName.Text = TextHelper
            TextHelper = "Process number"
            If LanguageMain_Get_Word("Lista_00_Language", "TAGNumberLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TAGNumberLabel.Text")
            .Label_TAGNumber.Text = TextHelper
            TextHelper = "Fluid description"
            If LanguageMain_Get_Word("Lista_00_Language", "FluidGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "FluidGB.Text")
            .GroupBox_Fluid.Text = TextHelper
            TextHelper = "Fluid name"
            If LanguageMain_Get_Word("Lista_00_Language", "FluidNameLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "FluidNameLabel.Text")
            .Label_FluidName.Text = TextHelper
            TextHelper = "Fluid density"
            If LanguageMain_Get_Word("Lista_00_Language", "FluidDensityLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "FluidDensityLabel.Text")
            ' The unit is appended after the lookup in every case, so a translation should not
            ' include it. With no translation the label reads "Fluid density [kg/m³]".
            TextHelper = TextHelper & " [kg/m³]"
            .Label_FluidDensity.Text = TextHelper
            TextHelper = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)"
            If LanguageMain_Get_Word("Lista_00_Language", "MediumTypeGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "MediumTypeGB.Text")
            .GroupBox_MediumClass.Text = TextHelper
            ' The default caption is the full legal definition, and a translation replaces the
            ' whole sentence, not just part of it.
            TextHelper = "Gases, liquified gases, gases dissolved under pressure, vapours and those liquids whose vapour pressure at the maximum allowable temperature is greater than 0,5 bar above normal atmospheric pressure (1013 mbar)"
            If LanguageMain_Get_Word("Lista_00_Language", "GasRB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "GasRB.Text")
            .RadioButton_Gas.Text = TextHelper
            TextHelper = "Liquids having a vapour pressure at the maximum allowable temperature of not more than 0,5 bar above normal atmospheric pressure (1013 mbar)"
            If LanguageMain_Get_Word("Lista_00_Language", "LiquidRB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "LiquidRB.Text")
            .RadioButton_Liquid.Text = TextHelper
            TextHelper = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)"
            If LanguageMain_Get_Word("Lista_00_Language", "ClasificationGB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ClasificationGB.Text")
            .GroupBox_Clasification.Text = TextHelper
            ' The two group radio buttons follow the same fallback rule. Only their caption text
            ' changes here; their checked state is left alone.
            TextHelper = "Group 1 comprises fluids defined as: explosive, extremely flammable, highly flammable,  flammable (where the maximum allowable temperature is above flashpoint), very toxic, toxic, oxidizing"
            If LanguageMain_Get_Word("Lista_00_Language", "Group1RB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "Group1RB.Text")
            .RadioButton_Group01.Text = TextHelper
            TextHelper = "Group 2 comprises all other fluids not referred to Group 1"
            If LanguageMain_Get_Word("Lista_00_Language", "Group2RB.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "Group2RB.Text")
            .RadioButton_Group02.Text = TextHelper
            TextHelper = "Design conditions and factors"
            If LanguageMain_Get_Word("Lista_00_Language", "FactorGBox.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "FactorGBox.Text")
            .GroupBox_Factor.Text = TextHelper
            TextHelper = "Maximum allowable (designed) pressure"
            If LanguageMain_Get_Word("Lista_00_Language", "PressureLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PressureLabel.Text")
            ' The symbol and unit " PS [bar]" stay untranslated. A translated word such as
            ' "Pressure" becomes "Pressure PS [bar]".
            TextHelper = TextHelper & " PS [bar]"
            .Label_Pressure.Text = TextHelper
            TextHelper = "Maximum allowable (designed) temperature"
            If LanguageMain_Get_Word("Lista_00_Language", "TemperatureLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TemperatureLabel.Text")
            TextHelper = TextHelper & " TS [°C]"
            .Label_Temperature.Text = TextHelper
            TextHelper = "Corrosion allowance"
            If LanguageMain_Get_Word("Lista_00_Language", "C0Label.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "C0Label.Text")
            ' C0 and C2 below follow the same rule: the symbol and millimetre unit come after
            ' whatever word the lookup supplies.
            TextHelper = TextHelper & " C0 [mm]"
            .Label_C0.Text = TextHelper
            TextHelper = "Extra force factory"
            If LanguageMain_Get_Word("Lista_00_Language", "C2Label.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "C2Label.Text")
            TextHelper = TextHelper & " C2 [mm]"
            .Label_C2.Text = TextHelper
            TextHelper = "Pipe classification acc. to Directive 2014/68/EU"
            If LanguageMain_Get_Word("Lista_00_Language", "PEDGBox.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PEDGBox.Text")
            .GroupBox_PED.Text = TextHelper
            TextHelper = "Test pressure type"
            If LanguageMain_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TestPressureTypeLabel.Text")
            .Label_TestPressureType.Text = TextHelper
            TextHelper = "Hydraulic"
            If LanguageMain_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TestPressureType_00")
            ' The first index selects the entry (0 Hydraulic, 1 Pneumatic) and column 0 holds the
            ' display text. No other column is touched, so data stored there survives a change of
            ' language.
            .TestPressureType(0, 0) = TextHelper
            TextHelper = "Pneumatic"
            If LanguageMain_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TestPressureType_01")
            .TestPressureType(1, 0) = TextHelper
            TextHelper = "Standard"
            If LanguageMain_Get_Word("Lista_00_Language", "PneumaticPressureType_00") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PneumaticPressureType_00")
            ' Same layout as TestPressureType: row 0 is the standard variant and row 1 the reduced
            ' one, and only the text column is set.
            .PneumaticPressureType(0, 0) = TextHelper
            TextHelper = "Reduced"
            If LanguageMain_Get_Word("Lista_00_Language", "PneumaticPressureType_01") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PneumaticPressureType_01")
            .PneumaticPressureType(1, 0) = TextHelper
            TextHelper = "Main nominal diameter of pipe ND"
            If LanguageMain_Get_Word("Lista_00_Language", "MainDimeterLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "MainDimeterLabel.Text")
            .Label_MainDimeter.Text = TextHelper
            TextHelper = "PSxND factor"
            If LanguageMain_Get_Word("Lista_00_Language", "PSxDNFactorLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PSxDNFactorLabel.Text")
            .Label_PSxDNFactor.Text = TextHelper
            TextHelper = "Category"
            If LanguageMain_Get_Word("Lista_00_Language", "PEDCategoryLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "PEDCategoryLabel.Text")
            ' The prefix is added after the lookup, so the default result is "PED Category" and a
            ' translation supplies only the word after "PED ".
            TextHelper = "PED " & TextHelper
            .Label_PEDCat.Text = TextHelper
            TextHelper = "Insulation thickness"
            If LanguageMain_Get_Word("Lista_00_Language", "InsulationLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "InsulationLabel.Text")
            ' The unit is appended after the lookup, and the same is done for test pressure with "
            ' PT [bar]".
            TextHelper = TextHelper & " [mm]"
            .Label_Insulation.Text = TextHelper
            TextHelper = "Test pressure"
            If LanguageMain_Get_Word("Lista_00_Language", "TestPressureLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TestPressureLabel.Text")
            TextHelper = TextHelper & " PT [bar]"
            .Label_TestPressure.Text = TextHelper
            TextHelper = "Module"
            If LanguageMain_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
            .Label_ModuleType.Text = TextHelper
            TextHelper = "B (design type)"
            If LanguageMain_Get_Word("Lista_00_Language", "ModuleBDesignType") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ModuleBDesignType")
            ' One translated design-type caption builds two rows of the Category III table. By
            ' default, row 0 becomes "B (design type) + D" and row 1 becomes "B (design type) +
            ' F"; the module letters are never translated.
            .PED_Category_III_Modules(0, 0) = TextHelper & " + D"
            .PED_Category_III_Modules(1, 0) = TextHelper & " + F"
            ' From here on TextHelper holds the production-type caption, and the next four
            ' assignments depend on that. Moving any of them above this block would attach the
            ' design-type text instead.
            TextHelper = "B (production type)"
            If LanguageMain_Get_Word("Lista_00_Language", "ModuleBProductionType") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "ModuleBProductionType")
            ' Rows 2 and 3 of Category III take "+ E" and "+ C2". Rows 0 and 1 of Category IV
            ' reuse the same production-type text with "+ D" and "+ F", so one translation changes
            ' four entries in two tables.
            .PED_Category_III_Modules(2, 0) = TextHelper & " + E"
            .PED_Category_III_Modules(3, 0) = TextHelper & " + C2"
            .PED_Category_IV_Modules(0, 0) = TextHelper & " + D"
            .PED_Category_IV_Modules(1, 0) = TextHelper & " + F"

            ' The tab captions finish the form. They are set last but depend on nothing above
            ' them.
            TextHelper = "Piping items"
            If LanguageMain_Get_Word("Lista_00_Language", "TabPagePipeItems.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TabPagePipeItems.Text")
            .TabPage_PipeItems.Text = TextHelper
            TextHelper = "Remarks"
            If LanguageMain_Get_Word("Lista_00_Language", "TabPageRemarks.Text") <> "" Then TextHelper = LanguageMain_Get_Word("Lista_00_Language", "TabPageRemarks.Text")
            .TabPage_Remarks.Text = TextHelper

        End With
    End Sub
    ''' <summary>
    ''' Takes no parameter and writes to the shared Lista_Norm form, setting its title and the
    ''' headers of seven grid columns. Each column is fetched by name from DataGridView_List, so the
    ''' grid must already contain all seven names when this runs.
    ''' </summary>
    Public Sub ListaNorm_Language()
        Dim TextHelper As String = ""
        With Lista_Norm
            TextHelper = "Table of standard"
            ' Section names differ between the two Lista_Norm methods, so the same key "Me.Text"
            ' gives the norm table and the joint coefficient list separate titles.
            If LanguageMain_Get_Word("ListaNorm_Language", "Me.Text") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "Me.Text")
            .Text = TextHelper
            TextHelper = "No"
            ' The lookup key names a column "LP", but the grid column is fetched as "No". Key and
            ' column name are independent: renaming the grid column means changing only the
            ' Columns("...") string.
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(LP).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(LP).HeaderText")
            .DataGridView_List.Columns("No").HeaderText = TextHelper
            TextHelper = "Norm"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormName).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormName).HeaderText")
            ' Each remaining header follows the same pattern. The key text in parentheses matches
            ' the grid column name for these columns.
            .DataGridView_List.Columns("NormName").HeaderText = TextHelper
            TextHelper = "Norm file"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormFile).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormFile).HeaderText")
            .DataGridView_List.Columns("NormFile").HeaderText = TextHelper
            TextHelper = "Description"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormDescription).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormDescription).HeaderText")
            .DataGridView_List.Columns("NormDescription").HeaderText = TextHelper
            TextHelper = "Element Type"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormElementType).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormElementType).HeaderText")
            .DataGridView_List.Columns("NormElementType").HeaderText = TextHelper
            TextHelper = "Material"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormMaterial).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormMaterial).HeaderText")
            .DataGridView_List.Columns("NormMaterial").HeaderText = TextHelper
            TextHelper = "Dim"
            If LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormDim).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaNorm_Language", "ListaDataGridView.Columns(NormDim).HeaderText")
            .DataGridView_List.Columns("NormDim").HeaderText = TextHelper
        End With
    End Sub

    ''' <summary>
    ''' Reuses the same Lista_Norm form for a different list. It sets only the title and the
    ''' ZFactorDescription header, so the grid is expected to hold that column when this runs, and
    ''' any other headers keep their current text.
    ''' </summary>
    Public Sub ListaZFactor_Language()
        Dim TextHelper As String = ""
        With Lista_Norm
            TextHelper = "Joint coefficient list"
            If LanguageMain_Get_Word("ListaZFactor_Language", "Me.Text") <> "" Then TextHelper = LanguageMain_Get_Word("ListaZFactor_Language", "Me.Text")
            ' This overwrites any title set earlier by ListaNorm_Language, so the form shows
            ' whichever list was localized most recently.
            .Text = TextHelper
            TextHelper = "Description"
            If LanguageMain_Get_Word("ListaZFactor_Language", "ListaDataGridView.Columns(ZFactorDescription).HeaderText") <> "" Then TextHelper = LanguageMain_Get_Word("ListaZFactor_Language", "ListaDataGridView.Columns(ZFactorDescription).HeaderText")
            ' The default "Description" matches the NormDescription default, but it comes from its
            ' own section and key, so the two lists can be translated differently.
            .DataGridView_List.Columns("ZFactorDescription").HeaderText = TextHelper
        End With
    End Sub

End Module
