Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Room-temperature lookup. It picks the row at Temp = 20 whose thickness label covers en,
    ''' shows that row's tensile range and stores its yield strength, elongation and material type.
    ''' MaterialTable and en must be set before the call.
    ''' </summary>
    Sub PN_EN_10222_2_T20()
        Dim I As Integer = 0
        For I = 0 To UBound(MaterialTable) - 1
            ' Rows at any other temperature are passed over here whatever their label.
            ' PN_EN_10222_2_TS is the method that reads rows at other temperatures.
            If MaterialTable(I).Temp = 20 Then
                ' Lower bounds are exclusive and upper bounds inclusive, so en = 35 matches
                ' "T<=35" and not "35<T<=160". Labels must match the table strings character for
                ' character. Labels such as "T<=70" and "T<=250" overlap, so when several rows at
                ' 20 fit en, the first in table order is taken.
                If MaterialTable(I).Thickness = "T<=35" And en <= 35 Then
                    ' A row carries one label, so at most one branch of this chain can hold for
                    ' it. Reordering the branches changes nothing; only row order does. With en =
                    ' 20, this branch fits a "T<=35" row and the loop stops on it.
                    Exit For
                ElseIf MaterialTable(I).Thickness = "35<T<=160" And 35 < en And en <= 160 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=70" And en <= 70 Then
                    ' With en = 50, a row labelled "T<=70" and one labelled "35<T<=70" both fit.
                    ' Whichever of the two comes first among the rows at 20 supplies the values.
                    Exit For
                ElseIf MaterialTable(I).Thickness = "35<T<=70" And 35 < en And en <= 70 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "70<T<=100" And 70 < en And en <= 100 Then
                    ' Two-sided labels test both bounds. en = 100 fits "70<T<=100", while en = 101
                    ' fails it and needs a later label such as "100<T<=250" or "T<=250".
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=250" And en <= 250 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "250<T<=500" And 250 < en And en <= 500 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "100<T<=250" And 100 < en And en <= 250 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "70<T<=250" And 70 < en And en <= 250 Then
                    ' At a shared boundary the value goes to the lower range. en = 250 fits
                    ' "70<T<=250" but not "250<T<=500", because 250 < 250 is false.
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=200" And en <= 200 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=500" And en <= 500 Then
                    ' "T<=500" fits every en up to 500. A row with this label placed early among
                    ' the rows at 20 therefore hides every narrower label that follows it. For
                    ' example, with en = 80 it is taken before a later "70<T<=100" row.
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=100" And en <= 100 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "200<T<=500" And 200 < en And en <= 500 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=300" And en <= 300 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "T<=130" And en <= 130 Then
                    Exit For
                ElseIf MaterialTable(I).Thickness = "250<T<=330" And 250 < en And en <= 330 Then
                    ' "250<T<=330" is the last label this method checks. A row at 20 with any
                    ' other label, including ones only the design lookup checks such as "T<=50",
                    ' never matches here.
                    Exit For
                End If
            End If
        Next
        TextBox_RmMin.Text = MaterialTable(I).RmMin
        TextBox_RmMax.Text = MaterialTable(I).RmMax
        RPPokojowa = MaterialTable(I).Rp02
        AElongation = MaterialTable(I).Al
        MaterialType = MaterialTable(I).Type
    End Sub

    ''' <summary>
    ''' Design-temperature lookup. An exact row at Temp = TS sets RPObliczeniowa and RmObliczeniowa
    ''' and returns. Otherwise the nearest fitting rows below and above TS are stored in T_Min,
    ''' Rp_Min, Rm_Min and T_Max, Rp_Max, Rm_Max. No interpolation happens here.
    ''' </summary>
    Sub PN_EN_10222_2_TS()
        Dim I As Integer = 0
        Dim J As Integer = 0
        ' Like the room-temperature scan, this walks rows in table order. It stops at the first
        ' row that has both the right temperature and a fitting label.
        For I = 0 To UBound(MaterialTable) - 1
            ' The test is equality only. With TS = 150 and rows at 100 and 200, nothing matches
            ' here and the bracket search below runs instead.
            If MaterialTable(I).Temp = TS Then
                ' Exit Sub on the first fitting row skips the bracket search, and overlapping
                ' labels are settled by table order as in the room-temperature lookup. This list
                ' has labels the room-temperature lookup lacks, such as "T<=50" and "T<=60", and
                ' both bracket loops below repeat it, so a label added here must be added there
                ' too.
                If MaterialTable(I).Thickness = "T<=35" And en <= 35 Then
                    ' With TS = 100, en = 20 and a fitting "T<=35" row at 100, the design values
                    ' come from that row. T_Min, T_Max and their Rp and Rm values then keep
                    ' whatever they held before the call.
                    RPObliczeniowa = MaterialTable(I).Rp02
                    ' The design tensile strength is taken from the lower end of the tensile
                    ' range.
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "35<T<=160" And 35 < en And en <= 160 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=70" And en <= 70 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "35<T<=70" And 35 < en And en <= 70 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "70<T<=100" And 70 < en And en <= 100 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=250" And en <= 250 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "250<T<=500" And 250 < en And en <= 500 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "100<T<=250" And 100 < en And en <= 250 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "70<T<=250" And 70 < en And en <= 250 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=200" And en <= 200 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=500" And en <= 500 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=100" And en <= 100 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "200<T<=500" And 200 < en And en <= 500 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=300" And en <= 300 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=130" And en <= 130 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "250<T<=330" And 250 < en And en <= 330 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=50" And en <= 50 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "50<T<=160" And 50 < en And en <= 160 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=60" And en <= 60 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "60<T<=90" And 60 < en And en <= 90 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "90<T<=150" And 90 < en And en <= 150 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "150<T<=375" And 150 < en And en <= 375 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "375<T<=500" And 375 < en And en <= 500 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                ElseIf MaterialTable(I).Thickness = "T<=330" And en <= 330 Then
                    RPObliczeniowa = MaterialTable(I).Rp02
                    RmObliczeniowa = MaterialTable(I).RmMin
                    Exit Sub
                End If
            End If
        Next
        ' Zero signals that no exact row at TS was found, so this field must be 0 on entry. A
        ' value left from an earlier call skips the bracket search, and an exact row whose Rp02 is
        ' 0 also falls through to it.
        If RPObliczeniowa = 0 Then
            ' Both bracket loops scan the whole table with no early exit, because the nearest
            ' fitting temperature on each side can sit in any row.
            For I = 0 To UBound(MaterialTable) - 1
                ' T_Min must be set below every table temperature before the call. The strict
                ' comparison lets a row replace the current one only when its Temp is higher, so
                ' T_Min ends as the highest matching Temp not above TS whatever the row order, and
                ' at equal Temp the earlier row keeps its place. If TS is below every matching
                ' Temp, T_Min, Rp_Min and Rm_Min keep their values from entry.
                If MaterialTable(I).Temp <= TS And T_Min < MaterialTable(I).Temp Then
                    ' These are separate If blocks, not an ElseIf chain, but a row has one label,
                    ' so at most one of them fires for it. A row whose label does not fit en
                    ' leaves all three values unchanged even when its Temp passes the guard.
                    If MaterialTable(I).Thickness = "T<=35" And en <= 35 Then
                        ' T_Min is raised at once, so later rows are compared with the new value.
                        ' With TS = 150 and fitting rows in the order 100, 20, 120: row 100 sets
                        ' T_Min = 100, row 20 fails 100 < 20, and row 120 sets T_Min = 120.
                        T_Min = MaterialTable(I).Temp
                        ' Rp_Min and Rm_Min are written in the same block as T_Min, so after any
                        ' update the three describe the same row.
                        Rp_Min = MaterialTable(I).Rp02
                        ' Rm_Min and Rm_Max both come from the RmMin column. The suffix names the
                        ' lower or upper temperature, not the ends of the tensile range.
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "35<T<=160" And 35 < en And en <= 160 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=70" And en <= 70 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "35<T<=70" And 35 < en And en <= 70 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "70<T<=100" And 70 < en And en <= 100 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=250" And en <= 250 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "250<T<=500" And 250 < en And en <= 500 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "100<T<=250" And 100 < en And en <= 250 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "70<T<=250" And 70 < en And en <= 250 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=200" And en <= 200 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=500" And en <= 500 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=100" And en <= 100 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "200<T<=500" And 200 < en And en <= 500 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=300" And en <= 300 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=130" And en <= 130 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "250<T<=330" And 250 < en And en <= 330 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    ' Here, unlike the exact search, overlapping labels are settled by temperature
                    ' before table order. With en = 55 and TS = 150, a "T<=60" row at 100 and a
                    ' "50<T<=160" row at 120 both fit. T_Min ends at 120 whichever row comes
                    ' first.
                    If MaterialTable(I).Thickness = "T<=50" And en <= 50 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "50<T<=160" And 50 < en And en <= 160 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=60" And en <= 60 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "60<T<=90" And 60 < en And en <= 90 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "90<T<=150" And 90 < en And en <= 150 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "150<T<=375" And 150 < en And en <= 375 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "375<T<=500" And 375 < en And en <= 500 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                    ' Once this last check is done, the loop moves on. During the scan T_Min is
                    ' only ever raised, never lowered.
                    If MaterialTable(I).Thickness = "T<=330" And en <= 330 Then
                        T_Min = MaterialTable(I).Temp
                        Rp_Min = MaterialTable(I).Rp02
                        Rm_Min = MaterialTable(I).RmMin
                    End If
                End If
            Next
            ' This scan mirrors the one above: it takes rows at or above TS, and T_Max is only
            ' ever lowered. If a fitting row at exactly TS reaches this point, it becomes both
            ' T_Min and T_Max.
            For I = 0 To UBound(MaterialTable) - 1
                ' T_Max must be set above every table temperature before the call. If it is left
                ' at 0, no row qualifies, and Rp_Max and Rm_Max keep their old values. The loop
                ' ends with the lowest matching Temp not below TS, and the earlier row wins a tie.
                ' For example, TS = 150 with matching rows at 100 and 200 gives T_Min = 100 and
                ' T_Max = 200, so TS sits halfway between them.
                If MaterialTable(I).Temp >= TS And T_Max > MaterialTable(I).Temp Then
                    ' With TS = 150, T_Max starting above 300 and fitting rows in the order 300,
                    ' 200, 250: row 300 sets T_Max = 300, row 200 lowers it to 200, and row 250
                    ' fails 200 > 250.
                    If MaterialTable(I).Thickness = "T<=35" And en <= 35 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "35<T<=160" And 35 < en And en <= 160 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=70" And en <= 70 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "35<T<=70" And 35 < en And en <= 70 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "70<T<=100" And 70 < en And en <= 100 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    ' en = 120 fits "T<=250", "100<T<=250", "70<T<=250", "T<=200", "T<=300" and
                    ' "T<=130", among others. Any of those rows can set the upper bracket, and
                    ' only its Temp decides which one does.
                    If MaterialTable(I).Thickness = "T<=250" And en <= 250 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "250<T<=500" And 250 < en And en <= 500 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "100<T<=250" And 100 < en And en <= 250 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "70<T<=250" And 70 < en And en <= 250 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=200" And en <= 200 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=500" And en <= 500 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=100" And en <= 100 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "200<T<=500" And 200 < en And en <= 500 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=300" And en <= 300 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=130" And en <= 130 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "250<T<=330" And 250 < en And en <= 330 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=50" And en <= 50 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "50<T<=160" And 50 < en And en <= 160 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "T<=60" And en <= 60 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "60<T<=90" And 60 < en And en <= 90 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "90<T<=150" And 90 < en And en <= 150 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "150<T<=375" And 150 < en And en <= 375 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    If MaterialTable(I).Thickness = "375<T<=500" And 375 < en And en <= 500 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                    ' Each side is settled on its own. T_Min can come from a row with one label
                    ' and T_Max from a row with another, as long as both labels fit en.
                    If MaterialTable(I).Thickness = "T<=330" And en <= 330 Then
                        T_Max = MaterialTable(I).Temp
                        Rp_Max = MaterialTable(I).Rp02
                        Rm_Max = MaterialTable(I).RmMin
                    End If
                End If
            Next
        End If
    End Sub

End Class
