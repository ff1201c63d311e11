' Looks up strength values for a material in MaterialTable, with one pair of methods per standard
' that differ only in the thickness band labels they accept. Each T20 method takes the first row
' at Temp 20 whose Thickness text names a band holding en, then copies that row into the form's
' text boxes and shared fields. Each TS method first wants a row at exactly TS in a matching band.
' Failing that, it records the nearest lower and upper table temperatures in matching bands in
' T_Min/Rp_Min/Rm_Min and T_Max/Rp_Max/Rm_Max, which are only stored and never combined here.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets RPObliczeniowa and RmObliczeniowa from the first row, in table order, whose Temp equals
    ''' TS and whose label is T&lt;=30, T&lt;=50 or T&lt;=60 with a limit not below en. The bands
    ''' overlap, so for en = 25 rows labelled T&lt;=30, T&lt;=50 and T&lt;=60 all qualify. Whichever
    ''' comes first in MaterialTable wins, not the narrowest.
    ''' </summary>
    Public Sub PN_EN_10216_5_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            ' Temp must equal TS exactly: a TS of 150 finds nothing in a table holding only 100
            ' and 200, and control moves on to the bracketing search.
            If MaterialTable(i1).Temp = TS Then

                ' Labels are compared as exact strings, so a table entry written with spaces or
                ' another symbol never matches any band.
                If MaterialTable(i1).Thickness = "T<=30" And en <= 30 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    ' Leaving here skips the bracketing search, so T_Min, T_Max and their
                    ' companion fields keep whatever they held before the call.
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "T<=50" And en <= 50 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "T<=60" And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' Keeps the highest table temperature not above TS. A row is taken only if its
                ' Temp beats the current T_Min, so T_Min must hold a value below every candidate
                ' before the call. With rows at 100 and 200, TS = 150 and T_Min starting at 0, the
                ' 100 row is taken and the 200 row fails Temp <= TS. This search runs only when
                ' RPObliczeniowa was 0 on entry; a value left from an earlier call skips it.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    ' Once a row at some temperature is taken, another row at the same temperature
                    ' fails the strict T_Min < Temp test. So with overlapping bands, the first
                    ' qualifying row in table order supplies Rp_Min and Rm_Min.
                    If MaterialTable(i1).Thickness = "T<=30" And en <= 30 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "T<=50" And en <= 50 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    ' T<=60 is the only band that an en above 50 can reach.
                    If MaterialTable(i1).Thickness = "T<=60" And en <= 60 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' Mirrors the lower search: keeps the lowest temperature not below TS, which needs
                ' T_Max set above every candidate beforehand. In the 100/200 example with TS =
                ' 150, T_Max ends at 200, and Rp_Max and Rm_Max come from that row. When TS lies
                ' above every matching row, nothing is taken and the three max fields keep their
                ' entry values.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=30" And en <= 30 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "T<=50" And en <= 50 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "T<=60" And en <= 60 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Copies data from the first row at Temp 20 whose band holds en. T&lt;=16 covers en up to 16
    ''' and 16&lt;T&lt;=40 covers en above 16 up to 40; the two bands do not overlap. RmMin and
    ''' RmMax go straight into the text boxes, and the rest go into shared fields.
    ''' </summary>
    Public Sub PN_EN_10217_1_T20()
        Dim i1 As Integer
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = 20 Then

                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    ' The jump leaves the loop with i1 still pointing at the matching row, which
                    ' is the index the code under the label reads.
                    GoTo wyciag
                End If

                ' With en = 16 only the T<=16 row qualifies, because this test needs en strictly
                ' above 16.
                If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    GoTo wyciag
                End If

            End If
        Next
wyciag:
        TextBox_RmMin.Text = MaterialTable(i1).RmMin
        TextBox_RmMax.Text = MaterialTable(i1).RmMax
        RPPokojowa = MaterialTable(i1).Rp02
        AElongation = MaterialTable(i1).Al
        MaterialType = MaterialTable(i1).Type
    End Sub

    ''' <summary>
    ''' Runs the same search as PN_EN_10216_5_TS with the two disjoint bands T&lt;=16 and
    ''' 16&lt;T&lt;=40. At most one label fits a given en, so table order matters only among rows
    ''' sharing that label.
    ''' </summary>
    Public Sub PN_EN_10217_1_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = TS Then

                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' For en = 20 only 16<T<=40 rows are considered, and among them the greatest Temp
                ' not above TS lands in T_Min with its Rp02 and RmMin.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' For en above 40 neither band fits, so neither bracket is updated and the fields
                ' keep their entry values.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Only the T&lt;=16 band exists here, so an en above 16 never triggers the jump.
    ''' </summary>
    Public Sub PN_EN_10217_2_T20()
        Dim i1 As Integer
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = 20 Then
                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    GoTo wyciag
                End If

            End If
        Next
wyciag:
        TextBox_RmMin.Text = MaterialTable(i1).RmMin
        TextBox_RmMax.Text = MaterialTable(i1).RmMax
        RPPokojowa = MaterialTable(i1).Rp02
        AElongation = MaterialTable(i1).Al
        MaterialType = MaterialTable(i1).Type
    End Sub

    ''' <summary>
    ''' Single-band variant: every lookup needs en at most 16 and a row labelled T&lt;=16.
    ''' </summary>
    Public Sub PN_EN_10217_2_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = TS Then
                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If
            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' Keeps the highest Temp at or below TS among T<=16 rows, starting from the T_Min
                ' set before the call.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' An exact TS row in this band would already have ended the method, so any row
                ' kept here lies strictly above TS.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Checks three disjoint bands at Temp 20: T&lt;=12, 12&lt;T&lt;=20 and 20&lt;T&lt;=40. For
    ''' example, en = 12 picks the first, en = 13 the second, and en = 20 still the second.
    ''' </summary>
    Public Sub PN_EN_10217_3_T20()
        Dim i1 As Integer
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = 20 Then

                If MaterialTable(i1).Thickness = "T<=12" And en <= 12 Then
                    GoTo wyciag
                End If

                If MaterialTable(i1).Thickness = "12<T<=20" And en > 12 And en <= 20 Then
                    GoTo wyciag
                End If

                If MaterialTable(i1).Thickness = "20<T<=40" And en > 20 And en <= 40 Then
                    GoTo wyciag
                End If

            End If
        Next
