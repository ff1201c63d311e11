' Selects the property rows of one steel grade from MaterialSTD, orders them by temperature and
' derives the yield and tensile strength to use at the design temperature TS. GetMaterialTable
' fills MaterialTable and shows its temperature range. TS_Check and TMax_Check then fix TS and
' T_Max against that range. The T20 methods read the room-temperature values for the thickness en
' into the text boxes, RPPokojowa, AElongation and MaterialType. The TS methods either take an
' exact row at TS or find the nearest rows below and above it, and Interpolacja interpolates
' between those rows. These steps pass results only through shared fields such as TS, T_Min,
' T_Max, Rp_Min, Rp_Max, Rm_Min, Rm_Max and RPObliczeniowa, so each step depends on the ones
' before it having run.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds MaterialTable from the MaterialSTD rows whose Number or Name equals
    ''' ComboBox_Name_01.Text, using whichever field the radio buttons choose. It then sorts the
    ''' table by Temp and shows the lowest and highest temperature in the temperature text boxes.
    ''' </summary>
    Public Sub GetMaterialTable()
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Temp_Max As Integer = 0
        Dim Temp_Min As Integer = 1000
        ' The array always keeps one unfilled slot past the last copied row. It starts with one
        ' element, and each match grows it to j + 2 elements, so every later loop stops at UBound
        ' - 1. With three matches UBound is 3 and the rows sit at 0 to 2.
        ReDim MaterialTable(0) ' Inicjowanie Tablicy
        ' The loop stops at UBound - 1, so the last element of MaterialSTD is never examined.
        For i = 0 To UBound(MaterialSTD) - 1
            If RadioButton_ByNumber.Checked = True And MaterialSTD(i).Number = ComboBox_Name_01.Text Then
                ReDim Preserve MaterialTable(j + 1)
                MaterialTable(j).Name = MaterialSTD(i).Name
                MaterialTable(j).Number = MaterialSTD(i).Number
                MaterialTable(j).Thickness = MaterialSTD(i).Thickness
                MaterialTable(j).Temp = MaterialSTD(i).Temp
                MaterialTable(j).Rp02 = MaterialSTD(i).Rp02
                MaterialTable(j).RmMin = MaterialSTD(i).RmMin
                MaterialTable(j).RmMax = MaterialSTD(i).RmMax
                MaterialTable(j).Al = MaterialSTD(i).Al
                MaterialTable(j).At = MaterialSTD(i).At
                MaterialTable(j).Type = MaterialSTD(i).Type
                j = j + 1
            End If

            If RadioButton_ByName.Checked = True And MaterialSTD(i).Name = ComboBox_Name_01.Text Then
                ReDim Preserve MaterialTable(j + 1)
                MaterialTable(j).Name = MaterialSTD(i).Name
                MaterialTable(j).Number = MaterialSTD(i).Number
                MaterialTable(j).Thickness = MaterialSTD(i).Thickness
                MaterialTable(j).Temp = MaterialSTD(i).Temp
                MaterialTable(j).Rp02 = MaterialSTD(i).Rp02
                MaterialTable(j).RmMin = MaterialSTD(i).RmMin
                MaterialTable(j).RmMax = MaterialSTD(i).RmMax
                MaterialTable(j).Al = MaterialSTD(i).Al
                MaterialTable(j).At = MaterialSTD(i).At
                MaterialTable(j).Type = MaterialSTD(i).Type
                j = j + 1
            End If
        Next

        Dim Temp_Help As Material    ' pomocnicza zmienna 

        ' This exchange sort leaves the rows in ascending Temp: for each i every j is compared,
        ' and the rows are swapped when row j is hotter than row i. For temperatures 100, 20, 50
        ' the passes give 20, 100, 50 and then 20, 50, 100. The trailing empty slot is left out of
        ' the sort.
        For i = 0 To UBound(MaterialTable) - 1
            For j = 0 To UBound(MaterialTable) - 1
                If i <> j Then
                    If MaterialTable(j).Temp > MaterialTable(i).Temp Then
                        Temp_Help = MaterialTable(j)
                        MaterialTable(j) = MaterialTable(i)
                        MaterialTable(i) = Temp_Help
                    End If
                End If
            Next
        Next

        ' Because of the starting values 0 and 1000, an empty table shows a minimum of 1000 and a
        ' maximum of 0. Temperatures are converted with CInt before display.
        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp > Temp_Max Then Temp_Max = CInt(MaterialTable(i).Temp)
            If MaterialTable(i).Temp < Temp_Min Then Temp_Min = CInt(MaterialTable(i).Temp)
        Next
        TextBox_TempMin.Text = CStr(Temp_Min)
        TextBox_TempMax.Text = CStr(Temp_Max)
    End Sub


    ''' <summary>
    ''' Settles the design temperature TS. If the table starts above the temperature returned by
    ''' Master_Form.Active_Form.Get_TS(), TS is raised to the table's lowest temperature; otherwise
    ''' TS takes the form's value.
    ''' </summary>
    Public Sub TS_Check()
        Dim Text_String As String = "" ' Zmienna pomocnicza

        Dim Label_Help As New Label 'zmienna pomocnicza
        ' Any conversion or call error jumps to the empty handler, which leaves TS unchanged and
        ' shows nothing.
        On Error GoTo Error_Handler
        If CDbl(TextBox_TempMin.Text) > Master_Form.Active_Form.Get_TS() Then

            If Me.Visible = True Then
                ' The notice appears only while this form is visible and the request did not come
                ' from the Wymiary_Uszczelka or Wymiary_Sruba forms. TS is adjusted either way.
                If Form_Sender <> Wymiary_Uszczelka.MeToForm_Sender And Form_Sender <> Wymiary_Sruba.MeToForm_Sender Then
                    Text_String = "The material properties start at temperature"

                    ' A non-empty translation from the language file replaces the built-in English
                    ' text, and the temperature is appended after a space.
                    If Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_TS_Check") <> "" Then
                        Text_String = Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_TS_Check")
                    End If
                    Text_String = Text_String & " " & TextBox_TempMin.Text
                    MsgBox(Text_String, MsgBoxStyle.Information, "Information")
                End If
            End If
            ' Raising TS to the first tabulated temperature means the search at TS can find rows
            ' at or above it.
            TS = CDbl(TextBox_TempMin.Text)
        Else
            TS = CDbl(Master_Form.Active_Form.Get_TS())
        End If

        Exit Sub
