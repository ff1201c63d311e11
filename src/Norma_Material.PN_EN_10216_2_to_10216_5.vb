' Looks up strength values for a tube material in MaterialTable, picking rows by their Temp column
' and by a Thickness band string tested against the wall thickness en. The two T20 methods fill
' the RmMin and RmMax text boxes and the RPPokojowa, AElongation and MaterialType fields from the
' first row at 20 whose band fits en. The TS methods copy Rp02 and RmMin of the first fitting row
' at exactly TS into RPObliczeniowa and RmObliczeniowa. When no such row exists, the TS methods
' instead record the nearest fitting rows below and above TS in T_Min, Rp_Min, Rm_Min and T_Max,
' Rp_Max, Rm_Max. All methods read and write form-level state, so MaterialTable, en and TS must be
' set before the call, and the fallback also needs RPObliczeniowa at zero and T_Min and T_Max
' already seeded.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the design values at temperature TS for the band scheme used by this table (two-sided
    ''' bands up to 100 plus single upper-limit bands). It returns nothing; results go to the shared
    ''' fields, and the exact-match path and the bracketing path write different fields.
    ''' </summary>
    Public Sub PN_EN_10216_2_TS()

        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1
            ' Only rows at exactly TS are considered here. The first row in table order whose band
            ' fits en wins, and Exit Sub skips the fallback, leaving RPObliczeniowa non-zero for
            ' the caller.
            If MaterialTable(i).Temp = TS Then
                ' Bands are matched by exact text, so a Thickness value with other spelling or
                ' spacing never fits. Upper limits are inclusive: en = 16 selects "T<=16", and en
                ' = 40 selects "16<T<=40", not "40<T<=60".
                If (MaterialTable(i).Thickness = "T<=16") And en <= 16 Then
                    ' RmObliczeniowa always takes the RmMin column; RmMax is not used on this
                    ' path.
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "16<T<=40") And en > 16 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "40<T<=60") And en > 40 And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "60<T<=100") And en > 60 And en <= 100 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                ' These bands test only an upper limit, so they overlap the two-sided ones. For
                ' example, en = 25 fits both a "16<T<=40" row and a "T<=60" row, and whichever
                ' comes first in the table at TS is used.
                If (MaterialTable(i).Thickness = "T<=60") And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "T<=80") And en <= 80 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "T<=100") And en <= 100 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
            End If
        Next

        ' Jesli brak dokladnego TS lub RP
        If RPObliczeniowa = 0 Then

            ' Rp min
            For i = 0 To UBound(MaterialTable) - 1
                ' Fallback, reached only when no row at TS fitted and RPObliczeniowa was already
                ' zero on entry; a non-zero value left from an earlier call skips it. The pass
                ' keeps the highest fitting temperature not above TS. Example: "T<=16" rows at
                ' 100, 150 and 200, TS = 175, en = 10, T_Min starting at 0: the 100 row sets T_Min
                ' to 100, the 150 row raises it to 150, and 200 fails Temp <= TS. The result is
                ' T_Min = 150 in any row order. Because the comparison is strict, the first of
                ' several rows at the same temperature is kept.
                If (MaterialTable(i).Temp <= TS) And (T_Min < MaterialTable(i).Temp) Then
                    ' A row has one Thickness string, so at most one of these blocks fires per
                    ' row. T_Min moves only inside a fitting block, so a row whose band does not
                    ' fit en never shifts the bracket. If no fitting row lies at or below TS,
                    ' Rp_Min and Rm_Min keep whatever they held before.
                    If (MaterialTable(i).Thickness = "T<=16") And en <= 16 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "16<T<=40") And en > 16 And en <= 40 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=60") And en > 40 And en <= 60 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "60<T<=100") And en > 60 And en <= 100 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=60") And en <= 60 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=80") And en <= 80 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=100") And en <= 100 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If
            Next

            ' Rp max
            For i = 0 To UBound(MaterialTable) - 1
                ' Mirror of the pass above. It keeps the lowest fitting temperature not below TS,
                ' so T_Max must start above every tabulated temperature. In the same example, with
                ' T_Max starting above 200, only the 200 row qualifies, which gives T_Max = 200
                ' with its Rp02 and RmMin. This method does not combine the lower and upper pairs.
                If (MaterialTable(i).Temp >= TS) And (T_Max > MaterialTable(i).Temp) Then
                    If (MaterialTable(i).Thickness = "T<=16") And en <= 16 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "16<T<=40") And en > 16 And en <= 40 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=60") And en > 40 And en <= 60 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "60<T<=100") And en > 60 And en <= 100 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=60") And en <= 60 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=80") And en <= 80 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=100") And en <= 100 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Loads the 20-degree properties for the band scheme of this table (contiguous two-sided bands
    ''' up to 100). The matching row is located by the loop, and the assignments after label 1 read
    ''' it through i.
    ''' </summary>
    Public Sub PN_EN_10216_3_T20()

        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1
            ' GoTo 1 leaves the loop with i still holding the matching index, which the
            ' assignments below rely on. The first fitting row in table order wins.
            If MaterialTable(i).Temp = 20 Then
                ' These seven bands partition 0 to 100 with inclusive upper limits: en = 12 fits
                ' "T<=12", en = 20 fits "12<T<=20", and en = 65 fits "50<T<=65".
                If (MaterialTable(i).Thickness = "T<=12") And en <= 12 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "12<T<=20") And en > 12 And en <= 20 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "20<T<=40") And en > 20 And en <= 40 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "40<T<=50") And en > 40 And en <= 50 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "50<T<=65") And en > 50 And en <= 65 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "65<T<=80") And en > 65 And en <= 80 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "80<T<=100") And en > 80 And en <= 100 Then
                    GoTo 1
                End If
            End If
        Next

