' Sets the captions of the Remark, FluidList_01 and Updating_01 forms from the language
' dictionary. Every entry follows the same pattern: it starts from an English default, asks
' LanguageMain_Get_Word for a section and key, and replaces the default only when the lookup
' returns a non-empty string. A missing or blank translation therefore leaves the English text in
' place rather than an empty caption. Each method writes straight into the form instance named in
' its With block, so that form's controls and public fields must already exist when it runs.
Partial Module Language_STD
    Structure Lista_Language
        Dim ID As String
        Dim Component As String
        Dim Title As String
    End Structure

#Region "Language MAIN_FORMS"
#Region "Language Remark_STD"
    Sub Remark_Language()
        ' Local_Keyname is reused for every caption, so each block must reset it to its own
        ' default before the lookup, or a failed lookup would carry over the previous caption.
        Dim Local_Keyname As String = ""
        With Remark
            Local_Keyname = "Remarks"
            ' The section name is "Uwaga_Language", not "Remark_Language", so translations for
            ' this form must be stored under that section. When a key is found, the lookup is
            ' called twice, once to test and once to read.
            If LanguageMain_Get_Word("Uwaga_Language", "Me.Text") <> "" Then Local_Keyname = LanguageMain_Get_Word("Uwaga_Language", "Me.Text")
            .Text = Local_Keyname
        End With
    End Sub
#End Region

#Region "Language FluidList_01"
    Sub FluidList_Language()
        Dim Local_Keyname As String = ""
        With FluidList_01
            '-------------------------------------------------------------------------------
            Local_Keyname = "List of fluids"
            If LanguageMain_Get_Word("FluidList_Language", "Me.Text") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "Me.Text")
            .Text = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Fluid filter"
            If LanguageMain_Get_Word("FluidList_Language", "FluidFilterLabel.Text") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidFilterLabel.Text")
            .Label_FluidFilter.Text = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "No"
            If LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(LP).HeaderText") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(LP).HeaderText")
            ' Columns("LP") looks the column up by its Name. If no column has that name the
            ' indexer returns Nothing, and setting HeaderText then throws, so the designer names
            ' and these strings must stay in step.
            .DataGridView_Lista.Columns("LP").HeaderText = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Fluid name"
            If LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidName).HeaderText") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidName).HeaderText")
            .DataGridView_Lista.Columns("FluidName").HeaderText = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Fluid density"
            If LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidDensity).HeaderText") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidDensity).HeaderText")
            ' The unit is appended after the lookup, so a translation must not include it. An
            ' empty lookup gives "Fluid density [kg/m³]"; a translation that already ends in the
            ' unit would show it twice.
            Local_Keyname = Local_Keyname & " [kg/m³]"
            .DataGridView_Lista.Columns("FluidDensity").HeaderText = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Fluid type"
            If LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidType).HeaderText") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidType).HeaderText")
            .DataGridView_Lista.Columns("FluidType").HeaderText = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Fluid group"
            If LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidGroup).HeaderText") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "ListaDataGridView.Columns(FluidGroup).HeaderText")
            .DataGridView_Lista.Columns("FluidGroup").HeaderText = Local_Keyname
            '-------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------
            Local_Keyname = "Any"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_00") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_00")
            ' FluidType_Combo_List is a two-dimensional array on FluidList_01. Only column 0 of
            ' rows 0 to 5 is written here, so whatever the other columns hold is left untouched.
            ' Row 0 holds the "Any" entry and rows 1 to 5 hold the named types.
            .FluidType_Combo_List(0, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Gas"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_01") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_01")
            .FluidType_Combo_List(1, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Liquid"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_02") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_02")
            .FluidType_Combo_List(2, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Solid"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_03") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_03")
            .FluidType_Combo_List(3, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Metal"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_04") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_04")
            .FluidType_Combo_List(4, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
            Local_Keyname = "Plastic"
            If LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_05") <> "" Then Local_Keyname = LanguageMain_Get_Word("FluidList_Language", "FluidType_Combo_List_05")
            .FluidType_Combo_List(5, 0) = Local_Keyname
            '-------------------------------------------------------------------------------
        End With
    End Sub
#End Region
#Region "Language Updating_01"
    Sub Updating_01_Language()
        Dim Local_Keyname As String = ""
        ' The keys in section "Updating_01" do not always match the field names.
        ' "Task_TemperatureName" fills Task_TeperatureName and "Task_TestPressure" fills
        ' Task_TestPressureName, so renaming either side breaks the link without any error.
        With Updating_01
            Local_Keyname = "Pipe items updating after Pressure PS change"
            If LanguageMain_Get_Word("Updating_01", "Task_PressureName") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Task_PressureName")
            .Task_PressureName = Local_Keyname
            Local_Keyname = "Pipe items updating after Temperature TS change"
            If LanguageMain_Get_Word("Updating_01", "Task_TemperatureName") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Task_TemperatureName")
            .Task_TeperatureName = Local_Keyname
            Local_Keyname = "Pipe items updating list after C0 Factor change"
            If LanguageMain_Get_Word("Updating_01", "Task_C0Name") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Task_C0Name")
            .Task_C0Name = Local_Keyname
            Local_Keyname = "Pipe items updating list after C2 Factor change"
            If LanguageMain_Get_Word("Updating_01", "Task_C2Name") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Task_C2Name")
            .Task_C2Name = Local_Keyname
            Local_Keyname = "Pipe items updating list after Pressure PT change"
            If LanguageMain_Get_Word("Updating_01", "Task_TestPressure") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Task_TestPressure")
            .Task_TestPressureName = Local_Keyname
            Local_Keyname = "Buffering"
            If LanguageMain_Get_Word("Updating_01", "Item_Label") <> "" Then Local_Keyname = LanguageMain_Get_Word("Updating_01", "Item_Label")
            ' " ..." is added after the lookup, as with the density unit. An empty lookup gives
            ' "Buffering ...", so translations should leave out the ellipsis.
            Local_Keyname = Local_Keyname & " ..."
            .Item_Label = Local_Keyname
        End With
    End Sub
#End Region
#End Region


End Module