Error_Handler:
    End Sub

    ''' <summary>
    ''' Warns when TS lies above the table's highest temperature, and sets T_Max from that highest
    ''' temperature. It relies on TS having been set by TS_Check.
    ''' </summary>
    Public Sub TMax_Check()
        Dim Text_String As String = "" ' Zmienna pomocnicza
        Dim Label_Help As New Label    ' Zmienna pomocnicza
        On Error GoTo Error_Handler
        ' A TS equal to the highest temperature gives no warning.
        If CDbl(TextBox_TempMax.Text) < TS Then
            If Me.Visible = True Then
                If Form_Sender <> Wymiary_Uszczelka.MeToForm_Sender And Form_Sender <> Wymiary_Sruba.MeToForm_Sender Then
                    Text_String = "The material properties end at temperature"
                    If Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_TMax_Check") <> "" Then
                        Text_String = Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_TMax_Check")
                    End If
                    Text_String = Text_String & " " & TextBox_TempMax.Text
                    MsgBox(Text_String, MsgBoxStyle.Information, "Information")
                End If
            End If
        End If
        ' The extra degree lets the strict test T_Max > Temp in PN_EN_10028_2_TS still accept the
        ' hottest row. With a top row at 300, T_Max becomes 301 and that row can serve as the
        ' upper bracket. T_Max is set whether or not the warning appears.
        T_Max = CDbl(TextBox_TempMax.Text) + 1 ' Zmiania o punkt percentowy na gruncie bezpieczeństwa
        Exit Sub