wyciag:
        TextBox_RmMin.Text = MaterialTable(i1).RmMin
        TextBox_RmMax.Text = MaterialTable(i1).RmMax
        RPPokojowa = MaterialTable(i1).Rp02
        AElongation = MaterialTable(i1).Al
        MaterialType = MaterialTable(i1).Type
    End Sub

    ''' <summary>
    ''' Accepts the three bands of PN_EN_10217_3_T20 plus a T&lt;=20 band that overlaps the first
    ''' two. For en = 10, a T&lt;=12 row and a T&lt;=20 row at the same Temp both qualify, and the
    ''' one earlier in MaterialTable is used.
    ''' </summary>
    Public Sub PN_EN_10217_3_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = TS Then

                If MaterialTable(i1).Thickness = "T<=12" And en <= 12 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "12<T<=20" And en > 12 And en <= 20 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "20<T<=40" And en > 20 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                ' This check comes last within a row, but each row carries one label, so the order
                ' of these If blocks does not change which row wins; only table order does.
                If MaterialTable(i1).Thickness = "T<=20" And en <= 20 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' Applies the same lower-bracket rule across all four band labels, including the
                ' overlapping T<=20.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    If MaterialTable(i1).Thickness = "T<=12" And en <= 12 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "12<T<=20" And en > 12 And en <= 20 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "20<T<=40" And en > 20 And en <= 40 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    ' A T<=20 row at a temperature already taken through T<=12 or 12<T<=20 is
                    ' skipped by the strict comparison, and the reverse also holds.
                    If MaterialTable(i1).Thickness = "T<=20" And en <= 20 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' Applies the same upper-bracket rule. With the overlapping T<=20 band, the first
                ' row in table order at the chosen temperature fixes Rp_Max and Rm_Max.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=12" And en <= 12 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "12<T<=20" And en > 12 And en <= 20 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "20<T<=40" And en > 20 And en <= 40 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "T<=20" And en <= 20 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Uses the same two disjoint bands and the same copy targets as PN_EN_10217_1_T20.
    ''' </summary>
    Public Sub PN_EN_10217_5_T20()
        Dim i1 As Integer
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = 20 Then

                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    GoTo wyciag
                End If

                If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    GoTo wyciag
                End If

            End If
        Next
