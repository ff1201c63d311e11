' Moves item data from DataGridView_ItemList into shared form-level variables, derives allowable
' stresses, test pressure and flange geometry from them, and can wipe all results. Each Zmienne_
' routine copies one grid row into the Flange_, Pipe_, Gasket_ or Bolt_ variables and sets its
' status flag only when every read succeeds; Liczymy_Naprezenia_I_Cisnienie and the Obliczenia_
' routines then work from those variables. Call order matters: Zmienne_Pipe overwrites Flange_A
' and Flange_s, and Obliczenia_Kolnierz_Typ_11 and Obliczenia_Pipe both write Flange_Aw, Flange_g1
' and Flange_h, so the last call wins. Every routine except Zeruj_Zmienne traps errors with On
' Error GoTo; the Zmienne_ routines clear their own flag, while the calculation routines call
' Zeruj_Zmienne.
Partial Public Class Obliczenia_Kolnierz_01
    Inherits Form

    ''' <summary>
    ''' Sets the listed shared results to 0 or False, restores default colours and empties the
    ''' output fields. Bolt_fb20, Bolt_fbTS, Flange_DeltaB, Flange_Aw, Flange_g1, Flange_h and the
    ''' dimensions read from the grid are not touched here and keep their last values.
    ''' </summary>
    Sub Zeruj_Zmienne()

        'Zeruj zmienne globalne
        F_20 = 0
        F_TS = 0
        F_Test = 0
        P_Test_W1 = 0 ''Cisnienie TEST
        P_Test_W2 = 0 ''Cisnienie TEST
        P_Test_Hydro = 0 ''Cisnienie TEST
        P_Test_Pneum = 0 ''Cisnienie TEST
        ' With the status flags False, Liczymy_Naprezenia_I_Cisnienie skips its flange and bolt
        ' sections until a Zmienne_ routine succeeds again.
        Flange_01_Status = False ''Status 01
        Flange_11_Status = False ''Status 11
        Pipe_Status = False ''Status Pipe
        Gasket_Status = False ''Status Uszczelki
        Bolt_Status = False ''Status Śruby
        bo = 0
        ww = 0
        b = 0
        G = 0
        WA = 0
        MA = 0
        ABMin = 0
        ProcentAb = 0
        hD = 0
        hG = 0
        hT = 0
        W = 0
        MBoltA = 0
        CF = 0
        K = 0
        BetaT = 0
        BetaU = 0
        BetaY = 0
        MFlangeA = 0
        BetaF = 0
        BetaV = 0
        Fi = 0
        Lambda = 0
        SigmaH = 0
        SigmaR = 0
        SigmaTeta = 0
        kk = 0
        ScrewFB0nom = 0
        ScrewMtnom = 0
        A = 0
        lo = 0
        C = 0
        C1 = 0
        C2 = 0
        C3 = 0
        C4 = 0
        C5 = 0
        C6 = 0
        C7 = 0
        C8 = 0
        C9 = 0
        C10 = 0
        C11 = 0
        C12 = 0
        C13 = 0
        C14 = 0
        C15 = 0
        C16 = 0
        C17 = 0
        C18 = 0
        C19 = 0
        C20 = 0
        C21 = 0
        C22 = 0
        C23 = 0
        C24 = 0
        C25 = 0
        C26 = 0
        C27 = 0
        C28 = 0
        C29 = 0
        C30 = 0
        C31 = 0
        C32 = 0
        C33 = 0
        C34 = 0
        C35 = 0
        C36 = 0
        C37 = 0
        E1 = 0
        E2 = 0
        E3 = 0
        E4 = 0
        E5 = 0
        E6 = 0
        F_TS = 0
        H_TS = 0
        HG_TS = 0
        HD_TS = 0
        HT_TS = 0
        WOP_TS = 0
        ABMin_TS = 0
        MOP_TS = 0
        MFlange_TS = 0
        SigmaH_TS = 0
        SigmaR_TS = 0
        SigmaTeta_TS = 0
        F_Test = 0
        H_Test = 0
        HG_Test = 0
        HD_Test = 0
        HT_Test = 0
        WOP_Test = 0
        ABMin_Test = 0
        MOP_Test = 0
        MFlange_Test = 0
        SigmaH_Test = 0
        SigmaR_Test = 0
        SigmaTeta_Test = 0

        ''''''''''''''''''''''''''''''''''''''''''''''''''
        ''Pole warunku
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        TextBox_BoltCondition.BackColor = Control.DefaultBackColor
        TextBox_BoltCondition.ForeColor = Control.DefaultForeColor

        ''''''''''''''''''''''''''''''''''''''''''''''''''
        ''Pola natężeń naprężeń
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        TextBox_DesignW1.BackColor = Control.DefaultBackColor
        TextBox_DesignW1.ForeColor = Control.DefaultForeColor
        TextBox_TestW1.BackColor = Control.DefaultBackColor
        TextBox_TestW1.ForeColor = Control.DefaultForeColor

        TextBox_DesignW2.BackColor = Control.DefaultBackColor
        TextBox_DesignW2.ForeColor = Control.DefaultForeColor
        TextBox_TestW2.BackColor = Control.DefaultBackColor
        TextBox_TestW2.ForeColor = Control.DefaultForeColor

        TextBox_DesignW3.BackColor = Control.DefaultBackColor
        TextBox_DesignW3.ForeColor = Control.DefaultForeColor
        TextBox_TestW3.BackColor = Control.DefaultBackColor
        TextBox_TestW3.ForeColor = Control.DefaultForeColor

        TextBox_DesignW4.BackColor = Control.DefaultBackColor
        TextBox_DesignW4.ForeColor = Control.DefaultForeColor
        TextBox_TestW4.BackColor = Control.DefaultBackColor
        TextBox_TestW4.ForeColor = Control.DefaultForeColor

        TextBox_DesignW5.BackColor = Control.DefaultBackColor
        TextBox_DesignW5.ForeColor = Control.DefaultForeColor
        TextBox_TestW5.BackColor = Control.DefaultBackColor
        TextBox_TestW5.ForeColor = Control.DefaultForeColor

        ''''''''''''''''''''''''''''''''''''''''''''''''''
        ''Zeruj TextBox'y
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        TextBox_BoltAs.Text = "" 'Przekrój nominalny gwintu śruby
        TextBox_BoltNumber.Text = "" 'Minimalna ilosc srub
        TextBox_BoltAbMin.Text = "" 'Minimalny przekrój śrub
        Label_ProcBolt.Text = "" 'Procentowe użycie przekroju
        TextBox_BoltCondition.Text = "" 'Waruneki pracy śrub
        TextBox_BoltForce.Text = "" 'Siła działająca na śruby
        TextBox_BoltMoment.Text = "" 'Moment działający na śruby
        TextBox_DesignW1.Text = "" 'Naprężenia w warunkach projektowych
        TextBox_DesignW2.Text = "" 'Naprężenia w warunkach projektowych
        TextBox_DesignW3.Text = "" 'Naprężenia w warunkach projektowych
        TextBox_DesignW4.Text = "" 'Naprężenia w warunkach projektowych
        TextBox_DesignW5.Text = "" 'Naprężenia w warunkach projektowych
        ' The test pressure field is emptied too, so an error inside
        ' Liczymy_Naprezenia_I_Cisnienie also removes the value it had already written there.
        TextBox_TestPressure.Text = "" 'Ciśnienie testowe
        TextBox_TestW1.Text = "" 'Naprężenia w warunkach testowych
        TextBox_TestW2.Text = "" 'Naprężenia w warunkach testowych
        TextBox_TestW3.Text = "" 'Naprężenia w warunkach testowych
        TextBox_TestW4.Text = "" 'Naprężenia w warunkach testowych
        TextBox_TestW5.Text = "" 'Naprężenia w warunkach testowych

    End Sub

    ''' <summary>
    ''' Takes the first flange row and derives F_20, F_TS and F_Test from its material data. It then
    ''' computes the test pressure from the active form's design pressure and finally the bolt
    ''' stresses Bolt_fb20 and Bolt_fbTS. It relies on the status flags and Bolt_ material values
    ''' that the Zmienne_ routines set beforehand.
    ''' </summary>
    Sub Liczymy_Naprezenia_I_Cisnienie()

        '' IV Część  	Obliczenie materiałów

        Dim i As Integer

        Dim Condition_Text As String

        Dim Factor_A As Integer 'Czynnik A
        Dim Rp20 As Double
        Dim RpTS As Double
        Dim Rm As Double
        Dim ElongMin As Double

        Dim Double_01 As Double
        Dim Double_02 As Double
        Dim Double_03 As Double

        Dim Label_Error As New Label

        Condition_Text = "" ''Tekst warunków

        ' Any failure jumps to ErrorExit. Examples are Value.ToString on a cell without a value, a
        ' missing column, or pressure text that cannot convert to a number.
        On Error GoTo ErrorExit

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''Naprężenia dopuszczalne rury
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        TextBox_TestCondition.BackColor = Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor

        ''Główna pętla rur i kołnierzy
        If Flange_01_Status Or Flange_11_Status Then

            ''Pierwsza pętla kołnierzy ustawia odpowiednie zmienne
            For i = 0 To DataGridView_ItemList.RowCount - 1
                'Mamy kołnierz
                If DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(0) Or _
                        DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(2) Then

                    Rp20 = DataGridView_ItemList.Item("RPPokojowa", i).Value 'Granica plastyczności
                    RpTS = DataGridView_ItemList.Item("RPObliczeniowa", i).Value 'Granica plastyczności
                    Rm = DataGridView_ItemList.Item("Material_Rm", i).Value 'Wytrzymałość na rozciąganie
                    Factor_A = DataGridView_ItemList.Item("Material_Type", i).Value 'Stal kwasoodporna - austenityczna
                    ' CInt rounds, so an elongation of 34.6 becomes 35 and falls into the first
                    ' branch of the Factor_A = 1 case.
                    ElongMin = CInt(DataGridView_ItemList.Item("AElongation", i).Value) 'Minimalne wydłużenie

                    ' Example: Rp20 = 240 and Rm = 400 give min(160, 166.7) = 160 for F_20. F_Test
                    ' is 228, and F_TS is RpTS / 1.5.
                    If Factor_A = 0 Then
                        Double_01 = Rp20 / 1.5
                        Double_02 = Rm / 2.4
                        F_20 = Math.Min(Double_01, Double_02)
                        Double_01 = RpTS / 1.5
                        F_TS = Double_01
                        F_Test = Rp20 * 0.95
                    End If

                    ' The ranges 35 and above, 30 to below 35, and below 30 cover every
                    ' elongation, so exactly one branch runs. A Factor_A other than 0 or 1 leaves
                    ' F_20, F_TS and F_Test at the values they held before this call.
                    If Factor_A = 1 Then
                        If ElongMin >= 35 Then
                            ' The larger of Rp20 / 1.5 and min(Rm / 3, Rp20 / 1.2) is taken, and
                            ' Rp20 / 1.5 alone when Rm is 0 or less. For example, Rp20 = 220 and
                            ' Rm = 520 give max(146.7, min(173.3, 183.3)) = 173.3.
                            F_20 = Rp20 / 1.5
                            If Rm > 0 Then
                                Double_01 = Rm / 3
                                Double_02 = Rp20 / 1.2
                                F_20 = Math.Max(F_20, Math.Min(Double_01, Double_02))
                            End If
                            F_TS = RpTS / 1.5
                            Double_01 = Rp20 * 0.95
                            Double_02 = Rm * 0.45
                            F_Test = Math.Min(Double_01, Double_02)
                        End If
                        ' Example: Rm = 500 and Rp20 = 220 give min(208.3, 146.7) = 146.7 for
                        ' F_20, and F_Test is min(209, 225) = 209.
                        If ElongMin < 35 And ElongMin >= 30 Then
                            Double_01 = Rm / 2.4
                            Double_02 = Rp20 / 1.5
                            F_20 = Math.Min(Double_01, Double_02)
                            Double_02 = RpTS / 1.5
                            F_TS = Double_02
                            Double_01 = Rp20 * 0.95
                            Double_02 = Rm * 0.45
                            F_Test = Math.Min(Double_01, Double_02)
                        End If
                        ' Same formulas as the Factor_A = 0 case.
                        If ElongMin < 30 Then
                            Double_01 = Rp20 / 1.5
                            Double_02 = Rm / 2.4
                            F_20 = Math.Min(Double_01, Double_02)
                            Double_01 = RpTS / 1.5
                            F_TS = Double_01
                            F_Test = Rp20 * 0.95
                        End If
                    End If

                    ' The pressure text is converted implicitly. Example: pressure 10, F_20 = 160
                    ' and F_TS = 120 give 1.25 * 10 * 1.333 = 16.67. With 14.3 from the next rule
                    ' and an entered test pressure of 15, P_Test_Hydro becomes max(16.67, 14.3,
                    ' 15) = 16.67.
                    Double_01 = 1.25 * Master_Form.Active_Form.TextBox_Pressure.Text * (F_20 / F_TS)
                    ' P_Test_W1 and P_Test_W2 keep the rounded text from Format, while the maximum
                    ' below compares the unrounded Double values.
                    P_Test_W1 = Trim(Format(Double_01, Print_Form.Accuracy_02))
                    Double_02 = 1.43 * Master_Form.Active_Form.TextBox_Pressure.Text
                    P_Test_W2 = Trim(Format(Double_02, Print_Form.Accuracy_02))
                    Double_03 = Master_Form.Active_Form.TextBox_TestPressure.Text
                    Double_01 = Math.Max(Double_01, Double_02)
                    P_Test_Hydro = Math.Max(Double_01, Double_03)

                    ' For a pneumatic test whose pneumatic type has index 1, the entered test
                    ' pressure replaces the computed maximum, even when it is lower.
                    If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then

                        P_Test_Hydro = Trim(Format(Double_03, Print_Form.Accuracy_02))

                    End If

                    ' Shows the chosen test pressure with the same rounding as the stored W1 and
                    ' W2 values.
                    TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))

                    Exit For
                End If
            Next i

        End If

        ' The bolt row is found by matching Z against Norma_Sruba.Item_Type. The stresses use
        ' Bolt_Rp20, Bolt_RpTS and Bolt_Rm stored by Zmienne_Sruba, not the grid cells.
        If Bolt_Status = True Then
            For i = 0 To DataGridView_ItemList.RowCount - 1
                'Mamy śruby
                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Sruba.Item_Type Then

                    ' Example: Bolt_Rp20 = 640 and Bolt_Rm = 800 give min(213.3, 200) = 200. The
                    ' same Rm / 4 limit also applies to Bolt_fbTS.
                    Bolt_fb20 = Math.Min((Bolt_Rp20 / 3), (Bolt_Rm / 4))
                    Bolt_fbTS = Math.Min((Bolt_RpTS / 3), (Bolt_Rm / 4))

                    Exit For
                End If
            Next
        End If
        ' Keeps the normal path from falling into the error handler.
        Exit Sub

' Marks the test condition field with the NO colours, writes the message and resets all shared
' results.
ErrorExit:

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore

        Condition_Text = "Correct or complete data"

        ' Uses the localized text only when the lookup returns something, so the English default
        ' stays when no translation exists.
        If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then Condition_Text = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")

        TextBox_TestCondition.Text = Condition_Text

        ' Zeruj_Zmienne does not clear TextBox_TestCondition, so the message and its colours stay
        ' visible after the reset.
        Zeruj_Zmienne()

    End Sub

    ''' <summary>
    ''' Copies one flange row's description, dimensions and material data into the Flange_
    ''' variables. Flange_01_Status becomes True only if every read succeeds. On failure, variables
    ''' assigned before the error keep their new values.
    ''' </summary>
    Sub Zmienne_Kolnierz_Typ_01(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        ' Cleared first, so a failed read leaves the bolt count empty instead of showing the
        ' previous flange's value.
        TextBox_BoltNumber.Text = ""

        Flange_Description = DataGridView_ItemList.Item("Item_Description", Row).Value 'Opis elemntu
        Flange_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value 'Norma wymiarów
        Flange_D = DataGridView_ItemList.Item("Dim_01", Row).Value  ''Wymiar D
        Flange_K = DataGridView_ItemList.Item("Dim_02", Row).Value ''Wymiar K
        Flange_L = DataGridView_ItemList.Item("Dim_03", Row).Value ''Wymiar L
        Flange_Bn = DataGridView_ItemList.Item("Dim_04", Row).Value ''Wymiar n
        Flange_Bs = DataGridView_ItemList.Item("Dim_05", Row).Value ''Wymiar s
        Flange_A = DataGridView_ItemList.Item("Dim_06", Row).Value ''Wymiar A
        Flange_B1 = DataGridView_ItemList.Item("Dim_07", Row).Value ''Wymiar B1
        Flange_C1 = DataGridView_ItemList.Item("Dim_08", Row).Value ''Wymiar C1

        Flange_Face_Type = DataGridView_ItemList.Item("Dim_15", Row).Value ''Typ płaszczyzny dla kołnierzy
        ' A face type of 0 sets d1 and f1 to zero, so values from a previously read flange are not
        ' carried over.
        If Flange_Face_Type <> 0 Then
            Flange_d1 = DataGridView_ItemList.Item("Dim_16", Row).Value ''Wymiar d1
            Flange_f1 = DataGridView_ItemList.Item("Dim_17", Row).Value ''Wymiar f1
        Else
            Flange_d1 = 0
            Flange_f1 = 0
        End If

        ' Z must convert to an integer for Get_Flange_Type_Name; otherwise the routine jumps to
        ' Error_Exit.
        Flange_Z = Norma_Kolnierz.Get_Flange_Type_Name(CInt(DataGridView_ItemList.Item("Z", Row).Value)) ''Typ kołnierza
        Flange_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value 'Norma Materiału
        Flange_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value

        Flange_Rp20 = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Flange_RpTS = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value
        Flange_Rm = DataGridView_ItemList.Item("Material_Rm", Row).Value
        Flange_Material_Type = DataGridView_ItemList.Item("Material_Type", Row).Value
        Flange_AElongation = DataGridView_ItemList.Item("AElongation", Row).Value 'Minimalne wydłużenie

        TextBox_BoltNumber.Text = Flange_Bn

        Flange_01_Status = True

        Exit Sub
Error_Exit:

        Flange_01_Status = False

    End Sub

    ''' <summary>
    ''' Same reading and flag handling as Zmienne_Kolnierz_Typ_01. It reads C2, H2, H3, N1 and s
    ''' instead of B1 and C1, and Obliczenia_Kolnierz_Typ_11 uses those values.
    ''' </summary>
    Sub Zmienne_Kolnierz_Typ_11(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        TextBox_BoltNumber.Text = ""

        Flange_Description = DataGridView_ItemList.Item("Item_Description", Row).Value 'Opis elemntu
        Flange_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value 'Norma wymiarów
        Flange_D = DataGridView_ItemList.Item("Dim_01", Row).Value  ''Wymiar D
        Flange_K = DataGridView_ItemList.Item("Dim_02", Row).Value ''Wymiar K
        Flange_L = DataGridView_ItemList.Item("Dim_03", Row).Value ''Wymiar L
        Flange_Bn = DataGridView_ItemList.Item("Dim_04", Row).Value ''Wymiar n
        Flange_Bs = DataGridView_ItemList.Item("Dim_05", Row).Value ''Wymiar s
        Flange_A = DataGridView_ItemList.Item("Dim_06", Row).Value ''Wymiar A
        Flange_C2 = DataGridView_ItemList.Item("Dim_09", Row).Value ''Wymiar C2
        Flange_H2 = DataGridView_ItemList.Item("Dim_11", Row).Value ''Wymiar H2
        Flange_H3 = DataGridView_ItemList.Item("Dim_12", Row).Value ''Wymiar H3
        Flange_N1 = DataGridView_ItemList.Item("Dim_13", Row).Value ''Wymiar N1
        Flange_s = DataGridView_ItemList.Item("Dim_14", Row).Value ''Wymiar s

        Flange_Face_Type = DataGridView_ItemList.Item("Dim_15", Row).Value ''Typ płaszczyzny dla kołnierzy
        If Flange_Face_Type <> 0 Then
            Flange_d1 = DataGridView_ItemList.Item("Dim_16", Row).Value ''Wymiar d1
            Flange_f1 = DataGridView_ItemList.Item("Dim_17", Row).Value ''Wymiar f1
        Else
            Flange_d1 = 0
            Flange_f1 = 0
        End If

        Flange_Z = Norma_Kolnierz.Get_Flange_Type_Name(CInt(DataGridView_ItemList.Item("Z", Row).Value)) ''Typ kołnierza
        Flange_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value 'Norma Materiału
        Flange_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value

        Flange_Rp20 = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Flange_RpTS = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value
        Flange_Rm = DataGridView_ItemList.Item("Material_Rm", Row).Value
        Flange_Material_Type = DataGridView_ItemList.Item("Material_Type", Row).Value
        Flange_AElongation = DataGridView_ItemList.Item("AElongation", Row).Value 'Minimalne wydłużenie

        TextBox_BoltNumber.Text = Flange_Bn

        Flange_11_Status = True
        Exit Sub
Error_Exit:

        Flange_11_Status = False

    End Sub

    ''' <summary>
    ''' Stores the pipe's outer diameter and wall thickness, and sets Pipe_Status only when both
    ''' reads and the copies succeed.
    ''' </summary>
    Sub Zmienne_Pipe(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        Pipe_Description = DataGridView_ItemList.Item("Item_Description", Row).Value 'Opis elemntu
        Pipe_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value 'Norma wymiarów
        Pipe_Do = DataGridView_ItemList.Item("Dim_01", Row).Value ''Średnica zewntrzna Do
        Pipe_en = DataGridView_ItemList.Item("Dim_02", Row).Value ''Wymiar en

        ' Overwrites Flange_A and Flange_s with the pipe values, so Obliczenia_Pipe and any later
        ' flange calculation use them. This holds if this routine runs after a flange reader.
        Flange_A = DataGridView_ItemList.Item("Dim_01", Row).Value ''Średnica zewntrzna Do
        Flange_s = DataGridView_ItemList.Item("Dim_02", Row).Value ''Wymiar en

        Pipe_Status = True
        Exit Sub
Error_Exit:

        Pipe_Status = False

    End Sub

    ''' <summary>
    ''' Copies the gasket row into the Gasket_ variables and sets Gasket_Status only if every read
    ''' succeeds.
    ''' </summary>
    Sub Zmienne_Uszczelka(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        Gasket_Description = DataGridView_ItemList.Item("Item_Description", Row).Value 'Opis elementu
        Gasket_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value 'Norma wymiarów
        Gasket_Type = DataGridView_ItemList.Item("Dim_01", Row).Value ''Typ uszczelki
        Gasket_Uz = DataGridView_ItemList.Item("Dim_02", Row).Value ''Wymiar Uz
        Gasket_Uw = DataGridView_ItemList.Item("Dim_03", Row).Value ''Wymiar Uw
        Gasket_gu = DataGridView_ItemList.Item("Dim_04", Row).Value ''Wymiar Gu
        Gasket_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value 'Norma Materiału
        Gasket_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value
        ' Gasket rows reuse the RPPokojowa and RPObliczeniowa columns for m and y.
        Gasket_m = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Gasket_y = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value

        Gasket_Status = True
        Exit Sub
Error_Exit:

        Gasket_Status = False

    End Sub

    ''' <summary>
    ''' Copies the bolt row. Bolt_Rp20, Bolt_RpTS and Bolt_Rm feed the bolt section of
    ''' Liczymy_Naprezenia_I_Cisnienie.
    ''' </summary>
    Sub Zmienne_Sruba(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        Bolt_Description = DataGridView_ItemList.Item("Item_Description", Row).Value 'Opis elementu
        Bolt_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value 'Norma wymiarów
        Bolt_Bs = DataGridView_ItemList.Item("Dim_01", Row).Value
        Bolt_db = DataGridView_ItemList.Item("Dim_02", Row).Value
        Bolt_As = DataGridView_ItemList.Item("Dim_03", Row).Value
        Bolt_Pt = DataGridView_ItemList.Item("Dim_04", Row).Value
        Bolt_db2 = DataGridView_ItemList.Item("Dim_05", Row).Value
        Bolt_dn = DataGridView_ItemList.Item("Dim_06", Row).Value
        ' The cell value becomes a combo box index. An index outside the item range raises an
        ' error and leaves Bolt_Status False.
        ComboBox_BoltScrewMi.SelectedIndex = DataGridView_ItemList.Item("Dim_07", Row).Value
        ComboBox_BoltScrewV.SelectedIndex = DataGridView_ItemList.Item("Dim_08", Row).Value
        Bolt_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value 'Norma Materiału
        Bolt_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value
        Bolt_Rp20 = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Bolt_RpTS = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value
        Bolt_Rm = DataGridView_ItemList.Item("Material_Rm", Row).Value
        TextBox_BoltAs.Text = Bolt_As

        Bolt_Status = True
        Exit Sub
Error_Exit:

        Bolt_Status = False

    End Sub

    ''' <summary>
    ''' Computes the arc length between neighbouring bolts on the bolt circle. Example: K = 200 and
    ''' Bn = 8 give pi * 200 / 8 = 78.54.
    ''' </summary>
    Sub Obliczenia_Kolnierz_Typ_01(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        Flange_DeltaB = Math.PI * Flange_K / Flange_Bn

        Exit Sub
Error_Exit:

        Zeruj_Zmienne()

    End Sub

    ''' <summary>
    ''' Example: A = 114.3 and s = 3.6 give Aw = 107.1, and N1 = 130 then gives g1 = 11.45. H2 = 60,
    ''' H3 = 10 and C2 = 20 give h = 30.
    ''' </summary>
    Sub Obliczenia_Kolnierz_Typ_11(Row As Integer)
        Dim Label_Error As New Label

        On Error GoTo Error_Exit

        Flange_DeltaB = Math.PI * Flange_K / Flange_Bn
        Flange_Aw = Flange_A - 2 * Flange_s
        Flange_g1 = (Flange_N1 - Flange_Aw) / 2
        Flange_h = Flange_H2 - Flange_H3 - Flange_C2

        Exit Sub
Error_Exit:

        Zeruj_Zmienne()

    End Sub

    ''' <summary>
    ''' Builds hub-like values for a pipe from Flange_A and Flange_s, which Zmienne_Pipe must have
    ''' set, using the fixed factor 0.7.
    ''' </summary>
    Sub Obliczenia_Pipe(Row As Integer)
        Dim Label_Error As New Label

        Dim Phi As Double
        Dim Phi1 As Double
        Dim gamma As Double

        Phi = 0.7
        Phi1 = 0
        gamma = 0

        On Error GoTo Error_Exit

        Flange_Aw = Flange_A - 2 * Flange_s
        Phi1 = Phi * Flange_s
        ' Gamma is 2 * 0.7 * s / sqrt(2), which is about 0.99 * s. Example: s = 4 gives Phi1 = 2.8
        ' and gamma = 3.96.
        gamma = (2 * Phi1) / Math.Sqrt(2)
        Flange_N1 = Flange_A + 2 * gamma
        Flange_g1 = (Flange_N1 - Flange_Aw) / 2
        ' Continuing the example with A = 100: Aw = 92, N1 = 107.92, g1 = (107.92 - 92) / 2 =
        ' 7.96, and h = 3.96. This means g1 always equals s + gamma.
        Flange_h = gamma

        Exit Sub
Error_Exit:

        Zeruj_Zmienne()

    End Sub

End Class