Error_Handler:
    End Sub

    ''' <summary>
    ''' Linearly interpolates the design yield strength RPObliczeniowa and tensile strength
    ''' RmObliczeniowa at TS. It works between the bracket rows (T_Min, Rp_Min, Rm_Min) and (T_Max,
    ''' Rp_Max, Rm_Max) found by the TS search, and falls back to room-temperature values when
    ''' nothing was found.
    ''' </summary>
    Public Sub Interpolacja()
        ' PN-EN
        ' formula interpolacji
        'y=(((x-x1)*(y2-y1))/(x2-x1))+y1
        'gdzie
        'y –nieznana wartość liczona
        'x –znana wartość
        'x1, y1 –przedział znanych wartości do którego należy X (jak w interpolacji liniowej)
        'x2, y2 –przedział znanych wartości do którego należy X (jak w interpolacji liniowej)
        Dim Text_String As String = "" ' Zmienna pomocnicza
        If Form_Sender <> Wymiary_Uszczelka.MeToForm_Sender Then
            ' Interpolation runs only when no exact row at TS has already set RPObliczeniowa and
            ' an upper bracket with positive values exists. Example: Rp 200 at 100 and 180 at 150
            ' with TS 120 gives (180 - 200) * 20 / 50 + 200 = 192.
            If RPObliczeniowa = 0 And Rp_Max > 0 And Rm_Max > 0 Then
                ' Formatting with "###0" rounds the result to a whole number before it is
                ' converted back to Double.
                RPObliczeniowa = CDbl(Format(((Rp_Max - Rp_Min) * (TS - T_Min) / (T_Max - T_Min)) + Rp_Min, "###0"))
                RmObliczeniowa = CDbl(Format(((Rm_Max - Rm_Min) * (TS - T_Min) / (T_Max - T_Min)) + Rm_Min, "###0"))
            End If

            ' bBrak właściwości materiałowych
            If RPObliczeniowa = 0 Then
                If Me.Visible = True Then
                    If Form_Sender <> Wymiary_Uszczelka.MeToForm_Sender And Form_Sender <> Wymiary_Sruba.MeToForm_Sender Then
                        Text_String = "No material properties at TS temperature."
                        If Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_Interpolacja") <> "" Then Text_String = Language_STD.LanguageMain_Get_Word("Norma_Language", "Text_String_01_Interpolacja")
                        MsgBox(Text_String, MsgBoxStyle.Critical, "Information")
                    End If
                End If
                ' The fallback uses the room-temperature yield strength and the minimum tensile
                ' strength from TextBox_RmMin, so the T20 method must have filled these first.
                RPObliczeniowa = RPPokojowa
                RmObliczeniowa = CDbl(TextBox_RmMin.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the 20 degree row whose thickness band contains en. It copies that row's tensile
    ''' limits into the text boxes, and its yield strength, elongation and type into RPPokojowa,
    ''' AElongation and MaterialType.
    ''' </summary>
    Public Sub PN_EN_10028_2_T20()
        Dim i As Integer = 0
        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp = 20 Then
                ' Średnica nominalna
                ' PN-EN 10028- 2
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then GoTo Label
                ' Bands are tried in this order within each row, and rows in table order. The
                ' first row whose band contains en wins, even where bands such as T<=40 and
                ' 16<T<=40 overlap.
                If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then GoTo Label
                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then GoTo Label
                If MaterialTable(i).Thickness = "40<T<=60" And en > 40 And en <= 60 Then GoTo Label
                If MaterialTable(i).Thickness = "T<=60" And en <= 60 Then GoTo Label
                If MaterialTable(i).Thickness = "60<T<=100" And en > 60 And en <= 100 Then GoTo Label
                If MaterialTable(i).Thickness = "60<T<=150" And en > 60 And en <= 150 Then GoTo Label
                If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then GoTo Label
                If MaterialTable(i).Thickness = "150<T<=250" And en > 150 And en <= 250 Then GoTo Label
                If MaterialTable(i).Thickness = "T<=250" And en <= 250 Then GoTo Label

            End If
        Next
' If no row matches, the loop leaves i one past its last index, on the unfilled trailing slot, so
' default values are shown. With an empty table i stays 0, which is that same slot.
Label:
        TextBox_RmMin.Text = CStr(MaterialTable(i).RmMin)
        TextBox_RmMax.Text = CStr(MaterialTable(i).RmMax)
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type


    End Sub
    ''' <summary>
    ''' Sets RPObliczeniowa and RmObliczeniowa directly from a row at exactly TS for the thickness
    ''' en. Failing that, it records the nearest matching rows below and above TS in
    ''' T_Min/Rp_Min/Rm_Min and T_Max/Rp_Max/Rm_Max for Interpolacja. RmMin serves as the tensile
    ''' strength in both cases.
    ''' </summary>
    Public Sub PN_EN_10028_2_TS()
        Dim i As Integer = 0
        Dim j As Integer = 0
        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp = TS Then
                ' Średnica nominalna
                ' PN-EN 10028- 2
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    ' Leaving here keeps RPObliczeniowa non-zero, so both the bracket search below
                    ' and the interpolation in Interpolacja are skipped.
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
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
                If MaterialTable(i).Thickness = "T<=60" And en <= 60 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "60<T<=100" And en > 60 And en <= 100 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "60<T<=150" And en > 60 And en <= 150 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "150<T<=250" And en > 150 And en <= 250 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
                If MaterialTable(i).Thickness = "T<=250" And en <= 250 Then
                    RPObliczeniowa = MaterialTable(i).Rp02
                    RmObliczeniowa = MaterialTable(i).RmMin
                    Exit Sub
                End If
            End If
        Next
        ' Doendówka do interpolacji
        ' ============================================================================================================================
        ' Część odpowiedzialna za interpolację

        If RPObliczeniowa = 0 Then
            For i = 0 To UBound(MaterialTable) - 1 'znajdowanie najbliżej leżącej wartości po lewej stronie TS
                ' Rows are in ascending Temp and each hit raises T_Min, so the last matching row
                ' at or below TS is kept. For rows at 100, 150 and 200 with TS 120, the bracket
                ' starts at 100. T_Min must begin below the lowest table temperature for any row
                ' to qualify.
                If MaterialTable(i).Temp <= TS And T_Min < MaterialTable(i).Temp Then
                    ' PN-EN 10028- 2
                    If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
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
                    If MaterialTable(i).Thickness = "T<=60" And en <= 60 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "60<T<=100" And en > 60 And en <= 100 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "60<T<=150" And en > 60 And en <= 150 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "150<T<=250" And en > 150 And en <= 250 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=250" And en <= 250 Then
                        T_Min = MaterialTable(i).Temp
                        Rp_Min = MaterialTable(i).Rp02
                        Rm_Min = MaterialTable(i).RmMin
                    End If
                End If
            Next i
            For i = 0 To UBound(MaterialTable) - 1 'znajdowanie najblizej leżącej wartości po prawej stronie TS
                ' Each hit lowers T_Max, so only rows closer to TS, at or above it, are taken.
                ' With the same rows and T_Max starting at 201, 150 is taken, and 200 then fails
                ' 150 > 200.
                If MaterialTable(i).Temp >= TS And T_Max > MaterialTable(i).Temp Then

                    ' PN-EN 10028- 2
                    If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=40" And en <= 40 Then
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
                    If MaterialTable(i).Thickness = "T<=60" And en <= 60 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "60<T<=100" And en > 60 And en <= 100 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "60<T<=150" And en > 60 And en <= 150 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "100<T<=150" And en > 100 And en <= 150 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "150<T<=250" And en > 150 And en <= 250 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                    If MaterialTable(i).Thickness = "T<=250" And en <= 250 Then
                        T_Max = MaterialTable(i).Temp
                        Rp_Max = MaterialTable(i).Rp02
                        Rm_Max = MaterialTable(i).RmMin
                    End If
                End If
            Next i

        End If


        ' ======================================================================================================================
    End Sub
    ''' <summary>
    ''' Part 3 uses the same thickness bands and search as part 2, so both of its methods delegate.
    ''' </summary>
    Public Sub PN_EN_10028_3_T20()
        PN_EN_10028_2_T20()
    End Sub
    Public Sub PN_EN_10028_3_TS()
        PN_EN_10028_2_TS()
    End Sub
    ''' <summary>
    ''' Works like PN_EN_10028_2_T20 but uses the thickness bands of part 5, which end at 63. An en
    ''' above 63 finds no row and falls through to the trailing slot.
    ''' </summary>
    Public Sub PN_EN_10028_5_T20()
        '  PN-H 92411-5:1990
        '   PN-EN 10028-5
        Dim i As Integer = 0
        For i = 0 To UBound(MaterialTable) - 1
            If MaterialTable(i).Temp = 20 Then
                ' Średnica nominalna
                ' PN-EN 10028- 5
                If MaterialTable(i).Thickness = "T<=16" And en <= 16 Then GoTo Label
                If MaterialTable(i).Thickness = "16<T<=40" And en > 16 And en <= 40 Then GoTo Label
                If MaterialTable(i).Thickness = "40<T<=63" And en > 40 And en <= 63 Then GoTo Label
            End If
        Next
Label:
        TextBox_RmMin.Text = CStr(MaterialTable(i).RmMin)
        TextBox_RmMax.Text = CStr(MaterialTable(i).RmMax)
        RPPokojowa = MaterialTable(i).Rp02
        AElongation = MaterialTable(i).Al
        MaterialType = MaterialTable(i).Type

    End Sub
End Class
