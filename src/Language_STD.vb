' Keeps two translation tables loaded from binary language files next to the program, and uses
' them to relabel program text in Polish. Language_File_Check only shows the PL menu item when the
' Polish file starts with the expected header. Load_LanguageMain and Load_LanguagePrint fill
' LangArrayMain and LangArrayPrint with ID, Component and Title triples, and set the matching
' flag. The two Get_Word functions look titles up by form key and component key.
' LicenceValidation_Language and ModuleSTD_Language must run after Load_LanguageMain, because they
' overwrite the English defaults with any non-empty title found.
Partial Module Language_STD

    ''' <summary>
    ''' Header every language file must start with: the first length-prefixed string is compared
    ''' against this value before any entries are used. It is declared without a type, so it is held
    ''' as an Object holding this string.
    ''' </summary>
    Public Lang_ID = "Lista_Lang"

    ''' <summary>
    ''' Main translation table. After loading N triples the upper bound is N, and the last slot is
    ''' left blank, which is why the lookups stop at UBound - 1.
    ''' </summary>
    Public LangArrayMain() As Lista_Language
    ''' <summary>
    ''' Second translation table, with the same layout and blank trailing slot as LangArrayMain,
    ''' filled by Load_LanguagePrint.
    ''' </summary>
    Public LangArrayPrint() As Lista_Language
    ''' <summary>
    ''' True only after a Polish file with a valid header has been read completely into
    ''' LangArrayMain. While False, LanguageMain_Get_Word always returns "" so callers keep their
    ''' English text.
    ''' </summary>
    Public LangMain_Event As Boolean
    ''' <summary>
    ''' Gate for LanguagePrint_Get_Word, set by Load_LanguagePrint in the same way LangMain_Event is
    ''' set for the main table.
    ''' </summary>
    Public LangPrint_Event As Boolean


    ''' <summary>
    ''' Decides whether the Polish menu item is offered by opening the PL language file and checking
    ''' its header string, without loading any entries.
    ''' </summary>
    Public Sub Language_File_Check()

        Dim Lang_File_Path As String = ""
        Dim Language_File_Name As String = ""
        Dim Nr_Lang As Integer
        Dim Lang_Selected As String = ""
        Dim Label(1) As String


        '***************************************************************************
        '***                                                                     ***
        '***                    Language Pack                                    ***
        '***                                                                     ***
        '***************************************************************************

        Lang_Selected = "PL"
        ' The item is hidden and disabled first, so it stays unavailable when the file is missing
        ' or its header does not match.
        Master_Form.ToolStripMenuItem_PL.Visible = False
        Master_Form.ToolStripMenuItem_PL.Enabled = False

        ' For an assembly named App this gives App_PL.lng. It is joined to Master_Folder by plain
        ' concatenation, so Master_Folder must already end with a path separator.
        Language_File_Name = My.Application.Info.AssemblyName & "_" & Lang_Selected & ".lng"
        Lang_File_Path = Master_Folder & Language_File_Name

        If My.Computer.FileSystem.FileExists(Lang_File_Path) = True Then

            Dim LangFileReading As New IO.FileStream(Lang_File_Path, IO.FileMode.Open, IO.FileAccess.Read)
            Dim LangReading As New IO.BinaryReader(LangFileReading)

            ' BinaryReader.ReadString reads a length-prefixed string, so the file must start with
            ' at least two such strings.
            For Nr_Lang = 0 To 1 Step 1
                Label(Nr_Lang) = LangReading.ReadString
            Next

            ' Only the first string decides availability; any other value leaves the item hidden.
            If Label(0) = Lang_ID Then
                Master_Form.ToolStripMenuItem_PL.Visible = True
                Master_Form.ToolStripMenuItem_PL.Enabled = True
            End If

            LangReading.Close()
            LangFileReading.Close()
            LangFileReading.Dispose()

        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads the Polish file into LangArrayMain, but only when the language button's tooltip reads
    ''' "PL". Every other outcome leaves LangMain_Event False, so lookups return "" and English
    ''' defaults stay in place.
    ''' </summary>
    Public Sub Load_LanguageMain()

        Dim Language_File_Name As String = ""
        Dim Lang_File_Path As String = ""
        Dim Nr_Lang As Integer = 0

        ' The tooltip text is both the selection test and the suffix of the file name, so only
        ' AssemblyName_PL.lng is ever opened here.
        If Master_Form.ToolStripButton_Language.ToolTipText = "PL" Then

            Language_File_Name = My.Application.Info.AssemblyName & "_" & Master_Form.ToolStripButton_Language.ToolTipText & ".lng"
            Lang_File_Path = Master_Folder & Language_File_Name

            If My.Computer.FileSystem.FileExists(Lang_File_Path) = True Then

                ' Resets the table to two blank slots, discarding any earlier load, before the
                ' header is checked.
                ReDim LangArrayMain(1)
                Dim LangFileReading As New IO.FileStream(Lang_File_Path, IO.FileMode.Open, IO.FileAccess.Read)
                Dim LangReading As New IO.BinaryReader(LangFileReading)

                ' A wrong header ends the load with the flag False. The table stays as the two
                ' blank slots from the ReDim above.
                If Not LangReading.ReadString = Lang_ID Then
                    LangMain_Event = False
                    LangReading.Close()
                    LangFileReading.Close()
                    LangFileReading.Dispose()
                    Exit Sub
                End If

                ' Reads one ID, Component and Title triple per pass until the stream position
                ' reaches its length. For example, with three triples the entries land at indices
                ' 0, 1 and 2, the array grows to an upper bound of 3, and slot 3 stays blank.
                Do While LangFileReading.Length > LangFileReading.Position

                    LangArrayMain(Nr_Lang).ID = LangReading.ReadString
                    LangArrayMain(Nr_Lang).Component = LangReading.ReadString
                    LangArrayMain(Nr_Lang).Title = LangReading.ReadString

                    ' The array grows only when more bytes follow. After the last triple no slot
                    ' is added, which leaves exactly one blank slot at the top.
                    If LangFileReading.Length > LangFileReading.Position Then
                        ReDim Preserve LangArrayMain((UBound(LangArrayMain)) + 1)
                        Nr_Lang = Nr_Lang + 1
                    End If

                Loop

                ' Set only after the whole file has been read, so a load that ends early on a bad
                ' header never enables lookups.
                LangMain_Event = True

                LangReading.Close()
                LangFileReading.Close()
                LangFileReading.Dispose()


            Else
                LangMain_Event = False
            End If

        Else
            LangMain_Event = False
        End If

    End Sub

    ''' <summary>
    ''' Prepares LangArrayPrint for the given language code. For "EN" it only resets the table to
    ''' two blank slots and leaves LangPrint_Event as it was, so lookups with non-empty keys find
    ''' nothing and return "". Codes other than "EN" and "PL" change nothing.
    ''' </summary>
    Public Sub Load_LanguagePrint(ByVal Lang As String)

        Dim Language_File_Name As String = ""
        Dim Lang_File_Path As String = ""
        Dim Nr_Lang As Integer = 0

        '**********************************************************************************************************************
        '**********************************************************************************************************************
        '***                                                                                                                ***
        '***                           Select Language                                                                      ***
        '***                                                                                                                ***
        '**********************************************************************************************************************
        '**********************************************************************************************************************

        If Lang = "EN" Then

            '***** NO FILE OPTION  *****************************************************

            ReDim LangArrayPrint(1)

        End If

        ' Polish follows the same file format, header check and growth rule as Load_LanguageMain,
        ' but writes to LangArrayPrint and LangPrint_Event.
        If Lang = "PL" Then

            Language_File_Name = My.Application.Info.AssemblyName & "_" & Lang & ".lng"
            Lang_File_Path = Master_Folder & Language_File_Name

            ' When the file is missing, both LangArrayPrint and LangPrint_Event keep whatever
            ' values they had before this call.
            If My.Computer.FileSystem.FileExists(Lang_File_Path) = True Then

                ReDim LangArrayPrint(1)
                Dim LangFileReading As New IO.FileStream(Lang_File_Path, IO.FileMode.Open, IO.FileAccess.Read)
                Dim LangReading As New IO.BinaryReader(LangFileReading)

                ' On a header mismatch the flag is cleared, but the table keeps the two blank
                ' slots made by the ReDim just above.
                If Not LangReading.ReadString = Lang_ID Then
                    LangPrint_Event = False
                    LangReading.Close()
                    LangFileReading.Close()
                    LangFileReading.Dispose()
                    Exit Sub
                End If

                ' Same triple-reading loop as the main loader. N triples end with an upper bound
                ' of N and a blank slot at index N.
                Do While LangFileReading.Length > LangFileReading.Position

                    LangArrayPrint(Nr_Lang).ID = LangReading.ReadString
                    LangArrayPrint(Nr_Lang).Component = LangReading.ReadString
                    LangArrayPrint(Nr_Lang).Title = LangReading.ReadString

                    If LangFileReading.Length > LangFileReading.Position Then
                        ReDim Preserve LangArrayPrint((UBound(LangArrayPrint)) + 1)
                        Nr_Lang = Nr_Lang + 1
                    End If

                Loop

                LangPrint_Event = True

                LangReading.Close()
                LangFileReading.Close()
                LangFileReading.Dispose()

            Else
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the Title of the first LangArrayMain entry whose ID equals Forma and whose Component
    ''' equals Component, or "" when there is no match or no table is loaded. It is declared without
    ''' a return type, so callers get an Object holding the string.
    ''' </summary>
    Function LanguageMain_Get_Word(ByVal Forma As String, ByVal Component As String)

        Dim Nr As Integer = 0
        Dim WordBuffer As String = ""

        ' Without a successful load the table may hold only blank slots, so the search is skipped
        ' and "" is returned.
        If LangMain_Event = True Then

            ' Stops at UBound - 1 to skip the blank trailing slot. After loading three triples the
            ' upper bound is 3, so indices 0 to 2 are searched.
            For Nr = 0 To UBound(LangArrayMain) - 1
                If LangArrayMain(Nr).ID = Forma And
                   LangArrayMain(Nr).Component = Component Then
                    WordBuffer = LangArrayMain(Nr).Title
                    LanguageMain_Get_Word = WordBuffer
                    Exit For
                End If
            Next

        End If

        ' The final value of WordBuffer is the result in every case: the matched Title, or the ""
        ' it started with.
        LanguageMain_Get_Word = WordBuffer

    End Function

    ''' <summary>
    ''' Mirror of LanguageMain_Get_Word for LangArrayPrint, gated by LangPrint_Event, with the same
    ''' first-match rule and "" fallback.
    ''' </summary>
    Function LanguagePrint_Get_Word(ByVal Forma As String, ByVal Component As String)

        Dim Nr As Integer = 0
        Dim WordBuffer As String = ""

        If LangPrint_Event = True Then

            ' Same bound rule as the main lookup: the blank slot at the upper bound is never
            ' compared.
            For Nr = 0 To UBound(LangArrayPrint) - 1
                If LangArrayPrint(Nr).ID = Forma And
                   LangArrayPrint(Nr).Component = Component Then
                    WordBuffer = LangArrayPrint(Nr).Title
                    LanguagePrint_Get_Word = WordBuffer
                    Exit For
                End If
            Next

        End If

        LanguagePrint_Get_Word = WordBuffer

    End Function


    ''' <summary>
    ''' Sets the message texts of LicenceValidation_01. Each text starts as its English default and
    ''' is replaced only when the main table has a non-empty title under form key
    ''' "LicenceValidation_Language" and a component key equal to the field name.
    ''' </summary>
    Public Sub LicenceValidation_Language()

        Dim Text_Buffer As String = ""

        With LicenceValidation_01

            Text_Buffer = "DEMO Session ended"
            ' The lookup runs twice, once to test and once to fetch. An entry whose title is empty
            ' in the file therefore keeps the English text.
            If Not LanguageMain_Get_Word("LicenceValidation_Language", "Task_DemoSessionEnded") = "" Then
                Text_Buffer = LanguageMain_Get_Word("LicenceValidation_Language", "Task_DemoSessionEnded")
            End If
            .Task_DemoSessionEnded = Text_Buffer

            Text_Buffer = "DEMO Session expired on"
            If Not LanguageMain_Get_Word("LicenceValidation_Language", "Task_DemoExpired") = "" Then
                Text_Buffer = LanguageMain_Get_Word("LicenceValidation_Language", "Task_DemoExpired")
            End If
            .Task_DemoExpired = Text_Buffer

            Text_Buffer = "USB Drive NOT READY"
            If Not LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBDriveNotReady") = "" Then
                Text_Buffer = LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBDriveNotReady")
            End If
            .Task_USBDriveNotReady = Text_Buffer

            Text_Buffer = "USB Key NOT VALID"
            If Not LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBKeyNotValid") = "" Then
                Text_Buffer = LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBKeyNotValid")
            End If
            .Task_USBKeyNotValid = Text_Buffer

            Text_Buffer = "USB Licence NOT VALID"
            If Not LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBLicenceNotValid") = "" Then
                Text_Buffer = LanguageMain_Get_Word("LicenceValidation_Language", "Task_USBLicenceNotValid")
            End If
            .Task_USBLicenceNotValid = Text_Buffer

        End With


    End Sub

    ''' <summary>
    ''' Fills column 0 of the selection lists with display names. Row r of each list takes the entry
    ''' with form key "ModuleSTD_Language" and component Name_0r, or its English default when the
    ''' lookup returns "".
    ''' </summary>
    Public Sub ModuleSTD_Language()

        Dim Text_BufferL As String = ""

        '************************************************************************************************
        '***                                                                                          ***
        '***                                                                                          ***
        '***                                   MODULE STD Language                                    ***
        '***                                                                                          ***
        '***                                                                                          ***
        '************************************************************************************************

        '******************************************************
        '***                                                ***
        '***                  Load Welding Type             ***
        '***                                                ***
        '******************************************************
        Text_BufferL = "Smooth"
        ' Same test-then-fetch pattern as the licence texts. The two-digit suffix of each key
        ' matches the row index written below it.
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "WeldingType_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "WeldingType_00")
        End If
        ' Only column 0 is written here. Other columns of these two-dimensional lists are left
        ' untouched.
        WeldingType_List(0, 0) = Text_BufferL

        Text_BufferL = "Welded"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "WeldingType_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "WeldingType_01")
        End If
        WeldingType_List(1, 0) = Text_BufferL


        '******************************************************
        '***                                                ***
        '***                  Load Material Type            ***
        '***                                                ***
        '******************************************************
        Text_BufferL = "NoneAustenitic"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_00")
        End If
        MaterialType_List(0, 0) = Text_BufferL

        Text_BufferL = "Austenitic"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_01")
        End If
        MaterialType_List(1, 0) = Text_BufferL

        Text_BufferL = "CastingSteel"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "MaterialType_02")
        End If
        MaterialType_List(2, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***             Load Fitting Group List           ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "Elbow"
        ' The list name FittingGoup_List is used as it stands, while the lookup keys are spelled
        ' FittingGroup_NN.
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_00")
        End If
        FittingGoup_List(0, 0) = Text_BufferL

        Text_BufferL = "Reducer"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_01")
        End If
        FittingGoup_List(1, 0) = Text_BufferL

        Text_BufferL = "Tee"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingGroup_02")
        End If
        FittingGoup_List(2, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***             Load Fitting Type List               ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "None"
        ' Eight fitting types, rows 0 to 7, are keyed FittingType_00 to FittingType_07. Adding a
        ' row needs both a new key in the file and a row in FittingType_List.
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_00")
        End If
        FittingType_List(0, 0) = Text_BufferL

        Text_BufferL = "Type A"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_01")
        End If
        FittingType_List(1, 0) = Text_BufferL

        Text_BufferL = "Type B"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_02")
        End If
        FittingType_List(2, 0) = Text_BufferL

        Text_BufferL = "Form 1"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_03") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_03")
        End If
        FittingType_List(3, 0) = Text_BufferL

        Text_BufferL = "Form 2"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_04") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_04")
        End If
        FittingType_List(4, 0) = Text_BufferL

        Text_BufferL = "Straight"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_05") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_05")
        End If
        FittingType_List(5, 0) = Text_BufferL

        Text_BufferL = "Pulled"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_06") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_06")
        End If
        FittingType_List(6, 0) = Text_BufferL

        Text_BufferL = "Welded"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_07") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FittingType_07")
        End If
        FittingType_List(7, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***             Load Elbow Type List               ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "2D"
        ' Elbow, reducer and tee models follow the same scheme, with keys ElbowModel_NN,
        ' ReducerModel_NN and TeeModel_NN.
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_00")
        End If
        ElbowModel_List(0, 0) = Text_BufferL

        Text_BufferL = "3D"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_01")
        End If
        ElbowModel_List(1, 0) = Text_BufferL

        Text_BufferL = "5D"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "ElbowModel_02")
        End If
        ElbowModel_List(2, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***             Load Reducer Type List               ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "Concentric"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "ReducerModel_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "ReducerModel_00")
        End If
        ReducerModel_List(0, 0) = Text_BufferL

        Text_BufferL = "Eccentric"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "ReducerModel_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "ReducerModel_01")
        End If
        ReducerModel_List(1, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***             Load Tee Type List               ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "Equal Tee"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "TeeModel_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "TeeModel_00")
        End If
        TeeModel_List(0, 0) = Text_BufferL

        Text_BufferL = "Reducing Tee"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "TeeModel_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "TeeModel_01")
        End If
        TeeModel_List(1, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***          Load Flange Type List                ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "Type 01"
        ' Flange and face type rows use keys FlangeType_NN and FaceType_NN. A translation file
        ' without these keys leaves the English labels in place.
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_00")
        End If
        FlangeType_List(0, 0) = Text_BufferL

        Text_BufferL = "Type 05"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_01")
        End If
        FlangeType_List(1, 0) = Text_BufferL

        Text_BufferL = "Type 11"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FlangeType_02")
        End If
        FlangeType_List(2, 0) = Text_BufferL


        '*****************************************************
        '***                                               ***
        '***          Load Face Type List                  ***
        '***                                               ***
        '*****************************************************
        Text_BufferL = "Type A"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_00") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_00")
        End If
        FaceType_List(0, 0) = Text_BufferL

        Text_BufferL = "Type B1"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_01") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_01")
        End If
        FaceType_List(1, 0) = Text_BufferL

        Text_BufferL = "Type B2"
        If Not LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_02") = "" Then
            Text_BufferL = LanguageMain_Get_Word("ModuleSTD_Language", "FaceType_02")
        End If
        FaceType_List(2, 0) = Text_BufferL

    End Sub


End Module
