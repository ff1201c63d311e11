''' <summary>
''' Maps a pipe's PS and DN values to a category string: "0", "I", "II" or "III". Get_PEDCategory
''' picks one of four tables based on whether the fluid is a gas and whether it is in group 1, but
''' only after PS and DN pass that table's entry threshold. The Pipe_Tablica functions then split
''' the range by PS, DN and their product.
''' </summary>
Module Pipe_Graph_Analysis
    Public Function Pipe_Tablica_6(Pipe_PS As Double, Pipe_DN As Double) As String
        ' In VB, And binds tighter than Or, so these conditions are ORs of AND groups. For
        ' example, PS 20 and DN 40 give a product of 800, so "I"; PS 20 and DN 80 give 1600, which
        ' meets the second group of the next test, so "II".
        If Pipe_DN > 25 And Pipe_PS * Pipe_DN <= 1000 And Pipe_DN <= 100 Then
            Return "I"
        ElseIf Pipe_DN > 25 And Pipe_PS > 40 And Pipe_DN <= 100 Or Pipe_PS <= 40 And Pipe_PS * Pipe_DN > 1000 And Pipe_PS * Pipe_DN <= 3500 And Pipe_PS > 10 Or Pipe_PS <= 10 And Pipe_DN > 100 And Pipe_DN <= 350 Then
            Return "II"
        Else
            Return "III"
        End If
    End Function

    Public Function Pipe_Tablica_7(Pipe_PS As Double, Pipe_DN As Double) As String
        ' For example, PS 20 and DN 100 give a product of 2000; with PS at most 31.25 the result
        ' is "I".
        If Pipe_DN > 32 And Pipe_PS > 31.25 And Pipe_DN <= 100 And Pipe_PS * Pipe_DN <= 3500 Or Pipe_PS <= 31.25 And Pipe_DN > 32 And Pipe_PS * Pipe_DN > 1000 And Pipe_PS * Pipe_DN <= 3500 Then
            Return "I"
        ElseIf Pipe_DN > 100 And Pipe_PS > 20 And Pipe_DN <= 250 And Pipe_PS * Pipe_DN > 3500 Or Pipe_PS <= 20 And Pipe_DN > 175 And Pipe_PS * Pipe_DN > 3500 And Pipe_PS * Pipe_DN <= 5000 Then
            Return "II"
        Else
            Return "III"
        End If
    End Function

    Public Function Pipe_Tablica_8(Pipe_PS As Double, Pipe_DN As Double) As String
        ' For example, PS 5 and DN 500 give a product of 2500, so "I"; PS 20 and DN 150 give 3000,
        ' so "II".
        If Pipe_DN > 200 And Pipe_PS <= 10 And Pipe_PS * Pipe_DN > 2000 Then
            Return "I"
        ElseIf Pipe_DN > 25 And Pipe_PS > 10 And Pipe_PS * Pipe_DN > 2000 And Pipe_PS <= 500 Then
            Return "II"
        Else
            Return "III"
        End If
    End Function

    Public Function Pipe_Tablica_9(Pipe_PS As Double, Pipe_DN As Double) As String
        ' For example, PS 20 and DN 300 give 6000, so "I"; PS 600 with the same DN gives "II".
        If Pipe_DN > 200 And Pipe_PS * Pipe_DN > 5000 And Pipe_PS > 10 And Pipe_PS <= 500 Then
            Return "I"
        Else
            Return "II"
        End If
    End Function

    Public Function Get_PEDCategory(Gas As Boolean, FluidGroup1 As Boolean, PS As Double, DN As Double) As String
        Dim Pipe_PED_Category As String = "0"
        Dim Pipe_PS_Report As New Label

        ' At or below 0.5 the result is "0" whatever the other inputs are.
        If PS <= 0.5 Then Pipe_PED_Category = "0"
        If PS > 0.5 Then
            If Gas = True Then
                If FluidGroup1 = True Then
                    If DN > 25 Then
                        Pipe_PED_Category = Pipe_Tablica_6(PS, DN) : GoTo Lab_End
                    End If
                End If

                If FluidGroup1 = False Then
                    If DN > 32 And PS * DN > 1000 Then
                        Pipe_PED_Category = Pipe_Tablica_7(PS, DN) : GoTo Lab_End
                    End If
                End If
            End If

            If Gas = False Then
                If FluidGroup1 = True Then
                    If DN > 25 And PS * DN > 2000 Then
                        Pipe_PED_Category = Pipe_Tablica_8(PS, DN) : GoTo Lab_End
                    End If
                End If

                If FluidGroup1 = False Then
                    If PS > 10 And DN > 200 And PS * DN > 5000 Then
                        Pipe_PED_Category = Pipe_Tablica_9(PS, DN) : GoTo Lab_End
                    End If
                End If
            End If

            ' Reached only when no table's entry threshold was met, for example a group 1 gas with
            ' DN of 25 or less.
            Pipe_PED_Category = "0"
        End If

Lab_End:
        Return Pipe_PED_Category
    End Function
End Module
