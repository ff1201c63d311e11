' Sets the display texts of the bolted flange connection calculation form (Obliczenia_Kolnierz_01)
' and two of its option tables in the current language. Each caption starts from an English
' default. LanguageMain_Get_Word is then asked for a translation by section name and key, and the
' default is kept whenever the lookup returns an empty string. After that, a section number prefix
' or a symbol-and-unit suffix is added where needed, and the result is written to the control, the
' grid column header or the array cell. The form's controls, its named grid columns and the
' BScrewMi/BScrewV arrays must all exist before this is called.
Partial Module Language_STD

    ''' <summary>
    ''' Calls LanguageMain_Get_Word twice for every caption that has a translation: once to test
    ''' that it is non-empty and once to take its value. Each caption is rebuilt from its default
    ''' rather than from the control's current text, so calling this again (for example after a
    ''' language change) does not stack prefixes or suffixes such as "1. 1. ".
    ''' </summary>
    Public Sub Obliczenia_Kolnierz_01_Language()

        ' Scratch buffer shared by every caption. It is overwritten with a fresh default before
        ' each lookup, so nothing carries over from one control to the next.
        Dim Tekst As String = ""

        ' Every member reached with a leading dot below belongs to Obliczenia_Kolnierz_01.
        With Obliczenia_Kolnierz_01

            ' Only the window title is looked up in the "ListaObliczen_Language" section. All
            ' other keys come from "Obliczenia_Kolnierz_Language".
            Tekst = "Bolted flange connections under internal pressure"
            If LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE01_11") <> "" Then Tekst = LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE01_11")
            .Text = Tekst

            Tekst = "Connection name"
            ' The translation holds only the bare caption. The section number is added afterwards,
            ' so "Connection name" becomes "1. Connection name" whether or not a translation was
            ' found.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemGB.Text")
            Tekst = "1. " & Tekst
            .GroupBox_Item.Text = Tekst

            Tekst = "Flange connection"
            ' This writes into an editable text box rather than a label, so each call replaces
            ' whatever connection name the box currently holds.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemTextBox.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemTextBox.Text")
            ' A single space is appended, e.g. "Flange connection" becomes "Flange connection ".
            .TextBox_Item.Text = Tekst & " "

            Tekst = "Items of connection"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemListGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ItemListGB.Text")
            ' Numbering follows the form's layout: 1 and 2 here, 3.1/3.2 for the bolt groups, and
            ' 4.1/4.2 for the load conditions.
            Tekst = "2. " & Tekst
            .GroupBox_ItemList.Text = Tekst

            Tekst = "Bolt"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltGB.Text")
            Tekst = "3.1. " & Tekst
            .GroupBox_Bolt.Text = Tekst

            Tekst = "Shaft area"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltAsLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltAsLabel.Text")
            ' The symbol and unit are appended outside the lookup, so they are never translated.
            ' For example, a default of "Shaft area" becomes "Shaft area As [mm²]".
            Tekst = Tekst & " As [mm²]"
            .Label_BoltAs.Text = Tekst

            ' Unlike the neighbouring labels, this default already carries "Bn [qty]" and nothing
            ' is appended afterwards. A translation for this key must therefore include the symbol
            ' and unit itself.
            Tekst = "Number of bolting Bn [qty]"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltNumberLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltNumberLabel.Text")
            .Label_BoltNumber.Text = Tekst

            Tekst = "Min. area of bolts"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltAbMinLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltAbMinLabel.Text")
            ' The result is "Min. area of bolts ABMin [mm²]" when no translation is found.
            Tekst = Tekst & " ABMin [mm²]"
            .Label_BoltAbMin.Text = Tekst

            Tekst = "Bolt tightening according to EN 1591-1 / VDI 2230"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltMomentGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltMomentGB.Text")
            ' The group caption becomes "3.2. " followed by the default or translated text.
            Tekst = "3.2. " & Tekst
            .GroupBox_BoltMoment.Text = Tekst

            Tekst = "Type of surface under fastener"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltScrewMiLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltScrewMiLabel.Text")
            .Label_BoltScrewMi.Text = Tekst

            ' The text goes into a two-dimensional array, not a control. The key suffix 00 matches
            ' index (0, 0).
            Tekst = "Steel/Steel"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewMi00") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewMi00")
            ' Only cell (0, 0) of BScrewMi is set here, and the array must already be dimensioned
            ' to hold it. Other cells keep whatever they already contain.
            .BScrewMi(0, 0) = Tekst

            Tekst = "Type of fastener connection"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltScrewVLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltScrewVLabel.Text")
            .Label_BoltScrewV.Text = Tekst

            Tekst = "Nonpermanent joint"
            ' Key suffixes map to array rows: BScrewV00 goes to (0, 0) and BScrewV01 to (1, 0).
            ' Only the second index 0 is written, and only rows 0 and 1.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewV00") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewV00")
            .BScrewV(0, 0) = Tekst

            Tekst = "Permanent joint"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewV01") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "BScrewV01")
            ' The second row of the fastener connection table receives the permanent-joint text.
            ' BScrewV must have at least two rows in its first dimension.
            .BScrewV(1, 0) = Tekst

            Tekst = "Min. assembly preload"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltForceLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltForceLabel.Text")
            ' Produces, for example, "Min. assembly preload FB0nom [N]". The symbol stays in the
            ' form's notation in every language.
            Tekst = Tekst & " FB0nom [N]"
            .Label_BoltForce.Text = Tekst

            Tekst = "Tightening torque"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltMomentLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.BoltMomentLabel.Text")
            ' Produces "Tightening torque Mtnom [Nm]" from the default.
            Tekst = Tekst & " Mtnom [Nm]"
            .Label_BoltMoment.Text = Tekst

            Tekst = "Flange connection at design condition"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.DesignConditionGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.DesignConditionGB.Text")
            ' The design-condition group becomes "4.1. Flange connection at design condition"
            ' without a translation.
            Tekst = "4.1. " & Tekst
            .GroupBox_DesignCondition.Text = Tekst

            Tekst = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.DesignPressureLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.DesignPressureLabel.Text")
            ' The design pressure symbol and unit "PS [bar]" are appended after the lookup.
            Tekst = Tekst & " PS [bar]"
            .Label_DesignPressure.Text = Tekst

            ' The whole inequality is part of the default and nothing is appended. A translation
            ' for any of the W1 to W5 keys therefore replaces the formula text too, and must
            ' restate it.
            Tekst = "W1: k*SigmaHdesign <= 1,5*fdesign"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W1Label1.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W1Label1.Text")
            .Label_DesignW1.Text = Tekst

            Tekst = "W2: k*SigmaRdesign <= fdesign"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W2Label1.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W2Label1.Text")
            .Label_DesignW2.Text = Tekst

            Tekst = "W3: k*SigmaTdesign <= fdesign"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W3Label1.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W3Label1.Text")
            .Label_DesignW3.Text = Tekst

            ' W4 and W5 check half of k times a sum of two stresses. Their defaults show the
            ' decimal comma in "0,5".
            Tekst = "W4: 0,5*k*(SigmaHdesign+SigmaRdesign) <= fdesign"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W4Label1.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W4Label1.Text")
            .Label_DesignW4.Text = Tekst

            Tekst = "W5: 0,5*k*(SigmaHdesign+SigmaTdesign) <= fdesign"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W5Label1.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.W5Label1.Text")
            .Label_DesignW5.Text = Tekst

            Tekst = "Flange connection at test condition"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.TestConditionGB.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.TestConditionGB.Text")
            ' The test-condition group is numbered "4.2." in the same way as the design-condition
            ' group above.
            Tekst = "4.2. " & Tekst
            .GroupBox_TestCondition.Text = Tekst

            Tekst = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.TestPressureLabel.Text") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.TestPressureLabel.Text")
            ' Both the design and test pressure labels end in "[bar]". The symbol differs: PS for
            ' design, PT for test.
            Tekst = Tekst & " PT [bar]"
            .Label_TestPressure.Text = Tekst

            ' The five test-condition criterion labels are assigned directly with no
            ' LanguageMain_Get_Word call, so their text is the same in every language.
            Tekst = "W1: k*SigmaHtest <= 1,5*ftest"
            .Label_TestW1.Text = Tekst

            Tekst = "W2: k*SigmaRtest <= ftest"
            .Label_TestW2.Text = Tekst

            Tekst = "W3: k*SigmaTtest <= ftest"
            .Label_TestW3.Text = Tekst

            Tekst = "W4: 0,5*k*(SigmaHtest+SigmaRtest) <= ftest"
            .Label_TestW4.Text = Tekst

            Tekst = "W5: 0,5*k*(SigmaHtest+SigmaTtest) <= ftest"
            .Label_TestW5.Text = Tekst

            ' Grid headers are set by looking each column up by its Name in
            ' DataGridView_ItemList.Columns. If a column with that name is missing, the lookup
            ' yields Nothing and setting HeaderText fails.
            Tekst = "No"
            ' The lookup key is just a string that embeds the column name. It does not have to
            ' match the grid control's name, so renaming the column means changing the
            ' Columns("...") argument while the key can stay as it is.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(LP).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(LP).HeaderText")
            .DataGridView_ItemList.Columns("LP").HeaderText = Tekst

            Tekst = "Item type"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Type).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Type).HeaderText")
            ' The pattern repeats for each column: an English default, an optional translation,
            ' then the header assignment.
            .DataGridView_ItemList.Columns("Item_Type").HeaderText = Tekst

            Tekst = "Item name"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Name).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Name).HeaderText")
            .DataGridView_ItemList.Columns("Item_Name").HeaderText = Tekst

            Tekst = "Item description"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Description).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Description).HeaderText")
            .DataGridView_ItemList.Columns("Item_Description").HeaderText = Tekst

            Tekst = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Standard).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Standard).HeaderText")
            .DataGridView_ItemList.Columns("Item_Standard").HeaderText = Tekst

            ' Twenty generic dimension columns, Dim_01 to Dim_20, each have their own key and a
            ' numbered default such as "Dim 01". They can therefore be translated one by one.
            Tekst = "Dim 01"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_01).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_01).HeaderText")
            .DataGridView_ItemList.Columns("Dim_01").HeaderText = Tekst

            Tekst = "Dim 02"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_02).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_02).HeaderText")
            .DataGridView_ItemList.Columns("Dim_02").HeaderText = Tekst

            Tekst = "Dim 03"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_03).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_03).HeaderText")
            .DataGridView_ItemList.Columns("Dim_03").HeaderText = Tekst

            Tekst = "Dim 04"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_04).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_04).HeaderText")
            .DataGridView_ItemList.Columns("Dim_04").HeaderText = Tekst

            Tekst = "Dim 05"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_05).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_05).HeaderText")
            .DataGridView_ItemList.Columns("Dim_05").HeaderText = Tekst

            Tekst = "Dim 06"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_06).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_06).HeaderText")
            .DataGridView_ItemList.Columns("Dim_06").HeaderText = Tekst

            Tekst = "Dim 07"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_07).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_07).HeaderText")
            .DataGridView_ItemList.Columns("Dim_07").HeaderText = Tekst

            Tekst = "Dim 08"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_08).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_08).HeaderText")
            .DataGridView_ItemList.Columns("Dim_08").HeaderText = Tekst

            Tekst = "Dim 09"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_09).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_09).HeaderText")
            .DataGridView_ItemList.Columns("Dim_09").HeaderText = Tekst

            Tekst = "Dim 10"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_10).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_10).HeaderText")
            .DataGridView_ItemList.Columns("Dim_10").HeaderText = Tekst

            Tekst = "Dim 11"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_11).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_11).HeaderText")
            .DataGridView_ItemList.Columns("Dim_11").HeaderText = Tekst

            Tekst = "Dim 12"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_12).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_12).HeaderText")
            .DataGridView_ItemList.Columns("Dim_12").HeaderText = Tekst

            Tekst = "Dim 13"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_13).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_13).HeaderText")
            .DataGridView_ItemList.Columns("Dim_13").HeaderText = Tekst

            Tekst = "Dim 14"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_14).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_14).HeaderText")
            .DataGridView_ItemList.Columns("Dim_14").HeaderText = Tekst

            Tekst = "Dim 15"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_15).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_15).HeaderText")
            .DataGridView_ItemList.Columns("Dim_15").HeaderText = Tekst

            Tekst = "Dim 16"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_16).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_16).HeaderText")
            .DataGridView_ItemList.Columns("Dim_16").HeaderText = Tekst

            Tekst = "Dim 17"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_17).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_17).HeaderText")
            .DataGridView_ItemList.Columns("Dim_17").HeaderText = Tekst

            Tekst = "Dim 18"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_18).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_18).HeaderText")
            .DataGridView_ItemList.Columns("Dim_18").HeaderText = Tekst

            Tekst = "Dim 19"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_19).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_19).HeaderText")
            .DataGridView_ItemList.Columns("Dim_19").HeaderText = Tekst

            Tekst = "Dim 20"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_20).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Dim_20).HeaderText")
            .DataGridView_ItemList.Columns("Dim_20").HeaderText = Tekst

            ' The three material columns use the same lookup pattern with no suffix.
            Tekst = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Standard).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Standard).HeaderText")
            .DataGridView_ItemList.Columns("Material_Standard").HeaderText = Tekst

            Tekst = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Name).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Name).HeaderText")
            .DataGridView_ItemList.Columns("Material_Name").HeaderText = Tekst

            Tekst = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Type).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Material_Type).HeaderText")
            .DataGridView_ItemList.Columns("Material_Type").HeaderText = Tekst

            Tekst = "AElongation"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(AElongation).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(AElongation).HeaderText")
            ' The symbol " A" is appended after the lookup, so the default header reads
            ' "AElongation A".
            Tekst = Tekst & " A"
            .DataGridView_ItemList.Columns("AElongation").HeaderText = Tekst

            Tekst = "Test pressure"
            ' This has the same English default as the test pressure label, but it uses its own
            ' key, so the two can be translated differently.
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Test_Pressure).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Test_Pressure).HeaderText")
            ' Only " PT" is appended here, without a unit. The form label above ends in "PT
            ' [bar]".
            Tekst = Tekst & " PT"
            .DataGridView_ItemList.Columns("Test_Pressure").HeaderText = Tekst

            ' The utilization column header is the last caption set. It takes its text as looked
            ' up, with no prefix or suffix.
            Tekst = "Item utilization"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Utilization).HeaderText") <> "" Then Tekst = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "Me.ListaDataGridView.Columns(Item_Utilization).HeaderText")
            .DataGridView_ItemList.Columns("Item_Utilization").HeaderText = Tekst

        End With

    End Sub

End Module
