''' <summary>
''' Lets the user pick a tee fitting from a standard's data tables and copies the choice back to the
''' calculation form Obliczenia_Trojnik_01. Start pulls that form's current values into the *_Set
''' fields through Tee_Set and fills the welding list. Once Load_TeeNormName fills the standard
''' list, selecting a standard reads its file into PlikLista and parses it into TeeSize and
''' TeeThickness. That selection also sets off a chain of SelectedIndexChanged handlers that refill
''' type, model, D1, D2, En1 and En2 in turn. Each list is filtered by the selections above it and
''' reselects its *_Set value when present, otherwise its first entry, so Tee_Set has to run before
''' the lists are filled. Choosing a thickness or welding type recomputes the two tolerance boxes;
''' OK writes codes and texts back to the parent and closes the form, while NO or Escape only closes
''' it.
''' </summary>
Public Class Norma_Trojnik
    Public Form_Sender As String = ""
    Public MeToForm_Sender As String = "Norma_Trojnik"
    Public Item_Type As String = "TEE"

    ''' <summary>
    ''' Every string read from the current standard's data file, in file order;
    ''' Load_Tee_NormDescription fills it and Norm_Split walks it by index. Its last slot is never
    ''' written, because the array is grown one step ahead of each read.
    ''' </summary>
    Private PlikLista() As String

    ''' <summary>
    ''' One record of the tee table, with fields in the order they appear in the data file. Type and
    ''' Model are codes looked up in FittingType_List and TeeModel_List.
    ''' </summary>
    Public Structure Trojnik
        Public Type As Integer
        Public Model As Integer
        Public D1 As Double
        Public D2 As Double
        Public L1 As Double
        Public L2 As Double
    End Structure
    ''' <summary>
    ''' Built by Norm_Split with one spare default element at the end, which is why every loop over
    ''' it stops at UBound - 1. Records are expected grouped by type, then model, with diameters
    ''' ascending, because the list loaders only add a value larger than the last one they added.
    ''' </summary>
    Public TeeSize() As Trojnik

    ''' <summary>
    ''' One row of the thickness table: diameter D, then eight thickness columns. A value of 0 or
    ''' less means that column has no thickness.
    ''' </summary>
    Public Structure NormThickness
        ''' <summary>
        ''' Key of the row, matched with exact Double equality against TeeSize diameters and against
        ''' the D1 and D2 combo texts.
        ''' </summary>
        Public D As Double
        Public G1 As Double
        Public G2 As Double
        Public G3 As Double
        Public G4 As Double
        Public G5 As Double
        Public G6 As Double
        Public G7 As Double
        Public G8 As Double
    End Structure
    ''' <summary>
    ''' Same layout rule as TeeSize: the last element is a spare and is never read.
    ''' </summary>
    Public TeeThickness() As NormThickness

    '-----
    Public Standard_Set As String = ""
    ''' <summary>
    ''' Filled from the calculation form by Tee_Set and used to reselect the previous choice
    ''' whenever a list is refilled.
    ''' </summary>
    Public TypeIndex_Set As Integer = 0
    Public ModelIndex_Set As Integer = 0
    ''' <summary>
    ''' D1_Set to En2_Set are compared with the Double items of their lists, so a value not exactly
    ''' present in a list falls back to that list's first entry.
    ''' </summary>
    Public D1_Set As Double = 0
    Public En1_Set As Double = 0
    Public D2_Set As Double = 0
    Public En2_Set As Double = 0
    ''' <summary>
    ''' Holds the welding value to reselect; Load_Tee_Welding turns it into a name through
    ''' Get_Tee_Welding_Name.
    ''' </summary>
    Public WeldingIndex_Set As Integer = 0
    '==================================================================================================
    Private Sub Norma_Trojnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form sees Enter and Escape before the focused control does.
        Me.KeyPreview = True 'do KeyDown(ENTER)
        ' Sets the starting fonts; the GotFocus and LostFocus handlers further down later switch
        ' only the label fonts.
        Form_Font_Set() 'czcionki STD _ FORM 
        '------------------------------------------------------------------------------------------------------
    End Sub
    '==================================================================================================
    Private Sub Norma_Trojnik_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Keyboard input starts at the standard list.
        ComboBox_Standard.Select()
        ' SelectAll highlights the current text so that typing replaces it.
        ComboBox_Standard.SelectAll()
    End Sub
    '==================================================================================================
    Private Sub Norma_Trojnik_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus like Tab. Escape acts as the cancel button, leaving the calculation
        ' form unchanged.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub
    '==================================================================================================
    Public Sub Form_Font_Set()
        With Me

            ' Lists, tolerance boxes and group captions get the bold font; labels and the
            ' description box get the normal one, and the focus handlers switch a label to bold
            ' while its list has focus.
            .Font = Form_STD_NormalFont
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            '........
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_TeeType.Font = Form_STD_NormalFont
            .ComboBox_TeeType.Font = Form_STD_BoldFont
            .Label_TeeModel.Font = Form_STD_NormalFont
            .ComboBox_TeeModel.Font = Form_STD_BoldFont
            '........
            .Label_D1.Font = Form_STD_NormalFont
            .ComboBox_D1.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .ComboBox_En1.Font = Form_STD_BoldFont
            '........
            .Label_D2.Font = Form_STD_NormalFont
            .ComboBox_D2.Font = Form_STD_BoldFont
            .Label_En2.Font = Form_STD_NormalFont
            .ComboBox_En2.Font = Form_STD_BoldFont
            '>>>>>>>>>
            .GroupBox_Tolerances.Font = Form_STD_BoldFont
            .Label_WeldingType.Font = Form_STD_NormalFont
            .ComboBox_WeldingType.Font = Form_STD_BoldFont
            .Label_D1_Tol.Font = Form_STD_NormalFont
            .TextBox_D1_Tol.Font = Form_STD_BoldFont
            .Label_En1_Tol.Font = Form_STD_NormalFont
            .TextBox_En1_Tol.Font = Form_STD_BoldFont

        End With
    End Sub
    '==================================================================================================
    Public Sub Start()
        ' Sets the icon and button images around the loading calls; Tee_Set runs before
        ' Load_Tee_Welding because that list reselects WeldingIndex_Set.
        Me.Icon = My.Resources.Base
        '
        Tee_Set()
        ' The welding list does not depend on the standard, so it is filled once here. Its
        ' selection fires the welding handler, which computes tolerances only if an En1 entry is
        ' already selected.
        Load_Tee_Welding()
        '
        Button_PDF.Text = ""
        Button_PDF.Image = My.Resources.PdfFile_48x48
        '
        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        '
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48

    End Sub
    '======================================================================================================
    Public Sub PDF_Button()
        '
        Dim Path_PDF As String = Master_Folder + PDF_Dir
        Dim PDF_File As String = ""

        Dim ErrorMessage As String = ""
        '
        Button_PDF.Enabled = False
        '
        PDF_File = ComboBox_Standard.Text + ".PDF"
        ' The PDF name is the standard name plus ".PDF" in the PDF folder. The button stays
        ' disabled when no such file exists.
        Dim FilePDFExist As Boolean = My.Computer.FileSystem.FileExists(Path_PDF + PDF_File)
        If FilePDFExist = True Then Button_PDF.Enabled = True
        '
    End Sub
    '======================================================================================================
    Public Sub Load_TeeNormName()
        Dim FilePath As String = ""
        Dim j As Integer = 0    'TEE file
        Dim Index As Integer = 3   'TEE file
        ' Same concatenation rule as the PDF path: Data_Dir and each NormFile are appended without
        ' adding separators.
        FilePath = Master_Folder
        FilePath += Data_Dir
        '
        With ComboBox_Standard
            ' Clearing first means a reload never shows standards left over from an earlier call.
            .Items.Clear() 'wyczyszczenie pozycji
            '
            For j = 1 To UBound(Normy)
                ' A standard is listed only for item code 3 with NormDim 0 and an existing data
                ' file, so a standard without its file never appears. The loop starts at 1, so
                ' Normy(0) is never listed.
                If Normy(j).NormItem = Index And Normy(j).NormDim = 0 And My.Computer.FileSystem.FileExists(FilePath + Normy(j).NormFile) = True Then
                    .Items.Add(Normy(j).NormName)
                End If
            Next j
            '
            '------------------------
            With ComboBox_Standard
                ' With no qualifying standard the list stays empty, no handler fires, and no
                ' tables are loaded.
                If .Items.Count > 0 Then
                    For j = 0 To .Items.Count - 1
                        ' Reselects the standard passed in through Standard_Set; otherwise the
                        ' first entry is selected.
                        If .Items(j) = Standard_Set Then
                            ' Selecting fires ComboBox_Standard_SelectedIndexChanged, which loads
                            ' the file and every lower list before this line returns; Exit Sub
                            ' keeps the fallback below from overriding the match.
                            .SelectedIndex = j
                            Exit Sub
                        End If
                    Next j
                    ' Reached when Standard_Set names none of the listed standards.
                    ComboBox_Standard.SelectedIndex = 0
                End If
            End With
        End With
    End Sub
    '======================================================================================================
    Public Sub Load_Tee_NormDescription()
        Dim j As Integer = 0
        '
        For j = 0 To UBound(Normy)
            ' The first entry whose name matches is used. Its data file is read whole into
            ' PlikLista and then parsed.
            If Normy(j).NormName = ComboBox_Standard.Text Then
                TextBox_Standard.Text = Normy(j).NormDescription

                Dim FilePath As String = Master_Folder + Data_Dir + Normy(j).NormFile
                Dim fsReader As New System.IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read)
                Dim brReader As New System.IO.BinaryReader(fsReader)
                '
                ReDim PlikLista(0)
                fsReader.Position = 0
                ' BinaryReader.ReadString reads a length-prefixed string, so the file must be a
                ' sequence of such strings, as BinaryWriter.Write(String) produces; the loop ends
                ' when the stream position reaches its length.
                Do While fsReader.Length > fsReader.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = brReader.ReadString
                    '
                Loop
                ' Closing the reader also closes fsReader, so the Close and Dispose calls after it
                ' have no further effect.
                brReader.Close()
                fsReader.Close()
                fsReader.Dispose()
                ' Norm_Split runs only after the whole file is read, and it replaces TeeSize and
                ' TeeThickness entirely.
                Norm_Split()
                Exit Sub
            End If
        Next j
    End Sub
    '======================================================================================================
    Public Sub Norm_Split()
        ' Expects the markers "Tee", "Thickness" and "Material" in that order; strings before
        ' "Tee" and after "Material" are ignored. If a marker is missing, the scan runs past the
        ' end of PlikLista and raises an exception.
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Rec As Integer = 0
        '
        Dim ItemTee As String = "Tee"
        Dim ItemThickness As String = "Thickness"
        Dim ItemMaterial As String = "Material"
        '
        Dim ItemTee_Rec As Integer = 6
        ' Strings per thickness row: D, then G1 to G8.
        Dim ItemTeeThicness_Rec As Integer = 9
        '====================================================================================================
        ReDim TeeSize(0)
        ReDim TeeThickness(0)
        '
        While PlikLista(i) <> ItemTee
            i += 1
        End While
        ' Skips the "Tee" marker itself, so the first string read is a Type.
        i += 1
        '====================================================================================================   
        While PlikLista(i) <> ItemThickness
            '
            If j = 0 Then
                ' A new record starts at every sixth string; Rec points at the element before the
                ' newly added spare, so the spare always stays last.
                ReDim Preserve TeeSize(UBound(TeeSize) + 1)
                Rec = UBound(TeeSize) - 1
            End If
            '      
            If j = 0 Then TeeSize(Rec).Type = PlikLista(i)
            If j = 1 Then TeeSize(Rec).Model = PlikLista(i)
            '
            If j = 2 Then TeeSize(Rec).D1 = PlikLista(i)
            If j = 3 Then TeeSize(Rec).D2 = PlikLista(i)
            '
            If j = 4 Then TeeSize(Rec).L1 = PlikLista(i)
            If j = 5 Then TeeSize(Rec).L2 = PlikLista(i)
            '
            i += 1 '>>>>>>>
            ' j counts 0 to 5 and wraps. Example: after "Tee" the strings 1, 0, 20, 20, 30, 30, 1,
            ' 1, 25 give record 0 as Type 1, Model 0, D1 20, D2 20, L1 30, L2 30, and record 1
            ' starts with Type 1, Model 1. If the count before "Thickness" is not a multiple of
            ' six, the last record keeps 0 in its unread fields.
            If j = ItemTee_Rec - 1 Then   'Rec Lenght!!!
                j = 0
            Else
                j += 1
            End If
            '
        End While
        ' j restarts at zero because thickness records have a different length. The i += 1 below
        ' skips the "Thickness" marker itself.
        j = 0
        i += 1   '   >>>>>>
        '====================================================================================================   
        While PlikLista(i) <> ItemMaterial
            '
            If j = 0 Then
                ReDim Preserve TeeThickness(UBound(TeeThickness) + 1)
                Rec = UBound(TeeThickness) - 1
            End If

            If j = 0 Then TeeThickness(Rec).D = PlikLista(i)

            If j = 1 Then TeeThickness(Rec).G1 = PlikLista(i)
            If j = 2 Then TeeThickness(Rec).G2 = PlikLista(i)
            If j = 3 Then TeeThickness(Rec).G3 = PlikLista(i)
            If j = 4 Then TeeThickness(Rec).G4 = PlikLista(i)
            If j = 5 Then TeeThickness(Rec).G5 = PlikLista(i)
            If j = 6 Then TeeThickness(Rec).G6 = PlikLista(i)
            If j = 7 Then TeeThickness(Rec).G7 = PlikLista(i)
            If j = 8 Then TeeThickness(Rec).G8 = PlikLista(i)
            '
            i += 1 '>>>>>>>
            ' j counts 0 to 8. Example: the strings 20, 2.0, 2.6, 0, 0, 0, 0, 0, 0 give a row for
            ' D 20 with thicknesses only in G1 and G2.
            If j = ItemTeeThicness_Rec - 1 Then   'Rec Lenght!!!
                j = 0
            Else
                j += 1
            End If
            '
        End While
    End Sub
    '======================================================================================================
    Public Function Get_Tee_Type_Name(ByVal Index As Integer) As String
        Dim i As Integer = 0
        Dim Item As String = ""
        '
        For i = 0 To UBound(FittingType_List)
            ' Column 0 holds the name and column 1 the code. Returns "" when the code is not
            ' found, so Load_Tee_Type matches nothing and falls back to the first entry.
            If FittingType_List(i, 1) = Index Then
                Item = FittingType_List(i, 0)
                Exit For
            End If
        Next i
        Return Item
    End Function
    '==================================================================================================
    Public Function Get_Tee_Type_Index(ByVal Name As String) As Integer
        ' The first row whose name matches wins, so a duplicated name resolves to the earlier
        ' code.
        Dim i As Integer = 0
        ' Returns -1 when no name matches, which matches no TeeSize type.
        Dim Index As Integer = -1
        '
        For i = 0 To UBound(FittingType_List)
            If FittingType_List(i, 0) = Name Then
                Index = FittingType_List(i, 1)
                Exit For
            End If
        Next i
        Return Index
    End Function
    '======================================================================================================
    Public Sub Load_Tee_Type()
        Dim i As Integer = 0
        ' Starting at -1 lets a type code of 0 be listed.
        Dim Item As Integer = -1
        ComboBox_TeeType.Items.Clear()
        '
        For i = 0 To UBound(TeeSize) - 1
            '
            If TeeSize(i).Type > Item Then
                Item = TeeSize(i).Type
                ' A code missing from FittingType_List adds an empty name.
                ComboBox_TeeType.Items.Add(Get_Tee_Type_Name(Item))
            End If
        Next i


        '-----
        With ComboBox_TeeType
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' TypeIndex_Set holds a code, so it is matched by converting it to its name.
                    ' Selecting fires the type handler, which reloads the models.
                    If .Items(i) = Get_Tee_Type_Name(TypeIndex_Set) Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                ' Fallback when the parent's type is not offered by this standard.
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Function Get_Tee_Model_Name(ByVal Index As Integer) As String
        ' Same lookup as Get_Tee_Type_Name, run over TeeModel_List.
        Dim i As Integer = 0
        Dim Item As String = ""
        '
        For i = 0 To UBound(TeeModel_List)
            If TeeModel_List(i, 1) = Index Then
                Item = TeeModel_List(i, 0)
                Exit For
            End If
        Next i
        Return Item
    End Function
    '======================================================================================================
    Public Function Get_Tee_Model_Index(ByVal Name As String) As Integer
        Dim i As Integer = 0
        ' An unknown name gives -1, which matches no model code, so Load_Tee_En1, the model
        ' handler and OK skip both their model 0 and model 1 branches.
        Dim Index As Integer = -1
        '
        For i = 0 To UBound(TeeModel_List)
            If TeeModel_List(i, 0) = Name Then
                Index = TeeModel_List(i, 1)
                Exit For
            End If
        Next i
        Return Index
    End Function
    '======================================================================================================
    Public Sub Load_Tee_Model()
        Dim i As Integer = 0
        ' Reset to -1 on every reload, so model 0 can be listed; only records of the selected type
        ' are scanned.
        Dim Item As Integer = -1
        ComboBox_TeeModel.Items.Clear()
        '
        For i = 0 To UBound(TeeSize) - 1
            '
            If TeeSize(i).Type = Get_Tee_Type_Index(ComboBox_TeeType.Text) Then
                ' Same ascending-order rule as for types, applied to the models within the chosen
                ' type.
                If TeeSize(i).Model > Item Then
                    Item = TeeSize(i).Model
                    ComboBox_TeeModel.Items.Add(Get_Tee_Model_Name(Item))
                End If
            End If
        Next i


        '-----
        With ComboBox_TeeModel
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' Selecting a model fires the model handler, which sets the D2 and En2 enable
                    ' state and then reloads D1.
                    If .Items(i) = Get_Tee_Model_Name(ModelIndex_Set) Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Sub Load_Tee_D1()
        Dim i As Integer = 0
        Dim Item As Double = 0
        ComboBox_D1.Items.Clear()
        '
        For i = 0 To UBound(TeeSize) - 1
            '
            If TeeSize(i).Type = Get_Tee_Type_Index(ComboBox_TeeType.Text) Then
                If TeeSize(i).Model = Get_Tee_Model_Index(ComboBox_TeeModel.Text) Then
                    ' A D1 is offered only if the thickness table has a row for it; without one no
                    ' En1 list could be built.
                    If TeeThickness_DoubleCheck(TeeSize(i).D1) = True Then
                        ' Item starts at 0, so a D1 of zero never appears. D1 values must ascend
                        ' within a type and model, and records repeating the same D1 are listed
                        ' once.
                        If TeeSize(i).D1 > Item Then
                            Item = TeeSize(i).D1
                            ComboBox_D1.Items.Add(Item)
                        End If
                    End If
                End If
            End If
        Next i
        '-----
        With ComboBox_D1
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' Exact comparison of the Double item with D1_Set; selecting fires the D1
                    ' handler.
                    If .Items(i) = D1_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                ' The list ascends, so the fallback is the smallest D1 offered.
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Function TeeThickness_DoubleCheck(ByVal D1 As Double) As Boolean
        Dim i As Integer = 0
        ' Only rows before the spare element are searched, and the first equal D returns True.
        Dim Check As Boolean = False
        '
        For i = 0 To UBound(TeeThickness) - 1
            If TeeThickness(i).D = D1 Then
                Check = True
                Exit For
            End If
        Next i
        Return Check
    End Function
    '======================================================================================================
    Public Function Get_Tee_En1_Index(ByVal Tee_D1 As String) As Integer
        Dim i As Integer = 0
        ' Columns are tested in order 1 to 8 with Exit For on the first hit, so when two columns
        ' of the row hold the same value, the lower column number is returned. Tee_D1 and the En1
        ' text meet the Double fields through implicit conversion.
        Dim Index As Integer = -1
        '
        If ComboBox_En1.Text <> "" Then
            For i = 0 To UBound(TeeThickness) - 1
                ' Returns the first column number, 1 to 8, in the row for Tee_D whose value equals
                ' the En1 text. Returns -1 when En1 is blank or nothing matches.
                If TeeThickness(i).D = Tee_D1 Then
                    If TeeThickness(i).G1 = ComboBox_En1.Text Then
                        Index = 1
                        Exit For
                    End If
                    If TeeThickness(i).G2 = ComboBox_En1.Text Then
                        Index = 2
                        Exit For
                    End If
                    If TeeThickness(i).G3 = ComboBox_En1.Text Then
                        Index = 3
                        Exit For
                    End If
                    If TeeThickness(i).G4 = ComboBox_En1.Text Then
                        Index = 4
                        Exit For
                    End If
                    If TeeThickness(i).G5 = ComboBox_En1.Text Then
                        Index = 5
                        Exit For
                    End If
                    If TeeThickness(i).G6 = ComboBox_En1.Text Then
                        Index = 6
                        Exit For
                    End If
                    If TeeThickness(i).G7 = ComboBox_En1.Text Then
                        Index = 7
                        Exit For
                    End If
                    If TeeThickness(i).G8 = ComboBox_En1.Text Then
                        Index = 8
                        Exit For
                    End If
                End If
            Next i
        End If
        Return Index
    End Function
    '----------------------------------------------------------
    Public Function Get_Tee_En_Value(ByVal Tee_D As String, ByVal Index As Integer) As Double
        ' Returns 0 when the row for Tee_D is missing, when the column holds 0 or less, or when
        ' Index is outside 1 to 8. Callers read 0 as "no such thickness".
        Dim i As Integer = 0
        ' Example: a row with D 20, G1 2.0 and G2 0 gives 2.0 for Index 1 and 0 for Index 2.
        Dim En As Double = 0
        '
        For i = 0 To UBound(TeeThickness) - 1
            If TeeThickness(i).D = Tee_D Then
                If Index = 1 And TeeThickness(i).G1 > 0 Then
                    En = TeeThickness(i).G1
                    Exit For
                End If
                If Index = 2 And TeeThickness(i).G2 > 0 Then
                    En = TeeThickness(i).G2
                    Exit For
                End If
                If Index = 3 And TeeThickness(i).G3 > 0 Then
                    En = TeeThickness(i).G3
                    Exit For
                End If
                If Index = 4 And TeeThickness(i).G4 > 0 Then
                    En = TeeThickness(i).G4
                    Exit For
                End If
                If Index = 5 And TeeThickness(i).G5 > 0 Then
                    En = TeeThickness(i).G5
                    Exit For
                End If
                If Index = 6 And TeeThickness(i).G6 > 0 Then
                    En = TeeThickness(i).G6
                    Exit For
                End If
                If Index = 7 And TeeThickness(i).G7 > 0 Then
                    En = TeeThickness(i).G7
                    Exit For
                End If
                If Index = 8 And TeeThickness(i).G8 > 0 Then
                    En = TeeThickness(i).G8
                    Exit For
                End If
            End If
        Next i
        Return En
    End Function
    '======================================================================================================
    Public Sub Load_Tee_En1()
        Dim i As Integer = 0
        Dim Item As Double = 0
        '
        If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 0 Then
            With ComboBox_En1
                .Items.Clear()
                For i = 0 To UBound(TeeThickness) - 1
                    ' Model 0 offers every positive column of the D1 row in column order, so 2.0,
                    ' 2.6, 0, 3.2 gives 2.0, 2.6, 3.2. The loop does not stop at the first match,
                    ' so several rows sharing a D each add their values.
                    If TeeThickness(i).D = ComboBox_D1.Text Then
                        If TeeThickness(i).G1 > 0 Then .Items.Add(TeeThickness(i).G1)
                        If TeeThickness(i).G2 > 0 Then .Items.Add(TeeThickness(i).G2)
                        If TeeThickness(i).G3 > 0 Then .Items.Add(TeeThickness(i).G3)
                        If TeeThickness(i).G4 > 0 Then .Items.Add(TeeThickness(i).G4)
                        If TeeThickness(i).G5 > 0 Then .Items.Add(TeeThickness(i).G5)
                        If TeeThickness(i).G6 > 0 Then .Items.Add(TeeThickness(i).G6)
                        If TeeThickness(i).G7 > 0 Then .Items.Add(TeeThickness(i).G7)
                        If TeeThickness(i).G8 > 0 Then .Items.Add(TeeThickness(i).G8)
                    End If
                Next i
            End With
        End If
        '-----
        If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 1 Then
            With ComboBox_En1
                .Items.Clear()
                For i = 0 To UBound(TeeThickness) - 1
                    If TeeThickness(i).D = ComboBox_D1.Text Then
                        ' For model 1 a column of the D1 row is offered only when the selected D2
                        ' also has a value in the same column. Example: D1 row G1..G3 = 2.0, 2.6,
                        ' 0 and D2 row = 1.6, 0, 2.0 give En1 {2.0} and En2 {1.6}. ComboBox_D2
                        ' must already be loaded.
                        If TeeThickness(i).G1 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 1) > 0 Then .Items.Add(TeeThickness(i).G1)
                        If TeeThickness(i).G2 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 2) > 0 Then .Items.Add(TeeThickness(i).G2)
                        If TeeThickness(i).G3 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 3) > 0 Then .Items.Add(TeeThickness(i).G3)
                        If TeeThickness(i).G4 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 4) > 0 Then .Items.Add(TeeThickness(i).G4)
                        If TeeThickness(i).G5 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 5) > 0 Then .Items.Add(TeeThickness(i).G5)
                        If TeeThickness(i).G6 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 6) > 0 Then .Items.Add(TeeThickness(i).G6)
                        If TeeThickness(i).G7 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 7) > 0 Then .Items.Add(TeeThickness(i).G7)
                        If TeeThickness(i).G8 > 0 And Get_Tee_En_Value(ComboBox_D2.Text, 8) > 0 Then .Items.Add(TeeThickness(i).G8)
                    End If
                Next i
            End With
        End If
        '-----
        With ComboBox_En1
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' En1_Set is compared with the Double items; selecting fires the En1 handler,
                    ' which recomputes both tolerances.
                    If .Items(i) = En1_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                ' Fallback to the first column that passed the filter.
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Sub Load_Tee_D2()
        Dim i As Integer = 0
        Dim Item As Double = -1
        ' Called from the D1 handler only while ComboBox_D2 is enabled.
        ComboBox_D2.Items.Clear()
        '
        For i = 0 To UBound(TeeSize) - 1
            '
            If TeeSize(i).Type = Get_Tee_Type_Index(ComboBox_TeeType.Text) Then
                If TeeSize(i).Model = Get_Tee_Model_Index(ComboBox_TeeModel.Text) Then
                    If TeeThickness_DoubleCheck(TeeSize(i).D2) = True Then
                        ' The D1 text is converted to Double for this comparison.
                        If TeeSize(i).D1 = ComboBox_D1.Text Then
                            ' Here Item starts at -1. D2 values must ascend among the records
                            ' whose D1 equals the selected one, and each must have a thickness
                            ' row.
                            If TeeSize(i).D2 > Item Then
                                Item = TeeSize(i).D2
                                ComboBox_D2.Items.Add(Item)
                            End If
                        End If
                    End If
                End If
            End If
        Next i
        '-----
        With ComboBox_D2
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' Selecting fires both handlers wired to D2: one reloads En2 and the other
                    ' recomputes the tolerances.
                    If .Items(i) = D2_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Sub Load_Tee_En2()
        Dim i As Integer = 0
        '
        With ComboBox_En2
            ' Cleared and refilled on every D2 selection, whatever the model.
            .Items.Clear()
            '-----
            For i = 0 To UBound(TeeThickness) - 1
                ' Example: a D2 row of 1.6, 0, 2.0 against a D1 row of 2.0, 2.6, 0 offers only
                ' 1.6, because column 1 is the only one positive in both.
                If TeeThickness(i).D = ComboBox_D2.Text Then
                    ' Mirror of Load_Tee_En1: a D2 column is offered only where the D1 row has a
                    ' value in the same column.
                    If TeeThickness(i).G1 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 1) > 0 Then .Items.Add(TeeThickness(i).G1)
                    If TeeThickness(i).G2 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 2) > 0 Then .Items.Add(TeeThickness(i).G2)
                    If TeeThickness(i).G3 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 3) > 0 Then .Items.Add(TeeThickness(i).G3)
                    If TeeThickness(i).G4 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 4) > 0 Then .Items.Add(TeeThickness(i).G4)
                    If TeeThickness(i).G5 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 5) > 0 Then .Items.Add(TeeThickness(i).G5)
                    If TeeThickness(i).G6 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 6) > 0 Then .Items.Add(TeeThickness(i).G6)
                    If TeeThickness(i).G7 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 7) > 0 Then .Items.Add(TeeThickness(i).G7)
                    If TeeThickness(i).G8 > 0 And Get_Tee_En_Value(ComboBox_D1.Text, 8) > 0 Then .Items.Add(TeeThickness(i).G8)
                End If
            Next i
        End With
        '-----
        With ComboBox_En2
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' En2_Set is compared with the Double items; En2 has no SelectedIndexChanged
                    ' handler in this class, so selecting it triggers nothing further.
                    If .Items(i) = En2_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Function Get_Tee_Welding_Index(ByVal Name As String) As Integer
        Dim i As Integer = 0
        ' Returns -1 when the name is absent; OK assigns this value straight to the parent's
        ' SelectedIndex, which clears that selection.
        Dim Index As Integer = -1
        '
        For i = 0 To UBound(WeldingType_List)
            If WeldingType_List(i, 0) = Name Then
                Index = WeldingType_List(i, 1)
                Exit For
            End If
        Next i
        Return Index
    End Function
    '======================================================================================================
    Public Function Get_Tee_Welding_Name(ByVal Index As Integer) As String
        Dim i As Integer = 0
        ' Returns "" when the code is absent, so Load_Tee_Welding falls back to its first entry.
        Dim Item As String = ""
        '
        For i = 0 To UBound(WeldingType_List)
            If WeldingType_List(i, 1) = Index Then
                Item = WeldingType_List(i, 0)
                Exit For
            End If
        Next i
        Return Item
    End Function
    '======================================================================================================
    Public Sub Load_Tee_Welding()
        Dim i As Integer = 0
        '
        With ComboBox_WeldingType
            .Items.Clear()
            ' Every welding type is listed in WeldingType_List order, whatever standard is chosen.
            For i = 0 To UBound(WeldingType_List)
                ' Only the names in column 0 are shown; the codes stay in column 1.
                .Items.Add(WeldingType_List(i, 0))
            Next i
            '-----
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ' After Tee_Set, WeldingIndex_Set holds the parent's list position, which is
                    ' -1 when the parent has no selection.
                    If .Items(i) = Get_Tee_Welding_Name(WeldingIndex_Set) Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '======================================================================================================
    Public Sub Tee_Set()
        '
        Dim Lab1 As New Label

        ' A failed conversion of the parent's text jumps to ErrorHandler. Fields assigned before
        ' the failure keep their new values, and the rest keep what they had, which is 0 on a
        ' fresh form.
        On Error GoTo ErrorHandler
        '
        With Obliczenia_Trojnik_01
            ' The standard's name as text; Load_TeeNormName matches it against the listed names.
            Standard_Set = .TextBox_ItemStandard.Text
            ' Codes stored by OK through Get_Tee_Type_Index and Get_Tee_Model_Index.
            TypeIndex_Set = .Tee_Type_Set
            ModelIndex_Set = .Tee_Model_Set
            ' Text-to-Double conversion; blank or non-numeric text raises an error and jumps to
            ' ErrorHandler, leaving D1_Set and the fields after it unchanged.
            D1_Set = .TextBox_D1.Text
            En1_Set = .TextBox_En1.Text
            D2_Set = .TextBox_D2.Text
            En2_Set = .TextBox_En2.Text
            ' Takes the parent's list position, which Load_Tee_Welding treats as a code through
            ' Get_Tee_Welding_Name. OK writes the code back as SelectedIndex, so the two agree
            ' while WeldingType_List codes equal their row positions.
            WeldingIndex_Set = .ComboBox_WeldingType.SelectedIndex
        End With
        '..........................................
ErrorHandler:
        ' Both the normal path and a failed conversion end here, and no error is reported.
        Exit Sub
    End Sub
    '======================================================================================================
    Private Sub ComboBox_Standard_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        ' Setting SelectedIndex on a freshly cleared list always fires its handler, so this starts
        ' the chain: type, model, D1, then D2 and En1, then En2. If a list ends up empty, nothing
        ' is selected and the lists below it keep their old items.
        PDF_Button()
        Load_Tee_NormDescription()
        ' Needs TeeSize from the call above; its selection continues the chain.
        Load_Tee_Type()
    End Sub
    '======================================================================================================
    Private Sub ComboBox_TeeType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeType.SelectedIndexChanged
        ' Each type change rebuilds the model list and, through the model handler, every list
        ' below it.
        Load_Tee_Model()
    End Sub
    '======================================================================================================
    Private Sub ComboBox_TeeModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeModel.SelectedIndexChanged
        ' Model 0 has no separate branch size: D2 and En2 are disabled and emptied, and OK copies
        ' D1 and En1 into them. Model 1 enables the branch fields.
        If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 0 Then
            Label_D2.Enabled = False
            ComboBox_D2.Enabled = False
            ' Clearing here matters because Load_Tee_D2 is skipped while D2 is disabled, so old D2
            ' values would otherwise stay in the list.
            ComboBox_D2.Items.Clear()
            Label_En2.Enabled = False
            ComboBox_En2.Enabled = False
            ComboBox_En2.Items.Clear()
        End If
        '----------------------------------------------------------------------------------
        If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 1 Then
            Label_D2.Enabled = True
            ComboBox_D2.Enabled = True
            Label_En2.Enabled = True
            ComboBox_En2.Enabled = True
        End If
        ' Runs after the enable switch above, because the D1 handler reads ComboBox_D2.Enabled to
        ' decide whether to load D2.
        Load_Tee_D1()
    End Sub
    '======================================================================================================
    Private Sub ComboBox_D1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D1.SelectedIndexChanged
        ' D2 is loaded before En1 because Load_Tee_En1 filters by ComboBox_D2.Text for model 1.
        ' Selecting a D2 also fires its own handler, which loads En2 against the D1 already
        ' selected.
        If ComboBox_D2.Enabled = True Then Load_Tee_D2()
        ' Also runs while D2 is disabled; for model 0, Load_Tee_En1 does not look at D2.
        Load_Tee_En1()
    End Sub
    '======================================================================================================
    Private Sub ComboBox_En1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En1.SelectedIndexChanged, ComboBox_D2.SelectedIndexChanged
        '
        TextBox_D1_Tol.Text = FittingDiameterTolerance(ComboBox_D1.Text, ComboBox_En1.Text, (ComboBox_WeldingType.SelectedIndex <> 0))
        ' This line and the one above pass the welding type as True for any index other than 0.
        ' The handler is wired to En1 and D2 changes, and is also called on a welding change
        ' once a thickness is selected.
        TextBox_En1_Tol.Text = FittingThicknessTolerance(ComboBox_D1.Text, ComboBox_En1.Text, (ComboBox_WeldingType.SelectedIndex <> 0))
        '
    End Sub
    '======================================================================================================
    Private Sub ComboBox_WeldingType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_WeldingType.SelectedIndexChanged
        ' Skips the computation until an En1 entry is selected.
        If ComboBox_En1.SelectedIndex >= 0 Then ComboBox_En1_SelectedIndexChanged(sender, e)
    End Sub
    '======================================================================================================
    Private Sub ComboBox_D2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D2.SelectedIndexChanged
        ' En2 is always filtered against the D1 that is selected when D2 changes.
        Load_Tee_En2()
    End Sub
    '======================================================================================================
    Private Sub Button_PDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_PDF.Click
        Dim Path_PDF As String = Master_Folder + PDF_Dir
        ' Same path rule as PDF_Button.
        Dim PDF_File As String = ComboBox_Standard.Text + ".PDF"
        Call Open_Document(Path_PDF + PDF_File)

    End Sub
    '======================================================================================================
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim Scale As String = ""
        '
        With Obliczenia_Trojnik_01
            ' The text written here becomes Standard_Set the next time Tee_Set runs.
            .TextBox_ItemStandard.Text = ComboBox_Standard.Text
            '
            .Tee_Type_Set = Get_Tee_Type_Index(ComboBox_TeeType.Text)
            ' Stores the model code, which Load_Tee_Model reads back through Get_Tee_Model_Name.
            .Tee_Model_Set = Get_Tee_Model_Index(ComboBox_TeeModel.Text)
            '
            .TextBox_D1.Text = ComboBox_D1.Text
            .TextBox_En1.Text = ComboBox_En1.Text
            '
            If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 0 Then
                .TextBox_D2.Text = ComboBox_D1.Text
                .TextBox_En2.Text = ComboBox_En1.Text
            End If
            ' With a model code other than 0 or 1, the parent's D2 and En2 texts stay as they
            ' were.
            If Get_Tee_Model_Index(ComboBox_TeeModel.Text) = 1 Then
                .TextBox_D2.Text = ComboBox_D2.Text
                .TextBox_En2.Text = ComboBox_En2.Text
            End If
            '
            .ComboBox_WeldingType.SelectedIndex = Get_Tee_Welding_Index(ComboBox_WeldingType.Text)
            '
            .TextBox_C1.Text = TextBox_En1_Tol.Text
        End With
        '
        Button_NO.PerformClick()
    End Sub
    '======================================================================================================
    Private Sub NOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        ' OK also ends here after copying its values back to the parent.
        Me.Close()
    End Sub
    '======================================================================================================
    Private Sub StandardComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.GotFocus
        ' Each list shows its label in bold while it has focus; LostFocus restores the normal
        ' font.
        Label_Standard.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub StandardComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.LostFocus
        Label_Standard.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub FittingTypeComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeType.GotFocus
        Label_TeeType.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub FittingTypeComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeType.LostFocus
        Label_TeeType.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeModelComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeModel.GotFocus
        Label_TeeModel.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeModelComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TeeModel.LostFocus
        Label_TeeModel.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeDiameter1ComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeDiameter1ComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeThickness1ComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeThickness1ComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeDiameter2ComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D2.GotFocus
        Label_D2.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeDiameter2ComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D2.LostFocus
        Label_D2.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeThickness2ComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En2.GotFocus
        Label_En2.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeThickness2ComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En2.LostFocus
        Label_En2.Font = Form_STD_NormalFont
    End Sub
    '================
    Private Sub TeeWeldingComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_WeldingType.GotFocus
        Label_WeldingType.Font = Form_STD_BoldFont
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub TeeWeldingComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_WeldingType.LostFocus
        Label_WeldingType.Font = Form_STD_NormalFont
    End Sub
    '======================================================================================================
End Class
