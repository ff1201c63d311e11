' Sets the window titles and grid column headers of several list windows to the current language.
' For each caption the procedure starts from an English default and asks LanguageMain_Get_Word for
' a translation. The section passed is the procedure's own name, and the key describes the control
' property. An empty result keeps the default. Several pipe item headers then get a fixed symbol
' and unit suffix after translation, so symbols and units read the same in every language. The
' procedures share no state beyond the windows they write to, and each expects its named grid
' columns to exist before it runs.
Partial Module Language_STD
    ''' <summary>
    ''' Captions Lista_Norm for the TS recommendation table: the window title and five
    ''' DataGridView_List headers. Columns ItemType, NoHeating, WithInsulation, ConvectionHeating
    ''' and RadiationHeating must already be on the grid. Indexing Columns by a name it does not
    ''' hold yields Nothing, and setting HeaderText on it then throws.
    ''' </summary>
    Sub TSHelp_Language()
        ' s is reused for every caption and reset to its English default before each lookup, so a
        ' translation found for one header never carries into the next.
        Dim s As String = ""
        With Lista_Norm


            ' The English text assigned here is what the user sees whenever the language data has
            ' no entry for the key.
            s = "TS recomendation value"
            ' A non-empty lookup result replaces the default and an empty one leaves it. The
            ' result is written only after the decision, so .Text is assigned exactly once per
            ' call.
            If LanguageMain_Get_Word("TSHelp_Language", "Me.Text") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "Me.Text")
            .Text = s


            ' The keys speak of ListaDataGridView while the target is DataGridView_List. A key is
            ' only a lookup string in the language data and need not match the control's real
            ' name.
            s = "Item Description"
            If LanguageMain_Get_Word("TSHelp_Language", "  ListaDataGridView.Columns(ItemType).HeaderText") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "ListaDataGridView.Columns(ItemType).HeaderText")
            ' The column is found by name, so its position in the grid does not matter here.
            .DataGridView_List.Columns("ItemType").HeaderText = s

            s = "No heating"
            If LanguageMain_Get_Word("TSHelp_Language", "  ListaDataGridView.Columns(NoHeating).HeaderText") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "ListaDataGridView.Columns(NoHeating).HeaderText")
            .DataGridView_List.Columns("NoHeating").HeaderText = s

            s = "With insulation"
            If LanguageMain_Get_Word("TSHelp_Language", "  ListaDataGridView.Columns(WithInsulation).HeaderText") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "ListaDataGridView.Columns(WithInsulation).HeaderText")
            .DataGridView_List.Columns("WithInsulation").HeaderText = s

            s = "Convection heating"
            If LanguageMain_Get_Word("TSHelp_Language", "  ListaDataGridView.Columns(ConvectionHeating).HeaderText") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "ListaDataGridView.Columns(ConvectionHeating).HeaderText")
            .DataGridView_List.Columns("ConvectionHeating").HeaderText = s

            s = "Radiation heating"
            If LanguageMain_Get_Word("TSHelp_Language", "  ListaDataGridView.Columns(RadiationHeating).HeaderText") <> "" Then s = LanguageMain_Get_Word("TSHelp_Language", "ListaDataGridView.Columns(RadiationHeating).HeaderText")
            .DataGridView_List.Columns("RadiationHeating").HeaderText = s


        End With
    End Sub

    ''' <summary>
    ''' Captions the same Lista_Norm window, this time for the material group table, and overwrites
    ''' the title TSHelp_Language may have set. Whichever of the two runs last decides what the
    ''' window shows. The grid must hold the No, MaterialName, MaterialNo, MaterialGroup and
    ''' MaterialStandard columns before this is called.
    ''' </summary>
    Sub ListaMaterialGroup_Language()
        Dim s As String = ""
        With Lista_Norm

            s = "Table of material group"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "Me.Text") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "Me.Text")
            .Text = s

            ' The translation key says LP while the grid column is named "No". Renaming either one
            ' needs a change in its own place: the key in the language data, the column name in
            ' the grid.
            s = "No"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(LP).HeaderText") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(LP).HeaderText")
            .DataGridView_List.Columns("No").HeaderText = s

            s = "Material name"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialName).HeaderText") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialName).HeaderText")
            .DataGridView_List.Columns("MaterialName").HeaderText = s

            s = "Material No"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialNo).HeaderText") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialNo).HeaderText")
            .DataGridView_List.Columns("MaterialNo").HeaderText = s

            s = "Material group"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialGroup).HeaderText") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialGroup).HeaderText")
            .DataGridView_List.Columns("MaterialGroup").HeaderText = s

            s = "Material standard"
            If LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialStandard).HeaderText") <> "" Then s = LanguageMain_Get_Word("ListaMaterialGroup_Language", "ListaDataGridView.Columns(MaterialStandard).HeaderText")
            .DataGridView_List.Columns("MaterialStandard").HeaderText = s

        End With
    End Sub

    ''' <summary>
    ''' Captions the pipe item grid of the Lista_00 instance passed in. No window title is set here.
    ''' The headers run from identification columns, through twenty generic dimension columns, to
    ''' tolerance, joint coefficient, material data, test pressure, utilization and status.
    ''' </summary>
    Sub TablicaLista_Language(ByVal Lista As Lista_00)
        Dim s As String = ""
        With Lista
            ' The first column is addressed by index 0, not by name, so it receives the "No"
            ' caption whatever column stands leftmost. The numbering column has to stay in
            ' position 0.
            s = "No"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(LP).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(LP).HeaderText")
            .DataGridView_PipeItems.Columns(0).HeaderText = s

            s = "Item name"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Name).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Name).HeaderText")
            .DataGridView_PipeItems.Columns("Item_Name").HeaderText = s

            s = "Item description"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Description).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Description).HeaderText")
            .DataGridView_PipeItems.Columns("Item_Description").HeaderText = s

            s = "Item standard"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Standard).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Standard).HeaderText")
            .DataGridView_PipeItems.Columns("Item_Standard").HeaderText = s

            ' Dim_01 through Dim_20 each default to "Dim" plus the same two-digit number as the
            ' column name, for example Dim_07 becomes "Dim 07". A further dimension column needs
            ' another block in this pattern.
            s = "Dim 01"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_01).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_01).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_01").HeaderText = s

            s = "Dim 02"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_02).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_02).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_02").HeaderText = s

            s = "Dim 03"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_03).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_03).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_03").HeaderText = s

            s = "Dim 04"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_04).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_04).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_04").HeaderText = s

            s = "Dim 05"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_05).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_05).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_05").HeaderText = s

            s = "Dim 06"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_06).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_06).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_06").HeaderText = s

            s = "Dim 07"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_07).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_07).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_07").HeaderText = s

            s = "Dim 08"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_08).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_08).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_08").HeaderText = s

            s = "Dim 09"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_09).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_09).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_09").HeaderText = s

            s = "Dim 10"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_10).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_10).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_10").HeaderText = s

            s = "Dim 11"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_11).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_11).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_11").HeaderText = s

            s = "Dim 12"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_12).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_12).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_12").HeaderText = s

            s = "Dim 13"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_13).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_13).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_13").HeaderText = s

            s = "Dim 14"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_14).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_14).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_14").HeaderText = s

            s = "Dim 15"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_15).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_15).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_15").HeaderText = s

            s = "Dim 16"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_16).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_16).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_16").HeaderText = s

            s = "Dim 17"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_17).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_17).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_17").HeaderText = s

            s = "Dim 18"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_18).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_18).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_18").HeaderText = s

            s = "Dim 19"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_19).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_19).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_19").HeaderText = s

            s = "Dim 20"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_20).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Dim_20).HeaderText")
            .DataGridView_PipeItems.Columns("Dim_20").HeaderText = s

            ' From here on, several headers get a symbol and unit appended after translation. A
            ' translated entry should therefore hold only the words; if it already contained "C1
            ' [mm]", the suffix would appear twice.
            s = "Negative tol."
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(C1).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(C1).HeaderText")
            ' With no translation the header reads "Negative tol. C1 [mm]". With a translation T
            ' it reads T followed by " C1 [mm]".
            s += " C1 [mm]" '13.05.2020
            .DataGridView_PipeItems.Columns("C1").HeaderText = s

            ' Default plus suffix gives "Joint coefficient Z". Z carries no unit in the header.
            s = "Joint coefficient" '12.05.2020
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Z).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Z).HeaderText")
            s += " Z" '13.05.2020
            .DataGridView_PipeItems.Columns("Z").HeaderText = s

            s = "Material standard"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Standard).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Standard).HeaderText")
            .DataGridView_PipeItems.Columns("Material_Standard").HeaderText = s

            s = "Material name"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Name).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Name).HeaderText")
            .DataGridView_PipeItems.Columns("Material_Name").HeaderText = s
            ' 13.05.2020
            s = "Proof strength"
            ' This column and RPObliczeniowa share the default "Proof strength", and only the
            ' suffix tells them apart. Untranslated, the headers read "Proof strength Rp(T20)
            ' [MPa]" and "Proof strength Rp(TS) [MPa]".
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(RPPokojowa).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(RPPokojowa).HeaderText")
            s += " Rp(T20) " & "[MPa]"
            .DataGridView_PipeItems.Columns("RPPokojowa").HeaderText = s

            ' This has its own translation key, separate from RPPokojowa, so a language file can
            ' word the two proof strength headers differently. The appended Rp(TS) suffix still
            ' distinguishes them if both use the same word.
            s = "Proof strength"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(RPObliczeniowa).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(RPObliczeniowa).HeaderText")
            s += " Rp(TS) " & "[MPa]"
            .DataGridView_PipeItems.Columns("RPObliczeniowa").HeaderText = s

            ' Untranslated, this header reads "Tensile strength Rm [MPa]", the same unit as the
            ' two proof strength columns.
            s = "Tensile strength"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Rm).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Rm).HeaderText")
            s += " Rm " & "[MPa]"
            .DataGridView_PipeItems.Columns("Material_Rm").HeaderText = s

            ' Material type gets no suffix, so any translation is shown exactly as stored.
            s = "Material type"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Type).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Material_Type).HeaderText")
            .DataGridView_PipeItems.Columns("Material_Type").HeaderText = s
            ' End 13.05.2020
            s = "Elongation"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(AElongation).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(AElongation).HeaderText")
            s += " A [%]"
            .DataGridView_PipeItems.Columns("AElongation").HeaderText = s

            ' Test pressure is labelled in bar while the strengths above are in MPa. Only the
            ' header text is set here; the code touches no cell values.
            s = "Item test pressure"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Test_Pressure).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Test_Pressure).HeaderText")
            s += " Ptest [bar]"
            .DataGridView_PipeItems.Columns("Test_Pressure").HeaderText = s

            ' The suffix starts with its own space, giving "Item utilization [%]" when
            ' untranslated.
            s = "Item utilization"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Utilization).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Utilization).HeaderText")
            s += " [%]"
            .DataGridView_PipeItems.Columns("Item_Utilization").HeaderText = s

            ' Item status is the last header set, and like Material_Type it carries no suffix.
            s = "Item status"
            If LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Status).HeaderText") <> "" Then s = LanguageMain_Get_Word("TablicaLista_Language", "ListaDataGridView.Columns(Item_Status).HeaderText")
            .DataGridView_PipeItems.Columns("Item_Status").HeaderText = s
        End With
    End Sub

    ''' <summary>
    ''' Captions the remarks grid of the Lista_00 instance passed in. The numbering column is again
    ''' addressed by index 0, and the Remark column by name.
    ''' </summary>
    Sub RemarksLista_Language(ByVal Lista As Lista_00)
        Dim s As String = ""
        With Lista
            s = "No"
            If LanguageMain_Get_Word("RemarksLista_Language", "RemarksDataGridView.Columns(LP).HeaderText") <> "" Then s = LanguageMain_Get_Word("RemarksLista_Language", "RemarksDataGridView.Columns(LP).HeaderText")
            ' Uses its own section and key, separate from TablicaLista_Language's LP entry, so the
            ' two "No" headers can be translated differently.
            .DataGridView_Remarks.Columns(0).HeaderText = s

            s = "Remark"
            If LanguageMain_Get_Word("RemarksLista_Language", "RemarksDataGridView.Columns(Remark).HeaderText") <> "" Then s = LanguageMain_Get_Word("RemarksLista_Language", "RemarksDataGridView.Columns(Remark).HeaderText")
            .DataGridView_Remarks.Columns("Remark").HeaderText = s
        End With
    End Sub

    ''' <summary>
    ''' Captions the Lista_Obliczen window title and its group box.
    ''' </summary>
    Sub ListaObliczen_Language()
        Dim s As String = ""
        With Lista_Obliczen
            s = "List of calculations"
            If LanguageMain_Get_Word("ListaObliczen_Language", "Me.Text") <> "" Then s = LanguageMain_Get_Word("ListaObliczen_Language", "Me.Text")
            .Text = s

            ' The default matches the window title, but the key GroupBox1.Text is separate from
            ' Me.Text, so a language file can word the group box differently. The key name is a
            ' lookup string and differs from the control GroupBox_ListaObliczen it applies to.
            s = "List of calculations"
            If LanguageMain_Get_Word("ListaObliczen_Language", "GroupBox1.Text") <> "" Then s = LanguageMain_Get_Word("ListaObliczen_Language", "GroupBox1.Text")
            .GroupBox_ListaObliczen.Text = s
        End With
    End Sub
End Module
