' Looks up material properties in the shared MaterialTable for thickness en, with each routine
' matching rows by their Thickness label against its own set of thickness bands. The T20 routines
' take the first in-band row at Temp = 20, copy its RmMin and RmMax into the form's text boxes,
' and copy its Rp02, Al and Type into RPPokojowa, AElongation and MaterialType. The TS routines
' take the first in-band row at Temp = TS into RPObliczeniowa and RmObliczeniowa. Failing that,
' they find the nearest in-band rows below and above TS. MaterialTable, en and TS must be set
' first, and the TS routines also need RPObliczeniowa at zero and T_Min and T_Max seeded by the
' caller.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10028-5
    '*******************************************************************************************************
    Public Sub PN_EN_10028_5_TS()

        ' Works in two stages. The first pass looks for a row at exactly temperature TS whose
        ' Thickness label names the band containing en, and returns at once with that row's Rp02
        ' and RmMin. Only when none is found does the second stage search for the closest in-band
        ' rows on either side of TS.
        Dim i As Integer = 0

        ' Rows are tested in table order and Exit Sub stops at the first hit, so if two rows at TS
        ' carry the same band label, the earlier one wins.
        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = TS Then

                ' The label must equal the band string exactly and its numeric test must also
                ' hold. So en = 16 falls in "T<=16", en = 16.5 in "16<T<=40" and en = 63 in
                ' "40<T<=63", while an en above 63 matches no band in any pass.
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                If MaterialTable(i).Thickness = "40<T<=63" And en > 40 And en <= 63 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

            End If

        Next

        ' This routine never resets RPObliczeniowa, so the fallback runs only if the caller
        ' cleared it. A nonzero value left from an earlier lookup skips the bracket search and
        ' keeps the old result.
        If RPObliczeniowa = 0 Then 'last

            ' Finds the lower neighbour: T_Min acts as a running maximum, ending at the highest
            ' in-band temperature not above TS, with Rp_Min and Rm_Min taken from that row.
            ' Example with in-band rows at 100, 200 and 250, TS = 150 and T_Min seeded below 100:
            ' row 100 sets T_Min = 100, while rows 200 and 250 fail Temp <= TS.
            For i = 0 To UBound(MaterialTable) - 1

                ' The T_Min comparison is strict and sits outside the band tests, so T_Min moves
                ' only on in-band rows, and among rows sharing one temperature the first in table
                ' order is kept. If no row qualifies, T_Min, Rp_Min and Rm_Min keep their incoming
                ' values.
                If MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp Then
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                    T_Min = MaterialTable(i).Temp
                    Rp_Min = MaterialTable(i).Rp02
                    Rm_Min = MaterialTable(i).RmMin
                End If

                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    T_Min = MaterialTable(i).Temp
                    Rp_Min = MaterialTable(i).Rp02
                    Rm_Min = MaterialTable(i).RmMin
                End If

                If MaterialTable(i).Thickness = "40<T<=63" And en > 40 And en <= 63 Then
                    T_Min = MaterialTable(i).Temp
                    Rp_Min = MaterialTable(i).Rp02
                    Rm_Min = MaterialTable(i).RmMin
                End If
                End If

            Next

            ' Mirror of the loop above: T_Max acts as a running minimum, ending at the lowest
            ' in-band temperature not below TS, with Rp_Max and Rm_Max taken from that row. In the
            ' same example with T_Max seeded above 200, row 200 sets T_Max = 200 and row 250 then
            ' fails 250 < 200.
            For i = 0 To UBound(MaterialTable) - 1
                ' An in-band row at exactly TS would already have ended the first pass, so both
                ' bracket loops pick rows strictly below and strictly above TS. When TS is above
                ' every in-band temperature, nothing qualifies here and the T_Max values stay as
                ' seeded.
                If MaterialTable(i).Temp >= TS And T_Max > MaterialTable(i).Temp Then
                    If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "40<T<=63" And en > 40 And en <= 63 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If

            Next
        End If

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10028-6 dla temperatury 20
    '*******************************************************************************************************
    Public Sub PN_EN_10028_6_T20()

        ' Picks one Temp = 20 row for thickness en from bands up to 150. The loop only locates the
        ' row, and Exit For leaves i pointing at it for the assignments after the loop.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = 20 Then

                If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                    Exit For
                End If

                ' Example: en = 50 matches "T<=50", en = 75 matches "50<T<=100" and en = 150
                ' matches "100<T<=150".
                If MaterialTable(i).Thickness = "50<T<=100" And en > 50 And en <= 100 Then
                    Exit For
                End If

                If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                    Exit For
                End If

            End If
        Next

        ' If no row matched, the For loop runs to completion and i ends one past its upper limit,
        ' at UBound(MaterialTable), so these values come from the last row of the table.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        ' The Rp02 of the Temp = 20 row goes to RPPokojowa, kept apart from RPObliczeniowa, which
        ' is set by the TS routines.
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10028-6 dla temperatury TS
    '*******************************************************************************************************
    Public Sub PN_EN_10028_6_TS()

        ' Same two-stage search as PN_EN_10028_5_TS, with the band labels "T<=50", "50<T<=100" and
        ' "100<T<=150". An en above 150 finds no row in any pass.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = TS Then

                If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                ' en = 100 still falls in "50<T<=100", while en = 100.5 goes to the next band.
                If MaterialTable(i).Thickness = "50<T<=100" And en > 50 And en <= 100 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

            End If

        Next

        ' Depends on the caller clearing RPObliczeniowa, since this routine does not.
        If RPObliczeniowa = 0 Then 'last

            For i = 0 To UBound(MaterialTable) - 1
                ' Lower bracket: T_Min only rises, ending at the highest in-band temperature not
                ' above TS. Ties at one temperature keep the first row in table order.
                If MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp Then

                    If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "50<T<=100" And en > 50 And en <= 100 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If


            Next

            For i = 0 To UBound(MaterialTable) - 1
                ' Upper bracket: T_Max only falls, ending at the lowest in-band temperature not
                ' below TS. If TS lies below every in-band temperature, the lower loop finds
                ' nothing and only this loop moves its values.
                If MaterialTable(i).Temp >= TS And T_Max > MaterialTable(i).Temp Then
                    If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "50<T<=100" And en > 50 And en <= 100 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If

            Next

        End If

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10088-2 dla temperatury 20
    '*******************************************************************************************************
    Public Sub PN_EN_10088_2_T20()

        ' Most labels here give only an upper limit, so several labels hold for a thin plate: with
        ' en = 10, rows labelled "T<=12" through "T<=75" all qualify. Each row carries one label,
        ' so the result is the first Temp = 20 row in table order whose label admits en.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = 20 Then

                If MaterialTable(i).Thickness = "T<=12" And en <= 12 Then
                    Exit For
                End If 'ok

                If MaterialTable(i).Thickness = "T<=15" And en <= 15 Then
                    Exit For
                End If 'ok

                If MaterialTable(i).Thickness = "T<=20" And en <= 20 Then
                    Exit For
                End If
                ' This is the only two-sided band. So en = 20 goes to "T<=20" rows, while en =
                ' 20.5 can match "20<T<=75" as well as "T<=25" and wider labels.
                If MaterialTable(i).Thickness = "20<T<=75" And en > 20 And en <= 75 Then
                    Exit For
                End If
                If MaterialTable(i).Thickness = "T<=25" And en <= 25 Then
                    Exit For
                End If 'ok
                If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
                    Exit For
                End If 'ok
                If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                    Exit For
                End If 'ok
                If MaterialTable(i).Thickness = "T<=75" And en <= 75 Then
                    Exit For
                End If 'ok
            End If
        Next

        ' With no match, i ends at UBound(MaterialTable) and the last row is used.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10088-2 dla temperatury TS
    '*******************************************************************************************************
    Public Sub PN_EN_10088_2_TS()

        ' Same two-stage search as the other TS routines, but using the overlapping upper-limit
        ' labels of PN_EN_10088_2_T20, so a thin plate can match rows under several labels.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = TS Then

                ' The order of these If blocks sets no priority, because a row has only one label.
                ' Whichever qualifying row at TS comes first in MaterialTable is returned, and an
                ' en above 75 matches nothing.
                If MaterialTable(i).Thickness = "T<=12" And en <= 12 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=15" And en <= 15 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=20" And en <= 20 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "20<T<=75" And en > 20 And en <= 75 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=25" And en <= 25 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=75" And en <= 75 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
            End If
        Next

        ' RPObliczeniowa must be zero on entry for the fallback to run.
        If RPObliczeniowa = 0 Then 'last

            For i = 0 To UBound(MaterialTable) - 1

                ' Rows under any label that admits en take part, so the lower bracket can come
                ' from a different label than the upper one. The strict comparison keeps the first
                ' row when several rows share the highest temperature not above TS.
                If MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp Then
                    If MaterialTable(i).Thickness = "T<=12" And en <= 12 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=15" And en <= 15 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=20" And en <= 20 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "20<T<=75" And en > 20 And en <= 75 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=25" And en <= 25 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=75" And en <= 75 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If


            Next

            For i = 0 To UBound(MaterialTable) - 1
                ' Upper bracket under the same rules: the lowest temperature not below TS across
                ' all admitting labels, with the first row kept on ties. Only one label test can
                ' hold for a given row, so each row updates T_Max at most once.
                If MaterialTable(i).Temp >= TS And T_Max > MaterialTable(i).Temp Then
                If MaterialTable(i).Thickness = "T<=12" And en <= 12 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=15" And en <= 15 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=20" And en <= 20 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "20<T<=75" And en > 20 And en <= 75 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=25" And en <= 25 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=50" And en <= 50 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                If MaterialTable(i).Thickness = "T<=75" And en <= 75 Then
                    T_Max = MaterialTable(i).Temp
                    Rp_Max = MaterialTable(i).Rp02
                    Rm_Max = MaterialTable(i).RmMin
                End If
                End If

            Next

        End If

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10216-1
    '*******************************************************************************************************
    Public Sub PN_EN_10216_1_T20()

        ' One-line form of the same T20 lookup, with bands up to 60. Each Exit For keeps i at the
        ' first matching Temp = 20 row.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = 20 Then
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then Exit For
                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then Exit For
                ' en = 60 is still in "40<T<=60", and anything thicker matches no band.
                If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then Exit For
            End If
        Next

        ' No match leaves i at UBound(MaterialTable), so the last row supplies these values.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub

    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10216-1
    '*******************************************************************************************************
    Public Sub PN_EN_10216_1_TS()

        ' Same two-stage search as PN_EN_10028_5_TS, with the top band ending at 60 instead of 63.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = TS Then

                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If

                If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
            End If
        Next

        ' The fallback runs only when the caller cleared RPObliczeniowa before the call.
        If RPObliczeniowa = 0 Then 'last

            For i = 0 To UBound(MaterialTable) - 1

                ' T_Min rises to the highest in-band temperature not above TS, and Rp_Min and
                ' Rm_Min are taken from that row.
                If MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp Then

                    If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If
            Next

            For i = 0 To UBound(MaterialTable) - 1
                ' T_Max falls to the lowest in-band temperature not below TS, and Rp_Max and
                ' Rm_Max are taken from that row. Both stay as seeded when no row lies on that
                ' side.
                If MaterialTable(i).Temp >= TS And T_Max > MaterialTable(i).Temp Then
                    If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If

            Next
        End If

    End Sub


    '*******************************************************************************************************
    '** Wartosc naprężen dopuszczalnych PN-EN 10216-2
    '*******************************************************************************************************
    Public Sub PN_EN_10216_2_T20()

        ' Extends the PN_EN_10216_1_T20 bands with "60<T<=100", so thicknesses up to 100 find a
        ' Temp = 20 row.
        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i).Temp = 20 Then
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then Exit For
                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then Exit For
                If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then Exit For
                ' en = 100 matches this band. Above 100 nothing matches and the loop runs to
                ' completion.
                If MaterialTable(i).Thickness = "60<T<=100" And en > 60 And en <= 100 Then Exit For
            End If
        Next

        ' In that case i equals UBound(MaterialTable), so the last row's values are copied.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub

End Class
