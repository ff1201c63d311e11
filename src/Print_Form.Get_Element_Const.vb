' Scans the rows of Master_Form.Active_Form.DataGridView_PipeItems for a visible row whose
' Item_Name cell equals the given name, then picks a calculation form by comparing that row's
' Item_Type cell with the Item_Type of each known form in turn. The chosen form is prepared with
' Start and loaded with Edit(row index), and its text boxes, combo boxes and members are then
' copied into variables grouped by prefix, such as PIPE_, ELBOW_, TEE_, REDUCER_, FLANGE_,
' GASKET_, BOLT_, VARIABLE_, DISHEDEND_ and FLATENDUDT_. Every branch ends with Exit Sub, so at
' most one form is read per call. Several branches write the same variables: both flange branches
' overwrite some PIPE_ values and share the FLANGE_ and GASKET_ targets. Whichever lookup ran last
' decides what those variables hold, so callers must use the values before the next call.
Partial Class Print_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Nothing is returned; the result is the set of variables assigned below. If no visible row
    ''' carries the name, every variable keeps the value it had before the call. A row whose name
    ''' matches but whose Item_Type matches no form is skipped, and the search goes on to later
    ''' rows. In that case a later row with the same name can still be read.
    ''' </summary>
    Public Sub Get_Element_Const(Item_Name As String)

        ' i is the row index being tested, and it is also the argument passed to each form's Edit,
        ' so Edit receives the index of the row the name was matched in.
        Dim i As Integer
        Dim k As Integer
        ' r is the first row searched; at 0 the scan starts from the top of the grid.
        Dim r As Integer = 0
        Dim b As Integer
        Dim j As Integer
        ' n is the last valid row index, read once before the loop. With 5 rows RowCount is 5 and
        ' n is 4, so rows 0 to 4 are visited. With an empty grid n is -1, the loop body never runs
        ' and no variable is touched.
        Dim n As Integer = Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1

        ' Rows are visited top to bottom and the first usable match ends the method, so when a
        ' name appears on several visible rows the topmost one with a known Item_Type is the one
        ' read.
        For i = r To n
            ' VB's And evaluates both operands, so the Item_Name cell is read even on hidden rows.
            ' A hidden row is still never chosen, because both conditions must be true. The name
            ' is compared with the cell's Value object, not with its formatted text.
            If Master_Form.Active_Form.DataGridView_PipeItems.Rows(i).Visible = True And (Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", i).Value) = Item_Name Then
                ' Each type test reads the Item_Type cell again and compares it with one form's
                ' Item_Type. The tests run in the order written, so if two forms ever reported the
                ' same Item_Type, only the earlier block would run.
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type Then
                    With Obliczenia_Rura_01
                        ' Start and then Edit(i) both run before any value is read, so every value
                        ' copied below reflects the form as those two calls leave it.
                        .Start()
                        .Edit(i)
                        PIPE_Calculation_STD = .Item_Calculation_Std
                        ' The _Item_Name variable of each branch is set from the argument, not
                        ' from the form, so it always equals the searched name.
                        PIPE_Item_Name = Item_Name
                        ' Values taken from TextBox_ or ComboBox_ controls are their Text, that
                        ' is, whatever the form shows after Edit. Names without those prefixes
                        ' come from the form's own members.
                        PIPE_Description = .TextBox_Item.Text
                        PIPE_Geom_Std = .TextBox_ItemStandard.Text
                        PIPE_Do = .TextBox_D1.Text
                        PIPE_en = .TextBox_En1.Text
                        PIPE_C1 = .TextBox_C1.Text
                        PIPE_Z = .ComboBox_Z.Text
                        PIPE_Mat_Std = .TextBox_MaterialStandard.Text
                        PIPE_Mat_Name = .TextBox_MaterialName.Text
                        PIPE_Rp20 = .TextBox_RPPokojowa.Text
                        PIPE_RpTS = .TextBox_RPObliczeniowa.Text
                        PIPE_Rm = .TextBox_Rm.Text
                        ' Every branch copies F_20, F_TS, F_Test, P_Test_W1 and P_Test_W2 into
                        ' variables carrying its own prefix, so the values of one kind of item do
                        ' not overwrite those of another.
                        PIPE_f20 = .F_20
                        PIPE_fTS = .F_TS
                        PIPE_fTEST = .F_Test
                        PIPE_P_W1 = .P_Test_W1
                        PIPE_P_W2 = .P_Test_W2
                        PIPE_Do_To_Di = .TextBox_Condition.Text
                        ' The _20 targets come from the form's *_test members and the _TS targets
                        ' from *_obl. The ELBOW_, DISHEDEND_ and FLATENDUDT_ branches follow the
                        ' same pairing.
                        PIPE_emin_20 = .emin_test
                        PIPE_emin_TS = .emin_obl
                        PIPE_eord_20 = .eord_test
                        PIPE_eord_TS = .eord_obl
                        ' The _Factor_20 and _Factor_TS results are read from Procent_test and
                        ' Procent_obl, following the same test/obl split as the thickness values
                        ' above.
                        PIPE_Factor_20 = .Procent_test
                        PIPE_Factor_TS = .Procent_obl
                        ' Each branch's MOP value comes from a member whose name carries the
                        ' target's own prefix: PIPE_MOP here, then ELBOW_MOP, TEE_MOP,
                        ' REDUCER_MOP, DISHED_MOP and FLATENDUDT_MOP further down.
                        PIPE_MOP = .PIPE_MOP

                    End With
                    ' Exit Sub leaves the whole method, not just this block, so no later type test
                    ' and no later row is examined once a form has been read.
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type Then
                    ' Language_STD.Obliczenia_Luk_Language runs before Start, so anything it sets
                    ' on the form is already in place when Start and Edit run.
                    Language_STD.Obliczenia_Luk_Language()
                    With Obliczenia_Luk_01
                        .Start()
                        .Edit(i)
                        ELBOW_Calculation_STD = .Item_Calculation_Std
                        ELBOW_Item_Name = Item_Name
                        ELBOW_Description = .TextBox_Item.Text
                        ELBOW_Geom_Std = .TextBox_ItemStandard.Text
                        ELBOW_Do = .TextBox_D1.Text
                        ELBOW_en = .TextBox_En1.Text
                        ' On top of the fields it shares with the PIPE_ branch, this branch adds R
                        ' and the welding choice; the welding value is the combo's Text.
                        ELBOW_R = .TextBox_R1.Text
                        ELBOW_Welding = .ComboBox_WeldingType.Text
                        ELBOW_C1 = .TextBox_C1.Text
                        ELBOW_Z = .ComboBox_Z.Text
                        ELBOW_Mat_Std = .TextBox_MaterialStandard.Text
                        ELBOW_Mat_Name = .TextBox_MaterialName.Text
                        ELBOW_Rp20 = .TextBox_RPPokojowa.Text
                        ELBOW_RpTS = .TextBox_RPObliczeniowa.Text
                        ELBOW_Rm = .TextBox_Rm.Text
                        ELBOW_f20 = .F_20
                        ELBOW_fTS = .F_TS
                        ELBOW_fTEST = .F_Test
                        ELBOW_P_W1 = .P_Test_W1
                        ELBOW_P_W2 = .P_Test_W2
                        ELBOW_Do_To_Di = .TextBox_Condition.Text
                        ' Here the _20 values come from *_test, but the _TS values come from
                        ' members already ending in _TS rather than *_obl. The eord and Procent
                        ' values keep the test/obl pairing.
                        ELBOW_eint_20 = .eint_test
                        ELBOW_eext_20 = .eext_test
                        ELBOW_eint_TS = .eint_TS
                        ELBOW_eext_TS = .eext_TS
                        ELBOW_eord_20 = .eord_test
                        ELBOW_eord_TS = .eord_obl
                        ELBOW_Factor_20 = .Procent_test
                        ELBOW_Factor_TS = .Procent_obl
                        ELBOW_MOP = .ELBOW_MOP


                    End With
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type Then
                    ' The language step again comes before Start, following the same order as the
                    ' ELBOW_ branch.
                    Language_STD.Obliczenia_Trojnik_Language()
                    With Obliczenia_Trojnik_01
                        .Start()
                        .Edit(i)
                        TEE_Calculation_STD = .Item_Calculation_Std
                        TEE_Item_Name = Item_Name
                        TEE_Description = .TextBox_Item.Text
                        TEE_Geom_Std = .TextBox_ItemStandard.Text
                        ' This branch takes two sets of diameter and thickness text, D1/En1 and
                        ' D2/En2.
                        TEE_D1 = .TextBox_D1.Text
                        TEE_en1 = .TextBox_En1.Text
                        TEE_D2 = .TextBox_D2.Text
                        TEE_en2 = .TextBox_En2.Text
                        TEE_Welding = .ComboBox_WeldingType.Text
                        TEE_C1 = .TextBox_C1.Text
                        TEE_Mat_Std = .TextBox_MaterialStandard.Text
                        TEE_Mat_Name = .TextBox_MaterialName.Text
                        TEE_Rp20 = .TextBox_RPPokojowa.Text
                        TEE_RpTS = .TextBox_RPObliczeniowa.Text
                        TEE_Rm = .TextBox_Rm.Text
                        TEE_f20 = .F_20
                        TEE_fTS = .F_TS
                        TEE_fTEST = .F_Test
                        TEE_P_W1 = .P_Test_W1
                        TEE_P_W2 = .P_Test_W2
                        ' TEE_di is read from the form's dmin member, so the target name and the
                        ' source name differ. The values from eas through Ap are copied one-to-one
                        ' from same-named members.
                        TEE_di = .dmin
                        TEE_eas = .eas
                        TEE_D1eq = .D1eq
                        TEE_eab = .eab
                        TEE_D2eq = .D2eq
                        TEE_ls = .ls
                        TEE_lb1 = .lb1
                        TEE_lb2 = .lb2
                        TEE_Af = .Af
                        TEE_Ap = .Ap
                        ' The W1 and W2 values are split into _20 from *_test and _TS from *_obl.
                        TEE_W1_20 = .W1_test
                        TEE_W2_20 = .W2_test
                        TEE_W1_TS = .W1_obl
                        TEE_W2_TS = .W2_obl
                        TEE_Factor_20 = .Procent_test
                        TEE_Factor_TS = .Procent_obl
                        TEE_MOP = .TEE_MOP

                    End With
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type Then
                    ' Obliczenia_Stozek_Language is the language step called for the
                    ' Obliczenia_Redukcja_01 form, and it runs before Start.
                    Language_STD.Obliczenia_Stozek_Language()
                    With Obliczenia_Redukcja_01
                        .Start()
                        .Edit(i)
                        REDUCER_Calculation_STD = .Item_Calculation_Std
                        REDUCER_Item_Name = Item_Name
                        REDUCER_Description = .TextBox_Item.Text
                        REDUCER_Geom_Std = .TextBox_ItemStandard.Text
                        REDUCER_D1 = .TextBox_D1.Text
                        REDUCER_en1 = .TextBox_En1.Text
                        REDUCER_D2 = .TextBox_D2.Text
                        REDUCER_en2 = .TextBox_En2.Text
                        REDUCER_Alfa = .TextBox_Alpha.Text
                        REDUCER_Length = .TextBox_L1.Text
                        ' REDUCER_Type comes from the form's Reducer_Type_Set member, not from a
                        ' control.
                        REDUCER_Type = .Reducer_Type_Set
                        ' Unlike the other branches, which copy combo Text, Model and Welding are
                        ' stored as SelectedIndex. That is the item's position in the list, or -1
                        ' when nothing is selected, so reordering the combo items changes what
                        ' these stored numbers mean.
                        REDUCER_Model = .ComboBox_Model.SelectedIndex
                        REDUCER_Welding = .ComboBox_WeldingType.SelectedIndex
                        REDUCER_C1 = .TextBox_C1.Text
                        REDUCER_Z = .ComboBox_Z.Text
                        REDUCER_Mat_Std = .TextBox_MaterialStandard.Text
                        REDUCER_Mat_Name = .TextBox_MaterialName.Text
                        REDUCER_Rp20 = .TextBox_RPPokojowa.Text
                        REDUCER_RpTS = .TextBox_RPObliczeniowa.Text
                        REDUCER_Rm = .TextBox_Rm.Text
                        REDUCER_f20 = .F_20
                        REDUCER_fTS = .F_TS
                        REDUCER_fTEST = .F_Test
                        REDUCER_P_W1 = .P_Test_W1
                        REDUCER_P_W2 = .P_Test_W2
                        ' Minimum thicknesses are kept for both ends, e1 and e2. The _20 values
                        ' come from *_test and the _TS values from the form's *_TS members.
                        REDUCER_e1min_20 = .e1min_test
                        REDUCER_e2min_20 = .e2min_test
                        REDUCER_e1min_TS = .e1min_TS
                        REDUCER_e2min_TS = .e2min_TS
                        REDUCER_eord_20 = .eord_test
                        REDUCER_eord_TS = .eord_obl
                        REDUCER_Factor_20 = .Procent_test
                        REDUCER_Factor_TS = .Procent_obl
                        REDUCER_MOP = .REDUCER_MOP

                    End With
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Kolnierz_01.Item_Type Then 'flanges
                    j = 0
                    With Obliczenia_Kolnierz_01
                        ' In the flange branches Tablica_Lista runs first, then the language step,
                        ' then Start and Edit. Anything Tablica_Lista prepares on the form
                        ' therefore exists before the others run.
                        .Tablica_Lista()
                        Language_STD.Obliczenia_Kolnierz_01_Language()
                        .Start()
                        .Edit(i)
                        ' The status members go into Flange_01_Status and Flange_11_Status. The
                        ' Obliczenia_Kolnierz_05 branch copies the same members into
                        ' Flange_TYPE01_Status and Flange_TYPE11_Status instead, so the two
                        ' branches keep separate status values.
                        Flange_01_Status = .Flange_01_Status
                        Flange_11_Status = .Flange_11_Status
                        FLANGE_Calculation_STD = .Item_Calculation_Std
                        FLANGE_Name = Item_Name
                        ' FLANGE_ geometry and material values come from the form's Flange_
                        ' members, not from its controls. Obliczenia_Kolnierz_05 writes the same
                        ' FLANGE_ variables, so they hold whichever flange form was read last.
                        FLANGE_Description = .Flange_Description
                        FLANGE_Geom_Std = .Flange_Standard
                        FLANGE_D = .Flange_D
                        FLANGE_K = .Flange_K
                        FLANGE_L = .Flange_L
                        FLANGE_Bn = .Flange_Bn
                        FLANGE_Bs = .Flange_Bs
                        FLANGE_A = .Flange_A
                        FLANGE_B1 = .Flange_B1
                        FLANGE_C1 = .Flange_C1
                        FLANGE_C2 = .Flange_C2
                        FLANGE_H2 = .Flange_H2
                        FLANGE_H3 = .Flange_H3
                        FLANGE_N1 = .Flange_N1
                        FLANGE_s = .Flange_s
                        FLANGE_Face_Type = .Flange_Face_Type
                        FLANGE_f1 = .Flange_f1
                        FLANGE_d1 = .Flange_d1
                        FLANGE_DeltaB = .Flange_DeltaB
                        FLANGE_Aw = .Flange_Aw
                        FLANGE_g1 = .Flange_g1
                        FLANGE_h = .Flange_h
                        FLANGE_Z = .Flange_Z
                        FLANGE_Mat_Std = .Flange_Material_Standard
                        FLANGE_Mat_Name = .Flange_Material_Name
                        FLANGE_Rp20 = .Flange_Rp20
                        FLANGE_RpTS = .Flange_RpTS
                        FLANGE_Rm = .Flange_Rm
                        FLANGE_f20 = .F_20
                        FLANGE_fTS = .F_TS
                        FLANGE_fTEST = .F_Test
                        FLANGE_P_W1 = .P_Test_W1
                        FLANGE_P_W2 = .P_Test_W2

                        '########## PODMIANA ###############

                        PIPE_Description = .Pipe_Description
                        ' Only the description, standard, Do and en of the PIPE_ group are
                        ' overwritten here. After a flange lookup these four describe the flange
                        ' form's values, while other PIPE_ variables such as PIPE_Rp20 keep what
                        ' an earlier lookup left.
                        PIPE_Geom_Std = .Pipe_Standard
                        PIPE_Do = .Pipe_Do
                        PIPE_en = .Pipe_en

                        ' GASKET_ values are filled only by the two flange branches, and both
                        ' write the same variables.
                        GASKET_Description = .Gasket_Description
                        GASKET_Geom_Std = .Gasket_Standard
                        GASKET_Type = .Gasket_Type
                        GASKET_Uz = .Gasket_Uz
                        GASKET_Uw = .Gasket_Uw
                        GASKET_gu = .Gasket_gu
                        GASKET_Mat_Std = .Gasket_Material_Standard
                        GASKET_Mat_Name = .Gasket_Material_Name
                        GASKET_Type = .Gasket_Type
                        GASKET_Mat_m = .Gasket_m
                        GASKET_Mat_y = .Gasket_y

                        ' BOLT_ values are filled only by this branch; an Obliczenia_Kolnierz_05
                        ' lookup leaves them as they were.
                        BOLT_Description = .Bolt_Description
                        BOLT_Geom_Std = .Bolt_Standard
                        BOLT_Bs = .Bolt_Bs
                        BOLT_Pt = .Bolt_Pt
                        BOLT_db = .Bolt_db
                        BOLT_db2 = .Bolt_db2
                        BOLT_dn = .Bolt_dn
                        BOLT_As = .Bolt_As
                        BOLT_Mat_Std = .Bolt_Material_Standard
                        BOLT_Mat_Name = .Bolt_Material_Name
                        BOLT_Rp20 = .Bolt_Rp20
                        BOLT_RpTS = .Bolt_RpTS
                        BOLT_Rm = .Bolt_Rm
                        BOLT_fb20 = .Bolt_fb20
                        BOLT_fbTS = .Bolt_fbTS

                        ' ScrewMi and ScrewV are copied from members, while ScrewMiType and
                        ' ScrewVType take the Text of the matching combo boxes, so each number is
                        ' stored next to the label shown for it.
                        ScrewMi = .ScrewMi
                        ScrewMiType = .ComboBox_BoltScrewMi.Text
                        ScrewV = .ScrewV
                        ScrewVType = .ComboBox_BoltScrewV.Text
                        ScrewSigmaM = .ScrewSigmaM
                        ScrewFB0nom = .ScrewFB0nom
                        ScrewMtnom = .ScrewMtnom

                        'zmienne pomocnicze
                        VARIABLE_bo = .bo                     'zmienaj pomocnicza bo
                        ' The VARIABLE_ group is written only by this branch, one-to-one from
                        ' same-named members. After an Obliczenia_Kolnierz_05 lookup these still
                        ' hold the values from the last Obliczenia_Kolnierz_01 lookup.
                        VARIABLE_ww = .ww                     'zmienaj pomocnicza ww
                        VARIABLE_b = .b                       'zmienaj pomocnicza b
                        VARIABLE_G = .G                       'zmienaj pomocnicza G
                        VARIABLE_WA = .WA                     'zmienaj pomocnicza W ze wzoru z PN 13445 znacznik A
                        VARIABLE_MA = .MA
                        VARIABLE_ABMin = .ABMin
                        VARIABLE_ProcentAb = .ProcentAb
                        VARIABLE_hD = .hD
                        VARIABLE_hG = .hG
                        VARIABLE_hT = .hT
                        VARIABLE_W = .W                       'zmienaj wyjsciowa W ze wzoru z PN 13445 
                        VARIABLE_MBoltA = .MBoltA
                        VARIABLE_CF = .CF
                        VARIABLE_K = .K
                        VARIABLE_BetaT = .BetaT
                        VARIABLE_BetaU = .BetaU
                        VARIABLE_BetaY = .BetaY
                        VARIABLE_MFlangeA = .MFlangeA
                        VARIABLE_BetaF = .BetaF
                        VARIABLE_BetaV = .BetaV
                        VARIABLE_Fi = .Fi
                        VARIABLE_Lambda = .Lambda
                        VARIABLE_SigmaH = .SigmaH
                        VARIABLE_SigmaR = .SigmaR
                        VARIABLE_SigmaTeta = .SigmaTeta
                        VARIABLE_kk = .kk
                        VARIABLE_A = .A

                        ' lo, C through C37 and E1 to E6 are copied straight across with no
                        ' conversion or selection.
                        VARIABLE_lo = .lo
                        VARIABLE_C = .C
                        VARIABLE_C1 = .C1
                        VARIABLE_C2 = .C2
                        VARIABLE_C3 = .C3
                        VARIABLE_C4 = .C4
                        VARIABLE_C5 = .C5
                        VARIABLE_C6 = .C6
                        VARIABLE_C7 = .C7
                        VARIABLE_C8 = .C8
                        VARIABLE_C9 = .C9
                        VARIABLE_C10 = .C10
                        VARIABLE_C11 = .C11
                        VARIABLE_C12 = .C12
                        VARIABLE_C13 = .C13
                        VARIABLE_C14 = .C14
                        VARIABLE_C15 = .C15
                        VARIABLE_C16 = .C16
                        VARIABLE_C17 = .C17
                        VARIABLE_C18 = .C18
                        VARIABLE_C19 = .C19
                        VARIABLE_C20 = .C20
                        VARIABLE_C21 = .C21
                        VARIABLE_C22 = .C22
                        VARIABLE_C23 = .C23
                        VARIABLE_C24 = .C24
                        VARIABLE_C25 = .C25
                        VARIABLE_C26 = .C26
                        VARIABLE_C27 = .C27
                        VARIABLE_C28 = .C28
                        VARIABLE_C29 = .C29
                        VARIABLE_C30 = .C30
                        VARIABLE_C31 = .C31
                        VARIABLE_C32 = .C32
                        VARIABLE_C33 = .C33
                        VARIABLE_C34 = .C34
                        VARIABLE_C35 = .C35
                        VARIABLE_C36 = .C36
                        VARIABLE_C37 = .C37

                        VARIABLE_E1 = .E1
                        VARIABLE_E2 = .E2
                        VARIABLE_E3 = .E3
                        VARIABLE_E4 = .E4
                        VARIABLE_E5 = .E5
                        VARIABLE_E6 = .E6

                        ' CZĘŚĆ OBLICZENIOWA
                        FLANGE_H_TS = .H_TS
                        ' Each _TS result below has a _Test twin in the next group, read from the
                        ' member with the matching suffix, so the two sets can be printed side by
                        ' side.
                        FLANGE_HG_TS = .HG_TS
                        FLANGE_HD_TS = .HD_TS
                        FLANGE_HT_TS = .HT_TS
                        FLANGE_WOP_TS = .WOP_TS
                        FLANGE_ABMin_TS = .ABMin_TS
                        FLANGE_MOP_TS = .MOP_TS
                        FLANGE_MFlange_TS = .MFlange_TS
                        FLANGE_SigmaH_TS = .SigmaH_TS
                        FLANGE_SigmaR_TS = .SigmaR_TS
                        FLANGE_SigmaTeta_TS = .SigmaTeta_TS

                        'CZĘŚĆ TESTOWA
                        FLANGE_H_Test = .H_Test
                        ' These mirror the _TS group name for name, taking the _Test members of
                        ' the form.
                        FLANGE_HG_Test = .HG_Test
                        FLANGE_HD_Test = .HD_Test
                        FLANGE_HT_Test = .HT_Test
                        FLANGE_WOP_Test = .WOP_Test
                        FLANGE_ABMin_Test = .ABMin_Test
                        FLANGE_MOP_Test = .MOP_Test
                        FLANGE_MFlange_Test = .MFlange_Test
                        FLANGE_SigmaH_Test = .SigmaH_Test
                        FLANGE_SigmaR_Test = .SigmaR_Test
                        FLANGE_SigmaTeta_Test = .SigmaTeta_Test

                    End With
                    ' Exit Sub here also ends the row scan once the flange form has been read.
                    Exit Sub
                End If
                ' This second flange form is prepared in the same order as the first:
                ' Tablica_Lista, language step, Start, then Edit(i).
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Kolnierz_05.Item_Type Then 'flanges
                    j = 0
                    With Obliczenia_Kolnierz_05

                        .Tablica_Lista()
                        Language_STD.Obliczenia_Kolnierz_05_Language()
                        .Start()
                        .Edit(i)


                        ''DANE KOLUMN AP***********
                        FLANGE_TYPE05_Calculation_STD = .Item_Calculation_Std
                        ' The calculation standard goes to FLANGE_TYPE05_Calculation_STD, so
                        ' FLANGE_Calculation_STD is left unchanged. FLANGE_Name and the FLANGE_
                        ' geometry are shared with the Obliczenia_Kolnierz_01 branch and are
                        ' overwritten.
                        FLANGE_Name = Item_Name
                        FLANGE_Description = .Flange_Description
                        FLANGE_Geom_Std = .Flange_Standard
                        FLANGE_D = .Flange_D
                        FLANGE_K = .Flange_K
                        FLANGE_L = .Flange_L
                        FLANGE_Bn = .Flange_Bn
                        FLANGE_Bs = .Flange_Bs
                        FLANGE_A = .Flange_A
                        FLANGE_B1 = .Flange_B1
                        FLANGE_C1 = .Flange_C1
                        FLANGE_C2 = .Flange_C2
                        FLANGE_H2 = .Flange_H2
                        FLANGE_H3 = .Flange_H3
                        FLANGE_N1 = .Flange_N1
                        FLANGE_s = .Flange_s
                        FLANGE_Face_Type = .Flange_Face_Type
                        FLANGE_f1 = .Flange_f1
                        FLANGE_d1 = .Flange_d1
                        FLANGE_DeltaB = .Flange_DeltaB
                        FLANGE_Aw = .Flange_Aw
                        FLANGE_g1 = .Flange_g1
                        FLANGE_h = .Flange_h
                        FLANGE_Z = .Flange_Z

                        ' The statuses go to the TYPE variables so they do not overwrite
                        ' Flange_01_Status and Flange_11_Status.
                        Flange_TYPE01_Status = .Flange_01_Status
                        Flange_TYPE11_Status = .Flange_11_Status

                        '########## PODMIANA ###############

                        FLANGE_TYPE05_Name = Item_Name
                        ' The FLANGE_TYPE05_ group holds the values read from the form's
                        ' Flange_Type05_ members, kept apart from the shared FLANGE_ variables
                        ' written just above.
                        FLANGE_TYPE05_Description = .Flange_Type05_Description
                        FLANGE_TYPE05_Geom_Std = .Flange_Type05_Standard
                        FLANGE_TYPE05_D = .Flange_Type05_D
                        FLANGE_TYPE05_K = .Flange_Type05_K
                        FLANGE_TYPE05_L = .Flange_Type05_L
                        FLANGE_TYPE05_Bn = .Flange_Type05_Bn
                        FLANGE_TYPE05_Bs = .Flange_Type05_Bs
                        ' A, B1, C1, C2, H2, H3, N1 and s are set to the literal 0 whatever the
                        ' form holds, so after this lookup they always read 0. C4 is still taken
                        ' from the form.
                        FLANGE_TYPE05_A = 0
                        FLANGE_TYPE05_B1 = 0
                        FLANGE_TYPE05_C1 = 0
                        FLANGE_TYPE05_C2 = 0
                        FLANGE_TYPE05_C4 = .Flange_Type05_C4
                        FLANGE_TYPE05_H2 = 0
                        FLANGE_TYPE05_H3 = 0
                        FLANGE_TYPE05_N1 = 0
                        FLANGE_TYPE05_s = 0
                        FLANGE_TYPE05_Face_Type = .Flange_Type05_Face_Type 'FlangeSealFace
                        FLANGE_TYPE05_f1 = .Flange_Type05_f1
                        FLANGE_TYPE05_d1 = .Flange_Type05_d1

                        ' Material and strength values of the TYPE05 part come from the
                        ' Flange_Type05_ members, not from the FLANGE_Mat_ variables.
                        FLANGE_TYPE05_Mat_Std = .Flange_Type05_Material_Standard
                        FLANGE_TYPE05_Mat_Name = .Flange_Type05_Material_Name
                        FLANGE_TYPE05_Rp20 = .Flange_Type05_Rp20
                        FLANGE_TYPE05_RpTS = .Flange_Type05_RpTS
                        FLANGE_TYPE05_Rm = .Flange_Type05_Rm
                        '*****************************************

                        PIPE_Description = .Pipe_Description
                        ' The same four PIPE_ variables as in the other flange branch are
                        ' overwritten here.
                        PIPE_Geom_Std = .Pipe_Standard
                        PIPE_Do = .Pipe_Do
                        PIPE_en = .Pipe_en

                        ' The same GASKET_ variables as in the Obliczenia_Kolnierz_01 branch are
                        ' written, except that GASKET_Type is assigned once here.
                        GASKET_Description = .Gasket_Description
                        GASKET_Geom_Std = .Gasket_Standard
                        GASKET_Type = .Gasket_Type
                        GASKET_Uz = .Gasket_Uz
                        GASKET_Uw = .Gasket_Uw
                        GASKET_gu = .Gasket_gu
                        GASKET_Mat_Std = .Gasket_Material_Standard
                        GASKET_Mat_Name = .Gasket_Material_Name
                        GASKET_Mat_m = .Gasket_m
                        GASKET_Mat_y = .Gasket_y

                        ' The allowable stresses and test pressures go to FLANGE_TYPE05_
                        ' variables, so the FLANGE_f20, FLANGE_fTS and FLANGE_P_ values of an
                        ' earlier lookup stay intact.
                        FLANGE_TYPE05_f20 = .F_20
                        FLANGE_TYPE05_fTS = .F_TS
                        FLANGE_TYPE05_fTEST = .F_Test
                        FLANGE_TYPE05_P_W1 = .P_Test_W1
                        FLANGE_TYPE05_P_W2 = .P_Test_W2

                        ' FA and Dt are copied, and then the results of three cases: Assembly,
                        ' Design and Test. Each case stores thickness values, their ord
                        ' counterparts and a Procent value.
                        FLANGE_TYPE05_FA = .FA
                        FLANGE_Aw = .Flange_Aw
                        FLANGE_g1 = .Flange_g1
                        FLANGE_h = .Flange_h
                        FLANGE_DeltaB = .Flange_DeltaB
                        FLANGE_TYPE05_Dt = .Dt
                        FLANGE_TYPE05_ea_Assembly = .ea_Assembly
                        FLANGE_TYPE05_eaord_Assembly = .eaord_Assembly
                        FLANGE_TYPE05_Procent_Assembly = .Procent_Assembly
                        FLANGE_TYPE05_ep_Design = .ep_Design
                        FLANGE_TYPE05_epord_Design = .epord_Design
                        FLANGE_TYPE05_e1_Design = .e1_Design
                        FLANGE_TYPE05_e1ord_Design = .e1ord_Design
                        FLANGE_TYPE05_Procent_Design = .Procent_Design
                        FLANGE_TYPE05_ep_Test = .ep_Test
                        FLANGE_TYPE05_epord_Test = .epord_Test
                        FLANGE_TYPE05_e1_Test = .e1_Test
                        FLANGE_TYPE05_e1ord_Test = .e1ord_Test
                        FLANGE_TYPE05_Procent_Test = .Procent_Test
                        ' eMAX and Utilization are copied last, straight from same-named members.
                        FLANGE_TYPE05_eMAX = .eMAX
                        FLANGE_TYPE05_Utilization = .Utilization
                    End With
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_DnoElipsoidalne_01.Item_Type Then
                    ' The language step runs before Start, as in the other branches that have one.
                    Language_STD.Obliczenia_DnoElipsoidalne_Language()
                    With Obliczenia_DnoElipsoidalne_01
                        .Start()
                        .Edit(i)
                        DISHEDEND_Calculation_STD = .Item_Calculation_Std
                        DISHEDEND_Item_Name = Item_Name
                        DISHEDEND_Description = .TextBox_Item.Text
                        DISHEDEND_Geom_Std = .TextBox_ItemStandard.Text
                        DISHEDEND_Do = .TextBox_D1.Text
                        DISHEDEND_en = .TextBox_En1.Text
                        DISHEDEND_R1 = .TextBox_R1.Text
                        DISHEDEND_R2 = .TextBox_R2.Text
                        DISHEDEND_H1 = .TextBox_H1.Text
                        DISHEDEND_H2 = .TextBox_H2.Text
                        DISHEDEND_C1 = .TextBox_C1.Text
                        DISHEDEND_Z = .ComboBox_Z.Text
                        ' Di is read from a member rather than a text box. The geometry results W1
                        ' to W8 come from the Geometry_W1 to Geometry_W8 members.
                        DISHEDEND_Di = .Di
                        DISHEDEND_W1 = .Geometry_W1
                        DISHEDEND_W2 = .Geometry_W2
                        DISHEDEND_W3 = .Geometry_W3
                        DISHEDEND_W4 = .Geometry_W4
                        DISHEDEND_W5 = .Geometry_W5
                        DISHEDEND_W6 = .Geometry_W6
                        DISHEDEND_W7 = .Geometry_W7
                        DISHEDEND_W8 = .Geometry_W8
                        ' The Beta, Y, Z, X, N and K factors are copied one-to-one from the form's
                        ' _Factor members.
                        DISHEDEND_Beta_Factor = .Beta_Factor
                        DISHEDEND_Beta006_Factor = .Beta006_Factor
                        DISHEDEND_Beta01_Factor = .Beta01_Factor
                        DISHEDEND_Beta02_Factor = .Beta02_Factor
                        DISHEDEND_Y_Factor = .Y_Factor
                        DISHEDEND_Z_Factor = .Z_Factor
                        DISHEDEND_X_Factor = .X_Factor
                        DISHEDEND_N_Factor = .N_Factor
                        DISHEDEND_K_Factor = .K_Factor

                        ' The es, ekny and eknb values each come in a _TS and a _20 form, read
                        ' from members with the same suffix.
                        DISHEDEND_es_TS = .es_TS
                        DISHEDEND_es_20 = .es_20
                        DISHEDEND_ekny_TS = .ekny_TS
                        DISHEDEND_ekny_20 = .ekny_20
                        DISHEDEND_eknb_TS = .eknb_TS
                        DISHEDEND_eknb_20 = .eknb_20

                        DISHEDEND_Mat_Std = .TextBox_MaterialStandard.Text
                        DISHEDEND_Mat_Name = .TextBox_MaterialName.Text
                        DISHEDEND_Rp20 = .TextBox_RPPokojowa.Text
                        DISHEDEND_RpTS = .TextBox_RPObliczeniowa.Text
                        DISHEDEND_Rm = .TextBox_Rm.Text
                        DISHEDEND_f20 = .F_20
                        DISHEDEND_fTS = .F_TS
                        DISHEDEND_fTEST = .F_Test
                        DISHEDEND_P_W1 = .P_Test_W1
                        DISHEDEND_P_W2 = .P_Test_W2
                        DISHEDEND_emin_20 = .emin_test
                        DISHEDEND_emin_TS = .emin_obl
                        DISHEDEND_eord_20 = .eord_test
                        DISHEDEND_eord_TS = .eord_obl
                        DISHEDEND_Factor_20 = .Procent_test
                        DISHEDEND_Factor_TS = .Procent_obl
                        ' PS, Pkny, Pknb and MOP are read from DISHED_ members, while the targets
                        ' carry the DISHEDEND_ prefix.
                        DISHEDEND_PS = .DISHED_PS
                        DISHEDEND_Pkny = .DISHED_Pkny
                        DISHEDEND_Pknb = .DISHED_Pknb
                        DISHEDEND_MOP = .DISHED_MOP


                    End With
                    Exit Sub
                End If
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_DnoPlaskieUDT_01.Item_Type Then 'flat ends
                    ' The language call for the first flat-end form runs before Start.
                    Language_STD.Obliczenia_DnoPlaskieUDT_01_Language()
                    With Obliczenia_DnoPlaskieUDT_01
                        .Start()
                        .Edit(i)
                        FLATENDUDT_01_Calculation_STD = .Item_Calculation_Std
                        FLATENDUDT_01_Item_Name = Item_Name
                        FLATENDUDT_01_Description = .TextBox_Item.Text

                        FLATENDUDT_01_Do = .TextBox_D1.Text
                        FLATENDUDT_01_en1 = .TextBox_En1.Text
                        FLATENDUDT_01_en2 = .TextBox_En2.Text
                        FLATENDUDT_01_Dmax = .TextBox_Dmax.Text
                        FLATENDUDT_01_C1 = .TextBox_C1.Text
                        ' Di and the two geometry results come from members; the other dimensions
                        ' come from text boxes.
                        FLATENDUDT_01_Di = .Di
                        FLATENDUDT_01_Geometry_W1 = .Geometry_W1
                        FLATENDUDT_01_Geometry_W2 = .Geometry_W2
                        FLATENDUDT_01_Mat_Std = .TextBox_MaterialStandard.Text
                        FLATENDUDT_01_Mat_Name = .TextBox_MaterialName.Text
                        FLATENDUDT_01_Rp20 = .TextBox_RPPokojowa.Text
                        FLATENDUDT_01_RpTS = .TextBox_RPObliczeniowa.Text
                        FLATENDUDT_01_Rm = .TextBox_Rm.Text
                        FLATENDUDT_01_f20 = .F_20
                        FLATENDUDT_01_fTS = .F_TS
                        FLATENDUDT_01_fTEST = .F_Test
                        FLATENDUDT_01_P_W1 = .P_Test_W1
                        FLATENDUDT_01_P_W2 = .P_Test_W2


                        ' The X, Z and A factors, followed by the emin, eord and Procent pairs,
                        ' use the same test/obl split as the PIPE_ branch.
                        FLATENDUDT_01_X_Factor = .X_Factor
                        FLATENDUDT_01_Z_Factor = .Z_Factor
                        FLATENDUDT_01_A_Factor = .A_Factor
                        FLATENDUDT_01_emin_20 = .emin_test
                        FLATENDUDT_01_emin_TS = .emin_obl
                        FLATENDUDT_01_eord_20 = .eord_test
                        FLATENDUDT_01_eord_TS = .eord_obl
                        FLATENDUDT_01_Factor_20 = .Procent_test
                        FLATENDUDT_01_Factor_TS = .Procent_obl
                        FLATENDUDT_01_MOP = .FLATENDUDT_MOP


                    End With
                    Exit Sub
                End If
                ' No Language_STD call comes before Start in this block; the flow is Start,
                ' Edit(i), then the reads.
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_DnoPlaskieUDT_02.Item_Type Then  'new flat ends module
                    With Obliczenia_DnoPlaskieUDT_02
                        .Start()
                        .Edit(i)
                        FLATENDUDT_02_Calculation_STD = .Item_Calculation_Std
                        FLATENDUDT_02_Item_Name = Item_Name
                        FLATENDUDT_02_Description = .TextBox_Item.Text
                        ' Uz and Uw are taken as text-box text, while Du is read from a member of
                        ' the form.
                        FLATENDUDT_02_Uz = .TextBox_Uz.Text
                        FLATENDUDT_02_Uw = .TextBox_Uw.Text
                        FLATENDUDT_02_en1 = .TextBox_En1.Text
                        FLATENDUDT_02_Dmax = .TextBox_Dmax.Text
                        FLATENDUDT_02_C1 = .TextBox_C1.Text
                        FLATENDUDT_02_Du = .Du
                        FLATENDUDT_02_Mat_Std = .TextBox_MaterialStandard.Text
                        FLATENDUDT_02_Mat_Name = .TextBox_MaterialName.Text
                        FLATENDUDT_02_Rp20 = .TextBox_RPPokojowa.Text
                        FLATENDUDT_02_RpTS = .TextBox_RPObliczeniowa.Text
                        FLATENDUDT_02_Rm = .TextBox_Rm.Text
                        FLATENDUDT_02_f20 = .F_20
                        FLATENDUDT_02_fTS = .F_TS
                        FLATENDUDT_02_fTEST = .F_Test
                        FLATENDUDT_02_P_W1 = .P_Test_W1
                        FLATENDUDT_02_P_W2 = .P_Test_W2


                        ' These results mirror the FLATENDUDT_01 set name for name but go to
                        ' FLATENDUDT_02 variables, so neither flat-end form overwrites the other.
                        FLATENDUDT_02_X_Factor = .X_Factor
                        FLATENDUDT_02_Z_Factor = .Z_Factor
                        FLATENDUDT_02_A_Factor = .A_Factor
                        FLATENDUDT_02_emin_20 = .emin_test
                        FLATENDUDT_02_emin_TS = .emin_obl
                        FLATENDUDT_02_eord_20 = .eord_test
                        FLATENDUDT_02_eord_TS = .eord_obl
                        FLATENDUDT_02_Factor_20 = .Procent_test
                        FLATENDUDT_02_Factor_TS = .Procent_obl
                        FLATENDUDT_02_MOP = .FLATENDUDT_MOP

                    End With
                    ' This is the last type test. If none matched, the loop moves on to the next
                    ' row, and after the last row the method ends with nothing assigned for this
                    ' name.
                    Exit Sub
                End If
            End If
        Next i

    End Sub

End Class
