' Checks a flange against five limit conditions for a test case and a design case and shows the
' results on the form. Czytaj_Zmienne_Z_Listy drives the work. It reads each row of
' DataGridView_ItemList by the type code in column Z. When a complete set of flange, gasket, bolt
' and, for type 01, pipe is present, it runs a chain of calculation routines. Warunki_Konieczne
' writes ten per-condition boxes, and ConditionCheck then folds them into two summary boxes. The
' methods share state through class fields such as the stresses, kk and the status flags, so
' Warunki_Konieczne must run after the moment and shape-constant routines and before
' ConditionCheck, while Flange_Update passes the first flange row to Wymiary_Kolnierz and
' Norma_Kolnierz.
Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes SigmaH, SigmaR and SigmaTeta for three moments (MFlangeA, MFlange_Test, MFlange_TS)
    ''' from fields left by the earlier routines, then grades W1 to W5 for the test and design
    ''' columns.
    ''' </summary>
    Public Sub Warunki_Konieczne()
        Dim Text_Warunek As String = ""
        Dim pom_lbl As New Label
        ' Any runtime error jumps to Error_Exit, which calls Zeruj_Zmienne; boxes written before
        ' the error keep the text and colours they were given.
        On Error GoTo Error_Exit

        ' BetaF, BetaV and Fi depend only on A, C, E4, E6 and C36, so they are computed once here
        ' and reused by Lambda and every stress below.
        BetaF = -E6 / ((C / 2.73) ^ 0.25 * (1 + A) ^ 3 / C)
        BetaV = E4 / ((2.73 / C) ^ 0.25 * (1 + A) ^ 3)
        Fi = C36 / (1 + A)

        ' If both Flange_C1 and Flange_C2 are positive, the C2 line runs second and its Lambda is
        ' the one kept; if neither is positive, Lambda, SigmaR and SigmaTeta keep whatever values
        ' they held before this call.
        If Flange_C1 > 0 Then Lambda = (Flange_C1 * BetaF + lo) / (BetaT * lo) + Flange_C1 ^ 3 * BetaV / (BetaU * lo * Flange_s ^ 2)
        If Flange_C2 > 0 Then Lambda = (Flange_C2 * BetaF + lo) / (BetaT * lo) + Flange_C2 ^ 3 * BetaV / (BetaU * lo * Flange_s ^ 2)

        ' The three SigmaH lines differ only in the moment; g1 is divided by 1000 before squaring
        ' and the result by 10^6, e.g. Fi=1, M=1000, Lambda=1, g1=10 gives 1000/0.0001 = 1e7, then
        ' 10.
        SigmaH = Fi * MFlangeA / (Lambda * (Flange_g1 / 1000) ^ 2)
        SigmaH /= 10 ^ 6
        SigmaH_Test = Fi * MFlange_Test / (Lambda * (Flange_g1 / 1000) ^ 2)
        SigmaH_Test /= 10 ^ 6
        SigmaH_TS = Fi * MFlange_TS / (Lambda * (Flange_g1 / 1000) ^ 2)
        SigmaH_TS /= 10 ^ 6

        If Flange_C1 > 0 Then
            ' SigmaR uses the same C1-based expression for all three moments, with C1 and lo each
            ' divided by 1000 and the result divided by 10^6 like SigmaH.
            SigmaR = (1.333 * (Flange_C1 / 1000) * BetaF + lo / 1000) * MFlangeA / (Lambda * (Flange_C1 / 1000) ^ 2 * lo / 1000)
            SigmaR /= 10 ^ 6
            SigmaR_Test = (1.333 * (Flange_C1 / 1000) * BetaF + lo / 1000) * MFlange_Test / (Lambda * (Flange_C1 / 1000) ^ 2 * lo / 1000)
            SigmaR_Test /= 10 ^ 6
            SigmaR_TS = (1.333 * (Flange_C1 / 1000) * BetaF + lo / 1000) * MFlange_TS / (Lambda * (Flange_C1 / 1000) ^ 2 * lo / 1000)
            SigmaR_TS /= 10 ^ 6

            ' SigmaTeta subtracts SigmaR times (K^2+1)/(K^2-1), so it must follow SigmaR in the
            ' same branch; with K=2 that factor is 5/3, about 1.667 times SigmaR.
            SigmaTeta = BetaY * MFlangeA / (Flange_C1 / 1000) ^ 2 / 10 ^ 6 - SigmaR * (K ^ 2 + 1) / (K ^ 2 - 1)
            SigmaTeta_Test = BetaY * MFlange_Test / (Flange_C1 / 1000) ^ 2 / 10 ^ 6 - SigmaR_Test * (K ^ 2 + 1) / (K ^ 2 - 1)
            SigmaTeta_TS = BetaY * MFlange_TS / (Flange_C1 / 1000) ^ 2 / 10 ^ 6 - SigmaR_TS * (K ^ 2 + 1) / (K ^ 2 - 1)
        End If

        ' Same formulas as the C1 branch with Flange_C2; running after it means C2 results replace
        ' C1 results when both are positive.
        If Flange_C2 > 0 Then
            SigmaR = (1.333 * (Flange_C2 / 1000) * BetaF + lo / 1000) * MFlangeA / (Lambda * (Flange_C2 / 1000) ^ 2 * lo / 1000)
            SigmaR /= 10 ^ 6
            SigmaR_Test = (1.333 * (Flange_C2 / 1000) * BetaF + lo / 1000) * MFlange_Test / (Lambda * (Flange_C2 / 1000) ^ 2 * lo / 1000)
            SigmaR_Test /= 10 ^ 6
            SigmaR_TS = (1.333 * (Flange_C2 / 1000) * BetaF + lo / 1000) * MFlange_TS / (Lambda * (Flange_C2 / 1000) ^ 2 * lo / 1000)
            SigmaR_TS /= 10 ^ 6

            SigmaTeta = BetaY * MFlangeA / (Flange_C2 / 1000) ^ 2 / 10 ^ 6 - SigmaR * (K ^ 2 + 1) / (K ^ 2 - 1)
            SigmaTeta_Test = BetaY * MFlange_Test / (Flange_C2 / 1000) ^ 2 / 10 ^ 6 - SigmaR_Test * (K ^ 2 + 1) / (K ^ 2 - 1)
            SigmaTeta_TS = BetaY * MFlange_TS / (Flange_C2 / 1000) ^ 2 / 10 ^ 6 - SigmaR_TS * (K ^ 2 + 1) / (K ^ 2 - 1)
        End If

        ' kk is 1 up to Aw=1000, 1.333 from Aw=2000, and linear between; the middle formula meets
        ' both ends, since Aw=1000 gives 2/3*1.5=1 and Aw=1500 gives 2/3*1.75, about 1.167.
        If Flange_Aw <= 1000 Then kk = 1
        If Flange_Aw >= 2000 Then kk = 1.333
        If Flange_Aw > 1000 And Flange_Aw < 2000 Then kk = 2 / 3 * (1 + Flange_Aw / 2000)


        ' W1 allows 1.5 times the smaller of F_Test and Flange_Rp20; the design check below uses
        ' F_TS and Flange_RpTS the same way.
        If kk * SigmaH_Test <= 1.5 * Math.Min(F_Test, Flange_Rp20) Then
            TextBox_TestW1.BackColor = OK_Color_Back
            ' The plain "OK" or "NO" is replaced by the translated word only when the lookup
            ' returns a non-empty string.
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_TestW1.Text = Text_Warunek
        Else
            TextBox_TestW1.BackColor = NO_Color_Back
            TextBox_TestW1.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_TestW1.Text = Text_Warunek
        End If
        If kk * SigmaH_TS <= 1.5 * Math.Min(F_TS, Flange_RpTS) Then
            TextBox_DesignW1.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_DesignW1.Text = Text_Warunek
        Else
            TextBox_DesignW1.BackColor = NO_Color_Back
            TextBox_DesignW1.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_DesignW1.Text = Text_Warunek
        End If

        ' W2 and W3 compare kk times SigmaR or SigmaTeta directly with F, without the 1.5 factor
        ' used in W1.
        If kk * SigmaR_Test <= F_Test Then
            TextBox_TestW2.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_TestW2.Text = Text_Warunek
        Else
            TextBox_TestW2.BackColor = NO_Color_Back
            TextBox_TestW2.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_TestW2.Text = Text_Warunek
        End If
        If kk * SigmaR_TS <= F_TS Then
            TextBox_DesignW2.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_DesignW2.Text = Text_Warunek
        Else
            TextBox_DesignW2.BackColor = NO_Color_Back
            TextBox_DesignW2.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_DesignW2.Text = Text_Warunek
        End If

        If kk * SigmaTeta_Test <= F_Test Then
            TextBox_TestW3.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_TestW3.Text = Text_Warunek
        Else
            TextBox_TestW3.BackColor = NO_Color_Back
            TextBox_TestW3.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_TestW3.Text = Text_Warunek
        End If
        If kk * SigmaTeta_TS <= F_TS Then
            TextBox_DesignW3.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_DesignW3.Text = Text_Warunek
        Else
            TextBox_DesignW3.BackColor = NO_Color_Back
            TextBox_DesignW3.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_DesignW3.Text = Text_Warunek
        End If

        ' W4 and W5 average SigmaH with SigmaR or SigmaTeta before scaling, e.g. kk=1, SigmaH=120,
        ' SigmaR=80 gives 100, which passes when F_Test is at least 100.
        If 0.5 * kk * (SigmaH_Test + SigmaR_Test) <= F_Test Then
            TextBox_TestW4.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_TestW4.Text = Text_Warunek
        Else
            TextBox_TestW4.BackColor = NO_Color_Back
            TextBox_TestW4.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_TestW4.Text = Text_Warunek
        End If
        If 0.5 * kk * (SigmaH_TS + SigmaR_TS) <= F_TS Then
            TextBox_DesignW4.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_DesignW4.Text = Text_Warunek
        Else
            TextBox_DesignW4.BackColor = NO_Color_Back
            TextBox_DesignW4.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_DesignW4.Text = Text_Warunek
        End If

        If 0.5 * kk * (SigmaH_Test + SigmaTeta_Test) <= F_Test Then
            TextBox_TestW5.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_TestW5.Text = Text_Warunek
        Else
            TextBox_TestW5.BackColor = NO_Color_Back
            TextBox_TestW5.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_TestW5.Text = Text_Warunek
        End If
        If 0.5 * kk * (SigmaH_TS + SigmaTeta_TS) <= F_TS Then
            TextBox_DesignW5.BackColor = OK_Color_Back
            Text_Warunek = "OK"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "OK")
            TextBox_DesignW5.Text = Text_Warunek
        Else
            TextBox_DesignW5.BackColor = NO_Color_Back
            TextBox_DesignW5.ForeColor = NO_Color_Fore
            Text_Warunek = "NO"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "NO")
            TextBox_DesignW5.Text = Text_Warunek
        End If


        ' Keeps the normal path from falling into Error_Exit.
        Exit Sub
Error_Exit:
        Call Zeruj_Zmienne()
    End Sub
    ''' <summary>
    ''' Rebuilds every calculated value from the item list, then either runs the full calculation
    ''' chain or marks the three summary boxes with the correct-data message.
    ''' </summary>
    Public Sub Czytaj_Zmienne_Z_Listy()
        Dim pom_lbl As New Label
        Dim i As Integer
        Dim Text_Warunek As String = ""
        i = 0

        ' Zeruj_Zmienne, the same routine the error path of Warunki_Konieczne calls, runs here
        ' before any row is read.
        Call Zeruj_Zmienne()

        If DataGridView_ItemList.RowCount > 0 Then
            For i = 0 To DataGridView_ItemList.RowCount - 1
                ' Each type test is a separate If, so a row whose code matches more than one test
                ' runs every matching routine; "0" selects flange type 01 and "2" type 11.
                If DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(0) Then
                    Call Zmienne_Kolnierz_Typ_01(i)
                    Call Obliczenia_Kolnierz_Typ_01(i)
                End If
                If DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(2) Then
                    Call Zmienne_Kolnierz_Typ_11(i)
                    Call Obliczenia_Kolnierz_Typ_11(i)
                End If
                ' Pipe, gasket and bolt codes come from the Item_Type of the Norma_ objects rather
                ' than fixed digits; gasket and bolt rows only load variables here, with no
                ' per-row calculation.
                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Rura.Item_Type Then Call Zmienne_Pipe(i) : Call Obliczenia_Pipe(i)
                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Uszczelka.Item_Type Then Call Zmienne_Uszczelka(i)
                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Sruba.Item_Type Then Call Zmienne_Sruba(i)
            Next

        End If

        ' Without a type 01 or type 11 flange status nothing is calculated and control goes
        ' straight to the message block.
        If Flange_01_Status Or Flange_11_Status Then
            Call Liczymy_Naprezenia_I_Cisnienie()
        Else
            GoTo Warunki
        End If

        ' Type 11 needs gasket and bolt; type 01 also needs pipe. The calls run in sequence
        ' because Warunki_Konieczne reads the moments and shape constants computed before it, and
        ' ConditionCheck reads the boxes it writes.
        If (Flange_11_Status And Gasket_Status And Bolt_Status) Or (Flange_01_Status And Pipe_Status And Gasket_Status And Bolt_Status) Then
            Call Obliczenia_Sil_W_Srubach()
            Call Obliczenia_Stale_Ksztaltu()
            Call Obliczenia_Naprezen()
            Call Obliczenia_Sily_Na_Uszczelke()
            Call Obliczenia_Przekroju_Sruby()
            Call Obliczenia_Momenty_W_Kolnierzu()
            Call Warunki_Konieczne()
            Call Obliczenia_Moment_Dokrecenia_Srub()
            '---------------------
            Call ConditionCheck()
        Else : GoTo Warunki
        End If
        ' Keeps the successful path from reaching Warunki.
        Exit Sub

' All three summary boxes get NO colours and the same correct-data text; the ten per-condition
' boxes are not touched in this block.
Warunki:
        TextBox_BoltCondition.BackColor = NO_Color_Back
        TextBox_BoltCondition.ForeColor = NO_Color_Fore
        Text_Warunek = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")
        TextBox_BoltCondition.Text = Text_Warunek
        '-----------------------
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = Text_Warunek
        '-----------------------
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = Text_Warunek
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub ConditionCheck()
        ' Counts passed design conditions in i and passed test conditions in j by reading the W
        ' boxes, and sets each summary box from its count.
        Dim Text_Warunek As String = ""
        Dim i, j As Integer

        i = 0 : j = 0
        ' Colours are reset first because the passing branches set only BackColor, so a pass shows
        ' the default fore colour rather than NO_Color_Fore from an earlier result.
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor
        TextBox_TestCondition.BackColor = Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor

        ' A box counts as passed only when its text is exactly "TAK" or "OK"; any other text,
        ' including a translated word that differs from both, counts as not passed.
        If (TextBox_DesignW1.Text = "TAK" Or TextBox_DesignW1.Text = "OK") Then i += 1
        If (TextBox_DesignW2.Text = "TAK" Or TextBox_DesignW2.Text = "OK") Then i += 1
        If (TextBox_DesignW3.Text = "TAK" Or TextBox_DesignW3.Text = "OK") Then i += 1
        If (TextBox_DesignW4.Text = "TAK" Or TextBox_DesignW4.Text = "OK") Then i += 1
        If (TextBox_DesignW5.Text = "TAK" Or TextBox_DesignW5.Text = "OK") Then i += 1
        If (TextBox_TestW1.Text = "TAK" Or TextBox_TestW1.Text = "OK") Then j += 1
        If (TextBox_TestW2.Text = "TAK" Or TextBox_TestW2.Text = "OK") Then j += 1
        If (TextBox_TestW3.Text = "TAK" Or TextBox_TestW3.Text = "OK") Then j += 1
        If (TextBox_TestW4.Text = "TAK" Or TextBox_TestW4.Text = "OK") Then j += 1
        If (TextBox_TestW5.Text = "TAK" Or TextBox_TestW5.Text = "OK") Then j += 1

        ' All five must pass; four of five still gives the correct-data message.
        If i = 5 Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            Text_Warunek = "CONDITIONS DONE"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "ALLDONE") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "ALLDONE")
            TextBox_DesignCondition.Text = Text_Warunek
        Else
            TextBox_DesignCondition.BackColor = NO_Color_Back
            TextBox_DesignCondition.ForeColor = NO_Color_Fore
            Text_Warunek = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")
            TextBox_DesignCondition.Text = Text_Warunek
        End If

        If j = 5 Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            Text_Warunek = "CONDITIONS DONE"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "ALLDONE") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "ALLDONE")
            TextBox_TestCondition.Text = Text_Warunek
        Else
            TextBox_TestCondition.BackColor = NO_Color_Back
            TextBox_TestCondition.ForeColor = NO_Color_Fore
            Text_Warunek = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then Text_Warunek = LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")
            TextBox_TestCondition.Text = Text_Warunek
        End If

    End Sub
    ''' <summary>
    ''' Sends the first row coded as a type 01 or type 11 flange to Wymiary_Kolnierz and
    ''' Norma_Kolnierz.
    ''' </summary>
    Public Sub Flange_Update()

        Dim i As Integer = 0
        Dim j As Integer = 0

        ' Scans from row 0 (j) to the last row; if no row has code "0" or "2", the method does
        ' nothing.
        For i = j To DataGridView_ItemList.Rows.Count - 1
            If DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(0) Or DataGridView_ItemList.Item("Z", i).Value.ToString = CStr(2) Then
                ' Form_Sender is set before Edit(i), then Add_Flange, Norma_Kolnierz.Add and
                ' Wymiary_Kolnierz.Add(i) run in that order for the same row index.
                Wymiary_Kolnierz.Form_Sender = MeToForm_Sender
                Wymiary_Kolnierz.Edit(i)
                Wymiary_Kolnierz.Add_Flange()
                Norma_Kolnierz.Add()
                Wymiary_Kolnierz.Add(i)

                ' Leaves the loop after the first flange row, so later flange rows are never
                ' passed on.
                Exit For
            End If
        Next


    End Sub

End Class