1:
        ' When no row matched, the For finishes with i equal to UBound(MaterialTable), one past
        ' the last index it scanned, and that element is read here. The numeric RmMin and RmMax
        ' values are converted implicitly to text for the boxes.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        ' Unlike the TS methods, this path also sets the elongation and type fields, so calling it
        ' after a TS method overwrites only these five targets.
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub
    ''' <summary>
    ''' Same structure as PN_EN_10216_2_TS, with a wider band vocabulary: the contiguous bands of
    ''' the T20 lookup plus several overlapping ones. The precondition is the same: RPObliczeniowa
    ''' zero and T_Min/T_Max seeded for the fallback to run.
    ''' </summary>
    Public Sub PN_EN_10216_3_TS()

        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp = TS Then
                ' First exact-TS row whose band fits en wins and ends the method. Within one row,
                ' the order of these checks does not matter because Thickness equals at most one
                ' string.
                If (MaterialTable(i).Thickness = "T<=12") And en <= 12 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "12<T<=20") And en > 12 And en <= 20 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "20<T<=40") And en > 20 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "40<T<=50") And en > 40 And en <= 50 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "50<T<=65") And en > 50 And en <= 65 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "65<T<=80") And en > 65 And en <= 80 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "80<T<=100") And en > 80 And en <= 100 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                ' The remaining bands overlap each other and the contiguous ones. For example, en
                ' = 45 fits "40<T<=50", "30<T<=50", "40<T<=65" and "40<T<=80", so the row that
                ' comes first in the table at TS decides the values.
                If (MaterialTable(i).Thickness = "T<=20") And en <= 20 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "T<=30") And en <= 30 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "30<T<=50") And en > 30 And en <= 50 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "40<T<=65") And en > 40 And en <= 65 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "40<T<=80") And en > 40 And en <= 80 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If (MaterialTable(i).Thickness = "50<T<=80") And en > 50 And en <= 80 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
            End If
        Next
        ' Jesli brak dokladnego TS lub RP
        If RPObliczeniowa = 0 Then

            ' Rp min
            For i = 0 To UBound(MaterialTable) - 1
                ' Lower bracket for this band set, reached only when no exact row fitted and
                ' RPObliczeniowa was zero. It tracks the highest fitting temperature at or below
                ' TS through T_Min, which must start below every tabulated temperature for the
                ' first fitting row to be accepted.
                If (MaterialTable(i).Temp <= TS) And (T_Min < MaterialTable(i).Temp) Then
                    If (MaterialTable(i).Thickness = "T<=12") And en <= 12 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "12<T<=20") And en > 12 And en <= 20 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "20<T<=40") And en > 20 And en <= 40 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=50") And en > 40 And en <= 50 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "50<T<=65") And en > 50 And en <= 65 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "65<T<=80") And en > 65 And en <= 80 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "80<T<=100") And en > 80 And en <= 100 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If


                    ' Second group of band names for this pass. It is checked for the same row
                    ' after the contiguous group, but since Thickness holds a single string, a row
                    ' can still update the bracket only once.
                    If (MaterialTable(i).Thickness = "T<=20") And en <= 20 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=30") And en <= 30 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "30<T<=50") And en > 30 And en <= 50 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=65") And en > 40 And en <= 65 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=80") And en > 40 And en <= 80 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "50<T<=80") And en > 50 And en <= 80 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If
            Next

            ' Rp max
            For i = 0 To UBound(MaterialTable) - 1
                ' Upper bracket: keeps the lowest fitting temperature at or above TS. Ties at one
                ' temperature keep the earliest row because of the strict T_Max > Temp test.
                If (MaterialTable(i).Temp >= TS) And (T_Max > MaterialTable(i).Temp) Then
                    If (MaterialTable(i).Thickness = "T<=12") And en <= 12 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "12<T<=20") And en > 12 And en <= 20 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "20<T<=40") And en > 20 And en <= 40 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=50") And en > 40 And en <= 50 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "50<T<=65") And en > 50 And en <= 65 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "65<T<=80") And en > 65 And en <= 80 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "80<T<=100") And en > 80 And en <= 100 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If

                    ' Same overlapping band set as in the exact pass and the lower pass. Any band
                    ' added to one of the three passes must be added to the other two, or a
                    ' thickness could match at TS but never be bracketed, or the reverse.
                    If (MaterialTable(i).Thickness = "T<=20") And en <= 20 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "T<=30") And en <= 30 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "30<T<=50") And en > 30 And en <= 50 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=65") And en > 40 And en <= 65 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "40<T<=80") And en > 40 And en <= 80 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If (MaterialTable(i).Thickness = "50<T<=80") And en > 50 And en <= 80 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Loads the 20-degree properties for a table whose bands give only an upper thickness limit.
    ''' It reads the row through i after label 1, exactly like PN_EN_10216_3_T20.
    ''' </summary>
    Public Sub PN_EN_10216_5_T20()

        Dim i As Integer = 0

        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp = 20 Then
                ' Bands are tested as upper limits only. en = 40 fails "T<=30" and fits "T<=50" or
                ' "T<=60", while en = 20 fits all three, so the first such row at 20 in table
                ' order is chosen. en above 60 fits none and falls through to the no-match case.
                If (MaterialTable(i).Thickness = "T<=30") And en <= 30 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "T<=50") And en <= 50 Then
                    GoTo 1
                End If
                If (MaterialTable(i).Thickness = "T<=60") And en <= 60 Then
                    GoTo 1
                End If
            End If
        Next

1:
        ' i is either the matched index or, after a full loop without a match,
        ' UBound(MaterialTable). The same five targets as in the other T20 lookup are filled, with
        ' RmMin and RmMax converted implicitly to text.
        TextBox_RmMin.Text = MaterialTable(i).RmMin
        TextBox_RmMax.Text = MaterialTable(i).RmMax
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub

End Class
