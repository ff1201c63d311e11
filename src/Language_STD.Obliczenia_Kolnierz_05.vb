' Puts the captions of the circular-end-connection calculation window into the current language.
' One routine walks the window title, the numbered group boxes, the input and result labels and
' the column headers of the item grid. For each one it starts from an English default and asks
' LanguageMain_Get_Word for text under a section and a key. It keeps the default whenever that
' call returns an empty string. Section numbers, symbols and units are added in code after the
' lookup, so a translated entry carries only the wording. The window's controls and named grid
' columns must exist before it runs, and each call overwrites the same captions again.
Partial Module Language_STD
    ''' <summary>
    ''' Keys come from three sections: ListaObliczen_Language for the window title only,
    ''' Obliczenia_Kolnierz_Language for the first two group boxes and every grid header, and
    ''' Obliczenia_Kolnierz_05_Language for the remaining group boxes, labels and the item text box.
    ''' </summary>
    Sub Obliczenia_Kolnierz_05_Language()
        Dim FN As Integer
        ' One working buffer is reused by every block. Each block assigns its English default
        ' first, so when a lookup comes back empty the previous control's text never carries over
        ' into the next control.
        Dim OpisStr As String = ""
        '------------------------------------------------------------------------------------------------------------------------------------
        FN = 0
        ' All members written with a leading dot below are reached through Obliczenia_Kolnierz_05.
        ' Every assignment replaces the whole Text or HeaderText value, so any caption set
        ' elsewhere before this call is lost.
        With Obliczenia_Kolnierz_05
            '
            '  Dzialy: Language_STD
            '
            OpisStr = "Circular end connections under internal pressure"
            ' When the lookup finds text it is called twice, once for the test and once for the
            ' value assigned, so it must give the same answer both times. An empty answer leaves
            ' the English default as the window title.
            If LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE05") <> "" Then OpisStr = LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE05")
            .Text = OpisStr
            '
            OpisStr = "Connection name"
            ' The key names Me.ItemGB, while the control is GroupBox_Item. Renaming a control
            ' therefore does not change its key, and the key string, not the control name, decides
            ' which translation is used.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemGB.Text")
            ' The section number is prefixed after the lookup, so translations hold wording only.
            ' With no translation the caption reads "1. Connection name".
            OpisStr = "1. " & OpisStr
            .GroupBox_Item.Text = OpisStr
            '
            OpisStr = "Circular end connection"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.ItemTextBox.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.ItemTextBox.Text")
            ' Unlike the other targets, this sets the text box's content rather than a caption.
            ' Each call replaces whatever the box holds with the default or translated name plus a
            ' trailing space, for example "Circular end connection ".
            .TextBox_Item.Text = OpisStr & " "
            '
            OpisStr = "Items of connection"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemListGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemListGB.Text")
            ' With no translation this reads "2. Items of connection". The grid whose headers are
            ' set at the end of this routine has its own caption source, not this group box.
            OpisStr = "2. " & OpisStr
            .GroupBox_ItemList.Text = OpisStr
            '
            OpisStr = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.FactorGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.FactorGB.Text")
            ' From this point until the grid headers, every key is taken from the
            ' Obliczenia_Kolnierz_05_Language section rather than the general one.
            OpisStr = "3. " & OpisStr
            .GroupBox_Factor.Text = OpisStr
            '
            OpisStr = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.C0Label.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.C0Label.Text")
            ' The symbol and unit are appended after the lookup and are never translated. An empty
            ' lookup gives "Corrosion allowance C0 [mm]", and a translation keeps the same " C0
            ' [mm]" tail.
            OpisStr = OpisStr & " C0 [mm]"
            .Label_C0.Text = OpisStr
            '
            OpisStr = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.C2Label.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.C2Label.Text")
            ' The shown text is the default or translated wording followed by " C2 [mm]". Only the
            ' wording changes with the language; the symbol and unit stay fixed.
            OpisStr = OpisStr & " C2 [mm]"
            .Label_C2.Text = OpisStr
            '
            OpisStr = "Circular end thickness at assembly conditions"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.AssemblyConditionGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.AssemblyConditionGB.Text")
            ' This is section 4. The later design and test groups continue the numbering as 5.1
            ' and 5.2.
            OpisStr = "4. " & OpisStr
            .GroupBox_AssemblyCondition.Text = OpisStr
            '
            OpisStr = "Minimum required wall thickness"
            ' Several labels share the defaults "Minimum required wall thickness" and "Minimum
            ' ordered thickness". Without translations, only the appended symbol (eA, eAord, ep,
            ' epord, e1, e1ord) tells them apart. Separate keys still let each label be translated
            ' differently.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.eminAssemblyLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.eminAssemblyLabel.Text")
            OpisStr = OpisStr & " eA [mm]"
            .Label_EminAssembly.Text = OpisStr
            '
            OpisStr = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.eordAssemblyLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.eordAssemblyLabel.Text")
            ' An empty lookup gives "Minimum ordered thickness eAord [mm]", the ordered
            ' counterpart of the eA label just above.
            OpisStr = OpisStr & " eAord [mm]"
            .Label_EordAssembly.Text = OpisStr
            '
            OpisStr = "Circular end thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.DesignConditionGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.DesignConditionGB.Text")
            ' The design and test groups are numbered as sub-sections 5.1 and 5.2 of one step. No
            ' caption in this routine gets a plain "5." prefix.
            OpisStr = "5.1. " & OpisStr
            .GroupBox_DesignCondition.Text = OpisStr
            '
            OpisStr = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.DesignPressureLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.DesignPressureLabel.Text")
            ' Pressure labels get a [bar] unit while thickness labels get [mm]. With no
            ' translation this reads "Design pressure PS [bar]".
            OpisStr = OpisStr & " PS [bar]"
            .Label_DesignPressure.Text = OpisStr
            '
            OpisStr = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epminDesignLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epminDesignLabel.Text")
            ' The design-condition group has two required/ordered pairs, ep with epord and e1 with
            ' e1ord. Each label's key names its symbol and the word Design.
            OpisStr = OpisStr & " ep [mm]"
            .Label_EpminDesign.Text = OpisStr
            '
            OpisStr = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epordDesignLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epordDesignLabel.Text")
            OpisStr = OpisStr & " epord [mm]"
            .Label_EpordDesign.Text = OpisStr
            '
            OpisStr = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1minDesignLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1minDesignLabel.Text")
            ' The default wording repeats the ep label above. Without a translation, the e1 suffix
            ' is the only visible difference between these two labels.
            OpisStr = OpisStr & " e1 [mm]"
            .Label_E1minDesign.Text = OpisStr
            '
            OpisStr = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1ordDesignLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1ordDesignLabel.Text")
            OpisStr = OpisStr & " e1ord [mm]"
            .Label_E1ordDesign.Text = OpisStr
            '
            OpisStr = "Circular end thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.TestConditionGB.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.TestConditionGB.Text")
            OpisStr = "5.2. " & OpisStr
            ' With no translation this reads "5.2. Circular end thickness at test conditions".
            .GroupBox_TestCondition.Text = OpisStr
            '
            OpisStr = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.TestPressureLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.TestPressureLabel.Text")
            OpisStr = OpisStr & " PT [bar]"
            ' This mirrors the design pressure label, but with the PT symbol in place of PS.
            .Label_TestPressure.Text = OpisStr
            '
            OpisStr = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epminTestLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epminTestLabel.Text")
            ' The test-condition labels repeat the design-condition symbols and units exactly.
            ' Only the key (Test instead of Design) and the target control differ, so a block
            ' copied between the two groups needs both of them changed.
            OpisStr = OpisStr & " ep [mm]"
            .Label_EpminTest.Text = OpisStr
            '
            OpisStr = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epordTestLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.epordTestLabel.Text")
            OpisStr = OpisStr & " epord [mm]"
            .Label_EpordTest.Text = OpisStr
            '
            OpisStr = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1minTestLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1minTestLabel.Text")
            OpisStr = OpisStr & " e1 [mm]"
            .Label_E1minTest.Text = OpisStr
            '
            OpisStr = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1ordTestLabel.Text") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "Me.e1ordTestLabel.Text")
            ' This is the last label of the test group. The remaining blocks set grid column
            ' headers instead of control captions.
            OpisStr = OpisStr & " e1ord [mm]"
            .Label_E1ordTest.Text = OpisStr
            '
            OpisStr = "No"
            ' Grid headers are addressed by column name. The DataGridView column collection
            ' returns Nothing for a name it does not hold, so every named column must already
            ' exist or setting HeaderText throws a NullReferenceException. The keys wrap the
            ' column name as Me.ListaDataGridView.Columns(name).HeaderText, even though the grid
            ' is DataGridView_ItemList.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(LP).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(LP).HeaderText")
            .DataGridView_ItemList.Columns("LP").HeaderText = OpisStr
            '
            OpisStr = "Item type"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Type).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Type).HeaderText")
            .DataGridView_ItemList.Columns("Item_Type").HeaderText = OpisStr
            '
            OpisStr = "Item name"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Name).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Name).HeaderText")
            .DataGridView_ItemList.Columns("Item_Name").HeaderText = OpisStr
            '
            OpisStr = "Item description"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Description).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Description).HeaderText")
            .DataGridView_ItemList.Columns("Item_Description").HeaderText = OpisStr
            '
            OpisStr = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Standard).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Standard).HeaderText")
            .DataGridView_ItemList.Columns("Item_Standard").HeaderText = OpisStr
            '
            OpisStr = "Dim 01"
            ' The twenty dimension columns, Dim_01 to Dim_20, follow one pattern: the default "Dim
            ' NN", the key and the column name all use the same two-digit number. Adding a column
            ' means adding all three with matching numbers, or the header keeps its grid-designer
            ' text.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_01).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_01).HeaderText")
            .DataGridView_ItemList.Columns("Dim_01").HeaderText = OpisStr
            '
            OpisStr = "Dim 02"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_02).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_02).HeaderText")
            .DataGridView_ItemList.Columns("Dim_02").HeaderText = OpisStr
            '
            OpisStr = "Dim 03"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_03).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_03).HeaderText")
            .DataGridView_ItemList.Columns("Dim_03").HeaderText = OpisStr
            '
            OpisStr = "Dim 04"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_04).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_04).HeaderText")
            .DataGridView_ItemList.Columns("Dim_04").HeaderText = OpisStr
            '
            OpisStr = "Dim 05"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_05).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_05).HeaderText")
            .DataGridView_ItemList.Columns("Dim_05").HeaderText = OpisStr
            '
            OpisStr = "Dim 06"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_06).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_06).HeaderText")
            .DataGridView_ItemList.Columns("Dim_06").HeaderText = OpisStr
            '
            OpisStr = "Dim 07"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_07).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_07).HeaderText")
            .DataGridView_ItemList.Columns("Dim_07").HeaderText = OpisStr
            '
            OpisStr = "Dim 08"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_08).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_08).HeaderText")
            .DataGridView_ItemList.Columns("Dim_08").HeaderText = OpisStr
            '
            OpisStr = "Dim 09"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_09).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_09).HeaderText")
            .DataGridView_ItemList.Columns("Dim_09").HeaderText = OpisStr
            '
            OpisStr = "Dim 10"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_10).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_10).HeaderText")
            .DataGridView_ItemList.Columns("Dim_10").HeaderText = OpisStr
            '
            OpisStr = "Dim 11"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_11).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_11).HeaderText")
            .DataGridView_ItemList.Columns("Dim_11").HeaderText = OpisStr
            '
            OpisStr = "Dim 12"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_12).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_12).HeaderText")
            .DataGridView_ItemList.Columns("Dim_12").HeaderText = OpisStr
            '
            OpisStr = "Dim 13"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_13).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_13).HeaderText")
            .DataGridView_ItemList.Columns("Dim_13").HeaderText = OpisStr
            '
            OpisStr = "Dim 14"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_14).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_14).HeaderText")
            .DataGridView_ItemList.Columns("Dim_14").HeaderText = OpisStr
            '
            OpisStr = "Dim 15"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_15).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_15).HeaderText")
            .DataGridView_ItemList.Columns("Dim_15").HeaderText = OpisStr
            '
            OpisStr = "Dim 16"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_16).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_16).HeaderText")
            .DataGridView_ItemList.Columns("Dim_16").HeaderText = OpisStr
            '
            OpisStr = "Dim 17"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_17).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_17).HeaderText")
            .DataGridView_ItemList.Columns("Dim_17").HeaderText = OpisStr
            '
            OpisStr = "Dim 18"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_18).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_18).HeaderText")
            .DataGridView_ItemList.Columns("Dim_18").HeaderText = OpisStr
            '
            OpisStr = "Dim 19"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_19).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_19).HeaderText")
            .DataGridView_ItemList.Columns("Dim_19").HeaderText = OpisStr
            '
            OpisStr = "Dim 20"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_20).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_20).HeaderText")
            .DataGridView_ItemList.Columns("Dim_20").HeaderText = OpisStr
            '
            OpisStr = "Material standard"
            ' The three material headers follow the same rule as the item headers: a default is
            ' replaced by a non-empty lookup, and no suffix is added.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Standard).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Standard).HeaderText")
            .DataGridView_ItemList.Columns("Material_Standard").HeaderText = OpisStr
            '
            OpisStr = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Name).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Name).HeaderText")
            .DataGridView_ItemList.Columns("Material_Name").HeaderText = OpisStr
            '
            OpisStr = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Type).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Type).HeaderText")
            .DataGridView_ItemList.Columns("Material_Type").HeaderText = OpisStr
            '
            OpisStr = "AElongation"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(AElongation).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(AElongation).HeaderText")
            ' This header and the test pressure header are the only grid headers given a symbol
            ' suffix. The suffix carries no bracketed unit, unlike the labels above, so with no
            ' translation the header reads "AElongation A".
            OpisStr = OpisStr & " A"
            .DataGridView_ItemList.Columns("AElongation").HeaderText = OpisStr
            '
            OpisStr = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Test_Pressure).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Test_Pressure).HeaderText")
            ' With no translation this reads "Test pressure PT", the same wording as the test
            ' pressure label but without " [bar]".
            OpisStr = OpisStr & " PT"
            .DataGridView_ItemList.Columns("Test_Pressure").HeaderText = OpisStr
            '
            OpisStr = "Item utilization"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Utilization).HeaderText") <> "" Then OpisStr = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Utilization).HeaderText")
            ' This is the last header. It gets no suffix, and after it the routine ends without
            ' touching any other grid property.
            .DataGridView_ItemList.Columns("Item_Utilization").HeaderText = OpisStr
            '
        End With

        '------------------------------------------------------------------------------------------------------------------------------------
    End Sub
End Module
