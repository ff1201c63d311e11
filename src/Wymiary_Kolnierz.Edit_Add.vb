' Moves one flange item between a calculation form's item grid and this form's input controls, in
' both directions. Edit copies the cells of a chosen grid row into the text and combo boxes,
' choosing which dimension boxes to fill from the row's "Z" flange-type code. Add writes the
' controls back into a grid row, either a newly appended one or an existing one, and then has the
' calculation form re-read its list. The shared Form_Sender, compared with each calculation form's
' MeToForm_Sender, picks the grid involved. The shared Form_Event picks whether Add appends or
' overwrites, so Edit sets it to "Edit" before the user's changes are saved back to row SelRow.
Partial Public Class Wymiary_Kolnierz
    Inherits Form


#Region "PRZYCISKI DODAJ/WSTAW/USUÑ ITEM"

    ''' <summary>
    ''' Fills the form from row SelRow of the grid on whichever calculation form matches
    ''' Form_Sender. SelRow must be a valid row index of that grid, because every cell is read by
    ''' column name and that index. If Form_Sender matches neither form, or the row's Z value
    ''' matches none of the branches, no control is loaded from the grid.
    ''' </summary>
    Sub Edit(SelRow As Integer)

        Call Language_STD.Wymiary_Kolnierz_Language()

        ' Set before Start() and before any later Add call. Add reads this value: any value other
        ' than "Add" makes it overwrite the row at its SelRow argument instead of appending a new
        ' row.
        Form_Event = "Edit"
        ' Start() runs before the grid values are copied in, so the values loaded below are the
        ' last ones written to the controls by this method.
        Call Start()

        ' With the first calculation form, only flange codes "0" and 2 load anything. A row with
        ' any other Z value leaves the controls as Start() left them.
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            With Obliczenia_Kolnierz_01

                ' Z holds the flange-type index that Add stored with Get_Flange_Type_Index. Each
                ' branch loads only the dimension columns meaningful for that type. Z = "0" uses
                ' Dim_07 and Dim_08 (B1, C1) in place of the neck-related columns.
                If .DataGridView_ItemList.Item("Z", SelRow).Value = CStr(0) Then
                    ' The stored index is turned back into the combo's display text, so the combo
                    ' shows the name matching the code Add saved.
                    ComboBox_FlangeType.Text = Norma_Kolnierz.Get_Flange_Type_Name(.DataGridView_ItemList.Item("Z", SelRow).Value)
                    TextBox_Item.Text = .DataGridView_ItemList.Item("Item_Description", SelRow).Value

                    TextBox_ItemStandard.Text = .DataGridView_ItemList.Item("Item_Standard", SelRow).Value

                    ' Dim_01 to Dim_06 are shared by these flange types and map, in order, to D,
                    ' K, L, bolt number, bolt size and A.
                    TextBox_D.Text = .DataGridView_ItemList.Item("Dim_01", SelRow).Value
                    TextBox_K.Text = .DataGridView_ItemList.Item("Dim_02", SelRow).Value
                    TextBox_L.Text = .DataGridView_ItemList.Item("Dim_03", SelRow).Value
                    TextBox_BoltNumber.Text = .DataGridView_ItemList.Item("Dim_04", SelRow).Value
                    TextBox_BoltSize.Text = .DataGridView_ItemList.Item("Dim_05", SelRow).Value
                    TextBox_A.Text = .DataGridView_ItemList.Item("Dim_06", SelRow).Value
                    TextBox_B1.Text = .DataGridView_ItemList.Item("Dim_07", SelRow).Value
                    TextBox_C1.Text = .DataGridView_ItemList.Item("Dim_08", SelRow).Value

                    ' Dim_15 holds the face-type index written by Add through Get_Face_Type_Index
                    ' and is applied directly as SelectedIndex. The stored number must therefore
                    ' be a valid index into ComboBox_FaceType's item list, or setting
                    ' SelectedIndex raises an exception.
                    ComboBox_FaceType.SelectedIndex = .DataGridView_ItemList.Item("Dim_15", SelRow).Value
                    TextBox_FaceD1.Text = .DataGridView_ItemList.Item("Dim_16", SelRow).Value
                    TextBox_FaceF1.Text = .DataGridView_ItemList.Item("Dim_17", SelRow).Value

                    TextBox_MaterialStandard.Text = .DataGridView_ItemList.Item("Material_Standard", SelRow).Value
                    TextBox_MaterialName.Text = .DataGridView_ItemList.Item("Material_Name", SelRow).Value
                    TextBox_RPPokojowa.Text = .DataGridView_ItemList.Item("RPPokojowa", SelRow).Value
                    TextBox_RPObliczeniowa.Text = .DataGridView_ItemList.Item("RPObliczeniowa", SelRow).Value
                    TextBox_Rm.Text = .DataGridView_ItemList.Item("Material_Rm", SelRow).Value
                    ' Material_Type was saved by Add from this combo's SelectedIndex, so the round
                    ' trip works as long as the combo's item order does not change between saving
                    ' and loading.
                    ComboBox_MaterialType.SelectedIndex = .DataGridView_ItemList.Item("Material_Type", SelRow).Value
                    TextBox_AElongation.Text = .DataGridView_ItemList.Item("AElongation", SelRow).Value
                End If

                ' Type 2 skips B1 and C1 and instead loads Dim_09 and Dim_11 to Dim_14 into C2,
                ' H2, H3, N1 and S. This comparison uses the number 2, while the other branches
                ' compare against strings.
                If .DataGridView_ItemList.Item("Z", SelRow).Value = 2 Then
                    ComboBox_FlangeType.Text = Norma_Kolnierz.Get_Flange_Type_Name(.DataGridView_ItemList.Item("Z", SelRow).Value)
                    TextBox_Item.Text = .DataGridView_ItemList.Item("Item_Description", SelRow).Value

                    TextBox_ItemStandard.Text = .DataGridView_ItemList.Item("Item_Standard", SelRow).Value

                    TextBox_D.Text = .DataGridView_ItemList.Item("Dim_01", SelRow).Value
                    TextBox_K.Text = .DataGridView_ItemList.Item("Dim_02", SelRow).Value
                    TextBox_L.Text = .DataGridView_ItemList.Item("Dim_03", SelRow).Value
                    TextBox_BoltNumber.Text = .DataGridView_ItemList.Item("Dim_04", SelRow).Value
                    TextBox_BoltSize.Text = .DataGridView_ItemList.Item("Dim_05", SelRow).Value
                    TextBox_A.Text = .DataGridView_ItemList.Item("Dim_06", SelRow).Value
                    ' Dim_10 (C4) is not loaded for this type, so TextBox_C4 keeps whatever
                    ' Start() left there. Add will write that text back into Dim_10.
                    TextBox_C2.Text = .DataGridView_ItemList.Item("Dim_09", SelRow).Value
                    TextBox_H2.Text = .DataGridView_ItemList.Item("Dim_11", SelRow).Value
                    TextBox_H3.Text = .DataGridView_ItemList.Item("Dim_12", SelRow).Value
                    TextBox_N1.Text = .DataGridView_ItemList.Item("Dim_13", SelRow).Value
                    TextBox_S.Text = .DataGridView_ItemList.Item("Dim_14", SelRow).Value

                    ComboBox_FaceType.SelectedIndex = .DataGridView_ItemList.Item("Dim_15", SelRow).Value
                    TextBox_FaceD1.Text = .DataGridView_ItemList.Item("Dim_16", SelRow).Value
                    TextBox_FaceF1.Text = .DataGridView_ItemList.Item("Dim_17", SelRow).Value

                    TextBox_MaterialStandard.Text = .DataGridView_ItemList.Item("Material_Standard", SelRow).Value
                    TextBox_MaterialName.Text = .DataGridView_ItemList.Item("Material_Name", SelRow).Value
                    TextBox_RPPokojowa.Text = .DataGridView_ItemList.Item("RPPokojowa", SelRow).Value
                    TextBox_RPObliczeniowa.Text = .DataGridView_ItemList.Item("RPObliczeniowa", SelRow).Value
                    TextBox_Rm.Text = .DataGridView_ItemList.Item("Material_Rm", SelRow).Value
                    ComboBox_MaterialType.SelectedIndex = .DataGridView_ItemList.Item("Material_Type", SelRow).Value
                    TextBox_AElongation.Text = .DataGridView_ItemList.Item("AElongation", SelRow).Value
                End If

            End With
        End If

        ' The second calculation form accepts three flange codes, "0", "1" and "2". Its "0" and
        ' "2" branches fill the same controls as the matching branches of the first form.
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05

                ' Same column set as the first form's type "0": shared dimensions plus B1 and C1,
                ' then face and material data.
                If .DataGridView_ItemList.Item("Z", SelRow).Value = CStr(0) Then
                    ComboBox_FlangeType.Text = Norma_Kolnierz.Get_Flange_Type_Name(.DataGridView_ItemList.Item("Z", SelRow).Value)
                    TextBox_Item.Text = .DataGridView_ItemList.Item("Item_Description", SelRow).Value

                    TextBox_ItemStandard.Text = .DataGridView_ItemList.Item("Item_Standard", SelRow).Value

                    TextBox_D.Text = .DataGridView_ItemList.Item("Dim_01", SelRow).Value
                    TextBox_K.Text = .DataGridView_ItemList.Item("Dim_02", SelRow).Value
                    TextBox_L.Text = .DataGridView_ItemList.Item("Dim_03", SelRow).Value
                    TextBox_BoltNumber.Text = .DataGridView_ItemList.Item("Dim_04", SelRow).Value
                    TextBox_BoltSize.Text = .DataGridView_ItemList.Item("Dim_05", SelRow).Value
                    TextBox_A.Text = .DataGridView_ItemList.Item("Dim_06", SelRow).Value
                    TextBox_B1.Text = .DataGridView_ItemList.Item("Dim_07", SelRow).Value
                    TextBox_C1.Text = .DataGridView_ItemList.Item("Dim_08", SelRow).Value

                    ComboBox_FaceType.SelectedIndex = .DataGridView_ItemList.Item("Dim_15", SelRow).Value
                    TextBox_FaceD1.Text = .DataGridView_ItemList.Item("Dim_16", SelRow).Value
                    TextBox_FaceF1.Text = .DataGridView_ItemList.Item("Dim_17", SelRow).Value

                    TextBox_MaterialStandard.Text = .DataGridView_ItemList.Item("Material_Standard", SelRow).Value
                    TextBox_MaterialName.Text = .DataGridView_ItemList.Item("Material_Name", SelRow).Value
                    TextBox_RPPokojowa.Text = .DataGridView_ItemList.Item("RPPokojowa", SelRow).Value
                    TextBox_RPObliczeniowa.Text = .DataGridView_ItemList.Item("RPObliczeniowa", SelRow).Value
                    TextBox_Rm.Text = .DataGridView_ItemList.Item("Material_Rm", SelRow).Value
                    ComboBox_MaterialType.SelectedIndex = .DataGridView_ItemList.Item("Material_Type", SelRow).Value
                    TextBox_AElongation.Text = .DataGridView_ItemList.Item("AElongation", SelRow).Value
                End If

                ' Type "1" loads only D, K, L, bolt number and bolt size from the shared group,
                ' skips A (Dim_06), and adds C4 from Dim_10.
                If .DataGridView_ItemList.Item("Z", SelRow).Value = CStr(1) Then
                    ComboBox_FlangeType.Text = Norma_Kolnierz.Get_Flange_Type_Name(.DataGridView_ItemList.Item("Z", SelRow).Value)
                    TextBox_Item.Text = .DataGridView_ItemList.Item("Item_Description", SelRow).Value

                    TextBox_ItemStandard.Text = .DataGridView_ItemList.Item("Item_Standard", SelRow).Value

                    TextBox_D.Text = .DataGridView_ItemList.Item("Dim_01", SelRow).Value
                    TextBox_K.Text = .DataGridView_ItemList.Item("Dim_02", SelRow).Value
                    TextBox_L.Text = .DataGridView_ItemList.Item("Dim_03", SelRow).Value
                    TextBox_BoltNumber.Text = .DataGridView_ItemList.Item("Dim_04", SelRow).Value
                    TextBox_BoltSize.Text = .DataGridView_ItemList.Item("Dim_05", SelRow).Value
                    TextBox_C4.Text = .DataGridView_ItemList.Item("Dim_10", SelRow).Value

                    ComboBox_FaceType.SelectedIndex = .DataGridView_ItemList.Item("Dim_15", SelRow).Value
                    TextBox_FaceD1.Text = .DataGridView_ItemList.Item("Dim_16", SelRow).Value
                    TextBox_FaceF1.Text = .DataGridView_ItemList.Item("Dim_17", SelRow).Value

                    TextBox_MaterialStandard.Text = .DataGridView_ItemList.Item("Material_Standard", SelRow).Value
                    TextBox_MaterialName.Text = .DataGridView_ItemList.Item("Material_Name", SelRow).Value
                    TextBox_RPPokojowa.Text = .DataGridView_ItemList.Item("RPPokojowa", SelRow).Value
                    TextBox_RPObliczeniowa.Text = .DataGridView_ItemList.Item("RPObliczeniowa", SelRow).Value
                    TextBox_Rm.Text = .DataGridView_ItemList.Item("Material_Rm", SelRow).Value
                    ComboBox_MaterialType.SelectedIndex = .DataGridView_ItemList.Item("Material_Type", SelRow).Value
                    TextBox_AElongation.Text = .DataGridView_ItemList.Item("AElongation", SelRow).Value
                End If

                ' Type "2" mirrors the first form's type-2 branch: shared dimensions including A,
                ' then C2, H2, H3, N1 and S.
                If .DataGridView_ItemList.Item("Z", SelRow).Value = CStr(2) Then
                    ComboBox_FlangeType.Text = Norma_Kolnierz.Get_Flange_Type_Name(.DataGridView_ItemList.Item("Z", SelRow).Value)
                    TextBox_Item.Text = .DataGridView_ItemList.Item("Item_Description", SelRow).Value

                    TextBox_ItemStandard.Text = .DataGridView_ItemList.Item("Item_Standard", SelRow).Value

                    TextBox_D.Text = .DataGridView_ItemList.Item("Dim_01", SelRow).Value
                    TextBox_K.Text = .DataGridView_ItemList.Item("Dim_02", SelRow).Value
                    TextBox_L.Text = .DataGridView_ItemList.Item("Dim_03", SelRow).Value
                    TextBox_BoltNumber.Text = .DataGridView_ItemList.Item("Dim_04", SelRow).Value
                    TextBox_BoltSize.Text = .DataGridView_ItemList.Item("Dim_05", SelRow).Value
                    TextBox_A.Text = .DataGridView_ItemList.Item("Dim_06", SelRow).Value
                    TextBox_C2.Text = .DataGridView_ItemList.Item("Dim_09", SelRow).Value
                    TextBox_H2.Text = .DataGridView_ItemList.Item("Dim_11", SelRow).Value
                    TextBox_H3.Text = .DataGridView_ItemList.Item("Dim_12", SelRow).Value
                    TextBox_N1.Text = .DataGridView_ItemList.Item("Dim_13", SelRow).Value
                    TextBox_S.Text = .DataGridView_ItemList.Item("Dim_14", SelRow).Value

                    ComboBox_FaceType.SelectedIndex = .DataGridView_ItemList.Item("Dim_15", SelRow).Value
                    TextBox_FaceD1.Text = .DataGridView_ItemList.Item("Dim_16", SelRow).Value
                    TextBox_FaceF1.Text = .DataGridView_ItemList.Item("Dim_17", SelRow).Value

                    TextBox_MaterialStandard.Text = .DataGridView_ItemList.Item("Material_Standard", SelRow).Value
                    TextBox_MaterialName.Text = .DataGridView_ItemList.Item("Material_Name", SelRow).Value
                    TextBox_RPPokojowa.Text = .DataGridView_ItemList.Item("RPPokojowa", SelRow).Value
                    TextBox_RPObliczeniowa.Text = .DataGridView_ItemList.Item("RPObliczeniowa", SelRow).Value
                    TextBox_Rm.Text = .DataGridView_ItemList.Item("Material_Rm", SelRow).Value
                    ComboBox_MaterialType.SelectedIndex = .DataGridView_ItemList.Item("Material_Type", SelRow).Value
                    TextBox_AElongation.Text = .DataGridView_ItemList.Item("AElongation", SelRow).Value
                End If

            End With
        End If


    End Sub


    ''' <summary>
    ''' Writes the form's controls into a row of the sender form's grid and triggers a re-read of
    ''' that list. With Form_Event = "Add" a row is appended. Otherwise row SelRow is overwritten,
    ''' so SelRow matters only when Form_Event is not "Add".
    ''' </summary>
    Sub Add(SelRow As Integer)

        Dim iSelRow As Integer = 0
        Dim col_No As Integer = 0

        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            With Obliczenia_Kolnierz_01

                ' Append case: after Rows.Add the new row is the last one. For example, a grid
                ' with rows 0 to 2 grows to Count 4, so iSelRow becomes 3.
                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()
                    iSelRow = .DataGridView_ItemList.Rows.Count - 1
                Else
                    ' Overwrite case, used after Edit set Form_Event to "Edit"; SelRow must point
                    ' at an existing row.
                    iSelRow = SelRow
                End If

                ' col_No walks the column indexes. Every column except index 0
                ' is reset to "0" first, so columns not written below hold "0" rather than values
                ' left from the row's earlier contents. Column 0 is left untouched.
                For col_No = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList(col_No, iSelRow).Value = "0"
                Next

                ' Item_Type and Item_Name come from the calculation form itself (note the leading
                ' dot on .Item_Type and .TextBox_Item). Item_Description and the remaining fields
                ' come from this form's own controls.
                .DataGridView_ItemList.Item("Item_Type", iSelRow).Value = .Item_Type
                .DataGridView_ItemList.Item("Item_Name", iSelRow).Value = .TextBox_Item.Text
                .DataGridView_ItemList.Item("Item_Description", iSelRow).Value = TextBox_Item.Text
                .DataGridView_ItemList.Item("Item_Standard", iSelRow).Value = TextBox_ItemStandard.Text

                ' All fourteen dimension columns are written whatever the flange type. Columns a
                ' type does not use receive whatever text sits in their boxes, which may differ
                ' from the "0" set by the reset loop.
                .DataGridView_ItemList.Item("Dim_01", iSelRow).Value = TextBox_D.Text
                .DataGridView_ItemList.Item("Dim_02", iSelRow).Value = TextBox_K.Text
                .DataGridView_ItemList.Item("Dim_03", iSelRow).Value = TextBox_L.Text
                .DataGridView_ItemList.Item("Dim_04", iSelRow).Value = TextBox_BoltNumber.Text
                .DataGridView_ItemList.Item("Dim_05", iSelRow).Value = TextBox_BoltSize.Text
                .DataGridView_ItemList.Item("Dim_06", iSelRow).Value = TextBox_A.Text
                .DataGridView_ItemList.Item("Dim_07", iSelRow).Value = TextBox_B1.Text
                .DataGridView_ItemList.Item("Dim_08", iSelRow).Value = TextBox_C1.Text
                .DataGridView_ItemList.Item("Dim_09", iSelRow).Value = TextBox_C2.Text
                .DataGridView_ItemList.Item("Dim_10", iSelRow).Value = TextBox_C4.Text
                .DataGridView_ItemList.Item("Dim_11", iSelRow).Value = TextBox_H2.Text
                .DataGridView_ItemList.Item("Dim_12", iSelRow).Value = TextBox_H3.Text
                .DataGridView_ItemList.Item("Dim_13", iSelRow).Value = TextBox_N1.Text
                .DataGridView_ItemList.Item("Dim_14", iSelRow).Value = TextBox_S.Text

                ' The face type is stored as an index looked up from the combo text, which Edit
                ' later applies back as SelectedIndex.
                .DataGridView_ItemList.Item("Dim_15", iSelRow).Value = Norma_Kolnierz.Get_Face_Type_Index(ComboBox_FaceType.Text)
                .DataGridView_ItemList.Item("Dim_16", iSelRow).Value = TextBox_FaceD1.Text
                .DataGridView_ItemList.Item("Dim_17", iSelRow).Value = TextBox_FaceF1.Text

                ' For the first calculation form Dim_20 is always "1"; only the second form varies
                ' it by flange type.
                .DataGridView_ItemList.Item("Dim_20", iSelRow).Value = "1"

                ' Z is the flange-type code that Edit's branches test to decide which dimension
                ' boxes to reload.
                .DataGridView_ItemList.Item("Z", iSelRow).Value = Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text)

                .DataGridView_ItemList.Item("Material_Standard", iSelRow).Value = TextBox_MaterialStandard.Text
                .DataGridView_ItemList.Item("Material_Name", iSelRow).Value = TextBox_MaterialName.Text
                .DataGridView_ItemList.Item("RPPokojowa", iSelRow).Value = TextBox_RPPokojowa.Text
                .DataGridView_ItemList.Item("RPObliczeniowa", iSelRow).Value = TextBox_RPObliczeniowa.Text
                .DataGridView_ItemList.Item("Material_Rm", iSelRow).Value = TextBox_Rm.Text
                ' Material type is stored as the raw SelectedIndex; if nothing is selected this is
                ' -1.
                .DataGridView_ItemList.Item("Material_Type", iSelRow).Value = ComboBox_MaterialType.SelectedIndex
                .DataGridView_ItemList.Item("AElongation", iSelRow).Value = TextBox_AElongation.Text
                ' "----" is written as text, not a number, so the utilization cell of a freshly
                ' saved row holds a marker instead of a calculated value.
                .DataGridView_ItemList.Item("Item_Utilization", iSelRow).Value = "----"

                ' Selecting the row only when this form is visible keeps the sender's grid
                ' selection unchanged when Add runs while the form is hidden.
                If Me.Visible Then .DataGridView_ItemList.Rows(iSelRow).Selected = True

                ' Called after every cell of the row is written, so the calculation form re-reads
                ' a complete row instead of a half-filled one.
                .Czytaj_Zmienne_Z_Listy()

            End With
        End If

        ' Same steps as the first form, except that Dim_20 depends on the flange type.
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05

                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()
                    iSelRow = .DataGridView_ItemList.Rows.Count - 1
                Else
                    iSelRow = SelRow
                End If

                ' Same reset as in the first form's branch: columns from index 1 onward become "0"
                ' before the real values are written, and column 0 keeps its value.
                For col_No = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList(col_No, iSelRow).Value = "0"
                Next

                .DataGridView_ItemList.Item("Item_Type", iSelRow).Value = .Item_Type
                .DataGridView_ItemList.Item("Item_Name", iSelRow).Value = .TextBox_Item.Text
                .DataGridView_ItemList.Item("Item_Description", iSelRow).Value = TextBox_Item.Text
                .DataGridView_ItemList.Item("Item_Standard", iSelRow).Value = TextBox_ItemStandard.Text

                .DataGridView_ItemList.Item("Dim_01", iSelRow).Value = TextBox_D.Text
                .DataGridView_ItemList.Item("Dim_02", iSelRow).Value = TextBox_K.Text
                .DataGridView_ItemList.Item("Dim_03", iSelRow).Value = TextBox_L.Text
                .DataGridView_ItemList.Item("Dim_04", iSelRow).Value = TextBox_BoltNumber.Text
                .DataGridView_ItemList.Item("Dim_05", iSelRow).Value = TextBox_BoltSize.Text
                .DataGridView_ItemList.Item("Dim_06", iSelRow).Value = TextBox_A.Text
                .DataGridView_ItemList.Item("Dim_07", iSelRow).Value = TextBox_B1.Text
                .DataGridView_ItemList.Item("Dim_08", iSelRow).Value = TextBox_C1.Text
                .DataGridView_ItemList.Item("Dim_09", iSelRow).Value = TextBox_C2.Text
                .DataGridView_ItemList.Item("Dim_10", iSelRow).Value = TextBox_C4.Text
                .DataGridView_ItemList.Item("Dim_11", iSelRow).Value = TextBox_H2.Text
                .DataGridView_ItemList.Item("Dim_12", iSelRow).Value = TextBox_H3.Text
                .DataGridView_ItemList.Item("Dim_13", iSelRow).Value = TextBox_N1.Text
                .DataGridView_ItemList.Item("Dim_14", iSelRow).Value = TextBox_S.Text

                .DataGridView_ItemList.Item("Dim_15", iSelRow).Value = Norma_Kolnierz.Get_Face_Type_Index(ComboBox_FaceType.Text)
                .DataGridView_ItemList.Item("Dim_16", iSelRow).Value = TextBox_FaceD1.Text
                .DataGridView_ItemList.Item("Dim_17", iSelRow).Value = TextBox_FaceF1.Text

                ' Flange-type index 1 stores "4" in Dim_20; every other index stores "1". For
                ' example, a combo text that maps to index 1 gives Dim_20 = "4" and Z = 1, and
                ' Edit then loads it through its type "1" branch.
                If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 1 Then
                    .DataGridView_ItemList.Item("Dim_20", iSelRow).Value = "4"
                Else
                    .DataGridView_ItemList.Item("Dim_20", iSelRow).Value = "1"
                End If

                ' Get_Flange_Type_Index is called a second time here with the same combo text, so
                ' Z matches the index tested just above.
                .DataGridView_ItemList.Item("Z", iSelRow).Value = Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text)

                .DataGridView_ItemList.Item("Material_Standard", iSelRow).Value = TextBox_MaterialStandard.Text
                .DataGridView_ItemList.Item("Material_Name", iSelRow).Value = TextBox_MaterialName.Text
                .DataGridView_ItemList.Item("RPPokojowa", iSelRow).Value = TextBox_RPPokojowa.Text
                .DataGridView_ItemList.Item("RPObliczeniowa", iSelRow).Value = TextBox_RPObliczeniowa.Text
                .DataGridView_ItemList.Item("Material_Rm", iSelRow).Value = TextBox_Rm.Text
                .DataGridView_ItemList.Item("Material_Type", iSelRow).Value = ComboBox_MaterialType.SelectedIndex
                .DataGridView_ItemList.Item("AElongation", iSelRow).Value = TextBox_AElongation.Text
                .DataGridView_ItemList.Item("Item_Utilization", iSelRow).Value = "----"

                ' As in the first form, the new or updated row is selected only while this form is
                ' shown.
                If Me.Visible Then .DataGridView_ItemList.Rows(iSelRow).Selected = True

                ' The second calculation form re-reads its list only after the complete row,
                ' including Dim_20 and Z, is in place.
                .Czytaj_Zmienne_Z_Listy()

            End With
        End If

    End Sub


#End Region

End Class