wyciag:
        TextBox_RmMin.Text = MaterialTable(i1).RmMin
        TextBox_RmMax.Text = MaterialTable(i1).RmMax
        RPPokojowa = MaterialTable(i1).Rp02
        AElongation = MaterialTable(i1).Al
        MaterialType = MaterialTable(i1).Type
    End Sub

    ''' <summary>
    ''' Adds a T&lt;=40 band that overlaps both others at TS and appears in neither T20 method. For
    ''' en up to 40, a T&lt;=40 row can supply the values even when no split-band row exists at that
    ''' temperature.
    ''' </summary>
    Public Sub PN_EN_10217_5_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = TS Then

                If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "T<=40" And en <= 40 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' The lower bracket takes the first qualifying row, in table order, at the highest
                ' Temp not above TS, whichever of the three labels it carries.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    If MaterialTable(i1).Thickness = "T<=16" And en <= 16 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "T<=40" And en <= 40 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' The upper bracket follows the same first-in-table-order rule at the lowest Temp
                ' not below TS.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "16<T<=40" And en > 16 And en <= 40 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    If MaterialTable(i2).Thickness = "T<=40" And en <= 40 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' The two bands overlap. For en up to 30, both T&lt;=30 and T&lt;=60 rows at Temp 20 qualify
    ''' and the first in table order is taken; for en above 30 up to 60, only T&lt;=60 rows can
    ''' match.
    ''' </summary>
    Public Sub PN_EN_10217_7_T20()
        Dim i1 As Integer
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = 20 Then

                If MaterialTable(i1).Thickness = "T<=30" And en <= 30 Then
                    GoTo wyciag
                End If

                If MaterialTable(i1).Thickness = "T<=60" And en <= 60 Then
                    GoTo wyciag
                End If

            End If
        Next
wyciag:
        TextBox_RmMin.Text = MaterialTable(i1).RmMin
        TextBox_RmMax.Text = MaterialTable(i1).RmMax
        RPPokojowa = MaterialTable(i1).Rp02
        AElongation = MaterialTable(i1).Al
        MaterialType = MaterialTable(i1).Type
    End Sub

    ''' <summary>
    ''' Uses the same two overlapping bands as PN_EN_10217_7_T20 and the same first-in-table-order
    ''' rule, both at TS and in the two bracket searches.
    ''' </summary>
    Public Sub PN_EN_10217_7_TS()
        Dim i1, i2 As Integer

        'Sprawdzenie w temp. projektowej
        For i1 = 0 To UBound(MaterialTable) - 1

            If MaterialTable(i1).Temp = TS Then

                If MaterialTable(i1).Thickness = "T<=30" And en <= 30 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

                If MaterialTable(i1).Thickness = "T<=60" And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i1).Rp02
                    RmObliczeniowa = MaterialTable(i1).RmMin
                    Exit Sub
                End If

            End If
        Next

        'Jak nie ma temp. projektowej to interpolacja
        If RPObliczeniowa = 0 Then
            'min
            For i1 = 0 To UBound(MaterialTable) - 1
                ' Accepts a row only if its Temp is strictly above the current T_Min, so the
                ' starting T_Min set before the call limits which temperatures can ever be taken.
                If MaterialTable(i1).Temp <= TS And T_Min < MaterialTable(i1).Temp Then

                    If MaterialTable(i1).Thickness = "T<=30" And en <= 30 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                    If MaterialTable(i1).Thickness = "T<=60" And en <= 60 Then
                        T_Min = MaterialTable(i1).Temp
                        Rp_Min = MaterialTable(i1).Rp02
                        Rm_Min = MaterialTable(i1).RmMin
                    End If

                End If
            Next

            'max
            For i2 = 0 To UBound(MaterialTable) - 1
                ' Accepts a row only if its Temp is strictly below the current T_Max, so the
                ' starting T_Max set before the call must exceed every temperature that should be
                ' reachable.
                If MaterialTable(i2).Temp >= TS And T_Max > MaterialTable(i2).Temp Then

                    If MaterialTable(i2).Thickness = "T<=30" And en <= 30 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If

                    ' For en above 60 this test and the T<=30 test both fail, so the max fields
                    ' stay as they were on entry.
                    If MaterialTable(i2).Thickness = "T<=60" And en <= 60 Then
                        T_Max = MaterialTable(i2).Temp
                        Rp_Max = MaterialTable(i2).Rp02
                        Rm_Max = MaterialTable(i2).RmMin
                    End If
                End If
            Next
        End If
    End Sub

End Class
