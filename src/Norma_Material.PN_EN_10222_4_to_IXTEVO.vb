' Looks up material property rows in the form-level MaterialTable array for the selected material
' standard, choosing rows by temperature (Temp) and by a thickness band label (Thickness) compared
' with the wall thickness en. Each standard has a pair of methods. The T20 method takes the first
' 20-degree row that fits and shows RmMin and RmMax in the two text boxes, storing Rp02, Al and
' Type in RPPokojowa, AElongation and MaterialType. The TS method looks for a row exactly at the
' design temperature TS and writes RPObliczeniowa and RmObliczeniowa. When no exact row exists, it
' leaves the nearest lower row in T_Min/Rp_Min/Rm_Min and the nearest higher row in
' T_Max/Rp_Max/Rm_Max. Changing the standard in the combo box refreshes the description and the
' material list.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans MaterialTable for the first row at 20 degrees whose band label contains en, then
    ''' copies that row's room-temperature values into the form. Only the six bands from T&lt;=16 up
    ''' to 250&lt;T&lt;=400 are recognised here. For example, en = 40 skips a 20-degree row labelled
    ''' "16&lt;T&lt;=35" and stops at one labelled "35&lt;T&lt;=70".
    ''' </summary>
    Sub PN_EN_10222_4_T20()
        Dim i As Integer = 0
        ' Exit For leaves i on the matching row, so the reads after the loop take their values
        ' from that row; table order decides which row is used when two rows would fit.
        For i = 0 To UBound(MaterialTable) - 1
            ' Each band pairs an exact label string with a range test on en, so a row is chosen
            ' only if its Thickness text equals one of these literals.
            If ((MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "T<=16" And en <= 16) Or
           (MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "16<T<=35" And en > 16 And en <= 35) Or
           (MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "35<T<=70" And en > 35 And en <= 70) Or
           (MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "70<T<=100" And en > 70 And en <= 100) Or
           (MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "100<T<=250" And en > 100 And en <= 250) Or
           (MaterialTable(i).Temp = 20 And MaterialTable(i).Thickness = "250<T<=400" And en > 250 And en <= 400)) Then Exit For
        Next
        ' RmMin and RmMax reach the text boxes through implicit conversion to string, while Rp02,
        ' Al and Type are kept in form-level fields rather than shown.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub


    ''' <summary>
    ''' Two-stage lookup at the design temperature TS. The first pass returns at once with an exact
    ''' row. Otherwise the two later loops bracket TS with the nearest lower and upper table
    ''' temperatures for the same thickness band.
    ''' </summary>
    Sub PN_EN_10222_4_TS()
        Dim j, k As Integer
        Dim i As Integer = 0
        For i = 0 To UBound(MaterialTable) - 1
            ' All branches test the same row's single label, so at most one branch can fire per
            ' row, and the first row in table order at exactly TS whose band contains en wins.
            ' Besides the 20-degree bands, this pass also knows a second family: T<=35, T<=50,
            ' 50<T<=100, 100<T<=150, 150<T<=375 and T>375.
            If (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "T<=16" And en <= 16) Then
                ' On an exact match, the yield value comes from Rp02 and the strength from RmMin.
                ' Exit Sub skips the bracket search entirely, so the Min/Max fields keep their
                ' earlier values.
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "16<T<=35" And en > 16 And en <= 35) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "35<T<=70" And en > 35 And en <= 70) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "70<T<=100" And en > 70 And en <= 100) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "100<T<=250" And en > 100 And en <= 250) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "250<T<=400" And en > 250 And en <= 400) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "T<=35" And en <= 35) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "T<=50" And en <= 50) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "50<T<=100" And en > 50 And en <= 100) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "150<T<=375" And en > 150 And en <= 375) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            ElseIf (MaterialTable(i).Temp = TS And MaterialTable(i).Thickness = "T>375" And en > 375) Then
                RPObliczeniowa = MaterialTable(i).Rp02 : RmObliczeniowa = MaterialTable(i).RmMin : Exit Sub
            End If
        Next

        ' The bracket search only runs while RPObliczeniowa is still 0, and nothing here clears
        ' it. The caller must therefore zero it before the call, or a value left from an earlier
        ' lookup suppresses the search. T_Min and T_Max are not reset here either, and must start
        ' below and above every temperature in the table.
        If RPObliczeniowa = 0 Then
            ' Keeps the highest temperature not above TS among rows whose band contains en. Each
            ' update raises T_Min, so the result does not depend on row order. Example: TS = 150
            ' and rows at 50 and 100 in either order end with T_Min = 100 and that row's Rp02 and
            ' RmMin. A later row at the same temperature fails the strict comparison and is
            ' ignored.
            For j = 0 To UBound(MaterialTable) - 1
                ' Temp <= TS would also admit a row exactly at TS, but any such row in a fitting
                ' band already ended the method in the first pass. In practice the rows accepted
                ' here lie strictly below TS.
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=16" And en <= 16) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "16<T<=35" And en > 16 And en <= 35) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "35<T<=70" And en > 35 And en <= 70) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "70<T<=100" And en > 70 And en <= 100) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "100<T<=250" And en > 100 And en <= 250) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "250<T<=400" And en > 250 And en <= 400) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=35" And en <= 35) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=50" And en <= 50) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "50<T<=100" And en > 50 And en <= 100) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "100<T<=150" And en > 100 And en <= 150) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "150<T<=375" And en > 150 And en <= 375) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp <= TS And T_Min < MaterialTable(j).Temp And MaterialTable(j).Thickness = "T>375" And en > 375) Then
                    T_Min = MaterialTable(j).Temp : Rp_Min = MaterialTable(j).Rp02 : Rm_Min = MaterialTable(j).RmMin
                End If
            Next

            ' This loop mirrors the lower search and keeps the lowest temperature not below TS,
            ' with that row's Rp02 and RmMin in Rp_Max and Rm_Max. With TS = 150 and rows at 250
            ' then 200, T_Max becomes 250 and then 200, because 200 < 250. If no row lies above
            ' TS, T_Max, Rp_Max and Rm_Max keep whatever they held before the call.
            For k = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "T<=16" And en <= 16) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "16<T<=35" And en > 16 And en <= 35) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "35<T<=70" And en > 35 And en <= 70) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "70<T<=100" And en > 70 And en <= 100) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "100<T<=250" And en > 100 And en <= 250) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "250<T<=400" And en > 250 And en <= 400) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "T<=35" And en <= 35) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "T<=50" And en <= 50) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "50<T<=100" And en > 50 And en <= 100) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "100<T<=150" And en > 100 And en <= 150) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "150<T<=375" And en > 150 And en <= 375) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
                If (MaterialTable(k).Temp >= TS And T_Max > MaterialTable(k).Temp And MaterialTable(k).Thickness = "T>375" And en > 375) Then
                    T_Max = MaterialTable(k).Temp : Rp_Max = MaterialTable(k).Rp02 : Rm_Max = MaterialTable(k).RmMin
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Same room-temperature lookup, but every band here is a plain upper bound from T&lt;=75 to
    ''' T&lt;=450. A thin part therefore fits several labels, and the first 20-degree row in table
    ''' order whose bound is at least en is taken. Example: en = 200 passes over a row labelled
    ''' "T&lt;=160" and stops at the first row labelled "T&lt;=250", "T&lt;=350" or "T&lt;=450".
    ''' </summary>
    Sub PN_EN_10222_5_T20()
        Dim a As Integer = 0
        For a = 0 To UBound(MaterialTable) - 1
            If ((MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=350" And en <= 350) Or
          (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=250" And en <= 250) Or
          (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=450" And en <= 450) Or
          (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=160" And en <= 160) Or
          (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=75" And en <= 75) Or
          (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "T<=350" And en <= 350)) Then Exit For
        Next
        ' The values are copied from whichever row index a is left on by the loop, as in
        ' PN_EN_10222_4_T20.
        TextBox_RmMin.Text = MaterialTable(a).RmMin
        TextBox_RmMax.Text = MaterialTable(a).RmMax
        RPPokojowa = MaterialTable(a).Rp02
        AElongation = MaterialTable(a).Al
        MaterialType = MaterialTable(a).Type

    End Sub

    ''' <summary>
    ''' Same exact-then-bracket lookup as PN_EN_10222_4_TS, using this standard's upper-bound
    ''' labels. Because those labels overlap, several rows at one temperature can fit en. The exact
    ''' pass stops at the first of them, and the bracket loops keep the first row seen at each new
    ''' best temperature.
    ''' </summary>
    Sub PN_EN_10222_5_TS()
        Dim i, j, k As Integer
        Dim a As Integer = 0
        For a = 0 To UBound(MaterialTable) - 1
            If (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=350" And en <= 350) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            ElseIf (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=250" And en <= 250) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            ElseIf (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=450" And en <= 450) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            ElseIf (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=160" And en <= 160) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            ElseIf (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=75" And en <= 75) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            ElseIf (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "T<=350" And en <= 350) Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            End If
        Next

        ' The same preconditions apply as for the other standards. RPObliczeniowa must be 0, and
        ' T_Min and T_Max must start outside the table's temperature range, for these loops to
        ' find the bracketing rows.
        If RPObliczeniowa = 0 Then
            ' Finds the nearest table temperature at or below TS for a row whose upper bound is at
            ' least en. Its Rp02 and RmMin go to Rp_Min and Rm_Min.
            For i = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=350" And en <= 350) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=250" And en <= 250) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=450" And en <= 450) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=160" And en <= 160) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=75" And en <= 75) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "T<=350" And en <= 350) Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
            Next

            ' Finds the nearest table temperature at or above TS in the same way and fills T_Max,
            ' Rp_Max and Rm_Max. The search stops narrowing once T_Max reaches the lowest
            ' qualifying temperature.
            For j = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=350" And en <= 350) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=250" And en <= 250) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=450" And en <= 450) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=160" And en <= 160) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=75" And en <= 75) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "T<=350" And en <= 350) Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Rows for this standard carry the literal thickness label "0", so en plays no part. The first
    ''' 20-degree row with that label supplies the room-temperature values.
    ''' </summary>
    Sub PN_EN_ISO_898_1_T20()
        Dim a As Integer

        For a = 0 To UBound(MaterialTable) - 1
            ' Temperature is the only real key here. A table holding several 20-degree rows
            ' labelled "0" would always yield the first one.
            If (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "0") Then
                Exit For
            End If
        Next
        TextBox_RmMin.Text = MaterialTable(a).RmMin
        TextBox_RmMax.Text = MaterialTable(a).RmMax
        RPPokojowa = MaterialTable(a).Rp02
        AElongation = MaterialTable(a).Al
        MaterialType = MaterialTable(a).Type

    End Sub

    ''' <summary>
    ''' Same two-stage lookup as the other TS methods, keyed only on temperature. Example: rows at
    ''' 20, 100 and 200 with TS = 150 give no exact match, so the loops leave T_Min = 100 and T_Max
    ''' = 200 with each row's Rp02 and RmMin. This holds provided RPObliczeniowa was 0 and T_Min and
    ''' T_Max started outside 20 to 200.
    ''' </summary>
    Sub PN_EN_ISO_898_1_TS()
        Dim i, j, k As Integer
        Dim a As Integer = 0
        For a = 0 To UBound(MaterialTable) - 1
            ' The first row at exactly TS returns its Rp02 and RmMin as the design values and ends
            ' the method.
            If (MaterialTable(a).Temp = TS And MaterialTable(a).Thickness = "0") Then
                RPObliczeniowa = MaterialTable(a).Rp02 : RmObliczeniowa = MaterialTable(a).RmMin : Exit Sub
            End If
        Next

        If RPObliczeniowa = 0 Then
            ' Keeps the highest temperature not above TS among the "0" rows. A strictly greater
            ' temperature is needed to replace the current choice.
            For i = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp And MaterialTable(i).Thickness = "0") Then
                    T_Min = MaterialTable(i).Temp : Rp_Min = MaterialTable(i).Rp02 : Rm_Min = MaterialTable(i).RmMin
                End If
            Next

            ' Keeps the lowest temperature not below TS among the "0" rows. This completes the
            ' pair of rows around TS.
            For j = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(j).Temp >= TS And T_Max > MaterialTable(j).Temp And MaterialTable(j).Thickness = "0") Then
                    T_Max = MaterialTable(j).Temp : Rp_Max = MaterialTable(j).Rp02 : Rm_Max = MaterialTable(j).RmMin
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' The first 20-degree row with Thickness "0" fills the two Rm text boxes (the gasket's m and
    ''' y), RPPokojowa, AElongation and MaterialType, as the other room-temperature lookups do.
    ''' </summary>
    Sub IXTEVO_T20()
        Dim a As Integer

        ' Like the ISO 898-1 lookup, this matches on temperature and the "0" label only, and en is
        ' ignored.
        For a = 0 To UBound(MaterialTable) - 1
            If (MaterialTable(a).Temp = 20 And MaterialTable(a).Thickness = "0") Then
                Exit For
            End If
        Next
        TextBox_RmMin.Text = MaterialTable(a).RmMin
        TextBox_RmMax.Text = MaterialTable(a).RmMax
        RPPokojowa = MaterialTable(a).Rp02
        AElongation = MaterialTable(a).Al
        MaterialType = MaterialTable(a).Type
    End Sub


    Sub IXTEVO_TS()

    End Sub


    ''' <summary>
    ''' When the standard changes, the PDF button and the standard's description are refreshed
    ''' first. The material list is then reloaded in the mode chosen by the radio buttons.
    ''' </summary>
    Private Sub ComboBox_Standard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        PDF_Button()
        Load_MaterialNormDescription()

        ' The two checks are separate Ifs, so the list is loaded by number, by name or not at all,
        ' depending on which radio button is checked at the moment of the change.
        If RadioButton_ByNumber.Checked = True Then
            Load_MaterialNumber()
        End If
        If RadioButton_ByName.Checked = True Then
            Load_MaterialName()
        End If
    End Sub
End Class
